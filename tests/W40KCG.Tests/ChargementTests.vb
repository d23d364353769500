Public Class ChargementTests

    <Fact>
    Public Sub Choisir_un_jeu_remplit_ses_listes_depuis_Data()
        Choisir_jeu("RT")
        Dim fenêtre = Principal()
        Assert.Equal("RT", Global.W40KCG.params.jeu)
        Assert.True(fenêtre.RogueTraderToolStripMenuItem1.Checked)
        Assert.NotEmpty(fenêtre.liste_talents_roguetrader)
        Assert.NotEmpty(fenêtre.liste_traits_roguetrader)
        Assert.Empty(fenêtre.liste_talents_darkheresy)
        Assert.Equal(100, fenêtre.ProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub Recharger_un_jeu_ne_double_pas_ses_listes()
        Choisir_jeu("RT")
        Dim traits As Integer = Principal().liste_traits_roguetrader.Count
        Choisir_jeu("RT")
        Assert.Equal(traits, Principal().liste_traits_roguetrader.Count)
    End Sub

End Class
