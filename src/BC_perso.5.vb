' Manages the weapon and armour grids of the character form by editing the loaded character
' perso_bc. Cell clicks and add buttons fill the shared Choix dialog with "kind;name[;id]"
' entries, preset its result to "annuler" and show it modally. A result other than "annuler" is
' split on ";" and applied to the weapon or armour object, which stores accessories, attributes,
' flaws and upgrade ids as "/"-separated strings. Cell edits write the typed values back, and
' Traitement_de_réaffichage_et_de_recalcul rebuilds the display after a change. Option Compare
' Text makes = string tests case-insensitive, including the Select Case column-name tests.
Option Compare Text

Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

#Region "Gestion des armements"

    ''' <summary>
    ''' Dispatches on the clicked column in two passes: the first pass builds the choice list for
    ''' that column, and the second applies the picked entry after the modal dialog closes.
    ''' </summary>
    Private Sub DataGridView_armes_CellClick(sender As Object, e As EventArgs) Handles DataGridView_armes.CellClick
        Dim index_arme As Integer = Me.DataGridView_armes.CurrentCell.RowIndex
        ' The row is matched to a weapon by comparing its hidden "index_arme" cell with each
        ' weapon's "index" value, so sorting the grid does not change which weapon is edited.
        Dim arme As Object = Récupère_élément_par_param(perso_bc.armes, CStr(Me.DataGridView_armes.Rows(index_arme).Cells("index_arme").Value), "index")
        If arme IsNot Nothing Then
            Choix.liste_choix.Clear()
            Select Case Me.DataGridView_armes.Columns.Item(Me.DataGridView_armes.CurrentCell.ColumnIndex).Name
                Case Is = ("ajout_accessoire_arme")
                    For Each access_arme In W40KCG.liste_accessoires_armes_v3
                        ' The test is a substring check on the whole "/"-joined string, so an
                        ' accessory is hidden whenever its name appears anywhere in the current
                        ' accessories.
                        If Not arme.accessoires.contains(access_arme.nom) Then
                            Choix.liste_choix.Add("accessoire;" & access_arme.nom)
                        End If
                    Next
                    Choix.texte_choix = "Choisir l'accessoire à ajouter"
                Case Is = ("suppr_accessoire_arme")
                    ' With no accessories there is nothing to remove, so the handler exits before
                    ' the dialog opens and without a refresh.
                    If Not (arme.accessoires.Equals("")) Then

                        Dim liste_accessoires() As String = Split(CStr(arme.accessoires), "/")
                        For i = 0 To liste_accessoires.Count - 1
                            Choix.liste_choix.Add("accessoire;" & liste_accessoires(i))
                        Next
                        Choix.texte_choix = "Choisir l'accessoire à supprimer"
                    Else
                        Exit Sub
                    End If
                Case Is = ("ajout_attribut_arme")
                    For Each attribut_arme In W40KCG.liste_attributs_armes_v3
                        If Not arme.attributs.contains(attribut_arme.nom) Then
                            ' For an attribute whose name ends in " (x)", the existing value is
                            ' ignored when checking, so "name (x)" is not offered again once, for
                            ' example, "name (4)" is already present.
                            If attribut_arme.nom.Contains("(x)") Then
                                Dim attribut_sans_valeur As String = Replace(attribut_arme.nom, " (x)", "")
                                If Not arme.attributs.contains(attribut_sans_valeur) Then
                                    Choix.liste_choix.Add("attribut;" & attribut_arme.nom)
                                End If
                            Else
                                Choix.liste_choix.Add("attribut;" & attribut_arme.nom)
                            End If
                        End If
                    Next
                    Choix.texte_choix = "Choisir l'attribut à ajouter"
                Case Is = ("suppr_attribut_arme")
                    If Not (arme.attributs.Equals("")) Then
                        Dim liste_attributs() As String = Split(CStr(arme.attributs), "/")
                        For i = 0 To liste_attributs.Count - 1
                            Choix.liste_choix.Add("attribut;" & liste_attributs(i))
                        Next
                        Choix.texte_choix = "Choisir l'attribut à supprimer"
                    Else
                        Exit Sub
                    End If
                Case Is = ("ajout_defaut_arme")
                    ' A weapon holds at most one flaw, so the flaw list is offered only while
                    ' défaut is empty.
                    If arme.défaut.Equals("") Then
                        For Each défaut_arme In W40KCG.liste_defauts_armes_blackcrusade
                            ' The id is carried as a third field, but only the name in the second
                            ' field is stored later.
                            Choix.liste_choix.Add("texte;" & défaut_arme.nom & ";" & défaut_arme.id)
                        Next
                        Choix.texte_choix = "Choisir le défaut à ajouter"
                    Else
                        MsgBox("Une arme ne peut possèder qu'un seul défaut !")
                        Exit Sub
                    End If
                Case Is = ("suppr_defaut_arme")
                    If Not (arme.défaut.Equals("")) Then
                        Dim liste_défauts() As String = Split(CStr(arme.défaut), "/")
                        For i = 0 To liste_défauts.Count - 1
                            Choix.liste_choix.Add("texte;" & liste_défauts(i))
                        Next
                        Choix.texte_choix = "Choisir le défaut à supprimer"
                    Else
                        Exit Sub
                    End If
                Case Is = ("supprimer_arme")
                    ' Deleting a weapon needs no dialog, so the handler refreshes and leaves
                    ' straight away.
                    perso_bc.armes.Remove(arme)
                    Traitement_de_réaffichage_et_de_recalcul()
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            If Choix.liste_choix.Count > 0 Then
                ' The dialog's result is preset to "annuler", so a result still equal to it after
                ' the dialog closes counts as a cancel.
                Choix.effet_choisi = "annuler"
                Choix.ShowDialog()
                If Not (Choix.effet_choisi.Equals("annuler")) Then
                    Dim parti() As String = Split(Choix.effet_choisi, ";")
                    ' The column is read again after the dialog; the dialog is modal, so the
                    ' current cell is still the one that opened it.
                    Select Case Me.DataGridView_armes.Columns.Item(Me.DataGridView_armes.CurrentCell.ColumnIndex).Name
                        Case Is = ("ajout_accessoire_arme")
                            ' The "/" separator is added only when the list is not empty. For
                            ' example, "" plus "x" gives "x", and "x" plus "y" gives "x/y".
                            If Not (arme.accessoires.Equals("")) Then arme.accessoires &= "/"
                            arme.accessoires &= StrConv(parti(1), VbStrConv.Lowercase)
                        Case Is = ("suppr_accessoire_arme")
                            ' The list is split on "/" and only the item that matches exactly is removed.
                            ' For example, removing "b" from "a/b/c" gives "a/c", and removing "a"
                            ' from "a/b" gives "b".
                            arme.accessoires = Retire_element_liste(arme.accessoires, StrConv(parti(1), VbStrConv.Lowercase))
                        Case Is = ("ajout_attribut_arme")
                            Dim nom_attribut_a_ajouter As String = StrConv(parti(1), VbStrConv.Lowercase)
                            ' A "(x)" attribute needs a value, so a second dialog offers 1 to 10
                            ' and its pick replaces "(x)". For example, "name (x)" with 3 becomes
                            ' "name (3)".
                            If StrConv(parti(1), VbStrConv.Lowercase).Contains("(x)") Then
                                Choix.liste_choix.Clear()
                                For i = 1 To 10
                                    Choix.liste_choix.Add("nb_au_choix;" & CStr(i))
                                Next
                                Choix.texte_choix = "choisir la valeur de l'attribut " & nom_attribut_a_ajouter
                                Choix.ShowDialog()
                                Dim parti2() As String = Split(Choix.effet_choisi, ";")
                                nom_attribut_a_ajouter = Replace(nom_attribut_a_ajouter, "(x)", "(" & parti2(1) & ")")
                            End If
                            If Not (arme.attributs.Equals("")) Then
                                arme.attributs &= "/"
                            End If
                            arme.attributs &= nom_attribut_a_ajouter
                        Case Is = ("suppr_attribut_arme")
                            ' Uses the same removal as accessories.
                            arme.attributs = Retire_element_liste(arme.attributs, StrConv(parti(1), VbStrConv.Lowercase))
                        Case Is = ("ajout_defaut_arme")
                            If Not (arme.défaut.Equals("")) Then arme.défaut &= "/"
                            arme.défaut &= StrConv(parti(1), VbStrConv.Lowercase)
                        Case Is = ("suppr_defaut_arme")
                            ' Uses the same removal as accessories.
                            arme.défaut = Retire_element_liste(arme.défaut, StrConv(parti(1), VbStrConv.Lowercase))
                    End Select
                Else
                    Exit Sub
                End If
            Else
                MsgBox("Il n'y a rien à choisir !")
            End If
        Else
            MsgBox(String.Format("Impossible de récupérer l'arme d'index {0}", Me.DataGridView_armes.Rows(index_arme).Cells("index").Value))
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Three buttons share this handler. The demon button lists only demon weapons; the melee
    ''' button lists non-demon weapons whose genre is "corps à corps"; the ranged button lists every
    ''' other non-demon weapon.
    ''' </summary>
    Private Sub Bouton_ajout_arme_Click(sender As Object, e As EventArgs) Handles bouton_ajout_arme_cac.Click, bouton_ajout_arme_distance.Click, bouton_ajout_arme_démon.Click
        Choix.liste_choix.Clear()
        Choix.effet_choisi = "annuler"
        For Each arme In W40KCG.liste_armes_blackcrusade
            ' les armes démons ont leur propre bouton, les autres sont séparées par genre
            If sender Is bouton_ajout_arme_démon Then
                If arme.arme_démon Then Choix.liste_choix.Add("texte;" & arme.nom)
            ElseIf Not arme.arme_démon And (arme.genre.Equals("corps à corps") = (sender Is bouton_ajout_arme_cac)) Then
                Choix.liste_choix.Add("texte;" & arme.nom)
            End If
        Next
        Choix.texte_choix = "Choisir une arme à ajouter"
        Choix.ShowDialog()
        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim parti() As String = Split(Choix.effet_choisi, ";")
            ' The chosen name is lowercased before it is added, and every new weapon is given the
            ' quality "moyenne".
            Ajout_arme_v3(perso_bc, StrConv(parti(1), VbStrConv.Lowercase), "moyenne")
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armes_CellEndEdit(sender As Object, e As EventArgs) Handles DataGridView_armes.CellEndEdit
        Dim index_dgv As Integer = DataGridView_armes.CurrentCell.RowIndex
        ' The lookup uses the same hidden index cell as the click handler.
        Dim arme_modif As Object = Récupère_élément_par_param(perso_bc.armes, CStr(DataGridView_armes.Rows(index_dgv).Cells("index_arme").Value), "index")
        If Not arme_modif Is Nothing Then
            Dim valeur As String = CStr(DataGridView_armes.CurrentCell.Value)
            Select Case DataGridView_armes.Columns(DataGridView_armes.CurrentCell.ColumnIndex).Name
                Case "nom_arme"
                    ' A rename goes through Modif_nom_arme with the weapon's index, while the
                    ' other columns are written straight onto the object.
                    Modif_nom_arme(perso_bc, arme_modif.index, valeur)
                Case "description_arme"
                    arme_modif.description_perso = valeur
                Case "qualité_arme"
                    ' Quality is stored in lowercase; description and flaw are kept exactly as
                    ' typed.
                    arme_modif.qualité = StrConv(valeur, VbStrConv.Lowercase)
                Case "defaut_arme"
                    arme_modif.défaut = valeur
            End Select
        Else
            MsgBox(String.Format("Impossible de récupérer l'arme d'index {0}", DataGridView_armes.Rows(index_dgv).Cells("index_arme").Value))
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' List.Remove drops only the first exact, case-sensitive match, so the string comes back
    ''' unchanged when the element is absent. An empty string splits to one empty item and joins
    ''' back to "".
    ''' </summary>
    Private Function Retire_element_liste(liste As String, element As String) As String
        Dim elements As New System.Collections.Generic.List(Of String)(Split(liste, "/"))
        elements.Remove(element)
        Return Join(elements.ToArray(), "/")
    End Function

