Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_perso_v3))
        Me.bouton_diminuer_folie.Text = "Diminuer le score de folie"
        Me.bouton_diminuer_folie.UseVisualStyleBackColor = True
        Me.bouton_ajout_folie.Location = New System.Drawing.Point(131, 21)
        Me.bouton_ajout_folie.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_folie.Name = "bouton_ajout_folie"
        Me.bouton_ajout_folie.Size = New System.Drawing.Size(236, 28)
        Me.bouton_ajout_folie.TabIndex = 8
        Me.bouton_ajout_folie.Tag = "folie"
        Me.bouton_ajout_folie.Text = "Ajouter des points de folie"
        Me.bouton_ajout_folie.UseVisualStyleBackColor = True
        '
        'Label_score_folie
        '
        Me.Label_score_folie.AutoSize = True
        Me.Label_score_folie.Location = New System.Drawing.Point(77, 27)
        Me.Label_score_folie.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_score_folie.Name = "Label_score_folie"
        Me.Label_score_folie.Size = New System.Drawing.Size(16, 17)
        Me.Label_score_folie.TabIndex = 7
        Me.Label_score_folie.Text = "0"
        '
        'GroupBox_corruption
        '
        Me.GroupBox_corruption.Controls.Add(Me.bouton_diminuer_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.GroupBox32)
        Me.GroupBox_corruption.Controls.Add(Me.bouton_ajout_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label_score_corruption)
        Me.GroupBox_corruption.Controls.Add(Me.Label45)
        Me.GroupBox_corruption.Location = New System.Drawing.Point(496, 20)
        Me.GroupBox_corruption.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_corruption.Name = "GroupBox_corruption"
        Me.GroupBox_corruption.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_corruption.Size = New System.Drawing.Size(375, 318)
        Me.GroupBox_corruption.TabIndex = 8
        Me.GroupBox_corruption.TabStop = False
        Me.GroupBox_corruption.Text = "Corruption, malignités et mutations"
        '
        'bouton_diminuer_corruption
        '
        Me.bouton_diminuer_corruption.Enabled = False
        Me.bouton_diminuer_corruption.Location = New System.Drawing.Point(8, 273)
        Me.bouton_diminuer_corruption.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_diminuer_corruption.Name = "bouton_diminuer_corruption"
        Me.bouton_diminuer_corruption.Size = New System.Drawing.Size(359, 28)
        Me.bouton_diminuer_corruption.TabIndex = 11
        Me.bouton_diminuer_corruption.Text = "Supprimer des points de corruption"
        Me.bouton_diminuer_corruption.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ListBox_malignités_mutations)
        Me.GroupBox32.Location = New System.Drawing.Point(8, 59)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(359, 207)
        Me.GroupBox32.TabIndex = 4
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Malignités et mutations"
        '
        'ListBox_malignités_mutations
        '
        Me.ListBox_malignités_mutations.FormattingEnabled = True
        Me.ListBox_malignités_mutations.ItemHeight = 16
        Me.ListBox_malignités_mutations.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_malignités_mutations.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_malignités_mutations.Name = "ListBox_malignités_mutations"
        Me.ListBox_malignités_mutations.Size = New System.Drawing.Size(341, 164)
        Me.ListBox_malignités_mutations.Sorted = True
        Me.ListBox_malignités_mutations.TabIndex = 0
        '
        'bouton_ajout_corruption
        '
        Me.bouton_ajout_corruption.Location = New System.Drawing.Point(144, 21)
        Me.bouton_ajout_corruption.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_corruption.Name = "bouton_ajout_corruption"
        Me.bouton_ajout_corruption.Size = New System.Drawing.Size(227, 28)
        Me.bouton_ajout_corruption.TabIndex = 10
        Me.bouton_ajout_corruption.Tag = "corruption"
        Me.bouton_ajout_corruption.Text = "Ajouter des points de corruption"
        Me.bouton_ajout_corruption.UseVisualStyleBackColor = True
        '
        'Label_score_corruption
        '
        Me.Label_score_corruption.AutoSize = True
        Me.Label_score_corruption.Location = New System.Drawing.Point(119, 30)
        Me.Label_score_corruption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_score_corruption.Name = "Label_score_corruption"
        Me.Label_score_corruption.Size = New System.Drawing.Size(16, 17)
        Me.Label_score_corruption.TabIndex = 9
        Me.Label_score_corruption.Text = "0"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(8, 25)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(103, 21)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Corruption :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bonus
        '
        Me.Bonus.Controls.Add(Me.GroupBox30)
        Me.Bonus.Controls.Add(Me.GroupBox_talents_virtuose_bonus)
        Me.Bonus.Controls.Add(Me.GroupBox_maîtrises_comp_bonus)
        Me.Bonus.Controls.Add(Me.GroupBox58)
        Me.Bonus.Controls.Add(Me.GroupBox43)
        Me.Bonus.Controls.Add(Me.GroupBox38)
        Me.Bonus.Location = New System.Drawing.Point(4, 25)
        Me.Bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bonus.Name = "Bonus"
        Me.Bonus.Size = New System.Drawing.Size(1845, 997)
        Me.Bonus.TabIndex = 7
        Me.Bonus.Text = "Bonus"
        Me.Bonus.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.ComboBox_talents_foi_bonus)
        Me.GroupBox30.Controls.Add(Me.Bouton_valider_talents_foi_bonus)
        Me.GroupBox30.Location = New System.Drawing.Point(13, 496)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox30.TabIndex = 13
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Talents de foi"
        '
        'ComboBox_talents_foi_bonus
        '
        Me.ComboBox_talents_foi_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talents_foi_bonus.FormattingEnabled = True
        Me.ComboBox_talents_foi_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_talents_foi_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_talents_foi_bonus.Name = "ComboBox_talents_foi_bonus"
        Me.ComboBox_talents_foi_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_talents_foi_bonus.Sorted = True
        Me.ComboBox_talents_foi_bonus.TabIndex = 0
        '
        'Bouton_valider_talents_foi_bonus
        '
        Me.Bouton_valider_talents_foi_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_talents_foi_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_talents_foi_bonus.Name = "Bouton_valider_talents_foi_bonus"
        Me.Bouton_valider_talents_foi_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_talents_foi_bonus.TabIndex = 1
        Me.Bouton_valider_talents_foi_bonus.Text = "Valider"
        Me.Bouton_valider_talents_foi_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox_talents_virtuose_bonus
        '
        Me.GroupBox_talents_virtuose_bonus.Controls.Add(Me.ComboBox_talents_virtuose_bonus)
        Me.GroupBox_talents_virtuose_bonus.Controls.Add(Me.Bouton_valider_talents_virtuose_bonus)
        Me.GroupBox_talents_virtuose_bonus.Location = New System.Drawing.Point(13, 422)
        Me.GroupBox_talents_virtuose_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_talents_virtuose_bonus.Name = "GroupBox_talents_virtuose_bonus"
        Me.GroupBox_talents_virtuose_bonus.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_talents_virtuose_bonus.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox_talents_virtuose_bonus.TabIndex = 12
        Me.GroupBox_talents_virtuose_bonus.TabStop = False
        Me.GroupBox_talents_virtuose_bonus.Text = "Talents de virtuose"
        '
        'ComboBox_talents_virtuose_bonus
        '
        Me.ComboBox_talents_virtuose_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talents_virtuose_bonus.FormattingEnabled = True
        Me.ComboBox_talents_virtuose_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_talents_virtuose_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_talents_virtuose_bonus.Name = "ComboBox_talents_virtuose_bonus"
        Me.ComboBox_talents_virtuose_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_talents_virtuose_bonus.Sorted = True
        Me.ComboBox_talents_virtuose_bonus.TabIndex = 0
        '
        'Bouton_valider_talents_virtuose_bonus
        '
        Me.Bouton_valider_talents_virtuose_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_talents_virtuose_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_talents_virtuose_bonus.Name = "Bouton_valider_talents_virtuose_bonus"
        Me.Bouton_valider_talents_virtuose_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_talents_virtuose_bonus.TabIndex = 1
        Me.Bouton_valider_talents_virtuose_bonus.Text = "Valider"
        Me.Bouton_valider_talents_virtuose_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox_maîtrises_comp_bonus
        '
        Me.GroupBox_maîtrises_comp_bonus.Controls.Add(Me.ComboBox_maîtrises_comp_bonus)
        Me.GroupBox_maîtrises_comp_bonus.Controls.Add(Me.Bouton_valider_maîtrises_comps_bonus)
        Me.GroupBox_maîtrises_comp_bonus.Location = New System.Drawing.Point(13, 348)
        Me.GroupBox_maîtrises_comp_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_maîtrises_comp_bonus.Name = "GroupBox_maîtrises_comp_bonus"
        Me.GroupBox_maîtrises_comp_bonus.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_maîtrises_comp_bonus.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox_maîtrises_comp_bonus.TabIndex = 11
        Me.GroupBox_maîtrises_comp_bonus.TabStop = False
        Me.GroupBox_maîtrises_comp_bonus.Text = "Maîtrises de compétences"
        '
        'ComboBox_maîtrises_comp_bonus
        '
        Me.ComboBox_maîtrises_comp_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_maîtrises_comp_bonus.FormattingEnabled = True
        Me.ComboBox_maîtrises_comp_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_maîtrises_comp_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_maîtrises_comp_bonus.Name = "ComboBox_maîtrises_comp_bonus"
        Me.ComboBox_maîtrises_comp_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_maîtrises_comp_bonus.Sorted = True
        Me.ComboBox_maîtrises_comp_bonus.TabIndex = 0
        '
        'Bouton_valider_maîtrises_comps_bonus
        '
        Me.Bouton_valider_maîtrises_comps_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_maîtrises_comps_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_maîtrises_comps_bonus.Name = "Bouton_valider_maîtrises_comps_bonus"
        Me.Bouton_valider_maîtrises_comps_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_maîtrises_comps_bonus.TabIndex = 1
        Me.Bouton_valider_maîtrises_comps_bonus.Text = "Valider"
        Me.Bouton_valider_maîtrises_comps_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.bouton_ajout_plan_carrière)
        Me.GroupBox58.Location = New System.Drawing.Point(653, 377)
        Me.GroupBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Size = New System.Drawing.Size(627, 94)
        Me.GroupBox58.TabIndex = 10
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Ajout au plan de carrière (en tant qu'amélioration d'élite)"
        '
        'bouton_ajout_plan_carrière
        '
        Me.bouton_ajout_plan_carrière.Location = New System.Drawing.Point(8, 44)
        Me.bouton_ajout_plan_carrière.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_plan_carrière.Name = "bouton_ajout_plan_carrière"
        Me.bouton_ajout_plan_carrière.Size = New System.Drawing.Size(317, 28)
        Me.bouton_ajout_plan_carrière.TabIndex = 0
        Me.bouton_ajout_plan_carrière.Text = "Ajouter au plan de carrière"
        Me.bouton_ajout_plan_carrière.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Location = New System.Drawing.Point(653, 15)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(627, 342)
        Me.GroupBox43.TabIndex = 9
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Mutations et Troubles Mentaux"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.ComboBox_mutation_majeure_bonus)
        Me.GroupBox46.Controls.Add(Me.Bouton_valider_mutation_majeure_bonus)
        Me.GroupBox46.Location = New System.Drawing.Point(8, 101)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Size = New System.Drawing.Size(611, 70)
        Me.GroupBox46.TabIndex = 4
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Mutations Majeures"
        '
        'ComboBox_mutation_majeure_bonus
        '
        Me.ComboBox_mutation_majeure_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_majeure_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_majeure_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_mutation_majeure_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_mutation_majeure_bonus.Name = "ComboBox_mutation_majeure_bonus"
        Me.ComboBox_mutation_majeure_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_mutation_majeure_bonus.Sorted = True
        Me.ComboBox_mutation_majeure_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_majeure_bonus
        '
        Me.Bouton_valider_mutation_majeure_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_mutation_majeure_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_mutation_majeure_bonus.Name = "Bouton_valider_mutation_majeure_bonus"
        Me.Bouton_valider_mutation_majeure_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_mutation_majeure_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_majeure_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_majeure_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.ComboBox_malignités_bonus)
        Me.GroupBox47.Controls.Add(Me.Bouton_valider_malignités_bonus)
        Me.GroupBox47.Location = New System.Drawing.Point(8, 178)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Size = New System.Drawing.Size(611, 70)
        Me.GroupBox47.TabIndex = 5
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Malignités"
        '
        'ComboBox_malignités_bonus
        '
        Me.ComboBox_malignités_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_malignités_bonus.FormattingEnabled = True
        Me.ComboBox_malignités_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_malignités_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_malignités_bonus.Name = "ComboBox_malignités_bonus"
        Me.ComboBox_malignités_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_malignités_bonus.Sorted = True
        Me.ComboBox_malignités_bonus.TabIndex = 2
        '
        'Bouton_valider_malignités_bonus
        '
        Me.Bouton_valider_malignités_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_malignités_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_malignités_bonus.Name = "Bouton_valider_malignités_bonus"
        Me.Bouton_valider_malignités_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_malignités_bonus.TabIndex = 3
        Me.Bouton_valider_malignités_bonus.Text = "Valider"
        Me.Bouton_valider_malignités_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.ComboBox_troubles_mentaux_bonus)
        Me.GroupBox44.Controls.Add(Me.Bouton_valider_troubles_mentaux_bonus)
        Me.GroupBox44.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Size = New System.Drawing.Size(611, 70)
        Me.GroupBox44.TabIndex = 4
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Troubles Mentaux"
        '
        'ComboBox_troubles_mentaux_bonus
        '
        Me.ComboBox_troubles_mentaux_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_troubles_mentaux_bonus.FormattingEnabled = True
        Me.ComboBox_troubles_mentaux_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_troubles_mentaux_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_troubles_mentaux_bonus.Name = "ComboBox_troubles_mentaux_bonus"
        Me.ComboBox_troubles_mentaux_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_troubles_mentaux_bonus.Sorted = True
        Me.ComboBox_troubles_mentaux_bonus.TabIndex = 2
        '
        'Bouton_valider_troubles_mentaux_bonus
        '
        Me.Bouton_valider_troubles_mentaux_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_troubles_mentaux_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_troubles_mentaux_bonus.Name = "Bouton_valider_troubles_mentaux_bonus"
        Me.Bouton_valider_troubles_mentaux_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_troubles_mentaux_bonus.TabIndex = 3
        Me.Bouton_valider_troubles_mentaux_bonus.Text = "Valider"
        Me.Bouton_valider_troubles_mentaux_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.ComboBox_mutation_mineure_bonus)
        Me.GroupBox45.Controls.Add(Me.Bouton_valider_mutation_mineure_bonus)
        Me.GroupBox45.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(611, 70)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Mutations Mineures"
        '
        'ComboBox_mutation_mineure_bonus
        '
        Me.ComboBox_mutation_mineure_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_mineure_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_mineure_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_mutation_mineure_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_mutation_mineure_bonus.Name = "ComboBox_mutation_mineure_bonus"
        Me.ComboBox_mutation_mineure_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_mutation_mineure_bonus.Sorted = True
        Me.ComboBox_mutation_mineure_bonus.TabIndex = 2
        '
        'Bouton_valider_mutation_mineure_bonus
        '
        Me.Bouton_valider_mutation_mineure_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_mutation_mineure_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_mutation_mineure_bonus.Name = "Bouton_valider_mutation_mineure_bonus"
        Me.Bouton_valider_mutation_mineure_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_mutation_mineure_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_mineure_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_mineure_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.GroupBox39)
        Me.GroupBox38.Controls.Add(Me.GroupBox48)
        Me.GroupBox38.Controls.Add(Me.GroupBox40)
        Me.GroupBox38.Controls.Add(Me.GroupBox49)
        Me.GroupBox38.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(627, 326)
        Me.GroupBox38.TabIndex = 7
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Compétences, Talents et Traits"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox_bonus_competences)
        Me.GroupBox39.Controls.Add(Me.Label44)
        Me.GroupBox39.Controls.Add(Me.ComboBox_bonus_competences_bonus)
        Me.GroupBox39.Controls.Add(Me.Bouton_valider_bonus_competences_bonus)
        Me.GroupBox39.Location = New System.Drawing.Point(8, 97)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox39.TabIndex = 4
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Bonus aux Compétences"
        '
        'TextBox_bonus_competences
        '
        Me.TextBox_bonus_competences.Location = New System.Drawing.Point(433, 25)
        Me.TextBox_bonus_competences.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_bonus_competences.MaxLength = 3
        Me.TextBox_bonus_competences.Name = "TextBox_bonus_competences"
        Me.TextBox_bonus_competences.Size = New System.Drawing.Size(41, 22)
        Me.TextBox_bonus_competences.TabIndex = 3
        Me.TextBox_bonus_competences.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(408, 27)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 17)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "+"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_bonus_competences_bonus
        '
        Me.ComboBox_bonus_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_bonus_competences_bonus.FormattingEnabled = True
        Me.ComboBox_bonus_competences_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_bonus_competences_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bonus_competences_bonus.Name = "ComboBox_bonus_competences_bonus"
        Me.ComboBox_bonus_competences_bonus.Size = New System.Drawing.Size(391, 24)
        Me.ComboBox_bonus_competences_bonus.Sorted = True
        Me.ComboBox_bonus_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_bonus_competences_bonus
        '
        Me.Bouton_valider_bonus_competences_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_bonus_competences_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_bonus_competences_bonus.Name = "Bouton_valider_bonus_competences_bonus"
        Me.Bouton_valider_bonus_competences_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_bonus_competences_bonus.TabIndex = 1
        Me.Bouton_valider_bonus_competences_bonus.Text = "Valider"
        Me.Bouton_valider_bonus_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.ComboBox_competences_bonus)
        Me.GroupBox48.Controls.Add(Me.Bouton_valider_competences_bonus)
        Me.GroupBox48.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox48.TabIndex = 3
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Compétences"
        '
        'ComboBox_competences_bonus
        '
        Me.ComboBox_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_competences_bonus.FormattingEnabled = True
        Me.ComboBox_competences_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_competences_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_competences_bonus.Name = "ComboBox_competences_bonus"
        Me.ComboBox_competences_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_competences_bonus.Sorted = True
        Me.ComboBox_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_competences_bonus
        '
        Me.Bouton_valider_competences_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_competences_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_competences_bonus.Name = "Bouton_valider_competences_bonus"
        Me.Bouton_valider_competences_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_competences_bonus.TabIndex = 1
        Me.Bouton_valider_competences_bonus.Text = "Valider"
        Me.Bouton_valider_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Bouton_valider_trait_bonus)
        Me.GroupBox40.Controls.Add(Me.ComboBox_trait_bonus)
        Me.GroupBox40.Location = New System.Drawing.Point(8, 245)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(611, 73)
        Me.GroupBox40.TabIndex = 8
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Traits"
        '
        'Bouton_valider_trait_bonus
        '
        Me.Bouton_valider_trait_bonus.Location = New System.Drawing.Point(484, 26)
        Me.Bouton_valider_trait_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_trait_bonus.Name = "Bouton_valider_trait_bonus"
        Me.Bouton_valider_trait_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_trait_bonus.TabIndex = 3
        Me.Bouton_valider_trait_bonus.Text = "Valider"
        Me.Bouton_valider_trait_bonus.UseVisualStyleBackColor = True
        '
        'ComboBox_trait_bonus
        '
        Me.ComboBox_trait_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_bonus.FormattingEnabled = True
        Me.ComboBox_trait_bonus.Location = New System.Drawing.Point(8, 28)
        Me.ComboBox_trait_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_trait_bonus.Name = "ComboBox_trait_bonus"
        Me.ComboBox_trait_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_trait_bonus.Sorted = True
        Me.ComboBox_trait_bonus.TabIndex = 2
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.ComboBox_talent_bonus)
        Me.GroupBox49.Controls.Add(Me.Bouton_valider_talent_bonus)
        Me.GroupBox49.Location = New System.Drawing.Point(8, 171)
        Me.GroupBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Size = New System.Drawing.Size(611, 66)
        Me.GroupBox49.TabIndex = 2
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Talents"
        '
        'ComboBox_talent_bonus
        '
        Me.ComboBox_talent_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talent_bonus.FormattingEnabled = True
        Me.ComboBox_talent_bonus.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_talent_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_talent_bonus.Name = "ComboBox_talent_bonus"
        Me.ComboBox_talent_bonus.Size = New System.Drawing.Size(467, 24)
        Me.ComboBox_talent_bonus.Sorted = True
        Me.ComboBox_talent_bonus.TabIndex = 0
        '
        'Bouton_valider_talent_bonus
        '
        Me.Bouton_valider_talent_bonus.Location = New System.Drawing.Point(484, 21)
        Me.Bouton_valider_talent_bonus.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_valider_talent_bonus.Name = "Bouton_valider_talent_bonus"
        Me.Bouton_valider_talent_bonus.Size = New System.Drawing.Size(119, 28)
        Me.Bouton_valider_talent_bonus.TabIndex = 1
        Me.Bouton_valider_talent_bonus.Text = "Valider"
        Me.Bouton_valider_talent_bonus.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(8, 543)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(322, 19)
        Me.Label92.TabIndex = 101
        Me.Label92.Text = "Hominipince"
        '
        'CheckBox_hominipince
        '
        Me.CheckBox_hominipince.AutoCheck = False
        Me.CheckBox_hominipince.AutoSize = True
        Me.CheckBox_hominipince.Location = New System.Drawing.Point(339, 546)
        Me.CheckBox_hominipince.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_hominipince.Name = "CheckBox_hominipince"
        Me.CheckBox_hominipince.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_hominipince.TabIndex = 102
        Me.CheckBox_hominipince.Tag = "formation aux armes exotiques (hominipince)"
        Me.CheckBox_hominipince.UseVisualStyleBackColor = True
        '
        'DH_perso_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(1868, 1055)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DH_perso_v3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dark Heresy"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Caracs.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel_cc.ResumeLayout(False)
        Me.FlowLayoutPanel_ct.ResumeLayout(False)
        Me.FlowLayoutPanel_f.ResumeLayout(False)
        Me.FlowLayoutPanel_e.ResumeLayout(False)
        Me.FlowLayoutPanel_ag.ResumeLayout(False)
        Me.FlowLayoutPanel_int.ResumeLayout(False)
        Me.FlowLayoutPanel_per.ResumeLayout(False)
        Me.FlowLayoutPanel_fm.ResumeLayout(False)
        Me.FlowLayoutPanel_soc.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Monde_carriere.ResumeLayout(False)
        Me.GroupBox_cellule_inquisitoriale.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox_historique.ResumeLayout(False)
        Me.GroupBox_transition.ResumeLayout(False)
        Me.GroupBox_transition.PerformLayout()
        Me.GroupBox_assermentation.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox_origine.ResumeLayout(False)
        Me.ameliorations.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox_amel_ascension.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox_expérience.ResumeLayout(False)
        Me.GroupBox_expérience.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.comps.ResumeLayout(False)
        Me.GroupBox_maîtrise_comp.ResumeLayout(False)
        Me.GroupBox_competences_2.ResumeLayout(False)
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.GroupBox_competences.ResumeLayout(False)
        Me.FlowLayoutPanel11.ResumeLayout(False)
        Me.talents_et_traits.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox_talents_virtuose.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox_formation_armes.ResumeLayout(False)
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.equipement.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.DataGridView_armures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.DataGridView_armes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.pouvoirs.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox_pouvoirs.ResumeLayout(False)
        Me.folie_et_corruption.ResumeLayout(False)
        Me.GroupBox_folie.ResumeLayout(False)
        Me.GroupBox_folie.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox_corruption.ResumeLayout(False)
        Me.GroupBox_corruption.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.Bonus.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox_talents_virtuose_bonus.ResumeLayout(False)
        Me.GroupBox_maîtrises_comp_bonus.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
