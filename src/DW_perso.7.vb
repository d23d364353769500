Option Compare Text

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

#Region "Sauvegarde et fermeture"

    Private Sub ToolStripButton_sauvegarder_Click(sender As Object, e As EventArgs) Handles ToolStripButton_sauvegarder.Click
        Sauvegarder_perso(perso_dw)
    End Sub

    Private Sub DW_perso_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Résultat_Save As MsgBoxResult = MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
        If Résultat_Save = MsgBoxResult.Yes Then
            ToolStripButton_sauvegarder.PerformClick()
        ElseIf Résultat_Save = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
        If Résultat_Save = MsgBoxResult.Yes Or Résultat_Save = MsgBoxResult.No Then
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        End If
    End Sub

#End Region

End Class
