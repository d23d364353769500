<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class choix_v3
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
        Me.Label_explication_choix = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox_texte_choix = New System.Windows.Forms.TextBox()
        Me.bouton_annuler = New System.Windows.Forms.Button()
        Me.bouton_valide_choix = New System.Windows.Forms.Button()
        Me.ComboBox_choix = New System.Windows.Forms.ComboBox()
        Me.Label_texte_choix = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_explication_choix
        '
        Me.Label_explication_choix.Location = New System.Drawing.Point(9, 92)
        Me.Label_explication_choix.Name = "Label_explication_choix"
        Me.Label_explication_choix.Size = New System.Drawing.Size(557, 33)
        Me.Label_explication_choix.TabIndex = 11
        '
        'TextBox_texte_choix
        '
        Me.TextBox_texte_choix.Location = New System.Drawing.Point(12, 69)
        Me.TextBox_texte_choix.Name = "TextBox_texte_choix"
        Me.TextBox_texte_choix.Size = New System.Drawing.Size(554, 20)
        Me.TextBox_texte_choix.TabIndex = 10
        Me.TextBox_texte_choix.Visible = False
        '
        'bouton_annuler
        '
        Me.bouton_annuler.Location = New System.Drawing.Point(295, 128)
        Me.bouton_annuler.Name = "bouton_annuler"
        Me.bouton_annuler.Size = New System.Drawing.Size(75, 23)
        Me.bouton_annuler.TabIndex = 9
        Me.bouton_annuler.Text = "Annuler"
        Me.bouton_annuler.UseVisualStyleBackColor = True
        '
        'bouton_valide_choix
        '
        Me.bouton_valide_choix.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bouton_valide_choix.Enabled = False
        Me.bouton_valide_choix.Location = New System.Drawing.Point(222, 128)
        Me.bouton_valide_choix.Name = "bouton_valide_choix"
        Me.bouton_valide_choix.Size = New System.Drawing.Size(67, 23)
        Me.bouton_valide_choix.TabIndex = 6
        Me.bouton_valide_choix.Text = "OK"
        '
        'ComboBox_choix
        '
        Me.ComboBox_choix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_choix.FormattingEnabled = True
        Me.ComboBox_choix.Location = New System.Drawing.Point(12, 68)
        Me.ComboBox_choix.Name = "ComboBox_choix"
        Me.ComboBox_choix.Size = New System.Drawing.Size(554, 21)
        Me.ComboBox_choix.TabIndex = 8
        Me.ComboBox_choix.Visible = False
        '
        'Label_texte_choix
        '
        Me.Label_texte_choix.Location = New System.Drawing.Point(9, 11)
        Me.Label_texte_choix.Name = "Label_texte_choix"
        Me.Label_texte_choix.Size = New System.Drawing.Size(557, 54)
        Me.Label_texte_choix.TabIndex = 7
        Me.Label_texte_choix.Text = "Texte du choix"
        '
        'choix_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 162)
        Me.Controls.Add(Me.Label_explication_choix)
        Me.Controls.Add(Me.TextBox_texte_choix)
        Me.Controls.Add(Me.bouton_annuler)
        Me.Controls.Add(Me.bouton_valide_choix)
        Me.Controls.Add(Me.ComboBox_choix)
        Me.Controls.Add(Me.Label_texte_choix)
        Me.Name = "choix_v3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "choix_v3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_explication_choix As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox_texte_choix As System.Windows.Forms.TextBox
    Friend WithEvents bouton_annuler As System.Windows.Forms.Button
    Friend WithEvents bouton_valide_choix As System.Windows.Forms.Button
    Friend WithEvents ComboBox_choix As System.Windows.Forms.ComboBox
    Friend WithEvents Label_texte_choix As System.Windows.Forms.Label
End Class
