' Cancelling demon editing sets mode to "read", deselects the demon in ComboBox_choix_démon, then
' calls Effacer_démon.
Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

    Private Sub Bouton_cancel_démon_Click(sender As System.Object, e As System.EventArgs) Handles bouton_cancel_démon.Click
        mode = "read"
        ComboBox_choix_démon.SelectedItem = Nothing
        Effacer_démon()
    End Sub

End Class
