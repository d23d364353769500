' Declares the form's buttons and labels as fields and releases its component container when the
' form is disposed. Because the fields are declared WithEvents, any method with a Handles clause
' naming one of them is wired to that control's events automatically. Dispose frees the container
' before the base form does its own cleanup.
Imports System.Xml.XPath
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposing is True only on an explicit Dispose call, not from the finalizer. The
            ' container may be Nothing, so the check avoids disposing a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if releasing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents bouton_choix_mode_escouade_defense As Button
    Friend WithEvents bouton_restriction_spécialité As Button
    Friend WithEvents bouton_croyances As Button
    Friend WithEvents bouton_statut_actuel As Button
    Friend WithEvents bouton_ennemis As Button
    Friend WithEvents bouton_amis As Button
    Friend WithEvents bouton_ajout_pack_ameliorations As Button
    Friend WithEvents bouton_pas_a_pas As Button
    Friend WithEvents Label_nom_chapitre As Label
    Friend WithEvents Label_mode_solo As Label
    Friend WithEvents Label_spés_interdites As Label
    Friend WithEvents Label_implant_non_fonctionnel As Label
    Friend WithEvents Label_code_conduite As Label
    Friend WithEvents Label_mode_escouade_assaut As Label
    Friend WithEvents Label_mode_escouade_defense As Label
    Friend WithEvents Label_description As Label
    Friend WithEvents Label_malediction_primarque_nom As Label
    Friend WithEvents Label_malediction_primarque_effet3 As Label
    Friend WithEvents Label_malediction_primarque_effet2 As Label
    Friend WithEvents Label_malediction_primarque_effet1 As Label
    Friend WithEvents bouton_modifier_malediction_primarque As Button
    Friend WithEvents bouton_implants_non_fonctionnels As Button
    Friend WithEvents bouton_réaffiche_infos As Button

End Class
