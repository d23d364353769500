<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class outil_conversion_données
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
        Me.combobox_type_données = New System.Windows.Forms.ComboBox()
        Me.bouton_convertir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'combobox_type_données
        '
        Me.combobox_type_données.FormattingEnabled = True
        Me.combobox_type_données.Location = New System.Drawing.Point(12, 12)
        Me.combobox_type_données.Name = "combobox_type_données"
        Me.combobox_type_données.Size = New System.Drawing.Size(241, 21)
        Me.combobox_type_données.TabIndex = 0
        '
        'bouton_convertir
        '
        Me.bouton_convertir.Location = New System.Drawing.Point(259, 12)
        Me.bouton_convertir.Name = "bouton_convertir"
        Me.bouton_convertir.Size = New System.Drawing.Size(148, 23)
        Me.bouton_convertir.TabIndex = 1
        Me.bouton_convertir.Text = "Convertir"
        Me.bouton_convertir.UseVisualStyleBackColor = True
        '
        'outil_conversion_données
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.bouton_convertir)
        Me.Controls.Add(Me.combobox_type_données)
        Me.Name = "outil_conversion_données"
        Me.Text = "Outil de conversion des données"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents combobox_type_données As System.Windows.Forms.ComboBox
    Friend WithEvents bouton_convertir As System.Windows.Forms.Button
End Class
