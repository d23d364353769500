<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class liste_persos_v3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(liste_persos_v3))
        Me.Listbox_objets = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label_intitulé1 = New System.Windows.Forms.Label()
        Me.Textbox_intitulé1 = New System.Windows.Forms.TextBox()
        Me.label_intitulé2 = New System.Windows.Forms.Label()
        Me.label_intitulé3 = New System.Windows.Forms.Label()
        Me.label_intitulé4 = New System.Windows.Forms.Label()
        Me.Label_intitulé5 = New System.Windows.Forms.Label()
        Me.Textbox_intitulé2 = New System.Windows.Forms.TextBox()
        Me.Textbox_intitulé3 = New System.Windows.Forms.TextBox()
        Me.Textbox_intitulé4 = New System.Windows.Forms.TextBox()
        Me.Textbox_extensions = New System.Windows.Forms.RichTextBox()
        Me.Bouton_ok = New System.Windows.Forms.Button()
        Me.Bouton_annuler = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Listbox_objets
        '
        Me.Listbox_objets.Dock = System.Windows.Forms.DockStyle.Left
        Me.Listbox_objets.FormattingEnabled = True
        Me.Listbox_objets.Location = New System.Drawing.Point(0, 0)
        Me.Listbox_objets.Name = "Listbox_objets"
        Me.Listbox_objets.Size = New System.Drawing.Size(294, 562)
        Me.Listbox_objets.Sorted = True
        Me.Listbox_objets.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(294, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 27)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_intitulé1
        '
        Me.label_intitulé1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_intitulé1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé1.Location = New System.Drawing.Point(294, 27)
        Me.label_intitulé1.Name = "label_intitulé1"
        Me.label_intitulé1.Size = New System.Drawing.Size(100, 27)
        Me.label_intitulé1.TabIndex = 11
        Me.label_intitulé1.Text = "Nom du perso :"
        Me.label_intitulé1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox_intitulé1
        '
        Me.Textbox_intitulé1.Location = New System.Drawing.Point(394, 27)
        Me.Textbox_intitulé1.Multiline = True
        Me.Textbox_intitulé1.Name = "Textbox_intitulé1"
        Me.Textbox_intitulé1.ReadOnly = True
        Me.Textbox_intitulé1.Size = New System.Drawing.Size(251, 27)
        Me.Textbox_intitulé1.TabIndex = 12
        '
        'label_intitulé2
        '
        Me.label_intitulé2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_intitulé2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé2.Location = New System.Drawing.Point(294, 54)
        Me.label_intitulé2.Name = "label_intitulé2"
        Me.label_intitulé2.Size = New System.Drawing.Size(100, 27)
        Me.label_intitulé2.TabIndex = 13
        Me.label_intitulé2.Text = "Carrière :"
        Me.label_intitulé2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_intitulé3
        '
        Me.label_intitulé3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_intitulé3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé3.Location = New System.Drawing.Point(294, 81)
        Me.label_intitulé3.Name = "label_intitulé3"
        Me.label_intitulé3.Size = New System.Drawing.Size(100, 27)
        Me.label_intitulé3.TabIndex = 14
        Me.label_intitulé3.Text = "Promotion :"
        Me.label_intitulé3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_intitulé4
        '
        Me.label_intitulé4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_intitulé4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé4.Location = New System.Drawing.Point(294, 108)
        Me.label_intitulé4.Name = "label_intitulé4"
        Me.label_intitulé4.Size = New System.Drawing.Size(100, 27)
        Me.label_intitulé4.TabIndex = 15
        Me.label_intitulé4.Text = "Version :"
        Me.label_intitulé4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_intitulé5
        '
        Me.Label_intitulé5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_intitulé5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_intitulé5.Location = New System.Drawing.Point(294, 135)
        Me.Label_intitulé5.Name = "Label_intitulé5"
        Me.Label_intitulé5.Size = New System.Drawing.Size(351, 27)
        Me.Label_intitulé5.TabIndex = 16
        Me.Label_intitulé5.Text = "Extensions requises :"
        Me.Label_intitulé5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox_intitulé2
        '
        Me.Textbox_intitulé2.Location = New System.Drawing.Point(394, 54)
        Me.Textbox_intitulé2.Multiline = True
        Me.Textbox_intitulé2.Name = "Textbox_intitulé2"
        Me.Textbox_intitulé2.ReadOnly = True
        Me.Textbox_intitulé2.Size = New System.Drawing.Size(251, 27)
        Me.Textbox_intitulé2.TabIndex = 17
        '
        'Textbox_intitulé3
        '
        Me.Textbox_intitulé3.Location = New System.Drawing.Point(394, 81)
        Me.Textbox_intitulé3.Multiline = True
        Me.Textbox_intitulé3.Name = "Textbox_intitulé3"
        Me.Textbox_intitulé3.ReadOnly = True
        Me.Textbox_intitulé3.Size = New System.Drawing.Size(251, 27)
        Me.Textbox_intitulé3.TabIndex = 18
        '
        'Textbox_intitulé4
        '
        Me.Textbox_intitulé4.Location = New System.Drawing.Point(394, 108)
        Me.Textbox_intitulé4.Multiline = True
        Me.Textbox_intitulé4.Name = "Textbox_intitulé4"
        Me.Textbox_intitulé4.ReadOnly = True
        Me.Textbox_intitulé4.Size = New System.Drawing.Size(251, 27)
        Me.Textbox_intitulé4.TabIndex = 19
        '
        'Textbox_extensions
        '
        Me.Textbox_extensions.Location = New System.Drawing.Point(294, 162)
        Me.Textbox_extensions.Name = "Textbox_extensions"
        Me.Textbox_extensions.Size = New System.Drawing.Size(351, 122)
        Me.Textbox_extensions.TabIndex = 20
        Me.Textbox_extensions.Text = ""
        '
        'Bouton_ok
        '
        Me.Bouton_ok.Enabled = False
        Me.Bouton_ok.Location = New System.Drawing.Point(345, 527)
        Me.Bouton_ok.Name = "Bouton_ok"
        Me.Bouton_ok.Size = New System.Drawing.Size(75, 23)
        Me.Bouton_ok.TabIndex = 21
        Me.Bouton_ok.Text = "OK"
        Me.Bouton_ok.UseVisualStyleBackColor = True
        '
        'Bouton_annuler
        '
        Me.Bouton_annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bouton_annuler.Location = New System.Drawing.Point(507, 527)
        Me.Bouton_annuler.Name = "Bouton_annuler"
        Me.Bouton_annuler.Size = New System.Drawing.Size(75, 23)
        Me.Bouton_annuler.TabIndex = 22
        Me.Bouton_annuler.Text = "Annuler"
        Me.Bouton_annuler.UseVisualStyleBackColor = True
        '
        'liste_persos_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bouton_annuler
        Me.ClientSize = New System.Drawing.Size(645, 562)
        Me.Controls.Add(Me.Bouton_annuler)
        Me.Controls.Add(Me.Bouton_ok)
        Me.Controls.Add(Me.Textbox_extensions)
        Me.Controls.Add(Me.Textbox_intitulé4)
        Me.Controls.Add(Me.Textbox_intitulé3)
        Me.Controls.Add(Me.Textbox_intitulé2)
        Me.Controls.Add(Me.Label_intitulé5)
        Me.Controls.Add(Me.label_intitulé4)
        Me.Controls.Add(Me.label_intitulé3)
        Me.Controls.Add(Me.label_intitulé2)
        Me.Controls.Add(Me.Textbox_intitulé1)
        Me.Controls.Add(Me.label_intitulé1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Listbox_objets)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(30, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "liste_persos_v3"
        Me.Text = "Liste des persos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Listbox_objets As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label_intitulé1 As System.Windows.Forms.Label
    Friend WithEvents Textbox_intitulé1 As System.Windows.Forms.TextBox
    Friend WithEvents label_intitulé2 As System.Windows.Forms.Label
    Friend WithEvents label_intitulé3 As System.Windows.Forms.Label
    Friend WithEvents label_intitulé4 As System.Windows.Forms.Label
    Friend WithEvents Label_intitulé5 As System.Windows.Forms.Label
    Friend WithEvents Textbox_intitulé2 As System.Windows.Forms.TextBox
    Friend WithEvents Textbox_intitulé3 As System.Windows.Forms.TextBox
    Friend WithEvents Textbox_intitulé4 As System.Windows.Forms.TextBox
    Friend WithEvents Textbox_extensions As System.Windows.Forms.RichTextBox
    Friend WithEvents Bouton_ok As System.Windows.Forms.Button
    Friend WithEvents Bouton_annuler As System.Windows.Forms.Button
End Class
