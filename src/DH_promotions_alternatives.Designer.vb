<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DH_promotions_alternatives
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_promotions_alternatives))
        Me.liste_promotions_alternatives = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.label_provenance = New System.Windows.Forms.TextBox()
        Me.label_conditions = New System.Windows.Forms.TextBox()
        Me.label_rang = New System.Windows.Forms.TextBox()
        Me.label_carriere = New System.Windows.Forms.TextBox()
        Me.label_nom = New System.Windows.Forms.TextBox()
        Me.label_description = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.liste_competences = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.liste_talents = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'liste_promotions_alternatives
        '
        Me.liste_promotions_alternatives.Dock = System.Windows.Forms.DockStyle.Left
        Me.liste_promotions_alternatives.FormattingEnabled = True
        Me.liste_promotions_alternatives.Location = New System.Drawing.Point(0, 0)
        Me.liste_promotions_alternatives.Name = "liste_promotions_alternatives"
        Me.liste_promotions_alternatives.Size = New System.Drawing.Size(190, 606)
        Me.liste_promotions_alternatives.Sorted = True
        Me.liste_promotions_alternatives.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(190, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(524, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nom :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 27)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Carrière requise :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 27)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Rang :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 27)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Conditions :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 28)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Provenance :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.23664!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.76336!))
        Me.TableLayoutPanel1.Controls.Add(Me.label_provenance, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.label_conditions, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.label_rang, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.label_carriere, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.label_nom, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(190, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(524, 142)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'label_provenance
        '
        Me.label_provenance.BackColor = System.Drawing.Color.White
        Me.label_provenance.Location = New System.Drawing.Point(131, 116)
        Me.label_provenance.Name = "label_provenance"
        Me.label_provenance.ReadOnly = True
        Me.label_provenance.Size = New System.Drawing.Size(389, 20)
        Me.label_provenance.TabIndex = 12
        '
        'label_conditions
        '
        Me.label_conditions.BackColor = System.Drawing.Color.White
        Me.label_conditions.Location = New System.Drawing.Point(131, 88)
        Me.label_conditions.Name = "label_conditions"
        Me.label_conditions.ReadOnly = True
        Me.label_conditions.Size = New System.Drawing.Size(389, 20)
        Me.label_conditions.TabIndex = 11
        '
        'label_rang
        '
        Me.label_rang.BackColor = System.Drawing.Color.White
        Me.label_rang.Location = New System.Drawing.Point(131, 60)
        Me.label_rang.Name = "label_rang"
        Me.label_rang.ReadOnly = True
        Me.label_rang.Size = New System.Drawing.Size(389, 20)
        Me.label_rang.TabIndex = 10
        '
        'label_carriere
        '
        Me.label_carriere.BackColor = System.Drawing.Color.White
        Me.label_carriere.Location = New System.Drawing.Point(131, 32)
        Me.label_carriere.Name = "label_carriere"
        Me.label_carriere.ReadOnly = True
        Me.label_carriere.Size = New System.Drawing.Size(389, 20)
        Me.label_carriere.TabIndex = 9
        '
        'label_nom
        '
        Me.label_nom.BackColor = System.Drawing.Color.White
        Me.label_nom.Location = New System.Drawing.Point(131, 4)
        Me.label_nom.Name = "label_nom"
        Me.label_nom.ReadOnly = True
        Me.label_nom.Size = New System.Drawing.Size(389, 20)
        Me.label_nom.TabIndex = 8
        '
        'label_description
        '
        Me.label_description.BackColor = System.Drawing.Color.White
        Me.label_description.Dock = System.Windows.Forms.DockStyle.Top
        Me.label_description.Location = New System.Drawing.Point(190, 167)
        Me.label_description.Multiline = True
        Me.label_description.Name = "label_description"
        Me.label_description.ReadOnly = True
        Me.label_description.Size = New System.Drawing.Size(524, 57)
        Me.label_description.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(190, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(524, 25)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Compétences :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'liste_competences
        '
        Me.liste_competences.Dock = System.Windows.Forms.DockStyle.Top
        Me.liste_competences.FormattingEnabled = True
        Me.liste_competences.Location = New System.Drawing.Point(190, 249)
        Me.liste_competences.Name = "liste_competences"
        Me.liste_competences.Size = New System.Drawing.Size(524, 173)
        Me.liste_competences.Sorted = True
        Me.liste_competences.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(190, 422)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(524, 25)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Talents :"
        '
        'liste_talents
        '
        Me.liste_talents.Dock = System.Windows.Forms.DockStyle.Top
        Me.liste_talents.FormattingEnabled = True
        Me.liste_talents.Location = New System.Drawing.Point(190, 447)
        Me.liste_talents.Name = "liste_talents"
        Me.liste_talents.Size = New System.Drawing.Size(524, 160)
        Me.liste_talents.Sorted = True
        Me.liste_talents.TabIndex = 12
        '
        'promotions_alternatives
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 606)
        Me.Controls.Add(Me.liste_talents)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.liste_competences)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.label_description)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.liste_promotions_alternatives)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "promotions_alternatives"
        Me.Text = "Promotions Alternatives"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents liste_promotions_alternatives As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents label_provenance As System.Windows.Forms.TextBox
    Friend WithEvents label_conditions As System.Windows.Forms.TextBox
    Friend WithEvents label_rang As System.Windows.Forms.TextBox
    Friend WithEvents label_carriere As System.Windows.Forms.TextBox
    Friend WithEvents label_nom As System.Windows.Forms.TextBox
    Friend WithEvents label_description As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents liste_competences As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents liste_talents As System.Windows.Forms.ListBox
End Class
