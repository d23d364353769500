''' <summary>
''' The BC sheet as a new user drives it: new character, choices, save, open again, PDF.
''' The dialogs (Choix, message boxes) are answered by a timer while they are open.
''' </summary>
Public Class BCTests

    Private Shared réponses As New Queue(Of String)
    Private Shared WithEvents minuteur As New Timer With {.Interval = 30}

    ''' <summary>Queues the answers of the next Choix dialogs: text the option starts with.</summary>
    Private Shared Sub Répondre(ParamArray textes() As String)
        For Each texte In textes
            réponses.Enqueue(texte)
        Next
        minuteur.Start()
    End Sub

    Private Shared Sub Minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        For Each fenêtre As Form In Application.OpenForms.Cast(Of Form).ToList
            If fenêtre.GetType.Name.Contains("MessageBox") Then fenêtre.Close()
        Next
        Dim choix = Global.W40KCG.My.MyProject.Forms.Choix
        If choix.Visible AndAlso réponses.Count > 0 Then
            Dim texte As String = réponses.Dequeue()
            For Each élément In choix.ListBox_choix.Items
                If CStr(élément).StartsWith(texte, StringComparison.OrdinalIgnoreCase) Then
                    choix.ListBox_choix.SelectedItem = élément
                    Exit For
                End If
            Next
            choix.bouton_valide_choix.PerformClick()
        End If
    End Sub

    Private Shared Function Nouveau_perso() As Global.W40KCG.BC_perso
        Choisir_jeu("BC")
        Dim fenêtre = Principal()
        fenêtre.nom_perso_ouvert = ""
        Répondre("humain")
        Dim fiche = Global.W40KCG.My.MyProject.Forms.BC_perso
        fiche.MdiParent = fenêtre
        fiche.Show()
        Application.DoEvents()
        Return fiche
    End Function

    <Fact>
    Public Sub Nouveau_perso_ouvre_la_fiche_humaine()
        Dim fiche = Nouveau_perso()
        Assert.Equal("humain", fiche.perso_bc.origine)
        Assert.Equal(1000, fiche.perso_bc.xp_total)
        fiche.Dispose()
        minuteur.Stop()
    End Sub

End Class
