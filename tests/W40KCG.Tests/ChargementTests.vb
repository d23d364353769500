''' <summary>
''' Checks loading a game from the Data folder through Choisir_jeu. Choosing RT fills only the RT
''' lists, checks its menu item and leaves the progress bar at 100; choosing it twice keeps the
''' trait count. An XML comment inserted before a weapon entry must raise no message and must not
''' stop that weapon from loading; the altered file is restored byte for byte, then RT is loaded
''' again.
''' </summary>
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

    <Fact>
    Public Sub Un_commentaire_entre_deux_entrées_ne_coupe_pas_le_chargement()
        Principal()
        Dim fichier As String = "Data/RT/02 - dans la tempête.xml"
        Dim avant As Byte() = File.ReadAllBytes(fichier)
        File.WriteAllText(fichier, Replace(File.ReadAllText(fichier), "    <arme id=""02-arme02""", "    <!-- armes de corps à corps -->" & vbLf & "    <arme id=""02-arme02"""))
        Try
            Assert.Empty(Avec_messages(Sub() Choisir_jeu("RT")))
            Assert.Contains(Principal().liste_armes_roguetrader, Function(a) a.id = "02-arme02")
        Finally
            File.WriteAllBytes(fichier, avant)
            Choisir_jeu("RT")
        End Try
    End Sub

End Class
