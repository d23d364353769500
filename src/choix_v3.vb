''' <summary>
''' Form that records how many choices were passed to Nouveau_choix and shows that count in its text
''' box when it loads.
''' </summary>
Public Class choix_v3
    Dim nb_args = Nothing

    Public Sub Nouveau_choix(ByVal type As String, ByVal ParamArray choix() As definition_choix_v3)

        nb_args = choix.Count

    End Sub

    Private Sub Choix_v3_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Reads nb_args, so Nouveau_choix has to be called before the form is shown.
    ''' </summary>
    Private Sub Choix_v3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TextBox_texte_choix.Visible = True
        TextBox_texte_choix.Text = nb_args

    End Sub
End Class
