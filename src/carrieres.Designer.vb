<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class carrieres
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(carrieres))
        Me.liste_carrieres = New System.Windows.Forms.TreeView
        Me.promotion_alternative = New System.Windows.Forms.Panel
        Me.Label_promotions_alternatives = New System.Windows.Forms.Label
        Me.plan_promotion = New System.Windows.Forms.Panel
        Me.Label_plan_carriere = New System.Windows.Forms.Label
        Me.description_carriere = New System.Windows.Forms.Panel
        Me.liste_talents = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.liste_competences = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.label_desc = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.label_debouches = New System.Windows.Forms.TextBox
        Me.label_acces = New System.Windows.Forms.TextBox
        Me.label_rang = New System.Windows.Forms.TextBox
        Me.label_carriere = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.label_promo = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label_description = New System.Windows.Forms.Label
        Me.promotion_alternative.SuspendLayout()
        Me.plan_promotion.SuspendLayout()
        Me.description_carriere.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'liste_carrieres
        '
        Me.liste_carrieres.Dock = System.Windows.Forms.DockStyle.Left
        Me.liste_carrieres.Location = New System.Drawing.Point(0, 0)
        Me.liste_carrieres.Name = "liste_carrieres"
        Me.liste_carrieres.Size = New System.Drawing.Size(172, 646)
        Me.liste_carrieres.TabIndex = 0
        '
        'promotion_alternative
        '
        Me.promotion_alternative.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.promotion_alternative.Controls.Add(Me.Label_promotions_alternatives)
        Me.promotion_alternative.Dock = System.Windows.Forms.DockStyle.Right
        Me.promotion_alternative.Location = New System.Drawing.Point(791, 0)
        Me.promotion_alternative.Name = "promotion_alternative"
        Me.promotion_alternative.Size = New System.Drawing.Size(402, 646)
        Me.promotion_alternative.TabIndex = 3
        '
        'Label_promotions_alternatives
        '
        Me.Label_promotions_alternatives.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_promotions_alternatives.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_promotions_alternatives.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_promotions_alternatives.Location = New System.Drawing.Point(0, 0)
        Me.Label_promotions_alternatives.Name = "Label_promotions_alternatives"
        Me.Label_promotions_alternatives.Size = New System.Drawing.Size(400, 30)
        Me.Label_promotions_alternatives.TabIndex = 0
        Me.Label_promotions_alternatives.Text = "Promotions Alternatives"
        Me.Label_promotions_alternatives.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'plan_promotion
        '
        Me.plan_promotion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.plan_promotion.Controls.Add(Me.Label_plan_carriere)
        Me.plan_promotion.Dock = System.Windows.Forms.DockStyle.Right
        Me.plan_promotion.Location = New System.Drawing.Point(531, 0)
        Me.plan_promotion.Name = "plan_promotion"
        Me.plan_promotion.Size = New System.Drawing.Size(260, 646)
        Me.plan_promotion.TabIndex = 1
        '
        'Label_plan_carriere
        '
        Me.Label_plan_carriere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_plan_carriere.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_plan_carriere.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_plan_carriere.Location = New System.Drawing.Point(0, 0)
        Me.Label_plan_carriere.Name = "Label_plan_carriere"
        Me.Label_plan_carriere.Size = New System.Drawing.Size(258, 30)
        Me.Label_plan_carriere.TabIndex = 0
        Me.Label_plan_carriere.Text = "Plan de carrière"
        Me.Label_plan_carriere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'description_carriere
        '
        Me.description_carriere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.description_carriere.Controls.Add(Me.liste_talents)
        Me.description_carriere.Controls.Add(Me.Label7)
        Me.description_carriere.Controls.Add(Me.liste_competences)
        Me.description_carriere.Controls.Add(Me.Label6)
        Me.description_carriere.Controls.Add(Me.label_desc)
        Me.description_carriere.Controls.Add(Me.TableLayoutPanel1)
        Me.description_carriere.Controls.Add(Me.Label_description)
        Me.description_carriere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.description_carriere.Location = New System.Drawing.Point(172, 0)
        Me.description_carriere.Name = "description_carriere"
        Me.description_carriere.Size = New System.Drawing.Size(359, 646)
        Me.description_carriere.TabIndex = 2
        '
        'liste_talents
        '
        Me.liste_talents.Dock = System.Windows.Forms.DockStyle.Top
        Me.liste_talents.FormattingEnabled = True
        Me.liste_talents.Location = New System.Drawing.Point(0, 465)
        Me.liste_talents.Name = "liste_talents"
        Me.liste_talents.Size = New System.Drawing.Size(357, 173)
        Me.liste_talents.Sorted = True
        Me.liste_talents.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 440)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(357, 25)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Talents :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'liste_competences
        '
        Me.liste_competences.Dock = System.Windows.Forms.DockStyle.Top
        Me.liste_competences.FormattingEnabled = True
        Me.liste_competences.Location = New System.Drawing.Point(0, 254)
        Me.liste_competences.Name = "liste_competences"
        Me.liste_competences.Size = New System.Drawing.Size(357, 186)
        Me.liste_competences.Sorted = True
        Me.liste_competences.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(357, 25)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Compétences :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_desc
        '
        Me.label_desc.BackColor = System.Drawing.Color.White
        Me.label_desc.Dock = System.Windows.Forms.DockStyle.Top
        Me.label_desc.Location = New System.Drawing.Point(0, 171)
        Me.label_desc.Multiline = True
        Me.label_desc.Name = "label_desc"
        Me.label_desc.ReadOnly = True
        Me.label_desc.Size = New System.Drawing.Size(357, 58)
        Me.label_desc.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.label_debouches, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.label_acces, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.label_rang, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.label_carriere, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.label_promo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(357, 141)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'label_debouches
        '
        Me.label_debouches.Location = New System.Drawing.Point(182, 116)
        Me.label_debouches.Name = "label_debouches"
        Me.label_debouches.ReadOnly = True
        Me.label_debouches.Size = New System.Drawing.Size(171, 20)
        Me.label_debouches.TabIndex = 9
        '
        'label_acces
        '
        Me.label_acces.Location = New System.Drawing.Point(182, 88)
        Me.label_acces.Name = "label_acces"
        Me.label_acces.ReadOnly = True
        Me.label_acces.Size = New System.Drawing.Size(171, 20)
        Me.label_acces.TabIndex = 8
        '
        'label_rang
        '
        Me.label_rang.Location = New System.Drawing.Point(182, 60)
        Me.label_rang.Name = "label_rang"
        Me.label_rang.ReadOnly = True
        Me.label_rang.Size = New System.Drawing.Size(171, 20)
        Me.label_rang.TabIndex = 7
        '
        'label_carriere
        '
        Me.label_carriere.Location = New System.Drawing.Point(182, 32)
        Me.label_carriere.Name = "label_carriere"
        Me.label_carriere.ReadOnly = True
        Me.label_carriere.Size = New System.Drawing.Size(171, 20)
        Me.label_carriere.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(4, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Promotion :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Carriere :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(4, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Acces :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(4, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Rang :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label_promo
        '
        Me.label_promo.Location = New System.Drawing.Point(182, 4)
        Me.label_promo.Name = "label_promo"
        Me.label_promo.ReadOnly = True
        Me.label_promo.Size = New System.Drawing.Size(171, 20)
        Me.label_promo.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(4, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Débouchés :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_description
        '
        Me.Label_description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_description.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_description.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_description.Location = New System.Drawing.Point(0, 0)
        Me.Label_description.Name = "Label_description"
        Me.Label_description.Size = New System.Drawing.Size(357, 30)
        Me.Label_description.TabIndex = 0
        Me.Label_description.Text = "Description"
        Me.Label_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'carrieres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 646)
        Me.Controls.Add(Me.description_carriere)
        Me.Controls.Add(Me.plan_promotion)
        Me.Controls.Add(Me.promotion_alternative)
        Me.Controls.Add(Me.liste_carrieres)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "carrieres"
        Me.Text = "carrieres"
        Me.promotion_alternative.ResumeLayout(False)
        Me.plan_promotion.ResumeLayout(False)
        Me.description_carriere.ResumeLayout(False)
        Me.description_carriere.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents liste_carrieres As System.Windows.Forms.TreeView
    Friend WithEvents promotion_alternative As System.Windows.Forms.Panel
    Friend WithEvents plan_promotion As System.Windows.Forms.Panel
    Friend WithEvents description_carriere As System.Windows.Forms.Panel
    Friend WithEvents Label_promotions_alternatives As System.Windows.Forms.Label
    Friend WithEvents Label_plan_carriere As System.Windows.Forms.Label
    Friend WithEvents Label_description As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents label_promo As System.Windows.Forms.TextBox
    Friend WithEvents label_debouches As System.Windows.Forms.TextBox
    Friend WithEvents label_acces As System.Windows.Forms.TextBox
    Friend WithEvents label_rang As System.Windows.Forms.TextBox
    Friend WithEvents label_carriere As System.Windows.Forms.TextBox
    Friend WithEvents label_desc As System.Windows.Forms.TextBox
    Friend WithEvents liste_talents As System.Windows.Forms.ListBox
    Friend WithEvents liste_competences As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
