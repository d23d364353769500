Partial Class BC_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox_infamie_2.Name = "CheckBox_infamie_2"
        Me.CheckBox_infamie_2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_infamie_2.TabIndex = 2
        Me.CheckBox_infamie_2.Text = "CheckBox1"
        Me.CheckBox_infamie_2.UseVisualStyleBackColor = True
        '
        'CheckBox_infamie_3
        '
        Me.CheckBox_infamie_3.AutoCheck = False
        Me.CheckBox_infamie_3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_infamie_3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_infamie_3.Name = "CheckBox_infamie_3"
        Me.CheckBox_infamie_3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_infamie_3.TabIndex = 4
        Me.CheckBox_infamie_3.Text = "CheckBox3"
        Me.CheckBox_infamie_3.UseVisualStyleBackColor = True
        '
        'CheckBox_infamie_4
        '
        Me.CheckBox_infamie_4.AutoCheck = False
        Me.CheckBox_infamie_4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_infamie_4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_infamie_4.Name = "CheckBox_infamie_4"
        Me.CheckBox_infamie_4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_infamie_4.TabIndex = 5
        Me.CheckBox_infamie_4.Text = "CheckBox4"
        Me.CheckBox_infamie_4.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(0, 252)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 42)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "Bonus de carac"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_cc
        '
        Me.label_bonus_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_cc.Location = New System.Drawing.Point(44, 252)
        Me.label_bonus_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_cc.Name = "label_bonus_cc"
        Me.label_bonus_cc.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_cc.TabIndex = 31
        Me.label_bonus_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ct
        '
        Me.label_bonus_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ct.Location = New System.Drawing.Point(90, 252)
        Me.label_bonus_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_ct.Name = "label_bonus_ct"
        Me.label_bonus_ct.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_ct.TabIndex = 32
        Me.label_bonus_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_f
        '
        Me.label_bonus_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_f.Location = New System.Drawing.Point(136, 252)
        Me.label_bonus_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_f.Name = "label_bonus_f"
        Me.label_bonus_f.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_f.TabIndex = 33
        Me.label_bonus_f.Text = "0"
        Me.label_bonus_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_e
        '
        Me.label_bonus_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_e.Location = New System.Drawing.Point(182, 252)
        Me.label_bonus_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_e.Name = "label_bonus_e"
        Me.label_bonus_e.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_e.TabIndex = 34
        Me.label_bonus_e.Text = "0"
        Me.label_bonus_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ag
        '
        Me.label_bonus_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ag.Location = New System.Drawing.Point(228, 252)
        Me.label_bonus_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_ag.Name = "label_bonus_ag"
        Me.label_bonus_ag.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_ag.TabIndex = 35
        Me.label_bonus_ag.Text = "0"
        Me.label_bonus_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_int
        '
        Me.label_bonus_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_int.Location = New System.Drawing.Point(274, 252)
        Me.label_bonus_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_int.Name = "label_bonus_int"
        Me.label_bonus_int.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_int.TabIndex = 36
        Me.label_bonus_int.Text = "0"
        Me.label_bonus_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_per
        '
        Me.label_bonus_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_per.Location = New System.Drawing.Point(320, 252)
        Me.label_bonus_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_per.Name = "label_bonus_per"
        Me.label_bonus_per.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_per.TabIndex = 37
        Me.label_bonus_per.Text = "0"
        Me.label_bonus_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_fm
        '
        Me.label_bonus_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_fm.Location = New System.Drawing.Point(366, 252)
        Me.label_bonus_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_fm.Name = "label_bonus_fm"
        Me.label_bonus_fm.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_fm.TabIndex = 38
        Me.label_bonus_fm.Text = "0"
        Me.label_bonus_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_soc
        '
        Me.label_bonus_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_soc.Location = New System.Drawing.Point(412, 252)
        Me.label_bonus_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_soc.Name = "label_bonus_soc"
        Me.label_bonus_soc.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_soc.TabIndex = 39
        Me.label_bonus_soc.Text = "0"
        Me.label_bonus_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_infamie
        '
        Me.label_bonus_infamie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_infamie.Location = New System.Drawing.Point(458, 252)
        Me.label_bonus_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_bonus_infamie.Name = "label_bonus_infamie"
        Me.label_bonus_infamie.Size = New System.Drawing.Size(42, 42)
        Me.label_bonus_infamie.TabIndex = 67
        Me.label_bonus_infamie.Text = "0"
        Me.label_bonus_infamie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(0, 294)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 42)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Total"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_cc
        '
        Me.label_total_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_cc.Location = New System.Drawing.Point(44, 294)
        Me.label_total_cc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_cc.Name = "label_total_cc"
        Me.label_total_cc.Size = New System.Drawing.Size(42, 42)
        Me.label_total_cc.TabIndex = 20
        Me.label_total_cc.Text = "0"
        Me.label_total_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ct
        '
        Me.label_total_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ct.Location = New System.Drawing.Point(90, 294)
        Me.label_total_ct.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_ct.Name = "label_total_ct"
        Me.label_total_ct.Size = New System.Drawing.Size(42, 42)
        Me.label_total_ct.TabIndex = 21
        Me.label_total_ct.Text = "0"
        Me.label_total_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_f
        '
        Me.label_total_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_f.Location = New System.Drawing.Point(136, 294)
        Me.label_total_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_f.Name = "label_total_f"
        Me.label_total_f.Size = New System.Drawing.Size(42, 42)
        Me.label_total_f.TabIndex = 22
        Me.label_total_f.Text = "0"
        Me.label_total_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_e
        '
        Me.label_total_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_e.Location = New System.Drawing.Point(182, 294)
        Me.label_total_e.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_e.Name = "label_total_e"
        Me.label_total_e.Size = New System.Drawing.Size(42, 42)
        Me.label_total_e.TabIndex = 23
        Me.label_total_e.Text = "0"
        Me.label_total_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ag
        '
        Me.label_total_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ag.Location = New System.Drawing.Point(228, 294)
        Me.label_total_ag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_ag.Name = "label_total_ag"
        Me.label_total_ag.Size = New System.Drawing.Size(42, 42)
        Me.label_total_ag.TabIndex = 24
        Me.label_total_ag.Text = "0"
        Me.label_total_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_int
        '
        Me.label_total_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_int.Location = New System.Drawing.Point(274, 294)
        Me.label_total_int.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_int.Name = "label_total_int"
        Me.label_total_int.Size = New System.Drawing.Size(42, 42)
        Me.label_total_int.TabIndex = 25
        Me.label_total_int.Text = "0"
        Me.label_total_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_per
        '
        Me.label_total_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_per.Location = New System.Drawing.Point(320, 294)
        Me.label_total_per.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_per.Name = "label_total_per"
        Me.label_total_per.Size = New System.Drawing.Size(42, 42)
        Me.label_total_per.TabIndex = 26
        Me.label_total_per.Text = "0"
        Me.label_total_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_fm
        '
        Me.label_total_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_fm.Location = New System.Drawing.Point(366, 294)
        Me.label_total_fm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_fm.Name = "label_total_fm"
        Me.label_total_fm.Size = New System.Drawing.Size(42, 42)
        Me.label_total_fm.TabIndex = 27
        Me.label_total_fm.Text = "0"
        Me.label_total_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_soc
        '
        Me.label_total_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_soc.Location = New System.Drawing.Point(412, 294)
        Me.label_total_soc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_soc.Name = "label_total_soc"
        Me.label_total_soc.Size = New System.Drawing.Size(42, 42)
        Me.label_total_soc.TabIndex = 28
        Me.label_total_soc.Text = "0"
        Me.label_total_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_infamie
        '
        Me.label_total_infamie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_infamie.Location = New System.Drawing.Point(458, 294)
        Me.label_total_infamie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label_total_infamie.Name = "label_total_infamie"
        Me.label_total_infamie.Size = New System.Drawing.Size(42, 42)
        Me.label_total_infamie.TabIndex = 68
        Me.label_total_infamie.Text = "0"
        Me.label_total_infamie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 336)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 23)
        Me.Label21.TabIndex = 42
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'caracs_aleat
        '
        Me.caracs_aleat.Location = New System.Drawing.Point(45, 339)
        Me.caracs_aleat.Name = "caracs_aleat"
        Me.caracs_aleat.Size = New System.Drawing.Size(409, 23)
        Me.caracs_aleat.TabIndex = 41
        Me.caracs_aleat.Text = "Caracs aléatoires"
        Me.caracs_aleat.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.Label_desc_corp)
        Me.GroupBox12.Controls.Add(Me.TextBox_poids)
        Me.GroupBox12.Controls.Add(Me.TextBox_score_taille)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Location = New System.Drawing.Point(486, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(172, 84)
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
        Me.GroupBox15.Location = New System.Drawing.Point(325, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(155, 106)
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
        'xp
        '
        Me.xp.Controls.Add(Me.groupbox_améliorations_talents)
        Me.xp.Controls.Add(Me.groupbox_améliorations_compétences)
        Me.xp.Controls.Add(Me.groupbox_améliorations_tzeentch)
        Me.xp.Controls.Add(Me.groupbox_améliorations_universel)
        Me.xp.Controls.Add(Me.groupbox_améliorations_slaanesh)
        Me.xp.Controls.Add(Me.groupbox_améliorations_nurgle)
        Me.xp.Controls.Add(Me.groupbox_améliorations_khorne)
        Me.xp.Controls.Add(Me.GroupBox28)
        Me.xp.Controls.Add(Me.GroupBox31)
        Me.xp.Controls.Add(Me.GroupBox21)
        Me.xp.Location = New System.Drawing.Point(4, 22)
        Me.xp.Name = "xp"
        Me.xp.Padding = New System.Windows.Forms.Padding(3)
        Me.xp.Size = New System.Drawing.Size(1370, 818)
        Me.xp.TabIndex = 1
        Me.xp.Text = "Expérience"
        Me.xp.UseVisualStyleBackColor = True
        '
        'groupbox_améliorations_talents
        '
        Me.groupbox_améliorations_talents.Controls.Add(Me.listbox_améliorations_talents)
        Me.groupbox_améliorations_talents.Location = New System.Drawing.Point(854, 6)
        Me.groupbox_améliorations_talents.Name = "groupbox_améliorations_talents"
        Me.groupbox_améliorations_talents.Size = New System.Drawing.Size(451, 799)
        Me.groupbox_améliorations_talents.TabIndex = 15
        Me.groupbox_améliorations_talents.TabStop = False
        Me.groupbox_améliorations_talents.Text = "Améliorations de talents"
        '
        'listbox_améliorations_talents
        '
        Me.listbox_améliorations_talents.FormattingEnabled = True
        Me.listbox_améliorations_talents.Location = New System.Drawing.Point(6, 19)
        Me.listbox_améliorations_talents.Name = "listbox_améliorations_talents"
        Me.listbox_améliorations_talents.Size = New System.Drawing.Size(439, 771)
        Me.listbox_améliorations_talents.TabIndex = 1
        '
        'groupbox_améliorations_compétences
        '
        Me.groupbox_améliorations_compétences.Controls.Add(Me.listbox_améliorations_compétences)
        Me.groupbox_améliorations_compétences.Location = New System.Drawing.Point(397, 6)
        Me.groupbox_améliorations_compétences.Name = "groupbox_améliorations_compétences"
        Me.groupbox_améliorations_compétences.Size = New System.Drawing.Size(451, 799)
        Me.groupbox_améliorations_compétences.TabIndex = 14
        Me.groupbox_améliorations_compétences.TabStop = False
        Me.groupbox_améliorations_compétences.Text = "Améliorations de compétences"
        '
        'listbox_améliorations_compétences
        '
        Me.listbox_améliorations_compétences.FormattingEnabled = True
        Me.listbox_améliorations_compétences.Location = New System.Drawing.Point(6, 19)
        Me.listbox_améliorations_compétences.Name = "listbox_améliorations_compétences"
        Me.listbox_améliorations_compétences.Size = New System.Drawing.Size(439, 771)
        Me.listbox_améliorations_compétences.TabIndex = 0
        '
        'groupbox_améliorations_tzeentch
        '
        Me.groupbox_améliorations_tzeentch.Controls.Add(Me.ListBox_améliorations_tzeentch)
        Me.groupbox_améliorations_tzeentch.Location = New System.Drawing.Point(6, 366)
        Me.groupbox_améliorations_tzeentch.Name = "groupbox_améliorations_tzeentch"
        Me.groupbox_améliorations_tzeentch.Size = New System.Drawing.Size(385, 446)
        Me.groupbox_améliorations_tzeentch.TabIndex = 1
        Me.groupbox_améliorations_tzeentch.TabStop = False
        Me.groupbox_améliorations_tzeentch.Text = "Améliorations affiliées à Tzeentch"
        '
        'ListBox_améliorations_tzeentch
        '
        Me.ListBox_améliorations_tzeentch.FormattingEnabled = True
        Me.ListBox_améliorations_tzeentch.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_tzeentch.Name = "ListBox_améliorations_tzeentch"
        Me.ListBox_améliorations_tzeentch.Size = New System.Drawing.Size(373, 420)
        Me.ListBox_améliorations_tzeentch.Sorted = True
        Me.ListBox_améliorations_tzeentch.TabIndex = 0
        '
        'groupbox_améliorations_universel
        '
        Me.groupbox_améliorations_universel.Controls.Add(Me.ListBox_améliorations_universel)
        Me.groupbox_améliorations_universel.Location = New System.Drawing.Point(854, 6)
        Me.groupbox_améliorations_universel.Name = "groupbox_améliorations_universel"
        Me.groupbox_améliorations_universel.Size = New System.Drawing.Size(451, 799)
        Me.groupbox_améliorations_universel.TabIndex = 2
        Me.groupbox_améliorations_universel.TabStop = False
        Me.groupbox_améliorations_universel.Text = "Améliorations Universelles"
        '
        'ListBox_améliorations_universel
        '
        Me.ListBox_améliorations_universel.FormattingEnabled = True
        Me.ListBox_améliorations_universel.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_universel.Name = "ListBox_améliorations_universel"
        Me.ListBox_améliorations_universel.Size = New System.Drawing.Size(439, 771)
        Me.ListBox_améliorations_universel.Sorted = True
        Me.ListBox_améliorations_universel.TabIndex = 0
        '
        'groupbox_améliorations_slaanesh
        '
        Me.groupbox_améliorations_slaanesh.Controls.Add(Me.ListBox_améliorations_slaanesh)
        Me.groupbox_améliorations_slaanesh.Location = New System.Drawing.Point(397, 543)
        Me.groupbox_améliorations_slaanesh.Name = "groupbox_améliorations_slaanesh"
        Me.groupbox_améliorations_slaanesh.Size = New System.Drawing.Size(451, 262)
        Me.groupbox_améliorations_slaanesh.TabIndex = 1
        Me.groupbox_améliorations_slaanesh.TabStop = False
        Me.groupbox_améliorations_slaanesh.Text = "Améliorations affiliées à Slaanesh"
        '
        'ListBox_améliorations_slaanesh
        '
        Me.ListBox_améliorations_slaanesh.FormattingEnabled = True
        Me.ListBox_améliorations_slaanesh.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_slaanesh.Name = "ListBox_améliorations_slaanesh"
        Me.ListBox_améliorations_slaanesh.Size = New System.Drawing.Size(439, 238)
        Me.ListBox_améliorations_slaanesh.Sorted = True
        Me.ListBox_améliorations_slaanesh.TabIndex = 0
        '
        'groupbox_améliorations_nurgle
        '
        Me.groupbox_améliorations_nurgle.Controls.Add(Me.ListBox_améliorations_nurgle)
        Me.groupbox_améliorations_nurgle.Location = New System.Drawing.Point(397, 275)
        Me.groupbox_améliorations_nurgle.Name = "groupbox_améliorations_nurgle"
        Me.groupbox_améliorations_nurgle.Size = New System.Drawing.Size(451, 262)
        Me.groupbox_améliorations_nurgle.TabIndex = 1
        Me.groupbox_améliorations_nurgle.TabStop = False
        Me.groupbox_améliorations_nurgle.Text = "Améliorations affiliées à Nurgle"
        '
        'ListBox_améliorations_nurgle
        '
        Me.ListBox_améliorations_nurgle.FormattingEnabled = True
        Me.ListBox_améliorations_nurgle.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_nurgle.Name = "ListBox_améliorations_nurgle"
        Me.ListBox_améliorations_nurgle.Size = New System.Drawing.Size(439, 238)
        Me.ListBox_améliorations_nurgle.Sorted = True
        Me.ListBox_améliorations_nurgle.TabIndex = 0
        '
        'groupbox_améliorations_khorne
        '
        Me.groupbox_améliorations_khorne.Controls.Add(Me.ListBox_améliorations_khorne)
        Me.groupbox_améliorations_khorne.Location = New System.Drawing.Point(397, 6)
        Me.groupbox_améliorations_khorne.Name = "groupbox_améliorations_khorne"
        Me.groupbox_améliorations_khorne.Size = New System.Drawing.Size(451, 262)
        Me.groupbox_améliorations_khorne.TabIndex = 0
        Me.groupbox_améliorations_khorne.TabStop = False
        Me.groupbox_améliorations_khorne.Text = "Améliorations affiliées à Khorne"
        '
        'ListBox_améliorations_khorne
        '
        Me.ListBox_améliorations_khorne.FormattingEnabled = True
        Me.ListBox_améliorations_khorne.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_khorne.Name = "ListBox_améliorations_khorne"
        Me.ListBox_améliorations_khorne.Size = New System.Drawing.Size(439, 238)
        Me.ListBox_améliorations_khorne.Sorted = True
        Me.ListBox_améliorations_khorne.TabIndex = 0
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ListBox_améliorations_caracs)
        Me.GroupBox28.Location = New System.Drawing.Point(6, 186)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(385, 174)
        Me.GroupBox28.TabIndex = 1
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Améliorations de caractéristiques"
        '
        'ListBox_améliorations_caracs
        '
        Me.ListBox_améliorations_caracs.FormattingEnabled = True
        Me.ListBox_améliorations_caracs.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_améliorations_caracs.Name = "ListBox_améliorations_caracs"
        Me.ListBox_améliorations_caracs.Size = New System.Drawing.Size(373, 147)
        Me.ListBox_améliorations_caracs.Sorted = True
        Me.ListBox_améliorations_caracs.TabIndex = 0
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.CheckBox_marque_chaos)
        Me.GroupBox31.Controls.Add(Me.Label47)
        Me.GroupBox31.Controls.Add(Me.Label_universel)
        Me.GroupBox31.Controls.Add(Me.bouton_vérif_allégeance)
        Me.GroupBox31.Controls.Add(Me.Label_allégeance)
        Me.GroupBox31.Controls.Add(Me.Label39)
        Me.GroupBox31.Controls.Add(Me.Label_nb_tzeentch)
        Me.GroupBox31.Controls.Add(Me.Label48)
        Me.GroupBox31.Controls.Add(Me.Label_nb_slaanesh)
        Me.GroupBox31.Controls.Add(Me.Label43)
        Me.GroupBox31.Controls.Add(Me.Label_nb_nurgle)
        Me.GroupBox31.Controls.Add(Me.Label41)
        Me.GroupBox31.Controls.Add(Me.Label_nb_khorne)
        Me.GroupBox31.Controls.Add(Me.Label32)
        Me.GroupBox31.Location = New System.Drawing.Point(6, 85)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(385, 95)
        Me.GroupBox31.TabIndex = 13
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Allégeance"
        '
        'CheckBox_marque_chaos
        '
        Me.CheckBox_marque_chaos.AutoCheck = False
        Me.CheckBox_marque_chaos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox_marque_chaos.Location = New System.Drawing.Point(267, 48)
        Me.CheckBox_marque_chaos.Name = "CheckBox_marque_chaos"
        Me.CheckBox_marque_chaos.Size = New System.Drawing.Size(112, 39)
        Me.CheckBox_marque_chaos.TabIndex = 14
        Me.CheckBox_marque_chaos.TabStop = False
        Me.CheckBox_marque_chaos.Text = "Marque du Chaos"
        Me.CheckBox_marque_chaos.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(6, 71)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 13)
        Me.Label47.TabIndex = 13
        Me.Label47.Text = "Universel :"
        '
        'Label_universel
        '
        Me.Label_universel.AutoSize = True
        Me.Label_universel.Location = New System.Drawing.Point(70, 71)
        Me.Label_universel.Name = "Label_universel"
        Me.Label_universel.Size = New System.Drawing.Size(13, 13)
        Me.Label_universel.TabIndex = 12
        Me.Label_universel.Text = "0"
        '
        'bouton_vérif_allégeance
        '
        Me.bouton_vérif_allégeance.Location = New System.Drawing.Point(115, 64)
        Me.bouton_vérif_allégeance.Name = "bouton_vérif_allégeance"
        Me.bouton_vérif_allégeance.Size = New System.Drawing.Size(146, 23)
        Me.bouton_vérif_allégeance.TabIndex = 10
        Me.bouton_vérif_allégeance.Text = "Forcer la vérif. d'allégeance"
        Me.bouton_vérif_allégeance.UseVisualStyleBackColor = True
        '
        'Label_allégeance
        '
        Me.Label_allégeance.Location = New System.Drawing.Point(207, 31)
        Me.Label_allégeance.Name = "Label_allégeance"
        Me.Label_allégeance.Size = New System.Drawing.Size(106, 13)
        Me.Label_allégeance.TabIndex = 9
        Me.Label_allégeance.Text = "Universel"
        Me.Label_allégeance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(207, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 13)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Allégeance actuelle :"
        '
        'Label_nb_tzeentch
        '
        Me.Label_nb_tzeentch.AutoSize = True
        Me.Label_nb_tzeentch.Location = New System.Drawing.Point(176, 48)
        Me.Label_nb_tzeentch.Name = "Label_nb_tzeentch"
        Me.Label_nb_tzeentch.Size = New System.Drawing.Size(13, 13)
        Me.Label_nb_tzeentch.TabIndex = 7
        Me.Label_nb_tzeentch.Text = "0"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(112, 48)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "Tzeentch :"
        '
        'Label_nb_slaanesh
        '
        Me.Label_nb_slaanesh.AutoSize = True
        Me.Label_nb_slaanesh.Location = New System.Drawing.Point(176, 26)
        Me.Label_nb_slaanesh.Name = "Label_nb_slaanesh"
        Me.Label_nb_slaanesh.Size = New System.Drawing.Size(13, 13)
        Me.Label_nb_slaanesh.TabIndex = 5
        Me.Label_nb_slaanesh.Text = "0"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(112, 26)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Slaanesh :"
        '
        'Label_nb_nurgle
        '
        Me.Label_nb_nurgle.AutoSize = True
        Me.Label_nb_nurgle.Location = New System.Drawing.Point(70, 48)
        Me.Label_nb_nurgle.Name = "Label_nb_nurgle"
        Me.Label_nb_nurgle.Size = New System.Drawing.Size(13, 13)
        Me.Label_nb_nurgle.TabIndex = 3
        Me.Label_nb_nurgle.Text = "0"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 13)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Nurgle :"
        '
        'Label_nb_khorne
        '
        Me.Label_nb_khorne.AutoSize = True
        Me.Label_nb_khorne.Location = New System.Drawing.Point(70, 26)
        Me.Label_nb_khorne.Name = "Label_nb_khorne"
        Me.Label_nb_khorne.Size = New System.Drawing.Size(13, 13)
        Me.Label_nb_khorne.TabIndex = 1
        Me.Label_nb_khorne.Text = "0"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Khorne :"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.bouton_modif_tri_amels)
        Me.GroupBox21.Controls.Add(Me.TextBox_montant_xp)
        Me.GroupBox21.Controls.Add(Me.bouton_ajout_xp)
        Me.GroupBox21.Controls.Add(Me.Label_xp_actuel)
        Me.GroupBox21.Controls.Add(Me.Label_xp_total)
        Me.GroupBox21.Controls.Add(Me.Label103)
        Me.GroupBox21.Controls.Add(Me.Label104)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(385, 73)
        Me.GroupBox21.TabIndex = 9
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Experience"
        '
        'bouton_modif_tri_amels
        '
        Me.bouton_modif_tri_amels.Location = New System.Drawing.Point(151, 42)
        Me.bouton_modif_tri_amels.Name = "bouton_modif_tri_amels"
        Me.bouton_modif_tri_amels.Size = New System.Drawing.Size(217, 25)
        Me.bouton_modif_tri_amels.TabIndex = 6
        Me.bouton_modif_tri_amels.Tag = "allégeance"
        Me.bouton_modif_tri_amels.Text = "Trier les améliorations par type"
        Me.bouton_modif_tri_amels.UseVisualStyleBackColor = True
        '
        'TextBox_montant_xp
        '
        Me.TextBox_montant_xp.Location = New System.Drawing.Point(285, 16)
        Me.TextBox_montant_xp.MaxLength = 6
        Me.TextBox_montant_xp.Name = "TextBox_montant_xp"
        Me.TextBox_montant_xp.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_montant_xp.TabIndex = 5
        Me.TextBox_montant_xp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_ajout_xp
        '
        Me.bouton_ajout_xp.Location = New System.Drawing.Point(151, 12)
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
        Me.GroupBox_competences_2.Location = New System.Drawing.Point(677, 11)
        Me.GroupBox_competences_2.Name = "GroupBox_competences_2"
        Me.GroupBox_competences_2.Size = New System.Drawing.Size(662, 769)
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
        Me.FlowLayoutPanel12.Controls.Add(Me.Label65)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label29)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label30)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(656, 27)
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
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(525, 0)
        Me.Label65.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(42, 23)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "+30"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(569, 0)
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
        Me.Label30.Location = New System.Drawing.Point(613, 0)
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
        Me.GroupBox_competences.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox_competences.Name = "GroupBox_competences"
        Me.GroupBox_competences.Size = New System.Drawing.Size(662, 774)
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
        Me.FlowLayoutPanel11.Controls.Add(Me.Label40)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label75)
        Me.FlowLayoutPanel11.Controls.Add(Me.Label95)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(656, 27)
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
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(525, 0)
        Me.Label40.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 23)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "+30"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(569, 0)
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
        Me.Label95.Location = New System.Drawing.Point(613, 0)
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
        Me.GroupBox_pouvoirs.Location = New System.Drawing.Point(835, 8)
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
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox4)
        Me.GroupBox_formation_armes.Location = New System.Drawing.Point(424, 6)
        Me.GroupBox_formation_armes.Name = "GroupBox_formation_armes"
        Me.GroupBox_formation_armes.Size = New System.Drawing.Size(405, 592)
        Me.GroupBox_formation_armes.TabIndex = 9
        Me.GroupBox_formation_armes.TabStop = False
        Me.GroupBox_formation_armes.Text = "Formations aux Armes"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label89)
        Me.GroupBox19.Controls.Add(Me.CheckBox8)
        Me.GroupBox19.Controls.Add(Me.Label90)
        Me.GroupBox19.Controls.Add(Me.CheckBox9)
        Me.GroupBox19.Controls.Add(Me.Label82)
        Me.GroupBox19.Controls.Add(Me.CheckBox6)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Controls.Add(Me.CheckBox7)
        Me.GroupBox19.Controls.Add(Me.Label77)
        Me.GroupBox19.Controls.Add(Me.CheckBox4)
        Me.GroupBox19.Controls.Add(Me.Label80)
        Me.GroupBox19.Controls.Add(Me.CheckBox5)
        Me.GroupBox19.Controls.Add(Me.Label73)
        Me.GroupBox19.Controls.Add(Me.CheckBox2)
        Me.GroupBox19.Controls.Add(Me.Label74)
        Me.GroupBox19.Controls.Add(Me.CheckBox3)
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
    End Sub

End Class
