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

    ''' <summary>
    ''' Runs the action while answering the modal dialogs it opens (Choix, message boxes) in order.
    ''' A dialog nobody expected is answered with its first button and makes the test fail.
    ''' </summary>
    Public Sub Avec(action As Action, ParamArray réponses() As Action(Of Form))
        Dim file As New Queue(Of Action(Of Form))(réponses)
        Dim inattendus As New List(Of String)
        Dim attente As Boolean = False
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       If attente Then Return
                                       Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                       If f Is Nothing Then Return
                                       ' the Choix dialog is shown again and again: the next answer waits until it is hidden
                                       attente = True
                                       Dim fermé As EventHandler = Nothing
                                       fermé = Sub(o, a)
                                                   If f.Visible Then Return
                                                   attente = False
                                                   RemoveHandler f.VisibleChanged, fermé
                                               End Sub
                                       AddHandler f.VisibleChanged, fermé
                                       If file.Count > 0 Then
                                           file.Dequeue()(f)
                                       Else
                                           inattendus.Add(String.Join(" ", Tous(f).Select(Function(c) c.Text)))
                                           Tous(f).OfType(Of Button).First(Function(b) b.Visible).PerformClick()
                                       End If
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Stop()
        End Try
        Assert.Empty(inattendus)
        Assert.Empty(file)
    End Sub

    ''' <summary>Picks the first line of the Choix list that contains the text.</summary>
    Public Function Choisir(texte As String) As Action(Of Form)
        Return Sub(f)
                   Dim c As Choix = CType(f, Choix)
                   c.ListBox_choix.SelectedItem = c.ListBox_choix.Items.Cast(Of String).First(Function(l) l.ToLower.Contains(texte))
                   c.bouton_valide_choix.PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks the message box button whose text is one of the given words.</summary>
    Public Function Bouton(ParamArray textes() As String) As Action(Of Form)
        Return Sub(f)
                   For Each b As Button In Tous(f).OfType(Of Button)()
                       If textes.Contains(b.Text.Replace("&", "")) Then b.PerformClick() : Return
                   Next
                   f.Close()
               End Sub
    End Function

    Public Function Tous(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Tous(x)))
    End Function

    Public ReadOnly Non As Action(Of Form) = Bouton("Non", "No")
    Public ReadOnly OK As Action(Of Form) = Bouton("OK")

End Module
