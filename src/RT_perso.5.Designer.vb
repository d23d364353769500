Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RT_perso))
        Me.retirer_accessoire.ToolTipText = "Retirer un accessoire"
        Me.retirer_accessoire.UseColumnTextForButtonValue = True
        Me.retirer_accessoire.Width = 35
        Me.supprimer_arme.HeaderText = "Suppr. arme"
        Me.supprimer_arme.Name = "supprimer_arme"
        Me.supprimer_arme.ReadOnly = True
        Me.supprimer_arme.Text = "-"
        Me.supprimer_arme.ToolTipText = "Supprimer l'arme"
        Me.supprimer_arme.UseColumnTextForButtonValue = True
        Me.supprimer_arme.Width = 40
        Me.modif_bf.HeaderText = "modif_bf"
        Me.modif_bf.Name = "modif_bf"
        Me.modif_bf.ReadOnly = True
        Me.modif_bf.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.modif_bf.Visible = False
        Me.notes_armes.HeaderText = "Notes"
        Me.notes_armes.Name = "notes_armes"
        Me.naturelle.HeaderText = "naturelle"
        Me.naturelle.Name = "naturelle"
        Me.naturelle.ReadOnly = True
        Me.naturelle.Visible = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Bouton_ajout_equipement_libre)
        Me.GroupBox24.Controls.Add(Me.Bouton_suppr_equipement)
        Me.GroupBox24.Controls.Add(Me.Bouton_ajout_equipement)
        Me.GroupBox24.Controls.Add(Me.ListBox_equipement)
        Me.GroupBox24.Location = New System.Drawing.Point(12, 446)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(299, 274)
        Me.GroupBox24.TabIndex = 12
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Equipement"
        '
        'Bouton_ajout_equipement_libre
        '
        Me.Bouton_ajout_equipement_libre.AutoSize = True
        Me.Bouton_ajout_equipement_libre.Location = New System.Drawing.Point(6, 240)
        Me.Bouton_ajout_equipement_libre.Name = "Bouton_ajout_equipement_libre"
        Me.Bouton_ajout_equipement_libre.Size = New System.Drawing.Size(198, 27)
        Me.Bouton_ajout_equipement_libre.TabIndex = 20
        Me.Bouton_ajout_equipement_libre.Text = "Ajouter de l'équipement libre"
        Me.Bouton_ajout_equipement_libre.UseVisualStyleBackColor = True
        '
        'Bouton_suppr_equipement
        '
        Me.Bouton_suppr_equipement.AutoSize = True
        Me.Bouton_suppr_equipement.Location = New System.Drawing.Point(152, 211)
        Me.Bouton_suppr_equipement.Name = "Bouton_suppr_equipement"
        Me.Bouton_suppr_equipement.Size = New System.Drawing.Size(187, 27)
        Me.Bouton_suppr_equipement.TabIndex = 19
        Me.Bouton_suppr_equipement.Text = "Supprimer de l'équipement"
        Me.Bouton_suppr_equipement.UseVisualStyleBackColor = True
        '
        'Bouton_ajout_equipement
        '
        Me.Bouton_ajout_equipement.AutoSize = True
        Me.Bouton_ajout_equipement.Location = New System.Drawing.Point(6, 211)
        Me.Bouton_ajout_equipement.Name = "Bouton_ajout_equipement"
        Me.Bouton_ajout_equipement.Size = New System.Drawing.Size(167, 27)
        Me.Bouton_ajout_equipement.TabIndex = 18
        Me.Bouton_ajout_equipement.Text = "Ajouter de l'équipement"
        Me.Bouton_ajout_equipement.UseVisualStyleBackColor = True
        '
        'ListBox_equipement
        '
        Me.ListBox_equipement.FormattingEnabled = True
        Me.ListBox_equipement.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_equipement.Name = "ListBox_equipement"
        Me.ListBox_equipement.Size = New System.Drawing.Size(287, 186)
        Me.ListBox_equipement.TabIndex = 1
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.bouton_supprimer_cyber)
        Me.GroupBox23.Controls.Add(Me.bouton_ajouter_cyber)
        Me.GroupBox23.Controls.Add(Me.ListBox_implants_cyber)
        Me.GroupBox23.Location = New System.Drawing.Point(333, 446)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(480, 274)
        Me.GroupBox23.TabIndex = 11
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Implants et Cybernétique"
        '
        'bouton_supprimer_cyber
        '
        Me.bouton_supprimer_cyber.Enabled = False
        Me.bouton_supprimer_cyber.Location = New System.Drawing.Point(209, 211)
        Me.bouton_supprimer_cyber.Name = "bouton_supprimer_cyber"
        Me.bouton_supprimer_cyber.Size = New System.Drawing.Size(190, 23)
        Me.bouton_supprimer_cyber.TabIndex = 13
        Me.bouton_supprimer_cyber.Text = "Supprimer un élément cybernétique"
        Me.bouton_supprimer_cyber.UseVisualStyleBackColor = True
        Me.bouton_supprimer_cyber.Visible = False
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
        'ListBox_implants_cyber
        '
        Me.ListBox_implants_cyber.FormattingEnabled = True
        Me.ListBox_implants_cyber.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_implants_cyber.Name = "ListBox_implants_cyber"
        Me.ListBox_implants_cyber.Size = New System.Drawing.Size(468, 186)
        Me.ListBox_implants_cyber.TabIndex = 9
        '
        'onglet_techniques
        '
        Me.onglet_techniques.Controls.Add(Me.GroupBox_pouvoirs_navigator)
        Me.onglet_techniques.Controls.Add(Me.GroupBox_pouvoirs_astropathe)
        Me.onglet_techniques.Controls.Add(Me.GroupBox27)
        Me.onglet_techniques.Location = New System.Drawing.Point(4, 22)
        Me.onglet_techniques.Name = "onglet_techniques"
        Me.onglet_techniques.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_techniques.TabIndex = 7
        Me.onglet_techniques.Text = "Techniques Psychiques"
        Me.onglet_techniques.UseVisualStyleBackColor = True
        '
        'GroupBox_pouvoirs_navigator
        '
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label106)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label99)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label100)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label101)
        Me.GroupBox_pouvoirs_navigator.Controls.Add(Me.Label102)
        Me.GroupBox_pouvoirs_navigator.Location = New System.Drawing.Point(344, 72)
        Me.GroupBox_pouvoirs_navigator.Name = "GroupBox_pouvoirs_navigator"
        Me.GroupBox_pouvoirs_navigator.Size = New System.Drawing.Size(422, 488)
        Me.GroupBox_pouvoirs_navigator.TabIndex = 3
        Me.GroupBox_pouvoirs_navigator.TabStop = False
        Me.GroupBox_pouvoirs_navigator.Text = "Pouvoirs de Navigator"
        Me.GroupBox_pouvoirs_navigator.Visible = False
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(365, 19)
        Me.Label106.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(47, 23)
        Me.Label106.TabIndex = 10
        Me.Label106.Text = "Bonus"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(4, 19)
        Me.Label99.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(202, 23)
        Me.Label99.TabIndex = 6
        Me.Label99.Text = "Pouvoir"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(208, 19)
        Me.Label100.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(52, 23)
        Me.Label100.TabIndex = 9
        Me.Label100.Text = "Novice"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(262, 19)
        Me.Label101.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(52, 23)
        Me.Label101.TabIndex = 7
        Me.Label101.Text = "Adepte"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(316, 19)
        Me.Label102.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(47, 23)
        Me.Label102.TabIndex = 8
        Me.Label102.Text = "Maître"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_pouvoirs_astropathe
        '
        Me.GroupBox_pouvoirs_astropathe.Controls.Add(Me.TreeView_pouvoirs)
        Me.GroupBox_pouvoirs_astropathe.Location = New System.Drawing.Point(14, 72)
        Me.GroupBox_pouvoirs_astropathe.Name = "GroupBox_pouvoirs_astropathe"
        Me.GroupBox_pouvoirs_astropathe.Size = New System.Drawing.Size(324, 488)
        Me.GroupBox_pouvoirs_astropathe.TabIndex = 2
        Me.GroupBox_pouvoirs_astropathe.TabStop = False
        Me.GroupBox_pouvoirs_astropathe.Text = "Pouvoirs d'Astropathe"
        Me.GroupBox_pouvoirs_astropathe.Visible = False
        '
        'TreeView_pouvoirs
        '
        Me.TreeView_pouvoirs.Location = New System.Drawing.Point(6, 19)
        Me.TreeView_pouvoirs.Name = "TreeView_pouvoirs"
        Me.TreeView_pouvoirs.Size = New System.Drawing.Size(309, 461)
        Me.TreeView_pouvoirs.TabIndex = 1
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label_niveau_psy)
        Me.GroupBox27.Controls.Add(Me.Label87)
        Me.GroupBox27.Location = New System.Drawing.Point(368, 18)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(122, 46)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        '
        'Label_niveau_psy
        '
        Me.Label_niveau_psy.AutoSize = True
        Me.Label_niveau_psy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_niveau_psy.Location = New System.Drawing.Point(91, 16)
        Me.Label_niveau_psy.Name = "Label_niveau_psy"
        Me.Label_niveau_psy.Size = New System.Drawing.Size(14, 13)
        Me.Label_niveau_psy.TabIndex = 1
        Me.Label_niveau_psy.Text = "0"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(6, 16)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(79, 13)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Niveau Psy :"
        '
        'onglet_mutation_folie
        '
        Me.onglet_mutation_folie.Controls.Add(Me.GroupBox55)
        Me.onglet_mutation_folie.Controls.Add(Me.GroupBox35)
        Me.onglet_mutation_folie.Controls.Add(Me.GroupBox34)
        Me.onglet_mutation_folie.Location = New System.Drawing.Point(4, 22)
        Me.onglet_mutation_folie.Name = "onglet_mutation_folie"
        Me.onglet_mutation_folie.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_mutation_folie.TabIndex = 5
        Me.onglet_mutation_folie.Text = "Mutations & Folie"
        Me.onglet_mutation_folie.UseVisualStyleBackColor = True
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.ListBox_troubles)
        Me.GroupBox55.Location = New System.Drawing.Point(24, 392)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(287, 194)
        Me.GroupBox55.TabIndex = 3
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Troubles Mentaux"
        '
        'ListBox_troubles
        '
        Me.ListBox_troubles.FormattingEnabled = True
        Me.ListBox_troubles.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_troubles.Name = "ListBox_troubles"
        Me.ListBox_troubles.Size = New System.Drawing.Size(275, 160)
        Me.ListBox_troubles.TabIndex = 0
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.ListBox_mutations)
        Me.GroupBox35.Location = New System.Drawing.Point(24, 208)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(287, 162)
        Me.GroupBox35.TabIndex = 2
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Mutations"
        '
        'ListBox_mutations
        '
        Me.ListBox_mutations.FormattingEnabled = True
        Me.ListBox_mutations.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_mutations.Name = "ListBox_mutations"
        Me.ListBox_mutations.Size = New System.Drawing.Size(275, 134)
        Me.ListBox_mutations.Sorted = True
        Me.ListBox_mutations.TabIndex = 0
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.ListBox_malignités)
        Me.GroupBox34.Location = New System.Drawing.Point(24, 40)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(287, 162)
        Me.GroupBox34.TabIndex = 1
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Malignités"
        '
        'ListBox_malignités
        '
        Me.ListBox_malignités.FormattingEnabled = True
        Me.ListBox_malignités.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_malignités.Name = "ListBox_malignités"
        Me.ListBox_malignités.Size = New System.Drawing.Size(275, 134)
        Me.ListBox_malignités.Sorted = True
        Me.ListBox_malignités.TabIndex = 0
        '
        'onglet_bonus
        '
        Me.onglet_bonus.Controls.Add(Me.GroupBox58)
        Me.onglet_bonus.Controls.Add(Me.GroupBox43)
        Me.onglet_bonus.Controls.Add(Me.GroupBox40)
        Me.onglet_bonus.Controls.Add(Me.GroupBox36)
        Me.onglet_bonus.Location = New System.Drawing.Point(4, 22)
        Me.onglet_bonus.Name = "onglet_bonus"
        Me.onglet_bonus.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_bonus.TabIndex = 6
        Me.onglet_bonus.Text = "Bonus"
        Me.onglet_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.bouton_ajout_plan_carrière)
        Me.GroupBox58.Location = New System.Drawing.Point(519, 329)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(470, 88)
        Me.GroupBox58.TabIndex = 6
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Ajout au plan de carrière"
        '
        'bouton_ajout_plan_carrière
        '
        Me.bouton_ajout_plan_carrière.Location = New System.Drawing.Point(6, 36)
        Me.bouton_ajout_plan_carrière.Name = "bouton_ajout_plan_carrière"
        Me.bouton_ajout_plan_carrière.Size = New System.Drawing.Size(238, 23)
        Me.bouton_ajout_plan_carrière.TabIndex = 0
        Me.bouton_ajout_plan_carrière.Text = "Ajouter au plan de carrière"
        Me.bouton_ajout_plan_carrière.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Location = New System.Drawing.Point(519, 47)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(470, 276)
        Me.GroupBox43.TabIndex = 5
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Mutations et Troubles Mentaux"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.ComboBox_malignités_bonus)
        Me.GroupBox47.Controls.Add(Me.Bouton_valider_malignités_bonus)
        Me.GroupBox47.Location = New System.Drawing.Point(6, 145)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox47.TabIndex = 5
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Malignités"
        '
        'ComboBox_malignités_bonus
        '
        Me.ComboBox_malignités_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_malignités_bonus.FormattingEnabled = True
        Me.ComboBox_malignités_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_malignités_bonus.Name = "ComboBox_malignités_bonus"
        Me.ComboBox_malignités_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_malignités_bonus.TabIndex = 2
        '
        'Bouton_valider_malignités_bonus
        '
        Me.Bouton_valider_malignités_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_malignités_bonus.Name = "Bouton_valider_malignités_bonus"
        Me.Bouton_valider_malignités_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_malignités_bonus.TabIndex = 3
        Me.Bouton_valider_malignités_bonus.Text = "Valider"
        Me.Bouton_valider_malignités_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.ComboBox_mutation_navigator_bonus)
        Me.GroupBox46.Controls.Add(Me.Bouton_valider_mutation_navigator_bonus)
        Me.GroupBox46.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox46.TabIndex = 4
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Mutations de Navigator"
        '
        'ComboBox_mutation_navigator_bonus
        '
        Me.ComboBox_mutation_navigator_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_navigator_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_navigator_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_mutation_navigator_bonus.Name = "ComboBox_mutation_navigator_bonus"
        Me.ComboBox_mutation_navigator_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_mutation_navigator_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_navigator_bonus
        '
        Me.Bouton_valider_mutation_navigator_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_mutation_navigator_bonus.Name = "Bouton_valider_mutation_navigator_bonus"
        Me.Bouton_valider_mutation_navigator_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_mutation_navigator_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_navigator_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_navigator_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.ComboBox_troubles_mentaux_bonus)
        Me.GroupBox44.Controls.Add(Me.Bouton_valider_troubles_mentaux_bonus)
        Me.GroupBox44.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox44.TabIndex = 4
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Troubles Mentaux"
        '
        'ComboBox_troubles_mentaux_bonus
        '
        Me.ComboBox_troubles_mentaux_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_troubles_mentaux_bonus.FormattingEnabled = True
        Me.ComboBox_troubles_mentaux_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_troubles_mentaux_bonus.Name = "ComboBox_troubles_mentaux_bonus"
        Me.ComboBox_troubles_mentaux_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_troubles_mentaux_bonus.TabIndex = 2
        '
        'Bouton_valider_troubles_mentaux_bonus
        '
        Me.Bouton_valider_troubles_mentaux_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_troubles_mentaux_bonus.Name = "Bouton_valider_troubles_mentaux_bonus"
        Me.Bouton_valider_troubles_mentaux_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_troubles_mentaux_bonus.TabIndex = 3
        Me.Bouton_valider_troubles_mentaux_bonus.Text = "Valider"
        Me.Bouton_valider_troubles_mentaux_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.ComboBox_mutation_bonus)
        Me.GroupBox45.Controls.Add(Me.Bouton_valider_mutation_bonus)
        Me.GroupBox45.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Mutations"
        '
        'ComboBox_mutation_bonus
        '
        Me.ComboBox_mutation_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_mutation_bonus.Name = "ComboBox_mutation_bonus"
        Me.ComboBox_mutation_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_mutation_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_bonus
        '
        Me.Bouton_valider_mutation_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_mutation_bonus.Name = "Bouton_valider_mutation_bonus"
        Me.Bouton_valider_mutation_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_mutation_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.GroupBox42)
        Me.GroupBox40.Controls.Add(Me.GroupBox41)
        Me.GroupBox40.Location = New System.Drawing.Point(33, 266)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(470, 151)
        Me.GroupBox40.TabIndex = 1
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Traits"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.ComboBox_trait_créature_bonus)
        Me.GroupBox42.Controls.Add(Me.Bouton_valider_trait_créature_bonus)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox42.TabIndex = 4
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Traits de créature"
        '
        'ComboBox_trait_créature_bonus
        '
        Me.ComboBox_trait_créature_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_créature_bonus.FormattingEnabled = True
        Me.ComboBox_trait_créature_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_trait_créature_bonus.Name = "ComboBox_trait_créature_bonus"
        Me.ComboBox_trait_créature_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_trait_créature_bonus.Sorted = True
        Me.ComboBox_trait_créature_bonus.TabIndex = 2
        '
        'Bouton_valider_trait_créature_bonus
        '
        Me.Bouton_valider_trait_créature_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_trait_créature_bonus.Name = "Bouton_valider_trait_créature_bonus"
        Me.Bouton_valider_trait_créature_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_trait_créature_bonus.TabIndex = 3
        Me.Bouton_valider_trait_créature_bonus.Text = "Valider"
        Me.Bouton_valider_trait_créature_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.ComboBox_trait_bonus)
        Me.GroupBox41.Controls.Add(Me.Bouton_valider_trait_bonus)
        Me.GroupBox41.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Traits de personnage"
        '
        'ComboBox_trait_bonus
        '
        Me.ComboBox_trait_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_bonus.FormattingEnabled = True
        Me.ComboBox_trait_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_trait_bonus.Name = "ComboBox_trait_bonus"
        Me.ComboBox_trait_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_trait_bonus.TabIndex = 2
        '
        'Bouton_valider_trait_bonus
        '
        Me.Bouton_valider_trait_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_trait_bonus.Name = "Bouton_valider_trait_bonus"
        Me.Bouton_valider_trait_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_trait_bonus.TabIndex = 3
        Me.Bouton_valider_trait_bonus.Text = "Valider"
        Me.Bouton_valider_trait_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.GroupBox39)
        Me.GroupBox36.Controls.Add(Me.GroupBox38)
        Me.GroupBox36.Controls.Add(Me.GroupBox37)
        Me.GroupBox36.Location = New System.Drawing.Point(33, 47)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(470, 213)
        Me.GroupBox36.TabIndex = 0
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Compétences et Talents"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox_bonus_competences)
        Me.GroupBox39.Controls.Add(Me.Label107)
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
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(306, 22)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(13, 13)
        Me.Label107.TabIndex = 2
        Me.Label107.Text = "+"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.ComboBox_competences_bonus)
        Me.GroupBox38.Controls.Add(Me.Bouton_valider_competences_bonus)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox38.TabIndex = 3
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Compétences"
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
        Me.Bouton_valider_competences_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_competences_bonus.Name = "Bouton_valider_competences_bonus"
        Me.Bouton_valider_competences_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_competences_bonus.TabIndex = 1
        Me.Bouton_valider_competences_bonus.Text = "Valider"
        Me.Bouton_valider_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.ComboBox_talent_bonus)
        Me.GroupBox37.Controls.Add(Me.Bouton_valider_talent_bonus)
        Me.GroupBox37.Location = New System.Drawing.Point(6, 139)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox37.TabIndex = 2
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Talents"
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
        Me.Bouton_valider_talent_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_talent_bonus.Name = "Bouton_valider_talent_bonus"
        Me.Bouton_valider_talent_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_talent_bonus.TabIndex = 1
        Me.Bouton_valider_talent_bonus.Text = "Valider"
        Me.Bouton_valider_talent_bonus.UseVisualStyleBackColor = True
        '
        'bouton_annule_dernière_action
        '
        Me.bouton_annule_dernière_action.Location = New System.Drawing.Point(471, 21)
        Me.bouton_annule_dernière_action.Name = "bouton_annule_dernière_action"
        Me.bouton_annule_dernière_action.Size = New System.Drawing.Size(131, 23)
        Me.bouton_annule_dernière_action.TabIndex = 26
        Me.bouton_annule_dernière_action.Text = "Annuler dernière action"
        Me.bouton_annule_dernière_action.UseVisualStyleBackColor = True
        Me.bouton_annule_dernière_action.Visible = False
        '
        'bouton_générer_pdf
        '
        Me.bouton_générer_pdf.Image = CType(resources.GetObject("bouton_générer_pdf.Image"), System.Drawing.Image)
        Me.bouton_générer_pdf.Location = New System.Drawing.Point(50, 12)
        Me.bouton_générer_pdf.Name = "bouton_générer_pdf"
        Me.bouton_générer_pdf.Size = New System.Drawing.Size(32, 32)
        Me.bouton_générer_pdf.TabIndex = 24
        Me.bouton_générer_pdf.UseVisualStyleBackColor = True
        '
        'bouton_sauvegarder
        '
        Me.bouton_sauvegarder.Image = CType(resources.GetObject("bouton_sauvegarder.Image"), System.Drawing.Image)
        Me.bouton_sauvegarder.Location = New System.Drawing.Point(12, 12)
        Me.bouton_sauvegarder.Name = "bouton_sauvegarder"
        Me.bouton_sauvegarder.Size = New System.Drawing.Size(32, 32)
        Me.bouton_sauvegarder.TabIndex = 22
        Me.bouton_sauvegarder.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox28)
        Me.GroupBox9.Controls.Add(Me.bouton_nom)
        Me.GroupBox9.Controls.Add(Me.Label_nom)
        Me.GroupBox9.Controls.Add(Me.TextBox_nom)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 13)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(313, 126)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Nom"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox_type_nom)
        Me.GroupBox28.Location = New System.Drawing.Point(166, 16)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(137, 51)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Type de Nom"
        '
        'ComboBox_type_nom
        '
        Me.ComboBox_type_nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_nom.FormattingEnabled = True
        Me.ComboBox_type_nom.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_type_nom.Name = "ComboBox_type_nom"
        Me.ComboBox_type_nom.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_type_nom.TabIndex = 2
        '
        'bouton_nom
        '
        Me.bouton_nom.Location = New System.Drawing.Point(6, 45)
        Me.bouton_nom.Name = "bouton_nom"
        Me.bouton_nom.Size = New System.Drawing.Size(102, 23)
        Me.bouton_nom.TabIndex = 4
        Me.bouton_nom.Text = "Aléatoire"
        Me.bouton_nom.UseVisualStyleBackColor = True
        '
        'Label_nom
        '
        Me.Label_nom.Location = New System.Drawing.Point(114, 46)
        Me.Label_nom.Name = "Label_nom"
        Me.Label_nom.Size = New System.Drawing.Size(33, 21)
        Me.Label_nom.TabIndex = 3
        Me.Label_nom.Text = "(00)"
        Me.Label_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(154, 20)
        Me.TextBox_nom.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox_sexe)
        Me.GroupBox8.Location = New System.Drawing.Point(166, 71)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(137, 46)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sexe"
        '
        'ComboBox_sexe
        '
        Me.ComboBox_sexe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_sexe.FormattingEnabled = True
        Me.ComboBox_sexe.Items.AddRange(New Object() {"Féminin", "Masculin"})
        Me.ComboBox_sexe.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_sexe.Name = "ComboBox_sexe"
        Me.ComboBox_sexe.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_sexe.Sorted = True
        Me.ComboBox_sexe.TabIndex = 3
        '
        'RT_perso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1402, 857)
        Me.Controls.Add(Me.bouton_annule_dernière_action)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bouton_générer_pdf)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.bouton_sauvegarder)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RT_perso"
        Me.Text = "Personnage Rogue Trader"
        Me.TabControl1.ResumeLayout(False)
        Me.onglet_caractéristiques.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox_corruption.ResumeLayout(False)
        Me.GroupBox_corruption.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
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
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.onglet_voie_origines.ResumeLayout(False)
        Me.GroupBox_klan.ResumeLayout(False)
        Me.GroupBox_lignées_personnage.ResumeLayout(False)
        Me.GroupBox_lignée_navigator.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox_carrière.ResumeLayout(False)
        Me.GroupBox_motivations.ResumeLayout(False)
        Me.GroupBox_épreuves.ResumeLayout(False)
        Me.GroupBox_appel_espace.ResumeLayout(False)
        Me.GroupBox_héritage.ResumeLayout(False)
        Me.GroupBox_monde_natal.ResumeLayout(False)
        Me.onglet_xp_promo.ResumeLayout(False)
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.onglet_compétences.ResumeLayout(False)
        Me.GroupBox_competences_2.ResumeLayout(False)
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.GroupBox_competences.ResumeLayout(False)
        Me.FlowLayoutPanel11.ResumeLayout(False)
        Me.onglet_talents.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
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
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.onglet_équipement.ResumeLayout(False)
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.DataGrid_armures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.DataGrid_armes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.onglet_techniques.ResumeLayout(False)
        Me.GroupBox_pouvoirs_navigator.ResumeLayout(False)
        Me.GroupBox_pouvoirs_astropathe.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.onglet_mutation_folie.ResumeLayout(False)
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.onglet_bonus.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
