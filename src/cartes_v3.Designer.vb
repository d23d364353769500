<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cartes_v3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cartes_v3))
        Me.carte = New System.Windows.Forms.PictureBox()
        Me.GroupBox_choix_monde = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox_type_monde = New System.Windows.Forms.ComboBox()
        Me.ComboBox_nom_monde = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_provenance = New System.Windows.Forms.TextBox()
        Me.TextBox_description = New System.Windows.Forms.TextBox()
        Me.TextBox_sous_secteur = New System.Windows.Forms.TextBox()
        Me.TextBox_type_monde = New System.Windows.Forms.TextBox()
        Me.TextBox_nom_monde = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.carte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_choix_monde.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'carte
        '
        Me.carte.Location = New System.Drawing.Point(12, 12)
        Me.carte.Name = "carte"
        Me.carte.Size = New System.Drawing.Size(1233, 800)
        Me.carte.TabIndex = 0
        Me.carte.TabStop = False
        '
        'GroupBox_choix_monde
        '
        Me.GroupBox_choix_monde.Controls.Add(Me.Label2)
        Me.GroupBox_choix_monde.Controls.Add(Me.Label1)
        Me.GroupBox_choix_monde.Controls.Add(Me.ComboBox_type_monde)
        Me.GroupBox_choix_monde.Controls.Add(Me.ComboBox_nom_monde)
        Me.GroupBox_choix_monde.Location = New System.Drawing.Point(1249, 41)
        Me.GroupBox_choix_monde.Name = "GroupBox_choix_monde"
        Me.GroupBox_choix_monde.Size = New System.Drawing.Size(187, 142)
        Me.GroupBox_choix_monde.TabIndex = 1
        Me.GroupBox_choix_monde.TabStop = False
        Me.GroupBox_choix_monde.Text = "Choix d'un monde (0)"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Par type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Par nom"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_type_monde
        '
        Me.ComboBox_type_monde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_monde.FormattingEnabled = True
        Me.ComboBox_type_monde.Location = New System.Drawing.Point(6, 97)
        Me.ComboBox_type_monde.Name = "ComboBox_type_monde"
        Me.ComboBox_type_monde.Size = New System.Drawing.Size(175, 21)
        Me.ComboBox_type_monde.Sorted = True
        Me.ComboBox_type_monde.TabIndex = 1
        '
        'ComboBox_nom_monde
        '
        Me.ComboBox_nom_monde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_nom_monde.FormattingEnabled = True
        Me.ComboBox_nom_monde.Location = New System.Drawing.Point(6, 39)
        Me.ComboBox_nom_monde.Name = "ComboBox_nom_monde"
        Me.ComboBox_nom_monde.Size = New System.Drawing.Size(175, 21)
        Me.ComboBox_nom_monde.Sorted = True
        Me.ComboBox_nom_monde.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_provenance)
        Me.GroupBox2.Controls.Add(Me.TextBox_description)
        Me.GroupBox2.Controls.Add(Me.TextBox_sous_secteur)
        Me.GroupBox2.Controls.Add(Me.TextBox_type_monde)
        Me.GroupBox2.Controls.Add(Me.TextBox_nom_monde)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(1251, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(187, 356)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informations"
        '
        'TextBox_provenance
        '
        Me.TextBox_provenance.Location = New System.Drawing.Point(6, 177)
        Me.TextBox_provenance.Name = "TextBox_provenance"
        Me.TextBox_provenance.ReadOnly = True
        Me.TextBox_provenance.Size = New System.Drawing.Size(175, 20)
        Me.TextBox_provenance.TabIndex = 13
        '
        'TextBox_description
        '
        Me.TextBox_description.Location = New System.Drawing.Point(6, 223)
        Me.TextBox_description.Multiline = True
        Me.TextBox_description.Name = "TextBox_description"
        Me.TextBox_description.ReadOnly = True
        Me.TextBox_description.Size = New System.Drawing.Size(175, 127)
        Me.TextBox_description.TabIndex = 12
        '
        'TextBox_sous_secteur
        '
        Me.TextBox_sous_secteur.Location = New System.Drawing.Point(6, 131)
        Me.TextBox_sous_secteur.Name = "TextBox_sous_secteur"
        Me.TextBox_sous_secteur.ReadOnly = True
        Me.TextBox_sous_secteur.Size = New System.Drawing.Size(175, 20)
        Me.TextBox_sous_secteur.TabIndex = 11
        '
        'TextBox_type_monde
        '
        Me.TextBox_type_monde.Location = New System.Drawing.Point(6, 85)
        Me.TextBox_type_monde.Name = "TextBox_type_monde"
        Me.TextBox_type_monde.ReadOnly = True
        Me.TextBox_type_monde.Size = New System.Drawing.Size(175, 20)
        Me.TextBox_type_monde.TabIndex = 10
        '
        'TextBox_nom_monde
        '
        Me.TextBox_nom_monde.Location = New System.Drawing.Point(6, 39)
        Me.TextBox_nom_monde.Name = "TextBox_nom_monde"
        Me.TextBox_nom_monde.ReadOnly = True
        Me.TextBox_nom_monde.Size = New System.Drawing.Size(175, 20)
        Me.TextBox_nom_monde.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(6, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Description"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(6, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Provenance"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(6, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Sous-Secteur"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(6, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nom"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cartes_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1448, 823)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox_choix_monde)
        Me.Controls.Add(Me.carte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cartes_v3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "cartes_v3"
        CType(Me.carte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_choix_monde.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents carte As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_choix_monde As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_type_monde As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_nom_monde As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_provenance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_description As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_sous_secteur As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_type_monde As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_nom_monde As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cercle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents canvas As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
