''' <summary>
''' Opens the map from the main menu with DW chosen. It checks that the world combo lists every
''' entry of the main window's coordinate list, that choosing the second world fills its name and
''' source boxes, and that this world's circle on the map turns green. The map closes in Finally, so
''' a failed assertion leaves no window behind for the next test.
''' </summary>
Public Class CartesTests

    <Fact>
    Public Sub La_carte_montre_les_mondes_du_jeu_et_les_détails_du_monde_choisi()
        Choisir_jeu("DW")
        Principal().CartographieToolStripMenuItem.PerformClick()
        Dim carte = Principal().MdiChildren.OfType(Of Global.W40KCG.cartes_v3).Single
        Try
            Assert.Equal(Principal().liste_coordonnées.Count, carte.ComboBox_nom_monde.Items.Count)
            Dim monde = Principal().liste_coordonnées(1)
            carte.ComboBox_nom_monde.SelectedValue = monde.ID
            Assert.Equal(StrConv(monde.nom, VbStrConv.ProperCase), carte.TextBox_nom_monde.Text)
            Assert.Equal("Livre de base", carte.TextBox_provenance.Text)
            ' the chosen world's circle turns green
            Dim cercle = carte.carte.Controls.OfType(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer).SelectMany(Function(c) c.Shapes.Cast(Of Microsoft.VisualBasic.PowerPacks.Shape)).Single(Function(s) s.Name = monde.ID)
            Assert.Equal(Color.Green, cercle.BorderColor)
        Finally
            carte.Close()
        End Try
    End Sub

End Class
