<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its start command does: from the folder that holds Data/, with the
''' main window's default instance shown once (its Load reads the preferences, scans the
''' extensions and loads the starting game).
''' </summary>
Public Module Programme

    Public Function Principal() As Global.W40KCG.W40KCG
        Dim dossier As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dossier, "Data", "prefs.xml"))
            dossier = Path.GetDirectoryName(dossier.TrimEnd("/"c))
        Loop
        Directory.SetCurrentDirectory(dossier)
        ' xunit runs each test under its own context: without this one, the loader's progress
        ' events run on a pool thread and paint the main window from there (native crashes).
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        Dim fenêtre = Global.W40KCG.My.MyProject.Forms.W40KCG
        If Not fenêtre.Visible Then fenêtre.Show()
        Attendre_chargement()
        Return fenêtre
    End Function

    ''' <summary>Chooses a game through its menu item and waits for its data.</summary>
    Public Sub Choisir_jeu(ByVal jeu As String)
        Dim fenêtre = Principal()
        Dim menus As New Dictionary(Of String, ToolStripMenuItem) From {{"DH", fenêtre.DarkHeresyToolStripMenuItem1}, {"RT", fenêtre.RogueTraderToolStripMenuItem1}, {"DW", fenêtre.DeathWatchToolStripMenuItem1}, {"BC", fenêtre.BlackCrusadeToolStripMenuItem}}
        menus(jeu).PerformClick()
        Attendre_chargement()
    End Sub

    Public Sub Attendre_chargement()
        Dim fenêtre = Global.W40KCG.My.MyProject.Forms.W40KCG
        Dim limite As Date = Now.AddSeconds(60)
        Do While fenêtre.bgw_progressbar.IsBusy AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
    End Sub

End Module
