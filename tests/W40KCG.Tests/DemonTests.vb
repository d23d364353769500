''' <summary>
''' The demon tool as a user drives it with DH chosen: Outils > Création d'entité démoniaque,
''' a new demon step by step, saved in Data/persos (removed afterwards), chosen again, printed.
''' The Choix dialogs are answered as in ChapitreTests.
''' </summary>
Public Class DemonTests

    ''' <summary>
    ''' The file takes its name from the demon's name in lower case. Tests that save it remove it in
    ''' their Finally block.
    ''' </summary>
    Private Const fichier As String = "Data/persos/test croc.démon_dh"

    Private Shared Function Ouvrir_outil() As outil_création_démon
        Choisir_jeu("DH")
        Dim fenêtre = Principal()
        fenêtre.CréationDentitéDémoniaqueToolStripMenuItem.PerformClick()
        Application.DoEvents()
        ' Of the tool windows open in the main window, the last one is the window just opened.
        Return fenêtre.MdiChildren.OfType(Of outil_création_démon).Last
    End Function

    ''' <summary>New demon of that power, rolled, of allegiance khorne and type "sanguinaire".</summary>
    Private Shared Function Nouveau_démon(puissance As String) As outil_création_démon
        Dim outil = Ouvrir_outil()
        ' The answer is given before the click that asks for the demon's power; the same holds
        ' below for allegiance and type, ahead of the roll and validation.
        ChapitreTests.Répondre(puissance)
        outil.bouton_nouveau_démon.PerformClick()
        outil.bouton_jet_tous.PerformClick()
        ChapitreTests.Répondre("khorne", "sanguinaire")
        outil.bouton_valide_caracs.PerformClick()
        Return outil
    End Function

    Private Shared Function Textes(liste As ListBox) As String()
        ' Items are converted to strings, so that the arrays can be compared with the expected
        ' texts.
        Return liste.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray
    End Function

    <Fact>
    Public Sub Un_démon_créé_est_sauvé_rouvert_et_imprimé()
        Dim outil = Nouveau_démon("démon mineur")
        Try
            outil.TextBox_nom.Text = "test croc"
            ' Focus is moved off the name box, so that whatever the tool does when this box loses
            ' focus runs before the save.
            outil.TextBox_nom.Focus()
            outil.TextBox_description.Focus()
            outil.TabControl1.SelectedIndex = 1
            ' Two minor manifestations are added, one for each answer; the one whose answer is
            ' "griffes" is then removed.
            ChapitreTests.Répondre("01-50")
            outil.bouton_ajout_manifestation_mineure.PerformClick()
            ChapitreTests.Répondre("51-100")
            outil.bouton_ajout_manifestation_mineure.PerformClick()
            Assert.Contains("Assaut acharné", Textes(outil.ListBox_talents))
            ChapitreTests.Répondre("griffes")
            outil.bouton_suppr_manifestation_mineure.PerformClick()
            ' Removing that manifestation also removes the talent it added.
            Assert.DoesNotContain("Assaut acharné", Textes(outil.ListBox_talents))
            ' The type and the CC total are kept from before the save, to be compared after the
            ' demon is reopened.
            Dim type As String = outil.Label_type.Text, total_cc As String = outil.Label_total_cc.Text
            Assert.Equal("Sanguinaire (démon mineur)", type)
            Avec_messages(Sub() outil.bouton_sauver_démon.PerformClick())
            Assert.True(File.Exists(fichier))
            outil.Close()

            outil = Ouvrir_outil()
            ' Single requires exactly one saved demon with this display name, which is capitalised
            ' while the file name is in lower case.
            outil.ComboBox_choix_démon.SelectedItem = outil.ComboBox_choix_démon.Items.Cast(Of liste_associative_clef_valeur).Single(Function(x) x.texte = "Test Croc")
            Assert.Equal("Test croc", outil.TextBox_nom.Text)
            Assert.Equal(type, outil.Label_type.Text)
            Assert.Equal(total_cc, outil.Label_total_cc.Text)
            Assert.Equal("20", outil.Label_allégeance_f.Text)
            ' Only the manifestation that was not removed comes back, and the count of minor
            ' manifestations is 1.
            Assert.Equal({"Aura glaciale (manifestation mineure)"}, Textes(outil.ListBox_manifestations))
            Assert.Equal("1", outil.Label_manifestations_mineures.Text)

            Avec_messages(Sub() outil.bouton_générer_pdf.PerformClick())
            Assert.True(File.Exists("Data/persos/test croc.pdf"))
            ' The PDF is written, and no temporary file is left next to it.
            Assert.False(File.Exists("Data/persos/test croc_temp.pdf"))
        Finally
            outil.Close()
            For Each f In {fichier, "Data/persos/test croc.pdf"}
                ' Each file is deleted only if it exists, since an earlier failure may have
                ' stopped before the save or the print.
                If File.Exists(f) Then File.Delete(f)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Annuler_l_allégeance_ote_ce_qu_elle_a_ajouté_et_rien_de_plus()
        Dim outil = Nouveau_démon("démon majeur")
        ' the major demon already has force surnaturelle 1; khorne raises it to 2
        Assert.Contains("Force surnaturelle (x3)", Textes(outil.ListBox_traits))
        Assert.Contains("Frénésie", Textes(outil.ListBox_talents))
        outil.bouton_annuler_étape.PerformClick()
        Assert.Contains("Force surnaturelle (x2)", Textes(outil.ListBox_traits))
        Assert.DoesNotContain("Frénésie", Textes(outil.ListBox_talents))
        ' Undoing the allegiance clears its CC contribution to 0.
        Assert.Equal("0", outil.Label_allégeance_cc.Text)
        outil.Close()
    End Sub

    <Fact>
    Public Sub Annuler_après_aucune_faiblesse_revient_une_étape_à_la_fois()
        Dim outil = Nouveau_démon("démon mineur")
        outil.TabControl1.SelectedIndex = 1
        ' Manifestations and gifts are validated empty. The answer "aucune" then declares no
        ' weakness, which opens the weapons step.
        outil.bouton_valide_manifestations.PerformClick()
        outil.bouton_valide_dons.PerformClick()
        ChapitreTests.Répondre("aucune")
        outil.bouton_faiblesse.PerformClick()
        Assert.True(outil.GroupBox_armes.Enabled)
        ' weakness, gifts, then manifestations: each undo goes back one step
        outil.bouton_annuler_étape.PerformClick()
        Assert.True(outil.GroupBox_faiblesse.Enabled)
        outil.bouton_annuler_étape.PerformClick()
        Assert.True(outil.GroupBox_dons_dieux.Enabled)
        outil.bouton_annuler_étape.PerformClick()
        Assert.True(outil.GroupBox_manifestations.Enabled)
        ' After three undos the allegiance is still applied, so the undos stop at the
        ' manifestations step.
        Assert.NotEqual("0", outil.Label_allégeance_cc.Text)
        outil.Close()
    End Sub

    <Fact>
    Public Sub Un_démon_dont_une_arme_n_existe_plus_s_affiche_sans_elle()
        Dim outil = Nouveau_démon("démon mineur")
        Try
            outil.TextBox_nom.Text = "test croc"
            outil.TextBox_nom.Focus()
            outil.TextBox_description.Focus()
            Avec_messages(Sub() outil.bouton_sauver_démon.PerformClick())
            outil.Close()
            ' a weapon whose entry was since removed from the lists
            Dim doc As New Xml.XmlDocument
            doc.Load(fichier)
            ' A weapon element with a value that matches no entry of the lists is added under the
            ' root, and the file is saved again.
            Dim armes = doc.CreateElement("armes"), arme = doc.CreateElement("arme")
            arme.SetAttribute("valeur", "01-arme retirée")
            armes.AppendChild(arme)
            doc.DocumentElement.AppendChild(armes)
            doc.Save(fichier)

            outil = Ouvrir_outil()
            outil.ComboBox_choix_démon.SelectedItem = outil.ComboBox_choix_démon.Items.Cast(Of liste_associative_clef_valeur).Single(Function(x) x.texte = "Test Croc")
            Assert.Equal("Test croc", outil.TextBox_nom.Text)
            ' The demon still loads by name, and the weapon that matches nothing is left out of
            ' its list.
            Assert.Empty(Textes(outil.ListBox_armes))
        Finally
            outil.Close()
            If File.Exists(fichier) Then File.Delete(fichier)
        End Try
    End Sub

End Class
