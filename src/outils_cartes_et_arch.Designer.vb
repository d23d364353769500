Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outils_cartes_et_arch))
        Me.SuspendLayout()
        '
        'outils
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1126, 592)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "outils"
        Me.Text = "outils"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents cercle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents combobox_choix As New System.Windows.Forms.ComboBox
    Friend WithEvents combobox_type As System.Windows.Forms.ComboBox
    Friend WithEvents carte As New System.Windows.Forms.PictureBox
    Friend WithEvents label_voie As New System.Windows.Forms.Label
    Private index_trait As Integer
    Private index_ident As Integer

    Friend WithEvents combobox_choix_arch As New System.Windows.Forms.ComboBox
    Friend WithEvents textbox_nom_arch As New System.Windows.Forms.TextBox
    Friend WithEvents bouton_nouveau As New System.Windows.Forms.Button
    Friend WithEvents bouton_edit As New System.Windows.Forms.Button
    Friend WithEvents bouton_sauver As New System.Windows.Forms.Button
    Friend WithEvents bouton_cancel As New System.Windows.Forms.Button
    Friend WithEvents ajouter_trait As New System.Windows.Forms.Button
    Friend WithEvents textbox_f As New System.Windows.Forms.TextBox
    Friend WithEvents textbox_ag As New System.Windows.Forms.TextBox
    Friend WithEvents ajouter_competence As New System.Windows.Forms.Button
    Friend WithEvents ajouter_talent As New System.Windows.Forms.Button
    Friend WithEvents ajouter_pouvoir As New System.Windows.Forms.Button
    Friend WithEvents ajouter_armure As New System.Windows.Forms.Button
    Friend WithEvents ajouter_arme As New System.Windows.Forms.Button
    Friend WithEvents ajouter_equipement As New System.Windows.Forms.Button
    Friend WithEvents supprimer_trait As New System.Windows.Forms.Button
    Friend WithEvents supprimer_competence As New System.Windows.Forms.Button
    Friend WithEvents supprimer_talent As New System.Windows.Forms.Button
    Friend WithEvents supprimer_pouvoir As New System.Windows.Forms.Button
    Friend WithEvents supprimer_armure As New System.Windows.Forms.Button
    Friend WithEvents supprimer_arme As New System.Windows.Forms.Button
    Friend WithEvents supprimer_equipement As New System.Windows.Forms.Button
    Friend WithEvents ou_trait As New System.Windows.Forms.Button
    Friend WithEvents ou_competence As New System.Windows.Forms.Button
    Friend WithEvents ou_talent As New System.Windows.Forms.Button
    Friend WithEvents ou_pouvoir As New System.Windows.Forms.Button
    Friend WithEvents ou_arme As New System.Windows.Forms.Button
    Friend WithEvents ou_equipement As New System.Windows.Forms.Button
    Friend WithEvents argent As New System.Windows.Forms.Button
End Class
