''' <summary>
''' The chapter tool as a user drives it with DW chosen: Outils > Création de chapitre, choose,
''' create, copy, save into Data/DW/50 - perso.xml (restored afterwards). The Choix dialogs are
''' answered by a timer while they are open.
''' </summary>
Public Class ChapitreTests

    ''' <summary>
    ''' Both the chapter saves and Lire use this file; Sur_fichier_restauré puts its bytes back
    ''' after each test.
    ''' </summary>
    Private Const fichier As String = "Data/DW/50 - perso.xml"
    Private Shared réponses As New Queue(Of String)
    ''' <summary>
    ''' For each text-mode dialog answered, records whether its confirm button was enabled before
    ''' the text was typed.
    ''' </summary>
    Private Shared valider_vide As New List(Of Boolean)
    Private Shared WithEvents minuteur As New Timer With {.Interval = 30}

    ''' <summary>Answers of the next dialogs: start of the option to pick, or text to type.</summary>
    Friend Shared Sub Répondre(ParamArray textes() As String)
        For Each texte In textes
            réponses.Enqueue(texte)
        Next
        minuteur.Start()
    End Sub

    Private Shared Sub Minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        Dim choix = Global.W40KCG.My.MyProject.Forms.Choix
        ' Nothing happens until Choix is visible and an answer waits.
        If Not choix.Visible OrElse réponses.Count = 0 Then Return
        Dim texte As String = réponses.Dequeue()
        ' The visible control decides the mode: pick from the list, or type the text.
        If choix.ListBox_choix.Visible Then
            For Each élément In choix.ListBox_choix.Items
                ' Without Exit For, the last matching option is selected, unlike BCTests where the
                ' first one wins.
                If CStr(élément).StartsWith(texte, StringComparison.OrdinalIgnoreCase) Then choix.ListBox_choix.SelectedItem = élément
            Next
        Else
            valider_vide.Add(choix.bouton_valide_choix.Enabled)
            choix.TextBox_texte_choix.Text = texte
        End If
        ' The timer stops itself after the last answer, so it does not keep polling between steps.
        If réponses.Count = 0 Then minuteur.Stop()
        choix.bouton_valide_choix.PerformClick()
    End Sub

    Private Shared Function Ouvrir_outil() As outils_chapitre
        Choisir_jeu("DW")
        Dim fenêtre = Principal()
        fenêtre.CréationDeChapitreToolStripMenuItem.PerformClick()
        Application.DoEvents()
        ' Last takes the newest tool window if several are open.
        Return fenêtre.MdiChildren.OfType(Of outils_chapitre).Last
    End Function

    Private Shared Sub Sur_fichier_restauré(action As Action)
        Principal()
        ' The bytes are read before the action, and the Finally block restores them even when an
        ' assertion fails. DW is then loaded again so the lists lose the test's chapter.
        Dim original As Byte() = File.ReadAllBytes(fichier)
        Try
            action()
        Finally
            minuteur.Stop()
            réponses.Clear()
            File.WriteAllBytes(fichier, original)
            Choisir_jeu("DW")
        End Try
    End Sub

    Private Shared Function Lire(chemin As String) As String
        Dim doc As New Xml.XmlDocument
        doc.Load(fichier)
        ' Lire always loads the constant file; chemin is an XPath. SelectSingleNode returns the
        ' first match, and a missing node throws here.
        Return doc.SelectSingleNode(chemin).Value
    End Function

    <Fact>
    Public Sub Choisir_un_chapitre_affiche_ses_détails()
        Dim outil = Ouvrir_outil()
        Assert.Equal(Principal().liste_chapitres_deathwatch.Count, outil.ComboBox_choix_chapitre.Items.Count)
        Assert.False(outil.GroupBox_nom_chapitre.Visible)

        outil.ComboBox_choix_chapitre.SelectedValue = "01-chapitre01"
        Assert.True(outil.GroupBox_nom_chapitre.Visible)
        Assert.Equal("Lions De Cendre", outil.Label_nom_chapitre.Text)
        ' The effect ids are sorted, so their order in the list does not matter.
        Assert.Equal({"car;f;+5", "comp;intimidation;1"}, outil.ListBox_effets.Items.Cast(Of liste_associative_clef_valeur).Select(Function(x) x.id).OrderBy(Function(x) x))
        Assert.Equal(2, outil.ListBox_passés.Items.Count)
        Assert.Equal(1, outil.ListBox_améliorations_chapitre.Items.Count)
        Assert.NotEqual("", outil.Label_malediction_primarque_effet1.Text)
        ' read mode: a chapter of the base book cannot be changed
        Assert.False(outil.bouton_modifier_nom_chapitre.Enabled)
        Assert.False(outil.bouton_edit_chapitre.Enabled)
        outil.Close()
    End Sub

    <Fact>
    Public Sub Un_nouveau_chapitre_est_enregistré_et_rechargé()
        Sur_fichier_restauré(
            Sub()
                Dim outil = Ouvrir_outil()
                outil.bouton_nouveau_chapitre.PerformClick()
                ' Emptied just before the name dialog, so only that dialog's entry is recorded.
                valider_vide.Clear()
                Répondre("faucons de braise")
                outil.bouton_modifier_nom_chapitre.PerformClick()
                ' the name dialog opens empty and refuses to be confirmed so
                Assert.Equal({False}, valider_vide)
                Répondre("lions de cendre")
                outil.bouton_progéniteur.PerformClick()
                Répondre("34")
                outil.bouton_fondation.PerformClick()
                ' One button opens two dialogs in turn, and each takes one answer.
                Répondre("monde-ruche", "le chapitre gouverne")
                outil.bouton_monde_natal_environnement_et_relations.PerformClick()
                Répondre("agilité")
                outil.bouton_choix_caracs.PerformClick()
                Assert.Equal("Lions De Cendre", outil.Label_progeniteur.Text)
                Avec_messages(Sub() outil.bouton_sauver_chapitre.PerformClick())
                outil.Close()

                ' The first chapitre element of the personal file must carry the new name.
                Assert.Equal("faucons de braise", Lire("//chapitres/chapitre/@nom"))
                Choisir_jeu("DW")
                Dim chapitre = Principal().liste_chapitres_deathwatch.Single(Function(c) c.nom = "faucons de braise")
                Assert.Equal("lions de cendre", chapitre.progeniteur)
                ' Choosing "agilité" gives the effect "car;ag;+5".
                Assert.Equal("car;ag;+5", chapitre.effet)
                Assert.Equal("dw50", chapitre.provenance)
                ' it forbids no speciality: a new character's sheet lists it with the others
                Principal().NouveauPersoToolStripMenuItem.PerformClick()
                ' The items are sorted before comparing, so only the set of chapters matters.
                Assert.Equal({"Faucons De Braise", "Gardiens D'acier", "Lions De Cendre"}, Global.W40KCG.My.MyProject.Forms.DW_perso.ComboBox_chapitre.Items.Cast(Of String).OrderBy(Function(c) c))
                Avec(Sub() Principal().FermerPersoToolStripMenuItem.PerformClick(), Non)
            End Sub)
    End Sub

    <Fact>
    Public Sub Une_copie_reprend_le_chapitre_et_ses_améliorations_sous_son_nom()
        Sur_fichier_restauré(
            Sub()
                Dim outil = Ouvrir_outil()
                outil.ComboBox_choix_chapitre.SelectedValue = "01-chapitre02"
                Répondre("gardiens de cuivre")
                outil.bouton_copie_chapitre.PerformClick()
                Assert.Equal("Gardiens De Cuivre", outil.Label_nom_chapitre.Text)
                Avec_messages(Sub() outil.bouton_sauver_chapitre.PerformClick())
                outil.Close()

                Dim fenêtre = Principal()
                Dim copie = fenêtre.liste_chapitres_deathwatch.Single(Function(c) c.nom = "gardiens de cuivre")
                Dim original = fenêtre.liste_chapitres_deathwatch.Single(Function(c) c.id = "01-chapitre02")
                ' The copy gets its own id but keeps the original's effect and progenitor.
                Assert.NotEqual(original.id, copie.id)
                Assert.Equal(original.effet, copie.effet)
                Assert.Equal("lions de cendre", copie.progeniteur)
                ' the copied upgrade is a new one; the original keeps its chapter
                Assert.Equal("gardiens de cuivre", Lire("//améliorations/amélioration/@souscatégorie"))
                Assert.Equal("gardiens d'acier", fenêtre.liste_améliorations_deathwatch.Single(Function(a) a.id = "01-amel06").souscatégorie)
            End Sub)
    End Sub

End Class
