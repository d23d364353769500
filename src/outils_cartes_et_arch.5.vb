' Fills and unlocks the archetype form's fields. Choosing an archetype in the combo box shows its
' data from tableau_archetypes through the affichage_* formatters. The new button clears and
' unlocks every field for creation. The edit button unlocks the same fields and rebuilds the
' liste_*_arch lists by parsing back the text those formatters produced. It also adds armour
' values found in the traits. The handlers share the form-level lists, the armure counters,
' ligne_éditée and index_arch. Editing depends on a prior selection, because it reads the
' textboxes that the selection handler filled.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

#Region "Variables"

    '// Les variables "armure" servent à calculer l'armure totale lorsque l'archétype est un robot.

#End Region


    ''' <summary>
    ''' Runs on every selection change, including ones made from code, and overwrites every
    ''' displayed field with the chosen archetype's data.
    ''' </summary>
    Private Sub combobox_choix_arch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combobox_choix_arch.SelectedIndexChanged
        ' The selected name is lowercased before the lookup, so reverse_tableau_archetypes must be
        ' keyed by lowercase names. This local index_arch is separate from the form-level one set
        ' at the end of the edit handler.
        Dim index_arch As Integer = reverse_tableau_archetypes.Item(CStr(StrConv(sender.SelectedItem, VbStrConv.Lowercase)))

        ' Each characteristic is turned into a string before going to affichage_carac, so that
        ' formatter only ever receives text.
        textbox_cc.Text = affichage_carac(CStr(tableau_archetypes(index_arch).cc))
        textbox_ct.Text = affichage_carac(CStr(tableau_archetypes(index_arch).ct))
        textbox_f.Text = affichage_carac(CStr(tableau_archetypes(index_arch).f))
        textbox_e.Text = affichage_carac(CStr(tableau_archetypes(index_arch).e))
        textbox_ag.Text = affichage_carac(CStr(tableau_archetypes(index_arch).ag))
        textbox_int.Text = affichage_carac(CStr(tableau_archetypes(index_arch).int))
        textbox_per.Text = affichage_carac(CStr(tableau_archetypes(index_arch).per))
        textbox_fm.Text = affichage_carac(CStr(tableau_archetypes(index_arch).fm))
        textbox_soc.Text = affichage_carac(CStr(tableau_archetypes(index_arch).soc))

        label_valeur_deplacements.Text = tableau_archetypes(index_arch).deplacements

        textbox_blessures.Text = CStr(tableau_archetypes(index_arch).blessures)

        ' Traits, skills, talents, powers, armour, weapons and equipment are each joined into one
        ' line by their affichage_* helper. The edit handler later splits those lines back on ",
        ' ".
        textbox_traits.Text = affichage_trait(tableau_archetypes(index_arch).traits)
        textbox_competences.Text = affichage_comp(tableau_archetypes(index_arch).competences)
        textbox_talents.Text = affichage_comp(tableau_archetypes(index_arch).talents)
        textbox_pouvoirs_psychiques.Text = affichage_comp(tableau_archetypes(index_arch).pouvoirs_psychiques)
        textbox_armure.Text = affichage_armure(tableau_archetypes(index_arch).armure)
        textbox_armes.Text = affichage_arme(tableau_archetypes(index_arch).armes)
        textbox_equipement.Text = affichage_comp(tableau_archetypes(index_arch).equipement)
        ' The threat level exists only for the "DH" game. ProperCase is applied so the stored
        ' value can match an item of combobox_niveau_de_menace.
        If params.jeu.Equals("DH") Then
            combobox_niveau_de_menace.SelectedItem = StrConv(tableau_archetypes(index_arch).niveau_de_menace, VbStrConv.ProperCase)
        End If
        textbox_provenance.Text = affichage_comp(tableau_archetypes(index_arch).provenance)
        textbox_description.Text = majuscule(CStr(tableau_archetypes(index_arch).description), False) '// quand un archetype est sélectionné, on affiche sa description en premier bloc de la form.

        '// seults les archétype créés par l'utilisateur sont éditables.
        If tableau_archetypes(index_arch).provenance.Equals("données perso") Then
            Me.Controls("bouton_edit").Enabled = True
        Else
            Me.Controls("bouton_edit").Enabled = False
        End If
    End Sub


    Private Sub textbox_nom_arch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox_nom_arch.Click
        ' Only the exact placeholder text is cleared, so a name the user has already typed stays
        ' when the box is clicked again.
        If textbox_nom_arch.Text.Equals("Entrez un nom") Then
            textbox_nom_arch.Text = ""
        End If
    End Sub

    Private Sub bouton_nouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nouveau.Click
        '// on permet l'écriture sur tout les champs
        Me.Text = "Archétypes - mode création"
        textbox_nom_arch.Enabled = True
        ' Only save and cancel stay usable. The archetype combo box is locked so that a selection
        ' change cannot run the selection handler and overwrite the fields during creation.
        Me.Controls("bouton_nouveau").Enabled = False
        Me.Controls("bouton_edit").Enabled = False
        Me.Controls("bouton_sauver").Enabled = True
        Me.Controls("bouton_cancel").Enabled = True
        Me.Controls("combobox_choix_arch").Enabled = False

        '// on vide les champs
        textbox_nom_arch.Text = "Entrez un nom"

        textbox_cc.Enabled = True
        textbox_cc.Text = ""
        textbox_ct.Enabled = True
        textbox_ct.Text = ""
        textbox_f.Enabled = True
        textbox_f.Text = ""
        textbox_e.Enabled = True
        textbox_e.Text = ""
        textbox_ag.Enabled = True
        textbox_ag.Text = ""
        textbox_int.Enabled = True
        textbox_int.Text = ""
        textbox_per.Enabled = True
        textbox_per.Text = ""
        textbox_fm.Enabled = True
        textbox_fm.Text = ""
        textbox_soc.Enabled = True
        textbox_soc.Text = ""

        ' Movement is not typed here; the label only gets its empty " / / /" pattern back.
        label_valeur_deplacements.Text = " / / /"

        textbox_blessures.Enabled = True
        textbox_blessures.Text = ""

        textbox_traits.Text = ""
        textbox_competences.Text = ""
        textbox_talents.Text = ""
        textbox_armure.Text = ""
        textbox_armes.Text = ""
        textbox_equipement.Text = ""
        textbox_pouvoirs_psychiques.Text = ""

        ' As in the selection handler, the threat level is handled only for "DH". It is reset to
        ' no selection so nothing is carried over from the previously shown archetype.
        If params.jeu.Equals("DH") Then
            combobox_niveau_de_menace.Enabled = True
            combobox_niveau_de_menace.SelectedItem = Nothing
        End If

        ' Presetting this provenance gives a new archetype the value that the selection handler
        ' requires before allowing edits.
        textbox_provenance.Text = "données perso"
        textbox_description.ReadOnly = False
        textbox_description.Text = ""

        '// on vide les listes incluse dans "composer_ligne_arch". Si l'utilisateur anule la création, les données en cours sont perdues.
        liste_traits_arch.Clear()
        liste_comp_arch.Clear()
        liste_tal_arch.Clear()
        liste_pouvoir_arch.Clear()
        liste_armure_arch.Clear()
        liste_arme_arch.Clear()
        liste_equip_arch.Clear()

        '// du fait du contexte de cette manipulation (insertion d'une donnée), l'utilisateur à le choix entre les différents boutons.
        ajouter_trait.Enabled = True
        ajouter_competence.Enabled = True
        ajouter_talent.Enabled = True
        ajouter_pouvoir.Enabled = True
        ajouter_armure.Enabled = True
        ajouter_arme.Enabled = True
        ajouter_equipement.Enabled = True
        supprimer_trait.Enabled = True
        supprimer_competence.Enabled = True
        supprimer_talent.Enabled = True
        supprimer_pouvoir.Enabled = True
        supprimer_armure.Enabled = True
        supprimer_arme.Enabled = True
        supprimer_equipement.Enabled = True
        ou_trait.Enabled = True
        ou_competence.Enabled = True
        ou_talent.Enabled = True
        ou_pouvoir.Enabled = True
        ou_arme.Enabled = True
        ou_equipement.Enabled = True

        argent.Enabled = True
    End Sub

    Private Sub bouton_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_edit.Click
        Me.Text = "Archétypes - mode édition"
        '// on remet à zéro les inputs
        liste_traits_arch.Clear()
        liste_comp_arch.Clear()
        liste_tal_arch.Clear()
        liste_pouvoir_arch.Clear()
        liste_armure_arch.Clear()
        liste_arme_arch.Clear()
        liste_equip_arch.Clear()

        '// on permet l'écriture sur tout les champs
        textbox_nom_arch.Enabled = True
        ' The name field starts with the archetype's current name as shown in the combo box.
        textbox_nom_arch.Text = Me.Controls("combobox_choix_arch").Text
        Me.Controls("bouton_nouveau").Enabled = False
        Me.Controls("bouton_edit").Enabled = False
        Me.Controls("bouton_sauver").Enabled = True
        Me.Controls("bouton_cancel").Enabled = True
        Me.Controls("combobox_choix_arch").Enabled = False

        '//on remplit les input du form par le contenu des champs de l'archétype sélectionné
        '// textbox_traits
        Dim tableau_trait_arch() As String = Split(CStr(textbox_traits.Text), ", ", , vbTextCompare)
        If Not tableau_trait_arch(0).Equals("") Then
            For i = 0 To tableau_trait_arch.Count - 1
                liste_traits_arch.Add(StrConv(tableau_trait_arch(i), vbLowerCase))

                ' Contains is case-sensitive, so only a "Machine" trait with that capital counts.
                ' Its second space-separated word is read as an integer and added to armure; for
                ' "Machine 4", armure grows by 4. This test is a separate If, so the same trait
                ' can also reach the checks below.
                If tableau_trait_arch(i).Contains("Machine") Then
                    Dim tableau_armure() As String = Split(CStr(tableau_trait_arch(i)), " ", , vbTextCompare)
                    armure += CInt(tableau_armure(1))
                End If

                ' Only an exact "Cuirasse" adds a flat 2. Because of the ElseIf, a Cuirasse trait
                ' is never parsed as natural armour.
                If tableau_trait_arch(i).Equals("Cuirasse") Then
                    armure += 2

                ElseIf tableau_trait_arch(i).Contains("Armure Naturelle") Then
                    ' The words at indices 3, 5, 7 and 9 go to head, arms, body and legs, and the
                    ' string pieces are converted implicitly. For "Armure Naturelle (Tête 2 Bras 3
                    ' Corps 4 Jambes 5)" these are 2, 3, 4 and "5)". Mid drops the final character
                    ' of the last one, leaving 5.
                    Dim tableau_armure_partie() As String = Split(CStr(tableau_trait_arch(i)), " ", , vbTextCompare)
                    armure_tête += tableau_armure_partie(3)
                    armure_bras += tableau_armure_partie(5)
                    armure_corps += tableau_armure_partie(7)
                    armure_jambes += Mid(tableau_armure_partie(9), 1, tableau_armure_partie(9).Length - 1)
                End If
            Next
        End If

        '// textbox_competences
        Dim tableau_comp_arch() As String = Split(CStr(textbox_competences.Text), ", ", , vbTextCompare)
        If Not tableau_comp_arch(0).Equals("") Then
            For i = 0 To tableau_comp_arch.Count - 1
                liste_comp_arch.Add(StrConv(tableau_comp_arch(i), vbLowerCase))
            Next
        End If

        '// textbox_talents
        Dim tableau_tal_arch() As String = Split(CStr(textbox_talents.Text), ", ", , vbTextCompare)
        If Not tableau_tal_arch(0).Equals("") Then
            For i = 0 To tableau_tal_arch.Count - 1
                ' Unlike the other lists, each talent is added with a second argument of 0 next to
                ' its lowercased name.
                liste_tal_arch.Add(StrConv(tableau_tal_arch(i), vbLowerCase), 0)
            Next
        End If

        '// textbox_pouvoir_psy
        Dim tableau_pouvoir_arch() As String = Split(CStr(textbox_pouvoirs_psychiques.Text), ", ", , vbTextCompare)
        If Not tableau_pouvoir_arch(0).Equals("") Then
            For i = 0 To tableau_pouvoir_arch.Count - 1
                liste_pouvoir_arch.Add(StrConv(tableau_pouvoir_arch(i), vbLowerCase))
            Next
        End If

        '// textbox_armure
        Dim tableau_armure_arch() As String = Split(CStr(textbox_armure.Text), ", ", , vbTextCompare)
        If Not tableau_armure_arch(0).Equals("") Then
            For i = 0 To tableau_armure_arch.Count - 1
                liste_armure_arch.Add(StrConv(tableau_armure_arch(i), vbLowerCase))
            Next
        End If

        '// textbox_armes 
        Dim tableau_arme_arch() As String = Split(CStr(textbox_armes.Text), ", ", , vbTextCompare)
        If Not tableau_arme_arch(0).Equals("") Then
            For i = 0 To tableau_arme_arch.Count - 1
                liste_arme_arch.Add(StrConv(tableau_arme_arch(i), vbLowerCase))
            Next
        End If

        '// textbox_equipement
        Dim tableau_equip_arch() As String = Split(CStr(textbox_equipement.Text), ", ", , vbTextCompare)
        If Not tableau_equip_arch(0).Equals("") Then
            For i = 0 To tableau_equip_arch.Count - 1
                liste_equip_arch.Add(StrConv(tableau_equip_arch(i), vbLowerCase))
            Next
        End If

        ' The line is composed only after every list has been refilled, so ligne_éditée reflects
        ' the archetype as it was before any change in this edit session.
        ligne_éditée = composer_ligne_arch("edition")

        '// on permet de modifier / supprimer des données existantes
        textbox_cc.Enabled = True
        textbox_ct.Enabled = True
        textbox_f.Enabled = True
        textbox_e.Enabled = True
        textbox_ag.Enabled = True
        textbox_int.Enabled = True
        textbox_per.Enabled = True
        textbox_fm.Enabled = True
        textbox_soc.Enabled = True
        textbox_blessures.Enabled = True

        '// On permet au bouton d'avoir leur moyen d'action
        ajouter_trait.Enabled = True
        supprimer_trait.Enabled = True

        ajouter_competence.Enabled = True
        supprimer_competence.Enabled = True

        ou_trait.Enabled = True
        ou_competence.Enabled = True
        ou_talent.Enabled = True
        ou_pouvoir.Enabled = True
        ou_arme.Enabled = True
        ou_equipement.Enabled = True

        argent.Enabled = True

        ajouter_talent.Enabled = True
        supprimer_talent.Enabled = True

        ajouter_pouvoir.Enabled = True
        supprimer_pouvoir.Enabled = True

        ajouter_armure.Enabled = True
        supprimer_armure.Enabled = True

        ajouter_arme.Enabled = True
        supprimer_arme.Enabled = True

        ajouter_equipement.Enabled = True
        supprimer_equipement.Enabled = True

        ' The threat level combo box is unlocked only for "DH", matching the selection handler.
        If params.jeu.Equals("DH") Then
            combobox_niveau_de_menace.Enabled = True
        End If

        textbox_description.ReadOnly = False

        ' At this point the name box still holds the combo box text, so this form-level index
        ' matches the selected archetype. The name is lowercased to match the map's keys.
        index_arch = reverse_tableau_archetypes.Item(StrConv(CStr(textbox_nom_arch.Text), vbLowerCase))
    End Sub


End Class
