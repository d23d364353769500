' Loads one weapon record, found by id, into the form's controls. It splits the stored strings
' into list-box items, firing modes and a damage expression, and takes a branch per game chosen by
' params.jeu. A recursive helper resolves conditional demon-attribute effects by reading the genre
' combo box and the attribute list box that the loader fills. The anointed-weapon click handler
' runs two rounds of the shared Choix dialog and prepends both chosen effects to
' nouvelle_arme.description. Option Compare Text affects Split, Replace and = comparisons, but not
' String.Equals, Contains or StartsWith.
Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    Private Sub Affiche_arme(ByVal id_arme As String)

        ' The record is matched on its "id" field; when no record matches, the whole method does
        ' nothing and the controls keep their previous values.
        Dim arme_courante = fonctions_v3.Récupère_élément_par_param(liste_des_armes, id_arme, "id")

        If arme_courante IsNot Nothing Then

            'onglet "base"
            'texte_nom
            TextBox_nom_arme.Text = StrConv(arme_courante.nom, VbStrConv.ProperCase)

            'base_genre
            ComboBox_genre_arme.SelectedItem = StrConv(arme_courante.genre, VbStrConv.ProperCase)

            'base_démon
            'Affiche les infos pour les armes de démons
            If liste_attrs_armes IsNot Nothing Then
                ' The demon block runs only when the attribute table has the "arme_démon" key and
                ' the record's flag is True.
                If liste_attrs_armes.containskey("arme_démon") Then
                    If arme_courante.arme_démon.Equals(True) Then

                        ' The handler is detached while CheckState is set so that the
                        ' CheckedChanged code does not run during loading, then reattached so that
                        ' user clicks still reach it.
                        RemoveHandler CheckBox_arme_démon.CheckedChanged, AddressOf Me.CheckBox_arme_démon_CheckedChanged
                        CheckBox_arme_démon.CheckState = CheckState.Checked
                        AddHandler CheckBox_arme_démon.CheckedChanged, AddressOf Me.CheckBox_arme_démon_CheckedChanged

                        Label_fm_démon.Text = arme_courante.fm_démon
                        Label_alignement_démon.Text = StrConv(arme_courante.alignement_démon, VbStrConv.ProperCase)
                        Label_force_liaison_démon.Text = arme_courante.force_liaison_démon

                        ' Example: fm_démon 45 with force_liaison_démon 2 gives Floor(4.5) - 2 = 2
                        ' attributes; fm_démon 25 with force 3 gives 2 - 3 = -1, which Math.Max
                        ' raises to 1.
                        Label_nb_attributs_démons.Text = Math.Max(1, (Math.Floor(arme_courante.fm_démon / 10) - arme_courante.force_liaison_démon)) 'donner au moins 1 attribut pour que les démons ne soient pas trop faible

                        ' Attribute ids are separated by "/" and looked up in the W40KCG demon
                        ' attribute list; an id with no match is skipped, so the list box can show
                        ' fewer names than there are ids.
                        Dim array_attributs As String() = Split(arme_courante.liste_id_attribut_démon, "/")
                        For i As Integer = 0 To array_attributs.Count - 1
                            Dim att = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_attributs_armes_démons_blackcrusade, array_attributs(i), "id")
                            If att IsNot Nothing Then
                                ListBox_attributs_armes_demons.Items.Add(StrConv(att.nom, VbStrConv.ProperCase))
                            End If
                        Next

                    End If
                End If
            End If


            'base_type
            ComboBox_type_arme.SelectedItem = StrConv(arme_courante.type, VbStrConv.ProperCase)

            'base_groupe
            ComboBox_groupe_arme.SelectedItem = StrConv(arme_courante.groupe, VbStrConv.ProperCase)

            'base_portée
            TextBox_portée_arme.Text = arme_courante.portée

            'base_mode
            If arme_courante.modes.Equals("-") Then
                ' "-" marks a weapon with no firing modes, so the SA and FA text boxes are left
                ' untouched.
                ComboBox_mode_c.SelectedItem = "-"
            Else
                ' The string is expected as "single/semi/full", with at least three parts; for
                ' example "s/3/-" fills the combo with "s", SA with "3" and FA with "-".
                Dim array_modes As String() = Split(arme_courante.modes, "/")
                ComboBox_mode_c.SelectedItem = array_modes(0)
                TextBox_mode_sa_arme.Text = array_modes(1)
                TextBox_mode_fa_arme.Text = array_modes(2)
            End If

            'base_dégats
            If arme_courante.dégâts.Equals("-") Then
                ' Non-numeric damage markers ("-", "*", "spécial", "variable") are copied into the
                ' dice-count box unchanged, and the dice, sign and modifier controls are not set.
                TextBox_nb_des_degats_arme.Text = "-"
            ElseIf arme_courante.dégâts.Equals("*") Then
                TextBox_nb_des_degats_arme.Text = "*"
            ElseIf arme_courante.dégâts.Equals("spécial") Then
                TextBox_nb_des_degats_arme.Text = "spécial"
            ElseIf arme_courante.dégâts.Equals("variable") Then
                TextBox_nb_des_degats_arme.Text = "variable"
            Else
                ' Example: "2d10+3" splits on "+" into "2d10" and "3", so the sign becomes "+",
                ' the modifier becomes 3 and "2d10" is kept for the dice step below; with no sign,
                ' the whole string is the dice part.
                Dim score_de_degats As String = arme_courante.dégâts
                If arme_courante.dégâts.Contains("+") Then
                    Dim array_des_degats As String() = Split(arme_courante.dégâts, "+")
                    ComboBox_signe_degats_arme.SelectedItem = "+"
                    TextBox_score_degats_arme.Text = array_des_degats(1)
                    score_de_degats = array_des_degats(0)
                ElseIf arme_courante.dégâts.Contains("-") Then
                    Dim array_des_degats As String() = Split(arme_courante.dégâts, "-")
                    ComboBox_signe_degats_arme.SelectedItem = "-"
                    TextBox_score_degats_arme.Text = array_des_degats(1)
                    score_de_degats = array_des_degats(0)
                End If
                'On enlève maintenant le type de dé (d10 ou d5) s'il y est
                If score_de_degats.Contains("d5") Then
                    TextBox_nb_des_degats_arme.Text = Replace(score_de_degats, "d5", "")
                    ComboBox_type_des_degats_arme.SelectedItem = "d5"
                ElseIf score_de_degats.Contains("d10") Then
                    TextBox_nb_des_degats_arme.Text = Replace(score_de_degats, "d10", "")
                    ComboBox_type_des_degats_arme.SelectedItem = "d10"
                Else
                    ' When neither die type is found, only this message is shown and the
                    ' dice-count box keeps its old text.
                    MsgBox("Type de dé manquant")
                End If

            End If

            'base_type_dégât
            ComboBox_type_degats_arme.SelectedItem = StrConv(arme_courante.type_dégâts, VbStrConv.ProperCase)

            'base_bonus_bf
            ComboBox_modif_bf_arme.SelectedItem = arme_courante.bonus_bf.ToString

            'base_pénétration
            TextBox_penetration_arme.Text = arme_courante.pénétration

            'base_autonomie
            TextBox_autonomie_arme.Text = arme_courante.autonomie

            'base_rechargement
            ComboBox_rechargement_arme.SelectedItem = arme_courante.rechargement

            'base_attributs
            Dim array_attributs_arme As String()
            ' Each "/"-separated attribute becomes one proper-cased list item; the helper below
            ' reads these items back in lowercase to test "attribut" conditions.
            array_attributs_arme = Split(arme_courante.attributs, "/")
            For i As Integer = 0 To array_attributs_arme.Count - 1
                ListBox_attributs_arme.Items.Add(StrConv(array_attributs_arme(i), VbStrConv.ProperCase))
            Next

            'base_accessoires
            Dim array_accessoires As String()
            array_accessoires = Split(arme_courante.accessoires, "/")
            For i As Integer = 0 To array_accessoires.Count - 1
                ListBox_accessoires_arme.Items.Add(StrConv(array_accessoires(i), VbStrConv.ProperCase))
            Next

            'base_poids
            TextBox_poids_arme.Text = arme_courante.poids

            'onglet "provenance"
            'provenance_prix
            Select Case params.jeu
                ' DH fills price and availability and sets requisition to "N/A".
                Case "DH"
                    TextBox_prix_arme.Text = arme_courante.prix
                    ComboBox_disponibilité_arme.SelectedItem = StrConv(arme_courante.disponibilité, VbStrConv.ProperCase)
                    TextBox_requisition_arme.Text = "N/A"
                ' RT shows the model and the availability.
                Case "RT"
                    TextBox_modèle_arme.Text = fonctions.majuscule(arme_courante.modèle, False)
                    ComboBox_disponibilité_arme.SelectedItem = StrConv(arme_courante.disponibilité, VbStrConv.ProperCase)
                ' DW shows requisition and decodes each "/"-separated condition. Example: "a||b;c"
                ' becomes "a ou b : c", and "++" becomes " et ".
                Case "DW"
                    TextBox_requisition_arme.Text = arme_courante.réquisition
                    If Not arme_courante.condition.Equals("-") Then
                        Dim array_conditions As String()
                        array_conditions = Split(arme_courante.condition, "/")
                        For j As Integer = 0 To array_conditions.Count - 1
                            array_conditions(j) = Replace(array_conditions(j), "||", " ou ")
                            array_conditions(j) = Replace(array_conditions(j), "++", " et ")
                            array_conditions(j) = Replace(array_conditions(j), ";", " : ")
                            ListBox_condition_arme.Items.Add(StrConv(array_conditions(j), VbStrConv.ProperCase))
                        Next
                    End If
                ' BC lists each "/"-separated defect and shows the availability.
                Case "BC"
                    Dim array_defauts As String()
                    array_defauts = Split(arme_courante.défaut, "/")
                    For j As Integer = 0 To array_defauts.Count - 1
                        ListBox_defaut_arme.Items.Add(StrConv(array_defauts(j), VbStrConv.ProperCase))
                    Next
                    ComboBox_disponibilité_arme.SelectedItem = StrConv(arme_courante.disponibilité, VbStrConv.ProperCase)
            End Select

            ' Quality, origin and description are filled whatever the game is.
            ComboBox_qualité_arme.SelectedItem = StrConv(arme_courante.qualité, VbStrConv.ProperCase)

            ' The origin code is turned into its display name through Infos_extension with the
            ' "nom" field.
            TextBox_provenance_arme.Text = StrConv(fonctions_v3.Infos_extension(arme_courante.provenance, "nom"), VbStrConv.ProperCase)

            TextBox_description_arme.Text = fonctions.majuscule(arme_courante.description, False)

            ' Editing is enabled only for records whose origin is the lowercased game code
            ' followed by "50"; for example, game "DW" needs origin "dw50". This method enables
            ' the button but never disables it.
            If (arme_courante.provenance.Equals(StrConv(params.jeu & "50", VbStrConv.Lowercase))) Then
                bouton_edit_arme.Enabled = True
            End If


        End If


    End Sub

    ''' <summary>
    ''' Resolves an effect string that may hold a condition of the form
    ''' "!!condition;argument!!if_true!!if_false". A leading "-" swaps the two outcomes, and "??" is
    ''' rewritten to "!!". Text without markers is returned as it is.
    ''' </summary>
    Private Function Verif_condition_attributs_arme_démon(ByVal effet As String)

        Dim choix_pris_si_condition_vraie As Boolean = False 'Où s'il y a un '-', prendre le contraire de la condition (si la condition est vraie, je prend faux et inversement)
        If effet.StartsWith("-") Then
            choix_pris_si_condition_vraie = True
            ' Only the first "-" is removed (count 1), so a "-" inside the effect text survives.
            effet = Replace(effet, "-", "", 1, 1)
        End If

        'si la chaine commence par ?? : seulement si la condition est vraie, dire qu'elle s'applique (donc on enleve le ??, bool reste FALSE)
        If effet.StartsWith("??") Then
            ' Every "??" becomes "!!" and the string is resolved by a recursive call. The result
            ' then enters the "!!" test below only if it still begins with "!!".
            effet = Verif_condition_attributs_arme_démon(Replace(effet, "??", "!!", 1, -1))
        End If

        'si monstre comporte la condition
        If effet.StartsWith("!!") Then

            ' Example: "!!attribut;précis!!A!!B" splits into "", "attribut;précis", "A" and "B";
            ' the condition part then splits on ";" into the kind "attribut" and the prefix
            ' "précis".
            Dim array_condition As String() = Split(effet, "!!")
            Dim array_condition_fleche As String() = Split(array_condition(1), ";")

            ' Both branches are resolved recursively before the test, so a branch can itself hold
            ' a condition.
            Dim choix_si_vrai As String = Verif_condition_attributs_arme_démon(array_condition(2))

            Dim choix_si_faux As String = Verif_condition_attributs_arme_démon(array_condition(3))

            Dim condition_vraie As Boolean = False

            Select Case array_condition_fleche(0)
                Case "arme cac"
                    ' True only when the selected weapon kind, lowercased, is exactly "corps à
                    ' corps"; an empty selection leaves it false.
                    If Not ComboBox_genre_arme.SelectedItem Is Nothing Then
                        If StrConv(ComboBox_genre_arme.SelectedItem, VbStrConv.Lowercase).Equals("corps à corps") Then
                            condition_vraie = True
                        End If
                    End If
                Case "attribut"
                    ' The condition matches on a prefix of the lowercased list items, so the
                    ' result depends on ListBox_attributs_arme being filled first.
                    For Each attribut As Object In ListBox_attributs_arme.Items
                        Dim attribut_min As String = StrConv(attribut, VbStrConv.Lowercase)
                        If attribut_min.StartsWith(array_condition_fleche(1)) Then
                            condition_vraie = True
                            Exit For
                        End If
                    Next
                Case Else
                    ' For an unknown condition kind, a message is shown and condition_vraie stays
                    ' False, so the false branch is chosen, or the true branch when the effect
                    ' began with "-".
                    MsgBox("condition non trouvée '" & array_condition_fleche(0) & "' dans l'analyse des effets des attributs des armes démon")
            End Select

            ' Truth table: a true condition without "-" gives choix_si_vrai; with "-" it gives
            ' choix_si_faux. A false condition gives the reverse.
            If condition_vraie.Equals(True) Then
                If (choix_pris_si_condition_vraie.Equals(False)) Then
                    effet = choix_si_vrai
                Else
                    effet = choix_si_faux
                End If
            Else
                If (choix_pris_si_condition_vraie.Equals(False)) Then
                    effet = choix_si_faux
                Else
                    effet = choix_si_vrai
                End If
            End If

        End If

        Return effet

    End Function


    Private Sub Bouton_effet_arme_ointe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_effet_arme_ointe.Click
        ' The result is built as "effet d'arme ointe : " + the first choice + " et " + the second
        ' choice, then placed in front of the existing description.
        Dim effet As String = "effet d'arme ointe : "
        ' The Choix form is shared, so its list is cleared before each round so that options from
        ' an earlier use do not remain.
        My.Forms.Choix.liste_choix.Clear()
        ' Each option has three ";"-separated fields: the kind ("texte"), the label with its dice
        ' range, and the effect text; only the third field is used afterwards.
        My.Forms.Choix.liste_choix.Add("texte;01 - 20 : gagne l'attribut 'sans pitié (4)' contre les démons de nurgle;gagne l'attribut 'sans pitié (4)' contre les démons de nurgle")
        My.Forms.Choix.liste_choix.Add("texte;21 - 40 : ses attaques ne peuvent être ni parées ni esquivées par les démons de khorne;ses attaques ne peuvent être ni parées ni esquivées par les démons de khorne")
        My.Forms.Choix.liste_choix.Add("texte;41 - 60 : gagne l'attribut 'instable' contre les démons de slaanesh;gagne l'attribut 'instable' contre les démons de slaanesh")
        My.Forms.Choix.liste_choix.Add("texte;61 - 80 : gagne l'attribut 'toxique' contre les démons de tzeentch;gagne l'attribut 'toxique' contre les démons de tzeentch")
        My.Forms.Choix.liste_choix.Add("texte;81 - 100 : peut rejouer une attaque ratée avec l'arme contre un démon;peut rejouer une attaque ratée avec l'arme contre un démon")
        ' The random 1–100 roll from fonctions.aleat is only written into the prompt text; the
        ' option itself is taken from what the dialog returns in effet_choisi.
        My.Forms.Choix.texte_choix = "Aspect des armes ointes. Le programme a choisi le nombre " & fonctions.aleat(100, "")
        My.Forms.Choix.ShowDialog()
        ' The chosen entry is lowercased and split on ";", and index 2 is the effect text; an
        ' entry with fewer than three fields would make that index fail.
        Dim ressource_array As String() = Split(StrConv(My.Forms.Choix.effet_choisi, VbStrConv.Lowercase), ";")
        'concaténer avec l'effet choisi
        effet = effet & ressource_array(2)

        My.Forms.Choix.liste_choix.Clear()
        My.Forms.Choix.liste_choix.Add("texte;01 - 20 : réussit automatiquement tous les tests visant à confirmer la fureur du juste;et réussit automatiquement tous les tests visant à confirmer la fureur du juste")
        My.Forms.Choix.liste_choix.Add("texte;21 - 40 : les démons subissent un malus de -20 pour parer ou esquiver cette arme;les démons subissent un malus de -20 pour parer ou esquiver cette arme")
        My.Forms.Choix.liste_choix.Add("texte;41 - 60 : gagne l'attribut 'déchirante' contre les démons;gagne l'attribut 'déchirante' contre les démons")
        My.Forms.Choix.liste_choix.Add("texte;61 - 80 : confère un bonus de parade de +15 contre les démons et les créatures du warp;confère un bonus de parade de +15 contre les démons et les créatures du warp")
        My.Forms.Choix.liste_choix.Add("texte;81 - 90 : ignore les armures physiques des démons;ignore les armures physiques des démons")
        My.Forms.Choix.liste_choix.Add("texte;91 - 100 : ses attaques réussies infligent 1d5 points de dégâts d'énergie supplémentaire, ingnorant l'armure et l'endurance;ses attaques réussies infligent 1d5 points de dégâts d'énergie supplémentaire, ingnorant l'armure et l'endurance")
        ' The second round repeats the same pattern: clear, fill, roll, show, split.
        My.Forms.Choix.texte_choix = "Démonstration de foi des armes ointes. Le programme a choisi le nombre " & fonctions.aleat(100, "")
        My.Forms.Choix.ShowDialog()
        Dim ressource_array2 As String() = Split(StrConv(My.Forms.Choix.effet_choisi, VbStrConv.Lowercase), ";")
        'concaténer avec l'effet choisi
        effet = effet & " et " & ressource_array2(2)

        ' The effects are placed in front of the existing description, so each click adds another
        ' prefix.
        nouvelle_arme.description = effet & ". " & nouvelle_arme.description

        ' The text box is refreshed from nouvelle_arme.description so that the form shows the
        ' updated text.
        TextBox_description_arme.Text = nouvelle_arme.description

    End Sub

End Class
