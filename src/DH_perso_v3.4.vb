' Fills one of four PDF character-sheet templates with the character held by this form, then
' merges the pieces into a single file in Data/persos. The main sheet is written first to a
' temporary file. Each template's Case then decides whether psychic powers go on that sheet or on
' extra power pages, each power page being a full copy of the template. Notes go on separate pages
' of 30 notes each. Every temporary file is then copied into the final document and deleted.
' Option Compare Text makes "=", Select Case and Like ignore case, but String.Equals, StartsWith
' and Contains still compare exactly.
Option Compare Text

Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the finished PDF for modèle_pdf, a template file name read from
    ''' Data/&lt;params.jeu&gt;/. Any name not matched by the Select Case below keeps every default
    ''' setting. The output is Data/persos/&lt;name&gt;.pdf. Several intermediate files are created
    ''' next to it, and the lecteur_pdf, flux_pdf, rédacteur_pdf and champs variables are reassigned
    ''' at each stage: main sheet, power pages, note pages, merge.
    ''' </summary>
    Private Sub Générer_pdf(ByVal modèle_pdf As String)
        ' Initialisation
        Dim nom_perso As String = "sans nom"
        ' The lowercased name is the file stem for the output and for every temporary file. Two
        ' characters whose names differ only in case therefore share the same files.
        If Not perso_dh.nom.Equals("") Then
            nom_perso = StrConv(perso_dh.nom, VbStrConv.Lowercase)
        End If

        ' Vérification que le fichier pdf du personnage n'est pas déjà ouvert
        If IO.File.Exists("Data/persos/" & nom_perso & ".pdf") Then
            ' Opening with OpenShare.LockReadWrite fails when another process already holds the
            ' file. The Catch then reports it and returns before any file is created or
            ' overwritten.
            Try
                Dim fileNum As Integer
                fileNum = FreeFile()
                ' FreeFile supplies the next unused file number. The file is opened only as a
                ' probe and closed straight away.
                FileOpen(fileNum, "Data/persos/" & nom_perso & ".pdf", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fileNum)
            Catch
                MsgBox("Le fichier " & nom_perso & ".pdf est déjà en cours d'utilisation. Veuillez le fermer avant de lancer la génération du PDF")
                Exit Sub
            End Try
        End If

        ' Déclaration des variables modèles :
        Dim écriture_caracs_chiffres = True
        ' The number of talents packed into one "talent<n>" field before moving to the next one.
        ' With 1, each talent gets its own field.
        Dim nb_comp_page = 1
        Dim talents_with_prises = True
        Dim talents_with_avantages = True
        Dim traduction_langues As Boolean = True
        Dim langue_bas_gothique_pré_remplie = True
        Dim talents_with_pre_prises = True
        Dim armes_spéciales_réunies = True
        Dim affichage_troubles = True
        Dim affichage_malignité_cadre = True
        Dim armes_séparées_par_genre = True
        Dim armes_with_rld_clps = True
        Dim armes_with_rofs = True
        ' -1 means there are no separate power pages: powers are written into the main sheet's own
        ' fields in the num_page_powers = -1 branch further down.
        Dim nb_powers_page = -1
        ' The 1-based page of the template that holds the power table. When it is set, only the
        ' pages before it are copied as the main sheet, and only this page is taken from each
        ' power file.
        Dim num_page_powers = -1
        Dim pouvoirs_with_disciplines = True
        ' The number of equipment items joined into one "équipement<n>" field, one per line.
        Dim nb_équipements_par_champ = 1
        ' The notes template used when the chosen sheet's Case does not replace it.
        Dim nom_feuille_notes As String = "DH_feuille_notes_officielle_4p.pdf"

        ' Modification des paramètres pour un modèle donné
        Select Case modèle_pdf
            ' Four-page sheet: three talents per field, with no prise or avantage columns, so
            ' ranks are written as " x N" in the name. Powers go 8 per page on page 4, which makes
            ' pages 1 to 3 the main sheet.
            Case "DH_feuille_officielle_4p.pdf"
                nb_comp_page = 3
                talents_with_prises = False
                talents_with_avantages = False
                armes_with_rld_clps = False
                nb_powers_page = 8
                num_page_powers = 4

            ' Writes characteristic abbreviations in a separate field, uses generic slots for
            ' languages, has a single reload column and a single exotic tick box, and puts 12
            ' powers per page on page 3. Each equipment field takes 20 items.
            Case "DH_feuille_by_bridenor.pdf"
                nom_feuille_notes = "DH_feuille_notes_by_bridenor.pdf"
                écriture_caracs_chiffres = False
                traduction_langues = False
                armes_with_rofs = False
                armes_spéciales_réunies = False
                nb_powers_page = 12
                num_page_powers = 3
                nb_équipements_par_champ = 20

            ' Two-page sheet: powers stay on the main sheet, so the merge copies every page of the
            ' template. Weapon training is listed by name rather than as pre-printed tick boxes.
            Case "DH_feuille_officielle_2p.pdf"
                nom_feuille_notes = "DH_feuille_notes_officielle_2p.pdf"
                num_page_powers = -1
                nb_comp_page = 3
                talents_with_pre_prises = False
                armes_spéciales_réunies = False
                armes_with_rld_clps = False
                armes_with_rofs = False

            ' Keeps all weapons in one "arme" series, writes troubles and malignancies as
            ' comma-separated text, and puts 12 powers per page on page 3. Each power shows its
            ' discipline in parentheses instead of in a separate field.
            Case "DH_feuille_officielle_ascension.pdf"
                nom_feuille_notes = "DH_feuille_notes_officielle_ascension.pdf"
                langue_bas_gothique_pré_remplie = False
                armes_séparées_par_genre = False
                armes_with_rld_clps = True
                armes_with_rofs = False
                affichage_troubles = False
                affichage_malignité_cadre = False
                num_page_powers = 3
                pouvoirs_with_disciplines = False
                nb_powers_page = 12
        End Select
        'Ouverture du lecteur et du rédacteur du pdf
        Dim lecteur_pdf As New iTextSharp.text.pdf.PdfReader("Data/" & params.jeu & "/" & modèle_pdf)
        ' By default the whole filled template is copied into the final file. This count is
        ' lowered later when the powers have their own pages.
        Dim à_copier = lecteur_pdf.NumberOfPages
        ' The library leaves the streams it writes to open: each one is kept here and closed after its writer.
        Dim flux_pdf As New IO.FileStream("Data/persos/" & nom_perso & "_temp.pdf", IO.FileMode.Create, IO.FileAccess.Write)
        ' The stamper reads the template through lecteur_pdf and writes the filled copy into the
        ' temporary file.
        Dim rédacteur_pdf As iTextSharp.text.pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(lecteur_pdf, flux_pdf)
        Dim champs = rédacteur_pdf.AcroFields
        ' Any exception while filling the main sheet closes the stream and the reader, then
        ' rethrows, so the method stops before power pages, notes or the merge.
        Try

        'Remplissage des champs simples
        champs.SetField("nom", StrConv(perso_dh.nom, VbStrConv.ProperCase))
        ' When a sub-world is set, it is appended after " / " in the same field.
        If Not perso_dh.sousmonde_origine.Equals("") Then
            champs.SetField("monde_origine", majuscule(perso_dh.monde_origine, False) & " / " & majuscule(perso_dh.sousmonde_origine, False))
        Else
            champs.SetField("monde_origine", majuscule(perso_dh.monde_origine, False))
        End If
        champs.SetField("carrière", majuscule(perso_dh.carrière, False))

        ' Each id lookup is checked for Nothing, so an id missing from the list leaves its field
        ' empty.
        Dim carrière_exaltée = Récupère_élément_par_param(My.Forms.W40KCG.liste_carrières_exaltées_darkheresy, perso_dh.carrière_exaltée, "id")
        If carrière_exaltée IsNot Nothing Then
            champs.SetField("carrière_exaltée", majuscule(carrière_exaltée.nom, False))
        End If
        champs.SetField("historique", majuscule(perso_dh.historique, False))
        Dim transition = Récupère_élément_par_param(My.Forms.W40KCG.liste_transitions_darkheresy, perso_dh.transition, "id")
        If transition IsNot Nothing Then
            champs.SetField("transition", majuscule(transition.nom, False))
        End If
        ' The promotion is written only when a career plan exists. Below 9, the current rank's
        ' name is looked up through plan_de_carrière(promotion). For example, promotion 2 with a
        ' plan entry named "x" gives "2 (X)". From 9 upward only the number is written.
        If Not perso_dh.plan_de_carrière.Count.Equals(0) Then
            If perso_dh.promotion < 9 Then
                Dim nom_carrière_actuelle = Récupère_élément_par_param(My.Forms.W40KCG.liste_promotions_darkheresy, perso_dh.plan_de_carrière(perso_dh.promotion), "id").nom.ToString
                champs.SetField("promotion", String.Format("{0} ({1})", perso_dh.promotion, majuscule(nom_carrière_actuelle, False)))
            Else
                champs.SetField("promotion", perso_dh.promotion)
            End If
        End If
        champs.SetField("divination", majuscule(perso_dh.divination, False))
        champs.SetField("particularités_physiques", majuscule(perso_dh.particularités_physiques, False))
        champs.SetField("sexe", StrConv(perso_dh.sexe, VbStrConv.ProperCase))
        champs.SetField("stature", majuscule(perso_dh.corpulence, False))
        champs.SetField("taille", perso_dh.score_taille)
        champs.SetField("poids", perso_dh.poids)
        champs.SetField("peau", majuscule(perso_dh.peau, False))
        champs.SetField("cheveux", majuscule(perso_dh.cheveux, False))
        champs.SetField("yeux", majuscule(perso_dh.yeux, False))
        champs.SetField("age", perso_dh.age)

        'Remplissage des caractéristiques
        champs.SetField("dizaine_cc", Math.Floor(perso_dh.total_cc / 10))
        ' Each characteristic is split into a tens digit and a units digit. A total of 37 gives
        ' dizaine 3 (Math.Floor(3.7)) and unité 7 (37 Mod 10).
        champs.SetField("unité_cc", perso_dh.total_cc Mod 10)
        champs.SetField("dizaine_ct", Math.Floor(perso_dh.total_ct / 10))
        champs.SetField("unité_ct", perso_dh.total_ct Mod 10)
        champs.SetField("dizaine_f", Math.Floor(perso_dh.total_f / 10))
        champs.SetField("unité_f", perso_dh.total_f Mod 10)
        champs.SetField("bonus_f", perso_dh.bonus_f)
        champs.SetField("dizaine_e", Math.Floor(perso_dh.total_e / 10))
        champs.SetField("unité_e", perso_dh.total_e Mod 10)
        champs.SetField("bonus_e", perso_dh.bonus_e)
        champs.SetField("dizaine_ag", Math.Floor(perso_dh.total_ag / 10))
        champs.SetField("unité_ag", perso_dh.total_ag Mod 10)
        champs.SetField("bonus_ag", perso_dh.bonus_ag)
        champs.SetField("dizaine_int", Math.Floor(perso_dh.total_int / 10))
        champs.SetField("unité_int", perso_dh.total_int Mod 10)
        champs.SetField("bonus_int", perso_dh.bonus_int)
        champs.SetField("dizaine_per", Math.Floor(perso_dh.total_per / 10))
        champs.SetField("unité_per", perso_dh.total_per Mod 10)
        champs.SetField("bonus_per", perso_dh.bonus_per)
        champs.SetField("dizaine_fm", Math.Floor(perso_dh.total_fm / 10))
        champs.SetField("unité_fm", perso_dh.total_fm Mod 10)
        champs.SetField("bonus_fm", perso_dh.bonus_fm)
        champs.SetField("dizaine_soc", Math.Floor(perso_dh.total_soc / 10))
        champs.SetField("unité_soc", perso_dh.total_soc Mod 10)
        champs.SetField("bonus_soc", perso_dh.bonus_soc)
        ' Box i is ticked while the advance count is above i - 1, so amel_cc = 2 ticks amel_cc1
        ' and amel_cc2. Only six boxes exist per characteristic.
        For i = 1 To 6
            If perso_dh.amel_cc > i - 1 Then
                champs.SetField("amel_cc" & i, "Oui")
            End If
            If perso_dh.amel_ct > i - 1 Then
                champs.SetField("amel_ct" & i, "Oui")
            End If
            If perso_dh.amel_f > i - 1 Then
                champs.SetField("amel_f" & i, "Oui")
            End If
            If perso_dh.amel_e > i - 1 Then
                champs.SetField("amel_e" & i, "Oui")
            End If
            If perso_dh.amel_ag > i - 1 Then
                champs.SetField("amel_ag" & i, "Oui")
            End If
            If perso_dh.amel_int > i - 1 Then
                champs.SetField("amel_int" & i, "Oui")
            End If
            If perso_dh.amel_per > i - 1 Then
                champs.SetField("amel_per" & i, "Oui")
            End If
            If perso_dh.amel_fm > i - 1 Then
                champs.SetField("amel_fm" & i, "Oui")
            End If
            If perso_dh.amel_soc > i - 1 Then
                champs.SetField("amel_soc" & i, "Oui")
            End If
        Next

        'Récupération des compétences du personnages dans un système de dictionnaire
        Dim comp_triées = New List(Of Dictionary(Of competences_personnage, Double))
        ' Each skill gets a sort key: its rank, plus 0.5 if talentueux, plus 0.2 for a base skill,
        ' plus 0.1 if it has a bonus or malus. A talented rank-1 advanced skill scores 1.5, and an
        ' untrained base skill scores 0.2.
        For Each comp In perso_dh.competences
            Dim val_triage As Double = comp.rang
            If comp.talentueux.Equals(True) Then
                val_triage += 0.5
            End If
            If comp.type.Equals("base") Then
                val_triage += 0.2
            End If
            If Not comp.bonus_malus.Equals(0) Then
                val_triage += 0.1
            End If
            ' A key of 0 means an untrained advanced skill with no modifier. Such a skill is never
            ' printed.
            If val_triage > 0 Then
                Dim inserted = False
                ' comp_triées holds one-entry dictionaries. The skill is the key and its sort key
                ' is the value, read back as Values(0) and Keys(0).
                Dim tmp_comp = New Dictionary(Of competences_personnage, Double) From {{comp, val_triage}}
                ' Insertion sort in descending order. The new entry goes before the first entry
                ' with a strictly lower key, so skills with equal keys keep the order of
                ' perso_dh.competences.
                For i = 0 To comp_triées.Count - 1
                    Dim double_available = comp_triées.Item(i).Values(0)
                    If val_triage > double_available Then
                        comp_triées.Insert(i, tmp_comp)
                        inserted = True
                        Exit For
                    End If
                Next
                If inserted.Equals(False) Then
                    comp_triées.Add(tmp_comp)
                End If
            End If
        Next
        'Stockage des compétences et remplissage du pdf
        Dim cpt_comp_base = 1
        ' Each counter numbers its own series of PDF fields starting at 1. Every series has a
        ' separate counter, so a skill placed in one series does not shift the numbering of
        ' another.
        Dim cpt_comp_avancé = 1
        Dim cpt_langue = 1
        Dim cpt_codes_secrets = 1
        Dim cpt_conduite = 1
        Dim cpt_connaissances_gens = 1
        Dim cpt_connaissances_interdites = 1
        Dim cpt_connaissances_scho = 1
        Dim cpt_expr_aritistique = 1
        Dim cpt_langages_secrets = 1
        Dim cpt_métier = 1
        Dim cpt_orientation = 1
        Dim cpt_pilotage = 1
        For i = 0 To comp_triées.Count - 1
            Dim comp_actuelle As competences_personnage = comp_triées.Item(i).Keys(0)
            Dim nom_comp = ""
            Dim nom_carac = ""
            Dim nom_spé = ""
            Select Case comp_actuelle.nom
                    ' écrire en rouge : char, commandement, contorsion, déguis, dissimulation, duperie, enquête, escalade, esquive, évaluation, fouille, intimidation, jeu, logique, marchandage, natation, psycho, vigilance
                Case "charisme", "commandement", "contorsionniste", _
                        "déguisement", "dissimulation", "duperie", _
                        "enquête", "escalade", "esquive", "évaluation", _
                        "fouille", "intimidation", "jeu", "logique", _
                        "marchandage", "natation", "psychologie", _
                        "vigilance"
                    ' These names match their PDF field prefix as written, so the template's row
                    ' for the skill is found directly. The comparison ignores case under Option
                    ' Compare Text.
                    nom_comp = comp_actuelle.nom
                    ' écrire en noir : acro, alphabet, baratin, chimio, concentr, démolit, dressage, escamotage, filature, interrog, intrusion, medicae, pistage, psyniscience, survie, techno
                Case "acrobatie", "alphabétisation", "baratin", _
                        "chimiomaîtrise", "concentration", "démolition", _
                        "dressage", "escamotage", "filature", _
                        "interrogatoire", "intrusion", "medicae", _
                        "pistage", "psyniscience", "survie", "technomaîtrise"
                    nom_comp = comp_actuelle.nom
                    ' corriger déplacement silencieux en supprimant l'espace entre les deux mots
                Case "déplacement silencieux"
                    ' The multi-word names are mapped to field prefixes that use underscores.
                    nom_comp = "déplacement_silencieux"
                Case "lecture sur les lèvres"
                    nom_comp = "lecture_sur_les_lèvres"
                Case "résistance aux intoxications"
                    nom_comp = "résistance_aux_intoxications"
                ' Specialised skills get a numbered prefix, for example the second "métier (…)"
                ' skill becomes "métier_2". If no branch matches, nom_spé stays empty, so nom_comp
                ' is empty and the lookup below sends the skill to a generic slot.
                Case Else
                    ' distinguer les autres compétences, notamment celles aux noms "genrés" des autres : langues, codes secrets, conduite, connaissances, expression artistique, langage secret, métier, orientation et pilotage. Il faudra différencier au sein de ces compétences celles qui possèdent un type
                    If comp_actuelle.nom.Equals("langue (bas gothique)") And traduction_langues.Equals(True) And langue_bas_gothique_pré_remplie.Equals(True) Then
                        nom_spé = "langue_bas_gothique"
                    ElseIf comp_actuelle.nom.StartsWith("langue") And traduction_langues.Equals(True) Then
                        nom_spé = "langue_" & cpt_langue
                        cpt_langue += 1
                    ElseIf comp_actuelle.nom.StartsWith("codes secrets") Then
                        nom_spé = "codes_secrets_" & cpt_codes_secrets
                        cpt_codes_secrets += 1
                    ElseIf comp_actuelle.nom.StartsWith("conduite") Then
                        nom_spé = "conduite_" & cpt_conduite
                        cpt_conduite += 1
                    ElseIf comp_actuelle.nom.StartsWith("connaissances générales") Then
                        nom_spé = "connaissances_générales_" & cpt_connaissances_gens
                        cpt_connaissances_gens += 1
                    ElseIf comp_actuelle.nom.StartsWith("connaissances interdites") Then
                        nom_spé = "connaissances_interdites_" & cpt_connaissances_interdites
                        cpt_connaissances_interdites += 1
                    ElseIf comp_actuelle.nom.StartsWith("connaissances scholastiques") Then
                        nom_spé = "connaissances_scholastiques_" & cpt_connaissances_scho
                        cpt_connaissances_scho += 1
                    ElseIf comp_actuelle.nom.StartsWith("expression artistique") Then
                        nom_spé = "expression_artistique_" & cpt_expr_aritistique
                        cpt_expr_aritistique += 1
                    ElseIf comp_actuelle.nom.StartsWith("langage secret") Then
                        nom_spé = "langage_secret_" & cpt_langages_secrets
                        cpt_langages_secrets += 1
                    ElseIf comp_actuelle.nom.StartsWith("métier") Then
                        nom_spé = "métier_" & cpt_métier
                        cpt_métier += 1
                    ElseIf comp_actuelle.nom.StartsWith("orientation") Then
                        nom_spé = "orientation_" & cpt_orientation
                        cpt_orientation += 1
                    ElseIf comp_actuelle.nom.StartsWith("pilotage") Then
                        nom_spé = "pilotage_" & cpt_pilotage
                        cpt_pilotage += 1
                    Else

                    End If

                    nom_comp = nom_spé

            End Select

            ' Définir quelle case récupérer dans le pdf
            Dim champ_correspondant As Object = champs.GetField(nom_comp & "_1")
            ' The skill's first rank box, "<prefix>_1", is used to test whether the template has a
            ' dedicated row. If it does not, the skill takes the next generic base or advanced
            ' slot, with a matching car_ field. nom_spé then becomes that slot name, so the full
            ' skill name is written below.
            If champ_correspondant Is Nothing Then
                If comp_actuelle.type = "base" Then
                    nom_spé = "comp_base_" & cpt_comp_base
                    nom_carac = "car_base_" & cpt_comp_base
                    cpt_comp_base += 1
                Else
                    nom_spé = "comp_avancée_" & cpt_comp_avancé
                    nom_carac = "car_avancée_" & cpt_comp_avancé
                    cpt_comp_avancé += 1
                End If
                nom_comp = nom_spé
            End If

            'Remplir les cases correspondantes à la compétence dans le pdf
            If comp_actuelle.type.Equals("base") Then
                ' The field "<prefix>_base" is ticked for base skills.
                champs.SetField(nom_comp & "_base", "Oui")
            End If
            ' Rank boxes 1 to 3 are ticked up to the skill's rank. A rank-0 skill gets none.
            For rang_trouvé = 1 To 3
                If comp_actuelle.rang > rang_trouvé - 1 Then
                    champs.SetField(nom_comp & "_" & rang_trouvé, "Oui")
                End If
            Next

            'Calculer le bonus/malus de la compétences
            Dim bm As Integer = comp_actuelle.bonus_malus
            ' Being talented adds +10 on top of the stored bonus or malus.
            If comp_actuelle.talentueux.Equals(True) Then
                bm += 10
            End If

            Dim carac_comp As Integer = 0
            'Remplir le caractéristiques et leur pdf correspondant
            Select Case comp_actuelle.carac
                ' Only the seven names listed here have a characteristic. Any other name shows a
                ' message and leaves carac_comp at 0, so the total becomes just the modifier, or
                ' half of 0 for rank 0.
                Case "force"
                    carac_comp = perso_dh.total_f
                Case "endurance"
                    carac_comp = perso_dh.total_e
                Case "agilité"
                    carac_comp = perso_dh.total_ag
                Case "intelligence"
                    carac_comp = perso_dh.total_int
                Case "perception"
                    carac_comp = perso_dh.total_per
                Case "force mentale"
                    carac_comp = perso_dh.total_fm
                Case "sociabilité"
                    carac_comp = perso_dh.total_soc
                Case Else
                    MsgBox("Caractéristique " & comp_actuelle.carac & " non référencée dans la génération du pdf")
            End Select

            'Remplir le champs de spécialité de compétence
            If Not nom_spé.Equals("") Then
                ' Nothing is written here for a fixed-row skill, because its label is printed on
                ' the template. For specialised rows, the text inside the parentheses is written
                ' into the row's own field.
                If nom_spé.StartsWith("langue") Then
                    ' Removing the "langue (" prefix and then the last character leaves the
                    ' specialisation. For example, "langue (haut gothique)" becomes "haut
                    ' gothique", then "Haut Gothique". The name must end with ")" for this to
                    ' work.
                    Dim remove_langue As String = Replace(comp_actuelle.nom, "langue (", "")
                    ' Mid from position 1 with length - 1 drops the final character, which is the
                    ' closing parenthesis.
                    remove_langue = Mid(remove_langue, 1, remove_langue.Length - 1)
                    champs.SetField(nom_comp, StrConv(remove_langue, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("codes_secrets") Then
                    Dim replace_cs As String = Replace(comp_actuelle.nom, "codes secrets (", "")
                    replace_cs = Mid(replace_cs, 1, replace_cs.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_cs, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("conduite") Then
                    Dim replace_cd As String = Replace(comp_actuelle.nom, "conduite (", "")
                    replace_cd = Mid(replace_cd, 1, replace_cd.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_cd, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("connaissances_générales") Then
                    Dim replace_cg As String = Replace(comp_actuelle.nom, "connaissances générales (", "")
                    replace_cg = Mid(replace_cg, 1, replace_cg.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_cg, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("connaissances_interdites") Then
                    Dim replace_ci As String = Replace(comp_actuelle.nom, "connaissances interdites (", "")
                    replace_ci = Mid(replace_ci, 1, replace_ci.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_ci, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("connaissances_scholastiques") Then
                    Dim replace_cs As String = Replace(comp_actuelle.nom, "connaissances scholastiques (", "")
                    replace_cs = Mid(replace_cs, 1, replace_cs.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_cs, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("expression_artistique") Then
                    Dim replace_ea As String = Replace(comp_actuelle.nom, "expression artistique (", "")
                    replace_ea = Mid(replace_ea, 1, replace_ea.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_ea, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("langage_secret") Then
                    Dim replace_ls As String = Replace(comp_actuelle.nom, "langage secret (", "")
                    replace_ls = Mid(replace_ls, 1, replace_ls.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_ls, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("métier") Then
                    Dim replace_mét As String = Replace(comp_actuelle.nom, "métier (", "")
                    replace_mét = Mid(replace_mét, 1, replace_mét.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_mét, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("orientation") Then
                    Dim replace_or As String = Replace(comp_actuelle.nom, "orientation (", "")
                    replace_or = Mid(replace_or, 1, replace_or.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_or, VbStrConv.ProperCase))
                ElseIf nom_spé.StartsWith("pilotage") Then
                    Dim replace_pil As String = Replace(comp_actuelle.nom, "pilotage (", "")
                    replace_pil = Mid(replace_pil, 1, replace_pil.Length - 1)
                    champs.SetField(nom_comp, StrConv(replace_pil, VbStrConv.ProperCase))
                Else
                    ' Retourne à la ligne dans le cas où les bonus sont notés à part
                    If écriture_caracs_chiffres.Equals(True) Then
                        ' In a generic slot, the full skill name is written. The characteristic's
                        ' short form from reverse_dico_caractéristiques is either appended in
                        ' parentheses in the same field or, when écriture_caracs_chiffres is
                        ' False, written into the car_ field reserved for it.
                        champs.SetField(nom_comp, majuscule(comp_actuelle.nom, False) & " (" & StrConv(My.Forms.W40KCG.reverse_dico_caractéristiques(comp_actuelle.carac), VbStrConv.ProperCase) & ")")
                    Else
                        champs.SetField(nom_comp, majuscule(comp_actuelle.nom, False))
                        champs.SetField(nom_carac, StrConv(My.Forms.W40KCG.reverse_dico_caractéristiques(comp_actuelle.carac), VbStrConv.ProperCase))
                    End If
                End If
            End If

            'Calculer et écrire le total des compétences dans le pdf
            If comp_actuelle.rang.Equals(0) Then
                ' An untrained skill tests against half the characteristic. Assigning the Double
                ' result to an Integer rounds to even, so 35 gives 18 and 33 gives 16.
                carac_comp = carac_comp / 2
            Else
                ' Rank 1 tests against the characteristic itself, and each further rank adds 10.
                ' Rank 3 on 40 gives 60.
                carac_comp += (comp_actuelle.rang - 1) * 10
            End If
            ' For example: Intelligence 40, rank 2, talented, bonus -10 gives 40 + 10 + (-10 + 10)
            ' = 50.
            champs.SetField("total_" & nom_comp, carac_comp + bm)

        Next

        'Stockage des maîtrises de compétence et ecriture dans le pdf
        Dim cpt_maitrise_competences = 1
        ' Maîtrise ids missing from the list are skipped without using up a field number.
        For Each maîtrise In perso_dh.maîtrises_compétences
            Dim carac_maîtrise_comp = Récupère_élément_par_param(My.Forms.W40KCG.liste_maitrises_compétences_darkheresy, maîtrise, "id")
            If Not carac_maîtrise_comp Is Nothing Then
                champs.SetField("compétence_maître_" & cpt_maitrise_competences, majuscule(carac_maîtrise_comp.nom, False))
                cpt_maitrise_competences += 1
            End If
        Next

        'Stockage des talents et écriture dans le pdf
        Dim cpt_talents As Integer = 0
        ' cpt_talents counts the entries already placed in the current "talent<n>" field, and
        ' cpt_talents_réunis is that field's number. Both carry over into the traits loop, so
        ' traits continue right after the last talent.
        Dim cpt_talents_réunis = 1
        Dim cpt_talents_exotiques = 1
        Dim cpt_arme_base = 1
        Dim cpt_arme_cac = 1
        Dim cpt_arme_poing = 1
        For Each talent In perso_dh.talents
            If talent.rang > 0 Then
                'Pour savoir s'il traite d'un talent de base ou non
                If Not talent.nom.StartsWith("formation aux ") Or talents_with_pre_prises.Equals(False) Then
                    ' This branch takes every talent that does not start with "formation aux ",
                    ' and also takes the training talents when the template has no pre-printed
                    ' training boxes. The three weapon-training kinds then get their own numbered
                    ' fields, holding the text inside the parentheses.
                    If talent.nom.StartsWith("formation aux armes de base") Then
                        Dim talent_nom As String = Replace(talent.nom, "formation aux armes de base (", "")
                        talent_nom = Mid(talent_nom, 1, talent_nom.Length - 1)
                        champs.SetField("talent_arme_base" & cpt_arme_base, majuscule(talent_nom, False))
                        cpt_arme_base += 1
                    ElseIf talent.nom.StartsWith("formation aux armes de corps à corps") Then
                        Dim talent_nom As String = Replace(talent.nom, "formation aux armes de corps à corps (", "")
                        talent_nom = Mid(talent_nom, 1, talent_nom.Length - 1)
                        champs.SetField("talent_arme_cac" & cpt_arme_cac, majuscule(talent_nom, False))
                        cpt_arme_cac += 1
                    ElseIf talent.nom.StartsWith("formation aux armes de poing") Then
                        Dim talent_nom As String = Replace(talent.nom, "formation aux armes de poing (", "")
                        talent_nom = Mid(talent_nom, 1, talent_nom.Length - 1)
                        champs.SetField("talent_arme_poing" & cpt_arme_poing, majuscule(talent_nom, False))
                        cpt_arme_poing += 1
                        ' Si le talent traité n'est pas un talent de base
                    Else
                        ' Verification du nombre de cases disponibles pour les talements
                        Dim tmp_rang As String = ""
                        ' Without a prise column, a rank above 1 is appended to the name, for
                        ' example " x 2".
                        If talent.rang > 1 And talents_with_prises.Equals(False) Then
                            tmp_rang = " x " & talent.rang
                        End If

                        ' Si il reste de la places pour remplir le champs talent
                        If Not champs.GetField("talent" & cpt_talents_réunis) Is Nothing Then
                            ' If the numbered field does not exist, GetField returns Nothing and
                            ' the talent is dropped. The counters also stop advancing, so every
                            ' later talent and trait is dropped as well.
                            If champs.GetField("talent" & cpt_talents_réunis).Equals("") Then
                                champs.SetField("talent" & cpt_talents_réunis, majuscule(talent.nom, False) & tmp_rang)
                            Else
                                champs.SetField("talent" & cpt_talents_réunis, champs.GetField("talent" & cpt_talents_réunis) & " / " & majuscule(talent.nom, False) & tmp_rang)
                            End If
                            ' When several talents share one field, this holds the rank of the
                            ' last one written. The template that groups three per field has no
                            ' prise column and puts each rank in the name instead.
                            champs.SetField("prise_talent" & cpt_talents_réunis, talent.rang)
                            'Verifier la place disponible pour écrire l'avantage du talent
                            If talents_with_avantages.Equals(True) Then
                                ' Rendre_texte_lisible converts the talent's effect text before it
                                ' goes into the advantage column.
                                champs.SetField("avantage_talent" & cpt_talents_réunis, Rendre_texte_lisible(talent.effet))
                            End If

                            cpt_talents += 1
                            ' With nb_comp_page = 3, talents 1 to 3 share talent1 and the fourth
                            ' starts talent2. With 1, every talent gets its own field.
                            If cpt_talents.Equals(nb_comp_page) Then
                                cpt_talents = 0
                                cpt_talents_réunis += 1
                            End If
                        End If
                    End If
                    'Pour savoir s'il traite d'une arme exotique ou non
                ElseIf talent.nom.Contains("exotiques") Then
                    ' This branch is reached only for "formation aux …" talents when the template
                    ' has pre-printed training boxes. Exotic training is either listed by the name
                    ' inside the parentheses or marked with a single "exotique" tick.
                    If armes_spéciales_réunies.Equals(True) Then
                        Dim talent_nom As String = Replace(talent.nom, "formation aux armes exotiques (", "")
                        talent_nom = Mid(talent_nom, 1, talent_nom.Length - 1)
                        champs.SetField("exotiques" & cpt_talents_exotiques, majuscule(talent_nom, False))
                        cpt_talents_exotiques += 1
                    Else
                        champs.SetField("exotique", "Oui")
                    End If
                Else
                    ' The other training talents tick a box named "<group>_<family>". For example,
                    ' a name containing "poing" and "laser" ticks "poing_laser". Within each chain
                    ' the first matching substring wins, so the order of the tests decides the
                    ' box.
                    Dim str_arme As String = ""
                    Dim str_type_arme As String = ""
                    If talent.nom.Contains("poing") Then
                        str_arme = "poing"
                    ElseIf talent.nom.Contains("base") Then
                        str_arme = "base"
                    ElseIf talent.nom.Contains("lourdes") Then
                        str_arme = "lourde"
                    ElseIf talent.nom.Contains("corps à corps") Then
                        str_arme = "cac"
                    ElseIf talent.nom.Contains("jet") Then
                        str_arme = "jet"
                    End If

                    If talent.nom.Contains("bolts") Then
                        str_type_arme = "bolt"
                    ElseIf talent.nom.Contains("fusion") Then
                        str_type_arme = "fusion"
                    ElseIf talent.nom.Contains("ms") Then
                        str_type_arme = "ms"
                    ElseIf talent.nom.Contains("plasma") Then
                        str_type_arme = "plasma"
                    ElseIf talent.nom.Contains("lance-flammes") Then
                        str_type_arme = "lf"
                    ElseIf talent.nom.Contains("laser") Then
                        str_type_arme = "laser"
                    ElseIf talent.nom.Contains("primitives") Then
                        str_type_arme = "primitive"
                    ElseIf talent.nom.Contains("décharge") Then
                        str_type_arme = "décharge"
                    ElseIf talent.nom.Contains("énergétiques") Then
                        str_type_arme = "énergétique"
                    ElseIf talent.nom.Contains("tronçonneuses") Then
                        str_type_arme = "tronçonneuse"
                    End If

                    champs.SetField(str_arme & "_" & str_type_arme, "Oui")
                End If
            End If
        Next
        ' Traits with a rank above 0 go into the same talent fields as talents, using the same
        ' grouping, rank suffix and advantage rules.
        For Each trait In perso_dh.traits
            If trait.rang > 0 Then
                Dim tmp_rang As String = ""
                If trait.rang > 1 And talents_with_prises.Equals(False) Then
                    tmp_rang = " x " & trait.rang
                End If

                ' Si il reste de la places pour remplir le champs talent
                If Not champs.GetField("talent" & cpt_talents_réunis) Is Nothing Then
                    If champs.GetField("talent" & cpt_talents_réunis).Equals("") Then
                        champs.SetField("talent" & cpt_talents_réunis, majuscule(trait.nom, False) & tmp_rang)
                    Else
                        champs.SetField("talent" & cpt_talents_réunis, champs.GetField("talent" & cpt_talents_réunis) & " / " & majuscule(trait.nom, False) & tmp_rang)
                    End If
                    champs.SetField("prise_talent" & cpt_talents_réunis, trait.rang)
                    'Verifier la place disponible pour écrire l'avantage du talent
                    If talents_with_avantages.Equals(True) Then
                        champs.SetField("avantage_talent" & cpt_talents_réunis, Rendre_texte_lisible(trait.effet))
                    End If

                    cpt_talents += 1
                    If cpt_talents.Equals(nb_comp_page) Then
                        cpt_talents = 0
                        cpt_talents_réunis += 1
                    End If
                End If
            End If
        Next

        'Stockage des talents virtuoses et remplissage du pdf
        Dim cpt_talents_virtuoses = 1
        ' Every talent virtuose is listed by name, one field each, with no rank filter.
        For Each talent_virtuose In perso_dh.talents_virtuose
            champs.SetField("talent_virt" & cpt_talents_virtuoses, majuscule(talent_virtuose.nom, False))
            cpt_talents_virtuoses += 1
        Next

        ' Ecriture de la partie expérience
        champs.SetField("xp_actuel", perso_dh.xp_actuel)
        champs.SetField("xp_total", perso_dh.xp_total)
        ' The remaining XP is the total minus the current value.
        champs.SetField("xp_restant", perso_dh.xp_total - perso_dh.xp_actuel)

        'Ecriture de l'ensemble des armes dans le pdf
        Dim cpt_armes_primaires = 1
        ' With armes_séparées_par_genre, ranged weapons are numbered in the arme_distance series
        ' and everything else in the arme_cac series. Otherwise all weapons share one "arme"
        ' series. Rows melee, ranged, melee give arme_cac…1, arme_distance…1 and arme_cac…2.
        Dim cpt_armes_second = 1
        ' Holds the index used by the current row in whichever series it belongs to.
        Dim cpt_armes_totales = 0
        For i = 0 To DataGridView_armes.RowCount - 1
            ' Grenade rows are skipped. The lowercase conversion makes the test ignore case.
            If Not StrConv(DataGridView_armes.Rows(i).Cells("type_arme").Value, VbStrConv.Lowercase).Equals("grenades") Then
                Dim type_champ_arme = "arme"
                If armes_séparées_par_genre.Equals(True) Then
                    type_champ_arme = "arme_cac"
                    If StrConv(DataGridView_armes.Rows(i).Cells("genre_arme").Value, VbStrConv.Lowercase).Equals("distance") Then
                        type_champ_arme = "arme_distance"
                        cpt_armes_totales = cpt_armes_second
                        cpt_armes_second += 1
                    Else
                        cpt_armes_totales = cpt_armes_primaires
                        cpt_armes_primaires += 1
                    End If
                Else
                    cpt_armes_totales += 1
                End If

                ' Ecriture du nom de l'arme
                Dim nom_arme As String = DataGridView_armes.Rows(i).Cells("nom_arme").Value
                ' Accessories and any quality other than "moyenne" are added to the name. A row
                ' "x" with accessory "y" and quality "bonne" becomes "x avec y de qualité bonne".
                If Not DataGridView_armes.Rows(i).Cells("accessoires_arme").Value.Equals("") Then
                    nom_arme &= " avec " & DataGridView_armes.Rows(i).Cells("accessoires_arme").Value
                End If
                If Not StrConv(DataGridView_armes.Rows(i).Cells("qualité_arme").Value, VbStrConv.Lowercase).Equals("moyenne") Then
                    nom_arme &= " de qualité " & DataGridView_armes.Rows(i).Cells("qualité_arme").Value
                End If
                champs.SetField(type_champ_arme & "_nom" & cpt_armes_totales, majuscule(nom_arme, False))

                champs.SetField(type_champ_arme & "_groupe" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("groupe_arme").Value, False))
                champs.SetField(type_champ_arme & "_dégâts" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("dégâts_arme").Value, False) & " " & majuscule(DataGridView_armes.Rows(i).Cells("type_dégâts_arme").Value, False))
                champs.SetField(type_champ_arme & "_type" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("type_arme").Value, False))
                champs.SetField(type_champ_arme & "_pénétration" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("pénétration_arme").Value, False))
                ' Range, rate of fire, clip and reload apply only to ranged weapons.
                If StrConv(DataGridView_armes.Rows(i).Cells("genre_arme").Value, VbStrConv.Lowercase).Equals("distance") Then
                    champs.SetField(type_champ_arme & "_portée" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("portée_arme").Value, False))
                    If armes_with_rofs.Equals(True) Then
                        ' The mode text must contain at least two "/" separators, for example
                        ' "S/3/-", which fill the c, sa and fa columns. With fewer parts the
                        ' indexing throws, and the Catch below ends the generation.
                        Dim modes_rofs() = Split(DataGridView_armes.Rows(i).Cells("modes_arme").Value, "/")
                        champs.SetField(type_champ_arme & "_mode_c" & cpt_armes_totales, modes_rofs(0))
                        champs.SetField(type_champ_arme & "_mode_sa" & cpt_armes_totales, modes_rofs(1))
                        champs.SetField(type_champ_arme & "_mode_fa" & cpt_armes_totales, modes_rofs(2))
                    Else
                        ' Without separate rate-of-fire columns, the whole mode text goes into the
                        ' first one.
                        champs.SetField(type_champ_arme & "_mode_c" & cpt_armes_totales, DataGridView_armes.Rows(i).Cells("modes_arme").Value)
                    End If

                    champs.SetField(type_champ_arme & "_autonomie" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("autonomie_arme").Value, False))
                    If armes_with_rld_clps Then
                        champs.SetField(type_champ_arme & "_rechargement" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("rechargement_arme").Value, False))
                    Else
                        ' For a template without a separate reload column, " ac" is removed from
                        ' the reload text.
                        champs.SetField(type_champ_arme & "_rechargement" & cpt_armes_totales, Replace(majuscule(DataGridView_armes.Rows(i).Cells("rechargement_arme").Value, False), " ac", ""))
                    End If
                End If
                champs.SetField(type_champ_arme & "_attributs" & cpt_armes_totales, majuscule(DataGridView_armes.Rows(i).Cells("attributs_arme").Value, False))


            End If
        Next

        ' Ecriture des équipements dans le pdf
        champs.SetField("armure_tête", Label_nom_armure_tete.Text & vbNewLine & label_pa_tête.Text)
        ' The armour fields take the name and the armour-point label from the form, on two lines.
        champs.SetField("armure_bras_droit", Label_nom_armure_bras_droit.Text & vbNewLine & label_pa_bras_droit.Text)
        champs.SetField("armure_bras_gauche", Label_nom_armure_bras_gauche.Text & vbNewLine & label_pa_bras_gauche.Text)
        champs.SetField("armure_corps", Label_nom_armure_corps.Text & vbNewLine & label_pa_corps.Text)
        champs.SetField("armure_jambe_droite", Label_nom_armure_jambe_droite.Text & vbNewLine & label_pa_jambe_droite.Text)
        champs.SetField("armure_jambe_gauche", Label_nom_armure_jambe_gauche.Text & vbNewLine & label_pa_jambe_gauche.Text)
        champs.SetField("blessures", perso_dh.blessures)
        ' Only the toughness bonus is shown after the slash. The current fatigue part is left
        ' blank.
        champs.SetField("fatigue", "  /" & label_bonus_e.Text)
        champs.SetField("destin", perso_dh.points_destin)
        champs.SetField("argent", perso_dh.argent)
        champs.SetField("salaire", Label_revenus.Text)
        champs.SetField("demi_déplacement", Label_demi.Text)
        champs.SetField("déplacement", Label_complet.Text)
        champs.SetField("charge", Label_charge.Text)
        champs.SetField("course", Label_course.Text)


        Dim bonus_esprit_lent = 0
        ' When the character has "réflexes éclair" at a rank above 0, the agility bonus is counted
        ' a second time.
        Dim talent_esprit_lent As Talents_personnage = Récupère_élément_par_param(perso_dh.talents, "réflexes éclair", "nom")
        If Not talent_esprit_lent Is Nothing Then
            If talent_esprit_lent.rang > 0 Then
                bonus_esprit_lent += perso_dh.bonus_ag
            End If
        End If
        Dim sign_init As String = ""
        ' A "+" is added only for a positive total. A negative total carries its own minus sign,
        ' and zero prints as "0".
        If perso_dh.bonus_initiative + perso_dh.bonus_ag + bonus_esprit_lent > 0 Then
            sign_init = "+"
        End If
        ' "+" binds tighter than "&", so the three bonuses are added before being joined to the
        ' text. For example, bonus_ag 3 with the talent and bonus_initiative 0 gives "+6".
        champs.SetField("bonus_initiative", "Modificateur d'initiative (bonus AG + bonus init) : " & sign_init & perso_dh.bonus_initiative + perso_dh.bonus_ag + bonus_esprit_lent)

        Dim element_équipements = 0
        Dim cpt_équipement = 1
        For Each équipement In perso_dh.équipements
            ' Items are grouped nb_équipements_par_champ per field, one per line; the bridenor
            ' template takes 20 per field. When a numbered field is missing, the counters stop
            ' advancing, so all remaining items are dropped.
            If element_équipements.Equals(nb_équipements_par_champ) Then
                element_équipements = 0
                cpt_équipement += 1
            End If
            ' Each item in a field goes on a new line under the ones already there.
            If Not champs.GetField("équipement" & cpt_équipement) Is Nothing Then
                If champs.GetField("équipement" & cpt_équipement).Equals("") Then
                    champs.SetField("équipement" & cpt_équipement, majuscule(équipement, False))
                Else
                    champs.SetField("équipement" & cpt_équipement, champs.GetField("équipement" & cpt_équipement) & vbNewLine & majuscule(équipement, False))
                End If

                element_équipements += 1
            End If
        Next

        ' Ecriture de la santé mentale dans le pdf
        champs.SetField("folie", perso_dh.points_folie)
        ' Insanity bands: 0 to 9 Stable, 10 to 39 Instable, 40 to 59 Perturbé, 60 to 79
        ' Déséquilibré, 80 to 99 Dérangé, 100 and above Stade terminal. Negative values also fall
        ' in the first band. For example, 45 gives Perturbé.
        Select Case perso_dh.points_folie
            Case Is <= 9
                champs.SetField("degré_folie", "Stable")
            Case Is <= 39
                champs.SetField("degré_folie", "Instable")
            Case Is <= 59
                champs.SetField("degré_folie", "Perturbé")
            Case Is <= 79
                champs.SetField("degré_folie", "Déséquilibré")
            Case Is <= 99
                champs.SetField("degré_folie", "Dérangé")
            Case Else
                champs.SetField("degré_folie", "Stade terminal")
        End Select

        ' Ecriture des troubles dans le pdf
        If affichage_troubles.Equals(True) Then
            ' With framed troubles, each trouble and its severity go into numbered fields.
            ' Otherwise they are joined into one "troubles" field as "name (severity)", separated
            ' by commas.
            Dim cpt_trouble = 1
            For Each trouble In perso_dh.troubles
                champs.SetField("trouble" & cpt_trouble, majuscule(trouble.Key, False))
                champs.SetField("gravité_trouble" & cpt_trouble, majuscule(trouble.Value, False))
                cpt_trouble += 1
            Next
        Else
            Dim tmp_str_troubles = ""
            For Each trouble In perso_dh.troubles
                If Not tmp_str_troubles.Equals("") Then
                    tmp_str_troubles &= ", "
                End If
                tmp_str_troubles &= majuscule(trouble.Key & " (" & trouble.Value & ")", False)
            Next
            champs.SetField("troubles", tmp_str_troubles)
        End If

        ' Ecriture de la corruption dans le pdf
        champs.SetField("corruption", perso_dh.points_corruption)
        ' Corruption bands: 0 or less "-", 1 to 30 Tenté, 31 to 60 Souillé, 61 to 90 Avili, 91 to
        ' 99 Impie, 100 and above Damné. For example, 45 gives Souillé.
        Select Case perso_dh.points_corruption
            Case Is <= 0
                champs.SetField("degré_corruption", "-")
            Case Is <= 30
                champs.SetField("degré_corruption", "Tenté")
            Case Is <= 60
                champs.SetField("degré_corruption", "Souillé")
            Case Is <= 90
                champs.SetField("degré_corruption", "Avili")
            Case Is <= 99
                champs.SetField("degré_corruption", "Impie")
            Case Else
                champs.SetField("degré_corruption", "Damné")
        End Select

        ' Ecriture des mutations et malignités dans le pdf
        Dim cpt_malignité = 1
        Dim cpt_mutation = 1
        Dim str_malignité = ""
        ' Each mutation key is looked up by name in the global list. A malignancy goes either into
        ' its own framed field or into a comma-separated list. Every other mutation is written as
        ' "name (type)". The "malignités" field is always set, and stays empty when malignancies
        ' are framed.
        For i = 0 To perso_dh.mutations.Count - 1
            Dim mutation_perso As mutations_darkheresy = Récupère_élément_par_param(My.Forms.W40KCG.liste_mutations_darkheresy, perso_dh.mutations.Keys(i), "nom")
            If mutation_perso.type = "malignité" Then
                If affichage_malignité_cadre.Equals(True) Then
                    champs.SetField("malignité" & cpt_malignité, majuscule(mutation_perso.nom, False))
                    cpt_malignité += 1
                Else
                    If Not str_malignité.Equals("") Then
                        str_malignité &= ", "
                    End If
                    str_malignité &= majuscule(mutation_perso.nom, False)
                End If
            Else
                champs.SetField("mutation" & cpt_mutation, majuscule(mutation_perso.nom, False) & " (" & mutation_perso.type & ")")
                cpt_mutation += 1
            End If
        Next
        champs.SetField("malignités", str_malignité)

        ' Ecriture des disciplines et pouvoirs psy dans le pdf
        If num_page_powers.Equals(-1) Then
            ' When powers stay on the main sheet, every discipline is joined into one field,
            ' separated by " / ".
            Dim noms_disciplines As String = ""
            For rg = 0 To perso_dh.disciplines.Count - 1
                If Not noms_disciplines.Equals("") Then
                    noms_disciplines &= " / "
                End If
                noms_disciplines &= majuscule(perso_dh.disciplines(rg), False)
            Next
            champs.SetField("nom_discipline", noms_disciplines)

            Dim pouv_nom_1 = ""
            Dim pouv_nom_2 As String = ""
            Dim cpt_m = 1
            Dim cpt_d = 1

            For Each pouvoir In perso_dh.pouvoirs
                ' Minor powers fill pouvoir1, pouvoir2 and so on. Every other power fills
                ' pouvoir_discipline1, pouvoir_discipline2 and so on, with its discipline in
                ' parentheses. The two series are numbered independently.
                If pouvoir.discipline.Equals("mineur") Then
                    pouv_nom_1 = "pouvoir" & cpt_m
                    pouv_nom_2 = majuscule(pouvoir.nom, False)
                    cpt_m += 1
                Else
                    pouv_nom_1 = "pouvoir_discipline" & cpt_d
                    pouv_nom_2 = majuscule(pouvoir.nom, False) & " (" & majuscule(pouvoir.discipline, False) & ")"
                    cpt_d += 1
                End If

                champs.SetField(pouv_nom_1, pouv_nom_2)
            Next

        End If

        'Clore l'opération d'écriture
        rédacteur_pdf.FormFlattening = True
        ' Flattening turns the filled fields into page content, so the pages copied into the final
        ' file carry the values without live form fields.
        rédacteur_pdf.Close()
        flux_pdf.Close()
        Catch
            ' The stamper's stream is closed before the error is passed on, so the temporary file
            ' is no longer held open by this process.
            flux_pdf.Close()
            lecteur_pdf.Close()
            Throw
        End Try

        ' Définir si une nouvelle page pour les pouvoirs est nécessaire ou non
        Dim besoin_page_suppl = False
        ' The number of power page files created. It starts at 1 even when nothing is written, and
        ' besoin_page_suppl is what tells the merge whether any power page is needed.
        Dim cpt_cap_pou = 1
        If Not num_page_powers.Equals(-1) Then
            Dim cpt_pouvoir = 1

            'Ouverture du lecteur et du rédacteur du pdf pour les pouvoirs
            lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/" & params.jeu & "/" & modèle_pdf)
            flux_pdf = New IO.FileStream("Data/persos/" & nom_perso & "_pouvoirs" & cpt_cap_pou & ".pdf", IO.FileMode.Create, IO.FileAccess.Write)
            rédacteur_pdf = New iTextSharp.text.pdf.PdfStamper(lecteur_pdf, flux_pdf)
            champs = rédacteur_pdf.AcroFields
            champs.SetField("niveau_psy", perso_dh.niveau_psy)
            champs.SetField("bonus_fm", perso_dh.bonus_fm)

            'Remplir les cases du pdf avec les pouvoirs connus par le psykers
            For Each pouvoir In perso_dh.pouvoirs
                ' nb_pouv is reset for each power, so it counts only the powers that share this
                ' power's discipline.
                Dim nb_pouv = 0
                besoin_page_suppl = True

                ' Dans le cas où la capacité de pouvoirs de la page est atteinte
                If cpt_pouvoir.Equals(nb_powers_page + 1) Then
                    'Clore l'opération d'écriture
                    rédacteur_pdf.FormFlattening = True
                    ' When every slot of the current page is used, the file is flattened and
                    ' closed, and the next _pouvoirs file is opened. The slot number returns to 1.
                    ' With nb_powers_page = 8, the ninth power goes into slot 1 of the second
                    ' file.
                    rédacteur_pdf.Close()
                    flux_pdf.Close()
                    cpt_cap_pou += 1
                    cpt_pouvoir -= nb_powers_page

                    'Ouverture du lecteur et du rédacteur du pdf pour les pouvoirs
                    lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/" & params.jeu & "/" & modèle_pdf)
                    flux_pdf = New IO.FileStream("Data/persos/" & nom_perso & "_pouvoirs" & cpt_cap_pou & ".pdf", IO.FileMode.Create, IO.FileAccess.Write)
                    rédacteur_pdf = New iTextSharp.text.pdf.PdfStamper(lecteur_pdf, flux_pdf)
                    champs = rédacteur_pdf.AcroFields
                    champs.SetField("niveau_psy", perso_dh.niveau_psy)
                    champs.SetField("bonus_fm", perso_dh.bonus_fm)
                End If

                ' The template either has a separate discipline column or takes the discipline in
                ' parentheses after the name.
                If pouvoirs_with_disciplines.Equals(True) Then
                    champs.SetField("pouvoir" & cpt_pouvoir, majuscule(pouvoir.nom, False))
                    champs.SetField("discipline" & cpt_pouvoir, majuscule(pouvoir.discipline, False))
                Else
                    champs.SetField("pouvoir" & cpt_pouvoir, majuscule(pouvoir.nom, False) & " (" & majuscule(pouvoir.discipline, False) & ")")
                End If

                ' The count includes the current power, so the 10th power known in a discipline
                ' already lowers the threshold of every power in that discipline by 5. Minor
                ' powers are never adjusted.
                Dim seuil_psy = pouvoir.seuil
                If Not pouvoir.discipline.Equals("mineur") Then
                    For Each pouv_connu In Me.perso_dh.pouvoirs
                        If pouv_connu.discipline.Equals(pouvoir.discipline) Then
                            nb_pouv += 1
                        End If
                    Next

                    If nb_pouv >= 10 Then ' nb_pouv superieur à 10 s'il connaît au moins 10 pouvoirs dans sa discipline
                        seuil_psy -= 5
                    End If
                End If
                champs.SetField("seuil" & cpt_pouvoir, seuil_psy)

                If pouvoir.prolongeable.Equals(True) Then
                    champs.SetField("prolongeable" & cpt_pouvoir, "Oui")
                End If

                champs.SetField("focalisation" & cpt_pouvoir, pouvoir.action)
                champs.SetField("portée" & cpt_pouvoir, pouvoir.portée)
                champs.SetField("description" & cpt_pouvoir, majuscule(pouvoir.description, False))

                cpt_pouvoir += 1
            Next

            'Boucle d'ajout des pages pour les pouvoirs exaltés
            For Each pouvoir_exalté In perso_dh.pouvoirs_exaltés
                ' Exalted powers continue the same slot numbering and the same page files after
                ' the normal powers. The discipline and rank go in the label, and the threshold is
                ' written unchanged.
                besoin_page_suppl = True

                'Dans le cas où l'on remplit une nouvelle page
                If cpt_pouvoir.Equals(nb_powers_page + 1) Then
                    'Clore l'opération d'écriture
                    rédacteur_pdf.FormFlattening = True
                    rédacteur_pdf.Close()
                    flux_pdf.Close()
                    cpt_cap_pou += 1
                    cpt_pouvoir -= nb_powers_page

                    'Ouverture du lecteur et du rédacteur du pdf pour les pouvoirs
                    lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/" & params.jeu & "/" & modèle_pdf)
                    flux_pdf = New IO.FileStream("Data/persos/" & nom_perso & "_pouvoirs" & cpt_cap_pou & ".pdf", IO.FileMode.Create, IO.FileAccess.Write)
                    rédacteur_pdf = New iTextSharp.text.pdf.PdfStamper(lecteur_pdf, flux_pdf)
                    champs = rédacteur_pdf.AcroFields
                    champs.SetField("niveau_psy", perso_dh.niveau_psy)
                    champs.SetField("bonus_fm", perso_dh.bonus_fm)
                End If

                champs.SetField("pouvoir" & cpt_pouvoir, majuscule(pouvoir_exalté.nom, False) & " (" & majuscule(pouvoir_exalté.discipline, False) & " rang " & pouvoir_exalté.rang & ")")
                champs.SetField("seuil" & cpt_pouvoir, pouvoir_exalté.seuil)
                If pouvoir_exalté.prolongeable.Equals(True) Then
                    champs.SetField("prolongeable" & cpt_pouvoir, "Oui")
                End If
                champs.SetField("focalisation" & cpt_pouvoir, pouvoir_exalté.action)
                champs.SetField("portée" & cpt_pouvoir, pouvoir_exalté.portée)
                champs.SetField("description" & cpt_pouvoir, majuscule(pouvoir_exalté.description, False))

                cpt_pouvoir += 1
            Next

            'Clore l'opération d'écriture
            rédacteur_pdf.FormFlattening = True
            ' The last power file is closed here. If the character has no powers, _pouvoirs1 is
            ' still created with only the psy fields. It is never merged, but it is deleted with
            ' the others.
            rédacteur_pdf.Close()
            flux_pdf.Close()

        End If
        ' Notes are paged 30 at a time. cpt_note is the 0-based page number, cpt_page_note is the
        ' slot within that page, and the note index is cpt_note * 30 + cpt_page_note.
        Dim cpt_page_note = 0
        Dim cpt_note = 0
        ' For example, 65 notes give three pages holding notes 0–29, 30–59 and 60–64, and cpt_note
        ' ends at 3. With no notes, no page is created.
        While cpt_note * 30 + cpt_page_note < perso_dh.notes.Count
            'Ecriture des notes dans le pdf
            'Ouverture du lecteur et du rédacteur du pdf pour les notes
            lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/" & params.jeu & "/" & nom_feuille_notes)
            ' Each notes page is a separate file named with its page number. The merge and the
            ' cleanup loop over these numbers from 0 to cpt_note - 1.
            flux_pdf = New IO.FileStream("Data/persos/" & nom_perso & "_notes" & cpt_note & ".pdf", IO.FileMode.Create, IO.FileAccess.Write)
            rédacteur_pdf = New iTextSharp.text.pdf.PdfStamper(lecteur_pdf, flux_pdf)
            champs = rédacteur_pdf.AcroFields
            'Ecriture des notes
            Dim notes_s_page As String = ""
            While cpt_page_note < 30 And cpt_note * 30 + cpt_page_note < perso_dh.notes.Count
                ' Notes on the same page are separated by one blank line.
                If Not notes_s_page.Equals("") Then
                    notes_s_page &= vbNewLine & vbNewLine
                End If
                notes_s_page &= majuscule(perso_dh.notes(cpt_note * 30 + cpt_page_note), False)
                cpt_page_note += 1
            End While
            champs.SetField("titre", "Notes")
            champs.SetField("notes", notes_s_page)
            'Clore l'écriture dans le pdf
            rédacteur_pdf.FormFlattening = True
            rédacteur_pdf.Close()
            flux_pdf.Close()

            ' The slot is reset before the next page, so the outer test moves on to the first note
            ' of that page.
            cpt_page_note = 0
            cpt_note += 1

        End While

        ' Compilation des pdf
        ' Création de la structure de compilation
        Dim finalDoc As iTextSharp.text.Document = New iTextSharp.text.Document()
        ' FileMode.Create overwrites the previous output, which the lock check at the start found
        ' free.
        flux_pdf = New IO.FileStream("Data/persos/" & nom_perso & ".pdf", IO.FileMode.Create)
        ' PdfCopy appends whole pages from several readers into finalDoc, which is written through
        ' flux_pdf.
        Dim pdf_complet As iTextSharp.text.pdf.PdfCopy = New iTextSharp.text.pdf.PdfCopy(finalDoc, flux_pdf)
        'Ouverture de la structure de compilation
        finalDoc.Open()

        ' Compilation de la fiche principale
        lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/persos/" & nom_perso & "_temp.pdf") 'chargement du PDF où j'ai fais mes champs
        ' With separate power pages, only the pages before the power page are copied from the main
        ' sheet. The four-page sheet copies pages 1 to 3, and a template with powers on page 3
        ' copies pages 1 and 2.
        If Not num_page_powers.Equals(-1) Then
            à_copier = num_page_powers - 1 'si les pouvoirs ne sont pas écrits sur la même feuille que la feuille principale
        End If

        'Boucle de copie des pages de la feuille principale
        For page As Integer = 1 To à_copier
            finalDoc.NewPage()
            Dim importedPage As iTextSharp.text.pdf.PdfImportedPage = pdf_complet.GetImportedPage(lecteur_pdf, page)
            pdf_complet.AddPage(importedPage)
        Next
        ' The reader is released from the copier before it is closed. The same pairing is repeated
        ' for every file merged below.
        pdf_complet.FreeReader(lecteur_pdf)
        lecteur_pdf.Close()

        ' Compilation des feuilles pour les pouvoirs
        If besoin_page_suppl.Equals(True) Then
            'Boucle de copie des pages de la feuille de pouvoirs
            For i = 1 To cpt_cap_pou
                ' Each power file contributes only its page num_page_powers, in file order.
                lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/persos/" & nom_perso & "_pouvoirs" & i & ".pdf")
                finalDoc.NewPage()
                Dim importedPage As iTextSharp.text.pdf.PdfImportedPage = pdf_complet.GetImportedPage(lecteur_pdf, num_page_powers)
                pdf_complet.AddPage(importedPage)
                pdf_complet.FreeReader(lecteur_pdf)
                lecteur_pdf.Close()
            Next
        End If

        ' Compilation des feuilles pour les notes
        For i = 0 To cpt_note - 1
            lecteur_pdf = New iTextSharp.text.pdf.PdfReader("Data/persos/" & nom_perso & "_notes" & i & ".pdf")
            finalDoc.NewPage()
            ' Each notes file contributes its first page only.
            Dim importedPage As iTextSharp.text.pdf.PdfImportedPage = pdf_complet.GetImportedPage(lecteur_pdf, 1)
            pdf_complet.AddPage(importedPage)
            pdf_complet.FreeReader(lecteur_pdf)
            lecteur_pdf.Close()

        Next

        'Fermeture de la création de fichier pdf
        finalDoc.Close()
        ' finalDoc is closed before its stream, so the copier finishes writing the file before the
        ' stream is closed.
        flux_pdf.Close()

        'Suppression des fichiers temporaires
        IO.File.Delete("Data/persos/" & nom_perso & "_temp.pdf")
        ' Every temporary file created above is deleted, using the same counters that named them.
        ' This includes a power file that was created but not merged.
        For i = 1 To cpt_cap_pou
            IO.File.Delete("Data/persos/" & nom_perso & "_pouvoirs" & i & ".pdf")
        Next
        For i = 0 To cpt_note - 1
            IO.File.Delete("Data/persos/" & nom_perso & "_notes" & i & ".pdf")
        Next

        MsgBox("PDF sauvegardé dans Data/persos/" & nom_perso & ".pdf")

    End Sub
    ''' <summary>
    ''' Each menu item passes a template file name that matches one of the Case branches above.
    ''' </summary>
    Private Sub FeuilleOfficielle4pToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeuilleOfficielle4pToolStripMenuItem.Click
        Générer_pdf("DH_feuille_officielle_4p.pdf")
    End Sub

    Private Sub FeuilleOfficielle2pToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeuilleOfficielle2pToolStripMenuItem.Click
        Générer_pdf("DH_feuille_officielle_2p.pdf")
    End Sub

    Private Sub FeuilleParBridenorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeuilleParBridenorToolStripMenuItem.Click
        Générer_pdf("DH_feuille_by_bridenor.pdf")
    End Sub

    Private Sub FeuilleOfficielleAscensionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeuilleOfficielleAscensionToolStripMenuItem.Click
        Générer_pdf("DH_feuille_officielle_ascension.pdf")
    End Sub

End Class
