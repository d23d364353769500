' Builds a printable character sheet as a PDF from a form template, writing data from the
' character object and from this form's controls. It first checks that the target PDF is not
' locked by another program. It then fills the AcroForm fields of the main sheet and saves it,
' flattened, to a temporary file. Notes are written onto extra sheets of up to 30 notes each. All
' the sheets are merged with PdfCopy into the final file, and the intermediate files are deleted.
' Option Compare Text makes string comparisons done with VB operators and Select Case ignore case.
Option Compare Text
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Windows
Imports System.Windows.Forms

Partial Public Class BC_perso
    Inherits Form

    ' Générer pdf
    Private Sub ToolStripButton_générer_pdf_Click(sender As Object, e As EventArgs) Handles ToolStripButton_générer_pdf.Click
        ' The lowercased name, or "sans nom" when the name is empty, is the base of every path
        ' used below: the final PDF, the temporary sheet and the numbered notes files.
        Dim nom_perso As String = "sans nom"
        If Not perso_bc.nom.Equals("") Then
            nom_perso = StrConv(perso_bc.nom, VbStrConv.Lowercase)
        End If

        ' On vérifie que le fichier PDF du personage n'est pas déjà ouvert par un autre programme
        If File.Exists("Data/persos/" & nom_perso & ".pdf") Then
            ' Opening the existing PDF with an exclusive lock fails if another process has it
            ' open. The handle is closed at once, so the lock only serves as a probe.
            Try
                Dim numfichier As Integer = FreeFile()
                FileOpen(numfichier, "Data/persos/" + nom_perso + ".pdf", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(numfichier)
            Catch
                ' Leaving here, before any stream is created, means nothing in Data/persos is
                ' overwritten while the old PDF is in use.
                MsgBox("Le fichier " + nom_perso + ".pdf est déjà en cours d'utilisation. Veuillez le fermer avant de lancer la génération du PDF")
                Return
            End Try
        End If

        ' Création de la fiche officielle
        Dim reader As New PdfReader("Data/" & params.jeu & "/BC_feuille_officielle.pdf")
        ' The filled main sheet goes to a temporary file, because the final PDF is only assembled
        ' later by merging pages. FileMode.Create truncates any leftover temporary file.
        Dim flux As New FileStream("Data/persos/" & nom_perso & "_temp.pdf", FileMode.Create, FileAccess.Write)
        ' The stamper writes the template plus the field values into the temporary stream. Every
        ' field name passed to SetField below must exist in the template for the value to appear.
        Dim stamper As New PdfStamper(reader, flux)
        Dim fld As AcroFields = stamper.AcroFields

        fld.SetField("nom", StrConv(perso_bc.nom, VbStrConv.ProperCase))

        ' Si le personnage est un initié
        If Not perso_bc.id_archetype.Equals("") Then
            ' The archetype id is resolved against the Black Crusade catalogue list. If the id is
            ' empty or unknown, the field stays blank. Disgrace, motivation and pride below follow
            ' the same pattern.
            Dim archétype As base_avec_effet_et_condition = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_archétypes_blackcrusade, perso_bc.id_archetype, "id")
            If archétype IsNot Nothing Then
                fld.SetField("archetype", StrConv(archétype.nom, VbStrConv.ProperCase))
            End If
        End If
        If Not perso_bc.id_disgrâce.Equals("") Then
            Dim disgrâce As base_avec_effet = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_disgrâces_blackcrusade, perso_bc.id_disgrâce, "id")
            If disgrâce IsNot Nothing Then
                fld.SetField("disgrace", StrConv(disgrâce.nom, VbStrConv.ProperCase))
            End If
        End If
        If Not perso_bc.id_motivation.Equals("") Then
            Dim motivation As base_avec_effet = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_motivations_blackcrusade, perso_bc.id_motivation, "id")
            If motivation IsNot Nothing Then
                fld.SetField("motivation", StrConv(motivation.nom, VbStrConv.ProperCase))
            End If
        End If
        If Not perso_bc.id_orgueil.Equals("") Then
            Dim orgueil As base_avec_effet = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_orgueils_blackcrusade, perso_bc.id_orgueil, "id")
            If orgueil IsNot Nothing Then
                fld.SetField("orgueil", StrConv(orgueil.nom, VbStrConv.ProperCase))
            End If
        End If

        ' Each characteristic total is split into a tens digit and a units digit for separate
        ' boxes, using floating division then Floor. For example, 47 gives 4 and 7. The bonus for
        ' WS and BS is that same tens digit, while the other characteristics write the stored
        ' bonus_* values.
        fld.SetField("dizaine_cc", Math.Floor(perso_bc.total_cc / 10))
        fld.SetField("unité_cc", perso_bc.total_cc Mod 10)
        fld.SetField("bonus_cc", Math.Floor(perso_bc.total_cc / 10))
        fld.SetField("dizaine_ct", Math.Floor(perso_bc.total_ct / 10))
        fld.SetField("unité_ct", perso_bc.total_ct Mod 10)
        fld.SetField("bonus_ct", Math.Floor(perso_bc.total_ct / 10))
        fld.SetField("dizaine_f", Math.Floor(perso_bc.total_f / 10))
        fld.SetField("unité_f", perso_bc.total_f Mod 10)
        fld.SetField("bonus_f", perso_bc.bonus_f)
        fld.SetField("dizaine_e", Math.Floor(perso_bc.total_e / 10))
        fld.SetField("unité_e", perso_bc.total_e Mod 10)
        fld.SetField("bonus_e", perso_bc.bonus_e)
        fld.SetField("dizaine_ag", Math.Floor(perso_bc.total_ag / 10))
        fld.SetField("unité_ag", perso_bc.total_ag Mod 10)
        fld.SetField("bonus_ag", perso_bc.bonus_ag)
        fld.SetField("dizaine_int", Math.Floor(perso_bc.total_int / 10))
        fld.SetField("unité_int", perso_bc.total_int Mod 10)
        fld.SetField("bonus_int", perso_bc.bonus_int)
        fld.SetField("dizaine_per", Math.Floor(perso_bc.total_per / 10))
        fld.SetField("unité_per", perso_bc.total_per Mod 10)
        fld.SetField("bonus_per", perso_bc.bonus_per)
        fld.SetField("dizaine_fm", Math.Floor(perso_bc.total_fm / 10))
        fld.SetField("unité_fm", perso_bc.total_fm Mod 10)
        fld.SetField("bonus_fm", perso_bc.bonus_fm)
        fld.SetField("dizaine_soc", Math.Floor(perso_bc.total_soc / 10))
        fld.SetField("unité_soc", perso_bc.total_soc Mod 10)
        fld.SetField("bonus_soc", perso_bc.bonus_soc)
        fld.SetField("dizaine_inf", Math.Floor(perso_bc.total_infamie / 10))
        fld.SetField("unité_inf", perso_bc.total_infamie Mod 10)
        fld.SetField("bonus_inf", perso_bc.bonus_infamie)

        ' Box i of a characteristic is ticked when its improvement count is greater than i - 1, so
        ' a count of 2 ticks boxes 1 and 2. A count of 4 or more ticks all four boxes.
        For i = 1 To 4
            If perso_bc.amel_cc > i - 1 Then
                fld.SetField("amel_cc" & i, "Oui")
            End If
            If perso_bc.amel_ct > i - 1 Then
                fld.SetField("amel_ct" & i, "Oui")
            End If
            If perso_bc.amel_f > i - 1 Then
                fld.SetField("amel_f" & i, "Oui")
            End If
            If perso_bc.amel_e > i - 1 Then
                fld.SetField("amel_e" & i, "Oui")
            End If
            If perso_bc.amel_ag > i - 1 Then
                fld.SetField("amel_ag" & i, "Oui")
            End If
            If perso_bc.amel_int > i - 1 Then
                fld.SetField("amel_int" & i, "Oui")
            End If
            If perso_bc.amel_per > i - 1 Then
                fld.SetField("amel_per" & i, "Oui")
            End If
            If perso_bc.amel_fm > i - 1 Then
                fld.SetField("amel_fm" & i, "Oui")
            End If
            If perso_bc.amel_soc > i - 1 Then
                fld.SetField("amel_soc" & i, "Oui")
            End If
            If perso_bc.amel_infamie > i - 1 Then
                fld.SetField("amel_inf" & i, "Oui")
            End If
        Next

        ' Tri de la liste des compétences par rang décroissant
        ' On créé une liste de tableaux à deux colonnes
        Dim compétences_correctement_triées As New List(Of Dictionary(Of competences_personnage_blackcrusade, Double))

        ' On complète la liste dans l'ordre décroissant des compétences
        For Each comp In perso_bc.competences
            ' Sort key: rank, plus 0.5 if talented, plus 0.2 for a base skill, plus 0.1 if a
            ' modifier is set. For example, a talented base skill of rank 2 scores 2.7. The extras
            ' add up to at most 0.8, so they only order skills within the same rank.
            Dim valeur_représentative As Double = comp.rang
            If comp.talentueux.Equals(True) Then
                valeur_représentative += 0.5
            End If
            If comp.type.Equals("base") Then
                valeur_représentative += 0.2
            End If
            If Not comp.bonus_malus.Equals(0) Then
                valeur_représentative += 0.1
            End If
            ' A skill scoring 0 is left off the sheet. Such a skill is rank 0, not talented, not
            ' base and has no modifier.
            If valeur_représentative > 0 Then
                Dim placé As Boolean = False
                ' A one-entry dictionary is used as a pair that holds the skill and its sort key.
                Dim élément As New Dictionary(Of competences_personnage_blackcrusade, Double)
                élément.Add(comp, valeur_représentative)

                ' Insertion sort, in descending order. The new entry goes before the first entry
                ' with a strictly smaller key, so skills with equal keys keep their original
                ' order. For example, with keys [2.7, 1.2], a new 1.2 ends up after the existing
                ' 1.2.
                For i = 0 To compétences_correctement_triées.Count - 1
                    Dim valeur_triée As Double = compétences_correctement_triées(i).Values(0)
                    If valeur_représentative > valeur_triée Then
                        compétences_correctement_triées.Insert(i, élément)
                        placé = True
                        Exit For
                    End If
                Next
                ' If no smaller key was found, the new skill is appended at the end.
                If placé.Equals(False) Then
                    compétences_correctement_triées.Add(élément)
                End If
            End If
        Next

        ' Modification du nom des compétences si elles sont standard
        Dim indice_langue As Integer = 1
        ' Each family of specialised skills fills its own numbered slots starting at 1. Because
        ' slots are handed out in sorted order, the highest-scoring specialisations take the first
        ' slots of their family.
        Dim indice_connaissances_générales As Integer = 1
        Dim indice_connaissances_interdites As Integer = 1
        Dim indice_connaissances_scholastiques As Integer = 1
        Dim indice_métier As Integer = 1

        For i = 0 To compétences_correctement_triées.Count - 1
            Dim comp As competences_personnage_blackcrusade = compétences_correctement_triées(i).Keys(0)
            Dim nom_regroupement_comp As String = ""
            Dim nom_regroupement_comp_def As String = ""
            Dim nom_regroupement_comp_def_perso As String = ""

            ' Fixed skills use their own name as the field prefix. Parenthesised variants map to
            ' underscore prefixes. Under Option Compare Text these cases match regardless of
            ' letter case.
            Select Case comp.nom
                Case "acrobatie", "athlétisme", "charisme", "commandement", "commerce", "discrétion", "duperie", "enquête", "escamotage",
                    "esquive", "interrogatoire", "intimidation", "intrusion", "logique", "medicae", "observation", "parade", "psyniscience",
                    "survie", "technomaîtrise", "vigilance"
                    nom_regroupement_comp = comp.nom
                Case "orientation (stellaire)"
                    nom_regroupement_comp = "orientation_stellaire"
                Case "orientation (surface)"
                    nom_regroupement_comp = "orientation_surface"
                Case "orientation (warp)"
                    nom_regroupement_comp = "orientation_warp"
                Case "pilotage (aéronautique)"
                    nom_regroupement_comp = "pilotage_aéronautique"
                Case "pilotage (surface)"
                    nom_regroupement_comp = "pilotage_surface"
                Case "pilotage (vaisseau spatial)"
                    nom_regroupement_comp = "pilotage_vaisseaux_spatiaux"
                Case Else
                    ' Specialised skills get a numbered prefix such as "langue_2" and also set
                    ' nom_regroupement_comp_def_perso, which later triggers writing the speciality
                    ' text. A name matching no family is shown in a message box, and processing
                    ' carries on.
                    If comp.nom.StartsWith("langue") Then
                        nom_regroupement_comp_def_perso = "langue_" & indice_langue
                        indice_langue += 1
                    ElseIf comp.nom.StartsWith("connaissances générales") Then
                        nom_regroupement_comp_def_perso = "connaissances_générales_" & indice_connaissances_générales
                        indice_connaissances_générales += 1
                    ElseIf comp.nom.StartsWith("connaissances interdites") Then
                        nom_regroupement_comp_def_perso = "connaissances_interdites_" & indice_connaissances_interdites
                        indice_connaissances_interdites += 1
                    ElseIf comp.nom.StartsWith("connaissances scholastiques") Then
                        nom_regroupement_comp_def_perso = "connaissances_scholastiques_" & indice_connaissances_scholastiques
                        indice_connaissances_scholastiques += 1
                    ElseIf comp.nom.StartsWith("métier") Then
                        nom_regroupement_comp_def_perso = "métier_" & indice_métier
                        indice_métier += 1
                    Else
                        MsgBox(comp.nom)
                    End If
                    nom_regroupement_comp = nom_regroupement_comp_def_perso
            End Select

            ' Modif pour les cases à cocher
            For j = 1 To 4
                ' A rank of 3 ticks the _1, _2 and _3 boxes of the skill. A rank of 0 ticks none.
                If comp.rang > (j - 1) Then
                    fld.SetField(nom_regroupement_comp & "_" & j, "Oui")
                End If
            Next

            ' The modifier shown beside the skill is the stored modifier, plus 10 when the skill
            ' is talented.
            Dim bonus As Integer = comp.bonus_malus
            If comp.talentueux.Equals(True) Then
                bonus += 10
            End If

            ' The speciality is the skill name with its family prefix and opening parenthesis
            ' removed, then its last character dropped. For example, "langue (bas gothique)" gives
            ' "bas gothique", then "Bas Gothique". This expects names of the form "family
            ' (speciality)".
            If Not nom_regroupement_comp_def_perso.Equals("") Then
                If nom_regroupement_comp_def_perso.StartsWith("langue") Then
                    Dim langue As String = Replace(comp.nom, "langue (", "")
                    langue = Mid(langue, 1, langue.Length - 1)
                    fld.SetField(nom_regroupement_comp & "_texte", StrConv(langue, VbStrConv.ProperCase))
                ElseIf nom_regroupement_comp_def_perso.StartsWith("connaissances_générales") Then
                    Dim spécialité As String = Replace(comp.nom, "connaissances générales (", "")
                    spécialité = Mid(spécialité, 1, spécialité.Length - 1)
                    fld.SetField(nom_regroupement_comp & "_texte", StrConv(spécialité, VbStrConv.ProperCase))
                ElseIf nom_regroupement_comp_def_perso.StartsWith("connaissances_interdites") Then
                    Dim spécialité As String = Replace(comp.nom, "connaissances interdites (", "")
                    spécialité = Mid(spécialité, 1, spécialité.Length - 1)
                    fld.SetField(nom_regroupement_comp & "_texte", StrConv(spécialité, VbStrConv.ProperCase))
                ElseIf nom_regroupement_comp_def_perso.StartsWith("connaissances_scholastiques") Then
                    Dim spécialité As String = Replace(comp.nom, "connaissances scholastiques (", "")
                    spécialité = Mid(spécialité, 1, spécialité.Length - 1)
                    fld.SetField(nom_regroupement_comp & "_texte", StrConv(spécialité, VbStrConv.ProperCase))
                ElseIf nom_regroupement_comp_def_perso.StartsWith("métier") Then
                    Dim spécialité As String = Replace(comp.nom, "métier (", "")
                    spécialité = Mid(spécialité, 1, spécialité.Length - 1)
                    fld.SetField(nom_regroupement_comp & "_texte", StrConv(spécialité, VbStrConv.ProperCase))
                End If

            End If

            ' The plus sign is added by hand. A negative number already carries its minus sign,
            ' for example "(-5)". A total of zero writes nothing.
            If bonus > 0 Then
                fld.SetField(nom_regroupement_comp & "_bonus", "(+" & bonus & ")")
            ElseIf bonus < 0 Then
                fld.SetField(nom_regroupement_comp & "_bonus", "(" & bonus & ")")
            End If
        Next

        ' Gestion des talents
        Dim indice_talents As Integer = 1
        ' Talents and traits share a single numbered series of fields, with traits continuing
        ' after the last talent. Entries with a rank below 1 take no slot. Talent multiples are
        ' written "(x 2)", while trait ranks are written "(2)".
        For Each tal In perso_bc.talents
            If tal.rang < 1 Then
                Continue For
            End If
            If tal.rang > 1 Then
                fld.SetField("talents_traits_" & indice_talents, majuscule(tal.nom, False) & " (x " & tal.rang & ")")
            Else
                fld.SetField("talents_traits_" & indice_talents, majuscule(tal.nom, False))
            End If
            indice_talents += 1
        Next
        For Each trait In perso_bc.traits
            If trait.rang < 1 Then
                Continue For
            End If
            If trait.rang > 1 Then
                fld.SetField("talents_traits_" & indice_talents, majuscule(trait.nom, False) & " (" & trait.rang & ")")
            Else
                fld.SetField("talents_traits_" & indice_talents, majuscule(trait.nom, False))
            End If
            indice_talents += 1
        Next

        ' Gestion des armes
        Dim indice_arme As Integer = 1
        ' Weapons are read from the form's grid, not from the character object. Rows typed
        ' "grenades et missiles" are skipped and take no slot.
        For i = 0 To DataGridView_armes.RowCount - 1
            ' On ne cherche pas à afficher les grenades et missiles
            If StrConv(DataGridView_armes.Rows(i).Cells("type_arme").Value, VbStrConv.Lowercase).Equals("grenades et missiles") Then
                Continue For
            End If
            Dim nom_arme_à_écrire As String = DataGridView_armes.Rows(i).Cells("nom_arme").Value

            ' The written name combines the base name, " avec " plus the accessories if any, and "
            ' de qualité " plus the quality unless the quality is "moyenne".
            If Not DataGridView_armes.Rows(i).Cells("accessoires_arme").Value.Equals("") Then
                nom_arme_à_écrire &= " avec " & DataGridView_armes.Rows(i).Cells("accessoires_arme").Value
            End If

            If Not StrConv(DataGridView_armes.Rows(i).Cells("qualité_arme").Value, VbStrConv.Lowercase).Equals("moyenne") Then
                nom_arme_à_écrire &= " de qualité " & DataGridView_armes.Rows(i).Cells("qualité_arme").Value
            End If
            fld.SetField("arme_nom_" & indice_arme, majuscule(nom_arme_à_écrire, False))
            fld.SetField("arme_groupe_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("groupe_arme").Value, False))
            fld.SetField("arme_dégâts_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("dégâts_arme").Value, False) & " " & majuscule(DataGridView_armes.Rows(i).Cells("type_dégâts_arme").Value, False))
            fld.SetField("arme_type_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("type_arme").Value, False))
            fld.SetField("arme_pénétration_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("pénétration_arme").Value, False))
            fld.SetField("arme_portée_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("portée_arme").Value, False))
            fld.SetField("arme_mode_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("modes_arme").Value, False))
            fld.SetField("arme_autonomie_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("autonomie_arme").Value, False))
            fld.SetField("arme_rechargement_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("rechargement_arme").Value, False))
            fld.SetField("arme_attributs_" & indice_arme, majuscule(DataGridView_armes.Rows(i).Cells("attributs_arme").Value, False))
            indice_arme += 1
        Next

        ' Gestion des armures
        fld.SetField("armure_tête", Label_nom_armure_tete.Text & vbNewLine & Label_pa_tête.Text)
        ' Each armour field, including the head field above, holds the piece name and its
        ' armour-point label on two lines, both taken as already shown on the form.
        fld.SetField("armure_bras_droit", Label_nom_armure_bras_droit.Text & vbNewLine & Label_pa_bras_droit.Text)
        fld.SetField("armure_bras_gauche", Label_nom_armure_bras_gauche.Text & vbNewLine & Label_pa_bras_gauche.Text)
        fld.SetField("armure_corps", Label_nom_armure_corps.Text & vbNewLine & Label_pa_corps.Text)
        fld.SetField("armure_jambe_droite", Label_nom_armure_jambe_droite.Text & vbNewLine & Label_pa_jambe_droite.Text)
        fld.SetField("armure_jambe_gauche", Label_nom_armure_jambe_gauche.Text & vbNewLine & Label_pa_jambe_gauche.Text)

        ' Gestion de l'équipement
        Dim indice_équipement As Integer = 1
        ' Each equipment entry fills its own numbered field, in list order.
        For Each équipement In perso_bc.équipements

            fld.SetField("équipement_" & indice_équipement, majuscule(équipement, False))
            indice_équipement += 1
        Next

        ' Gestion des blessures et des désordres mentaux
        fld.SetField("blessures", perso_bc.blessures)
        ' Mental disorders are resolved by id. An id that is not found is skipped without using up
        ' a slot, because the index only advances on a match.
        Dim indice_désordres As Integer = 1
        For Each désordre In perso_bc.id_troubles
            Dim recherche_désordre = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_troubles_blackcrusade, désordre, "id")
            If recherche_désordre IsNot Nothing Then
                fld.SetField("désordres_mentaux_" & indice_désordres, majuscule(recherche_désordre.nom, False))
                indice_désordres += 1
            End If
        Next

        ' Gestion des caractéristiques secondaires
        fld.SetField("demi_déplacement", Label_demi.Text)
        ' Movement values are copied as already displayed on the form's labels, not recomputed
        ' here.
        fld.SetField("déplacement", Label_complet.Text)
        fld.SetField("charge", Label_charge.Text)
        fld.SetField("course", Label_course.Text)

        ' Gestion de l'infâme et de la corruption
        fld.SetField("total_infamie", perso_bc.total_infamie)
        fld.SetField("corruption", perso_bc.points_corruption)
        ' Gestion du niveau psy
        Dim talent_niveau_psy As Object = fonctions_v3.Récupère_élément_par_param(perso_bc.talents, "niveau psy", "nom")
        ' The psy level is the rank of the character talent named "niveau psy". The lookup result
        ' is used directly, so the character's talent list must contain that talent.
        fld.SetField("niveau_psy", talent_niveau_psy.rang)

        ' Gestion des pouvoirs (dont disciplines)
        Dim indice_pouvoir As Integer = 1
        Dim liste_des_disciplines As New List(Of String)
        ' Each power is written with its discipline in parentheses. Distinct disciplines are
        ' gathered in the order they are first seen.
        For Each pouvoir In perso_bc.pouvoirs
            fld.SetField("pouvoir_" & indice_pouvoir, majuscule(pouvoir.nom, False) & " (" & pouvoir.discipline & ")")
            If Not liste_des_disciplines.Contains(pouvoir.discipline) Then
                liste_des_disciplines.Add(pouvoir.discipline)
            End If
            indice_pouvoir += 1
        Next

        Dim disciplines_à_afficher As String = ""
        ' Disciplines are joined with " / ". For example, two disciplines give "A / B", and no
        ' powers give an empty field.
        For i = 0 To liste_des_disciplines.Count - 1
            If i > 0 Then
                disciplines_à_afficher &= " / "
            End If
            disciplines_à_afficher &= majuscule(liste_des_disciplines(i), False)
        Next
        fld.SetField("disciplines", disciplines_à_afficher)

        ' Gestion des « dons des dieux »
        Dim indice_don_dieux As Integer = 1
        ' Données du perso au moment de la création
        For Each d In perso_bc.dons_dieux
            ' Gifts from creation and rewards earned later share one numbered series. Gifts come
            ' first, and each entry is tagged "(don)" or "(récompense)".
            fld.SetField("don_dieux_" & indice_don_dieux, majuscule(d.nom, False) & " (don)")
            indice_don_dieux += 1
        Next
        ' Données des récompenses attribuées aux joueurs qui maxent leur score d'allégeance
        For Each d As récompenses_dieux In perso_bc.récompenses_dieux
            fld.SetField("don_dieux_" & indice_don_dieux, majuscule(d.nom, False) & " (récompense)")
            indice_don_dieux += 1
        Next

        ' Gestion des XP
        fld.SetField("total_xp", perso_bc.xp_total)
        ' xp_actuel is written as experience spent, and the remainder is total minus spent. For
        ' example, 1000 and 750 give 250.
        fld.SetField("xp_dépensés", perso_bc.xp_actuel)
        fld.SetField("xp_restant", perso_bc.xp_total - perso_bc.xp_actuel)

        ' Gestion des améliorations (liste des achats effectués)
        Dim indice_achats_effectués As Integer = 1
        ' Each undoable action value is expected to be "definition||--||id". The id after the
        ' separator selects the purchased improvement. Values without a separator, or with an
        ' unknown id, are skipped and take no slot.
        For Each élément In perso_bc.liste_des_actions_annulables
            Dim coupure_déf_action As String = élément.Value
            If Not coupure_déf_action.Contains("||--||") Then
                Continue For
            End If

            Dim découpage() As String = Split(coupure_déf_action, "||--||")
            Dim recherche As améliorations_blackcrusade = fonctions_v3.Récupère_élément_par_param(perso_bc.améliorations, découpage(1), "id")
            If recherche Is Nothing Then
                Continue For
            End If

            ' Nom amélioration (contient coût)
            Dim nom_amel_à_écrire As String = ""

            ' Characteristic purchases are labelled +5 per step, so nb_max_ou_rang = 3 gives
            ' "+15". Infamy is always labelled "+5".
            If recherche.type.Equals("amélioration de caractéristique") Then
                nom_amel_à_écrire = "Carac. " & majuscule(recherche.nom, False)
                If recherche.nom.Equals("infamie") Then
                    nom_amel_à_écrire &= " +5"
                Else
                    nom_amel_à_écrire &= " +" & recherche.nb_max_ou_rang * 5
                End If
            ElseIf recherche.type.Equals("compétence") Then
                nom_amel_à_écrire = "Comp. " & majuscule(recherche.nom, False) & " ("
                ' The skill level maps to text: 1 is "formée", and 2, 3 and 4 become +10, +20 and
                ' +30.
                Select Case recherche.nb_max_ou_rang
                    Case 1
                        nom_amel_à_écrire &= "formée"
                    Case 2
                        nom_amel_à_écrire &= "+10"
                    Case 3
                        nom_amel_à_écrire &= "+20"
                    Case 4
                        nom_amel_à_écrire &= "+30"
                End Select
                nom_amel_à_écrire &= ")"
            ElseIf recherche.type.Equals("talent") Then
                nom_amel_à_écrire = "Tal. " & majuscule(recherche.nom, False)
                ' Talents and other types show a multiple only when their rank is positive.
                If recherche.rang > 0 Then
                    nom_amel_à_écrire &= " (x" & recherche.rang & ")"
                End If
            Else
                nom_amel_à_écrire = majuscule(recherche.type, False) & " " & majuscule(recherche.nom, False)
                If recherche.rang > 0 Then
                    nom_amel_à_écrire &= " (x" & recherche.rang & ")"
                End If
            End If

            ' The cost is the text between the first "/cout;" and the next "/" in the definition
            ' part. For example, "…/cout;250/…" gives "250".
            Dim coupure_total() As String = Split(découpage(0), "/cout;")
            Dim coupe_cout() As String = Split(coupure_total(1), "/")

            ' Création du style de ligne
            fld.SetField("amélioration_" & indice_achats_effectués, nom_amel_à_écrire)
            fld.SetField("amélioration_cout_" & indice_achats_effectués, coupe_cout(0))
            fld.SetField("amélioration_allégeance_" & indice_achats_effectués, majuscule(recherche.alignement, False))

            indice_achats_effectués += 1
        Next

        ' Gestion du stock d'améliorations
        fld.SetField("améliorations_khorne", Label_nb_khorne.Text)
        ' Improvement stocks for each god, and the universal stock, are copied from the form's
        ' labels.
        fld.SetField("améliorations_nurgle", Label_nb_nurgle.Text)
        fld.SetField("améliorations_slaanesh", Label_nb_slaanesh.Text)
        fld.SetField("améliorations_tzeentch", Label_nb_tzeentch.Text)
        fld.SetField("améliorations_universel", Label_universel.Text)

        ' Gestion de l'allégeance
        fld.SetField("allégeance_actuelle", majuscule(perso_bc.allégeance, False))

        ' Flattening turns the fields into fixed page content, so the copied pages no longer
        ' contain editable fields. Closing the stamper writes the temporary file.
        stamper.FormFlattening = True
        stamper.Close()
        flux.Close()


        ' Création de la fiche notes
        Dim ligne As Integer = 0
        ' Notes are paginated 30 per sheet. paquet is the sheet number and ligne is the note's
        ' position on that sheet. For example, 65 notes make sheets 0, 1 and 2 holding 30, 30 and
        ' 5 notes. With no notes, no sheet is produced.
        Dim paquet As Integer = 0
        While paquet * 30 + ligne < perso_bc.notes.Count
            reader = New PdfReader("Data/" & params.jeu & "/BC_feuille_notes_officielle.pdf")
            ' Each notes sheet gets its own numbered temporary file from a fresh reader and
            ' stamper on the notes template.
            flux = New FileStream("Data/persos/" & nom_perso & "_notes" & paquet & ".pdf", FileMode.Create, FileAccess.Write)
            stamper = New PdfStamper(reader, flux)
            fld = stamper.AcroFields

            Dim texte_note As String = ""
            ' The inner loop stops at 30 notes or at the end of the list. Consecutive notes are
            ' separated by a blank line.
            While (ligne < 30) And (paquet * 30 + ligne < perso_bc.notes.Count)
                If Not texte_note.Equals("") Then
                    texte_note &= vbNewLine & vbNewLine
                End If
                texte_note &= majuscule(perso_bc.notes(paquet * 30 + ligne), False)
                ligne += 1
            End While
            fld.SetField("titre", "Notes")
            fld.SetField("notes", texte_note)

            stamper.FormFlattening = True
            stamper.Close()
            flux.Close()
            ' paquet is incremented before ligne is reset, so the outer condition resumes at note
            ' paquet*30. When the loop ends, paquet equals the number of notes files written.
            paquet += 1
            ligne = 0
        End While

        ' On fusionne les fichiers pdf (feuille officielle + feuilles de notes)
        Dim doc As New Document
        ' The merged output overwrites the final PDF, whose availability was checked at the start.
        flux = New FileStream("Data/persos/" & nom_perso & ".pdf", FileMode.Create)
        Dim copy As New PdfCopy(doc, flux)
        doc.Open()
        ' Ajout feuille officielle
        reader = New PdfReader("Data/persos/" & nom_perso & "_temp.pdf")
        ' Pages 1 to 3 of the temporary main sheet are copied, so the main template is expected to
        ' have exactly three pages.
        For p As Integer = 1 To 3
            doc.NewPage()
            Dim page As PdfImportedPage = copy.GetImportedPage(reader, p)
            copy.AddPage(page)
        Next
        copy.FreeReader(reader)
        reader.Close()
        ' Ajout feuille de notes
        For i = 0 To paquet - 1
            ' Notes sheets are appended in numeric order, one page each. FreeReader releases that
            ' reader's data from the copier before it is closed.
            reader = New PdfReader("Data/persos/" & nom_perso & "_notes" & i & ".pdf")
            doc.NewPage()
            Dim page As PdfImportedPage = copy.GetImportedPage(reader, 1)
            copy.AddPage(page)
            copy.FreeReader(reader)
            reader.Close()
        Next
        ' Closing the document completes the merged PDF.
        doc.Close()
        flux.Close()

        ' On supprime les fichiers inutiles
        File.Delete("Data/persos/" & nom_perso & "_temp.pdf")
        ' Because paquet is the count of notes files, every intermediate file created above is
        ' removed.
        For i = 0 To paquet - 1
            File.Delete("Data/persos/" & nom_perso & "_notes" & i & ".pdf")
        Next

        ' The message gives the relative path that was written.
        MsgBox("PDF sauvegardé dans Data/persos/" & nom_perso & ".pdf")

    End Sub

End Class
