<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DH_depense_xp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_depense_xp))
        Me.ListBox_choix_depense = New System.Windows.Forms.ListBox()
        Me.bouton_valide_depense = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListBox_choix_depense
        '
        Me.ListBox_choix_depense.FormattingEnabled = True
        Me.ListBox_choix_depense.Location = New System.Drawing.Point(30, 33)
        Me.ListBox_choix_depense.Name = "ListBox_choix_depense"
        Me.ListBox_choix_depense.Size = New System.Drawing.Size(346, 225)
        Me.ListBox_choix_depense.Sorted = True
        Me.ListBox_choix_depense.TabIndex = 0
        '
        'bouton_valide_depense
        '
        Me.bouton_valide_depense.Enabled = False
        Me.bouton_valide_depense.Location = New System.Drawing.Point(123, 264)
        Me.bouton_valide_depense.Name = "bouton_valide_depense"
        Me.bouton_valide_depense.Size = New System.Drawing.Size(140, 40)
        Me.bouton_valide_depense.TabIndex = 1
        Me.bouton_valide_depense.Text = "Valider le choix"
        Me.bouton_valide_depense.UseVisualStyleBackColor = True
        '
        'depense_xp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 316)
        Me.Controls.Add(Me.bouton_valide_depense)
        Me.Controls.Add(Me.ListBox_choix_depense)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "depense_xp"
        Me.Text = "depense_xp"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox_choix_depense As System.Windows.Forms.ListBox
    Friend WithEvents bouton_valide_depense As System.Windows.Forms.Button
End Class
