Partial Class BC_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BC_perso))
        '
        'suppr_defaut_arme
        '
        Me.suppr_defaut_arme.HeaderText = "Suppr. Def."
        Me.suppr_defaut_arme.MinimumWidth = 40
        Me.suppr_defaut_arme.Name = "suppr_defaut_arme"
        Me.suppr_defaut_arme.ReadOnly = True
        Me.suppr_defaut_arme.Text = "-"
        Me.suppr_defaut_arme.ToolTipText = "Supprimer un défaut"
        Me.suppr_defaut_arme.UseColumnTextForButtonValue = True
        Me.suppr_defaut_arme.Width = 40
        '
        'supprimer_arme
        '
        Me.supprimer_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.supprimer_arme.HeaderText = "Supp. Arme"
        Me.supprimer_arme.MinimumWidth = 35
        Me.supprimer_arme.Name = "supprimer_arme"
        Me.supprimer_arme.ReadOnly = True
        Me.supprimer_arme.Text = "-"
        Me.supprimer_arme.ToolTipText = "Supprimer une arme"
        Me.supprimer_arme.UseColumnTextForButtonValue = True
        Me.supprimer_arme.Width = 35
        '
        'description_arme
        '
        Me.description_arme.HeaderText = "Description"
        Me.description_arme.Name = "description_arme"
        Me.description_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_arme.Width = 66
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.bouton_supprimer_cyber)
        Me.GroupBox23.Controls.Add(Me.bouton_ajouter_cyber)
        Me.GroupBox23.Controls.Add(Me.ListBox_cyber)
        Me.GroupBox23.Location = New System.Drawing.Point(9, 565)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(398, 249)
        Me.GroupBox23.TabIndex = 12
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Cybernétique"
        '
        'bouton_supprimer_cyber
        '
        Me.bouton_supprimer_cyber.Enabled = False
        Me.bouton_supprimer_cyber.Location = New System.Drawing.Point(193, 211)
        Me.bouton_supprimer_cyber.Name = "bouton_supprimer_cyber"
        Me.bouton_supprimer_cyber.Size = New System.Drawing.Size(190, 23)
        Me.bouton_supprimer_cyber.TabIndex = 13
        Me.bouton_supprimer_cyber.Text = "Supprimer un élément cybernétique"
        Me.bouton_supprimer_cyber.UseVisualStyleBackColor = True
        '
        'bouton_ajouter_cyber
        '
        Me.bouton_ajouter_cyber.Location = New System.Drawing.Point(6, 211)
        Me.bouton_ajouter_cyber.Name = "bouton_ajouter_cyber"
        Me.bouton_ajouter_cyber.Size = New System.Drawing.Size(181, 23)
        Me.bouton_ajouter_cyber.TabIndex = 12
        Me.bouton_ajouter_cyber.Text = "Ajouter un élément cybernétique"
        Me.bouton_ajouter_cyber.UseVisualStyleBackColor = True
        '
        'ListBox_cyber
        '
        Me.ListBox_cyber.FormattingEnabled = True
        Me.ListBox_cyber.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_cyber.Name = "ListBox_cyber"
        Me.ListBox_cyber.Size = New System.Drawing.Size(377, 186)
        Me.ListBox_cyber.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.armure_bc
        Me.PictureBox1.Location = New System.Drawing.Point(1102, 512)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 302)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'laquais
        '
        Me.laquais.Controls.Add(Me.GroupBox32)
        Me.laquais.Location = New System.Drawing.Point(4, 22)
        Me.laquais.Name = "laquais"
        Me.laquais.Size = New System.Drawing.Size(1370, 818)
        Me.laquais.TabIndex = 9
        Me.laquais.Text = "Laquais"
        Me.laquais.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.bouton_réinitialiser_laquais)
        Me.GroupBox32.Controls.Add(Me.GroupBox53)
        Me.GroupBox32.Controls.Add(Me.GroupBox52)
        Me.GroupBox32.Controls.Add(Me.GroupBox50)
        Me.GroupBox32.Controls.Add(Me.GroupBox25)
        Me.GroupBox32.Controls.Add(Me.GroupBox13)
        Me.GroupBox32.Controls.Add(Me.GroupBox_caracs_laquais)
        Me.GroupBox32.Controls.Add(Me.bouton_supprimer_laquais)
        Me.GroupBox32.Controls.Add(Me.Label_puissance_laquais)
        Me.GroupBox32.Controls.Add(Me.Label68)
        Me.GroupBox32.Controls.Add(Me.bouton_modifier_nom_laquais)
        Me.GroupBox32.Controls.Add(Me.Label_nom_laquais)
        Me.GroupBox32.Controls.Add(Me.Label81)
        Me.GroupBox32.Controls.Add(Me.ComboBox_laquais)
        Me.GroupBox32.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(987, 712)
        Me.GroupBox32.TabIndex = 1
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Définition d'un laquais"
        '
        'bouton_réinitialiser_laquais
        '
        Me.bouton_réinitialiser_laquais.Enabled = False
        Me.bouton_réinitialiser_laquais.Location = New System.Drawing.Point(414, 668)
        Me.bouton_réinitialiser_laquais.Name = "bouton_réinitialiser_laquais"
        Me.bouton_réinitialiser_laquais.Size = New System.Drawing.Size(243, 23)
        Me.bouton_réinitialiser_laquais.TabIndex = 51
        Me.bouton_réinitialiser_laquais.Text = "Réinitialiser le laquais"
        Me.bouton_réinitialiser_laquais.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        Me.GroupBox53.Location = New System.Drawing.Point(414, 442)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(567, 156)
        Me.GroupBox53.TabIndex = 50
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Equipement"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.Label_loyauté)
        Me.GroupBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox52.Location = New System.Drawing.Point(707, 141)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(67, 68)
        Me.GroupBox52.TabIndex = 49
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Loyauté"
        '
        'Label_loyauté
        '
        Me.Label_loyauté.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_loyauté.Location = New System.Drawing.Point(6, 16)
        Me.Label_loyauté.Name = "Label_loyauté"
        Me.Label_loyauté.Size = New System.Drawing.Size(53, 42)
        Me.Label_loyauté.TabIndex = 43
        Me.Label_loyauté.Text = "0"
        Me.Label_loyauté.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.bouton_supprimer_trait_laquais)
        Me.GroupBox50.Controls.Add(Me.bouton_ajout_trait_laquais)
        Me.GroupBox50.Controls.Add(Me.GroupBox51)
        Me.GroupBox50.Controls.Add(Me.ListBox_traits_laquais)
        Me.GroupBox50.Location = New System.Drawing.Point(6, 442)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(402, 156)
        Me.GroupBox50.TabIndex = 43
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "Traits"
        '
        'bouton_supprimer_trait_laquais
        '
        Me.bouton_supprimer_trait_laquais.Enabled = False
        Me.bouton_supprimer_trait_laquais.Location = New System.Drawing.Point(263, 117)
        Me.bouton_supprimer_trait_laquais.Name = "bouton_supprimer_trait_laquais"
        Me.bouton_supprimer_trait_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_supprimer_trait_laquais.TabIndex = 3
        Me.bouton_supprimer_trait_laquais.Text = "Supprimer trait"
        Me.bouton_supprimer_trait_laquais.UseVisualStyleBackColor = True
        '
        'bouton_ajout_trait_laquais
        '
        Me.bouton_ajout_trait_laquais.Enabled = False
        Me.bouton_ajout_trait_laquais.Location = New System.Drawing.Point(263, 77)
        Me.bouton_ajout_trait_laquais.Name = "bouton_ajout_trait_laquais"
        Me.bouton_ajout_trait_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_ajout_trait_laquais.TabIndex = 2
        Me.bouton_ajout_trait_laquais.Text = "Ajouter trait"
        Me.bouton_ajout_trait_laquais.UseVisualStyleBackColor = True
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Label_traits_laquais_restant)
        Me.GroupBox51.Location = New System.Drawing.Point(263, 19)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(126, 46)
        Me.GroupBox51.TabIndex = 1
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Traits restant"
        '
        'Label_traits_laquais_restant
        '
        Me.Label_traits_laquais_restant.Location = New System.Drawing.Point(6, 16)
        Me.Label_traits_laquais_restant.Name = "Label_traits_laquais_restant"
        Me.Label_traits_laquais_restant.Size = New System.Drawing.Size(114, 23)
        Me.Label_traits_laquais_restant.TabIndex = 0
        Me.Label_traits_laquais_restant.Text = "0"
        Me.Label_traits_laquais_restant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox_traits_laquais
        '
        Me.ListBox_traits_laquais.FormattingEnabled = True
        Me.ListBox_traits_laquais.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_traits_laquais.Name = "ListBox_traits_laquais"
        Me.ListBox_traits_laquais.Size = New System.Drawing.Size(251, 121)
        Me.ListBox_traits_laquais.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.bouton_supprimer_talent_laquais)
        Me.GroupBox25.Controls.Add(Me.bouton_ajout_talent_laquais)
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        Me.GroupBox25.Controls.Add(Me.ListBox_talents_laquais)
        Me.GroupBox25.Location = New System.Drawing.Point(529, 228)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(402, 208)
        Me.GroupBox25.TabIndex = 42
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Talents"
        '
        'bouton_supprimer_talent_laquais
        '
        Me.bouton_supprimer_talent_laquais.Enabled = False
        Me.bouton_supprimer_talent_laquais.Location = New System.Drawing.Point(263, 133)
        Me.bouton_supprimer_talent_laquais.Name = "bouton_supprimer_talent_laquais"
        Me.bouton_supprimer_talent_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_supprimer_talent_laquais.TabIndex = 3
        Me.bouton_supprimer_talent_laquais.Text = "Supprimer talent"
        Me.bouton_supprimer_talent_laquais.UseVisualStyleBackColor = True
        '
        'bouton_ajout_talent_laquais
        '
        Me.bouton_ajout_talent_laquais.Enabled = False
        Me.bouton_ajout_talent_laquais.Location = New System.Drawing.Point(263, 77)
        Me.bouton_ajout_talent_laquais.Name = "bouton_ajout_talent_laquais"
        Me.bouton_ajout_talent_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_ajout_talent_laquais.TabIndex = 2
        Me.bouton_ajout_talent_laquais.Text = "Ajouter talent"
        Me.bouton_ajout_talent_laquais.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label_talents_laquais_restant)
        Me.GroupBox26.Location = New System.Drawing.Point(263, 19)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(126, 46)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Talents restant"
        '
        'Label_talents_laquais_restant
        '
        Me.Label_talents_laquais_restant.Location = New System.Drawing.Point(6, 16)
        Me.Label_talents_laquais_restant.Name = "Label_talents_laquais_restant"
        Me.Label_talents_laquais_restant.Size = New System.Drawing.Size(114, 23)
        Me.Label_talents_laquais_restant.TabIndex = 0
        Me.Label_talents_laquais_restant.Text = "0"
        Me.Label_talents_laquais_restant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox_talents_laquais
        '
        Me.ListBox_talents_laquais.FormattingEnabled = True
        Me.ListBox_talents_laquais.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_talents_laquais.Name = "ListBox_talents_laquais"
        Me.ListBox_talents_laquais.Size = New System.Drawing.Size(251, 173)
        Me.ListBox_talents_laquais.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.bouton_supprimer_comp_laquais)
        Me.GroupBox13.Controls.Add(Me.bouton_ajout_comp_laquais)
        Me.GroupBox13.Controls.Add(Me.GroupBox24)
        Me.GroupBox13.Controls.Add(Me.ListBox_competences_laquais)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(517, 208)
        Me.GroupBox13.TabIndex = 41
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Compétences"
        '
        'bouton_supprimer_comp_laquais
        '
        Me.bouton_supprimer_comp_laquais.Enabled = False
        Me.bouton_supprimer_comp_laquais.Location = New System.Drawing.Point(385, 128)
        Me.bouton_supprimer_comp_laquais.Name = "bouton_supprimer_comp_laquais"
        Me.bouton_supprimer_comp_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_supprimer_comp_laquais.TabIndex = 3
        Me.bouton_supprimer_comp_laquais.Text = "Supprimer compétence"
        Me.bouton_supprimer_comp_laquais.UseVisualStyleBackColor = True
        '
        'bouton_ajout_comp_laquais
        '
        Me.bouton_ajout_comp_laquais.Enabled = False
        Me.bouton_ajout_comp_laquais.Location = New System.Drawing.Point(385, 88)
        Me.bouton_ajout_comp_laquais.Name = "bouton_ajout_comp_laquais"
        Me.bouton_ajout_comp_laquais.Size = New System.Drawing.Size(126, 23)
        Me.bouton_ajout_comp_laquais.TabIndex = 2
        Me.bouton_ajout_comp_laquais.Text = "Ajouter compétence"
        Me.bouton_ajout_comp_laquais.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label_compétence_laquais_restant)
        Me.GroupBox24.Location = New System.Drawing.Point(385, 19)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(126, 46)
        Me.GroupBox24.TabIndex = 1
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Points restant"
        '
        'Label_compétence_laquais_restant
        '
        Me.Label_compétence_laquais_restant.Location = New System.Drawing.Point(6, 16)
        Me.Label_compétence_laquais_restant.Name = "Label_compétence_laquais_restant"
        Me.Label_compétence_laquais_restant.Size = New System.Drawing.Size(114, 23)
        Me.Label_compétence_laquais_restant.TabIndex = 0
        Me.Label_compétence_laquais_restant.Text = "0"
        Me.Label_compétence_laquais_restant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox_competences_laquais
        '
        Me.ListBox_competences_laquais.FormattingEnabled = True
        Me.ListBox_competences_laquais.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_competences_laquais.Name = "ListBox_competences_laquais"
        Me.ListBox_competences_laquais.Size = New System.Drawing.Size(373, 173)
        Me.ListBox_competences_laquais.TabIndex = 0
        '
        'GroupBox_caracs_laquais
        '
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox47)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox37)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox46)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox34)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox45)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox30)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox44)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox18)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox43)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox17)
        Me.GroupBox_caracs_laquais.Controls.Add(Me.GroupBox42)
        Me.GroupBox_caracs_laquais.Location = New System.Drawing.Point(6, 122)
        Me.GroupBox_caracs_laquais.Name = "GroupBox_caracs_laquais"
        Me.GroupBox_caracs_laquais.Size = New System.Drawing.Size(695, 100)
        Me.GroupBox_caracs_laquais.TabIndex = 40
        Me.GroupBox_caracs_laquais.TabStop = False
        Me.GroupBox_caracs_laquais.Text = "Caractéristiques"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.TextBox_soc_laquais)
        Me.GroupBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox47.Location = New System.Drawing.Point(470, 19)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox47.TabIndex = 48
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "SOC"
        '
        'TextBox_soc_laquais
        '
        Me.TextBox_soc_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_soc_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_soc_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_soc_laquais.MaxLength = 2
        Me.TextBox_soc_laquais.Multiline = True
        Me.TextBox_soc_laquais.Name = "TextBox_soc_laquais"
        Me.TextBox_soc_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_soc_laquais.TabIndex = 43
        Me.TextBox_soc_laquais.Text = "0"
        Me.TextBox_soc_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.TextBox_f_laquais)
        Me.GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(122, 19)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox37.TabIndex = 43
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "F"
        '
        'TextBox_f_laquais
        '
        Me.TextBox_f_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_f_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_f_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_f_laquais.MaxLength = 2
        Me.TextBox_f_laquais.Multiline = True
        Me.TextBox_f_laquais.Name = "TextBox_f_laquais"
        Me.TextBox_f_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_f_laquais.TabIndex = 37
        Me.TextBox_f_laquais.Text = "0"
        Me.TextBox_f_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.TextBox_fm_laquais)
        Me.GroupBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox46.Location = New System.Drawing.Point(412, 19)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox46.TabIndex = 47
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "FM"
        '
        'TextBox_fm_laquais
        '
        Me.TextBox_fm_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_fm_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_fm_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_fm_laquais.MaxLength = 2
        Me.TextBox_fm_laquais.Multiline = True
        Me.TextBox_fm_laquais.Name = "TextBox_fm_laquais"
        Me.TextBox_fm_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_fm_laquais.TabIndex = 42
        Me.TextBox_fm_laquais.Text = "0"
        Me.TextBox_fm_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.TextBox_ct_laquais)
        Me.GroupBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox34.Location = New System.Drawing.Point(64, 19)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox34.TabIndex = 43
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "CT"
        '
        'TextBox_ct_laquais
        '
        Me.TextBox_ct_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ct_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_ct_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_ct_laquais.MaxLength = 2
        Me.TextBox_ct_laquais.Multiline = True
        Me.TextBox_ct_laquais.Name = "TextBox_ct_laquais"
        Me.TextBox_ct_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_ct_laquais.TabIndex = 36
        Me.TextBox_ct_laquais.Text = "0"
        Me.TextBox_ct_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TextBox_per_laquais)
        Me.GroupBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox45.Location = New System.Drawing.Point(354, 19)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox45.TabIndex = 46
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "PER"
        '
        'TextBox_per_laquais
        '
        Me.TextBox_per_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_per_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_per_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_per_laquais.MaxLength = 2
        Me.TextBox_per_laquais.Multiline = True
        Me.TextBox_per_laquais.Name = "TextBox_per_laquais"
        Me.TextBox_per_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_per_laquais.TabIndex = 41
        Me.TextBox_per_laquais.Text = "0"
        Me.TextBox_per_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.TextBox_cc_laquais)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox30.TabIndex = 43
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "CC"
        '
        'TextBox_cc_laquais
        '
        Me.TextBox_cc_laquais.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_cc_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_cc_laquais.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_cc_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_cc_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_cc_laquais.MaxLength = 2
        Me.TextBox_cc_laquais.Multiline = True
        Me.TextBox_cc_laquais.Name = "TextBox_cc_laquais"
        Me.TextBox_cc_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_cc_laquais.TabIndex = 35
        Me.TextBox_cc_laquais.Text = "0"
        Me.TextBox_cc_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.TextBox_int_laquais)
        Me.GroupBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox44.Location = New System.Drawing.Point(296, 19)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox44.TabIndex = 45
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "INT"
        '
        'TextBox_int_laquais
        '
        Me.TextBox_int_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_int_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_int_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_int_laquais.MaxLength = 2
        Me.TextBox_int_laquais.Multiline = True
        Me.TextBox_int_laquais.Name = "TextBox_int_laquais"
        Me.TextBox_int_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_int_laquais.TabIndex = 40
        Me.TextBox_int_laquais.Text = "0"
        Me.TextBox_int_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label_carac_restant_laquais)
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(543, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(65, 68)
        Me.GroupBox18.TabIndex = 45
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Restant"
        '
        'Label_carac_restant_laquais
        '
        Me.Label_carac_restant_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_carac_restant_laquais.Location = New System.Drawing.Point(6, 16)
        Me.Label_carac_restant_laquais.Name = "Label_carac_restant_laquais"
        Me.Label_carac_restant_laquais.Size = New System.Drawing.Size(53, 42)
        Me.Label_carac_restant_laquais.TabIndex = 42
        Me.Label_carac_restant_laquais.Text = "0"
        Me.Label_carac_restant_laquais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.TextBox_ag_laquais)
        Me.GroupBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox43.Location = New System.Drawing.Point(238, 19)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox43.TabIndex = 44
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "AG"
        '
        'TextBox_ag_laquais
        '
        Me.TextBox_ag_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ag_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_ag_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_ag_laquais.MaxLength = 2
        Me.TextBox_ag_laquais.Multiline = True
        Me.TextBox_ag_laquais.Name = "TextBox_ag_laquais"
        Me.TextBox_ag_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_ag_laquais.TabIndex = 39
        Me.TextBox_ag_laquais.Text = "0"
        Me.TextBox_ag_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label_max_carac_laquais)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(624, 19)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(65, 68)
        Me.GroupBox17.TabIndex = 44
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Max"
        '
        'Label_max_carac_laquais
        '
        Me.Label_max_carac_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_max_carac_laquais.Location = New System.Drawing.Point(6, 16)
        Me.Label_max_carac_laquais.Name = "Label_max_carac_laquais"
        Me.Label_max_carac_laquais.Size = New System.Drawing.Size(53, 42)
        Me.Label_max_carac_laquais.TabIndex = 43
        Me.Label_max_carac_laquais.Text = "0"
        Me.Label_max_carac_laquais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.TextBox_e_laquais)
        Me.GroupBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox42.Location = New System.Drawing.Point(180, 19)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(52, 68)
        Me.GroupBox42.TabIndex = 43
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "E"
        '
        'TextBox_e_laquais
        '
        Me.TextBox_e_laquais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_e_laquais.Location = New System.Drawing.Point(5, 16)
        Me.TextBox_e_laquais.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextBox_e_laquais.MaxLength = 2
        Me.TextBox_e_laquais.Multiline = True
        Me.TextBox_e_laquais.Name = "TextBox_e_laquais"
        Me.TextBox_e_laquais.Size = New System.Drawing.Size(42, 42)
        Me.TextBox_e_laquais.TabIndex = 38
        Me.TextBox_e_laquais.Text = "0"
        Me.TextBox_e_laquais.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_supprimer_laquais
        '
        Me.bouton_supprimer_laquais.Enabled = False
        Me.bouton_supprimer_laquais.Location = New System.Drawing.Point(722, 668)
        Me.bouton_supprimer_laquais.Name = "bouton_supprimer_laquais"
        Me.bouton_supprimer_laquais.Size = New System.Drawing.Size(243, 23)
        Me.bouton_supprimer_laquais.TabIndex = 19
        Me.bouton_supprimer_laquais.Text = "Supprimer le laquais"
        Me.bouton_supprimer_laquais.UseVisualStyleBackColor = True
        '
        'Label_puissance_laquais
        '
        Me.Label_puissance_laquais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_puissance_laquais.Location = New System.Drawing.Point(87, 88)
        Me.Label_puissance_laquais.Name = "Label_puissance_laquais"
        Me.Label_puissance_laquais.Size = New System.Drawing.Size(298, 20)
        Me.Label_puissance_laquais.TabIndex = 14
        Me.Label_puissance_laquais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(6, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(77, 20)
        Me.Label68.TabIndex = 13
        Me.Label68.Text = "Puissance :"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_modifier_nom_laquais
        '
        Me.bouton_modifier_nom_laquais.Location = New System.Drawing.Point(391, 57)
        Me.bouton_modifier_nom_laquais.Name = "bouton_modifier_nom_laquais"
        Me.bouton_modifier_nom_laquais.Size = New System.Drawing.Size(207, 23)
        Me.bouton_modifier_nom_laquais.TabIndex = 12
        Me.bouton_modifier_nom_laquais.Text = "Modifier le nom"
        Me.bouton_modifier_nom_laquais.UseVisualStyleBackColor = True
        '
        'Label_nom_laquais
        '
        Me.Label_nom_laquais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_nom_laquais.Location = New System.Drawing.Point(87, 57)
        Me.Label_nom_laquais.Name = "Label_nom_laquais"
        Me.Label_nom_laquais.Size = New System.Drawing.Size(298, 20)
        Me.Label_nom_laquais.TabIndex = 7
        Me.Label_nom_laquais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(6, 57)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(77, 20)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Nom :"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_laquais
        '
        Me.ComboBox_laquais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_laquais.Enabled = False
        Me.ComboBox_laquais.FormattingEnabled = True
        Me.ComboBox_laquais.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_laquais.Name = "ComboBox_laquais"
        Me.ComboBox_laquais.Size = New System.Drawing.Size(379, 21)
        Me.ComboBox_laquais.TabIndex = 1
        '
        'corruption_folie
        '
        Me.corruption_folie.Controls.Add(Me.GroupBox_corruption)
        Me.corruption_folie.Controls.Add(Me.GroupBox41)
        Me.corruption_folie.Location = New System.Drawing.Point(4, 22)
        Me.corruption_folie.Name = "corruption_folie"
        Me.corruption_folie.Size = New System.Drawing.Size(1370, 818)
        Me.corruption_folie.TabIndex = 6
        Me.corruption_folie.Text = "Corruption & Folie"
        Me.corruption_folie.UseVisualStyleBackColor = True
        '
        'GroupBox_corruption
        '
        Me.GroupBox_corruption.Controls.Add(Me.GroupBox56)
        Me.GroupBox_corruption.Controls.Add(Me.GroupBox55)
        Me.GroupBox_corruption.Controls.Add(Me.bouton_supprimer_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.bouton_ajout_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label_score_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label45)
        Me.GroupBox_corruption.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_corruption.Name = "GroupBox_corruption"
        Me.GroupBox_corruption.Size = New System.Drawing.Size(624, 506)
        Me.GroupBox_corruption.TabIndex = 24
        Me.GroupBox_corruption.TabStop = False
        Me.GroupBox_corruption.Text = "Corruption"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.ListBox_récompenses_dieux)
        Me.GroupBox56.Location = New System.Drawing.Point(9, 263)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(357, 149)
        Me.GroupBox56.TabIndex = 10
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "Récompenses des dieux"
        '
        'ListBox_récompenses_dieux
        '
        Me.ListBox_récompenses_dieux.FormattingEnabled = True
        Me.ListBox_récompenses_dieux.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_récompenses_dieux.Name = "ListBox_récompenses_dieux"
        Me.ListBox_récompenses_dieux.Size = New System.Drawing.Size(345, 121)
        Me.ListBox_récompenses_dieux.Sorted = True
        Me.ListBox_récompenses_dieux.TabIndex = 9
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.ListBox_dons_dieux)
        Me.GroupBox55.Location = New System.Drawing.Point(9, 58)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(357, 199)
        Me.GroupBox55.TabIndex = 8
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Dons des dieux"
        '
        'ListBox_dons_dieux
        '
        Me.ListBox_dons_dieux.FormattingEnabled = True
        Me.ListBox_dons_dieux.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_dons_dieux.Name = "ListBox_dons_dieux"
        Me.ListBox_dons_dieux.Size = New System.Drawing.Size(345, 173)
        Me.ListBox_dons_dieux.Sorted = True
        Me.ListBox_dons_dieux.TabIndex = 9
        '
        'bouton_supprimer_corruption
        '
        Me.bouton_supprimer_corruption.Enabled = False
        Me.bouton_supprimer_corruption.Location = New System.Drawing.Point(285, 17)
        Me.bouton_supprimer_corruption.Name = "bouton_supprimer_corruption"
        Me.bouton_supprimer_corruption.Size = New System.Drawing.Size(188, 23)
        Me.bouton_supprimer_corruption.TabIndex = 7
        Me.bouton_supprimer_corruption.Text = "Supprimer des points de corruption"
        Me.bouton_supprimer_corruption.UseVisualStyleBackColor = True
        '
        'bouton_ajout_corruption
        '
        Me.bouton_ajout_corruption.Location = New System.Drawing.Point(108, 17)
        Me.bouton_ajout_corruption.Name = "bouton_ajout_corruption"
        Me.bouton_ajout_corruption.Size = New System.Drawing.Size(171, 23)
        Me.bouton_ajout_corruption.TabIndex = 7
        Me.bouton_ajout_corruption.Tag = "corruption"
        Me.bouton_ajout_corruption.Text = "Ajouter des points de corruption"
        Me.bouton_ajout_corruption.UseVisualStyleBackColor = True
        '
        'Label_score_corruption
        '
        Me.Label_score_corruption.AutoSize = True
        Me.Label_score_corruption.Location = New System.Drawing.Point(89, 22)
        Me.Label_score_corruption.Name = "Label_score_corruption"
        Me.Label_score_corruption.Size = New System.Drawing.Size(13, 13)
        Me.Label_score_corruption.TabIndex = 5
        Me.Label_score_corruption.Text = "0"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 17)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Corruption :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.GroupBox59)
        Me.GroupBox41.Controls.Add(Me.Label_score_folie)
        Me.GroupBox41.Controls.Add(Me.Label46)
        Me.GroupBox41.Location = New System.Drawing.Point(633, 3)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(335, 250)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Folie"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.ListBox_troubles)
        Me.GroupBox59.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(323, 202)
        Me.GroupBox59.TabIndex = 5
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "Troubles"
        '
        'ListBox_troubles
        '
        Me.ListBox_troubles.FormattingEnabled = True
        Me.ListBox_troubles.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_troubles.Name = "ListBox_troubles"
        Me.ListBox_troubles.Size = New System.Drawing.Size(311, 173)
        Me.ListBox_troubles.Sorted = True
        Me.ListBox_troubles.TabIndex = 0
        '
        'Label_score_folie
        '
        Me.Label_score_folie.AutoSize = True
        Me.Label_score_folie.Location = New System.Drawing.Point(95, 21)
        Me.Label_score_folie.Name = "Label_score_folie"
        Me.Label_score_folie.Size = New System.Drawing.Size(13, 13)
        Me.Label_score_folie.TabIndex = 4
        Me.Label_score_folie.Text = "0"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(12, 19)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 17)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Folie :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bonus
        '
        Me.bonus.Controls.Add(Me.bouton_ajout_trouble)
        Me.bonus.Controls.Add(Me.GroupBox40)
        Me.bonus.Controls.Add(Me.GroupBox38)
        Me.bonus.Location = New System.Drawing.Point(4, 22)
        Me.bonus.Name = "bonus"
        Me.bonus.Size = New System.Drawing.Size(1370, 818)
        Me.bonus.TabIndex = 7
        Me.bonus.Text = "Bonus"
        Me.bonus.UseVisualStyleBackColor = True
        '
        'bouton_ajout_trouble
        '
        Me.bouton_ajout_trouble.Location = New System.Drawing.Point(753, 49)
        Me.bouton_ajout_trouble.Name = "bouton_ajout_trouble"
        Me.bouton_ajout_trouble.Size = New System.Drawing.Size(134, 23)
        Me.bouton_ajout_trouble.TabIndex = 6
        Me.bouton_ajout_trouble.Text = "Ajouter un trouble mental"
        Me.bouton_ajout_trouble.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.ComboBox_trait_bonus)
        Me.GroupBox40.Controls.Add(Me.Bouton_valider_trait_bonus)
        Me.GroupBox40.Location = New System.Drawing.Point(3, 232)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(470, 59)
        Me.GroupBox40.TabIndex = 12
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Traits"
        '
        'ComboBox_trait_bonus
        '
        Me.ComboBox_trait_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_bonus.FormattingEnabled = True
        Me.ComboBox_trait_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_trait_bonus.Name = "ComboBox_trait_bonus"
        Me.ComboBox_trait_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_trait_bonus.Sorted = True
        Me.ComboBox_trait_bonus.TabIndex = 2
        '
        'Bouton_valider_trait_bonus
        '
        Me.Bouton_valider_trait_bonus.Enabled = False
        Me.Bouton_valider_trait_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_trait_bonus.Name = "Bouton_valider_trait_bonus"
        Me.Bouton_valider_trait_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_trait_bonus.TabIndex = 3
        Me.Bouton_valider_trait_bonus.Text = "Valider"
        Me.Bouton_valider_trait_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.GroupBox39)
        Me.GroupBox38.Controls.Add(Me.GroupBox48)
        Me.GroupBox38.Controls.Add(Me.GroupBox49)
        Me.GroupBox38.Location = New System.Drawing.Point(3, 13)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(470, 213)
        Me.GroupBox38.TabIndex = 11
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Compétences et Talents"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox_bonus_competences)
        Me.GroupBox39.Controls.Add(Me.Label44)
        Me.GroupBox39.Controls.Add(Me.ComboBox_bonus_competences_bonus)
        Me.GroupBox39.Controls.Add(Me.Bouton_valider_bonus_competences_bonus)
        Me.GroupBox39.Location = New System.Drawing.Point(6, 79)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox39.TabIndex = 4
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Bonus aux Compétences"
        '
        'TextBox_bonus_competences
        '
        Me.TextBox_bonus_competences.Location = New System.Drawing.Point(325, 20)
        Me.TextBox_bonus_competences.MaxLength = 3
        Me.TextBox_bonus_competences.Name = "TextBox_bonus_competences"
        Me.TextBox_bonus_competences.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_bonus_competences.TabIndex = 3
        Me.TextBox_bonus_competences.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(306, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "+"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_bonus_competences_bonus
        '
        Me.ComboBox_bonus_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_bonus_competences_bonus.FormattingEnabled = True
        Me.ComboBox_bonus_competences_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_bonus_competences_bonus.Name = "ComboBox_bonus_competences_bonus"
        Me.ComboBox_bonus_competences_bonus.Size = New System.Drawing.Size(294, 21)
        Me.ComboBox_bonus_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_bonus_competences_bonus
        '
        Me.Bouton_valider_bonus_competences_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_bonus_competences_bonus.Name = "Bouton_valider_bonus_competences_bonus"
        Me.Bouton_valider_bonus_competences_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_bonus_competences_bonus.TabIndex = 1
        Me.Bouton_valider_bonus_competences_bonus.Text = "Valider"
        Me.Bouton_valider_bonus_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.ComboBox_competences_bonus)
        Me.GroupBox48.Controls.Add(Me.Bouton_valider_competences_bonus)
        Me.GroupBox48.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox48.TabIndex = 3
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Compétences"
        '
        'ComboBox_competences_bonus
        '
        Me.ComboBox_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_competences_bonus.FormattingEnabled = True
        Me.ComboBox_competences_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_competences_bonus.Name = "ComboBox_competences_bonus"
        Me.ComboBox_competences_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_competences_bonus
        '
        Me.Bouton_valider_competences_bonus.Enabled = False
        Me.Bouton_valider_competences_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_competences_bonus.Name = "Bouton_valider_competences_bonus"
        Me.Bouton_valider_competences_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_competences_bonus.TabIndex = 1
        Me.Bouton_valider_competences_bonus.Text = "Valider"
        Me.Bouton_valider_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.ComboBox_talent_bonus)
        Me.GroupBox49.Controls.Add(Me.Bouton_valider_talent_bonus)
        Me.GroupBox49.Location = New System.Drawing.Point(6, 139)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox49.TabIndex = 2
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Talents"
        '
        'ComboBox_talent_bonus
        '
        Me.ComboBox_talent_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talent_bonus.FormattingEnabled = True
        Me.ComboBox_talent_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_talent_bonus.Name = "ComboBox_talent_bonus"
        Me.ComboBox_talent_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_talent_bonus.Sorted = True
        Me.ComboBox_talent_bonus.TabIndex = 0
        '
        'Bouton_valider_talent_bonus
        '
        Me.Bouton_valider_talent_bonus.Enabled = False
        Me.Bouton_valider_talent_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_talent_bonus.Name = "Bouton_valider_talent_bonus"
        Me.Bouton_valider_talent_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_talent_bonus.TabIndex = 1
        Me.Bouton_valider_talent_bonus.Text = "Valider"
        Me.Bouton_valider_talent_bonus.UseVisualStyleBackColor = True
        '
        'Label_nom_armure_jambe_gauche
        '
        Me.Label_nom_armure_jambe_gauche.Location = New System.Drawing.Point(1102, 487)
        Me.Label_nom_armure_jambe_gauche.Name = "Label_nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_gauche.TabIndex = 45
        Me.Label_nom_armure_jambe_gauche.Text = "nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Visible = False
        '
        'Label_nom_armure_jambe_droite
        '
        Me.Label_nom_armure_jambe_droite.Location = New System.Drawing.Point(1102, 464)
        Me.Label_nom_armure_jambe_droite.Name = "Label_nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_droite.TabIndex = 44
        Me.Label_nom_armure_jambe_droite.Text = "nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Visible = False
        '
        'Label_nom_armure_corps
        '
        Me.Label_nom_armure_corps.Location = New System.Drawing.Point(1102, 441)
        Me.Label_nom_armure_corps.Name = "Label_nom_armure_corps"
        Me.Label_nom_armure_corps.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_corps.TabIndex = 43
        Me.Label_nom_armure_corps.Text = "nom_armure_corps"
        Me.Label_nom_armure_corps.Visible = False
        '
        'Label_nom_armure_bras_gauche
        '
        Me.Label_nom_armure_bras_gauche.Location = New System.Drawing.Point(1102, 424)
        Me.Label_nom_armure_bras_gauche.Name = "Label_nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_gauche.TabIndex = 42
        Me.Label_nom_armure_bras_gauche.Text = "nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Visible = False
        '
        'Label_nom_armure_bras_droit
        '
        Me.Label_nom_armure_bras_droit.Location = New System.Drawing.Point(1102, 407)
        Me.Label_nom_armure_bras_droit.Name = "Label_nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_droit.TabIndex = 41
        Me.Label_nom_armure_bras_droit.Text = "nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Visible = False
        '
        'Label_nom_armure_tete
        '
        Me.Label_nom_armure_tete.Location = New System.Drawing.Point(1102, 390)
        Me.Label_nom_armure_tete.Name = "Label_nom_armure_tete"
        Me.Label_nom_armure_tete.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_tete.TabIndex = 40
        Me.Label_nom_armure_tete.Text = "nom_armure_tête"
        Me.Label_nom_armure_tete.Visible = False
        '
        'BC_perso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1402, 874)
        Me.Controls.Add(Me.TabControl_perso)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BC_perso"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Personnage Black Crusade"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl_perso.ResumeLayout(False)
        Me.caracteristiques.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox_nom.ResumeLayout(False)
        Me.GroupBox_nom.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel9.ResumeLayout(False)
        Me.FlowLayoutPanel10.ResumeLayout(False)
        Me.FlowLayoutPanel13.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.xp.ResumeLayout(False)
        Me.groupbox_améliorations_talents.ResumeLayout(False)
        Me.groupbox_améliorations_compétences.ResumeLayout(False)
        Me.groupbox_améliorations_tzeentch.ResumeLayout(False)
        Me.groupbox_améliorations_universel.ResumeLayout(False)
        Me.groupbox_améliorations_slaanesh.ResumeLayout(False)
        Me.groupbox_améliorations_nurgle.ResumeLayout(False)
        Me.groupbox_améliorations_khorne.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.competences.ResumeLayout(False)
        Me.GroupBox_competences_2.ResumeLayout(False)
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.GroupBox_competences.ResumeLayout(False)
        Me.FlowLayoutPanel11.ResumeLayout(False)
        Me.talents.ResumeLayout(False)
        Me.GroupBox_pouvoirs.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox_formation_armes.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.equipement.ResumeLayout(False)
        Me.equipement.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        CType(Me.DataGridView_armures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.DataGridView_armes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.laquais.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox_caracs_laquais.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.corruption_folie.ResumeLayout(False)
        Me.GroupBox_corruption.ResumeLayout(False)
        Me.GroupBox_corruption.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.bonus.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
