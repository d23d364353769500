' Drives the map form. Hovering a coloured label builds a tooltip from the W40KCG rule lists and
' the kept characters. Clicking a circle, choosing a world or choosing a type highlights map
' shapes, and the first two also fill the detail textboxes from W40KCG.liste_coordonnées. Every
' handler shares liste_derniers_clickés, the shapes currently drawn green at width 3. Each handler
' first resets those to red at width 1 and clears the list before adding new ones, so the list
' never holds a shape that is no longer highlighted. mondes_carto turns a shape or world key into
' an index into liste_coordonnées, and the same index names the map container "canvas_" & index.
Option Compare Text

Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form


    'Fonctions

    Private Sub label_voie_MouseHover(sender As Object, e As EventArgs) Handles label_voie.MouseHover
        ' Only labels with a non-transparent background get a tooltip. The sender is used
        ' late-bound, so its backcolor and name are resolved at run time.
        If Not CType(sender.backcolor, Color) = Color.Transparent Then
            Dim chaine_tooltip As String = ""
            ' The label name must be "kind;number", for example "héritage;3", which gives
            ' array_temp(0) = "héritage" and array_temp(1) = "3". The number part must convert
            ' with CInt.
            Dim array_temp() As String = Split(sender.name, ";")
            ' Under Option Compare Text, these Select Case string matches ignore case.
            Select Case array_temp(0)
                Case "monde-origine"
                    For i = 0 To W40KCG.liste_mondes_roguetrader.Count - 1
                        ' Each world entry carries a ';'-separated list of label numbers, so one
                        ' entry can appear under several labels. For example, index "2;5" matches
                        ' labels numbered 2 and 5.
                        Dim array_temp_2() As String = Split(W40KCG.liste_mondes_roguetrader(i).index, ";")
                        For j = 0 To array_temp_2.Count - 1
                            ' Both sides are compared as integers, so "05" and "5" count as the
                            ' same number.
                            If CInt(array_temp_2(j)).Equals(CInt(array_temp(1))) Then
                                chaine_tooltip &= StrConv(W40KCG.liste_mondes_roguetrader(i).nom, VbStrConv.ProperCase) & vbNewLine
                                ' dico_persos_gardés maps a liste_persos index to a flag. Only
                                ' characters flagged True whose monde equals this entry's nom are
                                ' listed, one "nom, carrière" line each in proper case.
                                For l = 0 To dico_persos_gardés.Count - 1
                                    ' Equals is not governed by Option Compare Text, so the world
                                    ' names must match exactly.
                                    If dico_persos_gardés.Values(l).Equals(True) AndAlso liste_persos(dico_persos_gardés.Keys(l)).monde.Equals(W40KCG.liste_mondes_roguetrader(i).nom) Then
                                        chaine_tooltip &= StrConv(liste_persos(dico_persos_gardés.Keys(l)).nom & ", " & liste_persos(dico_persos_gardés.Keys(l)).carrière, VbStrConv.ProperCase) & vbNewLine
                                    End If
                                Next
                                ' A blank line separates one matched entry and its characters from
                                ' the next.
                                chaine_tooltip &= vbNewLine
                            End If
                        Next
                    Next
                ' Same scan as above, but over the heritage list, matching each character's
                ' héritage.
                Case "héritage"
                    For i = 0 To W40KCG.liste_héritages_roguetrader.Count - 1
                        Dim array_temp_2() As String = Split(W40KCG.liste_héritages_roguetrader(i).index, ";")
                        For j = 0 To array_temp_2.Count - 1
                            If CInt(array_temp_2(j)).Equals(CInt(array_temp(1))) Then
                                chaine_tooltip &= StrConv(W40KCG.liste_héritages_roguetrader(i).nom, VbStrConv.ProperCase) & vbNewLine
                                For l = 0 To dico_persos_gardés.Count - 1
                                    If dico_persos_gardés.Values(l).Equals(True) AndAlso liste_persos(dico_persos_gardés.Keys(l)).héritage.Equals(W40KCG.liste_héritages_roguetrader(i).nom) Then
                                        chaine_tooltip &= StrConv(liste_persos(dico_persos_gardés.Keys(l)).nom & ", " & liste_persos(dico_persos_gardés.Keys(l)).carrière, VbStrConv.ProperCase) & vbNewLine
                                    End If
                                Next
                                chaine_tooltip &= vbNewLine
                            End If
                        Next
                    Next
                ' Same scan, over liste_appels_espace_roguetrader and each character's
                ' appel_espace.
                Case "appel_espace"
                    For i = 0 To W40KCG.liste_appels_espace_roguetrader.Count - 1
                        Dim array_temp_2() As String = Split(W40KCG.liste_appels_espace_roguetrader(i).index, ";")
                        For j = 0 To array_temp_2.Count - 1
                            If CInt(array_temp_2(j)).Equals(CInt(array_temp(1))) Then
                                chaine_tooltip &= StrConv(W40KCG.liste_appels_espace_roguetrader(i).nom, VbStrConv.ProperCase) & vbNewLine
                                For l = 0 To dico_persos_gardés.Count - 1
                                    If dico_persos_gardés.Values(l).Equals(True) AndAlso liste_persos(dico_persos_gardés.Keys(l)).appel_espace.Equals(W40KCG.liste_appels_espace_roguetrader(i).nom) Then
                                        chaine_tooltip &= StrConv(liste_persos(dico_persos_gardés.Keys(l)).nom & ", " & liste_persos(dico_persos_gardés.Keys(l)).carrière, VbStrConv.ProperCase) & vbNewLine
                                    End If
                                Next
                                chaine_tooltip &= vbNewLine
                            End If
                        Next
                    Next
                ' Same scan, over liste_épreuves_roguetrader and each character's épreuve.
                Case "épreuves"
                    For i = 0 To W40KCG.liste_épreuves_roguetrader.Count - 1
                        Dim array_temp_2() As String = Split(W40KCG.liste_épreuves_roguetrader(i).index, ";")
                        For j = 0 To array_temp_2.Count - 1
                            If CInt(array_temp_2(j)).Equals(CInt(array_temp(1))) Then
                                chaine_tooltip &= StrConv(W40KCG.liste_épreuves_roguetrader(i).nom, VbStrConv.ProperCase) & vbNewLine
                                For l = 0 To dico_persos_gardés.Count - 1
                                    If dico_persos_gardés.Values(l).Equals(True) AndAlso liste_persos(dico_persos_gardés.Keys(l)).épreuve.Equals(W40KCG.liste_épreuves_roguetrader(i).nom) Then
                                        chaine_tooltip &= StrConv(liste_persos(dico_persos_gardés.Keys(l)).nom & ", " & liste_persos(dico_persos_gardés.Keys(l)).carrière, VbStrConv.ProperCase) & vbNewLine
                                    End If
                                Next
                                chaine_tooltip &= vbNewLine
                            End If
                        Next
                    Next
                ' Same scan, over liste_motivations_roguetrader and each character's motivation.
                Case "motivations"
                    For i = 0 To W40KCG.liste_motivations_roguetrader.Count - 1
                        Dim array_temp_2() As String = Split(W40KCG.liste_motivations_roguetrader(i).index, ";")
                        For j = 0 To array_temp_2.Count - 1
                            If CInt(array_temp_2(j)).Equals(CInt(array_temp(1))) Then
                                chaine_tooltip &= StrConv(W40KCG.liste_motivations_roguetrader(i).nom, VbStrConv.ProperCase) & vbNewLine
                                For l = 0 To dico_persos_gardés.Count - 1
                                    If dico_persos_gardés.Values(l).Equals(True) AndAlso liste_persos(dico_persos_gardés.Keys(l)).motivation.Equals(W40KCG.liste_motivations_roguetrader(i).nom) Then
                                        chaine_tooltip &= StrConv(liste_persos(dico_persos_gardés.Keys(l)).nom & ", " & liste_persos(dico_persos_gardés.Keys(l)).carrière, VbStrConv.ProperCase) & vbNewLine
                                    End If
                                Next
                                chaine_tooltip &= vbNewLine
                            End If
                        Next
                    Next
                Case Else
                    ' An unknown prefix is shown in a message box, and the tooltip below is then
                    ' shown with an empty text.
                    MsgBox(array_temp(0))
            End Select

            ' The tooltip appears 30 pixels right of and below the label's corner and closes after
            ' 4000 ms.
            tooltip_voie.Show(chaine_tooltip, sender, 30, 30, 4000) ' ajouter dans le texte tous les personnages liés à cette voie.
        End If

    End Sub
    Private Sub cercle_mouseclicked(sender As Object, e As EventArgs) Handles cercle.MouseClick

        ' The clicked shape's name is the key; mondes_carto gives its index into
        ' liste_coordonnées.
        Dim choix As Integer = mondes_carto(sender.name)
        textbox_monde.Text = StrConv(W40KCG.liste_coordonnées(choix).nom, VbStrConv.ProperCase)
        ' The provenance code is turned into a display name by Infos_extension with the "nom"
        ' field.
        textbox_provenance.Text = StrConv(Infos_extension(W40KCG.liste_coordonnées(choix).provenance, "nom"), VbStrConv.ProperCase)
        textbox_type.Text = StrConv(W40KCG.liste_coordonnées(choix).type, VbStrConv.ProperCase)
        textbox_sous_secteur.Text = StrConv(W40KCG.liste_coordonnées(choix).sous_secteur, VbStrConv.ProperCase)
        textbox_description.Text = W40KCG.liste_coordonnées(choix).description

        ' Earlier highlights are reset before the clicked shape alone becomes the selection.
        For i = 0 To liste_derniers_clickés.Count - 1
            liste_derniers_clickés.Item(i).BorderColor = Color.Red
            liste_derniers_clickés.Item(i).BorderWidth = 1
        Next
        liste_derniers_clickés.Clear()
        liste_derniers_clickés.Add(sender)
        sender.BorderColor = Color.Green
        sender.BorderWidth = 3

        ' The arrow only marks a world picked from the combobox, so a direct click hides it.
        fleche.Visible = False
    End Sub
    Private Sub combobox_choix_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combobox_choix.SelectedIndexChanged
        ' A selected item "Mon Monde" becomes the key "carte_mon_monde", the same form used by
        ' combobox_type_SelectedIndexChanged.
        Dim choix As String = "carte_" & StrConv(Replace(sender.SelectedItem, " ", "_"), VbStrConv.Lowercase) ' le nom utilisé pour retrouver le bon shapecontainer. J'entre la clef pour avoir la valeur

        Dim index As Integer = mondes_carto(choix)
        textbox_monde.Text = StrConv(W40KCG.liste_coordonnées(index).nom, VbStrConv.ProperCase)
        textbox_provenance.Text = StrConv(Infos_extension(W40KCG.liste_coordonnées(index).provenance, "nom"), VbStrConv.ProperCase)
        textbox_type.Text = StrConv(W40KCG.liste_coordonnées(index).type, VbStrConv.ProperCase)
        textbox_sous_secteur.Text = StrConv(W40KCG.liste_coordonnées(index).sous_secteur, VbStrConv.ProperCase)
        textbox_description.Text = W40KCG.liste_coordonnées(index).description

        ' décolorie le dernier 
        For i = 0 To liste_derniers_clickés.Count - 1
            liste_derniers_clickés.Item(i).BorderColor = Color.Red
            liste_derniers_clickés.Item(i).BorderWidth = 1
        Next

        ' The container is found by name, "canvas_" followed by the index, so the map must hold a
        ' control with that name.
        Dim container_shape As Microsoft.VisualBasic.PowerPacks.ShapeContainer = carte.Controls.Item("canvas_" & index)

        ' The container's first shape is the world's circle. It is reached late-bound, which is
        ' why bordercolor works whatever its case.
        container_shape.Shapes.Cast(Of Object)()(0).bordercolor = Color.Green ' note : comme mon shape n'a pas de nom, c'est lui par défaut.
        container_shape.Shapes.Cast(Of Object)()(0).BorderWidth = 3
        ' The selection is replaced, not extended, so the next reset touches only this circle.
        liste_derniers_clickés.Clear()
        liste_derniers_clickés.Add(container_shape.Shapes.Cast(Of Object)()(0))
        fleche.Visible = False
        ' The arrow is placed at the world's stored coordinates, shifted 16 pixels right of the
        ' point.
        fleche.Top = W40KCG.liste_coordonnées(index).coord_y
        fleche.Left = W40KCG.liste_coordonnées(index).coord_x + 16

        fleche.Visible = True
    End Sub

    ''' <summary>
    ''' A click on the map background, outside the points, only clears the current highlight and
    ''' remembers no selection.
    ''' </summary>
    Private Sub carte_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles carte.MouseClick ' event qui déselectionne un point si on clique sur une autre partie de la carte que les points
        ' décolorie le dernier 
        For i = 0 To liste_derniers_clickés.Count - 1
            liste_derniers_clickés.Item(i).BorderColor = Color.Red
            liste_derniers_clickés.Item(i).BorderWidth = 1
        Next
        ' note : je ne garde pas en mémoire l'ancien clic
        liste_derniers_clickés.Clear()

        If affiche_debug Then
            ' MousePosition is in screen coordinates and is shown here with fixed offsets
            ' subtracted, only when affiche_debug is set.
            MsgBox("Seuelement pendant le debug : " & vbNewLine & "coord_x : " & MousePosition.X - 2 & vbNewLine & "coord_y : " & MousePosition.Y - 48)
        End If
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs) ' c'est sa pour mettre en plein ecran 
        ' While the menu choice is "carte", every resize forces the form back to maximized.
        ' MyBase.OnResize still runs so that Resize handlers fire.
        If W40KCG.choix_menu_liste.Equals("carte") Then
            Me.WindowState = FormWindowState.Maximized
        End If
        MyBase.OnResize(e)
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one can leave several shapes highlighted at once: every
    ''' world of the chosen type.
    ''' </summary>
    Private Sub combobox_type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combobox_type.SelectedIndexChanged
        For i = 0 To liste_derniers_clickés.Count - 1
            liste_derniers_clickés.Item(i).BorderColor = Color.Red
            liste_derniers_clickés.Item(i).BorderWidth = 1
        Next
        liste_derniers_clickés.Clear()
        fleche.Visible = False
        ' The chosen type is lowercased and compared with Equals, so stored types must already be
        ' lowercase to match.
        Dim choix As String = StrConv(sender.SelectedItem, VbStrConv.Lowercase)
        For i = 0 To W40KCG.liste_coordonnées.Count - 1

            If W40KCG.liste_coordonnées(i).type.Equals(choix) Then
                ' The world name is turned into the same "carte_" key that mondes_carto expects,
                ' with spaces becoming underscores.
                Dim choix_temp As String = "carte_" & StrConv(Replace(W40KCG.liste_coordonnées(i).nom, " ", "_"), VbStrConv.Lowercase) ' le nom utilisé pour retrouver le bon shapecontainer. J'entre la clef pour avoir la valeur
                Dim index As Integer = mondes_carto(choix_temp)

                Dim container_shape As Microsoft.VisualBasic.PowerPacks.ShapeContainer = carte.Controls.Item("canvas_" & index)

                container_shape.Shapes.Cast(Of Object)()(0).bordercolor = Color.Green ' note : comme mon shape n'a pas de nom, c'est lui par défaut.
                container_shape.Shapes.Cast(Of Object)()(0).BorderWidth = 3

                ' Every matching shape is kept in the list, so the next reset in any handler turns
                ' all of them back to red.
                liste_derniers_clickés.Add(container_shape.Shapes.Cast(Of Object)()(0))
            End If
        Next
    End Sub

    Private Sub me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub


    Private Sub textbox_f_lostfocus(sender As Object, e As EventArgs) Handles textbox_f.LostFocus
        ' The "arme" fill runs only when liste_arme_arch holds at least one entry.
        If liste_arme_arch.Count > 0 Then
            rempli_textbox_arch("arme")
        End If
    End Sub
    Private Sub textbox_ag_lostfocus(sender As Object, e As EventArgs) Handles textbox_ag.LostFocus
        ' Leaving textbox_ag recomputes through recalcul_deplacement_arch with no further check.
        recalcul_deplacement_arch()
    End Sub

End Class
