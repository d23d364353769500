<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listes_v3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listes_v3))
        Me.GroupBox_element = New System.Windows.Forms.GroupBox()
        Me.RichTextBox_infos = New System.Windows.Forms.RichTextBox()
        Me.ListBox_element = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bouton_générer_pdf = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox_element.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_element
        '
        Me.GroupBox_element.Controls.Add(Me.RichTextBox_infos)
        Me.GroupBox_element.Controls.Add(Me.ListBox_element)
        Me.GroupBox_element.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox_element.Name = "GroupBox_element"
        Me.GroupBox_element.Size = New System.Drawing.Size(628, 512)
        Me.GroupBox_element.TabIndex = 0
        Me.GroupBox_element.TabStop = False
        Me.GroupBox_element.Text = "GroupBox1"
        '
        'RichTextBox_infos
        '
        Me.RichTextBox_infos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox_infos.Location = New System.Drawing.Point(292, 19)
        Me.RichTextBox_infos.Name = "RichTextBox_infos"
        Me.RichTextBox_infos.ReadOnly = True
        Me.RichTextBox_infos.Size = New System.Drawing.Size(330, 485)
        Me.RichTextBox_infos.TabIndex = 1
        Me.RichTextBox_infos.Text = ""
        '
        'ListBox_element
        '
        Me.ListBox_element.FormattingEnabled = True
        Me.ListBox_element.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_element.Name = "ListBox_element"
        Me.ListBox_element.Size = New System.Drawing.Size(280, 485)
        Me.ListBox_element.Sorted = True
        Me.ListBox_element.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bouton_générer_pdf})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(652, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bouton_générer_pdf
        '
        Me.bouton_générer_pdf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bouton_générer_pdf.Image = My.Resources.Resources.pdf
        Me.bouton_générer_pdf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bouton_générer_pdf.Name = "bouton_générer_pdf"
        Me.bouton_générer_pdf.Size = New System.Drawing.Size(23, 22)
        Me.bouton_générer_pdf.Text = "Générer PDF"
        '
        'listes_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 544)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox_element)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "listes_v3"
        Me.Text = "Listes"
        Me.GroupBox_element.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox_element As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox_infos As System.Windows.Forms.RichTextBox
    Friend WithEvents ListBox_element As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents bouton_générer_pdf As System.Windows.Forms.ToolStripButton
End Class
