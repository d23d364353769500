<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Outil_gestion_promos_alter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Outil_gestion_promos_alter))
        Me.ComboBox_promos_alter = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Bouton_supprimer_promo = New System.Windows.Forms.Button()
        Me.Bouton_annuler_promo = New System.Windows.Forms.Button()
        Me.Bouton_modifier_promo = New System.Windows.Forms.Button()
        Me.Bouton_sauver_promo = New System.Windows.Forms.Button()
        Me.Bouton_ajouter_promo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Textbox_nom_promo = New System.Windows.Forms.TextBox()
        Me.GroupBox_détail = New System.Windows.Forms.GroupBox()
        Me.Bouton_suppr_effet = New System.Windows.Forms.Button()
        Me.Bouton_ajout_effet = New System.Windows.Forms.Button()
        Me.ListBox_effets = New System.Windows.Forms.ListBox()
        Me.ListBox_améliorations = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_description = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_condition = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_provenance = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_rang = New System.Windows.Forms.TextBox()
        Me.Bouton_ajout_effet_ou = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_détail.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_promos_alter
        '
        Me.ComboBox_promos_alter.FormattingEnabled = True
        Me.ComboBox_promos_alter.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_promos_alter.Name = "ComboBox_promos_alter"
        Me.ComboBox_promos_alter.Size = New System.Drawing.Size(492, 21)
        Me.ComboBox_promos_alter.Sorted = True
        Me.ComboBox_promos_alter.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Bouton_supprimer_promo)
        Me.GroupBox1.Controls.Add(Me.Bouton_annuler_promo)
        Me.GroupBox1.Controls.Add(Me.Bouton_modifier_promo)
        Me.GroupBox1.Controls.Add(Me.Bouton_sauver_promo)
        Me.GroupBox1.Controls.Add(Me.Bouton_ajouter_promo)
        Me.GroupBox1.Controls.Add(Me.ComboBox_promos_alter)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1064, 63)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Promotions alternatives"
        '
        'Bouton_supprimer_promo
        '
        Me.Bouton_supprimer_promo.AutoSize = True
        Me.Bouton_supprimer_promo.Enabled = False
        Me.Bouton_supprimer_promo.Image = My.Resources.Resources.delete
        Me.Bouton_supprimer_promo.Location = New System.Drawing.Point(649, 11)
        Me.Bouton_supprimer_promo.Name = "Bouton_supprimer_promo"
        Me.Bouton_supprimer_promo.Size = New System.Drawing.Size(29, 35)
        Me.Bouton_supprimer_promo.TabIndex = 12
        Me.Bouton_supprimer_promo.UseVisualStyleBackColor = True
        '
        'Bouton_annuler_promo
        '
        Me.Bouton_annuler_promo.AutoSize = True
        Me.Bouton_annuler_promo.Enabled = False
        Me.Bouton_annuler_promo.Image = My.Resources.Resources.cancel
        Me.Bouton_annuler_promo.Location = New System.Drawing.Point(614, 11)
        Me.Bouton_annuler_promo.Name = "Bouton_annuler_promo"
        Me.Bouton_annuler_promo.Size = New System.Drawing.Size(29, 35)
        Me.Bouton_annuler_promo.TabIndex = 11
        Me.Bouton_annuler_promo.UseVisualStyleBackColor = True
        '
        'Bouton_modifier_promo
        '
        Me.Bouton_modifier_promo.AutoSize = True
        Me.Bouton_modifier_promo.Enabled = False
        Me.Bouton_modifier_promo.Image = My.Resources.Resources.script_edit
        Me.Bouton_modifier_promo.Location = New System.Drawing.Point(579, 11)
        Me.Bouton_modifier_promo.Name = "Bouton_modifier_promo"
        Me.Bouton_modifier_promo.Size = New System.Drawing.Size(29, 35)
        Me.Bouton_modifier_promo.TabIndex = 10
        Me.Bouton_modifier_promo.UseVisualStyleBackColor = True
        '
        'Bouton_sauver_promo
        '
        Me.Bouton_sauver_promo.AutoSize = True
        Me.Bouton_sauver_promo.Enabled = False
        Me.Bouton_sauver_promo.Image = My.Resources.Resources.disk
        Me.Bouton_sauver_promo.Location = New System.Drawing.Point(544, 11)
        Me.Bouton_sauver_promo.Name = "Bouton_sauver_promo"
        Me.Bouton_sauver_promo.Size = New System.Drawing.Size(29, 35)
        Me.Bouton_sauver_promo.TabIndex = 9
        Me.Bouton_sauver_promo.UseVisualStyleBackColor = True
        '
        'Bouton_ajouter_promo
        '
        Me.Bouton_ajouter_promo.Image = My.Resources.Resources.add
        Me.Bouton_ajouter_promo.Location = New System.Drawing.Point(509, 11)
        Me.Bouton_ajouter_promo.Name = "Bouton_ajouter_promo"
        Me.Bouton_ajouter_promo.Size = New System.Drawing.Size(29, 35)
        Me.Bouton_ajouter_promo.TabIndex = 8
        Me.Bouton_ajouter_promo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Nom de la promotion"
        '
        'Textbox_nom_promo
        '
        Me.Textbox_nom_promo.Enabled = False
        Me.Textbox_nom_promo.Location = New System.Drawing.Point(126, 28)
        Me.Textbox_nom_promo.Name = "Textbox_nom_promo"
        Me.Textbox_nom_promo.Size = New System.Drawing.Size(288, 20)
        Me.Textbox_nom_promo.TabIndex = 13
        '
        'GroupBox_détail
        '
        Me.GroupBox_détail.Controls.Add(Me.Bouton_ajout_effet_ou)
        Me.GroupBox_détail.Controls.Add(Me.Bouton_suppr_effet)
        Me.GroupBox_détail.Controls.Add(Me.Bouton_ajout_effet)
        Me.GroupBox_détail.Controls.Add(Me.ListBox_effets)
        Me.GroupBox_détail.Controls.Add(Me.ListBox_améliorations)
        Me.GroupBox_détail.Controls.Add(Me.Label7)
        Me.GroupBox_détail.Controls.Add(Me.Label6)
        Me.GroupBox_détail.Controls.Add(Me.TextBox_description)
        Me.GroupBox_détail.Controls.Add(Me.Label5)
        Me.GroupBox_détail.Controls.Add(Me.TextBox_condition)
        Me.GroupBox_détail.Controls.Add(Me.Label2)
        Me.GroupBox_détail.Controls.Add(Me.Label4)
        Me.GroupBox_détail.Controls.Add(Me.TextBox_provenance)
        Me.GroupBox_détail.Controls.Add(Me.Label3)
        Me.GroupBox_détail.Controls.Add(Me.TextBox_rang)
        Me.GroupBox_détail.Controls.Add(Me.Label1)
        Me.GroupBox_détail.Controls.Add(Me.Textbox_nom_promo)
        Me.GroupBox_détail.Location = New System.Drawing.Point(12, 81)
        Me.GroupBox_détail.Name = "GroupBox_détail"
        Me.GroupBox_détail.Size = New System.Drawing.Size(1064, 647)
        Me.GroupBox_détail.TabIndex = 15
        Me.GroupBox_détail.TabStop = False
        Me.GroupBox_détail.Text = "Détail de la promotion"
        '
        'Bouton_suppr_effet
        '
        Me.Bouton_suppr_effet.Location = New System.Drawing.Point(420, 168)
        Me.Bouton_suppr_effet.Name = "Bouton_suppr_effet"
        Me.Bouton_suppr_effet.Size = New System.Drawing.Size(29, 23)
        Me.Bouton_suppr_effet.TabIndex = 31
        Me.Bouton_suppr_effet.Text = "-"
        Me.Bouton_suppr_effet.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_effet
        '
        Me.Bouton_ajout_effet.Location = New System.Drawing.Point(420, 139)
        Me.Bouton_ajout_effet.Name = "Bouton_ajout_effet"
        Me.Bouton_ajout_effet.Size = New System.Drawing.Size(29, 23)
        Me.Bouton_ajout_effet.TabIndex = 30
        Me.Bouton_ajout_effet.Text = "+"
        Me.Bouton_ajout_effet.UseVisualStyleBackColor = True
        '
        'ListBox_effets
        '
        Me.ListBox_effets.FormattingEnabled = True
        Me.ListBox_effets.Location = New System.Drawing.Point(126, 123)
        Me.ListBox_effets.Name = "ListBox_effets"
        Me.ListBox_effets.Size = New System.Drawing.Size(288, 82)
        Me.ListBox_effets.TabIndex = 29
        '
        'ListBox_améliorations
        '
        Me.ListBox_améliorations.FormattingEnabled = True
        Me.ListBox_améliorations.Location = New System.Drawing.Point(19, 322)
        Me.ListBox_améliorations.Name = "ListBox_améliorations"
        Me.ListBox_améliorations.Size = New System.Drawing.Size(659, 316)
        Me.ListBox_améliorations.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 292)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Améliorations"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Description"
        '
        'TextBox_description
        '
        Me.TextBox_description.Enabled = False
        Me.TextBox_description.Location = New System.Drawing.Point(126, 233)
        Me.TextBox_description.Multiline = True
        Me.TextBox_description.Name = "TextBox_description"
        Me.TextBox_description.Size = New System.Drawing.Size(571, 56)
        Me.TextBox_description.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 207)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Conditions"
        '
        'TextBox_condition
        '
        Me.TextBox_condition.Enabled = False
        Me.TextBox_condition.Location = New System.Drawing.Point(126, 207)
        Me.TextBox_condition.Name = "TextBox_condition"
        Me.TextBox_condition.Size = New System.Drawing.Size(288, 20)
        Me.TextBox_condition.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Effets"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Provenance"
        '
        'TextBox_provenance
        '
        Me.TextBox_provenance.Enabled = False
        Me.TextBox_provenance.Location = New System.Drawing.Point(126, 97)
        Me.TextBox_provenance.Name = "TextBox_provenance"
        Me.TextBox_provenance.Size = New System.Drawing.Size(288, 20)
        Me.TextBox_provenance.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Rang minimum"
        '
        'TextBox_rang
        '
        Me.TextBox_rang.Enabled = False
        Me.TextBox_rang.Location = New System.Drawing.Point(126, 63)
        Me.TextBox_rang.Name = "TextBox_rang"
        Me.TextBox_rang.Size = New System.Drawing.Size(288, 20)
        Me.TextBox_rang.TabIndex = 17
        '
        'Bouton_ajout_effet_ou
        '
        Me.Bouton_ajout_effet_ou.Location = New System.Drawing.Point(469, 139)
        Me.Bouton_ajout_effet_ou.Name = "Bouton_ajout_effet_ou"
        Me.Bouton_ajout_effet_ou.Size = New System.Drawing.Size(29, 23)
        Me.Bouton_ajout_effet_ou.TabIndex = 32
        Me.Bouton_ajout_effet_ou.Text = "||"
        Me.Bouton_ajout_effet_ou.UseVisualStyleBackColor = True
        '
        'Outil_gestion_promos_alter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1432, 804)
        Me.Controls.Add(Me.GroupBox_détail)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Outil_gestion_promos_alter"
        Me.Text = "Outil de gestion des Promotions Alternatives"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_détail.ResumeLayout(False)
        Me.GroupBox_détail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox_promos_alter As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Bouton_supprimer_promo As System.Windows.Forms.Button
    Friend WithEvents Bouton_annuler_promo As System.Windows.Forms.Button
    Friend WithEvents Bouton_modifier_promo As System.Windows.Forms.Button
    Friend WithEvents Bouton_sauver_promo As System.Windows.Forms.Button
    Friend WithEvents Bouton_ajouter_promo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Textbox_nom_promo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_détail As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_provenance As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_rang As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_description As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_condition As System.Windows.Forms.TextBox
    Friend WithEvents ListBox_améliorations As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Bouton_suppr_effet As System.Windows.Forms.Button
    Friend WithEvents Bouton_ajout_effet As System.Windows.Forms.Button
    Friend WithEvents ListBox_effets As System.Windows.Forms.ListBox
    Friend WithEvents Bouton_ajout_effet_ou As System.Windows.Forms.Button
End Class