#End Region

#Region "Gestion des armures"

    ''' <summary>
    ''' Every armour is offered, and the chosen one is added under its lowercased name with the
    ''' quality "moyenne".
    ''' </summary>
    Private Sub Bouton_ajouter_armure_Click(sender As Object, e As EventArgs) Handles bouton_ajouter_armure.Click
        Choix.liste_choix.Clear()
        Choix.effet_choisi = "annuler"
        For Each armure In W40KCG.liste_armures_blackcrusade
            Choix.liste_choix.Add("texte;" & armure.nom)
        Next
        Choix.texte_choix = "Choisir une armure à ajouter"
        Choix.ShowDialog()
        If Not (Choix.effet_choisi.Equals("annuler")) Then
            Dim parti() As String = Split(Choix.effet_choisi, ";")
            Ajout_armure_v3(perso_bc, StrConv(parti(1), VbStrConv.Lowercase), "moyenne")
        End If
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    ''' <summary>
    ''' Les boutons de la grille des armures : améliorations, systèmes auxiliaires, personnalisations,
    ''' suppression, et la case "portée" qui bascule le port de l'armure.
    ''' </summary>
    Private Sub DataGridView_armures_CellClick(sender As Object, e As EventArgs) Handles DataGridView_armures.CellClick
        ' The click may leave no current cell, and the handler returns before reading a row.
        If DataGridView_armures.CurrentCell Is Nothing Then Exit Sub
        Dim index_dgv As Integer = DataGridView_armures.CurrentCell.RowIndex
        Dim armure As Object = Récupère_élément_par_param(perso_bc.armures, CStr(DataGridView_armures.Rows(index_dgv).Cells("index_armure").Value), "index")
        If armure Is Nothing Then Exit Sub
        Select Case DataGridView_armures.Columns(DataGridView_armures.CurrentCell.ColumnIndex).Name
            Case "ajout_amel_armure", "suppr_amel_armure"
                ' The add and remove columns share one branch, and this flag selects which
                ' direction applies.
                Dim ajout As Boolean = DataGridView_armures.Columns(DataGridView_armures.CurrentCell.ColumnIndex).Name.Equals("ajout_amel_armure")
                ' The upgrade ids are edited as a list and joined again with "/" at the end.
                Dim ids As New List(Of String)(Split(armure.id_améliorations, "/"))
                Choix.liste_choix.Clear()
                For Each amel In W40KCG.liste_améliorations_armure_blackcrusade
                    ' seules les améliorations utilisables avec le type de l'armure sont proposées
                    If ids.Contains(amel.id) <> ajout And (Not ajout Or amel.utilisable_avec.Equals("toutes") Or amel.utilisable_avec.Contains(armure.type)) Then Choix.liste_choix.Add("texte;" & amel.nom & ";" & amel.id)
                Next
                ' An empty list ends the click with a message and no refresh.
                If Choix.liste_choix.Count.Equals(0) Then
                    MsgBox("Il n'y a rien à choisir !")
                    Exit Sub
                End If
                Choix.texte_choix = If(ajout, "Choisir l'amélioration à ajouter", "Choisir l'amélioration à supprimer")
                Choix.effet_choisi = "annuler"
                Choix.ShowDialog()
                If Choix.effet_choisi.Equals("annuler") Then Exit Sub
                ' The whole result is lowercased, then the third ";" field, the upgrade id, is
                ' taken.
                Dim id As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(2)
                ' Splitting an empty id string gives one empty item; it is dropped so the first
                ' added id is not joined after a stray "/". For example, "" plus id 7 gives "7",
                ' not "/7".
                ids.Remove("")
                If ajout Then ids.Add(id) Else ids.Remove(id)
                armure.id_améliorations = Join(ids.ToArray, "/")
            Case "ajout_sys_aux_armure"
                Ajoute_element_armure("au choix", "systèmes auxiliaires", armure)
            Case "suppr_sys_aux_armure"
                Ote_element_armure("au choix", "systèmes auxiliaires", armure)
            Case "ajout_person_armure"
                Ajoute_element_armure("au choix", "personnalisation", armure)
            Case "suppr_armure"
                perso_bc.armures.Remove(armure)
            Case "armure_portée"
                ' The "portée" cell toggles whether the armour is worn each time it is clicked.
                armure.armure_portée = Not armure.armure_portée
            Case Else
                ' Clicks on other columns change nothing, so the handler exits without a refresh.
                Exit Sub
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

    Private Sub DataGridView_armures_CellEndEdit(sender As Object, e As EventArgs) Handles DataGridView_armures.CellEndEdit
        Dim index_dgv As Integer = DataGridView_armures.CurrentCell.RowIndex
        ' The raw index cell value is passed unchanged; Modif_propriété_armure is given the
        ' property name to set.
        Dim index_armure = DataGridView_armures.Rows(index_dgv).Cells("index_armure").Value
        Dim valeur As String = CStr(DataGridView_armures.CurrentCell.Value)
        Select Case DataGridView_armures.Columns(DataGridView_armures.CurrentCell.ColumnIndex).Name
            Case "nom_armure"
                Modif_propriété_armure(perso_bc, index_armure, "nom", valeur)
            Case "qualité_armure"
                ' Armour quality is lowercased like weapon quality, while the name and description
                ' are kept as typed.
                Modif_propriété_armure(perso_bc, index_armure, "qualité", StrConv(valeur, VbStrConv.Lowercase))
            Case "description_armure"
                Modif_propriété_armure(perso_bc, index_armure, "description_perso", valeur)
        End Select
        Traitement_de_réaffichage_et_de_recalcul()
    End Sub

#End Region


End Class
