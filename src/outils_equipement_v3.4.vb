' Shows the details of a chosen armour and drives the weapon editor panel on this form. Selecting
' an armour clears the panel through Effacer_champs, looks the armour up again by id and fills the
' fields that belong to the game in params.jeu. The weapon filter checkboxes keep each "tous" box
' and its specific boxes exclusive, then rebuild the weapon list. The new, cancel and edit buttons
' move the weapon panel between browsing and editing, and share nouvelle_arme, mode_edit_arme and
' arme_ointe. Option Compare Text makes the Select Case string matches here ignore case, so "dh"
' takes the same branch as "DH".
Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change, including when the selection becomes empty. The edit button
    ''' is disabled and the fields cleared first, so a failed lookup leaves a blank panel that
    ''' cannot be edited. Any exception from the late-bound calls is shown in a message box instead
    ''' of being raised.
    ''' </summary>
    Private Sub ComboBox_choix_armure_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_choix_armure.SelectedIndexChanged

        'désactive le bouton d'édition
        bouton_edit_armure.Enabled = False
        'supprime tous les champ du panneau carac
        Effacer_champs(choix_objet)
        'affiche les infos de l'armure sélectionnée

        Try
            ' sender is typed Object, so SelectedItem and its id member are resolved at run time;
            ' a selected item without an id throws into the Catch.
            If (Not sender.selecteditem Is Nothing) Then

                ' Looks the armour up in liste_des_armures by its id as text, matched on the "id"
                ' parameter; Nothing means no match, and the panel then stays empty.
                Dim armure_affichée = Récupère_élément_par_param(liste_des_armures, sender.Selecteditem.id.ToString, "id")

                If armure_affichée IsNot Nothing Then

                    ' ProperCase capitalises each word, e.g. "armure carapace" becomes "Armure
                    ' Carapace"; type and quality below are matched against the combobox items in
                    ' that same form.
                    TextBox_nom_armure.Text = StrConv(armure_affichée.nom, VbStrConv.ProperCase)
                    TextBox_pa_tete.Text = armure_affichée.pa_tête
                    TextBox_pa_bras.Text = armure_affichée.pa_bras
                    TextBox_pa_corps.Text = armure_affichée.pa_corps
                    TextBox_pa_jambes.Text = armure_affichée.pa_jambes
                    TextBox_poids_armure.Text = armure_affichée.poids
                    ComboBox_type_armure.SelectedItem = StrConv(armure_affichée.type, VbStrConv.ProperCase)
                    ComboBox_qualité_armure.SelectedItem = StrConv(armure_affichée.qualité, VbStrConv.ProperCase)
                    ' The provenance is stored as a code, and Infos_extension is asked for its
                    ' "nom" field to get the name shown.
                    TextBox_provenance_armure.Text = StrConv(Infos_extension(armure_affichée.provenance, "nom"), VbStrConv.ProperCase)
                    TextBox_description_armure.Text = majuscule(armure_affichée.description, False)

                    ' Only the fields of the current game are filled; the rest keep the empty
                    ' values set by Effacer_champs, and "OW" fills none.
                    Select Case params.jeu

                        Case "DH"

                            ' In this game price and availability apply, while requisition and the
                            ' number of histories are shown as N/A.
                            TextBox_prix_armure.Text = armure_affichée.prix
                            ComboBox_disponibilité_armure.SelectedItem = StrConv(armure_affichée.disponibilité, VbStrConv.ProperCase)
                            TextBox_requisition_armure.Text = "N/A"
                            TextBox_nb_historiques_armure.Text = "N/A"

                        Case "RT"

                            ComboBox_disponibilité_armure.SelectedItem = StrConv(armure_affichée.disponibilité, VbStrConv.ProperCase)

                        Case "DW"

                            TextBox_nb_historiques_armure.Text = armure_affichée.nb_historiques
                            TextBox_requisition_armure.Text = armure_affichée.réquisition

                            ' Conditions are held in one string where "/" separates entries, "||"
                            ' means or, "++" means and, and ";" separates a label from its value;
                            ' "-" means none. E.g. "a;b||c" becomes "a : b ou c", then "A : B Ou
                            ' C" after ProperCase.
                            If Not armure_affichée.condition.Equals("-") Then

                                Dim item_condition = (Split(armure_affichée.condition, "/"))

                                For k = 0 To item_condition.Count - 1

                                    item_condition(k) = Replace(item_condition(k), "||", " ou ")
                                    item_condition(k) = Replace(item_condition(k), "++", " et ")
                                    item_condition(k) = Replace(item_condition(k), ";", " : ")

                                    ListBox_condition_armure.Items.Add(StrConv(item_condition(k), VbStrConv.ProperCase))

                                Next

                            End If


                        Case "BC"

                            ComboBox_disponibilité_armure.SelectedItem = StrConv(armure_affichée.disponibilité, VbStrConv.ProperCase)

                            'Ajoute les améliorations
                            If Not armure_affichée.id_améliorations.Equals("") Then

                                Dim item_amélio = (Split(armure_affichée.id_améliorations, "/"))

                                For k = 0 To item_amélio.Count - 1

                                    Dim améliorations_armure = Récupère_élément_par_param(My.Forms.W40KCG.liste_améliorations_armure_blackcrusade, item_amélio(k), "id")

                                    If améliorations_armure IsNot Nothing Then

                                        ListBox_améliorations_armure.Items.Add(StrConv(améliorations_armure.nom, VbStrConv.ProperCase))

                                    End If

                                Next

                            End If

                            'Ajoute les systèmes auxliaires
                            If Not armure_affichée.id_systèmes_aux.Equals("") Then

                                Dim item_aux = (Split(armure_affichée.id_systèmes_aux, "/"))

                                For k = 0 To item_aux.Count - 1

                                    Dim sys_auxiliaires_armure = Récupère_élément_par_param(My.Forms.W40KCG.liste_systèmes_auxiliaires_armure_blackcrusade, item_aux(k), "id")

                                    If sys_auxiliaires_armure IsNot Nothing Then

                                        ListBox_sys_aux_armure.Items.Add(StrConv(sys_auxiliaires_armure.nom, VbStrConv.ProperCase))

                                    End If

                                Next

                            End If

                        Case "OW"

                    End Select

                    'Ajoute les effets dans la liste
                    If Not armure_affichée.effet.Equals("-") Then

                        Dim item_effet = (Split(armure_affichée.effet, "/"))

                        For k = 0 To item_effet.Count - 1

                            item_effet(k) = Replace(item_effet(k), "||", " ou ")
                            item_effet(k) = Replace(item_effet(k), "++", " et ")
                            item_effet(k) = Replace(item_effet(k), ";", " : ")

                            ListBox_effet_armure.Items.Add(majuscule(item_effet(k), False))

                        Next

                    End If

                    'les objets personnalisés peuvent être modifiés
                    If armure_affichée.provenance.Equals(StrConv(params.jeu & "50", VbStrConv.Lowercase)) Then

                        bouton_edit_armure.Enabled = True

                    End If

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' choix picks which panel to reset; "équipements" and any other value clear nothing, and the
    ''' match ignores case under Option Compare Text.
    ''' </summary>
    Private Sub Effacer_champs(choix As String)

        Select Case choix

            Case "armes"

                TextBox_nom_arme.Clear()
                TextBox_modèle_arme.Clear()
                ComboBox_genre_arme.SelectedItem = Nothing
                CheckBox_arme_démon.Checked = False
                ComboBox_type_arme.SelectedItem = Nothing
                ComboBox_groupe_arme.SelectedItem = Nothing
                TextBox_portée_arme.Clear()
                ComboBox_mode_c.SelectedItem = Nothing
                TextBox_mode_sa_arme.Clear()
                TextBox_mode_fa_arme.Clear()
                TextBox_nb_des_degats_arme.Clear()
                ComboBox_type_des_degats_arme.SelectedItem = Nothing
                ComboBox_signe_degats_arme.SelectedItem = Nothing
                TextBox_score_degats_arme.Clear()
                ComboBox_type_degats_arme.SelectedItem = Nothing
                ComboBox_modif_bf_arme.SelectedItem = Nothing
                TextBox_penetration_arme.Clear()
                TextBox_autonomie_arme.Clear()
                ComboBox_rechargement_arme.SelectedItem = Nothing
                ListBox_attributs_arme.Items.Clear()
                ListBox_accessoires_arme.Items.Clear()
                ListBox_defaut_arme.Items.Clear()
                ListBox_condition_arme.Items.Clear()
                ListBox_attributs_armes_demons.Items.Clear()
                TextBox_poids_arme.Clear()
                TextBox_prix_arme.Clear()
                TextBox_requisition_arme.Clear()
                ComboBox_qualité_arme.SelectedItem = Nothing
                ComboBox_disponibilité_arme.SelectedItem = Nothing
                TextBox_provenance_arme.Clear()
                TextBox_description_arme.Clear()

                ' The anointed-effect button is switched off here, so only the new or edit
                ' handlers turn it back on.
                bouton_effet_arme_ointe.Enabled = False

            Case "armures"

                TextBox_nom_armure.Clear()
                TextBox_pa_tete.Clear()
                TextBox_pa_bras.Clear()
                TextBox_pa_corps.Clear()
                TextBox_pa_jambes.Clear()
                TextBox_poids_armure.Clear()
                ListBox_condition_armure.Items.Clear()
                ListBox_effet_armure.Items.Clear()
                ListBox_améliorations_armure.Items.Clear()
                ListBox_sys_aux_armure.Items.Clear()
                TextBox_nb_historiques_armure.Clear()
                TextBox_requisition_armure.Clear()
                TextBox_prix_armure.Clear()
                ComboBox_type_armure.SelectedItem = Nothing
                ComboBox_qualité_armure.SelectedItem = Nothing
                ComboBox_disponibilité_armure.SelectedItem = Nothing
                TextBox_provenance_armure.Clear()
                TextBox_description_armure.Clear()

            Case "équipements"

        End Select

    End Sub

    ''' <summary>
    ''' One handler for every filter checkbox; the distance, melee and daemon boxes match no branch
    ''' below and only rebuild the list.
    ''' </summary>
    Private Sub CheckBox_tous_les_filtres_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_filtre_type_bolt.CheckedChanged,
        CheckBox_filtre_type_décharge.CheckedChanged, CheckBox_filtre_type_énergétique.CheckedChanged, CheckBox_filtre_type_exotique.CheckedChanged,
        CheckBox_filtre_type_force.CheckedChanged, CheckBox_filtre_type_fusion.CheckedChanged, CheckBox_filtre_type_grenade.CheckedChanged,
        CheckBox_filtre_type_lanceur.CheckedChanged, CheckBox_filtre_type_laser.CheckedChanged, CheckBox_filtre_type_lf.CheckedChanged,
        CheckBox_filtre_type_ms.CheckedChanged, CheckBox_filtre_type_plasma.CheckedChanged, CheckBox_filtre_type_primitive.CheckedChanged,
        CheckBox_filtre_type_relique.CheckedChanged, CheckBox_filtre_type_traditionnelle.CheckedChanged, CheckBox_filtre_type_tronçonneuse.CheckedChanged,
        CheckBox_filtre_type_tous.CheckedChanged, CheckBox_filtre_distance.CheckedChanged, CheckBox_filtre_cac.CheckedChanged, CheckBox_filtre_groupe_tous.CheckedChanged,
        CheckBox_filtre_groupe_base.CheckedChanged, CheckBox_filtre_groupe_cac.CheckedChanged, CheckBox_filtre_groupe_jet.CheckedChanged, CheckBox_filtre_groupe_lourde.CheckedChanged,
        CheckBox_filtre_groupe_montée.CheckedChanged, CheckBox_filtre_groupe_poing.CheckedChanged, CheckBox_filtre_groupe_aucun.CheckedChanged, CheckBox_filtre_démon.CheckedChanged


        ' The name tests use the .NET EndsWith and Contains methods, which are case-sensitive.
        ' Each box switched off in these branches raises this handler again; that nested call has
        ' Checked False, so it takes no branch and only rebuilds the list.
        If sender.name.ToString.EndsWith("_filtre_type_tous") And sender.checked.Equals(True) Then

            CheckBox_filtre_type_bolt.Checked = False
            CheckBox_filtre_type_décharge.Checked = False
            CheckBox_filtre_type_énergétique.Checked = False
            CheckBox_filtre_type_exotique.Checked = False
            CheckBox_filtre_type_force.Checked = False
            CheckBox_filtre_type_fusion.Checked = False
            CheckBox_filtre_type_grenade.Checked = False
            CheckBox_filtre_type_lanceur.Checked = False
            CheckBox_filtre_type_laser.Checked = False
            CheckBox_filtre_type_lf.Checked = False
            CheckBox_filtre_type_ms.Checked = False
            CheckBox_filtre_type_plasma.Checked = False
            CheckBox_filtre_type_primitive.Checked = False
            CheckBox_filtre_type_relique.Checked = False
            CheckBox_filtre_type_traditionnelle.Checked = False
            CheckBox_filtre_type_tronçonneuse.Checked = False

        ElseIf sender.name.ToString.Contains("_filtre_type_") And sender.checked.Equals(True) And Not sender.name.ToString.EndsWith("_filtre_type_tous") Then

            ' Checking any specific type unchecks "tous". Unchecking a box changes no other box.
            CheckBox_filtre_type_tous.Checked = False

        ElseIf sender.name.ToString.EndsWith("_filtre_groupe_tous") And sender.checked.Equals(True) Then

            CheckBox_filtre_groupe_base.Checked = False
            CheckBox_filtre_groupe_cac.Checked = False
            CheckBox_filtre_groupe_jet.Checked = False
            CheckBox_filtre_groupe_lourde.Checked = False
            CheckBox_filtre_groupe_montée.Checked = False
            CheckBox_filtre_groupe_poing.Checked = False
            CheckBox_filtre_groupe_aucun.Checked = False

        ElseIf sender.name.ToString.Contains("_filtre_groupe_") And sender.checked.Equals(True) And Not sender.name.ToString.EndsWith("_filtre_groupe_tous") Then

            CheckBox_filtre_groupe_tous.Checked = False

        End If

        ' The weapon list is rebuilt after every change, nested ones included, so it always
        ' follows the current filters.
        Initialisation_des_armes()

    End Sub

    ''' <summary>
    ''' Puts the weapon panel in creation mode: choice, filters, new and edit stay disabled until
    ''' save or cancel.
    ''' </summary>
    Private Sub Bouton_nouveau_Click(sender As Object, e As EventArgs) Handles bouton_nouveau_arme.Click

        Effacer_champs(choix_objet)

        'active le panneau carac de l'objet
        GroupBox_carac_arme.Enabled = True
        'désactive controles inutiles
        bouton_nouveau_arme.Enabled = False
        bouton_edit_arme.Enabled = False
        'active les bonnes combobox
        bouton_sauver_arme.Enabled = True
        bouton_cancel_arme.Enabled = True
        'désactive les autres combobox
        ComboBox_choix_arme.Enabled = False
        GroupBox_filtres.Enabled = False
        'active les champs de textbox
        TextBox_nom_arme.Enabled = True
        'donne une provenance par défaut de scratch
        TextBox_provenance_arme.Text = "Données Perso"

        ' False marks creation; the edit handler sets it to True and cancel sets it back to False.
        mode_edit_arme = False

        ' Each game except "OW" gets its own weapon class for the new object.
        Select Case params.jeu

            Case "DH"

                nouvelle_arme = New armes_darkheresy

            Case "RT"

                nouvelle_arme = New armes_roguetrader

            Case "DW"

                nouvelle_arme = New armes_deathwatch

            Case "BC"

                nouvelle_arme = New armes_blackcrusade

            Case "OW"

        End Select

        ' The lowercased code plus "50" marks a user-made object, e.g. "BC" gives "bc50", the same
        ' test the armour display uses to allow editing.
        nouvelle_arme.provenance = StrConv(params.jeu & "50", VbStrConv.Lowercase)

        ' The anointed-effect button is offered only when arme_ointe is set.
        If arme_ointe Then

            bouton_effet_arme_ointe.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Returns to browsing: the panel is cleared, choice and filters are enabled again, and the
    ''' working object is dropped.
    ''' </summary>
    Private Sub Bouton_cancel_arme_Click(sender As Object, e As EventArgs) Handles bouton_cancel_arme.Click

        'efface les champs
        Effacer_champs(choix_objet)
        bouton_nouveau_arme.Enabled = True
        'désactive controles inutiles
        bouton_edit_arme.Enabled = False
        bouton_sauver_arme.Enabled = False
        bouton_cancel_arme.Enabled = False
        GroupBox_carac_arme.Enabled = False
        GroupBox_filtres.Enabled = True
        ComboBox_choix_arme.Enabled = True

        nouvelle_arme = Nothing
        mode_edit_arme = False

    End Sub

    ''' <summary>
    ''' Needs a weapon selected in ComboBox_choix_arme, otherwise reading its id throws, since this
    ''' handler has no Try.
    ''' </summary>
    Private Sub Bouton_edit_arme_Click(sender As Object, e As EventArgs) Handles bouton_edit_arme.Click

        'active le panneau carac de l'objet
        GroupBox_carac_arme.Enabled = True
        'désactive controles inutiles
        bouton_nouveau_arme.Enabled = False
        bouton_edit_arme.Enabled = False
        'active les bonnes combobox
        bouton_sauver_arme.Enabled = True
        bouton_cancel_arme.Enabled = True

        mode_edit_arme = True

        ' The weapon is fetched again from liste_des_armes by id, and nouvelle_arme receives the
        ' result of its clone member.
        Dim arme_affichée = Récupère_élément_par_param(liste_des_armes, ComboBox_choix_arme.SelectedItem.id.ToString, "id")

        If arme_affichée IsNot Nothing Then

            nouvelle_arme = arme_affichée.clone

            If arme_ointe Then

                ' The anointed effect is offered only while the description lacks the "effet
                ' d'arme ointe : " marker, so it cannot be added twice; the test is
                ' case-sensitive.
                If Not nouvelle_arme.description.contains("effet d'arme ointe : ") Then

                    bouton_effet_arme_ointe.Enabled = True

                End If

            End If

        Else

            MsgBox("Impossible de récupérer les données de l'arme d'id " & ComboBox_choix_arme.SelectedItem.id.ToString)

        End If

        'Affiche le panneau d'attributs d'armes démons
        If CheckBox_arme_démon.Checked.Equals(True) Then

            GroupBox_attributs_armes_démons.Enabled = True

            If ListBox_attributs_armes_demons.Items.Count > 0 Then

                bouton_ote_attribut_arme_demon.Enabled = True
                Bouton_aléatoire_attribut_démon.Enabled = False

            Else

                bouton_ote_attribut_arme_demon.Enabled = False
                Bouton_aléatoire_attribut_démon.Enabled = True

            End If

            ' Adding stays possible while the count is below the limit in
            ' Label_nb_attributs_démons, e.g. a limit of 3 with 2 attributes keeps add enabled and
            ' 3 disables it; the label must hold an integer or CInt throws.
            If ListBox_attributs_armes_demons.Items.Count < CInt(Label_nb_attributs_démons.Text) Then

                bouton_ajout_attribut_arme_demon.Enabled = True

            Else

                bouton_ajout_attribut_arme_demon.Enabled = False

            End If

        End If

    End Sub

End Class
