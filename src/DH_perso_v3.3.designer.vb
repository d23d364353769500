Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_perso_v3))
        '
        'FlowLayoutPanel_soc
        '
        Me.FlowLayoutPanel_soc.TabIndex = 11
        '
        'CheckBox_soc_1
        '
        Me.CheckBox_soc_1.AutoCheck = False
        Me.CheckBox_soc_1.Location = New System.Drawing.Point(4, 1)
        Me.CheckBox_soc_1.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_1.Name = "CheckBox_soc_1"
        Me.CheckBox_soc_1.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_1.TabIndex = 3
        Me.CheckBox_soc_1.Text = "CheckBox2"
        Me.CheckBox_soc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_2
        '
        Me.CheckBox_soc_2.AutoCheck = False
        Me.CheckBox_soc_2.Location = New System.Drawing.Point(30, 1)
        Me.CheckBox_soc_2.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_2.Name = "CheckBox_soc_2"
        Me.CheckBox_soc_2.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_2.TabIndex = 2
        Me.CheckBox_soc_2.Text = "CheckBox1"
        Me.CheckBox_soc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_3
        '
        Me.CheckBox_soc_3.AutoCheck = False
        Me.CheckBox_soc_3.Location = New System.Drawing.Point(4, 24)
        Me.CheckBox_soc_3.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_3.Name = "CheckBox_soc_3"
        Me.CheckBox_soc_3.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_3.TabIndex = 4
        Me.CheckBox_soc_3.Text = "CheckBox3"
        Me.CheckBox_soc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_4
        '
        Me.CheckBox_soc_4.AutoCheck = False
        Me.CheckBox_soc_4.Location = New System.Drawing.Point(30, 24)
        Me.CheckBox_soc_4.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_4.Name = "CheckBox_soc_4"
        Me.CheckBox_soc_4.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_4.TabIndex = 5
        Me.CheckBox_soc_4.Text = "CheckBox4"
        Me.CheckBox_soc_4.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_5
        '
        Me.CheckBox_soc_5.AutoCheck = False
        Me.CheckBox_soc_5.Location = New System.Drawing.Point(4, 47)
        Me.CheckBox_soc_5.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_5.Name = "CheckBox_soc_5"
        Me.CheckBox_soc_5.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_5.TabIndex = 6
        Me.CheckBox_soc_5.Text = "CheckBox3"
        Me.CheckBox_soc_5.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_6
        '
        Me.CheckBox_soc_6.AutoCheck = False
        Me.CheckBox_soc_6.Location = New System.Drawing.Point(30, 47)
        Me.CheckBox_soc_6.Margin = New System.Windows.Forms.Padding(4, 1, 3, 0)
        Me.CheckBox_soc_6.Name = "CheckBox_soc_6"
        Me.CheckBox_soc_6.Size = New System.Drawing.Size(19, 22)
        Me.CheckBox_soc_6.TabIndex = 7
        Me.CheckBox_soc_6.Text = "CheckBox3"
        Me.CheckBox_soc_6.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label131.Location = New System.Drawing.Point(0, 331)
        Me.Label131.Margin = New System.Windows.Forms.Padding(0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(55, 51)
        Me.Label131.TabIndex = 50
        Me.Label131.Text = "Bonus de carac"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label131, "Le bonus de caractéristique")
        '
        'label_bonus_c
        '
        Me.label_bonus_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_c.Location = New System.Drawing.Point(58, 331)
        Me.label_bonus_c.Name = "label_bonus_c"
        Me.label_bonus_c.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_c.TabIndex = 41
        Me.label_bonus_c.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ct
        '
        Me.label_bonus_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ct.Location = New System.Drawing.Point(119, 331)
        Me.label_bonus_ct.Name = "label_bonus_ct"
        Me.label_bonus_ct.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_ct.TabIndex = 42
        Me.label_bonus_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_f
        '
        Me.label_bonus_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_f.Location = New System.Drawing.Point(180, 331)
        Me.label_bonus_f.Name = "label_bonus_f"
        Me.label_bonus_f.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_f.TabIndex = 43
        Me.label_bonus_f.Text = "0"
        Me.label_bonus_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_e
        '
        Me.label_bonus_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_e.Location = New System.Drawing.Point(241, 331)
        Me.label_bonus_e.Name = "label_bonus_e"
        Me.label_bonus_e.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_e.TabIndex = 44
        Me.label_bonus_e.Text = "0"
        Me.label_bonus_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ag
        '
        Me.label_bonus_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ag.Location = New System.Drawing.Point(302, 331)
        Me.label_bonus_ag.Name = "label_bonus_ag"
        Me.label_bonus_ag.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_ag.TabIndex = 45
        Me.label_bonus_ag.Text = "0"
        Me.label_bonus_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_int
        '
        Me.label_bonus_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_int.Location = New System.Drawing.Point(363, 331)
        Me.label_bonus_int.Name = "label_bonus_int"
        Me.label_bonus_int.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_int.TabIndex = 46
        Me.label_bonus_int.Text = "0"
        Me.label_bonus_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_per
        '
        Me.label_bonus_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_per.Location = New System.Drawing.Point(424, 331)
        Me.label_bonus_per.Name = "label_bonus_per"
        Me.label_bonus_per.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_per.TabIndex = 47
        Me.label_bonus_per.Text = "0"
        Me.label_bonus_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_fm
        '
        Me.label_bonus_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_fm.Location = New System.Drawing.Point(485, 331)
        Me.label_bonus_fm.Name = "label_bonus_fm"
        Me.label_bonus_fm.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_fm.TabIndex = 48
        Me.label_bonus_fm.Text = "0"
        Me.label_bonus_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_soc
        '
        Me.label_bonus_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_soc.Location = New System.Drawing.Point(546, 331)
        Me.label_bonus_soc.Name = "label_bonus_soc"
        Me.label_bonus_soc.Size = New System.Drawing.Size(55, 51)
        Me.label_bonus_soc.TabIndex = 49
        Me.label_bonus_soc.Text = "0"
        Me.label_bonus_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(0, 382)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 51)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Total"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label18, "Le total de caractéristique")
        '
        'label_total_cc
        '
        Me.label_total_cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_cc.Location = New System.Drawing.Point(58, 382)
        Me.label_total_cc.Name = "label_total_cc"
        Me.label_total_cc.Size = New System.Drawing.Size(55, 51)
        Me.label_total_cc.TabIndex = 20
        Me.label_total_cc.Text = "0"
        Me.label_total_cc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ct
        '
        Me.label_total_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ct.Location = New System.Drawing.Point(119, 382)
        Me.label_total_ct.Name = "label_total_ct"
        Me.label_total_ct.Size = New System.Drawing.Size(55, 51)
        Me.label_total_ct.TabIndex = 21
        Me.label_total_ct.Text = "0"
        Me.label_total_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_f
        '
        Me.label_total_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_f.Location = New System.Drawing.Point(180, 382)
        Me.label_total_f.Name = "label_total_f"
        Me.label_total_f.Size = New System.Drawing.Size(55, 51)
        Me.label_total_f.TabIndex = 22
        Me.label_total_f.Text = "0"
        Me.label_total_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_e
        '
        Me.label_total_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_e.Location = New System.Drawing.Point(241, 382)
        Me.label_total_e.Name = "label_total_e"
        Me.label_total_e.Size = New System.Drawing.Size(55, 51)
        Me.label_total_e.TabIndex = 23
        Me.label_total_e.Text = "0"
        Me.label_total_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ag
        '
        Me.label_total_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ag.Location = New System.Drawing.Point(302, 382)
        Me.label_total_ag.Name = "label_total_ag"
        Me.label_total_ag.Size = New System.Drawing.Size(55, 51)
        Me.label_total_ag.TabIndex = 24
        Me.label_total_ag.Text = "0"
        Me.label_total_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_int
        '
        Me.label_total_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_int.Location = New System.Drawing.Point(363, 382)
        Me.label_total_int.Name = "label_total_int"
        Me.label_total_int.Size = New System.Drawing.Size(55, 51)
        Me.label_total_int.TabIndex = 25
        Me.label_total_int.Text = "0"
        Me.label_total_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_per
        '
        Me.label_total_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_per.Location = New System.Drawing.Point(424, 382)
        Me.label_total_per.Name = "label_total_per"
        Me.label_total_per.Size = New System.Drawing.Size(55, 51)
        Me.label_total_per.TabIndex = 26
        Me.label_total_per.Text = "0"
        Me.label_total_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_fm
        '
        Me.label_total_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_fm.Location = New System.Drawing.Point(485, 382)
        Me.label_total_fm.Name = "label_total_fm"
        Me.label_total_fm.Size = New System.Drawing.Size(55, 51)
        Me.label_total_fm.TabIndex = 27
        Me.label_total_fm.Text = "0"
        Me.label_total_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_soc
        '
        Me.label_total_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_soc.Location = New System.Drawing.Point(546, 382)
        Me.label_total_soc.Name = "label_total_soc"
        Me.label_total_soc.Size = New System.Drawing.Size(55, 51)
        Me.label_total_soc.TabIndex = 28
        Me.label_total_soc.Text = "0"
        Me.label_total_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 433)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 28)
        Me.Label21.TabIndex = 30
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'caracs_aleat
        '
        Me.caracs_aleat.Location = New System.Drawing.Point(60, 437)
        Me.caracs_aleat.Margin = New System.Windows.Forms.Padding(4)
        Me.caracs_aleat.Name = "caracs_aleat"
        Me.caracs_aleat.Size = New System.Drawing.Size(545, 28)
        Me.caracs_aleat.TabIndex = 29
        Me.caracs_aleat.Text = "Caracs aléatoires"
        Me.caracs_aleat.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox27)
        Me.GroupBox9.Controls.Add(Me.GroupBox28)
        Me.GroupBox9.Controls.Add(Me.Label_nom)
        Me.GroupBox9.Controls.Add(Me.bouton_nom_aleatoire)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 11)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(625, 155)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Identité"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.TextBox_nom)
        Me.GroupBox27.Location = New System.Drawing.Point(16, 23)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(600, 55)
        Me.GroupBox27.TabIndex = 7
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Nom"
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(8, 18)
        Me.TextBox_nom.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(577, 22)
        Me.TextBox_nom.TabIndex = 1
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox_type_nom)
        Me.GroupBox28.Location = New System.Drawing.Point(199, 86)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(183, 57)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Type de Nom"
        '
        'ComboBox_type_nom
        '
        Me.ComboBox_type_nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_nom.FormattingEnabled = True
        Me.ComboBox_type_nom.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_type_nom.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_type_nom.Name = "ComboBox_type_nom"
        Me.ComboBox_type_nom.Size = New System.Drawing.Size(160, 24)
        Me.ComboBox_type_nom.TabIndex = 2
        '
        'Label_nom
        '
        Me.Label_nom.Location = New System.Drawing.Point(533, 110)
        Me.Label_nom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom.Name = "Label_nom"
        Me.Label_nom.Size = New System.Drawing.Size(44, 26)
        Me.Label_nom.TabIndex = 3
        Me.Label_nom.Text = "(00)"
        Me.Label_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_nom_aleatoire
        '
        Me.bouton_nom_aleatoire.Location = New System.Drawing.Point(389, 107)
        Me.bouton_nom_aleatoire.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_nom_aleatoire.Name = "bouton_nom_aleatoire"
        Me.bouton_nom_aleatoire.Size = New System.Drawing.Size(136, 28)
        Me.bouton_nom_aleatoire.TabIndex = 4
        Me.bouton_nom_aleatoire.Text = "Aléatoire"
        Me.bouton_nom_aleatoire.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox_genre)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 86)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(183, 57)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sexe"
        '
        'ComboBox_genre
        '
        Me.ComboBox_genre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_genre.FormattingEnabled = True
        Me.ComboBox_genre.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_genre.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_genre.Name = "ComboBox_genre"
        Me.ComboBox_genre.Size = New System.Drawing.Size(160, 24)
        Me.ComboBox_genre.Sorted = True
        Me.ComboBox_genre.TabIndex = 3
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label_course)
        Me.GroupBox16.Controls.Add(Me.Label_charge)
        Me.GroupBox16.Controls.Add(Me.Label_complet)
        Me.GroupBox16.Controls.Add(Me.Label_demi)
        Me.GroupBox16.Controls.Add(Me.Label64)
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.GroupBox16.Location = New System.Drawing.Point(649, 252)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(221, 123)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(159, 87)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(50, 17)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "m / rd"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(159, 68)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(50, 17)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "m / rd"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(159, 48)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(50, 17)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "m / rd"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(159, 28)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(50, 17)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "m / rd"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_course
        '
        Me.Label_course.Location = New System.Drawing.Point(81, 87)
        Me.Label_course.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_course.Name = "Label_course"
        Me.Label_course.Size = New System.Drawing.Size(33, 16)
        Me.Label_course.TabIndex = 7
        Me.Label_course.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_charge
        '
        Me.Label_charge.Location = New System.Drawing.Point(81, 68)
        Me.Label_charge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_charge.Name = "Label_charge"
        Me.Label_charge.Size = New System.Drawing.Size(33, 16)
        Me.Label_charge.TabIndex = 6
        Me.Label_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_complet
        '
        Me.Label_complet.Location = New System.Drawing.Point(81, 48)
        Me.Label_complet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_complet.Name = "Label_complet"
        Me.Label_complet.Size = New System.Drawing.Size(33, 16)
        Me.Label_complet.TabIndex = 5
        Me.Label_complet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_demi
        '
        Me.Label_demi.Location = New System.Drawing.Point(81, 28)
        Me.Label_demi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_demi.Name = "Label_demi"
        Me.Label_demi.Size = New System.Drawing.Size(33, 16)
        Me.Label_demi.TabIndex = 4
        Me.Label_demi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(9, 87)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 17)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "Course"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(9, 68)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 17)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Charge"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(9, 48)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 17)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "Complet"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(9, 28)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 17)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "1/2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBox_points_destin)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Location = New System.Drawing.Point(879, 446)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(227, 65)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Destin"
        '
        'TextBox_points_destin
        '
        Me.TextBox_points_destin.Location = New System.Drawing.Point(123, 22)
        Me.TextBox_points_destin.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_points_destin.MaxLength = 2
        Me.TextBox_points_destin.Name = "TextBox_points_destin"
        Me.TextBox_points_destin.Size = New System.Drawing.Size(44, 22)
        Me.TextBox_points_destin.TabIndex = 1
        Me.TextBox_points_destin.Text = "0"
        Me.TextBox_points_destin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(12, 26)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 17)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Pts. Destin :"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.bouton_yeux)
        Me.GroupBox15.Controls.Add(Me.bouton_cheveux)
        Me.GroupBox15.Controls.Add(Me.bouton_peau)
        Me.GroupBox15.Controls.Add(Me.bouton_age)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.TextBox_yeux)
        Me.GroupBox15.Controls.Add(Me.GroupBox17)
        Me.GroupBox15.Controls.Add(Me.TextBox_cheveux)
        Me.GroupBox15.Controls.Add(Me.TextBox_peau)
        Me.GroupBox15.Controls.Add(Me.TextBox_age)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Location = New System.Drawing.Point(649, 14)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(405, 231)
        Me.GroupBox15.TabIndex = 16
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Physique"
        '
        'bouton_yeux
        '
        Me.bouton_yeux.Enabled = False
        Me.bouton_yeux.Location = New System.Drawing.Point(201, 100)
        Me.bouton_yeux.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_yeux.Name = "bouton_yeux"
        Me.bouton_yeux.Size = New System.Drawing.Size(59, 25)
        Me.bouton_yeux.TabIndex = 12
        Me.bouton_yeux.Text = "Aleat."
        Me.bouton_yeux.UseVisualStyleBackColor = True
        '
        'bouton_cheveux
        '
        Me.bouton_cheveux.Enabled = False
        Me.bouton_cheveux.Location = New System.Drawing.Point(201, 73)
        Me.bouton_cheveux.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_cheveux.Name = "bouton_cheveux"
        Me.bouton_cheveux.Size = New System.Drawing.Size(59, 25)
        Me.bouton_cheveux.TabIndex = 11
        Me.bouton_cheveux.Text = "Aleat."
        Me.bouton_cheveux.UseVisualStyleBackColor = True
        '
        'bouton_peau
        '
        Me.bouton_peau.Enabled = False
        Me.bouton_peau.Location = New System.Drawing.Point(201, 47)
        Me.bouton_peau.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_peau.Name = "bouton_peau"
        Me.bouton_peau.Size = New System.Drawing.Size(59, 25)
        Me.bouton_peau.TabIndex = 10
        Me.bouton_peau.Text = "Aleat."
        Me.bouton_peau.UseVisualStyleBackColor = True
        '
        'bouton_age
        '
        Me.bouton_age.Enabled = False
        Me.bouton_age.Location = New System.Drawing.Point(201, 21)
        Me.bouton_age.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_age.Name = "bouton_age"
        Me.bouton_age.Size = New System.Drawing.Size(59, 25)
        Me.bouton_age.TabIndex = 9
        Me.bouton_age.Text = "Aleat."
        Me.bouton_age.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(139, 22)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 17)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "ans"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_yeux
        '
        Me.TextBox_yeux.Location = New System.Drawing.Point(81, 98)
        Me.TextBox_yeux.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_yeux.Name = "TextBox_yeux"
        Me.TextBox_yeux.Size = New System.Drawing.Size(111, 22)
        Me.TextBox_yeux.TabIndex = 7
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.bouton_particularité)
        Me.GroupBox17.Controls.Add(Me.ComboBox_particularités)
        Me.GroupBox17.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(380, 79)
        Me.GroupBox17.TabIndex = 16
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Particularité Physique"
        '
        'bouton_particularité
        '
        Me.bouton_particularité.Enabled = False
        Me.bouton_particularité.Location = New System.Drawing.Point(311, 30)
        Me.bouton_particularité.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_particularité.Name = "bouton_particularité"
        Me.bouton_particularité.Size = New System.Drawing.Size(61, 25)
        Me.bouton_particularité.TabIndex = 1
        Me.bouton_particularité.Text = "Aleat."
        Me.bouton_particularité.UseVisualStyleBackColor = True
        '
        'ComboBox_particularités
        '
        Me.ComboBox_particularités.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_particularités.Enabled = False
        Me.ComboBox_particularités.FormattingEnabled = True
        Me.ComboBox_particularités.Location = New System.Drawing.Point(8, 31)
        Me.ComboBox_particularités.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_particularités.Name = "ComboBox_particularités"
        Me.ComboBox_particularités.Size = New System.Drawing.Size(293, 24)
        Me.ComboBox_particularités.Sorted = True
        Me.ComboBox_particularités.TabIndex = 0
        '
        'TextBox_cheveux
        '
        Me.TextBox_cheveux.Location = New System.Drawing.Point(81, 71)
        Me.TextBox_cheveux.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_cheveux.Name = "TextBox_cheveux"
        Me.TextBox_cheveux.Size = New System.Drawing.Size(111, 22)
        Me.TextBox_cheveux.TabIndex = 6
        '
        'TextBox_peau
        '
        Me.TextBox_peau.Location = New System.Drawing.Point(81, 46)
        Me.TextBox_peau.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_peau.Name = "TextBox_peau"
        Me.TextBox_peau.Size = New System.Drawing.Size(111, 22)
        Me.TextBox_peau.TabIndex = 5
        '
        'TextBox_age
        '
        Me.TextBox_age.Location = New System.Drawing.Point(81, 22)
        Me.TextBox_age.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_age.MaxLength = 3
        Me.TextBox_age.Name = "TextBox_age"
        Me.TextBox_age.Size = New System.Drawing.Size(48, 22)
        Me.TextBox_age.TabIndex = 4
        Me.TextBox_age.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(8, 102)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(43, 17)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Yeux"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(8, 76)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 17)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Cheveux"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 49)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 17)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Peau"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 22)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 17)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Age"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Bouton_corpulence)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.Label_desc_corp)
        Me.GroupBox12.Controls.Add(Me.TextBox_poids)
        Me.GroupBox12.Controls.Add(Me.TextBox_taille)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Location = New System.Drawing.Point(879, 252)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(227, 138)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Stature et Corpulence"
        '
        'Bouton_corpulence
        '
        Me.Bouton_corpulence.Enabled = False
        Me.Bouton_corpulence.Location = New System.Drawing.Point(65, 100)
        Me.Bouton_corpulence.Margin = New System.Windows.Forms.Padding(4)
        Me.Bouton_corpulence.Name = "Bouton_corpulence"
        Me.Bouton_corpulence.Size = New System.Drawing.Size(100, 28)
        Me.Bouton_corpulence.TabIndex = 7
        Me.Bouton_corpulence.Text = "Aleat."
        Me.Bouton_corpulence.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(184, 71)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(32, 17)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Kgs"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(184, 47)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 16)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "m."
        '
        'Label_desc_corp
        '
        Me.Label_desc_corp.Location = New System.Drawing.Point(123, 22)
        Me.Label_desc_corp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_desc_corp.Name = "Label_desc_corp"
        Me.Label_desc_corp.Size = New System.Drawing.Size(117, 16)
        Me.Label_desc_corp.TabIndex = 4
        Me.Label_desc_corp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_poids
        '
        Me.TextBox_poids.Location = New System.Drawing.Point(123, 68)
        Me.TextBox_poids.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_poids.MaxLength = 4
        Me.TextBox_poids.Name = "TextBox_poids"
        Me.TextBox_poids.Size = New System.Drawing.Size(52, 22)
        Me.TextBox_poids.TabIndex = 3
        Me.TextBox_poids.Text = "0"
        Me.TextBox_poids.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_taille
        '
        Me.TextBox_taille.Location = New System.Drawing.Point(123, 41)
        Me.TextBox_taille.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_taille.MaxLength = 4
        Me.TextBox_taille.Name = "TextBox_taille"
        Me.TextBox_taille.Size = New System.Drawing.Size(52, 22)
        Me.TextBox_taille.TabIndex = 3
        Me.TextBox_taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(8, 69)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(106, 20)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Poids"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 44)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(106, 20)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "Taille :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(8, 20)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(106, 20)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Description :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Monde_carriere
        '
        Me.Monde_carriere.Controls.Add(Me.GroupBox_cellule_inquisitoriale)
        Me.Monde_carriere.Controls.Add(Me.Label39)
        Me.Monde_carriere.Controls.Add(Me.GroupBox23)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_historique)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_transition)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_assermentation)
        Me.Monde_carriere.Controls.Add(Me.GroupBox7)
        Me.Monde_carriere.Controls.Add(Me.GroupBox6)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_origine)
        Me.Monde_carriere.Location = New System.Drawing.Point(4, 25)
        Me.Monde_carriere.Margin = New System.Windows.Forms.Padding(4)
        Me.Monde_carriere.Name = "Monde_carriere"
        Me.Monde_carriere.Padding = New System.Windows.Forms.Padding(4)
        Me.Monde_carriere.Size = New System.Drawing.Size(1845, 997)
        Me.Monde_carriere.TabIndex = 0
        Me.Monde_carriere.Text = "Monde Natal et Plan de Carrière"
        Me.Monde_carriere.UseVisualStyleBackColor = True
        '
        'GroupBox_cellule_inquisitoriale
        '
        Me.GroupBox_cellule_inquisitoriale.Controls.Add(Me.GroupBox41)
        Me.GroupBox_cellule_inquisitoriale.Controls.Add(Me.bouton_valide_cellule_inquisitoriale)
        Me.GroupBox_cellule_inquisitoriale.Controls.Add(Me.ComboBox_cellule_inquisitoriale)
        Me.GroupBox_cellule_inquisitoriale.Location = New System.Drawing.Point(649, 94)
        Me.GroupBox_cellule_inquisitoriale.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_cellule_inquisitoriale.Name = "GroupBox_cellule_inquisitoriale"
        Me.GroupBox_cellule_inquisitoriale.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_cellule_inquisitoriale.Size = New System.Drawing.Size(523, 182)
        Me.GroupBox_cellule_inquisitoriale.TabIndex = 38
        Me.GroupBox_cellule_inquisitoriale.TabStop = False
        Me.GroupBox_cellule_inquisitoriale.Text = "Cellule Inquisitoriale"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label_conditions_cellule_inq)
        Me.GroupBox41.Location = New System.Drawing.Point(8, 60)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(507, 114)
        Me.GroupBox41.TabIndex = 4
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Conditions"
        '
        'Label_conditions_cellule_inq
        '
        Me.Label_conditions_cellule_inq.Location = New System.Drawing.Point(8, 27)
        Me.Label_conditions_cellule_inq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_conditions_cellule_inq.Name = "Label_conditions_cellule_inq"
        Me.Label_conditions_cellule_inq.Size = New System.Drawing.Size(491, 84)
        Me.Label_conditions_cellule_inq.TabIndex = 40
        '
        'bouton_valide_cellule_inquisitoriale
        '
        Me.bouton_valide_cellule_inquisitoriale.Enabled = False
        Me.bouton_valide_cellule_inquisitoriale.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_cellule_inquisitoriale.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_cellule_inquisitoriale.Name = "bouton_valide_cellule_inquisitoriale"
        Me.bouton_valide_cellule_inquisitoriale.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_cellule_inquisitoriale.TabIndex = 3
        Me.bouton_valide_cellule_inquisitoriale.Text = "Valider"
        Me.bouton_valide_cellule_inquisitoriale.UseVisualStyleBackColor = True
        '
        'ComboBox_cellule_inquisitoriale
        '
        Me.ComboBox_cellule_inquisitoriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_cellule_inquisitoriale.Enabled = False
        Me.ComboBox_cellule_inquisitoriale.FormattingEnabled = True
        Me.ComboBox_cellule_inquisitoriale.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_cellule_inquisitoriale.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_cellule_inquisitoriale.Name = "ComboBox_cellule_inquisitoriale"
        Me.ComboBox_cellule_inquisitoriale.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_cellule_inquisitoriale.Sorted = True
        Me.ComboBox_cellule_inquisitoriale.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.Color.DarkRed
        Me.Label39.Location = New System.Drawing.Point(649, 390)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(646, 55)
        Me.Label39.TabIndex = 39
        Me.Label39.Text = resources.GetString("Label39.Text")
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.ListBox_xp_vecues)
        Me.GroupBox23.Controls.Add(Me.ComboBox_xp_vecues)
        Me.GroupBox23.Controls.Add(Me.bouton_valide_xp_vécues)
        Me.GroupBox23.Location = New System.Drawing.Point(649, 283)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(681, 105)
        Me.GroupBox23.TabIndex = 37
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Expériences Vécues"
        '
        'ListBox_xp_vecues
        '
        Me.ListBox_xp_vecues.FormattingEnabled = True
        Me.ListBox_xp_vecues.ItemHeight = 16
        Me.ListBox_xp_vecues.Location = New System.Drawing.Point(415, 23)
        Me.ListBox_xp_vecues.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_xp_vecues.Name = "ListBox_xp_vecues"
        Me.ListBox_xp_vecues.Size = New System.Drawing.Size(255, 68)
        Me.ListBox_xp_vecues.TabIndex = 11
        '
        'ComboBox_xp_vecues
        '
        Me.ComboBox_xp_vecues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_xp_vecues.Enabled = False
        Me.ComboBox_xp_vecues.FormattingEnabled = True
        Me.ComboBox_xp_vecues.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_xp_vecues.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xp_vecues.Name = "ComboBox_xp_vecues"
        Me.ComboBox_xp_vecues.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_xp_vecues.Sorted = True
        Me.ComboBox_xp_vecues.TabIndex = 0
        '
        'bouton_valide_xp_vécues
        '
        Me.bouton_valide_xp_vécues.Enabled = False
        Me.bouton_valide_xp_vécues.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_xp_vécues.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_xp_vécues.Name = "bouton_valide_xp_vécues"
        Me.bouton_valide_xp_vécues.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_xp_vécues.TabIndex = 8
        Me.bouton_valide_xp_vécues.Text = "Valider"
        Me.bouton_valide_xp_vécues.UseVisualStyleBackColor = True
        '
        'GroupBox_historique
        '
        Me.GroupBox_historique.Controls.Add(Me.bouton_valide_historique)
        Me.GroupBox_historique.Controls.Add(Me.ComboBox_historique)
        Me.GroupBox_historique.Location = New System.Drawing.Point(649, 17)
        Me.GroupBox_historique.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_historique.Name = "GroupBox_historique"
        Me.GroupBox_historique.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_historique.Size = New System.Drawing.Size(523, 69)
        Me.GroupBox_historique.TabIndex = 36
        Me.GroupBox_historique.TabStop = False
        Me.GroupBox_historique.Text = "Historique"
        '
        'bouton_valide_historique
        '
        Me.bouton_valide_historique.Enabled = False
        Me.bouton_valide_historique.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_historique.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_historique.Name = "bouton_valide_historique"
        Me.bouton_valide_historique.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_historique.TabIndex = 3
        Me.bouton_valide_historique.Text = "Valider"
        Me.bouton_valide_historique.UseVisualStyleBackColor = True
        '
        'ComboBox_historique
        '
        Me.ComboBox_historique.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_historique.Enabled = False
        Me.ComboBox_historique.FormattingEnabled = True
        Me.ComboBox_historique.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_historique.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_historique.Name = "ComboBox_historique"
        Me.ComboBox_historique.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_historique.Sorted = True
        Me.ComboBox_historique.TabIndex = 0
        '
        'GroupBox_transition
        '
        Me.GroupBox_transition.Controls.Add(Me.Label_transition)
        Me.GroupBox_transition.Location = New System.Drawing.Point(11, 446)
        Me.GroupBox_transition.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_transition.Name = "GroupBox_transition"
        Me.GroupBox_transition.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_transition.Size = New System.Drawing.Size(404, 49)
        Me.GroupBox_transition.TabIndex = 27
        Me.GroupBox_transition.TabStop = False
        Me.GroupBox_transition.Text = "Transition choisie pour l'Ascension"
        '
        'Label_transition
        '
        Me.Label_transition.AutoSize = True
        Me.Label_transition.Location = New System.Drawing.Point(8, 20)
        Me.Label_transition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_transition.Name = "Label_transition"
        Me.Label_transition.Size = New System.Drawing.Size(66, 17)
        Me.Label_transition.TabIndex = 0
        Me.Label_transition.Text = "transition"
        '
        'GroupBox_assermentation
        '
        Me.GroupBox_assermentation.Controls.Add(Me.bouton_valide_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.Label_score_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.bouton_aleat_assermentation)
        Me.GroupBox_assermentation.Controls.Add(Me.ComboBox_assermentation)
        Me.GroupBox_assermentation.Enabled = False
        Me.GroupBox_assermentation.Location = New System.Drawing.Point(11, 331)
        Me.GroupBox_assermentation.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_assermentation.Name = "GroupBox_assermentation"
        Me.GroupBox_assermentation.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_assermentation.Size = New System.Drawing.Size(413, 107)
        Me.GroupBox_assermentation.TabIndex = 8
        Me.GroupBox_assermentation.TabStop = False
        Me.GroupBox_assermentation.Text = "Assermentation"
        '
        'bouton_valide_assermentation
        '
        Me.bouton_valide_assermentation.Enabled = False
        Me.bouton_valide_assermentation.Location = New System.Drawing.Point(12, 64)
        Me.bouton_valide_assermentation.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_assermentation.Name = "bouton_valide_assermentation"
        Me.bouton_valide_assermentation.Size = New System.Drawing.Size(64, 28)
        Me.bouton_valide_assermentation.TabIndex = 14
        Me.bouton_valide_assermentation.Text = "Valider"
        Me.bouton_valide_assermentation.UseVisualStyleBackColor = True
        '
        'Label_score_assermentation
        '
        Me.Label_score_assermentation.Location = New System.Drawing.Point(279, 31)
        Me.Label_score_assermentation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_score_assermentation.Name = "Label_score_assermentation"
        Me.Label_score_assermentation.Size = New System.Drawing.Size(35, 26)
        Me.Label_score_assermentation.TabIndex = 12
        Me.Label_score_assermentation.Text = "(00)"
        Me.Label_score_assermentation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bouton_aleat_assermentation
        '
        Me.bouton_aleat_assermentation.Location = New System.Drawing.Point(321, 28)
        Me.bouton_aleat_assermentation.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_aleat_assermentation.Name = "bouton_aleat_assermentation"
        Me.bouton_aleat_assermentation.Size = New System.Drawing.Size(67, 28)
        Me.bouton_aleat_assermentation.TabIndex = 13
        Me.bouton_aleat_assermentation.Text = "Aleat."
        Me.bouton_aleat_assermentation.UseVisualStyleBackColor = True
        '
        'ComboBox_assermentation
        '
        Me.ComboBox_assermentation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_assermentation.FormattingEnabled = True
        Me.ComboBox_assermentation.Location = New System.Drawing.Point(13, 31)
        Me.ComboBox_assermentation.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_assermentation.Name = "ComboBox_assermentation"
        Me.ComboBox_assermentation.Size = New System.Drawing.Size(256, 24)
        Me.ComboBox_assermentation.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox_respect_monde_origine)
        Me.GroupBox7.Controls.Add(Me.bouton_valide_carriere)
        Me.GroupBox7.Controls.Add(Me.ComboBox_carriere)
        Me.GroupBox7.Controls.Add(Me.bouton_aleat_carriere)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 94)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(523, 103)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Carrière"
        '
        'CheckBox_respect_monde_origine
        '
        Me.CheckBox_respect_monde_origine.AutoSize = True
        Me.CheckBox_respect_monde_origine.Checked = True
        Me.CheckBox_respect_monde_origine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_monde_origine.Location = New System.Drawing.Point(335, 75)
        Me.CheckBox_respect_monde_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_respect_monde_origine.Name = "CheckBox_respect_monde_origine"
        Me.CheckBox_respect_monde_origine.Size = New System.Drawing.Size(176, 21)
        Me.CheckBox_respect_monde_origine.TabIndex = 15
        Me.CheckBox_respect_monde_origine.Text = "Respect monde origine"
        Me.CheckBox_respect_monde_origine.UseVisualStyleBackColor = True
        '
        'bouton_valide_carriere
        '
        Me.bouton_valide_carriere.Enabled = False
        Me.bouton_valide_carriere.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_carriere.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_carriere.Name = "bouton_valide_carriere"
        Me.bouton_valide_carriere.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_carriere.TabIndex = 14
        Me.bouton_valide_carriere.Text = "Valider"
        Me.bouton_valide_carriere.UseVisualStyleBackColor = True
        '
        'ComboBox_carriere
        '
        Me.ComboBox_carriere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_carriere.Enabled = False
        Me.ComboBox_carriere.FormattingEnabled = True
        Me.ComboBox_carriere.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_carriere.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_carriere.Name = "ComboBox_carriere"
        Me.ComboBox_carriere.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_carriere.TabIndex = 9
        '
        'bouton_aleat_carriere
        '
        Me.bouton_aleat_carriere.Enabled = False
        Me.bouton_aleat_carriere.Location = New System.Drawing.Point(415, 23)
        Me.bouton_aleat_carriere.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_aleat_carriere.Name = "bouton_aleat_carriere"
        Me.bouton_aleat_carriere.Size = New System.Drawing.Size(100, 28)
        Me.bouton_aleat_carriere.TabIndex = 11
        Me.bouton_aleat_carriere.Text = "Aleat."
        Me.bouton_aleat_carriere.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.bouton_valide_monde_origine)
        Me.GroupBox6.Controls.Add(Me.ComboBox_monde_origine)
        Me.GroupBox6.Controls.Add(Me.bouton_aleat_monde_origine)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 7)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(523, 79)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Monde d'origine"
        '
        'bouton_valide_monde_origine
        '
        Me.bouton_valide_monde_origine.Enabled = False
        Me.bouton_valide_monde_origine.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_monde_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_monde_origine.Name = "bouton_valide_monde_origine"
        Me.bouton_valide_monde_origine.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_monde_origine.TabIndex = 9
        Me.bouton_valide_monde_origine.Text = "Valider"
        Me.bouton_valide_monde_origine.UseVisualStyleBackColor = True
        '
        'ComboBox_monde_origine
        '
        Me.ComboBox_monde_origine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_monde_origine.FormattingEnabled = True
        Me.ComboBox_monde_origine.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_monde_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_monde_origine.Name = "ComboBox_monde_origine"
        Me.ComboBox_monde_origine.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_monde_origine.Sorted = True
        Me.ComboBox_monde_origine.TabIndex = 5
        '
        'bouton_aleat_monde_origine
        '
        Me.bouton_aleat_monde_origine.Location = New System.Drawing.Point(415, 23)
        Me.bouton_aleat_monde_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_aleat_monde_origine.Name = "bouton_aleat_monde_origine"
        Me.bouton_aleat_monde_origine.Size = New System.Drawing.Size(100, 28)
        Me.bouton_aleat_monde_origine.TabIndex = 6
        Me.bouton_aleat_monde_origine.Text = "Aleat."
        Me.bouton_aleat_monde_origine.UseVisualStyleBackColor = True
        '
        'GroupBox_origine
        '
        Me.GroupBox_origine.Controls.Add(Me.bouton_valide_origine)
        Me.GroupBox_origine.Controls.Add(Me.ComboBox_origine)
        Me.GroupBox_origine.Controls.Add(Me.bouton_aleat_origine)
        Me.GroupBox_origine.Location = New System.Drawing.Point(11, 204)
        Me.GroupBox_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_origine.Name = "GroupBox_origine"
        Me.GroupBox_origine.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_origine.Size = New System.Drawing.Size(523, 65)
        Me.GroupBox_origine.TabIndex = 15
        Me.GroupBox_origine.TabStop = False
        Me.GroupBox_origine.Text = "Origine"
        '
        'bouton_valide_origine
        '
        Me.bouton_valide_origine.Enabled = False
        Me.bouton_valide_origine.Location = New System.Drawing.Point(307, 23)
        Me.bouton_valide_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_valide_origine.Name = "bouton_valide_origine"
        Me.bouton_valide_origine.Size = New System.Drawing.Size(100, 28)
        Me.bouton_valide_origine.TabIndex = 16
        Me.bouton_valide_origine.Text = "Valider"
        Me.bouton_valide_origine.UseVisualStyleBackColor = True
        '
        'ComboBox_origine
        '
        Me.ComboBox_origine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_origine.Enabled = False
        Me.ComboBox_origine.FormattingEnabled = True
        Me.ComboBox_origine.Location = New System.Drawing.Point(8, 23)
        Me.ComboBox_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_origine.Name = "ComboBox_origine"
        Me.ComboBox_origine.Size = New System.Drawing.Size(289, 24)
        Me.ComboBox_origine.TabIndex = 12
        '
        'bouton_aleat_origine
        '
        Me.bouton_aleat_origine.Enabled = False
        Me.bouton_aleat_origine.Location = New System.Drawing.Point(415, 23)
        Me.bouton_aleat_origine.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_aleat_origine.Name = "bouton_aleat_origine"
        Me.bouton_aleat_origine.Size = New System.Drawing.Size(100, 28)
        Me.bouton_aleat_origine.TabIndex = 14
        Me.bouton_aleat_origine.Text = "Aleat."
        Me.bouton_aleat_origine.UseVisualStyleBackColor = True
        '
        'ameliorations
        '
        Me.ameliorations.Controls.Add(Me.GroupBox31)
        Me.ameliorations.Controls.Add(Me.bouton_choix_promotion_alternative)
        Me.ameliorations.Controls.Add(Me.GroupBox_amel_ascension)
    End Sub

End Class
