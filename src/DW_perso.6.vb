Option Compare Text

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

#Region "Armes, armures, équipements et cybernétiques"

    ''' <summary>
    ''' Le Tag du bouton donne le genre d'arme proposé ; la case cochée limite le choix aux armes
    ''' dont le personnage remplit les conditions (renom, spécialité).
    ''' </summary>
    Private Sub Bouton_ajout_arme_Click(sender As Object, e As EventArgs) Handles bouton_ajout_arme_cac.Click, bouton_ajout_arme_distance.Click
        ' Choix.liste_choix is shared by every picker on this form, so it is emptied before being
        ' refilled; otherwise entries from the previous dialog would still be offered.
        Choix.liste_choix.Clear()
        For Each arme In W40KCG.liste_armes_deathwatch
            ' The genre must equal the clicked button's Tag. The condition test runs only when the
            ' checkbox is ticked, because OrElse stops at a true first operand. The outer And
            ' evaluates both sides, so Verif_respect_condition is still called for weapons of the
            ' other genre when the box is ticked.
            If arme.genre.Equals(sender.Tag) And (Not CheckBox_respect_conditions_renom_et_spécialité_arme.Checked OrElse Verif_respect_condition(arme.condition, perso_dw)) Then
                ' Each entry is "texte;name", so the chosen name is the second ";" field of the
                ' string the dialog returns.
                Choix.liste_choix.Add("texte;" & arme.nom)
            End If
        Next
        Choix.texte_choix = "Choisir une arme à ajouter"
        ' "annuler" is preset as a sentinel. If the dialog closes without a pick it is still
        ' there, and the test after ShowDialog skips the addition.
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' Split(...)(1) drops the "texte;" prefix and passes the bare weapon name to
            ' Ajout_arme_v3.
            Ajout_arme_v3(perso_dw, Split(Choix.effet_choisi, ";")(1))
            ' Every change on this sheet ends with this call, so derived values and grids are
            ' rebuilt from perso_dw rather than patched in place.
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' Boutons de la grille des armes : accessoires, attributs et suppression. L'arme est
    ''' retrouvée par la colonne cachée index_arme.
    ''' </summary>
    Private Sub DataGridView_armes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armes.CellClick
        ' Header clicks report -1 for the row or the column. They are rejected before any cell is
        ' read.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' The hidden index_arme cell links a grid row to its weapon object. Its value is turned
        ' into a string to match the "index" parameter.
        Dim arme As armes_deathwatch = Récupère_élément_par_param(perso_dw.armes, CStr(DataGridView_armes.Rows(e.RowIndex).Cells("index_arme").Value), "index")
        If arme Is Nothing Then Exit Sub
        ' Bouton_grille_armes receives the clicked column's name, and its Boolean result decides
        ' whether the sheet is recomputed.
        If Bouton_grille_armes(DataGridView_armes.Columns(e.ColumnIndex).Name, arme, perso_dw.armes) Then Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armes_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armes.CellEndEdit
        Dim arme As armes_deathwatch = Récupère_élément_par_param(perso_dw.armes, CStr(DataGridView_armes.Rows(e.RowIndex).Cells("index_arme").Value), "index")
        If arme Is Nothing Then Exit Sub
        ' The edited cell's value is read after the edit has been committed, and converted to a
        ' string for the weapon fields.
        Dim valeur As String = CStr(DataGridView_armes.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        Select Case DataGridView_armes.Columns(e.ColumnIndex).Name
            Case "nom_arme" : arme.nom = valeur
            ' Only the quality is lowercased. The name and personal description keep the case the
            ' user typed.
            Case "qualité_arme" : arme.qualité = StrConv(valeur, VbStrConv.Lowercase)
            Case "description_arme" : arme.description_perso = valeur
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajouter_armure_Click(sender As Object, e As EventArgs) Handles bouton_ajouter_armure.Click
        Choix.liste_choix.Clear()
        For Each armure In W40KCG.liste_armures_deathwatch
            ' Unlike weapons, armour is not split by genre. The checkbox alone decides whether
            ' renown and speciality conditions filter the list.
            If Not CheckBox_respect_conditions_renom_et_spécialité_armure.Checked OrElse Verif_respect_condition(armure.condition, perso_dw) Then
                Choix.liste_choix.Add("texte;" & armure.nom)
            End If
        Next
        Choix.texte_choix = "Choisir une armure à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Ajout_armure_v3(perso_dw, Split(Choix.effet_choisi, ";")(1))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' La colonne "Portée ?" met ou ôte l'armure, le bouton de suppression la retire.
    ''' </summary>
    Private Sub DataGridView_armures_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellClick
        ' Only the row is checked here. The column name decides below whether anything happens.
        If e.RowIndex < 0 Then Exit Sub
        Dim armure As armures_deathwatch = Récupère_élément_par_param(perso_dw.armures, CStr(DataGridView_armures.Rows(e.RowIndex).Cells("index_armure").Value), "index")
        If armure Is Nothing Then Exit Sub
        Select Case DataGridView_armures.Columns(e.ColumnIndex).Name
            Case "armure_portée"
                ' Clicking "armure_portée" flips the worn state. A second click restores it.
                armure.armure_portée = Not armure.armure_portée
            Case "suppr_armure"
                ' The armour object is removed from perso_dw.armures by reference, so the grid row
                ' disappears on the next refresh.
                perso_dw.armures.Remove(armure)
            Case Else
                ' Clicks on any other column leave early, skipping the costly recomputation.
                Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armures_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_armures.CellEndEdit
        Dim ligne As DataGridViewRow = DataGridView_armures.Rows(e.RowIndex)
        Select Case DataGridView_armures.Columns(e.ColumnIndex).Name
            Case "nom_armure"
                ' Modif_propriété_armure locates the armour by the hidden index cell and sets the
                ' named property. Here the name is lowercased before storage, unlike weapon names.
                Modif_propriété_armure(perso_dw, ligne.Cells("index_armure").Value, "nom", StrConv(ligne.Cells("nom_armure").Value, VbStrConv.Lowercase))
            Case "qualité_armure"
                Modif_propriété_armure(perso_dw, ligne.Cells("index_armure").Value, "qualité", StrConv(ligne.Cells("qualité_armure").Value, VbStrConv.Lowercase))
            Case "description_armure"
                Modif_propriété_armure(perso_dw, ligne.Cells("index_armure").Value, "description_perso", CStr(ligne.Cells("description_armure").Value))
        End Select
        ' Recomputes after any edit, including columns not handled above.
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub Bouton_ajout_équipement_Click(sender As Object, e As EventArgs) Handles bouton_ajout_équipement.Click
        Choix.liste_choix.Clear()
        ' Equipment is offered without any condition filter.
        For Each équipement In W40KCG.liste_équipements_deathwatch
            Choix.liste_choix.Add("texte;" & équipement.nom)
        Next
        Choix.texte_choix = "Choisir l'équipement à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' Catalogue equipment is stored in lowercase. Removal lowercases the selected display
            ' text before looking it up.
            perso_dw.équipements.Add(StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajout_équipement_libre_Click(sender As Object, e As EventArgs) Handles bouton_ajout_équipement_libre.Click
        Choix.texte_choix = "Nom de l'équipement à ajouter"
        ' In "textbox" mode the dialog returns the typed text. An empty result is treated as a
        ' cancel.
        Choix.effet_choisi = "textbox"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("") Then
            ' Free-text equipment is stored exactly as typed, without the lowercasing applied to
            ' catalogue picks.
            perso_dw.équipements.Add(Choix.effet_choisi)
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_suppr_équipement_Click(sender As Object, e As EventArgs) Handles bouton_suppr_équipement.Click
        If ListBox_équipements.SelectedItem IsNot Nothing Then
            ' List.Remove drops the first entry equal to the lowercased display text, using
            ' ordinary string equality.
            perso_dw.équipements.Remove(StrConv(ListBox_équipements.SelectedItem, VbStrConv.Lowercase))
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    Private Sub Bouton_ajouter_cyber_Click(sender As Object, e As EventArgs) Handles bouton_ajouter_cyber.Click
        Choix.liste_choix.Clear()
        For Each cyber In W40KCG.liste_cybernétiques_v3
            Choix.liste_choix.Add("texte;" & cyber.nom)
        Next
        Choix.texte_choix = "Choisir l'élément cybernétique à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The third argument is passed empty here. The Rogue Trader form passes the chosen
            ' quality in the same position.
            Ajout_cyber(perso_dw, Split(Choix.effet_choisi, ";")(1), "")
            Traitement_de_réaffichage_et_de_recalcul()
        End If
    End Sub

    ''' <summary>
    ''' La cybernétique choisie dans la liste (sinon la dernière) est retirée avec son effet.
    ''' </summary>
    Private Sub Bouton_supprimer_cyber_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_cyber.Click
        Dim index As Integer = ListBox_cyber.SelectedIndex
        ' With no selection the last cybernetic is taken. For example, with three entries and
        ' nothing selected, index 2 is removed.
        If index < 0 Then index = perso_dw.cybernétiques.Count - 1
        ' The effect is taken back before the entry is removed, because the effect string is read
        ' from that entry.
        Ote_effet(perso_dw.cybernétiques(index).effet, perso_dw)
        perso_dw.cybernétiques.RemoveAt(index)
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region

#Region "Marques de fabrique"

    ''' <summary>
    ''' Affiche la marque choisie ; les libellés gardent les valeurs telles que l'enregistrement
    ''' les relit.
    ''' </summary>
    Private Sub ComboBox_marques_de_fabrique_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_marques_de_fabrique.SelectedIndexChanged
        ' While edition_de_marque is set, selection changes are ignored, so labels holding unsaved
        ' edits are not overwritten.
        If ComboBox_marques_de_fabrique.SelectedItem Is Nothing Or edition_de_marque Then Exit Sub
        ' The combo items expose an id, which is matched as a string against each mark's "id".
        Dim marque As marque_de_fabrique_deathwatch = Récupère_élément_par_param(perso_dw.marques_de_fabrique, ComboBox_marques_de_fabrique.SelectedItem.id.ToString, "id")
        If marque Is Nothing Then Exit Sub
        Label_nom_marque.Text = marque.nom
        Label_type_marque.Text = marque.type_objet
        Label_qualité_marque.Text = marque.qualité
        ' Improvements are stored "/"-separated and shown ", "-separated; for example "a/b"
        ' becomes "a, b". The add and remove handlers below work on the ", " form held by the
        ' label.
        Label_améliorations_marque.Text = Replace(marque.améliorations, "/", ", ")
        ' The costs are put into labels as text and read back with CInt when improvements are
        ' added or removed.
        Label_cout_actuel_marque.Text = marque.cout_actuel
        Label_cout_max_marque.Text = marque.cout_max
        bouton_modifier_nom_marque.Enabled = True
        ' Quality can be changed for every object type except "équipement". Improvements apply to
        ' weapons alone.
        bouton_modifier_qualité_marque.Enabled = Not marque.type_objet.Equals("équipement")
        bouton_ajout_amélioration_marque.Enabled = marque.type_objet.Equals("arme")
        ' Removal is offered only for a weapon mark that already has at least one improvement.
        bouton_supprimer_amélioration_marque.Enabled = marque.type_objet.Equals("arme") And Not marque.améliorations.Equals("")
        bouton_supprimer_marque.Enabled = True
    End Sub

    Private Sub Edition_marque()
        ' Raising the flag and disabling the combo together lock the current mark until the edit
        ' is saved or cancelled.
        edition_de_marque = True
        ComboBox_marques_de_fabrique.Enabled = False
        bouton_enregistrer_marque_de_fabrique.Enabled = True
        bouton_annuler_modifications_marque_de_fabrique.Enabled = True
    End Sub

    Private Sub Bouton_modifier_nom_marque_Click(sender As Object, e As EventArgs) Handles bouton_modifier_nom_marque.Click
        Choix.texte_choix = "Nouveau nom de la marque de fabrique"
        ' The current name is appended after "textbox||", so the dialog receives it alongside the
        ' text-entry mode.
        Choix.effet_choisi = "textbox||" & Label_nom_marque.Text
        Choix.ShowDialog()
        ' An empty reply means the rename was cancelled, and the label stays unchanged.
        If Not Choix.effet_choisi.Equals("") Then
            Label_nom_marque.Text = Choix.effet_choisi
            Edition_marque()
        End If
    End Sub

    Private Sub Bouton_modifier_qualité_marque_Click(sender As Object, e As EventArgs) Handles bouton_modifier_qualité_marque.Click
        Choix.liste_choix.Clear()
        ' The current quality is left out, so only a real change can be picked.
        For Each qualité As String In {"moyenne", "exceptionnelle", "de maître"}
            If Not qualité.Equals(Label_qualité_marque.Text) Then Choix.liste_choix.Add("texte;" & qualité)
        Next
        Choix.texte_choix = "Choisir la qualité de la marque de fabrique"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The quality is lowercased, matching the form of the three values offered.
            Label_qualité_marque.Text = StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase)
            Edition_marque()
        End If
    End Sub

    ''' <summary>
    ''' Ajoute un accessoire dont la réquisition tient dans le coût maximal de la marque.
    ''' </summary>
    Private Sub Bouton_ajout_amélioration_marque_Click(sender As Object, e As EventArgs) Handles bouton_ajout_amélioration_marque.Click
        Choix.liste_choix.Clear()
        For Each accessoire In W40KCG.liste_accessoires_armes_v3
            ' An accessory is offered when its name is not already in the label and the new total
            ' stays within the maximum. For example, with current 10 and max 15, a réquisition of
            ' 5 gives 15 and is offered, while 6 gives 16 and is not. The presence test is a
            ' substring search on the label text.
            If Not Label_améliorations_marque.Text.Contains(accessoire.nom) And CInt(Label_cout_actuel_marque.Text) + accessoire.réquisition <= CInt(Label_cout_max_marque.Text) Then
                Choix.liste_choix.Add("accessoire;" & accessoire.nom)
            End If
        Next
        Choix.texte_choix = "Choisir l'amélioration à ajouter"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            ' The catalogue entry is found again by its lowercased name to read its réquisition.
            Dim accessoire As Object = Récupère_élément_par_param(W40KCG.liste_accessoires_armes_v3, StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase), "nom")
            ' A separator is added only when the label already lists something. This keeps the
            ' exact ", " form that the remove handler splits on.
            If Not Label_améliorations_marque.Text.Equals("") Then Label_améliorations_marque.Text &= ", "
            Label_améliorations_marque.Text &= accessoire.nom
            ' The label text is parsed, the réquisition is added, and the sum is written back as
            ' text.
            Label_cout_actuel_marque.Text = CInt(Label_cout_actuel_marque.Text) + accessoire.réquisition
            bouton_supprimer_amélioration_marque.Enabled = True
            Edition_marque()
        End If
    End Sub

    Private Sub Bouton_supprimer_amélioration_marque_Click(sender As Object, e As EventArgs) Handles bouton_supprimer_amélioration_marque.Click
        Choix.liste_choix.Clear()
        ' The button is enabled only when improvements exist, so this split does not run on an
        ' empty label in the normal flow.
        For Each nom As String In Split(Label_améliorations_marque.Text, ", ")
            Choix.liste_choix.Add("accessoire;" & nom)
        Next
        Choix.texte_choix = "Choisir l'amélioration à supprimer"
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Not Choix.effet_choisi.Equals("annuler") Then
            Dim nom As String = StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase)
            Dim reste As List(Of String) = Split(Label_améliorations_marque.Text, ", ").ToList
            ' List.Remove drops the first entry equal to the lowercased name, leaving any
            ' duplicate in place.
            reste.Remove(nom)
            Label_améliorations_marque.Text = String.Join(", ", reste)
            Dim accessoire As Object = Récupère_élément_par_param(W40KCG.liste_accessoires_armes_v3, nom, "nom")
            ' The réquisition is refunded only when the name is still found in the catalogue.
            If accessoire IsNot Nothing Then Label_cout_actuel_marque.Text = CInt(Label_cout_actuel_marque.Text) - accessoire.réquisition
            ' Once the last improvement is gone, the remove button is disabled, which keeps the
            ' empty-label case from the split above.
            bouton_supprimer_amélioration_marque.Enabled = reste.Count > 0
            Edition_marque()
        End If
    End Sub

#End Region

End Class
