<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parametrages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parametrages))
        Me.extensions_valid = New System.Windows.Forms.Button()
        Me.extensions_cancel = New System.Windows.Forms.Button()
        Me.label_jeu = New System.Windows.Forms.Label()
        Me.GroupBox_options = New System.Windows.Forms.GroupBox()
        Me.combobox_jeu = New System.Windows.Forms.ComboBox()
        Me.GroupBox_options.SuspendLayout()
        Me.SuspendLayout()
        '
        'extensions_valid
        '
        Me.extensions_valid.Location = New System.Drawing.Point(24, 520)
        Me.extensions_valid.Name = "extensions_valid"
        Me.extensions_valid.Size = New System.Drawing.Size(75, 23)
        Me.extensions_valid.TabIndex = 1
        Me.extensions_valid.Text = "OK"
        Me.extensions_valid.UseVisualStyleBackColor = True
        '
        'extensions_cancel
        '
        Me.extensions_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.extensions_cancel.Location = New System.Drawing.Point(151, 520)
        Me.extensions_cancel.Name = "extensions_cancel"
        Me.extensions_cancel.Size = New System.Drawing.Size(75, 23)
        Me.extensions_cancel.TabIndex = 2
        Me.extensions_cancel.Text = "Annuler"
        Me.extensions_cancel.UseVisualStyleBackColor = True
        '
        'label_jeu
        '
        Me.label_jeu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_jeu.Location = New System.Drawing.Point(6, 28)
        Me.label_jeu.Name = "label_jeu"
        Me.label_jeu.Size = New System.Drawing.Size(163, 23)
        Me.label_jeu.TabIndex = 3
        Me.label_jeu.Text = "Selection du jeu de départ"
        Me.label_jeu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_options
        '
        Me.GroupBox_options.Controls.Add(Me.combobox_jeu)
        Me.GroupBox_options.Controls.Add(Me.label_jeu)
        Me.GroupBox_options.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox_options.Name = "GroupBox_options"
        Me.GroupBox_options.Size = New System.Drawing.Size(593, 502)
        Me.GroupBox_options.TabIndex = 4
        Me.GroupBox_options.TabStop = False
        Me.GroupBox_options.Text = "Options"
        '
        'combobox_jeu
        '
        Me.combobox_jeu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combobox_jeu.FormattingEnabled = True
        Me.combobox_jeu.Location = New System.Drawing.Point(175, 30)
        Me.combobox_jeu.Name = "combobox_jeu"
        Me.combobox_jeu.Size = New System.Drawing.Size(126, 21)
        Me.combobox_jeu.TabIndex = 4
        '
        'parametrages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.extensions_cancel
        Me.ClientSize = New System.Drawing.Size(617, 555)
        Me.Controls.Add(Me.GroupBox_options)
        Me.Controls.Add(Me.extensions_cancel)
        Me.Controls.Add(Me.extensions_valid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "parametrages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extensions"
        Me.GroupBox_options.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_options As System.Windows.Forms.GroupBox
    Friend WithEvents extensions_valid As System.Windows.Forms.Button
    Friend WithEvents extensions_cancel As System.Windows.Forms.Button
    Friend WithEvents label_jeu As System.Windows.Forms.Label
    Friend WithEvents combobox_jeu As System.Windows.Forms.ComboBox
End Class
