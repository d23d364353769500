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
        ' as under Application.Run: the loader's progress comes back on this thread
        If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
        Dim fenêtre = Global.W40KCG.My.MyProject.Forms.W40KCG
        If Not fenêtre.Visible Then fenêtre.Show()
        Attendre_chargement()
        Return fenêtre
    End Function

    ''' <summary>Chooses a game through its menu item and waits for its data.</summary>
    Public Sub Choisir_jeu(ByVal jeu As String)
        Dim fenêtre = Principal()
        Dim menus As New Dictionary(Of String, ToolStripMenuItem) From {{"DH", fenêtre.DarkHeresyToolStripMenuItem1}, {"RT", fenêtre.RogueTraderToolStripMenuItem1}, {"DW", fenêtre.DeathWatchToolStripMenuItem1}, {"BC", fenêtre.BlackCrusadeToolStripMenuItem}}
        ' windows left open by a former test close first, as they hold the game menu
        Avec_messages(Sub()
                          For Each f As Form In fenêtre.MdiChildren
                              f.Close()
                          Next
                      End Sub)
        menus(jeu).PerformClick()
        Attendre_chargement()
        Assert.Equal(jeu, Global.W40KCG.params.jeu)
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

    ''' <summary>
    ''' Runs an action that shows message boxes, answering each with réponse, or with its
    ''' default button (Return); gives back the texts shown.
    ''' </summary>
    Public Function Avec_messages(ByVal action As Action, Optional ByVal réponse As DialogResult = DialogResult.None) As List(Of String)
        Dim textes As New List(Of String)
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                           If f.GetType.Name = "MessageBoxForm" Then
                                               textes.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                               f.DialogResult = If(réponse <> DialogResult.None, réponse, If(f.AcceptButton IsNot Nothing, f.AcceptButton.DialogResult, DialogResult.OK))
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Stop()
        End Try
        Return textes
    End Function

End Module
