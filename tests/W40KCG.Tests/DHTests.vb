Imports W40KCG

''' <summary>
''' The DH sheet (DH_perso_v3) as the main window opens it: new character, choices through its
''' own controls, save, close, reopen from the list of characters, PDF sheets, undo.
''' </summary>
Public Class DHTests

    ''' <summary>
    ''' Rouvrir finds the saved character by an id equal to this relative path; Nettoyer deletes
    ''' every file starting with "essai dh".
    ''' </summary>
    Private Const fichier As String = "Data/persos/essai dh.dh"

    Private Function Nouvelle_fiche() As DH_perso_v3
        If Not Global.W40KCG.params.jeu.Equals("DH") Then Choisir_jeu("DH")
        ' The Close menu item is enabled while a sheet is open, so a sheet left open by an earlier
        ' test is closed first.
        If Principal().FermerPersoToolStripMenuItem.Enabled Then Fermer()
        Principal().NouveauPersoToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Global.W40KCG.My.MyProject.Forms.DH_perso_v3
    End Function

    ''' <summary>Closes the open sheet through the main menu, without saving it.</summary>
    Private Sub Fermer()
        ' "No" declines the save question that closing raises.
        Avec_réponse(DialogResult.No, Sub() Principal().FermerPersoToolStripMenuItem.PerformClick())
        Application.DoEvents()
    End Sub

    ''' <summary>Runs an action answering each message box it shows with the button given.</summary>
    Private Sub Avec_réponse(ByVal réponse As DialogResult, ByVal action As Action)
        ' A private 50 ms timer: at each tick, every message box open receives the given result
        ' and is closed. The Finally block stops it even when the action throws.
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       ' Boxes are matched by the exact type name
                                       ' "MessageBoxForm". The list is copied because closing
                                       ' changes OpenForms.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(b) b.GetType.Name = "MessageBoxForm").ToList
                                           ' DialogResult is set before Close, so the pending
                                           ' MessageBox.Show call returns this answer.
                                           f.DialogResult = réponse
                                           f.Close()
                                       Next
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Stop()
        End Try
    End Sub

    Private Function Perso(ByVal fiche As DH_perso_v3) As personnage_darkheresy
        ' perso_dh is a non-public field, so reflection reads it.
        Return GetType(DH_perso_v3).GetField("perso_dh", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fiche)
    End Function

    ''' <summary>Raises a control's event the way a click or a double-click does (the control may sit on a tab not shown).</summary>
    Private Sub Déclenche(ByVal contrôle As Control, Optional ByVal évènement As String = "OnClick")
        ' Invoking the protected On... method raises the event directly, without needing the
        ' control to be visible; évènement names that method, e.g. "OnDoubleClick".
        GetType(Control).GetMethod(évènement, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(contrôle, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs an action that opens the choice dialog, taking each time the entry that contains the text given.</summary>
    Private Sub Avec_choix(ByVal texte As String, ByVal action As Action)
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       ' Takes the first visible Choix form; when none is open
                                       ' yet, the tick does nothing.
                                       Dim choix = Application.OpenForms.OfType(Of Choix).FirstOrDefault(Function(f) f.Visible)
                                       If choix Is Nothing Then Exit Sub
                                       ' Matching uses Contains on the lower-cased item, so texte
                                       ' must be lower case. First throws inside the tick when
                                       ' nothing matches.
                                       choix.ListBox_choix.SelectedItem = choix.ListBox_choix.Items.Cast(Of String).First(Function(i) i.ToLower.Contains(texte))
                                       choix.bouton_valide_choix.PerformClick()
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Stop()
        End Try
    End Sub

    Private Sub Monde_et_carrière(ByVal fiche As DH_perso_v3)
        Dim messages = Avec_messages(Sub()
                                         fiche.ComboBox_monde_origine.SelectedItem = "Monde-Ruche"
                                         Déclenche(fiche.bouton_valide_monde_origine)
                                         fiche.ComboBox_carriere.SelectedItem = "Garde Impérial"
                                         Déclenche(fiche.bouton_valide_carriere)
                                     End Sub)
        ' No message may appear while the origin world and the career are confirmed.
        Assert.Empty(messages)
    End Sub

    ''' <summary>Contents of the form XObjects a page draws (the flattened fields), nested ones included.</summary>
    Private Sub Textes_pdf(ByVal ressources As iTextSharp.text.pdf.PdfDictionary, ByVal texte As Text.StringBuilder)
        ' A page or stream without resources or XObjects adds nothing.
        Dim objets = ressources?.GetAsDict(iTextSharp.text.pdf.PdfName.Xobject)
        If objets Is Nothing Then Exit Sub
        For Each nom In objets.Keys
            ' Each entry is resolved from its reference to its stream; the cast expects every
            ' XObject to be a stream.
            Dim flux = CType(iTextSharp.text.pdf.PdfReader.GetPdfObject(objets.Get(nom)), iTextSharp.text.pdf.PrStream)
            ' ISO-8859-1 maps each byte to one character, so literal strings such as "(Essai Dh)"
            ' come through unchanged for Contains.
            texte.Append(Text.Encoding.GetEncoding("ISO-8859-1").GetString(iTextSharp.text.pdf.PdfReader.GetStreamBytes(flux)))
            ' The recursion follows XObjects drawn by other XObjects, at any depth.
            Textes_pdf(flux.GetAsDict(iTextSharp.text.pdf.PdfName.Resources), texte)
        Next
    End Sub

    ''' <summary>Opens the saved character through the main menu's list of characters.</summary>
    Private Function Rouvrir() As DH_perso_v3
        Principal().OuvrirPersoToolStripMenuItem.PerformClick()
        Dim liste = Application.OpenForms.OfType(Of liste_persos_v3).First()
        liste.Listbox_objets.SelectedItem = liste.Listbox_objets.Items.Cast(Of liste_associative_clef_valeur).First(Function(i) i.id = fichier)
        liste.Bouton_ok.PerformClick()
        Application.DoEvents()
        Return Global.W40KCG.My.MyProject.Forms.DH_perso_v3
    End Function

    Private Sub Nettoyer()
        ' The pattern covers the .dh save, the PDF and the unreadable test file.
        For Each f In Directory.GetFiles("Data/persos", "essai dh*")
            File.Delete(f)
        Next
    End Sub

    <Fact>
    Public Sub Un_personnage_sauvegardé_se_rouvre_depuis_la_liste_avec_les_mêmes_valeurs()
        Try
            Dim fiche = Nouvelle_fiche()
            Assert.Same(Principal(), fiche.MdiParent)
            Déclenche(fiche.caracs_aleat)
            Monde_et_carrière(fiche)
            fiche.TextBox_nom.Text = "essai dh"
            Avec_choix("pistolet laser", Sub() Déclenche(fiche.bouton_ajout_arme_distance))
            Avec_choix("manteau de cuir", Sub() Déclenche(fiche.bouton_ajout_armure))
            fiche.ListBox_améliorations.SelectedIndex = 0
            Déclenche(fiche.ListBox_améliorations, "OnDoubleClick")
            ' "Yes" answers the question the save shows.
            Avec_réponse(DialogResult.Yes, Sub() fiche.ToolStrip_bouton_sauvegarder.PerformClick())
            ' The saved text is kept: saving again after reopening must rewrite the same text.
            Dim sauvé As String = File.ReadAllText(fichier)
            Assert.Equal(3, Perso(fiche).armes.Count)
            Assert.Equal(100, Perso(fiche).xp_actuel)
            Fermer()
            Assert.True(Principal().NouveauPersoToolStripMenuItem.Enabled)

            fiche = Rouvrir()
            Assert.Equal("garde impérial", Perso(fiche).carrière)
            Assert.Equal("Essai Dh", fiche.TextBox_nom.Text)
            Avec_réponse(DialogResult.Yes, Sub() fiche.ToolStrip_bouton_sauvegarder.PerformClick())
            Assert.Equal(sauvé, File.ReadAllText(fichier))
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Une_amélioration_achetée_puis_annulée_rend_les_xp_et_la_caractéristique()
        Try
            Dim fiche = Nouvelle_fiche()
            Monde_et_carrière(fiche)
            fiche.TextBox_nom.Text = "essai dh"
            Dim personnage = Perso(fiche)
            Dim total_ct As Integer = personnage.total_ct
            fiche.ListBox_améliorations.SelectedItem = fiche.ListBox_améliorations.Items.Cast(Of liste_associative_clef_valeur).First(Function(i) i.texte.Contains("Capacité de tir"))
            ' Buying the improvement sets amel_ct to 1, adds 5 to total_ct and brings xp_actuel to
            ' 100; undo must restore all three and the rank.
            Déclenche(fiche.ListBox_améliorations, "OnDoubleClick")
            Assert.Equal(1, personnage.amel_ct)
            Assert.Equal(total_ct + 5, personnage.total_ct)
            Assert.Equal(100, personnage.xp_actuel)
            Assert.Equal(1, personnage.améliorations.First(Function(a) a.nom = "capacité de tir").rang)

            fiche.ToolStripButton_annuler.PerformClick()
            Assert.Equal(0, personnage.amel_ct)
            Assert.Equal(total_ct, personnage.total_ct)
            Assert.Equal(0, personnage.xp_actuel)
            Assert.Equal(0, personnage.améliorations.First(Function(a) a.nom = "capacité de tir").rang)
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Chaque_feuille_pdf_écrit_le_personnage_dans_Data_persos()
        Try
            Dim fiche = Nouvelle_fiche()
            Monde_et_carrière(fiche)
            fiche.TextBox_nom.Text = "essai dh"
            ' The four sheets are generated in turn, each overwriting "essai dh.pdf", which is
            ' read back every time.
            For Each feuille In {fiche.FeuilleOfficielle4pToolStripMenuItem, fiche.FeuilleOfficielle2pToolStripMenuItem, fiche.FeuilleParBridenorToolStripMenuItem, fiche.FeuilleOfficielleAscensionToolStripMenuItem}
                Avec_messages(Sub() feuille.PerformClick())
                Dim lecteur As New iTextSharp.text.pdf.PdfReader("Data/persos/essai dh.pdf")
                Dim texte As New Text.StringBuilder
                ' The fields are flattened, so their text sits in the form XObjects of page 1
                ' rather than in the page's own content.
                Textes_pdf(lecteur.GetPageN(1).GetAsDict(iTextSharp.text.pdf.PdfName.Resources), texte)
                lecteur.Close()
                Assert.Contains("(Essai Dh)", texte.ToString)
                ' Only the part before the accented letter is compared.
                Assert.Contains("(Garde imp", texte.ToString)
            Next
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Un_pouvoir_exalté_de_rang_1_passe_au_rang_2_puis_l_annulation_le_retire()
        Try
            Dim fiche = Nouvelle_fiche()
            Monde_et_carrière(fiche)
            fiche.TextBox_nom.Text = "essai dh"
            fiche.TextBox_montant_xp.Text = "1000"
            Déclenche(fiche.bouton_ajout_xp)
            Avec_réponse(DialogResult.Yes, Sub() fiche.ToolStrip_bouton_sauvegarder.PerformClick())
            Fermer()
            ' no entry of the data gives a rank-1 exalted power: the saved character holds one
            Dim sauvé As New Xml.XmlDocument
            sauvé.Load(fichier)
            ' A rank-1 power is appended to the root's XML before reopening.
            sauvé.DocumentElement.InnerXml &= "<pouvoirs_exaltés><pouvoirs_exalté nom=""tempête mentale"" discipline=""télépathie"" rang=""1"" cout=""500"" /></pouvoirs_exaltés>"
            sauvé.Save(fichier)
            fiche = Rouvrir()
            Dim personnage = Perso(fiche)
            Dim xp As Integer = personnage.xp_actuel
            Assert.True(fiche.bouton_rang_pouvoir.Enabled)

            Avec(Sub() Déclenche(fiche.bouton_rang_pouvoir), Choisir("domination mentale"))
            Assert.Equal(2, personnage.pouvoirs_exaltés.Single(Function(p) p.nom = "domination mentale").rang)
            ' Raising the power to rank 2 adds 1000 to xp_actuel.
            Assert.Equal(xp + 1000, personnage.xp_actuel)

            fiche.ToolStripButton_annuler.PerformClick()
            ' Undo leaves only the rank-1 power.
            Assert.Equal({"tempête mentale"}, personnage.pouvoirs_exaltés.Select(Function(p) p.nom))
            Assert.Equal(xp, personnage.xp_actuel)
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Un_talent_bonus_sans_effet_annulé_ne_retire_rien_d_autre()
        Try
            Dim fiche = Nouvelle_fiche()
            Monde_et_carrière(fiche)
            Dim personnage = Perso(fiche)
            ' A snapshot of skills and talents with their ranks and of the money, e.g.
            ' "esquive1/…|…|120", compared before and after undo.
            Dim état = Function() String.Join("/", personnage.competences.Select(Function(c) c.nom & c.rang)) & "|" & String.Join("/", personnage.talents.Select(Function(t) t.nom & t.rang)) & "|" & personnage.argent
            Dim avant As String = état()
            ' Picks the first bonus talent whose entry has no effect ("-"); names are compared in
            ' lower case.
            Dim nom As String = fiche.ComboBox_talent_bonus.Items.Cast(Of String).First(Function(t) personnage.talents.First(Function(p) p.nom = t.ToLower).effet = "-")
            fiche.ComboBox_talent_bonus.SelectedItem = nom
            Déclenche(fiche.Bouton_valider_talent_bonus)
            Assert.Equal(1, personnage.talents.First(Function(t) t.nom = nom.ToLower).rang)

            fiche.ToolStripButton_annuler.PerformClick()
            Assert.Equal(avant, état())
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Un_perso_choisi_hors_de_Data_persos_se_convertit()
        Dim dossier As String = Path.Combine(Path.GetTempPath(), "essai dh conversion")
        Dim ancien As String = Path.Combine(dossier, "essai dh.perso")
        ' The dialog starts in Data/persos beside the program; where that folder is missing,
        ' Mono's dialog falls back to the desktop folder and stops on an error box.
        Dim départ As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        Try
            Directory.CreateDirectory(dossier)
            Directory.CreateDirectory(Path.Combine(départ, "persos"))
            ' A minimal old-format file of key=value lines, outside Data/persos.
            File.WriteAllText(ancien, "jeu=DH" & vbCrLf & "nom=essai dh" & vbCrLf)
            Dim fiche = Nouvelle_fiche()
            Avec(Sub() fiche.ToolStripButton_convertir_perso.PerformClick(),
                 Sub(f)
                     ' The editable combo of the file dialog gets the full path, and its "Open"
                     ' button confirms it.
                     Tous(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = ancien
                     Tous(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                 End Sub)
            Assert.Equal("essai dh", Perso(fiche).nom)
            Fermer()
        Finally
            Directory.Delete(dossier, True)
            Directory.Delete(départ, True)
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Un_perso_d_avant_3_2_sans_plan_de_carrière_reçoit_celui_de_sa_carrière_à_l_ouverture()
        Try
            Dim fiche = Nouvelle_fiche()
            Monde_et_carrière(fiche)
            fiche.TextBox_nom.Text = "essai dh"
            Avec_réponse(DialogResult.Yes, Sub() fiche.ToolStrip_bouton_sauvegarder.PerformClick())
            Fermer()
            ' as written by 3.1: no career plan, hence no plan_de_carrière element
            Dim sauvé As New Xml.XmlDocument
            sauvé.Load(fichier)
            ' Every plan_de_carrière child of the root is removed.
            For Each plan As Xml.XmlNode In sauvé.SelectNodes("/*/plan_de_carrière")
                sauvé.DocumentElement.RemoveChild(plan)
            Next
            sauvé.SelectSingleNode("//version").Attributes("valeur").Value = "3.1.0.0"
            sauvé.Save(fichier)
            ' "Yes" answers the box shown while the old file opens.
            Avec_réponse(DialogResult.Yes, Sub() fiche = Rouvrir())
            ' Expected keys: the distinct promotions whose condition names the career and that are
            ' not alternatives. Both sides are sorted before comparing.
            Dim attendu = Principal().liste_promotions_darkheresy.Where(Function(p) p.condition.Contains("carrière;garde impérial") And Not p.alternative).Select(Function(p) p.promotion).Distinct()
            Assert.Equal(attendu.OrderBy(Function(k) k), Perso(fiche).plan_de_carrière.Keys.OrderBy(Function(k) k))
            Fermer()
        Finally
            Nettoyer()
        End Try
    End Sub

    <Fact>
    Public Sub Un_fichier_illisible_de_la_liste_laisse_ok_grisé()
        Choisir_jeu("DH")
        ' The root element is never closed, so the file cannot be parsed.
        File.WriteAllText("Data/persos/essai dh illisible.dh", "<perso_dh>")
        Try
            Principal().OuvrirPersoToolStripMenuItem.PerformClick()
            Dim liste = Application.OpenForms.OfType(Of liste_persos_v3).First()
            liste.Listbox_objets.SelectedItem = liste.Listbox_objets.Items.Cast(Of liste_associative_clef_valeur).First(Function(i) i.id.EndsWith("essai dh illisible.dh"))
            ' An unparsable file shows "?" and leaves OK disabled.
            Assert.Equal("?", liste.Textbox_intitulé1.Text)
            Assert.False(liste.Bouton_ok.Enabled)
            liste.Bouton_annuler.PerformClick()
        Finally
            File.Delete("Data/persos/essai dh illisible.dh")
        End Try
    End Sub

End Class
