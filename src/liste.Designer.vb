<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class liste
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(liste))
        Me.listbox_objets = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label_intitulé1 = New System.Windows.Forms.Label()
        Me.label_intitulé2 = New System.Windows.Forms.Label()
        Me.textbox_intitulé1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.textbox_intitulé2 = New System.Windows.Forms.TextBox()
        Me.label_intitulé3 = New System.Windows.Forms.Label()
        Me.textbox_intitulé3 = New System.Windows.Forms.TextBox()
        Me.label_intitulé4 = New System.Windows.Forms.Label()
        Me.textbox_intitulé4 = New System.Windows.Forms.TextBox()
        Me.textbox_description = New System.Windows.Forms.TextBox()
        Me.TreeView_pouvoirs = New System.Windows.Forms.TreeView()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'listbox_objets
        '
        Me.listbox_objets.Dock = System.Windows.Forms.DockStyle.Left
        Me.listbox_objets.FormattingEnabled = True
        Me.listbox_objets.Location = New System.Drawing.Point(0, 0)
        Me.listbox_objets.Name = "listbox_objets"
        Me.listbox_objets.Size = New System.Drawing.Size(294, 562)
        Me.listbox_objets.Sorted = True
        Me.listbox_objets.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(296, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 27)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_intitulé1
        '
        Me.label_intitulé1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé1.Location = New System.Drawing.Point(4, 1)
        Me.label_intitulé1.Name = "label_intitulé1"
        Me.label_intitulé1.Size = New System.Drawing.Size(91, 21)
        Me.label_intitulé1.TabIndex = 3
        Me.label_intitulé1.Text = "Talent :"
        Me.label_intitulé1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_intitulé2
        '
        Me.label_intitulé2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé2.Location = New System.Drawing.Point(4, 31)
        Me.label_intitulé2.Name = "label_intitulé2"
        Me.label_intitulé2.Size = New System.Drawing.Size(91, 21)
        Me.label_intitulé2.TabIndex = 5
        Me.label_intitulé2.Text = "Condition :"
        Me.label_intitulé2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textbox_intitulé1
        '
        Me.textbox_intitulé1.Location = New System.Drawing.Point(115, 4)
        Me.textbox_intitulé1.Name = "textbox_intitulé1"
        Me.textbox_intitulé1.ReadOnly = True
        Me.textbox_intitulé1.Size = New System.Drawing.Size(230, 20)
        Me.textbox_intitulé1.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.textbox_intitulé2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.label_intitulé2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.label_intitulé1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.textbox_intitulé1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.label_intitulé3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.textbox_intitulé3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.label_intitulé4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.textbox_intitulé4, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(296, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(349, 123)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'textbox_intitulé2
        '
        Me.textbox_intitulé2.Location = New System.Drawing.Point(115, 34)
        Me.textbox_intitulé2.Name = "textbox_intitulé2"
        Me.textbox_intitulé2.ReadOnly = True
        Me.textbox_intitulé2.Size = New System.Drawing.Size(230, 20)
        Me.textbox_intitulé2.TabIndex = 7
        '
        'label_intitulé3
        '
        Me.label_intitulé3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé3.Location = New System.Drawing.Point(4, 61)
        Me.label_intitulé3.Name = "label_intitulé3"
        Me.label_intitulé3.Size = New System.Drawing.Size(91, 24)
        Me.label_intitulé3.TabIndex = 10
        Me.label_intitulé3.Text = "Provenance :"
        Me.label_intitulé3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textbox_intitulé3
        '
        Me.textbox_intitulé3.Location = New System.Drawing.Point(115, 64)
        Me.textbox_intitulé3.Name = "textbox_intitulé3"
        Me.textbox_intitulé3.ReadOnly = True
        Me.textbox_intitulé3.Size = New System.Drawing.Size(230, 20)
        Me.textbox_intitulé3.TabIndex = 11
        '
        'label_intitulé4
        '
        Me.label_intitulé4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_intitulé4.Location = New System.Drawing.Point(4, 91)
        Me.label_intitulé4.Name = "label_intitulé4"
        Me.label_intitulé4.Size = New System.Drawing.Size(104, 24)
        Me.label_intitulé4.TabIndex = 12
        Me.label_intitulé4.Text = "Disponible pour :"
        Me.label_intitulé4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textbox_intitulé4
        '
        Me.textbox_intitulé4.Location = New System.Drawing.Point(115, 94)
        Me.textbox_intitulé4.Name = "textbox_intitulé4"
        Me.textbox_intitulé4.ReadOnly = True
        Me.textbox_intitulé4.Size = New System.Drawing.Size(230, 20)
        Me.textbox_intitulé4.TabIndex = 13
        '
        'textbox_description
        '
        Me.textbox_description.BackColor = System.Drawing.Color.White
        Me.textbox_description.Location = New System.Drawing.Point(300, 156)
        Me.textbox_description.Multiline = True
        Me.textbox_description.Name = "textbox_description"
        Me.textbox_description.ReadOnly = True
        Me.textbox_description.Size = New System.Drawing.Size(345, 400)
        Me.textbox_description.TabIndex = 8
        '
        'TreeView_pouvoirs
        '
        Me.TreeView_pouvoirs.Location = New System.Drawing.Point(0, 0)
        Me.TreeView_pouvoirs.Name = "TreeView_pouvoirs"
        Me.TreeView_pouvoirs.Size = New System.Drawing.Size(296, 556)
        Me.TreeView_pouvoirs.TabIndex = 2
        Me.TreeView_pouvoirs.Visible = False
        '
        'liste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 562)
        Me.Controls.Add(Me.textbox_description)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.listbox_objets)
        Me.Controls.Add(Me.TreeView_pouvoirs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(150, 50)
        Me.Name = "liste"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Liste des Talents"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listbox_objets As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label_intitulé1 As System.Windows.Forms.Label
    Friend WithEvents label_intitulé2 As System.Windows.Forms.Label
    Friend WithEvents textbox_intitulé1 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents textbox_intitulé2 As System.Windows.Forms.TextBox
    Friend WithEvents textbox_intitulé3 As System.Windows.Forms.TextBox
    Friend WithEvents label_intitulé3 As System.Windows.Forms.Label
    Friend WithEvents textbox_description As System.Windows.Forms.TextBox
    Friend WithEvents label_intitulé4 As System.Windows.Forms.Label
    Friend WithEvents textbox_intitulé4 As System.Windows.Forms.TextBox
    Friend WithEvents TreeView_pouvoirs As System.Windows.Forms.TreeView

End Class
