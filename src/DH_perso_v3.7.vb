' Event handlers for a character-creation form that read its controls and write the results into
' the shared character record perso_dh; most handlers that change it then call
' Traitement_de_réaffichage_et_de_recalcul to refresh the display. Table choices follow a
' select-then-validate flow. Selecting an entry shows a tooltip and enables its validate button.
' Validating turns the stored effect into a concrete one with Analyse_effet, applies it with
' Ajout_effet and records it with Actions_annulables. Validating a home world stores its type and
' enables the sub-world, age, skin, hair, eyes and build controls that later depend on that type.
' Option Compare Text makes = and Select Case string tests case-insensitive, but String.Equals
' calls stay case-sensitive.
Option Compare Text

Partial Public Class DH_perso_v3
    Inherits Form

    ''' <summary>
    ''' Shared handler for the nine characteristic boxes. It stores each box's value in the matching
    ''' perso_dh field and flags values outside 2 to 20 in red.
    ''' </summary>
    Private Sub Jet_carac_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles texte_cc.TextChanged, texte_ct.TextChanged, texte_f.TextChanged, texte_e.TextChanged, texte_ag.TextChanged, texte_int.TextChanged, texte_per.TextChanged, texte_fm.TextChanged, texte_soc.TextChanged
        ' Skips events raised while the form is still being built, before Created becomes True.
        If Me.Created = True Then
            ' An emptied box is ignored, so clearing it to type a new value keeps the previous
            ' stored value.
            If sender.text.equals("") = False Then
                sender.forecolor = Color.Black
                If IsNumeric(sender.text) = False Then
                    ' Writing "0" raises TextChanged again. The nested call stores 0 before this
                    ' call continues with the now-numeric text.
                    sender.text = "0"
                End If
                ' The sender's control name selects the field. Under Option Compare Text these
                ' names match regardless of case.
                Select Case sender.name
                    Case "texte_cc" : perso_dh.jet_cc = sender.text
                    Case "texte_ct" : perso_dh.jet_ct = sender.text
                    Case "texte_f" : perso_dh.jet_f = sender.text
                    Case "texte_e" : perso_dh.jet_e = sender.text
                    Case "texte_ag" : perso_dh.jet_ag = sender.text
                    Case "texte_int" : perso_dh.jet_int = sender.text
                    Case "texte_per" : perso_dh.jet_per = sender.text
                    Case "texte_fm" : perso_dh.jet_fm = sender.text
                    Case "texte_soc" : perso_dh.jet_soc = sender.text
                End Select
                ' The value is stored even when out of range. For example, 25 is kept in perso_dh
                ' but shown in red.
                If CInt(sender.text) < 2 Or CInt(sender.text) > 20 Then
                    sender.forecolor = Color.Red
                End If
                Traitement_de_réaffichage_et_de_recalcul()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validated rather than TextChanged, so the value is committed only when focus leaves
    ''' the box. Non-numeric text leaves the previous destiny points untouched.
    ''' </summary>
    Private Sub TextBox_points_destin_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_points_destin.Validated
        If IsNumeric(TextBox_points_destin.Text) Then
            perso_dh.points_destin = TextBox_points_destin.Text
        End If
    End Sub

    Private Sub ToolStrip_bouton_sauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_bouton_sauvegarder.Click
        Sauvegarder_perso(perso_dh)
    End Sub

    Private Sub ComboBox_type_nom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_type_nom.SelectedIndexChanged
        ' SelectedItem is Nothing when the selection is cleared, and the stored name type is then
        ' kept.
        If ComboBox_type_nom.SelectedItem IsNot Nothing Then
            perso_dh.type_nom = ComboBox_type_nom.SelectedItem
        End If
    End Sub
    Private Sub ComboBox_genre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_genre.SelectedIndexChanged
        ' Same guard as for the name type: clearing the gender selection keeps the stored value.
        If ComboBox_genre.SelectedItem IsNot Nothing Then
            perso_dh.sexe = ComboBox_genre.SelectedItem
        End If
    End Sub

    ''' <summary>
    ''' The name lookup needs both a name type and a gender, so any missing one is picked at random
    ''' first.
    ''' </summary>
    Private Sub Bouton_nom_aleatoire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nom_aleatoire.Click
        If ComboBox_type_nom.SelectedItem Is Nothing Then
            ' The result minus 1 is used directly as SelectedIndex, so it must land between 0 and
            ' Items.Count - 1 or the assignment throws.
            Dim ran = aleat(ComboBox_type_nom.Items.Count, "") - 1
            ComboBox_type_nom.SelectedIndex = ran
        End If
        If ComboBox_genre.SelectedItem Is Nothing Then
            Dim ran = aleat(ComboBox_genre.Items.Count, "") - 1
            ComboBox_genre.SelectedIndex = ran
        End If

        ' One roll is matched against each entry's seuil_min..seuil_max range, restricted to the
        ' selected type and gender. The first match wins, and if none matches the name and label
        ' are left unchanged.
        Dim de = aleat(100, "")
        For Each ttn As types_nom_darkheresy In W40KCG.liste_types_nom_darkheresy
            ' Combo items are lowercased before the case-sensitive Equals, so matching relies on
            ' the list storing lowercase type_nom and genre.
            If ttn.type_nom.Equals(StrConv(ComboBox_type_nom.SelectedItem, vbLowerCase)) And ttn.genre.Equals(StrConv(ComboBox_genre.SelectedItem, vbLowerCase)) And ttn.seuil_min <= de And ttn.seuil_max >= de Then
                TextBox_nom.Text = StrConv(ttn.nom, vbProperCase)
                ' The roll is padded to two digits for display. For example, 7 shows as "(07)" and
                ' 42 as "(42)".
                If de < 10 Then
                    Label_nom.Text = "(" & "0" & de & ")"
                Else
                    Label_nom.Text = "(" & de & ")"
                End If
                Exit For
            End If
        Next

    End Sub

    Private Sub TextBox_nom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_nom.TextChanged
        perso_dh.nom = TextBox_nom.Text
    End Sub

    ''' <summary>
    ''' Only shows the description and enables validation. The effect is applied later by
    ''' Bouton_valide_divination_Click. An unknown name leaves the button state as it was.
    ''' </summary>
    Private Sub ComboBox_divination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_divination.SelectedIndexChanged
        If ComboBox_divination.SelectedItem IsNot Nothing Then
            Dim obj As base_effet_et_seuils = Récupère_élément_par_param(W40KCG.liste_divinations_darkheresy, StrConv(ComboBox_divination.SelectedItem, vbLowerCase), "nom")
            If obj IsNot Nothing Then
                Affiche_tooltip(ToolTip1, majuscule(obj.description, True), Nothing, ComboBox_divination)
                bouton_valide_divination.Enabled = True
            End If
        Else
            bouton_valide_divination.Enabled = False
        End If
    End Sub

    Private Sub Bouton_aleat_divination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_divination.Click
        Dim de = aleat(100, "")
        ' Walks the divination table for the first entry whose range holds the roll. If the
        ' capitalised name matches a combo item, the selection-change handler then shows the
        ' tooltip and enables validation.
        For Each div In W40KCG.liste_divinations_darkheresy
            If div.seuil_min <= de And div.seuil_max >= de Then
                ComboBox_divination.SelectedItem = majuscule(div.nom, False)
                If de < 10 Then
                    Label_score_divination.Text = "(" & "0" & de & ")"
                Else
                    Label_score_divination.Text = "(" & de & ")"
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub Bouton_valide_divination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_divination.Click
        ' The lookup repeats with the lowercased name because the combo shows names capitalised by
        ' majuscule.
        Dim obj As base_effet_et_seuils = Récupère_élément_par_param(W40KCG.liste_divinations_darkheresy, StrConv(ComboBox_divination.SelectedItem, vbLowerCase), "nom")
        If obj IsNot Nothing Then
            Dim effet_ajouté As String = Analyse_effet(obj.effet, perso_dh)
            Ajout_effet(effet_ajouté, perso_dh)
            ' The same concrete effect string that was applied is recorded under this label, so
            ' the undo list can reverse exactly what Ajout_effet added.
            Actions_annulables("choix d'une divination impériale", effet_ajouté, perso_dh.liste_des_actions_annulables)
            perso_dh.divination = obj.nom
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the divination selection: lookup by lowercased name, tooltip from the description,
    ''' then validation enabled.
    ''' </summary>
    Private Sub ComboBox_assermentation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_assermentation.SelectedIndexChanged
        If ComboBox_assermentation.SelectedItem IsNot Nothing Then
            Dim obj As base_effet_et_seuils = Récupère_élément_par_param(W40KCG.liste_assermentations_darkheresy, StrConv(ComboBox_assermentation.SelectedItem, vbLowerCase), "nom")
            If obj IsNot Nothing Then
                Affiche_tooltip(ToolTip1, majuscule(obj.description, True), Nothing, ComboBox_assermentation)
                bouton_valide_assermentation.Enabled = True
            End If
        Else
            bouton_valide_assermentation.Enabled = False
        End If
    End Sub

    Private Sub Bouton_aleat_assermentation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_assermentation.Click
        ' Same roll-and-range walk as the divination draw, applied to the oath table.
        Dim de = aleat(100, "")
        For Each assermentation In W40KCG.liste_assermentations_darkheresy
            If assermentation.seuil_min <= de And assermentation.seuil_max >= de Then
                ComboBox_assermentation.SelectedItem = majuscule(assermentation.nom, False)
                If de < 10 Then
                    Label_score_assermentation.Text = "(" & "0" & de & ")"
                Else
                    Label_score_assermentation.Text = "(" & de & ")"
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub Bouton_valide_assermentation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_assermentation.Click
        ' Applies the chosen oath through the same analyse, apply, record and store sequence as
        ' the divination.
        Dim obj As base_effet_et_seuils = Récupère_élément_par_param(W40KCG.liste_assermentations_darkheresy, StrConv(ComboBox_assermentation.SelectedItem, vbLowerCase), "nom")
        If obj IsNot Nothing Then
            Dim effet_ajouté As String = Analyse_effet(obj.effet, perso_dh)
            Ajout_effet(effet_ajouté, perso_dh)
            Actions_annulables("choix d'une assermentation", effet_ajouté, perso_dh.liste_des_actions_annulables)
            perso_dh.assermentation = obj.nom
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Writes each characteristic roll straight into perso_dh as the sum of two aleat(10, "")
    ''' results, bypassing the text boxes. The refresh call then updates the display.
    ''' </summary>
    Private Sub Cracs_aleat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caracs_aleat.Click
        perso_dh.jet_cc = aleat(10, "") + aleat(10, "")
        perso_dh.jet_ct = aleat(10, "") + aleat(10, "")
        perso_dh.jet_f = aleat(10, "") + aleat(10, "")
        perso_dh.jet_e = aleat(10, "") + aleat(10, "")
        perso_dh.jet_ag = aleat(10, "") + aleat(10, "")
        perso_dh.jet_int = aleat(10, "") + aleat(10, "")
        perso_dh.jet_per = aleat(10, "") + aleat(10, "")
        perso_dh.jet_fm = aleat(10, "") + aleat(10, "")
        perso_dh.jet_soc = aleat(10, "") + aleat(10, "")
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Adds the typed amount both to perso_dh.xp_total and to the number already shown in
    ''' Label_xp_total. The two totals therefore stay equal only if they start equal.
    ''' </summary>
    Private Sub Bouton_ajout_xp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_ajout_xp.Click
        If IsNumeric(TextBox_montant_xp.Text) Then
            perso_dh.xp_total += CInt(TextBox_montant_xp.Text)
            Label_xp_total.Text = CInt(Label_xp_total.Text) + CInt(TextBox_montant_xp.Text)
        End If
        ' Refreshes even when the amount is not numeric and nothing was added.
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_montant_xp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_montant_xp.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the amount box acts like clicking the add
        ' button.
        If e.KeyChar = Chr(13) Then bouton_ajout_xp.PerformClick()
    End Sub

    Private Sub ComboBox_monde_origine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_monde_origine.SelectedIndexChanged
        If ComboBox_monde_origine.SelectedItem IsNot Nothing Then
            Dim obj As mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_mondes_darkheresy, StrConv(ComboBox_monde_origine.SelectedItem, vbLowerCase), "nom")
            If obj IsNot Nothing Then
                ' Unlike the other tables, the tooltip shows the world's effect text made
                ' readable, not a description.
                Affiche_tooltip(ToolTip1, Rendre_texte_lisible(obj.effet), Nothing, ComboBox_monde_origine)
                bouton_valide_monde_origine.Enabled = True
            End If
        Else
            bouton_valide_monde_origine.Enabled = False
        End If
    End Sub

    Private Sub Bouton_aleat_monde_origine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_monde_origine.Click
        ' Picks a random world index. Validation is still left to the user.
        Dim ran = aleat(ComboBox_monde_origine.Items.Count, "") - 1
        ComboBox_monde_origine.SelectedIndex = ran
    End Sub

    Private Sub Bouton_valide_monde_origine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_monde_origine.Click

        Dim monde As mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_mondes_darkheresy, StrConv(ComboBox_monde_origine.SelectedItem, vbLowerCase), "nom")
        If monde IsNot Nothing Then
            Dim effet_ajouté As String = ""

            ' monde.destin holds ranges such as "1-8;1/9-10;2". The separators are replaced to
            ' build the readable text passed with the roll, here "1-8 : 1, 9-10 : 2".
            Dim destin_sans_signes = Replace(monde.destin, "/", ", ")
            destin_sans_signes = Replace(destin_sans_signes, ";", " : ")
            Dim ran = aleat(10, "Points de destin : " & destin_sans_signes)

            ' Each "range;points" pair is split and the roll is compared with both bounds. With
            ' the example above, a roll of 9 gives "car;destin;+2".
            Dim evalue_destin = Split(monde.destin, "/")
            For n = 0 To evalue_destin.Count - 1
                Dim evalue = Split(evalue_destin(n), ";")
                Dim valeurs = Split(evalue(0), "-")
                If ran >= valeurs(0) And ran <= valeurs(1) Then
                    effet_ajouté = "car;destin;+" & CInt(evalue(1))
                    Exit For
                End If
            Next

            ' Wounds are always appended. If no destiny range matched, the string starts with "/"
            ' because effet_ajouté was still empty.
            effet_ajouté = effet_ajouté & "/" & "car;blessure;" & aleat(5, "Points de blessures : +1d5")


            ' Destiny and wounds are applied before the world's own effects, and the running
            ' string is kept in fonctions_v3.effet_ajouté.
            Ajout_effet(effet_ajouté, perso_dh)
            fonctions_v3.effet_ajouté = effet_ajouté

            Dim evalue_effets = Split(monde.effet, "/")
            ' Each world effect is analysed against the current character, applied, appended to
            ' the running string, and followed by Recalcul_caracs, so later effects see earlier
            ' changes.
            For n = 0 To evalue_effets.Count - 1
                Dim a_ajouter = Analyse_effet(evalue_effets(n), perso_dh)
                Ajout_effet(a_ajouter, perso_dh)
                fonctions_v3.effet_ajouté &= "/" & a_ajouter
                Recalcul_caracs(perso_dh)
            Next

            ' Everything added for this world is recorded as a single undoable action.
            Actions_annulables("choix d'un monde d'origine", fonctions_v3.effet_ajouté, perso_dh.liste_des_actions_annulables)

            perso_dh.monde_origine = monde.nom
            ' type_monde_origine is what the age, skin and sub-world draws later use to find their
            ' tables.
            perso_dh.type_monde_origine = monde.type
            ComboBox_origine.Enabled = True
            bouton_aleat_origine.Enabled = True
            bouton_age.Enabled = True
            bouton_peau.Enabled = True
            bouton_cheveux.Enabled = True
            bouton_yeux.Enabled = True

            ' The world type is looked up by id to fill the physical-features list and to enable
            ' the build button.
            Dim tmd As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, monde.type, "id")
            If tmd IsNot Nothing Then
                ComboBox_particularités.Items.Clear()
                ' "-" means the type has no features. Otherwise each "/"-separated entry holds its
                ' display name in the second ";" field.
                If Not tmd.particularités_physiques.Equals("-") Then
                    Dim list_part = Split(tmd.particularités_physiques, "/")
                    For n = 0 To list_part.Count - 1
                        Dim détails = Split(list_part(n), ";")
                        ComboBox_particularités.Items.Add(majuscule(détails(1), False))
                    Next
                    ComboBox_particularités.Enabled = True
                    bouton_particularité.Enabled = True
                Else
                    ComboBox_particularités.Enabled = False
                    bouton_particularité.Enabled = False
                End If

                ' The build button is enabled only when the world type was found.
                Bouton_corpulence.Enabled = True
            End If

            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub ComboBox_origine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_origine.SelectedIndexChanged
        ' Only enables validation. The description tooltip is shown on hover instead.
        If ComboBox_origine.SelectedItem IsNot Nothing Then
            Dim obj As sousmondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_sousmondes_darkheresy, StrConv(ComboBox_origine.SelectedItem, vbLowerCase), "nom")
            If obj IsNot Nothing Then
                bouton_valide_origine.Enabled = True
            End If
        Else
            bouton_valide_origine.Enabled = False
        End If
    End Sub

    Private Sub ComboBox_origine_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_origine.MouseHover
        If ComboBox_origine.SelectedItem IsNot Nothing Then
            Dim obj As sousmondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_sousmondes_darkheresy, StrConv(ComboBox_origine.SelectedItem, vbLowerCase), "nom")
            If obj IsNot Nothing Then
                Affiche_tooltip(ToolTip1, majuscule(obj.description, True), Nothing, ComboBox_origine)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rolls once and keeps the first sub-world of the current world's type whose range holds the
    ''' roll. This needs perso_dh.monde_origine to name a known world, which is why this button is
    ''' enabled only by world validation.
    ''' </summary>
    Private Sub Bouton_aleat_origine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_aleat_origine.Click
        Dim ran = aleat(100, "")
        Dim mo As mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_mondes_darkheresy, perso_dh.monde_origine, "nom")
        For Each sm In W40KCG.liste_sousmondes_darkheresy
            If sm.type_monde.Equals(mo.type) And sm.seuil_min <= ran And sm.seuil_max >= ran Then
                ' Proper case is used so the text matches the combo items.
                ComboBox_origine.SelectedItem = StrConv(sm.nom, vbProperCase)
                Exit For
            End If
        Next
    End Sub

    Private Sub Bouton_valide_origine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_valide_origine.Click
        ' Stores the displayed text as chosen, without a table lookup, then locks the sub-world
        ' controls.
        perso_dh.sousmonde_origine = ComboBox_origine.SelectedItem
        ComboBox_origine.Enabled = False
        bouton_aleat_origine.Enabled = False
        bouton_valide_origine.Enabled = False

        ' Recorded with "-" as its effect, since choosing a sub-world changes no statistic.
        Actions_annulables("choix d'un sous-monde d'origine", "-", perso_dh.liste_des_actions_annulables)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' The age table uses the same "low-high;value" format as the destiny ranges. For example, with
    ''' "1-70;16/71-100;20" a roll of 75 gives an age of 20 plus one aleat(10, "") result.
    ''' </summary>
    Private Sub Bouton_age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_age.Click
        ' Relies on type_monde_origine having been set by world validation, which is also when
        ' this button is enabled.
        Dim tmd As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        Dim ran = aleat(100, "")
        Dim lists = Split(tmd.age, "/")
        For n = 0 To lists.Count - 1
            Dim detail = Split(lists(n), ";")
            Dim intervalles = Split(detail(0), "-")
            ' If no range holds the roll, the age is left unchanged.
            If ran >= CInt(intervalles(0)) And ran <= CInt(intervalles(1)) Then
                perso_dh.age = CInt(detail(1)) + aleat(10, "")
                Exit For
            End If
        Next
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_age_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_age.TextChanged
        ' Non-numeric text is ignored, so the previously stored age remains.
        If IsNumeric(TextBox_age.Text) Then
            perso_dh.age = TextBox_age.Text
        End If
    End Sub

    'on garde le pécule saisi par le joueur
    Private Sub Textbox_Trones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbox_Trones.TextChanged
        ' Non-numeric text leaves the stored amount as it was.
        If IsNumeric(Textbox_Trones.Text) Then
            perso_dh.argent = Textbox_Trones.Text
        End If
    End Sub

    Private Sub Bouton_peau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_peau.Click
        Dim tmd As type_mondes_darkheresy = Récupère_élément_par_param(W40KCG.liste_type_mondes_darkheresy, perso_dh.type_monde_origine, "id")
        Dim ran = aleat(100, "")
        ' Same range table as the age, but the matched second field is stored as text.
        Dim lists = Split(tmd.peau, "/")
        For n = 0 To lists.Count - 1
            Dim detail = Split(lists(n), ";")
            Dim intervalles = Split(detail(0), "-")
            If ran >= CInt(intervalles(0)) And ran <= CInt(intervalles(1)) Then
                perso_dh.peau = detail(1)
                Exit For
            End If
        Next
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub TextBox_peau_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_peau.TextChanged
        ' Any text is accepted here, with no numeric or empty check, unlike the age box.
        perso_dh.peau = TextBox_peau.Text
    End Sub


End Class
