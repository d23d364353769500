Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.label_total_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.label_total_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_f.Location = New System.Drawing.Point(201, 257)
        Me.label_total_f.Name = "label_total_f"
        Me.label_total_f.Size = New System.Drawing.Size(62, 64)
        Me.label_total_f.TabIndex = 22
        Me.label_total_f.Text = "25"
        Me.label_total_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_e
        '
        Me.label_total_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_e.Location = New System.Drawing.Point(269, 257)
        Me.label_total_e.Name = "label_total_e"
        Me.label_total_e.Size = New System.Drawing.Size(62, 64)
        Me.label_total_e.TabIndex = 23
        Me.label_total_e.Text = "25"
        Me.label_total_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_ag
        '
        Me.label_total_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_ag.Location = New System.Drawing.Point(337, 257)
        Me.label_total_ag.Name = "label_total_ag"
        Me.label_total_ag.Size = New System.Drawing.Size(62, 64)
        Me.label_total_ag.TabIndex = 24
        Me.label_total_ag.Text = "25"
        Me.label_total_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_int
        '
        Me.label_total_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_int.Location = New System.Drawing.Point(405, 257)
        Me.label_total_int.Name = "label_total_int"
        Me.label_total_int.Size = New System.Drawing.Size(62, 64)
        Me.label_total_int.TabIndex = 25
        Me.label_total_int.Text = "25"
        Me.label_total_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_per
        '
        Me.label_total_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_per.Location = New System.Drawing.Point(473, 257)
        Me.label_total_per.Name = "label_total_per"
        Me.label_total_per.Size = New System.Drawing.Size(62, 64)
        Me.label_total_per.TabIndex = 26
        Me.label_total_per.Text = "25"
        Me.label_total_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_fm
        '
        Me.label_total_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_fm.Location = New System.Drawing.Point(541, 257)
        Me.label_total_fm.Name = "label_total_fm"
        Me.label_total_fm.Size = New System.Drawing.Size(62, 64)
        Me.label_total_fm.TabIndex = 27
        Me.label_total_fm.Text = "25"
        Me.label_total_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_total_soc
        '
        Me.label_total_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_total_soc.Location = New System.Drawing.Point(609, 257)
        Me.label_total_soc.Name = "label_total_soc"
        Me.label_total_soc.Size = New System.Drawing.Size(62, 64)
        Me.label_total_soc.TabIndex = 28
        Me.label_total_soc.Text = "25"
        Me.label_total_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(0, 321)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 71)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Amel."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_1)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_2)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_3)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox_cc_4)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(65, 321)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_1)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_2)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_3)
        Me.FlowLayoutPanel6.Controls.Add(Me.CheckBox_ag_4)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(337, 321)
        Me.FlowLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel6.TabIndex = 11
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_1)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_2)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_3)
        Me.FlowLayoutPanel7.Controls.Add(Me.CheckBox_int_4)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(405, 321)
        Me.FlowLayoutPanel7.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel7.TabIndex = 11
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_1)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_2)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_3)
        Me.FlowLayoutPanel8.Controls.Add(Me.CheckBox_per_4)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(473, 321)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel8.TabIndex = 11
        '
        'CheckBox_per_3
        '
        Me.CheckBox_per_3.AutoCheck = False
        Me.CheckBox_per_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_per_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_per_3.Name = "CheckBox_per_3"
        Me.CheckBox_per_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_per_3.TabIndex = 4
        Me.CheckBox_per_3.Text = "CheckBox3"
        Me.CheckBox_per_3.UseVisualStyleBackColor = True
        '
        'CheckBox_per_4
        '
        Me.CheckBox_per_4.AutoCheck = False
        Me.CheckBox_per_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_per_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_per_4.Name = "CheckBox_per_4"
        Me.CheckBox_per_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_per_4.TabIndex = 5
        Me.CheckBox_per_4.Text = "CheckBox4"
        Me.CheckBox_per_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_1)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_2)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_3)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm_4)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(541, 321)
        Me.FlowLayoutPanel9.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel9.TabIndex = 11
        '
        'CheckBox_fm_1
        '
        Me.CheckBox_fm_1.AutoCheck = False
        Me.CheckBox_fm_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_fm_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_fm_1.Name = "CheckBox_fm_1"
        Me.CheckBox_fm_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_fm_1.TabIndex = 2
        Me.CheckBox_fm_1.Text = "CheckBox1"
        Me.CheckBox_fm_1.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_2
        '
        Me.CheckBox_fm_2.AutoCheck = False
        Me.CheckBox_fm_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_fm_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_fm_2.Name = "CheckBox_fm_2"
        Me.CheckBox_fm_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_fm_2.TabIndex = 3
        Me.CheckBox_fm_2.Text = "CheckBox2"
        Me.CheckBox_fm_2.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_3
        '
        Me.CheckBox_fm_3.AutoCheck = False
        Me.CheckBox_fm_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_fm_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_fm_3.Name = "CheckBox_fm_3"
        Me.CheckBox_fm_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_fm_3.TabIndex = 4
        Me.CheckBox_fm_3.Text = "CheckBox3"
        Me.CheckBox_fm_3.UseVisualStyleBackColor = True
        '
        'CheckBox_fm_4
        '
        Me.CheckBox_fm_4.AutoCheck = False
        Me.CheckBox_fm_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_fm_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_fm_4.Name = "CheckBox_fm_4"
        Me.CheckBox_fm_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_fm_4.TabIndex = 5
        Me.CheckBox_fm_4.Text = "CheckBox4"
        Me.CheckBox_fm_4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_1)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_2)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_3)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc_4)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(609, 321)
        Me.FlowLayoutPanel10.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(62, 71)
        Me.FlowLayoutPanel10.TabIndex = 11
        '
        'CheckBox_soc_1
        '
        Me.CheckBox_soc_1.AutoCheck = False
        Me.CheckBox_soc_1.Location = New System.Drawing.Point(4, 2)
        Me.CheckBox_soc_1.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_soc_1.Name = "CheckBox_soc_1"
        Me.CheckBox_soc_1.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_soc_1.TabIndex = 3
        Me.CheckBox_soc_1.Text = "CheckBox2"
        Me.CheckBox_soc_1.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_2
        '
        Me.CheckBox_soc_2.AutoCheck = False
        Me.CheckBox_soc_2.Location = New System.Drawing.Point(32, 2)
        Me.CheckBox_soc_2.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_soc_2.Name = "CheckBox_soc_2"
        Me.CheckBox_soc_2.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_soc_2.TabIndex = 2
        Me.CheckBox_soc_2.Text = "CheckBox1"
        Me.CheckBox_soc_2.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_3
        '
        Me.CheckBox_soc_3.AutoCheck = False
        Me.CheckBox_soc_3.Location = New System.Drawing.Point(4, 32)
        Me.CheckBox_soc_3.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_soc_3.Name = "CheckBox_soc_3"
        Me.CheckBox_soc_3.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_soc_3.TabIndex = 4
        Me.CheckBox_soc_3.Text = "CheckBox3"
        Me.CheckBox_soc_3.UseVisualStyleBackColor = True
        '
        'CheckBox_soc_4
        '
        Me.CheckBox_soc_4.AutoCheck = False
        Me.CheckBox_soc_4.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox_soc_4.Margin = New System.Windows.Forms.Padding(4, 2, 3, 0)
        Me.CheckBox_soc_4.Name = "CheckBox_soc_4"
        Me.CheckBox_soc_4.Size = New System.Drawing.Size(21, 28)
        Me.CheckBox_soc_4.TabIndex = 5
        Me.CheckBox_soc_4.Text = "CheckBox4"
        Me.CheckBox_soc_4.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label83.Location = New System.Drawing.Point(0, 392)
        Me.Label83.Margin = New System.Windows.Forms.Padding(0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(62, 64)
        Me.Label83.TabIndex = 50
        Me.Label83.Text = "Bonus de carac"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_c
        '
        Me.label_bonus_c.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_c.Location = New System.Drawing.Point(65, 392)
        Me.label_bonus_c.Name = "label_bonus_c"
        Me.label_bonus_c.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_c.TabIndex = 41
        Me.label_bonus_c.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ct
        '
        Me.label_bonus_ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ct.Location = New System.Drawing.Point(133, 392)
        Me.label_bonus_ct.Name = "label_bonus_ct"
        Me.label_bonus_ct.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_ct.TabIndex = 42
        Me.label_bonus_ct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_f
        '
        Me.label_bonus_f.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_f.Location = New System.Drawing.Point(201, 392)
        Me.label_bonus_f.Name = "label_bonus_f"
        Me.label_bonus_f.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_f.TabIndex = 43
        Me.label_bonus_f.Text = "0"
        Me.label_bonus_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_e
        '
        Me.label_bonus_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_e.Location = New System.Drawing.Point(269, 392)
        Me.label_bonus_e.Name = "label_bonus_e"
        Me.label_bonus_e.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_e.TabIndex = 44
        Me.label_bonus_e.Text = "0"
        Me.label_bonus_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_ag
        '
        Me.label_bonus_ag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_ag.Location = New System.Drawing.Point(337, 392)
        Me.label_bonus_ag.Name = "label_bonus_ag"
        Me.label_bonus_ag.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_ag.TabIndex = 45
        Me.label_bonus_ag.Text = "0"
        Me.label_bonus_ag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_int
        '
        Me.label_bonus_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_int.Location = New System.Drawing.Point(405, 392)
        Me.label_bonus_int.Name = "label_bonus_int"
        Me.label_bonus_int.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_int.TabIndex = 46
        Me.label_bonus_int.Text = "0"
        Me.label_bonus_int.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_per
        '
        Me.label_bonus_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_per.Location = New System.Drawing.Point(473, 392)
        Me.label_bonus_per.Name = "label_bonus_per"
        Me.label_bonus_per.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_per.TabIndex = 47
        Me.label_bonus_per.Text = "0"
        Me.label_bonus_per.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_fm
        '
        Me.label_bonus_fm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_fm.Location = New System.Drawing.Point(541, 392)
        Me.label_bonus_fm.Name = "label_bonus_fm"
        Me.label_bonus_fm.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_fm.TabIndex = 48
        Me.label_bonus_fm.Text = "0"
        Me.label_bonus_fm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_bonus_soc
        '
        Me.label_bonus_soc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_bonus_soc.Location = New System.Drawing.Point(609, 392)
        Me.label_bonus_soc.Name = "label_bonus_soc"
        Me.label_bonus_soc.Size = New System.Drawing.Size(62, 64)
        Me.label_bonus_soc.TabIndex = 49
        Me.label_bonus_soc.Text = "0"
        Me.label_bonus_soc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 456)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 35)
        Me.Label21.TabIndex = 30
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'caracs_aleat
        '
        Me.caracs_aleat.Location = New System.Drawing.Point(67, 461)
        Me.caracs_aleat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.caracs_aleat.Name = "caracs_aleat"
        Me.caracs_aleat.Size = New System.Drawing.Size(614, 35)
        Me.caracs_aleat.TabIndex = 29
        Me.caracs_aleat.Text = "Caracs aléatoires"
        Me.caracs_aleat.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox28)
        Me.GroupBox9.Controls.Add(Me.bouton_nom)
        Me.GroupBox9.Controls.Add(Me.Label_nom)
        Me.GroupBox9.Controls.Add(Me.TextBox_nom)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(21, 20)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Size = New System.Drawing.Size(678, 163)
        Me.GroupBox9.TabIndex = 26
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Nom"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox_type_nom)
        Me.GroupBox28.Location = New System.Drawing.Point(9, 69)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox28.Size = New System.Drawing.Size(206, 78)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Type de Nom"
        '
        'ComboBox_type_nom
        '
        Me.ComboBox_type_nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_type_nom.FormattingEnabled = True
        Me.ComboBox_type_nom.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_type_nom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_type_nom.Name = "ComboBox_type_nom"
        Me.ComboBox_type_nom.Size = New System.Drawing.Size(180, 28)
        Me.ComboBox_type_nom.TabIndex = 2
        '
        'bouton_nom
        '
        Me.bouton_nom.Location = New System.Drawing.Point(438, 103)
        Me.bouton_nom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_nom.Name = "bouton_nom"
        Me.bouton_nom.Size = New System.Drawing.Size(153, 35)
        Me.bouton_nom.TabIndex = 4
        Me.bouton_nom.Text = "Aléatoire"
        Me.bouton_nom.UseVisualStyleBackColor = True
        '
        'Label_nom
        '
        Me.Label_nom.Location = New System.Drawing.Point(600, 105)
        Me.Label_nom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom.Name = "Label_nom"
        Me.Label_nom.Size = New System.Drawing.Size(50, 32)
        Me.Label_nom.TabIndex = 3
        Me.Label_nom.Text = "(00)"
        Me.Label_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(9, 29)
        Me.TextBox_nom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(638, 26)
        Me.TextBox_nom.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox_genre)
        Me.GroupBox8.Location = New System.Drawing.Point(224, 69)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(206, 78)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sexe"
        '
        'ComboBox_genre
        '
        Me.ComboBox_genre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_genre.FormattingEnabled = True
        Me.ComboBox_genre.Items.AddRange(New Object() {"Féminin", "Masculin"})
        Me.ComboBox_genre.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_genre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_genre.Name = "ComboBox_genre"
        Me.ComboBox_genre.Size = New System.Drawing.Size(180, 28)
        Me.ComboBox_genre.Sorted = True
        Me.ComboBox_genre.TabIndex = 3
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.bouton_age)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.TextBox_yeux)
        Me.GroupBox15.Controls.Add(Me.TextBox_cheveux)
        Me.GroupBox15.Controls.Add(Me.TextBox_peau)
        Me.GroupBox15.Controls.Add(Me.TextBox_age)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Location = New System.Drawing.Point(711, 20)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Size = New System.Drawing.Size(308, 163)
        Me.GroupBox15.TabIndex = 27
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Physique"
        '
        'bouton_age
        '
        Me.bouton_age.Location = New System.Drawing.Point(226, 20)
        Me.bouton_age.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_age.Name = "bouton_age"
        Me.bouton_age.Size = New System.Drawing.Size(66, 31)
        Me.bouton_age.TabIndex = 9
        Me.bouton_age.Text = "Aleat."
        Me.bouton_age.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(156, 28)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(39, 20)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "ans"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_yeux
        '
        Me.TextBox_yeux.Location = New System.Drawing.Point(92, 123)
        Me.TextBox_yeux.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_yeux.Name = "TextBox_yeux"
        Me.TextBox_yeux.Size = New System.Drawing.Size(124, 26)
        Me.TextBox_yeux.TabIndex = 7
        '
        'TextBox_cheveux
        '
        Me.TextBox_cheveux.Location = New System.Drawing.Point(92, 89)
        Me.TextBox_cheveux.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_cheveux.Name = "TextBox_cheveux"
        Me.TextBox_cheveux.Size = New System.Drawing.Size(124, 26)
        Me.TextBox_cheveux.TabIndex = 6
        '
        'TextBox_peau
        '
        Me.TextBox_peau.Location = New System.Drawing.Point(92, 57)
        Me.TextBox_peau.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_peau.Name = "TextBox_peau"
        Me.TextBox_peau.Size = New System.Drawing.Size(124, 26)
        Me.TextBox_peau.TabIndex = 5
        '
        'TextBox_age
        '
        Me.TextBox_age.Location = New System.Drawing.Point(92, 28)
        Me.TextBox_age.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_age.MaxLength = 3
        Me.TextBox_age.Name = "TextBox_age"
        Me.TextBox_age.Size = New System.Drawing.Size(54, 26)
        Me.TextBox_age.TabIndex = 4
        Me.TextBox_age.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(9, 128)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(49, 20)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Yeux"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(9, 95)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 20)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Cheveux"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(9, 62)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(51, 20)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Peau"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(9, 28)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 20)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Age"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'onglet_voie_origines
        '
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox42)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_klan)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_lignées_personnage)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_lignée_navigator)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_voie_origines)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_carrières)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_motivations)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_épreuves)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_appels_espace)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_héritages)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_mondes_natals)
        Me.onglet_voie_origines.Location = New System.Drawing.Point(4, 29)
        Me.onglet_voie_origines.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.onglet_voie_origines.Name = "onglet_voie_origines"
        Me.onglet_voie_origines.Size = New System.Drawing.Size(2070, 1216)
        Me.onglet_voie_origines.TabIndex = 1
        Me.onglet_voie_origines.Text = "Voie des Origines"
        Me.onglet_voie_origines.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.textbox_detail_voie_origine)
        Me.GroupBox42.Location = New System.Drawing.Point(688, 785)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(1132, 320)
        Me.GroupBox42.TabIndex = 26
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Détail"
        '
        'textbox_detail_voie_origine
        '
        Me.textbox_detail_voie_origine.Location = New System.Drawing.Point(9, 25)
        Me.textbox_detail_voie_origine.Multiline = True
        Me.textbox_detail_voie_origine.Name = "textbox_detail_voie_origine"
        Me.textbox_detail_voie_origine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textbox_detail_voie_origine.Size = New System.Drawing.Size(1117, 289)
        Me.textbox_detail_voie_origine.TabIndex = 0
        '
        'GroupBox_klan
        '
        Me.GroupBox_klan.Controls.Add(Me.Label_klan)
        Me.GroupBox_klan.Location = New System.Drawing.Point(24, 882)
        Me.GroupBox_klan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_klan.Name = "GroupBox_klan"
        Me.GroupBox_klan.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_klan.Size = New System.Drawing.Size(326, 88)
        Me.GroupBox_klan.TabIndex = 25
        Me.GroupBox_klan.TabStop = False
        Me.GroupBox_klan.Text = "Klan Ork"
        Me.GroupBox_klan.Visible = False
        '
        'Label_klan
        '
        Me.Label_klan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_klan.Location = New System.Drawing.Point(9, 29)
        Me.Label_klan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_klan.Name = "Label_klan"
        Me.Label_klan.Size = New System.Drawing.Size(227, 36)
        Me.Label_klan.TabIndex = 0
        Me.Label_klan.Text = "klan"
        Me.Label_klan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_lignées_personnage
        '
        Me.GroupBox_lignées_personnage.Controls.Add(Me.bouton_valide_lignée_perso)
        Me.GroupBox_lignées_personnage.Controls.Add(Me.ComboBox_lignée_perso)
        Me.GroupBox_lignées_personnage.Controls.Add(Me.bouton_aleat_lignée_perso)
        Me.GroupBox_lignées_personnage.Controls.Add(Me.Label_lignée_perso)
        Me.GroupBox_lignées_personnage.Location = New System.Drawing.Point(24, 688)
        Me.GroupBox_lignées_personnage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_lignées_personnage.Name = "GroupBox_lignées_personnage"
        Me.GroupBox_lignées_personnage.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_lignées_personnage.Size = New System.Drawing.Size(656, 88)
        Me.GroupBox_lignées_personnage.TabIndex = 19
        Me.GroupBox_lignées_personnage.TabStop = False
        Me.GroupBox_lignées_personnage.Text = "Lignée de Personnage"
        '
        'bouton_valide_lignée_perso
        '
        Me.bouton_valide_lignée_perso.Enabled = False
        Me.bouton_valide_lignée_perso.Location = New System.Drawing.Point(420, 29)
        Me.bouton_valide_lignée_perso.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_valide_lignée_perso.Name = "bouton_valide_lignée_perso"
        Me.bouton_valide_lignée_perso.Size = New System.Drawing.Size(72, 32)
        Me.bouton_valide_lignée_perso.TabIndex = 16
        Me.bouton_valide_lignée_perso.Text = "Valider"
        Me.bouton_valide_lignée_perso.UseVisualStyleBackColor = True
        '
        'ComboBox_lignée_perso
        '
        Me.ComboBox_lignée_perso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_lignée_perso.Enabled = False
        Me.ComboBox_lignée_perso.FormattingEnabled = True
        Me.ComboBox_lignée_perso.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_lignée_perso.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_lignée_perso.Name = "ComboBox_lignée_perso"
        Me.ComboBox_lignée_perso.Size = New System.Drawing.Size(400, 28)
        Me.ComboBox_lignée_perso.TabIndex = 12
        '
        'bouton_aleat_lignée_perso
        '
        Me.bouton_aleat_lignée_perso.Enabled = False
        Me.bouton_aleat_lignée_perso.Location = New System.Drawing.Point(566, 29)
        Me.bouton_aleat_lignée_perso.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_aleat_lignée_perso.Name = "bouton_aleat_lignée_perso"
        Me.bouton_aleat_lignée_perso.Size = New System.Drawing.Size(72, 32)
        Me.bouton_aleat_lignée_perso.TabIndex = 14
        Me.bouton_aleat_lignée_perso.Text = "Aleat."
        Me.bouton_aleat_lignée_perso.UseVisualStyleBackColor = True
        '
        'Label_lignée_perso
        '
        Me.Label_lignée_perso.Location = New System.Drawing.Point(501, 29)
        Me.Label_lignée_perso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_perso.Name = "Label_lignée_perso"
        Me.Label_lignée_perso.Size = New System.Drawing.Size(56, 32)
        Me.Label_lignée_perso.TabIndex = 13
        Me.Label_lignée_perso.Text = "(00)"
        Me.Label_lignée_perso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_lignée_navigator
        '
        Me.GroupBox_lignée_navigator.Controls.Add(Me.bouton_valide_lignée_navigator)
        Me.GroupBox_lignée_navigator.Controls.Add(Me.ComboBox_lignée_navigator)
        Me.GroupBox_lignée_navigator.Controls.Add(Me.bouton_aleat_lignée_navigator)
        Me.GroupBox_lignée_navigator.Controls.Add(Me.Label_lignée_navigator)
        Me.GroupBox_lignée_navigator.Location = New System.Drawing.Point(24, 785)
        Me.GroupBox_lignée_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_lignée_navigator.Name = "GroupBox_lignée_navigator"
        Me.GroupBox_lignée_navigator.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_lignée_navigator.Size = New System.Drawing.Size(656, 88)
        Me.GroupBox_lignée_navigator.TabIndex = 18
        Me.GroupBox_lignée_navigator.TabStop = False
        Me.GroupBox_lignée_navigator.Text = "Lignée de Navigator"
        Me.GroupBox_lignée_navigator.Visible = False
        '
        'bouton_valide_lignée_navigator
        '
        Me.bouton_valide_lignée_navigator.Enabled = False
        Me.bouton_valide_lignée_navigator.Location = New System.Drawing.Point(420, 29)
        Me.bouton_valide_lignée_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_valide_lignée_navigator.Name = "bouton_valide_lignée_navigator"
        Me.bouton_valide_lignée_navigator.Size = New System.Drawing.Size(72, 32)
        Me.bouton_valide_lignée_navigator.TabIndex = 16
        Me.bouton_valide_lignée_navigator.Text = "Valider"
        Me.bouton_valide_lignée_navigator.UseVisualStyleBackColor = True
        '
        'ComboBox_lignée_navigator
        '
        Me.ComboBox_lignée_navigator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_lignée_navigator.FormattingEnabled = True
        Me.ComboBox_lignée_navigator.Location = New System.Drawing.Point(9, 29)
        Me.ComboBox_lignée_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_lignée_navigator.Name = "ComboBox_lignée_navigator"
        Me.ComboBox_lignée_navigator.Size = New System.Drawing.Size(400, 28)
        Me.ComboBox_lignée_navigator.TabIndex = 12
        '
        'bouton_aleat_lignée_navigator
        '
        Me.bouton_aleat_lignée_navigator.Location = New System.Drawing.Point(566, 29)
        Me.bouton_aleat_lignée_navigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bouton_aleat_lignée_navigator.Name = "bouton_aleat_lignée_navigator"
        Me.bouton_aleat_lignée_navigator.Size = New System.Drawing.Size(72, 32)
        Me.bouton_aleat_lignée_navigator.TabIndex = 14
        Me.bouton_aleat_lignée_navigator.Text = "Aleat."
        Me.bouton_aleat_lignée_navigator.UseVisualStyleBackColor = True
        '
        'Label_lignée_navigator
        '
        Me.Label_lignée_navigator.Location = New System.Drawing.Point(501, 29)
        Me.Label_lignée_navigator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_navigator.Name = "Label_lignée_navigator"
        Me.Label_lignée_navigator.Size = New System.Drawing.Size(56, 32)
        Me.Label_lignée_navigator.TabIndex = 13
        Me.Label_lignée_navigator.Text = "(00)"
        Me.Label_lignée_navigator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_voie_origines
        '
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_histoire_longue)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_sang_sorcier)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_opulence)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_disgrace)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_maudit_nom)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_lignée_fiere_tradition)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_libre_marchand)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_navigator)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_astropathe)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_sénéchal)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_missionnaire)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_explorator)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_maître_du_vide)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label_archimilitant)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_criminel_croisade)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_souffle_guerre_tenebres)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_elu_destinee_nouveaux_horizons)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_devot_nouveaux_horizons)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_lie_devoir_chasseur)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_felon_croisade)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_fortune_excitation)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_peur)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_prestige_excitation)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_fierte_connaissance)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_renommee_devotion)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_vengeance_connaissance)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_appel_espace_impur_chasseur)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_motivation_tenacite_devotion)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_mortelle_vendetta_tenebres)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_sombre_odyssee_mondes_perdus)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_naufrage_produit_education)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_cataclysme_mondes_perdus)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_indigent_survivant_bordure)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_privilegie_service_trone)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_puits_science_survivant_bordure)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_fils_credo_service_trone)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_mercenaire_origine_surnaturelle)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_heritage_vaurien_origine_surnaturelle)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_monde_mortel_cours_colonisation)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_noblesse_enfant_dynastique)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_monde_imperial_monde_penal)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_monde_ruche_flotte)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_monde_forge_monde_forteresse)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_monde_natal_hors_monde_castellien)
        Me.GroupBox_voie_origines.Controls.Add(Me.label_epreuve_enrole_force_produit_education)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label162)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label161)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label160)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label159)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label158)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label157)
        Me.GroupBox_voie_origines.Controls.Add(Me.Label50)
        Me.GroupBox_voie_origines.Location = New System.Drawing.Point(688, 23)
        Me.GroupBox_voie_origines.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_voie_origines.Name = "GroupBox_voie_origines"
        Me.GroupBox_voie_origines.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox_voie_origines.Size = New System.Drawing.Size(1132, 753)
        Me.GroupBox_voie_origines.TabIndex = 19
        Me.GroupBox_voie_origines.TabStop = False
        Me.GroupBox_voie_origines.Text = "Voie des Origines"
        '
        'Label_lignée_histoire_longue
        '
        Me.Label_lignée_histoire_longue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_histoire_longue.Image = My.Resources.Resources.lignee_histoire_longue_glorieuse
        Me.Label_lignée_histoire_longue.Location = New System.Drawing.Point(130, 665)
        Me.Label_lignée_histoire_longue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_histoire_longue.Name = "Label_lignée_histoire_longue"
        Me.Label_lignée_histoire_longue.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_histoire_longue.TabIndex = 51
        Me.Label_lignée_histoire_longue.Tag = "lignée;une histoire longue et glorieuse"
        '
        'Label_lignée_sang_sorcier
        '
        Me.Label_lignée_sang_sorcier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_sang_sorcier.Image = My.Resources.Resources.lignee_sang_sorcier
        Me.Label_lignée_sang_sorcier.Location = New System.Drawing.Point(843, 665)
        Me.Label_lignée_sang_sorcier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_sang_sorcier.Name = "Label_lignée_sang_sorcier"
        Me.Label_lignée_sang_sorcier.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_sang_sorcier.TabIndex = 50
        Me.Label_lignée_sang_sorcier.Tag = "lignée;sang de sorcier"
        '
        'Label_lignée_opulence
        '
        Me.Label_lignée_opulence.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_opulence.Image = My.Resources.Resources.lignee_opulence
        Me.Label_lignée_opulence.Location = New System.Drawing.Point(700, 665)
        Me.Label_lignée_opulence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_opulence.Name = "Label_lignée_opulence"
        Me.Label_lignée_opulence.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_opulence.TabIndex = 49
        Me.Label_lignée_opulence.Tag = "lignée;opulence"
        '
        'Label_lignée_disgrace
        '
        Me.Label_lignée_disgrace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_disgrace.Image = My.Resources.Resources.lignee_disgrace
        Me.Label_lignée_disgrace.Location = New System.Drawing.Point(558, 665)
        Me.Label_lignée_disgrace.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_disgrace.Name = "Label_lignée_disgrace"
        Me.Label_lignée_disgrace.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_disgrace.TabIndex = 48
        Me.Label_lignée_disgrace.Tag = "lignée;disgrâce"
        '
        'Label_lignée_maudit_nom
        '
        Me.Label_lignée_maudit_nom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_maudit_nom.Image = My.Resources.Resources.lignee_maudit_nom
        Me.Label_lignée_maudit_nom.Location = New System.Drawing.Point(416, 665)
        Me.Label_lignée_maudit_nom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_maudit_nom.Name = "Label_lignée_maudit_nom"
        Me.Label_lignée_maudit_nom.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_maudit_nom.TabIndex = 47
        Me.Label_lignée_maudit_nom.Tag = "lignée;maudit soit son nom"
        '
        'Label_lignée_fiere_tradition
        '
        Me.Label_lignée_fiere_tradition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_lignée_fiere_tradition.Image = My.Resources.Resources.lignee_fiere_tradition
        Me.Label_lignée_fiere_tradition.Location = New System.Drawing.Point(273, 665)
        Me.Label_lignée_fiere_tradition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_lignée_fiere_tradition.Name = "Label_lignée_fiere_tradition"
        Me.Label_lignée_fiere_tradition.Size = New System.Drawing.Size(126, 76)
        Me.Label_lignée_fiere_tradition.TabIndex = 46
        Me.Label_lignée_fiere_tradition.Tag = "lignée;une fière tradition"
        '
        'Label_libre_marchand
        '
        Me.Label_libre_marchand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_libre_marchand.Image = My.Resources.Resources.carriere_libre_marchand
        Me.Label_libre_marchand.Location = New System.Drawing.Point(981, 34)
        Me.Label_libre_marchand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_libre_marchand.Name = "Label_libre_marchand"
        Me.Label_libre_marchand.Size = New System.Drawing.Size(112, 76)
        Me.Label_libre_marchand.TabIndex = 45
        Me.Label_libre_marchand.Tag = "carrière;libre-marchand"
        '
        'Label_navigator
        '
        Me.Label_navigator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_navigator.Image = My.Resources.Resources.carriere_navigator
        Me.Label_navigator.Location = New System.Drawing.Point(738, 34)
        Me.Label_navigator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_navigator.Name = "Label_navigator"
        Me.Label_navigator.Size = New System.Drawing.Size(112, 76)
        Me.Label_navigator.TabIndex = 44
        Me.Label_navigator.Tag = "carrière;navigator"
        '
        'Label_astropathe
        '
        Me.Label_astropathe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_astropathe.Image = My.Resources.Resources.carriere_astropathe
        Me.Label_astropathe.Location = New System.Drawing.Point(130, 34)
        Me.Label_astropathe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_astropathe.Name = "Label_astropathe"
        Me.Label_astropathe.Size = New System.Drawing.Size(112, 76)
        Me.Label_astropathe.TabIndex = 43
        Me.Label_astropathe.Tag = "carrière;astropathe émérite"
        '
        'Label_sénéchal
        '
        Me.Label_sénéchal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_sénéchal.Image = My.Resources.Resources.carriere_sénéchal
        Me.Label_sénéchal.Location = New System.Drawing.Point(860, 34)
        Me.Label_sénéchal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_sénéchal.Name = "Label_sénéchal"
        Me.Label_sénéchal.Size = New System.Drawing.Size(112, 76)
        Me.Label_sénéchal.TabIndex = 42
        Me.Label_sénéchal.Tag = "carrière;sénéchal"
        '
        'Label_missionnaire
        '
        Me.Label_missionnaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_missionnaire.Image = My.Resources.Resources.carriere_missionnaire
        Me.Label_missionnaire.Location = New System.Drawing.Point(616, 34)
        Me.Label_missionnaire.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_missionnaire.Name = "Label_missionnaire"
        Me.Label_missionnaire.Size = New System.Drawing.Size(112, 76)
        Me.Label_missionnaire.TabIndex = 41
        Me.Label_missionnaire.Tag = "carrière;missionnaire"
        '
        'Label_explorator
        '
        Me.Label_explorator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_explorator.Image = My.Resources.Resources.carriere_explorator
        Me.Label_explorator.Location = New System.Drawing.Point(495, 34)
        Me.Label_explorator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_explorator.Name = "Label_explorator"
        Me.Label_explorator.Size = New System.Drawing.Size(112, 76)
        Me.Label_explorator.TabIndex = 40
        Me.Label_explorator.Tag = "carrière;explorator"
        '
        'Label_maître_du_vide
        '
        Me.Label_maître_du_vide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_maître_du_vide.Image = My.Resources.Resources.carriere_maitre_vide
        Me.Label_maître_du_vide.Location = New System.Drawing.Point(374, 34)
        Me.Label_maître_du_vide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_maître_du_vide.Name = "Label_maître_du_vide"
        Me.Label_maître_du_vide.Size = New System.Drawing.Size(112, 76)
        Me.Label_maître_du_vide.TabIndex = 39
        Me.Label_maître_du_vide.Tag = "carrière;maître du vide"
        '
        'Label_archimilitant
        '
        Me.Label_archimilitant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_archimilitant.Image = My.Resources.Resources.carriere_archimilitant
        Me.Label_archimilitant.Location = New System.Drawing.Point(252, 34)
        Me.Label_archimilitant.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_archimilitant.Name = "Label_archimilitant"
        Me.Label_archimilitant.Size = New System.Drawing.Size(112, 76)
        Me.Label_archimilitant.TabIndex = 38
        Me.Label_archimilitant.Tag = "carrière;archimilitant"
        '
        'label_appel_espace_criminel_croisade
        '
        Me.label_appel_espace_criminel_croisade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_appel_espace_criminel_croisade.Image = My.Resources.Resources.appel_espace_criminel_ou_croisade
        Me.label_appel_espace_criminel_croisade.Location = New System.Drawing.Point(255, 342)
        Me.label_appel_espace_criminel_croisade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_appel_espace_criminel_croisade.Name = "label_appel_espace_criminel_croisade"
        Me.label_appel_espace_criminel_croisade.Size = New System.Drawing.Size(108, 91)
        Me.label_appel_espace_criminel_croisade.TabIndex = 37
        Me.label_appel_espace_criminel_croisade.Tag = "appel espace;criminel;croisade"
        '
        'label_epreuve_souffle_guerre_tenebres
        '
        Me.label_epreuve_souffle_guerre_tenebres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_epreuve_souffle_guerre_tenebres.Image = My.Resources.Resources.epreuves_souffle_guerre_ou_tenebres
        Me.label_epreuve_souffle_guerre_tenebres.Location = New System.Drawing.Point(130, 449)
        Me.label_epreuve_souffle_guerre_tenebres.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_epreuve_souffle_guerre_tenebres.Name = "label_epreuve_souffle_guerre_tenebres"
        Me.label_epreuve_souffle_guerre_tenebres.Size = New System.Drawing.Size(108, 91)
        Me.label_epreuve_souffle_guerre_tenebres.TabIndex = 36
        Me.label_epreuve_souffle_guerre_tenebres.Tag = "épreuve;le souffle de la guerre;ténèbres"
        '
        'label_appel_espace_elu_destinee_nouveaux_horizons
        '
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Image = My.Resources.Resources.appel_espace_elu_destinee_ou_nouveaux_horizons
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Location = New System.Drawing.Point(753, 342)
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Name = "label_appel_espace_elu_destinee_nouveaux_horizons"
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Size = New System.Drawing.Size(108, 91)
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.TabIndex = 35
        Me.label_appel_espace_elu_destinee_nouveaux_horizons.Tag = "appel espace;élu de la destinée;nouveaux horizons"
        '
        'label_appel_espace_devot_nouveaux_horizons
        '
        Me.label_appel_espace_devot_nouveaux_horizons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_appel_espace_devot_nouveaux_horizons.Image = My.Resources.Resources.appel_espace_devot_ou_nouveaux_horizons
        Me.label_appel_espace_devot_nouveaux_horizons.Location = New System.Drawing.Point(628, 342)
        Me.label_appel_espace_devot_nouveaux_horizons.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_appel_espace_devot_nouveaux_horizons.Name = "label_appel_espace_devot_nouveaux_horizons"
        Me.label_appel_espace_devot_nouveaux_horizons.Size = New System.Drawing.Size(108, 91)
        Me.label_appel_espace_devot_nouveaux_horizons.TabIndex = 34
        Me.label_appel_espace_devot_nouveaux_horizons.Tag = "appel espace;dévot;nouveaux horizons"
        '
        'label_appel_espace_lie_devoir_chasseur
        '
        Me.label_appel_espace_lie_devoir_chasseur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_appel_espace_lie_devoir_chasseur.Image = My.Resources.Resources.appel_espace_lie_devoir_ou_chasseur
        Me.label_appel_espace_lie_devoir_chasseur.Location = New System.Drawing.Point(504, 342)
        Me.label_appel_espace_lie_devoir_chasseur.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_appel_espace_lie_devoir_chasseur.Name = "label_appel_espace_lie_devoir_chasseur"
        Me.label_appel_espace_lie_devoir_chasseur.Size = New System.Drawing.Size(108, 91)
        Me.label_appel_espace_lie_devoir_chasseur.TabIndex = 33
        Me.label_appel_espace_lie_devoir_chasseur.Tag = "appel espace;lié par le devoir;chasseur"
        '
        'label_appel_espace_felon_croisade
        '
        Me.label_appel_espace_felon_croisade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_appel_espace_felon_croisade.Image = My.Resources.Resources.appel_espace_felon_ou_croisade
        Me.label_appel_espace_felon_croisade.Location = New System.Drawing.Point(380, 342)
        Me.label_appel_espace_felon_croisade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_appel_espace_felon_croisade.Name = "label_appel_espace_felon_croisade"
        Me.label_appel_espace_felon_croisade.Size = New System.Drawing.Size(108, 91)
        Me.label_appel_espace_felon_croisade.TabIndex = 32
        Me.label_appel_espace_felon_croisade.Tag = "appel espace;félon;croisade"
        '
        'label_motivation_fortune_excitation
        '
        Me.label_motivation_fortune_excitation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_fortune_excitation.Image = My.Resources.Resources.motivations_fortune_ou_excitation
        Me.label_motivation_fortune_excitation.Location = New System.Drawing.Point(255, 557)
        Me.label_motivation_fortune_excitation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_motivation_fortune_excitation.Name = "label_motivation_fortune_excitation"
        Me.label_motivation_fortune_excitation.Size = New System.Drawing.Size(108, 91)
        Me.label_motivation_fortune_excitation.TabIndex = 31
        Me.label_motivation_fortune_excitation.Tag = "motivation;fortune;excitation"
        '
        'label_motivation_peur
        '
        Me.label_motivation_peur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_peur.Image = My.Resources.Resources.motivations_peur
        Me.label_motivation_peur.Location = New System.Drawing.Point(878, 557)
        Me.label_motivation_peur.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_motivation_peur.Name = "label_motivation_peur"
        Me.label_motivation_peur.Size = New System.Drawing.Size(108, 91)
        Me.label_motivation_peur.TabIndex = 30
        Me.label_motivation_peur.Tag = "motivation;peur"
        '
        'label_motivation_prestige_excitation
        '
        Me.label_motivation_prestige_excitation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_prestige_excitation.Image = My.Resources.Resources.motivations_prestige_ou_excitation
        Me.label_motivation_prestige_excitation.Location = New System.Drawing.Point(753, 557)
        Me.label_motivation_prestige_excitation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_motivation_prestige_excitation.Name = "label_motivation_prestige_excitation"
        Me.label_motivation_prestige_excitation.Size = New System.Drawing.Size(108, 91)
        Me.label_motivation_prestige_excitation.TabIndex = 29
        Me.label_motivation_prestige_excitation.Tag = "motivation;prestige;excitation"
        '
        'label_motivation_fierte_connaissance
        '
        Me.label_motivation_fierte_connaissance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_fierte_connaissance.Image = My.Resources.Resources.motivations_fierte_ou_connaissance
        Me.label_motivation_fierte_connaissance.Location = New System.Drawing.Point(628, 557)
        Me.label_motivation_fierte_connaissance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_motivation_fierte_connaissance.Name = "label_motivation_fierte_connaissance"
        Me.label_motivation_fierte_connaissance.Size = New System.Drawing.Size(108, 91)
        Me.label_motivation_fierte_connaissance.TabIndex = 28
        Me.label_motivation_fierte_connaissance.Tag = "motivation;fierté;connaissance"
        '
        'label_motivation_renommee_devotion
        '
        Me.label_motivation_renommee_devotion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_renommee_devotion.Image = My.Resources.Resources.motivations_renommee_ou_devotion
        Me.label_motivation_renommee_devotion.Location = New System.Drawing.Point(504, 557)
        Me.label_motivation_renommee_devotion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label_motivation_renommee_devotion.Name = "label_motivation_renommee_devotion"
        Me.label_motivation_renommee_devotion.Size = New System.Drawing.Size(108, 91)
        Me.label_motivation_renommee_devotion.TabIndex = 27
        Me.label_motivation_renommee_devotion.Tag = "motivation;renommée;dévotion"
        '
        'label_motivation_vengeance_connaissance
        '
        Me.label_motivation_vengeance_connaissance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_motivation_vengeance_connaissance.Image = My.Resources.Resources.motivations_vengeance_ou_connaissance
        Me.label_motivation_vengeance_connaissance.Location = New System.Drawing.Point(380, 557)
    End Sub
End Class
