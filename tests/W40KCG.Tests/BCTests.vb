Imports System.Reflection

''' <summary>
''' The BC sheet as a new user drives it: new character, choices, experience, equipment and minion,
''' save, close and open again, PDF. The dialogs (Choix, message boxes) are answered by a timer
''' while they are open.
''' </summary>
Public Class BCTests

    ''' <summary>
    ''' Answers for the Choix dialogs, taken in order, one per tick, only while Choix is visible;
    ''' Fermer empties it so an unused answer cannot reach the next test's dialogs.
    ''' </summary>
    Private Shared réponses As New Queue(Of String)
    ''' <summary>
    ''' A dialog shown with ShowDialog runs its own message loop, so this timer's ticks still arrive
    ''' while the test's click waits on the dialog; that is how the dialogs get answered. Répondre
    ''' and Fermer start it, and only Fermer stops it.
    ''' </summary>
    Private Shared WithEvents minuteur As New Timer With {.Interval = 30}
    ''' <summary>The options the last answered Choix dialog showed.</summary>
    Private Shared proposés As New List(Of String)

    ''' <summary>Queues the answers of the next Choix dialogs: text the option starts with.</summary>
    Private Shared Sub Répondre(ParamArray textes() As String)
        ' The answers are consumed in the order given, one for each Choix dialog that opens, so a
        ' click that opens several dialogs takes several answers.
        For Each texte In textes
            réponses.Enqueue(texte)
        Next
        ' Starting the timer while it already runs changes nothing. Between Répondre and Fermer it
        ' keeps ticking and so also dismisses any message box that appears meanwhile.
        minuteur.Start()
    End Sub

    ''' <summary>Message boxes get "No" when they offer it, else OK; Choix gets the queued answer.</summary>
    Private Shared Sub Minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        ' The open forms are copied to a list first, because clicking or closing a box changes
        ' Application.OpenForms during the loop.
        For Each fenêtre As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not fenêtre.GetType.FullName.Contains("MessageBox") Then Continue For
            Dim boutons = fenêtre.Controls.OfType(Of Button).ToList
            ' "No" is preferred, so a save question is declined; a box with only "OK" is
            ' acknowledged; a box with neither button is closed directly.
            Dim bouton = If(boutons.FirstOrDefault(Function(b) b.Text = "No"), boutons.FirstOrDefault(Function(b) b.Text = "OK"))
            If bouton IsNot Nothing Then bouton.PerformClick() Else fenêtre.Close()
        Next
        ' My.Forms returns the same default instance the application shows, so its Visible flag
        ' tells whether a Choix dialog is open.
        Dim choix = Global.W40KCG.My.MyProject.Forms.Choix
        If choix.Visible AndAlso réponses.Count > 0 Then
            Dim texte As String = réponses.Dequeue()
            ' The options are recorded before one is picked, so a test can check what was offered,
            ' as the armour upgrade test does.
            proposés = choix.ListBox_choix.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToList
            ' In text mode the answer is typed into the box; the same text is still matched
            ' against the list below.
            If choix.TextBox_texte_choix.Visible Then choix.TextBox_texte_choix.Text = texte
            For Each élément In choix.ListBox_choix.Items
                ' The first option that starts with the answer wins, ignoring case: "connaissances
                ' générales (imp" picks the first option beginning that way. If nothing matches,
                ' the current selection stays and the dialog is still confirmed.
                If CStr(élément).StartsWith(texte, StringComparison.OrdinalIgnoreCase) Then
                    choix.ListBox_choix.SelectedItem = élément
                    Exit For
                End If
            Next
            choix.bouton_valide_choix.PerformClick()
        End If
    End Sub

    Private Shared Function Fiche(Optional fichier As String = "") As Global.W40KCG.BC_perso
        ' The game is switched only when BC is not already the current game.
        If Global.W40KCG.params.jeu <> "BC" Then Choisir_jeu("BC")
        Dim fenêtre = Principal()
        ' Set before Show: empty gives a new character, a path opens that file, which is how the
        ' reopening test gets its saved values back.
        fenêtre.nom_perso_ouvert = fichier
        ' These three answers are queued before Show, because the origin and skill dialogs open
        ' while the new sheet loads and the timer must already hold their answers.
        If fichier = "" Then Répondre("humain", "connaissances générales (guerre)", "connaissances générales (imp")
        Dim bc = Global.W40KCG.My.MyProject.Forms.BC_perso
        bc.MdiParent = fenêtre
        bc.Show()
        ' DoEvents lets pending messages, timer ticks included, run before the caller reads the
        ' sheet.
        Application.DoEvents()
        Return bc
    End Function

    ''' <summary>Closes the sheet as the user does, answering "No" to the save question.</summary>
    Private Shared Sub Fermer(bc As Form)
        ' The timer answers the save question that Close raises with "No".
        minuteur.Start()
        bc.Close()
        Application.DoEvents()
        ' The timer is stopped and the queue emptied afterwards, so nothing carries over into the
        ' next test.
        minuteur.Stop()
        réponses.Clear()
        ' the closed sheet's drawing objects are finalized now, not while the next one draws
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>Shows the tab holding the button, as a user would, then clicks it.</summary>
    Private Shared Sub Cliquer(bouton As Button)
        ' Precondition: the button must sit inside a TabPage. If it does not, the walk reaches
        ' Nothing and throws.
        Dim parent As Control = bouton.Parent
        Do Until TypeOf parent Is TabPage
            parent = parent.Parent
        Loop
        ' The tab is selected first because PerformClick raises Click only when the button can be
        ' selected, which needs it to be visible.
        CType(parent.Parent, TabControl).SelectedTab = parent
        Application.DoEvents()
        bouton.PerformClick()
    End Sub

    ''' <summary>Makes the cell current and clicks it, as the user does in the grid.</summary>
    Private Shared Sub Cliquer_cellule(grille As DataGridView, ligne As Integer, colonne As String)
        grille.CurrentCell = grille.Rows(ligne).Cells(colonne)
        ' OnCellClick is protected, so reflection raises CellClick as a mouse click would. The
        ' current cell is set first so the handler sees the same CurrentCell as after a real
        ' click.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grille, {New DataGridViewCellEventArgs(grille.CurrentCell.ColumnIndex, ligne)})
    End Sub

    Private Shared Sub Double_clic(liste As ListBox, début As String)
        ' The items are typed Object, so i.texte is resolved late at run time. First throws when
        ' no item starts with début.
        liste.SelectedItem = liste.Items.Cast(Of Object).First(Function(i) i.texte.StartsWith(début, StringComparison.OrdinalIgnoreCase))
        ' Raising the protected OnDoubleClick runs the list's DoubleClick handler, which is how an
        ' upgrade is bought from this list.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(liste, {EventArgs.Empty})
    End Sub

    ''' <summary>Origin, rolls, archetype, pride, disgrace, motivation, then a skill and a talent bought with xp.</summary>
    Private Shared Function Perso_créé() As Global.W40KCG.BC_perso
        Dim bc = Fiche()
        ' The characteristics are rolled before any choice is made.
        bc.caracs_aleat.PerformClick()
        Application.DoEvents()
        ' Index 0 is taken for each combo; the test expects it to be "01-archétype01".
        bc.ComboBox_archétype.SelectedIndex = 0
        Cliquer(bc.bouton_valide_archétype)
        ' Each combo is paired with the button that confirms it, and they are handled in order:
        ' pride, disgrace, motivation.
        For Each choix In {(bc.ComboBox_orgueil, bc.bouton_valide_orgueil), (bc.ComboBox_disgrâce, bc.bouton_valide_disgrâce), (bc.ComboBox_motivation, bc.bouton_valide_motivation)}
            choix.Item1.SelectedIndex = 0
            Cliquer(choix.Item2)
        Next
        Double_clic(bc.ListBox_améliorations_universel, "Compétence Esquive")
        Double_clic(bc.ListBox_améliorations_universel, "Talent Laquais Du Chaos")
        ' The typed name is stored in lower case and gives the save file name "test bc.bc" used by
        ' the later tests.
        bc.TextBox_nom.Text = "Test Bc"
        Return bc
    End Function

    <Fact>
    Public Sub Nouveau_perso_fait_ses_choix_et_dépense_ses_xp()
        Dim bc = Perso_créé()
        Dim perso = bc.perso_bc
        Assert.Equal("humain", perso.origine)
        Assert.InRange(perso.jet_cc, 2, 20)
        ' The total is 25 plus the roll, e.g. a roll of 11 gives 36.
        Assert.Equal(25 + perso.jet_cc, perso.total_cc)
        Assert.Equal("01-archétype01", perso.id_archetype)
        Assert.NotEqual("-", perso.id_orgueil)
        ' Only ids other than "-" count, so 3 means all three choices were recorded.
        Assert.Equal(3, (From id In {perso.id_orgueil, perso.id_disgrâce, perso.id_motivation} Where id <> "-").Count)
        Assert.Equal(1, perso.competences.First(Function(c) c.nom = "esquive").rang)
        Assert.Equal(1, perso.talents.First(Function(t) t.nom = "laquais du chaos (inférieur)").rang)
        Assert.Equal(200 + 250, perso.xp_actuel)
        Assert.Equal("test bc", perso.nom)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Armes_armure_et_laquais_par_leurs_boutons()
        Dim bc = Perso_créé()
        ' The answer is queued before the click, since the click opens a modal Choix that only the
        ' timer can close.
        Répondre("dague de combat")
        Cliquer(bc.bouton_ajout_arme_cac)
        Répondre("manteau de cuir")
        Cliquer(bc.bouton_ajouter_armure)
        Dim armures = bc.DataGridView_armures
        armures.CurrentCell = armures.Rows(0).Cells("armure_portée")
        ' A click on the armure_portée cell of row 0 marks the first armour as worn.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(armures, {New DataGridViewCellEventArgs(armures.CurrentCell.ColumnIndex, 0)})
        ' The character already holds the laser pistol, so the dagger picked by its prefix comes
        ' second.
        Assert.Equal({"pistolet laser", "dague de combat des légions"}, bc.perso_bc.armes.Select(Function(a) a.nom))
        Assert.Equal({True, False}, bc.perso_bc.armures.Select(Function(a) a.armure_portée))
        Assert.Equal("2", bc.Label_pa_corps.Text)

        ' The talent bought in Perso_créé gives a single minion of power "inférieur".
        Assert.Equal("inférieur", bc.perso_bc.laquais.Single.puissance)
        bc.ComboBox_laquais.SelectedIndex = 0
        Répondre("grok")
        Cliquer(bc.bouton_modifier_nom_laquais)
        ' The minion is selected again before the trait button is clicked.
        bc.ComboBox_laquais.SelectedIndex = 0
        Répondre("ambidextre")
        Cliquer(bc.bouton_ajout_trait_laquais)
        Assert.Equal("grok", bc.perso_bc.laquais.Single.nom)
        Assert.Equal("ambidextre", bc.perso_bc.laquais.Single.traits.Single.nom)
        Assert.Equal("2", bc.Label_traits_laquais_restant.Text)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Sauvegarder_fermer_et_rouvrir_rend_les_mêmes_valeurs()
        Dim bc = Perso_créé()
        Répondre("dague de combat")
        Cliquer(bc.bouton_ajout_arme_cac)
        ' The old file is deleted first, so File.Exists proves this save wrote it.
        File.Delete("Data/persos/test bc.bc")
        bc.ToolStripButton_sauvegarder.PerformClick()
        Assert.True(File.Exists("Data/persos/test bc.bc"))
        Dim avant = bc.perso_bc
        Fermer(bc)
        ' Closing disposes the form. My.Forms then creates a fresh instance, so Fiche below works
        ' on a new sheet.
        Assert.True(bc.IsDisposed)

        Dim rouvert = Fiche("Data/persos/test bc.bc")
        Dim après = rouvert.perso_bc
        ' A different object shows that the values below come from the file, not from the closed
        ' sheet.
        Assert.NotSame(avant, après)
        For Each nom In {"total_cc", "total_soc", "xp_actuel", "xp_total", "id_archetype", "id_orgueil", "id_disgrâce", "id_motivation", "blessures"}
            ' CallByName reads each property by its name, so one loop compares them all.
            Assert.Equal(CallByName(avant, nom, CallType.Get), CallByName(après, nom, CallType.Get))
        Next
        Assert.Equal(avant.competences.Count, après.competences.Count)
        Assert.Equal(1, après.competences.First(Function(c) c.nom = "esquive").rang)
        Assert.Equal(avant.armes.Select(Function(a) a.nom), après.armes.Select(Function(a) a.nom))
        Assert.Equal(avant.laquais.Single.puissance, après.laquais.Single.puissance)
        ' The name is stored in lower case but shown in proper case.
        Assert.Equal("Test Bc", rouvert.TextBox_nom.Text)
        Fermer(rouvert)
        File.Delete("Data/persos/test bc.bc")
    End Sub

    <Fact>
    Public Sub Générer_PDF_écrit_la_feuille_du_perso()
        Dim bc = Perso_créé()
        File.Delete("Data/persos/test bc.pdf")
        bc.ToolStripButton_générer_pdf.PerformClick()
        Dim lecteur As New iTextSharp.text.pdf.PdfReader("Data/persos/test bc.pdf")
        ' Expected pages: 3 plus one per started block of 30 notes; 0 notes give 3 pages, 31 notes
        ' give 5.
        Assert.Equal(3 + Math.Ceiling(bc.perso_bc.notes.Count / 30), lecteur.NumberOfPages)
        lecteur.Close()
        Assert.False(File.Exists("Data/persos/test bc_temp.pdf"))
        Fermer(bc)
        File.Delete("Data/persos/test bc.pdf")
    End Sub

    <Fact>
    Public Sub La_marque_du_chaos_est_donnée_une_fois_et_la_fiche_se_réaffiche()
        Dim bc = Perso_créé()
        Dim force As Integer = bc.perso_bc.total_f
        ' The rank is set on the model directly; the allegiance button then grants the Khorne
        ' mark, which adds 5 to strength.
        bc.perso_bc.améliorations.First(Function(a) a.alignement = "khorne").rang = 20
        Cliquer(bc.bouton_vérif_allégeance)
        Assert.StartsWith("marque;01-marque01", bc.perso_bc.effet_de_marque)
        Assert.Equal("khorne", bc.perso_bc.allégeance_marque)
        Assert.Equal(force + 5, bc.perso_bc.total_f)
        Assert.Equal("Marque du Chaos Khorne", bc.CheckBox_marque_chaos.Text)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Les_améliorations_proposées_sont_celles_du_type_de_l_armure()
        Dim bc = Perso_créé()
        ' The click opens several Choix dialogs in turn, and each consumes the next answer.
        Répondre("armure", "auspex", "vox", "injecteurs")
        Cliquer(bc.bouton_ajouter_armure)
        Dim armures = bc.DataGridView_armures
        Dim proposées As New List(Of String)
        For ligne = 0 To 1
            armures.CurrentCell = armures.Rows(ligne).Cells("ajout_amel_armure")
            ' One answer per row: "ornements" for row 0 and "plaques" for row 1.
            Répondre({"ornements", "plaques"}(ligne))
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(armures, {New DataGridViewCellEventArgs(armures.CurrentCell.ColumnIndex, ligne)})
            ' After each click, proposés holds what that row's dialog offered, joined with "/".
            proposées.Add(String.Join("/", proposés))
        Next
        Assert.Equal({"manteau de cuir renforcé", "armure énergétique des légions"}, bc.perso_bc.armures.Select(Function(a) a.nom))
        Assert.Equal({"01-amélioration_armure02", "01-amélioration_armure01"}, bc.perso_bc.armures.Select(Function(a) a.id_améliorations))
        ' Row 0 was offered one upgrade and row 1 two, so the offer depends on the armour.
        Assert.Equal({"Ornements Profanes", "Plaques Renforcées/Ornements Profanes"}, proposées)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Les_caractéristiques_tapées_du_laquais_comptent_et_restent_après_réouverture()
        Dim bc = Perso_créé()
        bc.ComboBox_laquais.SelectedIndex = 0
        ' The label text converts implicitly to Integer.
        Dim restant As Integer = bc.Label_carac_restant_laquais.Text
        bc.TextBox_cc_laquais.Text = "25"
        bc.TextBox_ct_laquais.Text = "30"
        ' Typing 25 and 30 lowers what remains by 24 and 29, e.g. 100 becomes 47.
        Assert.Equal(CStr(restant - 24 - 29), bc.Label_carac_restant_laquais.Text)
        Assert.Equal(Color.Black, bc.Label_carac_restant_laquais.ForeColor)
        bc.TextBox_f_laquais.Text = "60"
        ' Typing 60 for strength turns the label red, where the earlier values left it black.
        Assert.Equal(Color.Red, bc.Label_carac_restant_laquais.ForeColor)
        File.Delete("Data/persos/test bc.bc")
        bc.ToolStripButton_sauvegarder.PerformClick()
        Fermer(bc)
        Dim rouvert = Fiche("Data/persos/test bc.bc")
        Dim laquais = rouvert.perso_bc.laquais.Single
        ' Toughness was not typed, so it stays at 1.
        Assert.Equal({25, 30, 60, 1}, {laquais.total_cc, laquais.total_ct, laquais.total_f, laquais.total_e})
        Fermer(rouvert)
        File.Delete("Data/persos/test bc.bc")
    End Sub

    <Fact>
    Public Sub Ôter_un_attribut_garde_celui_dont_le_nom_le_contient()
        Dim bc = Perso_créé()
        Assert.Equal("fiable", bc.perso_bc.armes.Single.attributs)
        Répondre("attribut : peu fiable")
        Cliquer_cellule(bc.DataGridView_armes, 0, "ajout_attribut_arme")
        Répondre("attribut : fiable")
        Cliquer_cellule(bc.DataGridView_armes, 0, "suppr_attribut_arme")
        ' Removing "fiable" must leave "peu fiable": the removal matches the whole attribute, not
        ' a part of its name.
        Assert.Equal("peu fiable", bc.perso_bc.armes.Single.attributs)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Annuler_un_talent_bonus_sans_effet_ne_défait_que_ce_talent()
        Dim bc = Perso_créé()
        Dim xp As Integer = bc.perso_bc.xp_actuel
        bc.ComboBox_talent_bonus.SelectedItem = "Frappe Brutale"
        Cliquer(bc.Bouton_valider_talent_bonus)
        Assert.Equal(1, bc.perso_bc.talents.First(Function(t) t.nom = "frappe brutale").rang)
        ' Undo must revert only the bonus talent, leaving the bought talent and xp_actuel as they
        ' were.
        bc.ToolStripButton_annuler.PerformClick()
        Assert.Equal(0, bc.perso_bc.talents.First(Function(t) t.nom = "frappe brutale").rang)
        Assert.Equal(1, bc.perso_bc.talents.First(Function(t) t.nom = "laquais du chaos (inférieur)").rang)
        Assert.Equal(xp, bc.perso_bc.xp_actuel)
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Un_talent_multiple_possédé_est_proposé_en_bonus_et_montre_son_rang()
        Dim bc = Perso_créé()
        ' StrConv gives the proper-case form in which the combo lists talents.
        Dim nom As String = StrConv("laquais du chaos (inférieur)", VbStrConv.ProperCase)
        Assert.Contains(nom, bc.ComboBox_talent_bonus.Items.Cast(Of String))
        bc.ComboBox_talent_bonus.SelectedItem = nom
        Cliquer(bc.Bouton_valider_talent_bonus)
        Assert.Contains(StrConv("laquais du chaos (inférieur) x 2", VbStrConv.ProperCase), bc.ListBox_talents.Items.Cast(Of String))
        Fermer(bc)
    End Sub

    <Fact>
    Public Sub Une_pièce_d_armure_ajoutée_compte_sur_les_deux_bras()
        Dim bc = Perso_créé()
        Répondre("manteau de cuir")
        Cliquer(bc.bouton_ajouter_armure)
        ' pa_bras is set on the added piece's model before both pieces are worn, so its value
        ' counts on both arms.
        bc.perso_bc.armures(1).pa_bras = "+1"
        Cliquer_cellule(bc.DataGridView_armures, 0, "armure_portée")
        Cliquer_cellule(bc.DataGridView_armures, 1, "armure_portée")
        Assert.Equal({True, True}, bc.perso_bc.armures.Select(Function(a) a.armure_portée))
        Assert.Equal("3", bc.Label_pa_bras_droit.Text)
        Assert.Equal("3", bc.Label_pa_bras_gauche.Text)
        Fermer(bc)
    End Sub

End Class
