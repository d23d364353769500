' Opens a character sheet, building a new character when the main W40KCG form has no character
' name, otherwise loading the named one; on closing it offers to save, then restores the main
' form's menus. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    Private Sub RT_perso_v3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If W40KCG.nom_perso_ouvert = "" Then
            'Si aucun perso n'est chargé : construction d'un nouveau pj
            Try

            Catch ex As Exception

            End Try
            Call Traitement_de_réaffichage_et_de_recalcul()
        Else
            'Sinon on charge le perso voulu
            Charger_perso(W40KCG.nom_perso_ouvert)
        End If
    End Sub

    Private Sub Me_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' AbortRetryIgnore (2) Or OkCancel (1) gives 3, the YesNoCancel style, so the reply is
        ' Yes, No or Cancel.
        Dim Msgbox_reponse As MsgBoxResult = MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
        If Msgbox_reponse = MsgBoxResult.Yes Then
            ' Clicking the save button runs its own handler, so saving here follows the same path
            ' as a manual save.
            Me.Bouton_sauvegarder.PerformClick()
        ElseIf Msgbox_reponse = MsgBoxResult.Cancel Then
            ' Cancelling keeps the form open and skips the menu reset below.
            e.Cancel = True
            Exit Sub
        End If

        If Msgbox_reponse = MsgBoxResult.Yes Or Msgbox_reponse = MsgBoxResult.No Then
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
            MyBase.Dispose()
        End If
    End Sub
End Class
