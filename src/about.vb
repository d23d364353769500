''' <summary>
''' Builds an about window that shows the running version, a change history read from a text file,
''' and an indicator of whether a newer version exists. All of this is filled in once, in the
''' constructor, after the designer controls exist. The update indicator depends on an integer code
''' from Verif_version on the default W40KCG form instance. Every remaining handler except the close
''' button passes a fixed address to Ouvrir_lien.
''' </summary>
Public Class about
    ''' <summary>
    ''' InitializeComponent must run first, because every later step writes to controls it creates.
    ''' Any exception here, such as a missing history file, aborts construction of the window.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.label_version.Text = My.Application.Info.Version.ToString()
        ' gestion de l'historique des evolutions
        Dim tmp() As String = IO.File.ReadAllLines("Data/historique.txt", System.Text.Encoding.GetEncoding("ISO-8859-1"))
        ' The file path is relative, so it resolves against the process working directory.
        ' ISO-8859-1 decoding keeps accented Latin characters that a UTF-8 read would garble. Each
        ' line is re-joined with CRLF, so a three-line file yields three lines plus a trailing
        ' line break.
        For Each element As String In tmp
            Me.historique.Text &= element & vbCrLf
        Next
        ' affichage de la version la plus recente.
        Me.PictureBox_accept.Visible = False
        ' All three icons and the label are hidden first, so that at most one icon ends up visible
        ' for whichever case matches.
        Me.PictureBox_cancel.Visible = False
        Me.PictureBox_inconnu.Visible = False
        Me.label_latest.Visible = False
        ' Return codes are read as 0 for a newer version available and 1 for the current version
        ' being the latest.
        Select Case My.Forms.W40KCG.Verif_version()
            Case 0
                ' Code 0 pairs the cancel icon with a label announcing that a new version is
                ' available.
                Me.PictureBox_cancel.Visible = True
                Me.label_latest.Text = "(Nouvelle version disponible)"
                Me.label_latest.Visible = True
            Case 1
                ' Code 1 shows only the accept icon, and the label stays hidden.
                Me.PictureBox_accept.Visible = True
            ' Code 2, and any value not listed, leaves every indicator hidden.
            Case 2
        End Select

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' A mailto URI whose subject query field prefills the subject of the new message.
        Ouvrir_lien("mailto:author@mail.example?subject=W40KCG")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Ouvrir_lien("http://www.games-workshop.com")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Ouvrir_lien("http://www.fantasyflightgames.com")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Ouvrir_lien("http://www.games-workshop-fr.com")
    End Sub

    ''' <summary>
    ''' Without a Handles clause, this method runs only if something attaches it to an event with
    ''' AddHandler.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Ouvrir_lien("http://www.bibliothequeinterdite.fr")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_DH.LinkClicked
        Ouvrir_lien("http://www.edgeent.com/v2_fr/edge_minisite.asp?eidm=181")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_RT.LinkClicked
        Ouvrir_lien("http://www.edgeent.com/v2_fr/edge_minisite.asp?eidm=246")
    End Sub

    Private Sub LinkLabel_wcg_vox_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_wcg_vox.LinkClicked
        Ouvrir_lien("http://voxludi.net/groupes/warhammer-%e2%80%93-divers/forum/topic/wcg-le-generateur-de-personnage-pour-warhammer-v2/")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing the form is the only action in this class that is not a link.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Like the earlier handler, this one has no Handles clause and is not wired to any control by
    ''' this class.
    ''' </summary>
    Private Sub LinkLabel15_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Ouvrir_lien("http://ad-gloriam-imperator.forum.example/modules.php?name=Forums&file=viewtopic&t=1433")
    End Sub

    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        Ouvrir_lien("http://www.sden.org/forums/viewtopic.php?f=99&t=41424")
    End Sub

    Private Sub LinkLabel16_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel16.LinkClicked
        Ouvrir_lien("http://www.pandapirate.net/casus/viewtopic.php?f=26&t=17158")
    End Sub

    Private Sub LinkLabel_vox_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_vox.LinkClicked
        Ouvrir_lien("http://voxludi.net/groupes/dark-heresy-divers/forum/topic/dh-rt-w40kcg-le-gestionnaire-de-personnages/")
    End Sub

    Private Sub LinkLabel_dw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_DW.LinkClicked
        Ouvrir_lien("http://www.edgeent.com/v2_fr/edge_minisite.asp?eidm=247")
    End Sub

    Private Sub LinkLabel_bc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_BC.LinkClicked
        Ouvrir_lien("http://www.edgeent.com/v2_fr/edge_minisite.asp?eidm=298")
    End Sub

    Private Sub LinkLabel_blog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_blog.LinkClicked
        Ouvrir_lien("http://blog.w40kcg.example")
    End Sub

    Private Sub LinkLabel_edge_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_edge.LinkClicked
        Ouvrir_lien("http://www.edgeent.com/v2_fr/index.asp")
    End Sub
End Class
