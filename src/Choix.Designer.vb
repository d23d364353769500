<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Choix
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
        Me.components = New System.ComponentModel.Container()
        Me.bouton_valide_choix = New System.Windows.Forms.Button()
        Me.Label_texte_choix = New System.Windows.Forms.Label()
        Me.bouton_annuler = New System.Windows.Forms.Button()
        Me.TextBox_texte_choix = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_explication_choix = New System.Windows.Forms.Label()
        Me.ListBox_choix = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'bouton_valide_choix
        '
        Me.bouton_valide_choix.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bouton_valide_choix.Enabled = False
        Me.bouton_valide_choix.Location = New System.Drawing.Point(225, 230)
        Me.bouton_valide_choix.Name = "bouton_valide_choix"
        Me.bouton_valide_choix.Size = New System.Drawing.Size(67, 23)
        Me.bouton_valide_choix.TabIndex = 0
        Me.bouton_valide_choix.Text = "OK"
        '
        'Label_texte_choix
        '
        Me.Label_texte_choix.Location = New System.Drawing.Point(12, 9)
        Me.Label_texte_choix.Name = "Label_texte_choix"
        Me.Label_texte_choix.Size = New System.Drawing.Size(557, 54)
        Me.Label_texte_choix.TabIndex = 1
        Me.Label_texte_choix.Text = "Texte du choix"
        '
        'bouton_annuler
        '
        Me.bouton_annuler.Location = New System.Drawing.Point(298, 230)
        Me.bouton_annuler.Name = "bouton_annuler"
        Me.bouton_annuler.Size = New System.Drawing.Size(75, 23)
        Me.bouton_annuler.TabIndex = 3
        Me.bouton_annuler.Text = "Annuler"
        Me.bouton_annuler.UseVisualStyleBackColor = True
        '
        'TextBox_texte_choix
        '
        Me.TextBox_texte_choix.Location = New System.Drawing.Point(15, 67)
        Me.TextBox_texte_choix.Name = "TextBox_texte_choix"
        Me.TextBox_texte_choix.Size = New System.Drawing.Size(554, 20)
        Me.TextBox_texte_choix.TabIndex = 4
        Me.TextBox_texte_choix.Visible = False
        '
        'Label_explication_choix
        '
        Me.Label_explication_choix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_explication_choix.Location = New System.Drawing.Point(12, 184)
        Me.Label_explication_choix.Name = "Label_explication_choix"
        Me.Label_explication_choix.Size = New System.Drawing.Size(557, 33)
        Me.Label_explication_choix.TabIndex = 5
        '
        'ListBox_choix
        '
        Me.ListBox_choix.FormattingEnabled = True
        Me.ListBox_choix.Location = New System.Drawing.Point(14, 67)
        Me.ListBox_choix.Name = "ListBox_choix"
        Me.ListBox_choix.Size = New System.Drawing.Size(555, 108)
        Me.ListBox_choix.TabIndex = 6
        '
        'Choix
        '
        Me.AcceptButton = Me.bouton_valide_choix
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 265)
        Me.Controls.Add(Me.ListBox_choix)
        Me.Controls.Add(Me.Label_explication_choix)
        Me.Controls.Add(Me.TextBox_texte_choix)
        Me.Controls.Add(Me.bouton_annuler)
        Me.Controls.Add(Me.bouton_valide_choix)
        Me.Controls.Add(Me.Label_texte_choix)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Choix"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choix"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bouton_valide_choix As System.Windows.Forms.Button
    Friend WithEvents Label_texte_choix As System.Windows.Forms.Label
    Friend WithEvents bouton_annuler As System.Windows.Forms.Button
    Friend WithEvents TextBox_texte_choix As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label_explication_choix As System.Windows.Forms.Label
    Friend WithEvents ListBox_choix As System.Windows.Forms.ListBox
End Class
