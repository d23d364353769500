' Drives the character-creation steps of the form: choosing the homeworld, then the origin, then
' the career, each confirmed by a button that locks its own controls and unlocks the next. The
' homeworld step reads a world record found through index_monde. It fills the origin and
' particularity lists and, for a new character, rolls fate and wound points. The career step reads
' a key=value ".car" file and, for the current rank, a ".prom" file from an active extension,
' filling skills, talents, equipment, cost tables and promotions. Option Compare Text makes "=",
' "<>" and Select Case comparisons case-insensitive, but not String.Equals.
Option Compare Text

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    Private Sub bouton_valide_monde_origine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_monde_origine.Click

        Try

            ' The combo text is lowercased before the lookup, so the reverse table is looked up
            ' with lowercase world names; index_monde is then shared with the origin handlers
            ' below.
            index_monde = W40KCG.reverse_tableau_monde(StrConv(ComboBox_monde_origine.SelectedItem, vbLowerCase))

            carriere_disponibles()

            ' An origin list entry looks like "name;...;description", with entries joined by "/";
            ' only the first field is shown here.
            GroupBox_origine.Text = StrConv(W40KCG.tableau_monde(index_monde).nom_mondes_origine, vbProperCase)

            'split en fonction des origines
            Dim liste_origine() As String = Split(W40KCG.tableau_monde(index_monde).liste_mondes_origine, "/")

            Dim i As Integer
            'intègre les origines dans la listbox
            For i = 0 To liste_origine.Count - 1
                Dim option_origines() As String = Split(liste_origine(i), ";")
                ComboBox_origine.Items.Add(StrConv(option_origines(0), vbProperCase))
            Next

            'Vérifie si les joueurs ont le droit au choix d'origine 
            If W40KCG.tableau_monde(index_monde).origine_imposée Is Nothing Then

                ComboBox_origine.Enabled = True
                bouton_aleat_origine.Enabled = True
            Else

                ' Setting SelectedItem raises ComboBox_origine_SelectedIndexChanged, which fills
                ' the description and enables bouton_valide_origine, so the PerformClick that
                ' follows can lock the imposed origin.
                ComboBox_origine.SelectedItem = StrConv(W40KCG.tableau_monde(index_monde).origine_imposée, vbProperCase)
                bouton_valide_origine.PerformClick()
            End If


            ' Body build needs the sex chosen first, so Bouton_corpulence is only enabled when a
            ' sex is already selected; the other appearance rolls are always unlocked here.
            If Not ComboBox_sexe.SelectedItem = "" Then

                Bouton_corpulence.Enabled = True
            End If
            bouton_age.Enabled = True
            bouton_peau.Enabled = True
            bouton_cheveux.Enabled = True
            bouton_yeux.Enabled = True


            Dim liste_particul() As String = Split(W40KCG.tableau_monde(index_monde).particularités, "/")
            For j As Integer = 0 To liste_particul.Count - 1

                ' A particularity entry has at least two ";" fields, and the second one (index 1)
                ' is the displayed name; an entry without ";" throws and ends in the Catch.
                Dim option_particul() As String = Split(liste_particul(j), ";")


                ComboBox_particularité.Items.Add(StrConv(option_particul(1), vbProperCase))
            Next

            ' The particularity button follows whatever enabled state the combo already has.
            If ComboBox_particularité.Enabled = False Then

                bouton_particularité.Enabled = False
            Else
                bouton_particularité.Enabled = True
            End If

            ComboBox_monde_origine.Enabled = False
            bouton_aleat_monde_origine.Enabled = False
            bouton_valide_monde_origine.Enabled = False

            CheckBox_respect_monde_origine.Enabled = True

            ' An empty nom_perso_ouvert means a character is being created rather than reopened,
            ' so the bonuses and dice rolls below are applied only once.
            If W40KCG.nom_perso_ouvert = "" Then
                'ajoute les bonus de caracteristiques
                Dim monde() As String = Split(W40KCG.tableau_monde(index_monde).bonus_carac, ";")
                ' bonus_carac must hold at least nine ";" fields in the order WS, BS, S, T, Ag,
                ' Int, Per, WP, Fel; fewer fields raise an index error caught below.
                base_cc.Text = monde(0)
                base_ct.Text = monde(1)
                base_f.Text = monde(2)
                base_e.Text = monde(3)
                base_ag.Text = monde(4)
                base_int.Text = monde(5)
                base_per.Text = monde(6)
                base_fm.Text = monde(7)
                base_soc.Text = monde(8)

                'déclanche un recalcul des valeurs
                recalcul_caracs()

                'ajoute les effets liés au monde
                ajout_effet(W40KCG.tableau_monde(index_monde).effet)

                'intègre le dé aléatoire des points de destin
                Dim temp_destin As String = Replace(W40KCG.tableau_monde(index_monde).destin, "/", ", ")
                ' The table is shown in readable form in the roll prompt, for example
                ' "1-4;1/5-9;2" becomes "1-4 : 1, 5-9 : 2".
                temp_destin = Replace(temp_destin, ";", " : ")
                Dim value_d10 As Object = fonctions.aleat(10, "Points de destin : " & temp_destin)

                Dim destin() As String = Split(W40KCG.tableau_monde(index_monde).destin, "/")
                ' Each entry is "low-high;points" with inclusive bounds: with
                ' "1-4;1/5-9;2/10-10;3" a roll of 7 matches 5-9 and adds 2. Only the first
                ' matching band is used.
                For k As Integer = 0 To destin.Count - 1
                    Dim destin_content() As String = Split(destin(k), ";")
                    Dim destin_seuil() As String = Split(destin_content(0), "-")
                    If value_d10 >= destin_seuil(0) And value_d10 <= destin_seuil(1) Then
                        ' The empty text is set to 0 first because "" cannot be converted for the
                        ' numeric += that follows; with "0" the late-bound addition gives a
                        ' number, not a concatenation.
                        If TextBox_destin.Text = "" Then
                            TextBox_destin.Text = 0
                        End If
                        TextBox_destin.Text += CInt(destin_content(1))
                        Exit For
                    End If
                Next


                'intègre le dé aléatoire des points de blessures
                Dim value_d5 As Object = fonctions.aleat(5, "Points de blessures : +1d5")

                ' Wounds are the world's base value plus 1d5; for example, base 8 and a roll of 3
                ' give 11.
                TextBox_blessures.Text = value_d5 + CInt(W40KCG.tableau_monde(index_monde).blessures)


            End If
        Catch ex As Exception
            ' Any malformed world data ends here with only a message, leaving whatever controls
            ' were already changed in their new state.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ComboBox_monde_origine_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_monde_origine.SelectedIndexChanged

        ' Validation stays disabled until a world is actually picked.
        bouton_valide_monde_origine.Enabled = True

    End Sub

    ''' <summary>
    ''' Adds +3 to the miscellaneous column of the characteristic tied to the career (for example
    ''' divers_int "2" becomes "5" for "adepte"), then recomputes totals. Matching is
    ''' case-insensitive through Option Compare Text. An unknown career only shows a warning,
    ''' Nothing does nothing, and the return value is always 0.
    ''' </summary>
    Function application_trait_adequat(ByVal carrière As String)


        If carrière IsNot Nothing Then
            Select Case carrière

                Case "adepte"
                    ' CInt on an empty or non-numeric box throws here; callers rely on these boxes
                    ' already holding numbers.
                    divers_int.Text = CInt(divers_int.Text) + 3
                Case "assassin"
                    divers_ag.Text = CInt(divers_ag.Text) + 3
                Case "garde impérial"
                    divers_ct.Text = CInt(divers_ct.Text) + 3
                Case "racaille"
                    divers_per.Text = CInt(divers_per.Text) + 3
                Case "technoprêtre"
                    divers_fm.Text = CInt(divers_fm.Text) + 3
                Case Else
                    MsgBox("Vous avez choisi une carrière non prévue par les règles pour cette origine." & vbNewLine & _
                            "Il n'y a pas de bonus de caractéristique associé")

            End Select

            recalcul_caracs()

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Applies the chosen career. For a new character, it finds the career file in the first active
    ''' extension of the current game that has it, parses it line by line and then refreshes the
    ''' sheet. For a reopened character, only the history is recalculated and the controls are
    ''' locked.
    ''' </summary>
    Private Sub bouton_valide_carriere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_carriere.Click

        Try

            'création d'une variable valable pour la feuille de perso
            valeur_carriere = (StrConv(ComboBox_carriere.SelectedItem, vbLowerCase))

            If W40KCG.nom_perso_ouvert = "" Then

                Dim nom_historique As String = ""


                'traitement des psykers
                If ComboBox_carriere.SelectedItem.Equals("Psyker Impérial") Then

                    ComboBox_assermentation.Enabled = True
                    Bouton_assermentation.Enabled = True
                End If

                'vérifie s'il y a une amélioration d'élite
                recalcul_amélioration_élite()


                'Traitement spécial des sororistas : imposition du sexe féminin
                If ComboBox_carriere.SelectedItem.Equals("Sororitas") Then
                    ' The first sex item is assumed to be the female one and is then locked.
                    ComboBox_sexe.Text = ComboBox_sexe.Items(0)
                    ComboBox_sexe.Enabled = False
                End If

                'regarde si on utilise le trait adéquat
                For k As Integer = 0 To ListBox_traits.Items.Count - 1
                    If StrConv(ListBox_traits.Items(k), vbLowerCase) = "adéquat" Then

                        application_trait_adequat(valeur_carriere)

                        Exit For

                    End If
                Next

                'ouvre le fichier carrière.
                Dim extens As String = ""
                Dim path_ext As String = ""
                Dim trouve As Integer = 0
                ' Extensions are checked in list order and the first active one for this game that
                ' has the file wins; extens keeps that directory for opening the promotion file
                ' later. The paths are relative to the current directory.
                For j As Integer = 0 To W40KCG.extensions.Count - 1

                    If W40KCG.extensions(j).actif = True And W40KCG.extensions(j).jeu.Equals((StrConv(params.jeu, vbLowerCase))) Then


                        path_ext = "Data\" & params.jeu & "\" & W40KCG.extensions(j).répertoire & "\carrieres\" & valeur_carriere & ".car"

                        extens = W40KCG.extensions(j).répertoire
                        If System.IO.File.Exists(path_ext) Then

                            trouve = 1
                            Exit For

                        End If

                    End If
                Next

                ' Without a file nothing else is changed, so the career controls stay unlocked and
                ' the user can choose again.
                If trouve = 0 Then
                    MsgBox("Impossible de trouver le fichier " & valeur_carriere & ".car !")
                    Exit Sub
                End If

                Dim nomChemin As String = path_ext
                Dim myFile As String

                Dim nomdefichier() As String

                'Initialisation des variables 'promotion' et 'talents'
                Dim nom_promo As String = ""
                Dim index_cout_carriere As Integer = 0
                Dim index As Integer = System.Linq.Enumerable.Count(talents_perso)
                Dim index_perso_promo As Integer = 0

                ' File number 1 stays open for the whole parse while number 2 is opened inside it
                ' for a promotion; the Catch closes both on error.
                FileOpen(1, nomChemin, OpenMode.Input)
                Do While Not EOF(1)
                    myFile = LineInput(1)
                    nomdefichier = Split(myFile, "=")

                    ' Each line is "key=value[=...]"; unknown keys are ignored, and a line without
                    ' "=" only ever matches the Case Else-less select and is skipped.
                    Select Case nomdefichier(0)

                        'compétence de carrière
                        Case "nom_historique"

                            nom_historique = nomdefichier(1)

                        Case "comp"
                            ' A single name gives the skill at rank 1; names separated by ";" are
                            ' offered as a choice, each entry built as "comp;name;1" so field 1 of
                            ' the chosen effect is the skill name.
                            If Not nomdefichier(1).Contains(";") Then
                                Dim valcomps As Integer = reverse_competences_perso(nomdefichier(1))
                                competences_perso(valcomps).rang = 1
                            Else
                                Choix.liste_choix.Clear()
                                Dim nomcomp() As String = Split(nomdefichier(1), ";")
                                For i As Integer = 0 To nomcomp.Count - 1

                                    Choix.liste_choix.Add("comp;" & nomcomp(i) & ";1")

                                Next
                                Choix.texte_choix = "Faites un choix de compétence"
                                Choix.ShowDialog()


                                Dim comp_temp() As String = Split(Choix.effet_choisi, ";")
                                Dim valcomps2 As Integer = reverse_competences_perso(comp_temp(1))
                                competences_perso(valcomps2).rang = 1

                            End If


                        Case "talent"

                            'inscrit le talent dans le tableau ainsi que chez les competences associées
                            ajout_talents_perso(nomdefichier(1), 0, 1)

                            'modifie eventuellement les caracs si le talent est de type "adéquat"
                            ajout_talent(nomdefichier(1))

                        Case "trait"

                            ajout_effet_old_version("trait", nomdefichier(1))

                        Case "pecule"
                            argent("pecule", nomdefichier(1), 0)

                        Case "revenus"
                            argent("revenus", nomdefichier(1), 0)

                        Case "equipement"
                            ajout_effet(nomdefichier(1))

                        Case "arme"
                            ajout_effet(nomdefichier(1))

                        Case "armure"
                            ' Without ";" every "/"-separated armour is added directly as medium
                            ' quality. With ";" each alternative can itself be a "/" set:
                            ' "gilet/casque;cuirasse" offers two choices, and picking the first
                            ' adds both gilet and casque.
                            If Not nomdefichier(1).Contains(";") Then
                                Dim valarmure() As String = Split(nomdefichier(1), "/")
                                For l As Integer = 0 To valarmure.Count - 1
                                    fonctions.ajout_armure(DataGrid_armures, valarmure(l), "moyenne", "")
                                Next
                            Else
                                Dim valarmure() As String = Split(nomdefichier(1), ";")
                                nomdefichier(1) = ""
                                Choix.liste_choix.Clear()
                                For i As Integer = 0 To valarmure.Count - 1

                                    Choix.liste_choix.Add("armure;" & valarmure(i) & ";moyenne")

                                Next
                                Choix.texte_choix = "Faites un choix d'armure"
                                Choix.ShowDialog()


                                ' The "armure;" prefix and ";moyenne" suffix are stripped
                                ' case-insensitively to recover the raw "/" list before each piece
                                ' is re-wrapped for ajout_effet.
                                Choix.effet_choisi = Replace(Choix.effet_choisi, "armure;", "", 1, -1, CompareMethod.Text)
                                Choix.effet_choisi = Replace(Choix.effet_choisi, ";moyenne", "", 1, -1, CompareMethod.Text)

                                Dim valarmure_bis() As String = Split(Choix.effet_choisi, "/")

                                For l As Integer = 0 To valarmure_bis.Count - 1

                                    ajout_effet("armure;" & valarmure_bis(l) & ";moyenne")

                                Next

                            End If

                        Case "cout"

                            ' A cost line is "cout=carac=simple=intermédiaire=qualifié=expert";
                            ' the lines fill the table in file order and both dictionaries map
                            ' between slot number and characteristic. A repeated characteristic
                            ' makes Dictionary.Add throw.
                            tableau_cout_carriere(index_cout_carriere).carac = nomdefichier(1)
                            tableau_cout_carriere(index_cout_carriere).simple = CInt(nomdefichier(2))
                            tableau_cout_carriere(index_cout_carriere).intermédiaire = CInt(nomdefichier(3))
                            tableau_cout_carriere(index_cout_carriere).qualifié = CInt(nomdefichier(4))
                            tableau_cout_carriere(index_cout_carriere).expert = CInt(nomdefichier(5))

                            dico_cout_carriere.Add(index_cout_carriere, nomdefichier(1))
                            reverse_dico_cout_carriere.Add(nomdefichier(1), index_cout_carriere)

                            index_cout_carriere += 1

                        ' A promotion line is "promotion=rank=name"; every rank is recorded, and a
                        ' repeated rank makes Add throw.
                        Case "promotion"


                            'Remplissage du dico
                            dico_carriere.Add(CInt(nomdefichier(1)), nomdefichier(2))

                            'déclanche un événement si la promotion est égale au rang du perso
                            If nomdefichier(1).Equals(Label_rang_promo.Text) Then


                                'intègre la promotion au nom_carriere(0) du perso
                                Label_nom_promo.Text = StrConv(nomdefichier(2), vbProperCase)
                                Label_titre.Text = StrConv(dico_titres(rang), vbProperCase)

                                'intègre la promotion au chemineemnt professionnel
                                cheminement_professionnel.AddFirst(nomdefichier(2))

                                'ouvre le fichier promotion
                                Dim path_der_prom As String = "Data\" & params.jeu & "\" & extens & "\promotions\" & valeur_carriere & "\" & nomdefichier(2) & ".prom"
                                ' The promotion file sits under the same extension directory, in
                                ' promotions\<career>\<promotion>.prom, with lines
                                ' "talent=name=x=y" or "comp=name=rank=cost".
                                FileOpen(2, path_der_prom, OpenMode.Input)
                                Do While Not EOF(2)
                                    Dim myFile_promo As String = LineInput(2)
                                    Dim champs_ligne() As String = Split(myFile_promo, "=")
                                    Select Case champs_ligne(0)

                                        'ajoute le talent lié
                                        Case "talent"
                                            ajout_talents_perso(champs_ligne(1), champs_ligne(2), champs_ligne(3))

                                            'ajoute les comp_achetables liés
                                        Case "comp"
                                            ' A skill marked "au choix" is replaced by the user's
                                            ' pick before it is stored.
                                            If champs_ligne(1).Contains("au choix") Then

                                                champs_ligne(1) = choix_comp(champs_ligne(1))

                                            End If
                                            ' Skills are keyed by "name-rank", so the same skill
                                            ' at another rank is a separate purchasable entry.
                                            Dim recup As String = champs_ligne(1) & "-" & champs_ligne(2)
                                            If Not reverse_comps_achetables_perso.ContainsKey(recup) Then
                                                'Redim Preserve tableau
                                                ReDim Preserve comps_achetables_perso(index_comps)

                                                'Mise à jour du tableau
                                                comps_achetables_perso(index_comps).nom = champs_ligne(1)
                                                comps_achetables_perso(index_comps).rang = champs_ligne(2)
                                                comps_achetables_perso(index_comps).cout = champs_ligne(3)


                                                reverse_comps_achetables_perso.Add(recup, index_comps)
                                                index_comps += 1
                                            Else
                                                ' An existing entry keeps its slot and only takes
                                                ' the new rank and cost.
                                                Dim comp_temp As Integer = reverse_comps_achetables_perso(recup)
                                                comps_achetables_perso(comp_temp).rang = champs_ligne(2)
                                                comps_achetables_perso(comp_temp).cout = champs_ligne(3)
                                            End If


                                    End Select

                                Loop

                                FileClose(2)
                            End If

                            ' A promotion at rank+1 is the next possible career step; if several
                            ' exist, the label shows the last one read, and the counter only tells
                            ' whether any was found.
                            If CInt(nomdefichier(1)).Equals(rang + 1) Then
                                Label_débouchés_promo.Text = StrConv(nomdefichier(2), vbProperCase)
                                index_perso_promo += 1
                            End If
                    End Select
                Loop
                FileClose(1)


                ' No next-rank promotion in the file means no further step, shown as "-".
                If index_perso_promo = 0 Then
                    Label_débouchés_promo.Text = "-"
                End If

                GroupBox_historique.Text = "Historique : " & StrConv(nom_historique, vbProperCase)

                'redessine les compétences affichées de façon à tenir compte de l'historique et de la carrière

                redessine_competences()


                'vérifie le cheminement professionnel
                verif_promotions_alternatives()

                verif_xp_vécues()

            End If

            'Création cheminement professionel
            recalcul_historique()

            'modifications de la page
            ComboBox_carriere.Enabled = False
            ' Once applied, the career cannot be chosen again, and the XP and equipment actions
            ' that depend on it are unlocked.
            bouton_aleat_carriere.Enabled = False
            CheckBox_respect_monde_origine.Enabled = False
            bouton_depense_xp.Enabled = True
            bouton_ajout_xp.Enabled = True
            TextBox_montant_xp.Enabled = True
            bouton_valide_carriere.Enabled = False

            bouton_ajout_arme_cac.Enabled = True
            bouton_ajout_arme_distance.Enabled = True
            bouton_ajout_armure.Enabled = True

        Catch ex As Exception
            ' Both file numbers are closed so that a failure in the middle of either file does not
            ' leave a handle open for the next attempt.
            FileClose(2)
            FileClose(1)
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub ComboBox_carriere_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_carriere.SelectedIndexChanged

        bouton_valide_carriere.Enabled = True

    End Sub

    Private Sub ComboBox_origine_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_origine.SelectedIndexChanged

        ' The whole origin entry is lowercased before the split, so the description shown in field
        ' 2 appears in lowercase.
        Dim liste_origine() As String = Split(W40KCG.tableau_monde(index_monde).liste_mondes_origine, "/")

        For i As Integer = 0 To liste_origine.Count - 1
            ' An entry needs at least three ";" fields when it matches; a shorter matching entry
            ' throws, because this handler has no Try.
            Dim option_origines() As String = Split(StrConv(liste_origine(i), vbLowerCase), ";")

            'intègre la description liée à l'origine sélectionnée
            If option_origines(0).Equals(StrConv(ComboBox_origine.SelectedItem, vbLowerCase)) Then

                desc_origine.Text = option_origines(2)
                Exit For
            End If

        Next

        bouton_valide_origine.Enabled = True


    End Sub

    ''' <summary>
    ''' Repeats the description lookup so the text is current even when the origin was imposed by
    ''' the world, then locks the origin choice.
    ''' </summary>
    Private Sub bouton_valide_origine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_valide_origine.Click


        'remettre à jour les données de desc
        Dim liste_origine() As String = Split(W40KCG.tableau_monde(index_monde).liste_mondes_origine, "/")

        For i As Integer = 0 To liste_origine.Count - 1
            Dim option_origines() As String = Split(StrConv(liste_origine(i), vbLowerCase), ";")

            'intègre la description liée à l'origine sélectionnée
            If option_origines(0).Equals(StrConv(ComboBox_origine.SelectedItem, vbLowerCase)) Then

                desc_origine.Text = option_origines(2)
                Exit For
            End If

        Next


        ComboBox_origine.Enabled = False
        bouton_aleat_origine.Enabled = False
        bouton_valide_origine.Enabled = False


    End Sub

    Private Sub bouton_aleat_monde_origine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_aleat_monde_origine.Click

        ' Each world's "seuil" is "low-high" and is compared numerically with a d100 roll; both
        ' bounds are excluded, so with "10-25" a roll of 17 matches but 10 or 25 does not.
        Dim value_random_monde As Object = fonctions.aleat(100, "")

        For i As Integer = 0 To W40KCG.tableau_monde.Count - 1
            Dim ecart_i As String() = Split(W40KCG.tableau_monde(i).seuil, "-")
            If value_random_monde > ecart_i(0) And value_random_monde < ecart_i(1) Then
                ' The first matching world is put in the combo and the roll is shown in brackets
                ' next to it; if no range matches, nothing changes.
                ComboBox_monde_origine.Text = StrConv(W40KCG.tableau_monde(i).nom, vbProperCase)
                label_monde_origine.Text = "(" & value_random_monde & ")"

                Exit For
            End If
        Next
    End Sub


End Class
