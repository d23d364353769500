<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class competences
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(competences))
        Me.liste_competences = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.registre_comp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.car_comp = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.type_comp = New System.Windows.Forms.TextBox()
        Me.nom_comp = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.disponible_comp = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.provenance_comp = New System.Windows.Forms.TextBox()
        Me.description_comp = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'liste_competences
        '
        Me.liste_competences.Dock = System.Windows.Forms.DockStyle.Left
        Me.liste_competences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liste_competences.FormattingEnabled = True
        Me.liste_competences.Location = New System.Drawing.Point(0, 0)
        Me.liste_competences.Name = "liste_competences"
        Me.liste_competences.Size = New System.Drawing.Size(306, 556)
        Me.liste_competences.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(306, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 27)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(4, 1)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(91, 20)
        Me.label2.TabIndex = 3
        Me.label2.Text = "Competence :"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label3.Location = New System.Drawing.Point(4, 27)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(91, 20)
        Me.label3.TabIndex = 5
        Me.label3.Text = "Type :"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.registre_comp, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.car_comp, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.type_comp, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.nom_comp, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.disponible_comp, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.provenance_comp, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(306, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(351, 162)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'registre_comp
        '
        Me.registre_comp.Location = New System.Drawing.Point(116, 82)
        Me.registre_comp.Name = "registre_comp"
        Me.registre_comp.ReadOnly = True
        Me.registre_comp.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.registre_comp.Size = New System.Drawing.Size(230, 20)
        Me.registre_comp.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(4, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Registre :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'car_comp
        '
        Me.car_comp.Location = New System.Drawing.Point(116, 56)
        Me.car_comp.Name = "car_comp"
        Me.car_comp.ReadOnly = True
        Me.car_comp.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.car_comp.Size = New System.Drawing.Size(230, 20)
        Me.car_comp.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(4, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 20)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Caracteristique :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'type_comp
        '
        Me.type_comp.Location = New System.Drawing.Point(116, 30)
        Me.type_comp.Name = "type_comp"
        Me.type_comp.ReadOnly = True
        Me.type_comp.Size = New System.Drawing.Size(230, 20)
        Me.type_comp.TabIndex = 7
        '
        'nom_comp
        '
        Me.nom_comp.Location = New System.Drawing.Point(116, 4)
        Me.nom_comp.Name = "nom_comp"
        Me.nom_comp.ReadOnly = True
        Me.nom_comp.Size = New System.Drawing.Size(230, 20)
        Me.nom_comp.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(4, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 22)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Disponible pour :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'disponible_comp
        '
        Me.disponible_comp.Location = New System.Drawing.Point(116, 134)
        Me.disponible_comp.Name = "disponible_comp"
        Me.disponible_comp.ReadOnly = True
        Me.disponible_comp.Size = New System.Drawing.Size(230, 20)
        Me.disponible_comp.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(4, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Provenance :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'provenance_comp
        '
        Me.provenance_comp.Location = New System.Drawing.Point(116, 108)
        Me.provenance_comp.Name = "provenance_comp"
        Me.provenance_comp.ReadOnly = True
        Me.provenance_comp.Size = New System.Drawing.Size(230, 20)
        Me.provenance_comp.TabIndex = 11
        '
        'description_comp
        '
        Me.description_comp.BackColor = System.Drawing.Color.White
        Me.description_comp.Dock = System.Windows.Forms.DockStyle.Top
        Me.description_comp.Location = New System.Drawing.Point(306, 189)
        Me.description_comp.Multiline = True
        Me.description_comp.Name = "description_comp"
        Me.description_comp.ReadOnly = True
        Me.description_comp.Size = New System.Drawing.Size(351, 361)
        Me.description_comp.TabIndex = 8
        '
        'competences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 556)
        Me.Controls.Add(Me.description_comp)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.liste_competences)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 50)
        Me.Name = "competences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Liste des competences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents liste_competences As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents description_comp As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents registre_comp As System.Windows.Forms.TextBox
    Friend WithEvents car_comp As System.Windows.Forms.TextBox
    Friend WithEvents type_comp As System.Windows.Forms.TextBox
    Friend WithEvents nom_comp As System.Windows.Forms.TextBox
    Friend WithEvents disponible_comp As System.Windows.Forms.TextBox
    Friend WithEvents provenance_comp As System.Windows.Forms.TextBox

End Class
