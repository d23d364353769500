Partial Class DW_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox_poids)
        Me.GroupBox12.Controls.Add(Me.TextBox_score_taille)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Location = New System.Drawing.Point(555, 13)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(192, 84)
        Me.GroupBox12.TabIndex = 22
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Stature et Corpulence"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(138, 58)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(25, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Kgs"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(138, 38)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 13)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "m."
        '
        'Label_desc_corp
        '
        Me.Label_desc_corp.Location = New System.Drawing.Point(92, 18)
        Me.Label_desc_corp.Name = "Label_desc_corp"
        Me.Label_desc_corp.Size = New System.Drawing.Size(88, 13)
        Me.Label_desc_corp.TabIndex = 4
        Me.Label_desc_corp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_poids
        '
        Me.TextBox_poids.Location = New System.Drawing.Point(92, 55)
        Me.TextBox_poids.MaxLength = 4
        Me.TextBox_poids.Name = "TextBox_poids"
        Me.TextBox_poids.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_poids.TabIndex = 3
        Me.TextBox_poids.Text = "0"
        Me.TextBox_poids.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_score_taille
        '
        Me.TextBox_score_taille.Location = New System.Drawing.Point(92, 33)
        Me.TextBox_score_taille.MaxLength = 4
        Me.TextBox_score_taille.Name = "TextBox_score_taille"
        Me.TextBox_score_taille.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_score_taille.TabIndex = 3
        Me.TextBox_score_taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 17)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Poids"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(6, 36)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 17)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "Taille :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 17)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Description :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.TextBox_yeux)
        Me.GroupBox15.Controls.Add(Me.TextBox_cheveux)
        Me.GroupBox15.Controls.Add(Me.TextBox_peau)
        Me.GroupBox15.Controls.Add(Me.TextBox_age)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Location = New System.Drawing.Point(325, 13)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(224, 106)
        Me.GroupBox15.TabIndex = 26
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Physique"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(104, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(27, 13)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "ans"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_yeux
        '
        Me.TextBox_yeux.Location = New System.Drawing.Point(61, 80)
        Me.TextBox_yeux.Name = "TextBox_yeux"
        Me.TextBox_yeux.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_yeux.TabIndex = 7
        '
        'TextBox_cheveux
        '
        Me.TextBox_cheveux.Location = New System.Drawing.Point(61, 58)
        Me.TextBox_cheveux.Name = "TextBox_cheveux"
        Me.TextBox_cheveux.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_cheveux.TabIndex = 6
        '
        'TextBox_peau
        '
        Me.TextBox_peau.Location = New System.Drawing.Point(61, 37)
        Me.TextBox_peau.Name = "TextBox_peau"
        Me.TextBox_peau.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_peau.TabIndex = 5
        '
        'TextBox_age
        '
        Me.TextBox_age.Location = New System.Drawing.Point(61, 18)
        Me.TextBox_age.MaxLength = 3
        Me.TextBox_age.Name = "TextBox_age"
        Me.TextBox_age.Size = New System.Drawing.Size(37, 20)
        Me.TextBox_age.TabIndex = 4
        Me.TextBox_age.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 83)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(35, 13)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Yeux"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 62)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 13)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Cheveux"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 40)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(36, 13)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Peau"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 18)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Age"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBox_points_destin)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Location = New System.Drawing.Point(495, 286)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(138, 53)
        Me.GroupBox13.TabIndex = 24
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Destin"
        '
        'TextBox_points_destin
        '
        Me.TextBox_points_destin.Location = New System.Drawing.Point(92, 18)
        Me.TextBox_points_destin.Name = "TextBox_points_destin"
        Me.TextBox_points_destin.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_points_destin.TabIndex = 5
        Me.TextBox_points_destin.Text = "0"
        Me.TextBox_points_destin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Pts. Destin :"
        '
        'chapitre_spécialité
        '
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox47)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox46)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox45)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox44)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox3)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox24)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox_passé)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox8)
        Me.chapitre_spécialité.Controls.Add(Me.GroupBox6)
        Me.chapitre_spécialité.Location = New System.Drawing.Point(4, 22)
        Me.chapitre_spécialité.Name = "chapitre_spécialité"
        Me.chapitre_spécialité.Padding = New System.Windows.Forms.Padding(3)
        Me.chapitre_spécialité.Size = New System.Drawing.Size(1370, 818)
        Me.chapitre_spécialité.TabIndex = 8
        Me.chapitre_spécialité.Text = "Chapitre & Spécialité"
        Me.chapitre_spécialité.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.ListBox_modes_escouade_autres_chapitres)
        Me.GroupBox47.Location = New System.Drawing.Point(682, 231)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(239, 84)
        Me.GroupBox47.TabIndex = 17
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Modes escouade d'autres chapitres"
        '
        'ListBox_modes_escouade_autres_chapitres
        '
        Me.ListBox_modes_escouade_autres_chapitres.FormattingEnabled = True
        Me.ListBox_modes_escouade_autres_chapitres.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_modes_escouade_autres_chapitres.Name = "ListBox_modes_escouade_autres_chapitres"
        Me.ListBox_modes_escouade_autres_chapitres.Size = New System.Drawing.Size(227, 56)
        Me.ListBox_modes_escouade_autres_chapitres.TabIndex = 1
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.bouton_retirer_honneur)
        Me.GroupBox46.Controls.Add(Me.bouton_ajout_honneur)
        Me.GroupBox46.Controls.Add(Me.ListBox_honneurs)
        Me.GroupBox46.Location = New System.Drawing.Point(679, 121)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(242, 110)
        Me.GroupBox46.TabIndex = 16
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Honneurs"
        '
        'bouton_retirer_honneur
        '
        Me.bouton_retirer_honneur.Enabled = False
        Me.bouton_retirer_honneur.Location = New System.Drawing.Point(134, 81)
        Me.bouton_retirer_honneur.Name = "bouton_retirer_honneur"
        Me.bouton_retirer_honneur.Size = New System.Drawing.Size(102, 23)
        Me.bouton_retirer_honneur.TabIndex = 3
        Me.bouton_retirer_honneur.Text = "Retirer"
        Me.bouton_retirer_honneur.UseVisualStyleBackColor = True
        '
        'bouton_ajout_honneur
        '
        Me.bouton_ajout_honneur.Location = New System.Drawing.Point(6, 81)
        Me.bouton_ajout_honneur.Name = "bouton_ajout_honneur"
        Me.bouton_ajout_honneur.Size = New System.Drawing.Size(102, 23)
        Me.bouton_ajout_honneur.TabIndex = 2
        Me.bouton_ajout_honneur.Text = "Ajouter"
        Me.bouton_ajout_honneur.UseVisualStyleBackColor = True
        '
        'ListBox_honneurs
        '
        Me.ListBox_honneurs.FormattingEnabled = True
        Me.ListBox_honneurs.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_honneurs.Name = "ListBox_honneurs"
        Me.ListBox_honneurs.Size = New System.Drawing.Size(230, 56)
        Me.ListBox_honneurs.TabIndex = 1
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.ListBox_capacités_spéciales)
        Me.GroupBox45.Location = New System.Drawing.Point(344, 227)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(332, 88)
        Me.GroupBox45.TabIndex = 15
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Capacités spéciales"
        '
        'ListBox_capacités_spéciales
        '
        Me.ListBox_capacités_spéciales.FormattingEnabled = True
        Me.ListBox_capacités_spéciales.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_capacités_spéciales.Name = "ListBox_capacités_spéciales"
        Me.ListBox_capacités_spéciales.Size = New System.Drawing.Size(320, 56)
        Me.ListBox_capacités_spéciales.TabIndex = 0
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Label_spé_avancée)
        Me.GroupBox44.Location = New System.Drawing.Point(679, 15)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(242, 98)
        Me.GroupBox44.TabIndex = 14
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Spécialité avancée"
        '
        'Label_spé_avancée
        '
        Me.Label_spé_avancée.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_spé_avancée.Location = New System.Drawing.Point(6, 19)
        Me.Label_spé_avancée.Name = "Label_spé_avancée"
        Me.Label_spé_avancée.Size = New System.Drawing.Size(230, 28)
        Me.Label_spé_avancée.TabIndex = 0
        Me.Label_spé_avancée.Text = "-"
        Me.Label_spé_avancée.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bouton_ajout_fait_d_armes)
        Me.GroupBox3.Controls.Add(Me.Label_fait_d_armes)
        Me.GroupBox3.Location = New System.Drawing.Point(344, 121)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(332, 100)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fait d'armes"
        '
        'bouton_ajout_fait_d_armes
        '
        Me.bouton_ajout_fait_d_armes.Enabled = False
        Me.bouton_ajout_fait_d_armes.Location = New System.Drawing.Point(6, 54)
        Me.bouton_ajout_fait_d_armes.Name = "bouton_ajout_fait_d_armes"
        Me.bouton_ajout_fait_d_armes.Size = New System.Drawing.Size(320, 23)
        Me.bouton_ajout_fait_d_armes.TabIndex = 1
        Me.bouton_ajout_fait_d_armes.Text = "Ajouter un fait d'armes"
        Me.bouton_ajout_fait_d_armes.UseVisualStyleBackColor = True
        '
        'Label_fait_d_armes
        '
        Me.Label_fait_d_armes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_fait_d_armes.Location = New System.Drawing.Point(6, 16)
        Me.Label_fait_d_armes.Name = "Label_fait_d_armes"
        Me.Label_fait_d_armes.Size = New System.Drawing.Size(320, 23)
        Me.Label_fait_d_armes.TabIndex = 0
        Me.Label_fait_d_armes.Text = "Aucun"
        Me.Label_fait_d_armes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Location = New System.Drawing.Point(6, 173)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(329, 142)
        Me.GroupBox24.TabIndex = 12
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Codes de Conduite"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.bouton_aleatoire_code_conduite_personnel)
        Me.GroupBox26.Controls.Add(Me.ComboBox_code_conduite_personnel)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 75)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(317, 58)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Personnel"
        '
        'bouton_aleatoire_code_conduite_personnel
        '
        Me.bouton_aleatoire_code_conduite_personnel.Location = New System.Drawing.Point(261, 19)
        Me.bouton_aleatoire_code_conduite_personnel.Name = "bouton_aleatoire_code_conduite_personnel"
        Me.bouton_aleatoire_code_conduite_personnel.Size = New System.Drawing.Size(50, 23)
        Me.bouton_aleatoire_code_conduite_personnel.TabIndex = 12
        Me.bouton_aleatoire_code_conduite_personnel.Text = "Aleat."
        Me.bouton_aleatoire_code_conduite_personnel.UseVisualStyleBackColor = True
        '
        'ComboBox_code_conduite_personnel
        '
        Me.ComboBox_code_conduite_personnel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_code_conduite_personnel.FormattingEnabled = True
        Me.ComboBox_code_conduite_personnel.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_code_conduite_personnel.Name = "ComboBox_code_conduite_personnel"
        Me.ComboBox_code_conduite_personnel.Size = New System.Drawing.Size(249, 21)
        Me.ComboBox_code_conduite_personnel.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label_code_conduite_chapitre)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(317, 50)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Chapitre"
        '
        'Label_code_conduite_chapitre
        '
        Me.Label_code_conduite_chapitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_code_conduite_chapitre.Location = New System.Drawing.Point(6, 16)
        Me.Label_code_conduite_chapitre.Name = "Label_code_conduite_chapitre"
        Me.Label_code_conduite_chapitre.Size = New System.Drawing.Size(305, 23)
        Me.Label_code_conduite_chapitre.TabIndex = 0
        Me.Label_code_conduite_chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_passé
        '
        Me.GroupBox_passé.Controls.Add(Me.Label105)
        Me.GroupBox_passé.Controls.Add(Me.ComboBox_passé)
        Me.GroupBox_passé.Controls.Add(Me.TextBox_passé)
        Me.GroupBox_passé.Location = New System.Drawing.Point(6, 321)
        Me.GroupBox_passé.Name = "GroupBox_passé"
        Me.GroupBox_passé.Size = New System.Drawing.Size(800, 148)
        Me.GroupBox_passé.TabIndex = 11
        Me.GroupBox_passé.TabStop = False
        Me.GroupBox_passé.Text = "Passé"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(335, 22)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(377, 13)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "(La sélection d'un passé prédéfini efface ce qui a pu être entré précédemment)"
        '
        'ComboBox_passé
        '
        Me.ComboBox_passé.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_passé.Enabled = False
        Me.ComboBox_passé.FormattingEnabled = True
        Me.ComboBox_passé.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_passé.Name = "ComboBox_passé"
        Me.ComboBox_passé.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox_passé.TabIndex = 1
        '
        'TextBox_passé
        '
        Me.TextBox_passé.Location = New System.Drawing.Point(6, 46)
        Me.TextBox_passé.Multiline = True
        Me.TextBox_passé.Name = "TextBox_passé"
        Me.TextBox_passé.Size = New System.Drawing.Size(788, 88)
        Me.TextBox_passé.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox_respect_limitation_chapitre_spécialité)
        Me.GroupBox8.Controls.Add(Me.bouton_valide_spécialité)
        Me.GroupBox8.Controls.Add(Me.ComboBox_spécialité)
        Me.GroupBox8.Controls.Add(Me.Label_aleat_spécialité)
        Me.GroupBox8.Controls.Add(Me.bouton_aleat_spécialité)
        Me.GroupBox8.Location = New System.Drawing.Point(344, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(329, 98)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Spécialité"
        '
        'CheckBox_respect_limitation_chapitre_spécialité
        '
        Me.CheckBox_respect_limitation_chapitre_spécialité.AutoSize = True
        Me.CheckBox_respect_limitation_chapitre_spécialité.Checked = True
        Me.CheckBox_respect_limitation_chapitre_spécialité.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_limitation_chapitre_spécialité.Location = New System.Drawing.Point(179, 46)
        Me.CheckBox_respect_limitation_chapitre_spécialité.Name = "CheckBox_respect_limitation_chapitre_spécialité"
        Me.CheckBox_respect_limitation_chapitre_spécialité.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_respect_limitation_chapitre_spécialité.TabIndex = 15
        Me.CheckBox_respect_limitation_chapitre_spécialité.Text = "Respect limitation chapitre"
        Me.CheckBox_respect_limitation_chapitre_spécialité.UseVisualStyleBackColor = True
        '
        'bouton_valide_spécialité
        '
        Me.bouton_valide_spécialité.Enabled = False
        Me.bouton_valide_spécialité.Location = New System.Drawing.Point(10, 46)
        Me.bouton_valide_spécialité.Name = "bouton_valide_spécialité"
        Me.bouton_valide_spécialité.Size = New System.Drawing.Size(86, 21)
        Me.bouton_valide_spécialité.TabIndex = 14
        Me.bouton_valide_spécialité.Text = "Valider"
        Me.bouton_valide_spécialité.UseVisualStyleBackColor = True
        '
        'ComboBox_spécialité
        '
        Me.ComboBox_spécialité.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_spécialité.FormattingEnabled = True
        Me.ComboBox_spécialité.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_spécialité.Name = "ComboBox_spécialité"
        Me.ComboBox_spécialité.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox_spécialité.TabIndex = 9
        '
        'Label_aleat_spécialité
        '
        Me.Label_aleat_spécialité.Location = New System.Drawing.Point(218, 17)
        Me.Label_aleat_spécialité.Name = "Label_aleat_spécialité"
        Me.Label_aleat_spécialité.Size = New System.Drawing.Size(26, 21)
        Me.Label_aleat_spécialité.TabIndex = 10
        Me.Label_aleat_spécialité.Text = "(00)"
        Me.Label_aleat_spécialité.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_aleat_spécialité
        '
        Me.bouton_aleat_spécialité.Location = New System.Drawing.Point(250, 17)
        Me.bouton_aleat_spécialité.Name = "bouton_aleat_spécialité"
        Me.bouton_aleat_spécialité.Size = New System.Drawing.Size(50, 23)
        Me.bouton_aleat_spécialité.TabIndex = 11
        Me.bouton_aleat_spécialité.Text = "Aleat."
        Me.bouton_aleat_spécialité.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox17)
        Me.GroupBox6.Controls.Add(Me.CheckBox_respect_limitation_chapitre_chapitre)
        Me.GroupBox6.Controls.Add(Me.bouton_valide_chapitre)
        Me.GroupBox6.Controls.Add(Me.ComboBox_chapitre)
        Me.GroupBox6.Controls.Add(Me.label_aleat_chapitre)
        Me.GroupBox6.Controls.Add(Me.bouton_aleat_chapitre)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(329, 152)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Chapitre"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label_accessoire_chapitre)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(317, 53)
        Me.GroupBox17.TabIndex = 17
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Accessoire de chapitre"
        '
        'Label_accessoire_chapitre
        '
        Me.Label_accessoire_chapitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_accessoire_chapitre.Location = New System.Drawing.Point(6, 16)
        Me.Label_accessoire_chapitre.Name = "Label_accessoire_chapitre"
        Me.Label_accessoire_chapitre.Size = New System.Drawing.Size(305, 23)
        Me.Label_accessoire_chapitre.TabIndex = 1
        Me.Label_accessoire_chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_respect_limitation_chapitre_chapitre
        '
        Me.CheckBox_respect_limitation_chapitre_chapitre.AutoSize = True
        Me.CheckBox_respect_limitation_chapitre_chapitre.Checked = True
        Me.CheckBox_respect_limitation_chapitre_chapitre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_limitation_chapitre_chapitre.Location = New System.Drawing.Point(179, 50)
        Me.CheckBox_respect_limitation_chapitre_chapitre.Name = "CheckBox_respect_limitation_chapitre_chapitre"
        Me.CheckBox_respect_limitation_chapitre_chapitre.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_respect_limitation_chapitre_chapitre.TabIndex = 16
        Me.CheckBox_respect_limitation_chapitre_chapitre.Text = "Respect limitation chapitre"
        Me.CheckBox_respect_limitation_chapitre_chapitre.UseVisualStyleBackColor = True
        '
        'bouton_valide_chapitre
        '
        Me.bouton_valide_chapitre.Enabled = False
        Me.bouton_valide_chapitre.Location = New System.Drawing.Point(10, 46)
        Me.bouton_valide_chapitre.Name = "bouton_valide_chapitre"
        Me.bouton_valide_chapitre.Size = New System.Drawing.Size(86, 21)
        Me.bouton_valide_chapitre.TabIndex = 9
        Me.bouton_valide_chapitre.Text = "Valider"
        Me.bouton_valide_chapitre.UseVisualStyleBackColor = True
        '
        'ComboBox_chapitre
        '
        Me.ComboBox_chapitre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_chapitre.FormattingEnabled = True
        Me.ComboBox_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_chapitre.Name = "ComboBox_chapitre"
        Me.ComboBox_chapitre.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox_chapitre.Sorted = True
        Me.ComboBox_chapitre.TabIndex = 5
        '
        'label_aleat_chapitre
        '
        Me.label_aleat_chapitre.Location = New System.Drawing.Point(218, 19)
        Me.label_aleat_chapitre.Name = "label_aleat_chapitre"
        Me.label_aleat_chapitre.Size = New System.Drawing.Size(26, 21)
        Me.label_aleat_chapitre.TabIndex = 7
        Me.label_aleat_chapitre.Text = "(00)"
        Me.label_aleat_chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_aleat_chapitre
        '
        Me.bouton_aleat_chapitre.Location = New System.Drawing.Point(250, 18)
        Me.bouton_aleat_chapitre.Name = "bouton_aleat_chapitre"
        Me.bouton_aleat_chapitre.Size = New System.Drawing.Size(50, 23)
        Me.bouton_aleat_chapitre.TabIndex = 6
        Me.bouton_aleat_chapitre.Text = "Aleat."
        Me.bouton_aleat_chapitre.UseVisualStyleBackColor = True
        '
        'xp_promos
        '
        Me.xp_promos.Controls.Add(Me.GroupBox30)
        Me.xp_promos.Controls.Add(Me.GroupBox27)
        Me.xp_promos.Controls.Add(Me.GroupBox29)
        Me.xp_promos.Controls.Add(Me.GroupBox28)
        Me.xp_promos.Controls.Add(Me.GroupBox31)
        Me.xp_promos.Controls.Add(Me.GroupBox21)
        Me.xp_promos.Location = New System.Drawing.Point(4, 22)
        Me.xp_promos.Name = "xp_promos"
        Me.xp_promos.Padding = New System.Windows.Forms.Padding(3)
        Me.xp_promos.Size = New System.Drawing.Size(1370, 818)
        Me.xp_promos.TabIndex = 1
        Me.xp_promos.Text = "Expérience & Promotions"
        Me.xp_promos.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.ListBox_améliorations_spécialité)
        Me.GroupBox30.Location = New System.Drawing.Point(917, 6)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(450, 806)
        Me.GroupBox30.TabIndex = 3
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Améliorations de Spécialité"
        '
        'ListBox_améliorations_spécialité
        '
        Me.ListBox_améliorations_spécialité.Enabled = False
        Me.ListBox_améliorations_spécialité.FormattingEnabled = True
        Me.ListBox_améliorations_spécialité.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_spécialité.Name = "ListBox_améliorations_spécialité"
        Me.ListBox_améliorations_spécialité.Size = New System.Drawing.Size(438, 784)
        Me.ListBox_améliorations_spécialité.Sorted = True
        Me.ListBox_améliorations_spécialité.TabIndex = 0
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.ListBox_améliorations_sm)
        Me.GroupBox27.Location = New System.Drawing.Point(460, 6)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(451, 803)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Améliorations de Space Marine"
        '
        'ListBox_améliorations_sm
        '
        Me.ListBox_améliorations_sm.Enabled = False
        Me.ListBox_améliorations_sm.FormattingEnabled = True
        Me.ListBox_améliorations_sm.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_sm.Name = "ListBox_améliorations_sm"
        Me.ListBox_améliorations_sm.Size = New System.Drawing.Size(439, 784)
        Me.ListBox_améliorations_sm.Sorted = True
        Me.ListBox_améliorations_sm.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ListBox_améliorations_chapitre)
        Me.GroupBox29.Location = New System.Drawing.Point(6, 475)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(448, 339)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Améliorations de Chapitre"
        '
        'ListBox_améliorations_chapitre
        '
        Me.ListBox_améliorations_chapitre.Enabled = False
        Me.ListBox_améliorations_chapitre.FormattingEnabled = True
        Me.ListBox_améliorations_chapitre.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_chapitre.Name = "ListBox_améliorations_chapitre"
        Me.ListBox_améliorations_chapitre.Size = New System.Drawing.Size(436, 316)
        Me.ListBox_améliorations_chapitre.Sorted = True
        Me.ListBox_améliorations_chapitre.TabIndex = 0
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ListBox_améliorations_dw)
        Me.GroupBox28.Location = New System.Drawing.Point(6, 215)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(448, 254)
        Me.GroupBox28.TabIndex = 1
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Améliorations de la Deathwatch"
        '
        'ListBox_améliorations_dw
        '
        Me.ListBox_améliorations_dw.Enabled = False
        Me.ListBox_améliorations_dw.FormattingEnabled = True
        Me.ListBox_améliorations_dw.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_dw.Name = "ListBox_améliorations_dw"
        Me.ListBox_améliorations_dw.Size = New System.Drawing.Size(436, 225)
        Me.ListBox_améliorations_dw.Sorted = True
        Me.ListBox_améliorations_dw.TabIndex = 0
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label_promo_xp_max)
        Me.GroupBox31.Controls.Add(Me.Label_promo_xp_min)
        Me.GroupBox31.Controls.Add(Me.Label_promotion)
        Me.GroupBox31.Controls.Add(Me.Label32)
        Me.GroupBox31.Controls.Add(Me.ProgressBar_xp)
        Me.GroupBox31.Location = New System.Drawing.Point(6, 114)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(448, 95)
        Me.GroupBox31.TabIndex = 13
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Progression dans la promotion"
        '
        'Label_promo_xp_max
        '
        Me.Label_promo_xp_max.AutoSize = True
        Me.Label_promo_xp_max.Location = New System.Drawing.Point(399, 61)
        Me.Label_promo_xp_max.Name = "Label_promo_xp_max"
        Me.Label_promo_xp_max.Size = New System.Drawing.Size(37, 13)
        Me.Label_promo_xp_max.TabIndex = 4
        Me.Label_promo_xp_max.Text = "17000"
        '
        'Label_promo_xp_min
        '
        Me.Label_promo_xp_min.AutoSize = True
        Me.Label_promo_xp_min.Location = New System.Drawing.Point(9, 61)
        Me.Label_promo_xp_min.Name = "Label_promo_xp_min"
        Me.Label_promo_xp_min.Size = New System.Drawing.Size(37, 13)
        Me.Label_promo_xp_min.TabIndex = 3
        Me.Label_promo_xp_min.Text = "13000"
        '
        'Label_promotion
        '
        Me.Label_promotion.AutoSize = True
        Me.Label_promotion.Location = New System.Drawing.Point(72, 25)
        Me.Label_promotion.Name = "Label_promotion"
        Me.Label_promotion.Size = New System.Drawing.Size(13, 13)
        Me.Label_promotion.TabIndex = 2
        Me.Label_promotion.Text = "1"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Promotion :"
        '
        'ProgressBar_xp
        '
        Me.ProgressBar_xp.Location = New System.Drawing.Point(58, 51)
        Me.ProgressBar_xp.Name = "ProgressBar_xp"
        Me.ProgressBar_xp.Size = New System.Drawing.Size(335, 23)
        Me.ProgressBar_xp.TabIndex = 0
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.bouton_spé_avancée)
        Me.GroupBox21.Controls.Add(Me.TextBox_montant_xp)
        Me.GroupBox21.Controls.Add(Me.bouton_ajout_xp)
        Me.GroupBox21.Controls.Add(Me.Label_xp_actuel)
        Me.GroupBox21.Controls.Add(Me.Label_xp_total)
        Me.GroupBox21.Controls.Add(Me.Label103)
        Me.GroupBox21.Controls.Add(Me.Label104)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(448, 102)
        Me.GroupBox21.TabIndex = 9
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Experience"
        '
        'bouton_spé_avancée
        '
        Me.bouton_spé_avancée.Enabled = False
        Me.bouton_spé_avancée.Location = New System.Drawing.Point(9, 64)
        Me.bouton_spé_avancée.Name = "bouton_spé_avancée"
        Me.bouton_spé_avancée.Size = New System.Drawing.Size(181, 23)
        Me.bouton_spé_avancée.TabIndex = 6
        Me.bouton_spé_avancée.Text = "Spécialité avancée"
        Me.bouton_spé_avancée.UseVisualStyleBackColor = True
        '
        'TextBox_montant_xp
        '
        Me.TextBox_montant_xp.Location = New System.Drawing.Point(310, 33)
        Me.TextBox_montant_xp.MaxLength = 6
        Me.TextBox_montant_xp.Name = "TextBox_montant_xp"
        Me.TextBox_montant_xp.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_montant_xp.TabIndex = 5
        Me.TextBox_montant_xp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_ajout_xp
        '
        Me.bouton_ajout_xp.Location = New System.Drawing.Point(176, 29)
        Me.bouton_ajout_xp.Name = "bouton_ajout_xp"
        Me.bouton_ajout_xp.Size = New System.Drawing.Size(128, 27)
        Me.bouton_ajout_xp.TabIndex = 4
        Me.bouton_ajout_xp.Text = "Ajouter XP"
        Me.bouton_ajout_xp.UseVisualStyleBackColor = True
        '
        'Label_xp_actuel
        '
        Me.Label_xp_actuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_actuel.Location = New System.Drawing.Point(70, 45)
        Me.Label_xp_actuel.Name = "Label_xp_actuel"
        Me.Label_xp_actuel.Size = New System.Drawing.Size(100, 16)
        Me.Label_xp_actuel.TabIndex = 3
        Me.Label_xp_actuel.Text = "0"
        Me.Label_xp_actuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_xp_total
        '
        Me.Label_xp_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_total.Location = New System.Drawing.Point(70, 24)
        Me.Label_xp_total.Name = "Label_xp_total"
        Me.Label_xp_total.Size = New System.Drawing.Size(100, 16)
        Me.Label_xp_total.TabIndex = 2
        Me.Label_xp_total.Text = "1000"
        Me.Label_xp_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(6, 45)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(58, 15)
        Me.Label103.TabIndex = 1
        Me.Label103.Text = "Actuelle :"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(6, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(58, 15)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "Totale :"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'competences
        '
        Me.competences.Controls.Add(Me.GroupBox_competences_2)
        Me.competences.Controls.Add(Me.GroupBox_competences)
        Me.competences.Location = New System.Drawing.Point(4, 22)
        Me.competences.Name = "competences"
        Me.competences.Padding = New System.Windows.Forms.Padding(3)
        Me.competences.Size = New System.Drawing.Size(1370, 818)
        Me.competences.TabIndex = 2
        Me.competences.Text = "Compétences"
        Me.competences.UseVisualStyleBackColor = True
        '
        'GroupBox_competences_2
        '
        Me.GroupBox_competences_2.Controls.Add(Me.ListBox_competences_2)
        Me.GroupBox_competences_2.Controls.Add(Me.FlowLayoutPanel12)
        Me.GroupBox_competences_2.Location = New System.Drawing.Point(634, 6)
        Me.GroupBox_competences_2.Name = "GroupBox_competences_2"
        Me.GroupBox_competences_2.Size = New System.Drawing.Size(622, 769)
        Me.GroupBox_competences_2.TabIndex = 4
        Me.GroupBox_competences_2.TabStop = False
        Me.GroupBox_competences_2.Text = "Compétences (suite)"
        Me.GroupBox_competences_2.Visible = False
        '
        'ListBox_competences_2
        '
        Me.ListBox_competences_2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences_2.FormattingEnabled = True
        Me.ListBox_competences_2.Location = New System.Drawing.Point(3, 43)
        Me.ListBox_competences_2.Name = "ListBox_competences_2"
        Me.ListBox_competences_2.Size = New System.Drawing.Size(303, 723)
        Me.ListBox_competences_2.TabIndex = 0
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.Controls.Add(Me.Label22)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label23)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label24)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label27)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label28)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label29)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label30)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(616, 27)
        Me.FlowLayoutPanel12.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(1, 0)
        Me.Label22.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(302, 23)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Compétences"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(305, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 23)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Car."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(349, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 23)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Base"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(393, 0)
        Me.Label25.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 23)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Acqu."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(437, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 23)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "+10"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(481, 0)
        Me.Label28.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 23)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "+20"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(525, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 23)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Tal."
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(569, 0)
        Me.Label30.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 23)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Bonus"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_competences
        '
        Me.GroupBox_competences.Controls.Add(Me.ListBox_competences)
        Me.GroupBox_competences.Controls.Add(Me.FlowLayoutPanel11)
        Me.GroupBox_competences.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_competences.Name = "GroupBox_competences"
        Me.GroupBox_competences.Size = New System.Drawing.Size(622, 774)
        Me.GroupBox_competences.TabIndex = 3
        Me.GroupBox_competences.TabStop = False
        Me.GroupBox_competences.Text = "Compétences"
        '
        'ListBox_competences
        '
        Me.ListBox_competences.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences.FormattingEnabled = True
        Me.ListBox_competences.Location = New System.Drawing.Point(3, 43)
        Me.ListBox_competences.Name = "ListBox_competences"
        Me.ListBox_competences.Size = New System.Drawing.Size(303, 728)
        Me.ListBox_competences.TabIndex = 0
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label26)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label96)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label75)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label95)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(616, 27)
        Me.FlowLayoutPanel11.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Compétences"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(305, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 23)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Car."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(349, 0)
        Me.Label96.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(42, 23)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Base"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(393, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Acqu."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(437, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "+10"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(481, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "+20"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(525, 0)
        Me.Label75.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(42, 23)
        Me.Label75.TabIndex = 6
        Me.Label75.Text = "Tal."
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label95.Location = New System.Drawing.Point(569, 0)
        Me.Label95.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(42, 23)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Bonus"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'talents
        '
        Me.talents.Controls.Add(Me.GroupBox_pouvoirs)
        Me.talents.Controls.Add(Me.GroupBox22)
        Me.talents.Controls.Add(Me.GroupBox_formation_armes)
        Me.talents.Controls.Add(Me.GroupBox5)
        Me.talents.Location = New System.Drawing.Point(4, 22)
        Me.talents.Name = "talents"
        Me.talents.Padding = New System.Windows.Forms.Padding(3)
        Me.talents.Size = New System.Drawing.Size(1370, 818)
        Me.talents.TabIndex = 3
        Me.talents.Text = "Talents, Traits & Pouvoirs"
        Me.talents.UseVisualStyleBackColor = True
        '
        'GroupBox_pouvoirs
        '
        Me.GroupBox_pouvoirs.Controls.Add(Me.TreeView_pouvoirs)
        Me.GroupBox_pouvoirs.Location = New System.Drawing.Point(956, 8)
        Me.GroupBox_pouvoirs.Name = "GroupBox_pouvoirs"
        Me.GroupBox_pouvoirs.Size = New System.Drawing.Size(408, 590)
        Me.GroupBox_pouvoirs.TabIndex = 11
        Me.GroupBox_pouvoirs.TabStop = False
        Me.GroupBox_pouvoirs.Text = "Pouvoirs"
        '
        'TreeView_pouvoirs
        '
        Me.TreeView_pouvoirs.Location = New System.Drawing.Point(6, 14)
        Me.TreeView_pouvoirs.Name = "TreeView_pouvoirs"
        Me.TreeView_pouvoirs.ShowPlusMinus = False
        Me.TreeView_pouvoirs.Size = New System.Drawing.Size(396, 570)
        Me.TreeView_pouvoirs.TabIndex = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ListBox_traits)
        Me.GroupBox22.Location = New System.Drawing.Point(14, 363)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(389, 235)
        Me.GroupBox22.TabIndex = 10
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Traits"
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.Location = New System.Drawing.Point(6, 17)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(377, 212)
        Me.ListBox_traits.TabIndex = 0
        '
        'GroupBox_formation_armes
        '
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox19)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox18)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox11)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox10)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox7)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox1)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox4)
        Me.GroupBox_formation_armes.Location = New System.Drawing.Point(424, 6)
        Me.GroupBox_formation_armes.Name = "GroupBox_formation_armes"
        Me.GroupBox_formation_armes.Size = New System.Drawing.Size(526, 592)
        Me.GroupBox_formation_armes.TabIndex = 9
        Me.GroupBox_formation_armes.TabStop = False
        Me.GroupBox_formation_armes.Text = "Formations aux Armes"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_détonateur_intensification_sismique)
        Me.GroupBox19.Controls.Add(Me.Label67)
        Me.GroupBox19.Controls.Add(Me.Label76)
        Me.GroupBox19.Controls.Add(Me.Label78)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_pistolet_techxorcisme)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_lance_toile)
        Me.GroupBox19.Controls.Add(Me.Label88)
        Me.GroupBox19.Controls.Add(Me.Label97)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_canon_atomiseur)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_canon_graviton)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_lance_flammes_digital)
        Me.GroupBox19.Controls.Add(Me.Label33)
        Me.GroupBox19.Controls.Add(Me.Label34)
        Me.GroupBox19.Controls.Add(Me.Label35)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_rayon_conversion)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_laser_digital)
        Me.GroupBox19.Controls.Add(Me.Label36)
        Me.GroupBox19.Controls.Add(Me.Label37)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_fuseur_digital)
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_fusil_sniper)
        Me.GroupBox19.Location = New System.Drawing.Point(254, 19)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(266, 497)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Exotiques"
        '
        'CheckBox_exotiques_détonateur_intensification_sismique
        '
        Me.CheckBox_exotiques_détonateur_intensification_sismique.AutoCheck = False
        Me.CheckBox_exotiques_détonateur_intensification_sismique.AutoSize = True
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Location = New System.Drawing.Point(244, 51)
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Name = "CheckBox_exotiques_détonateur_intensification_sismique"
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_détonateur_intensification_sismique.TabIndex = 51
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Tag = "formation aux armes exotiques (détonateur d'intensification sismique)"
        Me.CheckBox_exotiques_détonateur_intensification_sismique.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(7, 152)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(231, 15)
        Me.Label67.TabIndex = 52
        Me.Label67.Text = "Pistolet de Techxorcisme"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(7, 118)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(231, 15)
        Me.Label76.TabIndex = 54
        Me.Label76.Text = "Lance-toile de l'Astartes"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(7, 50)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(231, 15)
        Me.Label78.TabIndex = 53
        Me.Label78.Text = "Détonateur d'Intensification Sismique"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_pistolet_techxorcisme
        '
        Me.CheckBox_exotiques_pistolet_techxorcisme.AutoCheck = False
        Me.CheckBox_exotiques_pistolet_techxorcisme.AutoSize = True
        Me.CheckBox_exotiques_pistolet_techxorcisme.Location = New System.Drawing.Point(244, 153)
        Me.CheckBox_exotiques_pistolet_techxorcisme.Name = "CheckBox_exotiques_pistolet_techxorcisme"
        Me.CheckBox_exotiques_pistolet_techxorcisme.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_pistolet_techxorcisme.TabIndex = 47
        Me.CheckBox_exotiques_pistolet_techxorcisme.Tag = "formation aux armes exotiques (pistolet de techxorcisme)"
        Me.CheckBox_exotiques_pistolet_techxorcisme.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_lance_toile
        '
        Me.CheckBox_exotiques_lance_toile.AutoCheck = False
        Me.CheckBox_exotiques_lance_toile.AutoSize = True
        Me.CheckBox_exotiques_lance_toile.Location = New System.Drawing.Point(244, 119)
        Me.CheckBox_exotiques_lance_toile.Name = "CheckBox_exotiques_lance_toile"
        Me.CheckBox_exotiques_lance_toile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_lance_toile.TabIndex = 48
        Me.CheckBox_exotiques_lance_toile.Tag = "formation aux armes exotiques (lance-toile de l'astartes)"
        Me.CheckBox_exotiques_lance_toile.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(7, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(231, 15)
        Me.Label88.TabIndex = 55
        Me.Label88.Text = "Canon Atomiseur"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(7, 33)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(231, 15)
        Me.Label97.TabIndex = 56
        Me.Label97.Text = "Canon Graviton de la Deathwatch"
    End Sub

End Class
