<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class outil_conversion_persos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(outil_conversion_persos))
        Me.groupbox_liste_persos = New System.Windows.Forms.GroupBox()
        Me.bouton_convertir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'groupbox_liste_persos
        '
        Me.groupbox_liste_persos.Location = New System.Drawing.Point(12, 12)
        Me.groupbox_liste_persos.Name = "groupbox_liste_persos"
        Me.groupbox_liste_persos.Size = New System.Drawing.Size(270, 426)
        Me.groupbox_liste_persos.TabIndex = 0
        Me.groupbox_liste_persos.TabStop = False
        Me.groupbox_liste_persos.Text = "Liste des personnages à convertir"
        '
        'bouton_convertir
        '
        Me.bouton_convertir.Enabled = False
        Me.bouton_convertir.Location = New System.Drawing.Point(288, 179)
        Me.bouton_convertir.Name = "bouton_convertir"
        Me.bouton_convertir.Size = New System.Drawing.Size(75, 23)
        Me.bouton_convertir.TabIndex = 2
        Me.bouton_convertir.Text = "Convertir"
        Me.bouton_convertir.UseVisualStyleBackColor = True
        '
        'outil_conversion_persos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 450)
        Me.Controls.Add(Me.bouton_convertir)
        Me.Controls.Add(Me.groupbox_liste_persos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "outil_conversion_persos"
        Me.Text = "Conversion des personnages Rogue Trader"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents groupbox_liste_persos As System.Windows.Forms.GroupBox
    Friend WithEvents bouton_convertir As System.Windows.Forms.Button

End Class
