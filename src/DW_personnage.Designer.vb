Partial Class DW_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DW_perso))
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(940, 188)
        Me.GroupBox35.TabIndex = 15
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Armures"
        '
        'CheckBox_respect_conditions_renom_et_spécialité_armure
        '
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.AutoSize = True
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.Checked = True
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.Location = New System.Drawing.Point(191, 156)
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.Name = "CheckBox_respect_conditions_renom_et_spécialité_armure"
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.Size = New System.Drawing.Size(258, 17)
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.TabIndex = 17
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.Text = "Respect des conditions de renom et de spécialité"
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure.UseVisualStyleBackColor = True
        '
        'bouton_ajouter_armure
        '
        Me.bouton_ajouter_armure.AutoSize = True
        Me.bouton_ajouter_armure.Location = New System.Drawing.Point(6, 152)
        Me.bouton_ajouter_armure.Name = "bouton_ajouter_armure"
        Me.bouton_ajouter_armure.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajouter_armure.TabIndex = 16
        Me.bouton_ajouter_armure.Tag = "armure"
        Me.bouton_ajouter_armure.Text = "Ajouter une armure"
        Me.bouton_ajouter_armure.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.CheckBox_respect_conditions_renom_et_spécialité_arme)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox33.Controls.Add(Me.DataGridView_armes)
        Me.GroupBox33.Location = New System.Drawing.Point(3, 21)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1220, 344)
        Me.GroupBox33.TabIndex = 14
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes"
        '
        'CheckBox_respect_conditions_renom_et_spécialité_arme
        '
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.AutoSize = True
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.Checked = True
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.Location = New System.Drawing.Point(346, 318)
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.Name = "CheckBox_respect_conditions_renom_et_spécialité_arme"
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.Size = New System.Drawing.Size(258, 17)
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.TabIndex = 3
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.Text = "Respect des conditions de renom et de spécialité"
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_distance
        '
        Me.bouton_ajout_arme_distance.AutoSize = True
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(191, 314)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(149, 23)
        Me.bouton_ajout_arme_distance.TabIndex = 2
        Me.bouton_ajout_arme_distance.Tag = "distance"
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_cac
        '
        Me.bouton_ajout_arme_cac.AutoSize = True
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(6, 314)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajout_arme_cac.TabIndex = 1
        Me.bouton_ajout_arme_cac.Tag = "corps à corps"
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'DataGridView_armes
        '
        Me.DataGridView_armes.AllowUserToAddRows = False
        Me.DataGridView_armes.AllowUserToResizeRows = False
        Me.DataGridView_armes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_arme, Me.genre_arme, Me.type_arme, Me.groupe_arme, Me.portée_arme, Me.modes_arme, Me.dégâts_arme, Me.type_dégâts_arme, Me.pénétration_arme, Me.autonomie_arme, Me.rechargement_arme, Me.qualité_arme, Me.accessoires_arme, Me.attributs_arme, Me.id_arme, Me.index_arme, Me.ajout_accessoire_arme, Me.suppr_accessoire_arme, Me.ajout_attribut_arme, Me.suppr_attribut_arme, Me.supprimer_arme, Me.réquisition_arme, Me.condition_arme, Me.description_arme, Me.marque_de_fabrique_arme})
        Me.DataGridView_armes.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView_armes.MultiSelect = False
        Me.DataGridView_armes.Name = "DataGridView_armes"
        Me.DataGridView_armes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armes.RowHeadersVisible = False
        Me.DataGridView_armes.Size = New System.Drawing.Size(1208, 289)
        Me.DataGridView_armes.TabIndex = 0
        '
        'nom_arme
        '
        Me.nom_arme.Frozen = True
        Me.nom_arme.HeaderText = "Nom"
        Me.nom_arme.Name = "nom_arme"
        Me.nom_arme.Width = 54
        '
        'genre_arme
        '
        Me.genre_arme.HeaderText = "Genre"
        Me.genre_arme.Name = "genre_arme"
        Me.genre_arme.ReadOnly = True
        Me.genre_arme.Width = 61
        '
        'type_arme
        '
        Me.type_arme.HeaderText = "Type"
        Me.type_arme.Name = "type_arme"
        Me.type_arme.ReadOnly = True
        Me.type_arme.Width = 56
        '
        'groupe_arme
        '
        Me.groupe_arme.HeaderText = "Groupe"
        Me.groupe_arme.Name = "groupe_arme"
        Me.groupe_arme.ReadOnly = True
        Me.groupe_arme.Width = 67
        '
        'portée_arme
        '
        Me.portée_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.portée_arme.HeaderText = "Portée"
        Me.portée_arme.MinimumWidth = 42
        Me.portée_arme.Name = "portée_arme"
        Me.portée_arme.ReadOnly = True
        Me.portée_arme.Width = 42
        '
        'modes_arme
        '
        Me.modes_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.modes_arme.HeaderText = "Modes"
        Me.modes_arme.MinimumWidth = 42
        Me.modes_arme.Name = "modes_arme"
        Me.modes_arme.ReadOnly = True
        Me.modes_arme.Width = 42
        '
        'dégâts_arme
        '
        Me.dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dégâts_arme.HeaderText = "Dégâts"
        Me.dégâts_arme.Name = "dégâts_arme"
        Me.dégâts_arme.ReadOnly = True
        Me.dégâts_arme.Width = 5
        '
        'type_dégâts_arme
        '
        Me.type_dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.type_dégâts_arme.HeaderText = "T."
        Me.type_dégâts_arme.MinimumWidth = 7
        Me.type_dégâts_arme.Name = "type_dégâts_arme"
        Me.type_dégâts_arme.ReadOnly = True
        Me.type_dégâts_arme.ToolTipText = "Type de Dégâts"
        Me.type_dégâts_arme.Width = 7
        '
        'pénétration_arme
        '
        Me.pénétration_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pénétration_arme.DefaultCellStyle = DataGridViewCellStyle1
        Me.pénétration_arme.HeaderText = "Pén."
        Me.pénétration_arme.MinimumWidth = 35
        Me.pénétration_arme.Name = "pénétration_arme"
        Me.pénétration_arme.ReadOnly = True
        Me.pénétration_arme.ToolTipText = "Pénétration"
        Me.pénétration_arme.Width = 35
        '
        'autonomie_arme
        '
        Me.autonomie_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.autonomie_arme.DefaultCellStyle = DataGridViewCellStyle2
        Me.autonomie_arme.HeaderText = "AT"
        Me.autonomie_arme.MinimumWidth = 25
        Me.autonomie_arme.Name = "autonomie_arme"
        Me.autonomie_arme.ReadOnly = True
        Me.autonomie_arme.ToolTipText = "Autonomie"
        Me.autonomie_arme.Width = 25
        '
        'rechargement_arme
        '
        Me.rechargement_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rechargement_arme.DefaultCellStyle = DataGridViewCellStyle3
        Me.rechargement_arme.HeaderText = "Rech."
        Me.rechargement_arme.MinimumWidth = 38
        Me.rechargement_arme.Name = "rechargement_arme"
        Me.rechargement_arme.ReadOnly = True
        Me.rechargement_arme.ToolTipText = "Rechargement"
        Me.rechargement_arme.Width = 38
        '
        'qualité_arme
        '
        Me.qualité_arme.HeaderText = "Qualité"
        Me.qualité_arme.Items.AddRange(New Object() {"Moyenne", "Exceptionnelle", "De Maître"})
        Me.qualité_arme.Name = "qualité_arme"
        Me.qualité_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_arme.Width = 65
        '
        'accessoires_arme
        '
        Me.accessoires_arme.HeaderText = "Accessoires"
        Me.accessoires_arme.Name = "accessoires_arme"
        Me.accessoires_arme.ReadOnly = True
        Me.accessoires_arme.ToolTipText = "Accessoires"
        Me.accessoires_arme.Width = 89
        '
        'attributs_arme
        '
        Me.attributs_arme.HeaderText = "Attributs"
        Me.attributs_arme.Name = "attributs_arme"
        Me.attributs_arme.ReadOnly = True
        Me.attributs_arme.ToolTipText = "Attributs"
        Me.attributs_arme.Width = 70
        '
        'id_arme
        '
        Me.id_arme.HeaderText = "id"
        Me.id_arme.Name = "id_arme"
        Me.id_arme.ReadOnly = True
        Me.id_arme.Visible = False
        Me.id_arme.Width = 40
        '
        'index_arme
        '
        Me.index_arme.HeaderText = "index"
        Me.index_arme.Name = "index_arme"
        Me.index_arme.ReadOnly = True
        Me.index_arme.Visible = False
        Me.index_arme.Width = 57
        '
        'ajout_accessoire_arme
        '
        Me.ajout_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_accessoire_arme.HeaderText = "Ajout Acc."
        Me.ajout_accessoire_arme.MinimumWidth = 35
        Me.ajout_accessoire_arme.Name = "ajout_accessoire_arme"
        Me.ajout_accessoire_arme.ReadOnly = True
        Me.ajout_accessoire_arme.Text = "+"
        Me.ajout_accessoire_arme.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire_arme.UseColumnTextForButtonValue = True
        Me.ajout_accessoire_arme.Width = 35
        '
        'suppr_accessoire_arme
        '
        Me.suppr_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_accessoire_arme.HeaderText = "Suppr. Acc."
        Me.suppr_accessoire_arme.MinimumWidth = 40
        Me.suppr_accessoire_arme.Name = "suppr_accessoire_arme"
        Me.suppr_accessoire_arme.ReadOnly = True
        Me.suppr_accessoire_arme.Text = "-"
        Me.suppr_accessoire_arme.ToolTipText = "Supprimer un accessoire"
        Me.suppr_accessoire_arme.UseColumnTextForButtonValue = True
        Me.suppr_accessoire_arme.Width = 40
        '
        'ajout_attribut_arme
        '
        Me.ajout_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_attribut_arme.HeaderText = "Ajout Att."
        Me.ajout_attribut_arme.MinimumWidth = 35
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        '
        'suppr_attribut_arme
        '
        Me.suppr_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_attribut_arme.HeaderText = "Suppr. Att."
        Me.suppr_attribut_arme.MinimumWidth = 40
        Me.suppr_attribut_arme.Name = "suppr_attribut_arme"
        Me.suppr_attribut_arme.ReadOnly = True
        Me.suppr_attribut_arme.Text = "-"
        Me.suppr_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.suppr_attribut_arme.UseColumnTextForButtonValue = True
        Me.suppr_attribut_arme.Width = 40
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
        'réquisition_arme
        '
        Me.réquisition_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.réquisition_arme.DefaultCellStyle = DataGridViewCellStyle4
        Me.réquisition_arme.HeaderText = "Réq."
        Me.réquisition_arme.MinimumWidth = 35
        Me.réquisition_arme.Name = "réquisition_arme"
        Me.réquisition_arme.ReadOnly = True
        Me.réquisition_arme.ToolTipText = "Réquisition"
        Me.réquisition_arme.Width = 35
        '
        'condition_arme
        '
        Me.condition_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.condition_arme.HeaderText = "Cond."
        Me.condition_arme.Name = "condition_arme"
        Me.condition_arme.ReadOnly = True
        Me.condition_arme.ToolTipText = "Condition"
        Me.condition_arme.Visible = False
        '
        'description_arme
        '
        Me.description_arme.HeaderText = "Description"
        Me.description_arme.Name = "description_arme"
        Me.description_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_arme.Width = 66
        '
        'marque_de_fabrique_arme
        '
        Me.marque_de_fabrique_arme.HeaderText = "marque_de_fabrique"
        Me.marque_de_fabrique_arme.Name = "marque_de_fabrique_arme"
        Me.marque_de_fabrique_arme.Visible = False
        Me.marque_de_fabrique_arme.Width = 129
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
        Me.PictureBox1.Image = My.Resources.Resources.armure_dw
        Me.PictureBox1.Location = New System.Drawing.Point(949, 371)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(408, 302)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'marques_fabrique
        '
        Me.marques_fabrique.Controls.Add(Me.GroupBox32)
        Me.marques_fabrique.Location = New System.Drawing.Point(4, 22)
        Me.marques_fabrique.Name = "marques_fabrique"
        Me.marques_fabrique.Padding = New System.Windows.Forms.Padding(3)
        Me.marques_fabrique.Size = New System.Drawing.Size(1370, 818)
        Me.marques_fabrique.TabIndex = 9
        Me.marques_fabrique.Text = "Marques de Fabrique"
        Me.marques_fabrique.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.bouton_supprimer_marque)
        Me.GroupBox32.Controls.Add(Me.bouton_supprimer_amélioration_marque)
        Me.GroupBox32.Controls.Add(Me.bouton_ajout_amélioration_marque)
        Me.GroupBox32.Controls.Add(Me.bouton_annuler_modifications_marque_de_fabrique)
        Me.GroupBox32.Controls.Add(Me.bouton_modifier_qualité_marque)
        Me.GroupBox32.Controls.Add(Me.Label_type_marque)
        Me.GroupBox32.Controls.Add(Me.Label65)
        Me.GroupBox32.Controls.Add(Me.bouton_modifier_nom_marque)
        Me.GroupBox32.Controls.Add(Me.Label_cout_max_marque)
        Me.GroupBox32.Controls.Add(Me.Label_cout_actuel_marque)
        Me.GroupBox32.Controls.Add(Me.Label_améliorations_marque)
        Me.GroupBox32.Controls.Add(Me.Label_qualité_marque)
        Me.GroupBox32.Controls.Add(Me.Label_nom_marque)
        Me.GroupBox32.Controls.Add(Me.Label48)
        Me.GroupBox32.Controls.Add(Me.Label47)
        Me.GroupBox32.Controls.Add(Me.Label43)
        Me.GroupBox32.Controls.Add(Me.Label42)
        Me.GroupBox32.Controls.Add(Me.Label41)
        Me.GroupBox32.Controls.Add(Me.ComboBox_marques_de_fabrique)
        Me.GroupBox32.Controls.Add(Me.bouton_enregistrer_marque_de_fabrique)
        Me.GroupBox32.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(604, 341)
        Me.GroupBox32.TabIndex = 0
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Définition d'une marque de fabrique"
        '
        'bouton_supprimer_marque
        '
        Me.bouton_supprimer_marque.Enabled = False
        Me.bouton_supprimer_marque.Location = New System.Drawing.Point(355, 312)
        Me.bouton_supprimer_marque.Name = "bouton_supprimer_marque"
        Me.bouton_supprimer_marque.Size = New System.Drawing.Size(243, 23)
        Me.bouton_supprimer_marque.TabIndex = 19
        Me.bouton_supprimer_marque.Text = "Supprimer la Marque de Fabrique"
        Me.bouton_supprimer_marque.UseVisualStyleBackColor = True
        '
        'bouton_supprimer_amélioration_marque
        '
        Me.bouton_supprimer_amélioration_marque.Enabled = False
        Me.bouton_supprimer_amélioration_marque.Location = New System.Drawing.Point(391, 181)
        Me.bouton_supprimer_amélioration_marque.Name = "bouton_supprimer_amélioration_marque"
        Me.bouton_supprimer_amélioration_marque.Size = New System.Drawing.Size(207, 23)
        Me.bouton_supprimer_amélioration_marque.TabIndex = 18
        Me.bouton_supprimer_amélioration_marque.Text = "Supprimer une amélioration"
        Me.bouton_supprimer_amélioration_marque.UseVisualStyleBackColor = True
        '
        'bouton_ajout_amélioration_marque
        '
        Me.bouton_ajout_amélioration_marque.Enabled = False
        Me.bouton_ajout_amélioration_marque.Location = New System.Drawing.Point(391, 152)
        Me.bouton_ajout_amélioration_marque.Name = "bouton_ajout_amélioration_marque"
        Me.bouton_ajout_amélioration_marque.Size = New System.Drawing.Size(207, 23)
        Me.bouton_ajout_amélioration_marque.TabIndex = 17
        Me.bouton_ajout_amélioration_marque.Text = "Ajouter une amélioration"
        Me.bouton_ajout_amélioration_marque.UseVisualStyleBackColor = True
        '
        'bouton_annuler_modifications_marque_de_fabrique
        '
        Me.bouton_annuler_modifications_marque_de_fabrique.Enabled = False
        Me.bouton_annuler_modifications_marque_de_fabrique.Location = New System.Drawing.Point(355, 261)
        Me.bouton_annuler_modifications_marque_de_fabrique.Name = "bouton_annuler_modifications_marque_de_fabrique"
        Me.bouton_annuler_modifications_marque_de_fabrique.Size = New System.Drawing.Size(243, 23)
        Me.bouton_annuler_modifications_marque_de_fabrique.TabIndex = 16
        Me.bouton_annuler_modifications_marque_de_fabrique.Text = "Annuler les modifications"
        Me.bouton_annuler_modifications_marque_de_fabrique.UseVisualStyleBackColor = True
        '
        'bouton_modifier_qualité_marque
        '
        Me.bouton_modifier_qualité_marque.Enabled = False
        Me.bouton_modifier_qualité_marque.Location = New System.Drawing.Point(391, 120)
        Me.bouton_modifier_qualité_marque.Name = "bouton_modifier_qualité_marque"
        Me.bouton_modifier_qualité_marque.Size = New System.Drawing.Size(207, 23)
        Me.bouton_modifier_qualité_marque.TabIndex = 15
        Me.bouton_modifier_qualité_marque.Text = "Modifier la qualité"
        Me.bouton_modifier_qualité_marque.UseVisualStyleBackColor = True
        '
        'Label_type_marque
        '
        Me.Label_type_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_type_marque.Location = New System.Drawing.Point(87, 89)
        Me.Label_type_marque.Name = "Label_type_marque"
        Me.Label_type_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_type_marque.TabIndex = 14
        Me.Label_type_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(6, 89)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 20)
        Me.Label65.TabIndex = 13
        Me.Label65.Text = "Type :"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_modifier_nom_marque
        '
        Me.bouton_modifier_nom_marque.Location = New System.Drawing.Point(391, 57)
        Me.bouton_modifier_nom_marque.Name = "bouton_modifier_nom_marque"
        Me.bouton_modifier_nom_marque.Size = New System.Drawing.Size(207, 23)
        Me.bouton_modifier_nom_marque.TabIndex = 12
        Me.bouton_modifier_nom_marque.Text = "Modifier le nom"
        Me.bouton_modifier_nom_marque.UseVisualStyleBackColor = True
        '
        'Label_cout_max_marque
        '
        Me.Label_cout_max_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_cout_max_marque.Location = New System.Drawing.Point(87, 216)
        Me.Label_cout_max_marque.Name = "Label_cout_max_marque"
        Me.Label_cout_max_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_cout_max_marque.TabIndex = 11
        Me.Label_cout_max_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_cout_actuel_marque
        '
        Me.Label_cout_actuel_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_cout_actuel_marque.Location = New System.Drawing.Point(87, 185)
        Me.Label_cout_actuel_marque.Name = "Label_cout_actuel_marque"
        Me.Label_cout_actuel_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_cout_actuel_marque.TabIndex = 10
        Me.Label_cout_actuel_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_améliorations_marque
        '
        Me.Label_améliorations_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_améliorations_marque.Location = New System.Drawing.Point(87, 152)
        Me.Label_améliorations_marque.Name = "Label_améliorations_marque"
        Me.Label_améliorations_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_améliorations_marque.TabIndex = 9
        Me.Label_améliorations_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_qualité_marque
        '
        Me.Label_qualité_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_qualité_marque.Location = New System.Drawing.Point(87, 120)
        Me.Label_qualité_marque.Name = "Label_qualité_marque"
        Me.Label_qualité_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_qualité_marque.TabIndex = 8
        Me.Label_qualité_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_nom_marque
        '
        Me.Label_nom_marque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_nom_marque.Location = New System.Drawing.Point(87, 57)
        Me.Label_nom_marque.Name = "Label_nom_marque"
        Me.Label_nom_marque.Size = New System.Drawing.Size(298, 20)
        Me.Label_nom_marque.TabIndex = 7
        Me.Label_nom_marque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(6, 216)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 20)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "Cout Max :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(6, 185)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 20)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "Cout Actuel :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(6, 152)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 20)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Améliorations :"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(6, 120)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 20)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Qualité :"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(6, 57)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 20)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Nom :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_marques_de_fabrique
        '
        Me.ComboBox_marques_de_fabrique.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_marques_de_fabrique.Enabled = False
        Me.ComboBox_marques_de_fabrique.FormattingEnabled = True
        Me.ComboBox_marques_de_fabrique.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_marques_de_fabrique.Name = "ComboBox_marques_de_fabrique"
        Me.ComboBox_marques_de_fabrique.Size = New System.Drawing.Size(379, 21)
        Me.ComboBox_marques_de_fabrique.TabIndex = 1
        '
        'bouton_enregistrer_marque_de_fabrique
        '
        Me.bouton_enregistrer_marque_de_fabrique.Enabled = False
        Me.bouton_enregistrer_marque_de_fabrique.Location = New System.Drawing.Point(106, 261)
        Me.bouton_enregistrer_marque_de_fabrique.Name = "bouton_enregistrer_marque_de_fabrique"
        Me.bouton_enregistrer_marque_de_fabrique.Size = New System.Drawing.Size(243, 23)
        Me.bouton_enregistrer_marque_de_fabrique.TabIndex = 0
        Me.bouton_enregistrer_marque_de_fabrique.Text = "Enregistrer les modifications"
        Me.bouton_enregistrer_marque_de_fabrique.UseVisualStyleBackColor = True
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
        Me.GroupBox_corruption.Controls.Add(Me.bouton_supprimer_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.bouton_ajout_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label_score_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label45)
        Me.GroupBox_corruption.Location = New System.Drawing.Point(365, 3)
        Me.GroupBox_corruption.Name = "GroupBox_corruption"
        Me.GroupBox_corruption.Size = New System.Drawing.Size(321, 89)
        Me.GroupBox_corruption.TabIndex = 24
        Me.GroupBox_corruption.TabStop = False
        Me.GroupBox_corruption.Text = "Corruption"
        '
        'bouton_supprimer_corruption
        '
        Me.bouton_supprimer_corruption.Enabled = False
        Me.bouton_supprimer_corruption.Location = New System.Drawing.Point(127, 60)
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
        Me.GroupBox41.Controls.Add(Me.bouton_diminuer_folie)
        Me.GroupBox41.Controls.Add(Me.bouton_ajout_folie)
        Me.GroupBox41.Controls.Add(Me.bouton_supprimer_niveau_malédiction_primarque)
        Me.GroupBox41.Controls.Add(Me.Label_niveau_malédiction_primarque)
        Me.GroupBox41.Controls.Add(Me.Label_score_folie)
        Me.GroupBox41.Controls.Add(Me.Label38)
        Me.GroupBox41.Controls.Add(Me.Label46)
        Me.GroupBox41.Controls.Add(Me.GroupBox42)
        Me.GroupBox41.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(335, 321)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Folie"
        '
        'bouton_diminuer_folie
        '
        Me.bouton_diminuer_folie.Location = New System.Drawing.Point(6, 263)
        Me.bouton_diminuer_folie.Name = "bouton_diminuer_folie"
        Me.bouton_diminuer_folie.Size = New System.Drawing.Size(266, 23)
        Me.bouton_diminuer_folie.TabIndex = 4
        Me.bouton_diminuer_folie.Text = "Diminuer le score de folie"
        Me.bouton_diminuer_folie.UseVisualStyleBackColor = True
        '
        'bouton_ajout_folie
        '
        Me.bouton_ajout_folie.Location = New System.Drawing.Point(114, 16)
        Me.bouton_ajout_folie.Name = "bouton_ajout_folie"
        Me.bouton_ajout_folie.Size = New System.Drawing.Size(171, 23)
        Me.bouton_ajout_folie.TabIndex = 6
        Me.bouton_ajout_folie.Tag = "folie"
        Me.bouton_ajout_folie.Text = "Ajouter des points de folie"
        Me.bouton_ajout_folie.UseVisualStyleBackColor = True
        '
        'bouton_supprimer_niveau_malédiction_primarque
        '
        Me.bouton_supprimer_niveau_malédiction_primarque.Enabled = False
        Me.bouton_supprimer_niveau_malédiction_primarque.Location = New System.Drawing.Point(6, 292)
        Me.bouton_supprimer_niveau_malédiction_primarque.Name = "bouton_supprimer_niveau_malédiction_primarque"
        Me.bouton_supprimer_niveau_malédiction_primarque.Size = New System.Drawing.Size(266, 23)
        Me.bouton_supprimer_niveau_malédiction_primarque.TabIndex = 3
        Me.bouton_supprimer_niveau_malédiction_primarque.Text = "Supprimer un niveau de malédiction du primarque"
        Me.bouton_supprimer_niveau_malédiction_primarque.UseVisualStyleBackColor = True
        '
        'Label_niveau_malédiction_primarque
        '
        Me.Label_niveau_malédiction_primarque.AutoSize = True
        Me.Label_niveau_malédiction_primarque.Location = New System.Drawing.Point(194, 238)
        Me.Label_niveau_malédiction_primarque.Name = "Label_niveau_malédiction_primarque"
        Me.Label_niveau_malédiction_primarque.Size = New System.Drawing.Size(13, 13)
        Me.Label_niveau_malédiction_primarque.TabIndex = 2
        Me.Label_niveau_malédiction_primarque.Text = "0"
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
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 238)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(182, 13)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Niveau de malédiction du primarque :"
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
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.ListBox_traumatismes_de_guerre)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 45)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(323, 169)
        Me.GroupBox42.TabIndex = 0
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Traumatismes de guerre"
        '
        'ListBox_traumatismes_de_guerre
        '
        Me.ListBox_traumatismes_de_guerre.FormattingEnabled = True
        Me.ListBox_traumatismes_de_guerre.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_traumatismes_de_guerre.Name = "ListBox_traumatismes_de_guerre"
        Me.ListBox_traumatismes_de_guerre.Size = New System.Drawing.Size(311, 134)
        Me.ListBox_traumatismes_de_guerre.TabIndex = 0
        '
        'bonus
        '
        Me.bonus.Controls.Add(Me.GroupBox58)
        Me.bonus.Controls.Add(Me.GroupBox43)
        Me.bonus.Controls.Add(Me.GroupBox40)
        Me.bonus.Controls.Add(Me.GroupBox38)
        Me.bonus.Location = New System.Drawing.Point(4, 22)
        Me.bonus.Name = "bonus"
        Me.bonus.Size = New System.Drawing.Size(1370, 818)
        Me.bonus.TabIndex = 7
        Me.bonus.Text = "Bonus"
        Me.bonus.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Label49)
        Me.GroupBox58.Controls.Add(Me.bouton_ajout_plan_carrière)
        Me.GroupBox58.Location = New System.Drawing.Point(479, 215)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(473, 76)
        Me.GroupBox58.TabIndex = 14
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Ajout au plan de carrière (compétences, talents, traits)"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(250, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(217, 51)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "L'amélioration sera ajoutée aux améliorations de Space Marine si le personnage rem" & _
    "plit les conditions requises"
        '
        'bouton_ajout_plan_carrière
        '
        Me.bouton_ajout_plan_carrière.Location = New System.Drawing.Point(6, 32)
        Me.bouton_ajout_plan_carrière.Name = "bouton_ajout_plan_carrière"
        Me.bouton_ajout_plan_carrière.Size = New System.Drawing.Size(238, 23)
        Me.bouton_ajout_plan_carrière.TabIndex = 0
        Me.bouton_ajout_plan_carrière.Text = "Ajouter au plan de carrière"
        Me.bouton_ajout_plan_carrière.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.ComboBox_traumatismes_de_guerre_bonus)
        Me.GroupBox43.Controls.Add(Me.Bouton_valider_traumatismes_de_guerre_bonus)
        Me.GroupBox43.Location = New System.Drawing.Point(489, 13)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(470, 73)
        Me.GroupBox43.TabIndex = 13
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Traumatismes de guerre"
        '
        'ComboBox_traumatismes_de_guerre_bonus
        '
        Me.ComboBox_traumatismes_de_guerre_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_traumatismes_de_guerre_bonus.FormattingEnabled = True
        Me.ComboBox_traumatismes_de_guerre_bonus.Location = New System.Drawing.Point(6, 36)
        Me.ComboBox_traumatismes_de_guerre_bonus.Name = "ComboBox_traumatismes_de_guerre_bonus"
        Me.ComboBox_traumatismes_de_guerre_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_traumatismes_de_guerre_bonus.Sorted = True
        Me.ComboBox_traumatismes_de_guerre_bonus.TabIndex = 2
        '
        'Bouton_valider_traumatismes_de_guerre_bonus
        '
        Me.Bouton_valider_traumatismes_de_guerre_bonus.Enabled = False
        Me.Bouton_valider_traumatismes_de_guerre_bonus.Location = New System.Drawing.Point(363, 36)
        Me.Bouton_valider_traumatismes_de_guerre_bonus.Name = "Bouton_valider_traumatismes_de_guerre_bonus"
        Me.Bouton_valider_traumatismes_de_guerre_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_traumatismes_de_guerre_bonus.TabIndex = 3
        Me.Bouton_valider_traumatismes_de_guerre_bonus.Text = "Valider"
        Me.Bouton_valider_traumatismes_de_guerre_bonus.UseVisualStyleBackColor = True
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
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_sauvegarder, Me.ToolStripButton_générer_pdf, Me.ToolStripButton_annuler})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1402, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton_sauvegarder
        '
        Me.ToolStripButton_sauvegarder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_sauvegarder.Image = My.Resources.Resources.disk
        Me.ToolStripButton_sauvegarder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_sauvegarder.Name = "ToolStripButton_sauvegarder"
        Me.ToolStripButton_sauvegarder.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_sauvegarder.Text = "Sauvegarder"
        '
        'ToolStripButton_générer_pdf
        '
        Me.ToolStripButton_générer_pdf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_générer_pdf.Image = My.Resources.Resources.pdf
        Me.ToolStripButton_générer_pdf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_générer_pdf.Name = "ToolStripButton_générer_pdf"
        Me.ToolStripButton_générer_pdf.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_générer_pdf.Text = "Générer PDF"
        '
        'ToolStripButton_annuler
        '
        Me.ToolStripButton_annuler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_annuler.Enabled = False
        Me.ToolStripButton_annuler.Image = My.Resources.Resources.defaire
        Me.ToolStripButton_annuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_annuler.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.ToolStripButton_annuler.Name = "ToolStripButton_annuler"
        Me.ToolStripButton_annuler.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_annuler.Text = "Annuler"
        '
        'DW_perso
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
        Me.Name = "DW_perso"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Personnage Deathwatch"
        Me.TabControl_perso.ResumeLayout(False)
        Me.caracteristiques.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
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
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.chapitre_spécialité.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox_passé.ResumeLayout(False)
        Me.GroupBox_passé.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.xp_promos.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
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
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
        Me.marques_fabrique.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.corruption_folie.ResumeLayout(False)
        Me.GroupBox_corruption.ResumeLayout(False)
        Me.GroupBox_corruption.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.bonus.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
