Imports iTextSharp.text.pdf
Imports System.Text.RegularExpressions

''' <summary>
''' The Listes menu of the main window: each item opens listes_v3 on the current game's list, an
''' entry shows its details, and "Générer le PDF" prints the list on the game's notes sheet.
''' </summary>
Public Class ListesTests

    Private Shared ReadOnly jeux As New Dictionary(Of String, String) From {{"DH", "darkheresy"}, {"RT", "roguetrader"}, {"DW", "deathwatch"}, {"BC", "blackcrusade"}}

    ''' <summary>The menu items and the list of W40KCG each one shows (liste_&lt;nom&gt;_&lt;jeu&gt;).</summary>
    Private Shared Function Items(ByVal fenêtre As Global.W40KCG.W40KCG, ByVal jeu As String) As Dictionary(Of ToolStripMenuItem, String)
        ' The psychic item reads the RT list "techniques_psy" and every other game's "pouvoirs",
        ' which matches the menu text the main test expects for each game. The other five items
        ' map to fixed list names.
        Return New Dictionary(Of ToolStripMenuItem, String) From {
            {fenêtre.ListeDesTalentsToolStripMenuItem, "talents"}, {fenêtre.ListeDesCompetencesToolStripMenuItem, "compétences"},
            {fenêtre.PouvoirsPsychiquesToolStripMenuItem, If(jeu = "RT", "techniques_psy", "pouvoirs")},
            {fenêtre.ListeDesTraitsToolStripMenuItem, "traits"}, {fenêtre.ArmesToolStripMenuItem, "armes"}, {fenêtre.ArmuresToolStripMenuItem, "armures"}}
    End Function

    ''' <summary>
    ''' Finds the list window the click opened by comparing open forms before and after it. DoEvents
    ''' lets the new form finish showing first. Single fails the test if the click opened no window
    ''' or more than one.
    ''' </summary>
    Private Shared Function Ouvrir(ByVal item As ToolStripMenuItem) As Global.W40KCG.listes_v3
        Dim avant = Application.OpenForms.OfType(Of Global.W40KCG.listes_v3)().ToList()
        item.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of Global.W40KCG.listes_v3)().Except(avant).Single()
    End Function

    ''' <summary>The text a PDF shows: the strings of its Tj operators in the order written, joined by spaces.</summary>
    Private Shared Function Texte_pdf(ByVal fichier As String) As String
        ' Walks every indirect object rather than only page contents, so text drawn from any
        ' stream is found. TryCast skips objects that are not streams.
        Dim lecteur As New PdfReader(fichier)
        Dim morceaux As New List(Of String)
        For i = 1 To lecteur.XrefSize - 1
            Dim flux = TryCast(lecteur.GetPdfObject(i), PRStream)
            If flux IsNot Nothing Then
                ' Code page 1252 maps each byte to one character, so the regex sees literal
                ' strings byte for byte, with accented letters as written in that encoding.
                Dim contenu As String = Text.Encoding.GetEncoding(1252).GetString(PdfReader.GetStreamBytes(flux))
                ' Matches a parenthesised literal followed by Tj and allows backslash escapes
                ' inside it. The inner Replace drops each escape's backslash, so "\)" becomes ")".
                ' Hex strings and TJ arrays are not captured.
                For Each m As Match In Regex.Matches(contenu, "\(((?:\\.|[^\\)])*)\)\s*Tj")
                    morceaux.Add(Regex.Replace(m.Groups(1).Value, "\\(.)", "$1"))
                Next
            End If
        Next
        lecteur.Close()
        ' Splitting on single spaces and dropping empty pieces collapses runs of spaces: pieces "a
        ' b" and "c" give "a b c". Descriptions normalised the same way can then be found as plain
        ' substrings.
        Return Join(Join(morceaux.ToArray(), " ").Split(" "c).Where(Function(mot) mot <> "").ToArray(), " ")
    End Function

    ''' <summary>
    ''' Every game's data is loaded once: each item opens its list, and the list printed to PDF holds
    ''' every entry.
    ''' </summary>
    <Fact>
    Public Sub Chaque_item_ouvre_la_liste_du_jeu_et_l_imprime()
        For Each jeu In jeux.Keys
            Choisir_jeu(jeu)
            Dim fenêtre = Principal()
            Assert.Equal(If(jeu = "RT", "Techniques psychiques", "Pouvoirs psychiques"), fenêtre.PouvoirsPsychiquesToolStripMenuItem.Text)
            For Each item In Items(fenêtre, jeu)
                ' Reads the expected list late-bound by property name, for example "talents" under
                ' DH gives liste_talents_darkheresy. Its entries are later read late-bound as well
                ' (.description).
                Dim attendue As IList = CallByName(fenêtre, "liste_" & item.Value & "_" & jeux(jeu), CallType.Get)
                ' The PDF name comes from the lowercased menu text with spaces turned to
                ' underscores, plus the game code. The file is deleted first so a leftover from an
                ' earlier run cannot pass the checks.
                Dim nom As String = Replace(LCase(item.Key.Text), " ", "_")
                Dim fichier As String = "Data/persos/liste_des_" & nom & "_" & jeu & ".pdf"
                File.Delete(fichier)
                ' Records whether game choice was enabled before opening. The menu must be
                ' disabled while a list is open and restored to this state once the list closes.
                Dim menu_jeu As Boolean = fenêtre.ChoixDuJeuToolStripMenuItem.Enabled
                Dim liste = Ouvrir(item.Key)
                Try
                    Assert.NotEmpty(attendue)
                    Assert.Equal(attendue.Count, liste.ListBox_element.Items.Count)
                    Assert.False(fenêtre.ChoixDuJeuToolStripMenuItem.Enabled)
                    ' Generating the PDF must show exactly one message, and it must name this
                    ' file.
                    Assert.Equal({"Fichier sauvegardé dans " & fichier}, Avec_messages(Sub() liste.bouton_générer_pdf.PerformClick()))
                Finally
                    ' Closing in Finally keeps a failed assert from leaving a list open. An open
                    ' list would keep the game menu disabled for later iterations and tests.
                    liste.Close()
                End Try
                Assert.Equal(menu_jeu, fenêtre.ChoixDuJeuToolStripMenuItem.Enabled)
                Dim texte As String = Texte_pdf(fichier)
                Assert.Contains("Liste des " & LCase(item.Key.Text), texte)
                For Each entrée In attendue
                    ' Each description, lowercased with its whitespace collapsed by Split and
                    ' Join, must appear in the lowercased PDF text.
                    Assert.Contains(Join(Split(LCase(entrée.description)), " "), LCase(texte))
                Next
                ' The two intermediate files used to build the PDF must be gone once generation
                ' ends.
                Assert.False(File.Exists("Data/persos/liste_des_" & nom & "_temp.pdf"))
                Assert.False(File.Exists("Data/persos/liste_des_" & nom & "_tableau.pdf"))
                File.Delete(fichier)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Choisir_une_entrée_affiche_ses_détails()
        Dim fenêtre = Principal()
        ' Uses whichever game is current, through params.jeu, so the test runs against the data a
        ' previous test left loaded.
        Dim armes As IList = CallByName(fenêtre, "liste_armes_" & jeux(Global.W40KCG.params.jeu), CallType.Get)
        Dim liste = Ouvrir(fenêtre.ArmesToolStripMenuItem)
        Try
            For i = 0 To liste.ListBox_element.Items.Count - 1
                liste.ListBox_element.SelectedIndex = i
                ' Finds the weapon whose id equals the selected value. Single fails on a missing
                ' or duplicated id.
                Dim arme = armes.Cast(Of Object)().Single(Function(a) a.id = liste.ListBox_element.SelectedValue)
                ' The name is compared ignoring case, while the range must match exactly.
                Assert.Contains("Nom : " & arme.nom, liste.RichTextBox_infos.Text, StringComparison.OrdinalIgnoreCase)
                Assert.Contains("Portée : " & arme.portée, liste.RichTextBox_infos.Text)
            Next
        Finally
            liste.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Outside DH the lists without PDF export keep their button: a click says so and leaves no
    ''' file open, so a second click says it again.
    ''' </summary>
    <Fact>
    Public Sub Une_liste_sans_pdf_le_dit_à_chaque_clic()
        Choisir_jeu("DW")
        Dim liste As Global.W40KCG.listes_v3 = Nothing
        ' Opening the list may show messages, so it runs inside Avec_messages. The lambda assigns
        ' the outer variable so the list can be used afterwards.
        Avec_messages(Sub() liste = Ouvrir(Principal().HistoriquesToolStripMenuItem))
        Try
            ' Clicking twice shows the first click leaves nothing that changes the second click's
            ' answer.
            For i = 1 To 2
                Assert.Equal({"Pas de génération de PDF pour le moment"}, Avec_messages(Sub() liste.bouton_générer_pdf.PerformClick()))
            Next
        Finally
            liste.Close()
            ' Both intermediate files are removed whatever the outcome, so no leftover reaches
            ' other tests.
            File.Delete("Data/persos/liste_des_historiques_temp.pdf")
            File.Delete("Data/persos/liste_des_historiques_tableau.pdf")
        End Try
    End Sub

    <Fact>
    Public Sub Autres_n_ouvre_pas_de_liste()
        Dim fenêtre = Principal()
        ' The list windows are counted before the click. The item must then show only its message
        ' and leave that count unchanged.
        Dim avant As Integer = Application.OpenForms.OfType(Of Global.W40KCG.listes_v3)().Count()
        Assert.Equal({"A venir ultérieurement"}, Avec_messages(Sub() fenêtre.AutresToolStripMenuItem.PerformClick()))
        Assert.Equal(avant, Application.OpenForms.OfType(Of Global.W40KCG.listes_v3)().Count())
    End Sub

End Class
