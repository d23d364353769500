Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox_per3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_per3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per3.Name = "CheckBox_per3"
        Me.CheckBox_per3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per3.TabIndex = 4
        Me.CheckBox_per3.Text = "CheckBox3"
        Me.CheckBox_per3.UseVisualStyleBackColor = True
        '
        'CheckBox_per4
        '
        Me.CheckBox_per4.AutoCheck = False
        Me.CheckBox_per4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_per4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per4.Name = "CheckBox_per4"
        Me.CheckBox_per4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per4.TabIndex = 5
        Me.CheckBox_per4.Text = "CheckBox4"
        Me.CheckBox_per4.UseVisualStyleBackColor = True
        '
        'CheckBox_per5
        '
        Me.CheckBox_per5.AutoCheck = False
        Me.CheckBox_per5.Enabled = False
        Me.CheckBox_per5.Location = New System.Drawing.Point(3, 39)
        Me.CheckBox_per5.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per5.Name = "CheckBox_per5"
        Me.CheckBox_per5.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per5.TabIndex = 6
        Me.CheckBox_per5.Text = "CheckBox3"
        Me.CheckBox_per5.UseVisualStyleBackColor = True
        Me.CheckBox_per5.Visible = False
        '
        'CheckBox_per6
        '
        Me.CheckBox_per6.AutoCheck = False
        Me.CheckBox_per6.Enabled = False
        Me.CheckBox_per6.Location = New System.Drawing.Point(22, 39)
        Me.CheckBox_per6.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_per6.Name = "CheckBox_per6"
        Me.CheckBox_per6.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_per6.TabIndex = 7
        Me.CheckBox_per6.Text = "CheckBox4"
        Me.CheckBox_per6.UseVisualStyleBackColor = True
        Me.CheckBox_per6.Visible = False
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm1)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm2)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm3)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm4)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm5)
        Me.FlowLayoutPanel9.Controls.Add(Me.CheckBox_fm6)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(366, 210)
        Me.FlowLayoutPanel9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(42, 63)
        Me.FlowLayoutPanel9.TabIndex = 11
        '
        'CheckBox_fm1
        '
        Me.CheckBox_fm1.AutoCheck = False
        Me.CheckBox_fm1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_fm1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm1.Name = "CheckBox_fm1"
        Me.CheckBox_fm1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm1.TabIndex = 2
        Me.CheckBox_fm1.Text = "CheckBox1"
        Me.CheckBox_fm1.UseVisualStyleBackColor = True
        '
        'CheckBox_fm2
        '
        Me.CheckBox_fm2.AutoCheck = False
        Me.CheckBox_fm2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_fm2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm2.Name = "CheckBox_fm2"
        Me.CheckBox_fm2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm2.TabIndex = 3
        Me.CheckBox_fm2.Text = "CheckBox2"
        Me.CheckBox_fm2.UseVisualStyleBackColor = True
        '
        'CheckBox_fm3
        '
        Me.CheckBox_fm3.AutoCheck = False
        Me.CheckBox_fm3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_fm3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm3.Name = "CheckBox_fm3"
        Me.CheckBox_fm3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm3.TabIndex = 4
        Me.CheckBox_fm3.Text = "CheckBox3"
        Me.CheckBox_fm3.UseVisualStyleBackColor = True
        '
        'CheckBox_fm4
        '
        Me.CheckBox_fm4.AutoCheck = False
        Me.CheckBox_fm4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_fm4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm4.Name = "CheckBox_fm4"
        Me.CheckBox_fm4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm4.TabIndex = 5
        Me.CheckBox_fm4.Text = "CheckBox4"
        Me.CheckBox_fm4.UseVisualStyleBackColor = True
        '
        'CheckBox_fm5
        '
        Me.CheckBox_fm5.AutoCheck = False
        Me.CheckBox_fm5.Enabled = False
        Me.CheckBox_fm5.Location = New System.Drawing.Point(3, 39)
        Me.CheckBox_fm5.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm5.Name = "CheckBox_fm5"
        Me.CheckBox_fm5.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm5.TabIndex = 6
        Me.CheckBox_fm5.Text = "CheckBox3"
        Me.CheckBox_fm5.UseVisualStyleBackColor = True
        Me.CheckBox_fm5.Visible = False
        '
        'CheckBox_fm6
        '
        Me.CheckBox_fm6.AutoCheck = False
        Me.CheckBox_fm6.Enabled = False
        Me.CheckBox_fm6.Location = New System.Drawing.Point(22, 39)
        Me.CheckBox_fm6.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_fm6.Name = "CheckBox_fm6"
        Me.CheckBox_fm6.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_fm6.TabIndex = 7
        Me.CheckBox_fm6.Text = "CheckBox4"
        Me.CheckBox_fm6.UseVisualStyleBackColor = True
        Me.CheckBox_fm6.Visible = False
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc1)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc2)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc3)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc4)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc5)
        Me.FlowLayoutPanel10.Controls.Add(Me.CheckBox_soc6)
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(412, 210)
        Me.FlowLayoutPanel10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(42, 63)
        Me.FlowLayoutPanel10.TabIndex = 11
        '
        'CheckBox_soc1
        '
        Me.CheckBox_soc1.AutoCheck = False
        Me.CheckBox_soc1.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox_soc1.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc1.Name = "CheckBox_soc1"
        Me.CheckBox_soc1.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc1.TabIndex = 3
        Me.CheckBox_soc1.Text = "CheckBox2"
        Me.CheckBox_soc1.UseVisualStyleBackColor = True
        '
        'CheckBox_soc2
        '
        Me.CheckBox_soc2.AutoCheck = False
        Me.CheckBox_soc2.Location = New System.Drawing.Point(22, 1)
        Me.CheckBox_soc2.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc2.Name = "CheckBox_soc2"
        Me.CheckBox_soc2.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc2.TabIndex = 2
        Me.CheckBox_soc2.Text = "CheckBox1"
        Me.CheckBox_soc2.UseVisualStyleBackColor = True
        '
        'CheckBox_soc3
        '
        Me.CheckBox_soc3.AutoCheck = False
        Me.CheckBox_soc3.Location = New System.Drawing.Point(3, 20)
        Me.CheckBox_soc3.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc3.Name = "CheckBox_soc3"
        Me.CheckBox_soc3.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc3.TabIndex = 4
        Me.CheckBox_soc3.Text = "CheckBox3"
        Me.CheckBox_soc3.UseVisualStyleBackColor = True
        '
        'CheckBox_soc4
        '
        Me.CheckBox_soc4.AutoCheck = False
        Me.CheckBox_soc4.Location = New System.Drawing.Point(22, 20)
        Me.CheckBox_soc4.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc4.Name = "CheckBox_soc4"
        Me.CheckBox_soc4.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc4.TabIndex = 5
        Me.CheckBox_soc4.Text = "CheckBox4"
        Me.CheckBox_soc4.UseVisualStyleBackColor = True
        '
        'CheckBox_soc5
        '
        Me.CheckBox_soc5.AutoCheck = False
        Me.CheckBox_soc5.Enabled = False
        Me.CheckBox_soc5.Location = New System.Drawing.Point(3, 39)
        Me.CheckBox_soc5.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc5.Name = "CheckBox_soc5"
        Me.CheckBox_soc5.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc5.TabIndex = 6
        Me.CheckBox_soc5.Text = "CheckBox3"
        Me.CheckBox_soc5.UseVisualStyleBackColor = True
        Me.CheckBox_soc5.Visible = False
        '
        'CheckBox_soc6
        '
        Me.CheckBox_soc6.AutoCheck = False
        Me.CheckBox_soc6.Enabled = False
        Me.CheckBox_soc6.Location = New System.Drawing.Point(22, 39)
        Me.CheckBox_soc6.Margin = New System.Windows.Forms.Padding(3, 1, 2, 0)
        Me.CheckBox_soc6.Name = "CheckBox_soc6"
        Me.CheckBox_soc6.Size = New System.Drawing.Size(14, 18)
        Me.CheckBox_soc6.TabIndex = 7
        Me.CheckBox_soc6.Text = "CheckBox4"
        Me.CheckBox_soc6.UseVisualStyleBackColor = True
        Me.CheckBox_soc6.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 273)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 23)
        Me.Label21.TabIndex = 30
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'caracs_aleat
        '
        Me.caracs_aleat.Location = New System.Drawing.Point(45, 276)
        Me.caracs_aleat.Name = "caracs_aleat"
        Me.caracs_aleat.Size = New System.Drawing.Size(409, 23)
        Me.caracs_aleat.TabIndex = 29
        Me.caracs_aleat.Text = "Caracs aléatoires"
        Me.caracs_aleat.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.bouton_particularité)
        Me.GroupBox17.Controls.Add(Me.ComboBox_particularité)
        Me.GroupBox17.Location = New System.Drawing.Point(544, 13)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(344, 64)
        Me.GroupBox17.TabIndex = 28
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Particularité Physique"
        '
        'bouton_particularité
        '
        Me.bouton_particularité.Location = New System.Drawing.Point(292, 26)
        Me.bouton_particularité.Name = "bouton_particularité"
        Me.bouton_particularité.Size = New System.Drawing.Size(46, 20)
        Me.bouton_particularité.TabIndex = 1
        Me.bouton_particularité.Text = "Aleat."
        Me.bouton_particularité.UseVisualStyleBackColor = True
        '
        'ComboBox_particularité
        '
        Me.ComboBox_particularité.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_particularité.FormattingEnabled = True
        Me.ComboBox_particularité.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_particularité.Name = "ComboBox_particularité"
        Me.ComboBox_particularité.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox_particularité.TabIndex = 0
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
        Me.GroupBox15.Location = New System.Drawing.Point(333, 13)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(205, 106)
        Me.GroupBox15.TabIndex = 27
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Physique"
        '
        'bouton_age
        '
        Me.bouton_age.Location = New System.Drawing.Point(151, 13)
        Me.bouton_age.Name = "bouton_age"
        Me.bouton_age.Size = New System.Drawing.Size(44, 20)
        Me.bouton_age.TabIndex = 9
        Me.bouton_age.Text = "Aleat."
        Me.bouton_age.UseVisualStyleBackColor = True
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
        'onglet_voie_origines
        '
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_klan)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_lignées_personnage)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_lignée_navigator)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox29)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_voie_origines)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_carrière)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_motivations)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_épreuves)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_appel_espace)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_héritage)
        Me.onglet_voie_origines.Controls.Add(Me.GroupBox_monde_natal)
        Me.onglet_voie_origines.Location = New System.Drawing.Point(4, 22)
        Me.onglet_voie_origines.Name = "onglet_voie_origines"
        Me.onglet_voie_origines.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_voie_origines.TabIndex = 1
        Me.onglet_voie_origines.Text = "Voie des Origines"
        Me.onglet_voie_origines.UseVisualStyleBackColor = True
        '
        'GroupBox_klan
        '
        Me.GroupBox_klan.Controls.Add(Me.Label_klan)
        Me.GroupBox_klan.Location = New System.Drawing.Point(902, 15)
        Me.GroupBox_klan.Name = "GroupBox_klan"
        Me.GroupBox_klan.Size = New System.Drawing.Size(217, 57)
        Me.GroupBox_klan.TabIndex = 25
        Me.GroupBox_klan.TabStop = False
        Me.GroupBox_klan.Text = "Klan"
        Me.GroupBox_klan.Visible = False
        '
        'Label_klan
        '
        Me.Label_klan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_klan.Location = New System.Drawing.Point(6, 19)
        Me.Label_klan.Name = "Label_klan"
        Me.Label_klan.Size = New System.Drawing.Size(152, 24)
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
        Me.GroupBox_lignées_personnage.Location = New System.Drawing.Point(459, 15)
        Me.GroupBox_lignées_personnage.Name = "GroupBox_lignées_personnage"
        Me.GroupBox_lignées_personnage.Size = New System.Drawing.Size(437, 57)
        Me.GroupBox_lignées_personnage.TabIndex = 19
        Me.GroupBox_lignées_personnage.TabStop = False
        Me.GroupBox_lignées_personnage.Text = "Lignée de Personnage"
        '
        'bouton_valide_lignée_perso
        '
        Me.bouton_valide_lignée_perso.Enabled = False
        Me.bouton_valide_lignée_perso.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_lignée_perso.Name = "bouton_valide_lignée_perso"
        Me.bouton_valide_lignée_perso.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_lignée_perso.TabIndex = 16
        Me.bouton_valide_lignée_perso.Text = "Valider"
        Me.bouton_valide_lignée_perso.UseVisualStyleBackColor = True
        '
        'ComboBox_lignée_perso
        '
        Me.ComboBox_lignée_perso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_lignée_perso.Enabled = False
        Me.ComboBox_lignée_perso.FormattingEnabled = True
        Me.ComboBox_lignée_perso.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_lignée_perso.Name = "ComboBox_lignée_perso"
        Me.ComboBox_lignée_perso.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_lignée_perso.TabIndex = 12
        '
        'bouton_aleat_lignée_perso
        '
        Me.bouton_aleat_lignée_perso.Enabled = False
        Me.bouton_aleat_lignée_perso.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_lignée_perso.Name = "bouton_aleat_lignée_perso"
        Me.bouton_aleat_lignée_perso.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_lignée_perso.TabIndex = 14
        Me.bouton_aleat_lignée_perso.Text = "Aleat."
        Me.bouton_aleat_lignée_perso.UseVisualStyleBackColor = True
        '
        'Label_lignée_perso
        '
        Me.Label_lignée_perso.Location = New System.Drawing.Point(334, 19)
        Me.Label_lignée_perso.Name = "Label_lignée_perso"
        Me.Label_lignée_perso.Size = New System.Drawing.Size(37, 21)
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
        Me.GroupBox_lignée_navigator.Location = New System.Drawing.Point(902, 15)
        Me.GroupBox_lignée_navigator.Name = "GroupBox_lignée_navigator"
        Me.GroupBox_lignée_navigator.Size = New System.Drawing.Size(437, 57)
        Me.GroupBox_lignée_navigator.TabIndex = 18
        Me.GroupBox_lignée_navigator.TabStop = False
        Me.GroupBox_lignée_navigator.Text = "Lignée de Navigator"
        Me.GroupBox_lignée_navigator.Visible = False
        '
        'bouton_valide_lignée_navigator
        '
        Me.bouton_valide_lignée_navigator.Enabled = False
        Me.bouton_valide_lignée_navigator.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_lignée_navigator.Name = "bouton_valide_lignée_navigator"
        Me.bouton_valide_lignée_navigator.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_lignée_navigator.TabIndex = 16
        Me.bouton_valide_lignée_navigator.Text = "Valider"
        Me.bouton_valide_lignée_navigator.UseVisualStyleBackColor = True
        '
        'ComboBox_lignée_navigator
        '
        Me.ComboBox_lignée_navigator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_lignée_navigator.FormattingEnabled = True
        Me.ComboBox_lignée_navigator.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_lignée_navigator.Name = "ComboBox_lignée_navigator"
        Me.ComboBox_lignée_navigator.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_lignée_navigator.TabIndex = 12
        '
        'bouton_aleat_lignée_navigator
        '
        Me.bouton_aleat_lignée_navigator.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_lignée_navigator.Name = "bouton_aleat_lignée_navigator"
        Me.bouton_aleat_lignée_navigator.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_lignée_navigator.TabIndex = 14
        Me.bouton_aleat_lignée_navigator.Text = "Aleat."
        Me.bouton_aleat_lignée_navigator.UseVisualStyleBackColor = True
        '
        'Label_lignée_navigator
        '
        Me.Label_lignée_navigator.Location = New System.Drawing.Point(334, 19)
        Me.Label_lignée_navigator.Name = "Label_lignée_navigator"
        Me.Label_lignée_navigator.Size = New System.Drawing.Size(37, 21)
        Me.Label_lignée_navigator.TabIndex = 13
        Me.Label_lignée_navigator.Text = "(00)"
        Me.Label_lignée_navigator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TextBox_effet)
        Me.GroupBox29.Location = New System.Drawing.Point(16, 354)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(1198, 260)
        Me.GroupBox29.TabIndex = 24
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Effet"
        '
        'TextBox_effet
        '
        Me.TextBox_effet.BackColor = System.Drawing.Color.White
        Me.TextBox_effet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_effet.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_effet.Multiline = True
        Me.TextBox_effet.Name = "TextBox_effet"
        Me.TextBox_effet.ReadOnly = True
        Me.TextBox_effet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_effet.Size = New System.Drawing.Size(1186, 235)
        Me.TextBox_effet.TabIndex = 25
        '
        'GroupBox_voie_origines
        '
        Me.GroupBox_voie_origines.Location = New System.Drawing.Point(459, 78)
        Me.GroupBox_voie_origines.Name = "GroupBox_voie_origines"
        Me.GroupBox_voie_origines.Size = New System.Drawing.Size(755, 268)
        Me.GroupBox_voie_origines.TabIndex = 19
        Me.GroupBox_voie_origines.TabStop = False
        Me.GroupBox_voie_origines.Text = "Voie des Origines"
        '
        'GroupBox_carrière
        '
        Me.GroupBox_carrière.Controls.Add(Me.bouton_valide_carrières)
        Me.GroupBox_carrière.Controls.Add(Me.ComboBox_carrières)
        Me.GroupBox_carrière.Controls.Add(Me.bouton_aleat_carrières)
        Me.GroupBox_carrière.Controls.Add(Me.Label_carrières)
        Me.GroupBox_carrière.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox_carrière.Name = "GroupBox_carrière"
        Me.GroupBox_carrière.Size = New System.Drawing.Size(437, 57)
        Me.GroupBox_carrière.TabIndex = 17
        Me.GroupBox_carrière.TabStop = False
        Me.GroupBox_carrière.Text = "Carrière"
        '
        'bouton_valide_carrières
        '
        Me.bouton_valide_carrières.Enabled = False
        Me.bouton_valide_carrières.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_carrières.Name = "bouton_valide_carrières"
        Me.bouton_valide_carrières.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_carrières.TabIndex = 16
        Me.bouton_valide_carrières.Text = "Valider"
        Me.bouton_valide_carrières.UseVisualStyleBackColor = True
        '
        'ComboBox_carrières
        '
        Me.ComboBox_carrières.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_carrières.FormattingEnabled = True
        Me.ComboBox_carrières.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_carrières.Name = "ComboBox_carrières"
        Me.ComboBox_carrières.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_carrières.Sorted = True
        Me.ComboBox_carrières.TabIndex = 12
        '
        'bouton_aleat_carrières
        '
        Me.bouton_aleat_carrières.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_carrières.Name = "bouton_aleat_carrières"
        Me.bouton_aleat_carrières.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_carrières.TabIndex = 14
        Me.bouton_aleat_carrières.Text = "Aleat."
        Me.bouton_aleat_carrières.UseVisualStyleBackColor = True
        '
        'Label_carrières
        '
        Me.Label_carrières.Location = New System.Drawing.Point(334, 19)
        Me.Label_carrières.Name = "Label_carrières"
        Me.Label_carrières.Size = New System.Drawing.Size(37, 21)
        Me.Label_carrières.TabIndex = 13
        Me.Label_carrières.Text = "(00)"
        Me.Label_carrières.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_motivations
        '
        Me.GroupBox_motivations.Controls.Add(Me.bouton_valide_motivations)
        Me.GroupBox_motivations.Controls.Add(Me.ComboBox_motivations)
        Me.GroupBox_motivations.Controls.Add(Me.bouton_aleat_motivations)
        Me.GroupBox_motivations.Controls.Add(Me.Label_motivations)
        Me.GroupBox_motivations.Location = New System.Drawing.Point(16, 297)
        Me.GroupBox_motivations.Name = "GroupBox_motivations"
        Me.GroupBox_motivations.Size = New System.Drawing.Size(437, 49)
        Me.GroupBox_motivations.TabIndex = 17
        Me.GroupBox_motivations.TabStop = False
        Me.GroupBox_motivations.Text = "Motivations"
        '
        'bouton_valide_motivations
        '
        Me.bouton_valide_motivations.Enabled = False
        Me.bouton_valide_motivations.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_motivations.Name = "bouton_valide_motivations"
        Me.bouton_valide_motivations.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_motivations.TabIndex = 16
        Me.bouton_valide_motivations.Text = "Valider"
        Me.bouton_valide_motivations.UseVisualStyleBackColor = True
        '
        'ComboBox_motivations
        '
        Me.ComboBox_motivations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_motivations.FormattingEnabled = True
        Me.ComboBox_motivations.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_motivations.Name = "ComboBox_motivations"
        Me.ComboBox_motivations.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_motivations.Sorted = True
        Me.ComboBox_motivations.TabIndex = 12
        '
        'bouton_aleat_motivations
        '
        Me.bouton_aleat_motivations.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_motivations.Name = "bouton_aleat_motivations"
        Me.bouton_aleat_motivations.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_motivations.TabIndex = 14
        Me.bouton_aleat_motivations.Text = "Aleat."
        Me.bouton_aleat_motivations.UseVisualStyleBackColor = True
        '
        'Label_motivations
        '
        Me.Label_motivations.Location = New System.Drawing.Point(334, 19)
        Me.Label_motivations.Name = "Label_motivations"
        Me.Label_motivations.Size = New System.Drawing.Size(37, 21)
        Me.Label_motivations.TabIndex = 13
        Me.Label_motivations.Text = "(00)"
        Me.Label_motivations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_épreuves
        '
        Me.GroupBox_épreuves.Controls.Add(Me.bouton_valide_épreuves)
        Me.GroupBox_épreuves.Controls.Add(Me.ComboBox_épreuves)
        Me.GroupBox_épreuves.Controls.Add(Me.bouton_aleat_épreuves)
        Me.GroupBox_épreuves.Controls.Add(Me.Label_épreuves)
        Me.GroupBox_épreuves.Location = New System.Drawing.Point(16, 243)
        Me.GroupBox_épreuves.Name = "GroupBox_épreuves"
        Me.GroupBox_épreuves.Size = New System.Drawing.Size(437, 48)
        Me.GroupBox_épreuves.TabIndex = 17
        Me.GroupBox_épreuves.TabStop = False
        Me.GroupBox_épreuves.Text = "Epreuves"
        '
        'bouton_valide_épreuves
        '
        Me.bouton_valide_épreuves.Enabled = False
        Me.bouton_valide_épreuves.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_épreuves.Name = "bouton_valide_épreuves"
        Me.bouton_valide_épreuves.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_épreuves.TabIndex = 16
        Me.bouton_valide_épreuves.Text = "Valider"
        Me.bouton_valide_épreuves.UseVisualStyleBackColor = True
        '
        'ComboBox_épreuves
        '
        Me.ComboBox_épreuves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_épreuves.Enabled = False
        Me.ComboBox_épreuves.FormattingEnabled = True
        Me.ComboBox_épreuves.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_épreuves.Name = "ComboBox_épreuves"
        Me.ComboBox_épreuves.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_épreuves.Sorted = True
        Me.ComboBox_épreuves.TabIndex = 12
        '
        'bouton_aleat_épreuves
        '
        Me.bouton_aleat_épreuves.Enabled = False
        Me.bouton_aleat_épreuves.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_épreuves.Name = "bouton_aleat_épreuves"
        Me.bouton_aleat_épreuves.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_épreuves.TabIndex = 14
        Me.bouton_aleat_épreuves.Text = "Aleat."
        Me.bouton_aleat_épreuves.UseVisualStyleBackColor = True
        '
        'Label_épreuves
        '
        Me.Label_épreuves.Location = New System.Drawing.Point(334, 19)
        Me.Label_épreuves.Name = "Label_épreuves"
        Me.Label_épreuves.Size = New System.Drawing.Size(37, 21)
        Me.Label_épreuves.TabIndex = 13
        Me.Label_épreuves.Text = "(00)"
        Me.Label_épreuves.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_appel_espace
        '
        Me.GroupBox_appel_espace.Controls.Add(Me.bouton_valide_appel_espace)
        Me.GroupBox_appel_espace.Controls.Add(Me.ComboBox_appel_espace)
        Me.GroupBox_appel_espace.Controls.Add(Me.bouton_aleat_appel_espace)
        Me.GroupBox_appel_espace.Controls.Add(Me.Label_appel_espace)
        Me.GroupBox_appel_espace.Location = New System.Drawing.Point(16, 190)
        Me.GroupBox_appel_espace.Name = "GroupBox_appel_espace"
        Me.GroupBox_appel_espace.Size = New System.Drawing.Size(437, 47)
        Me.GroupBox_appel_espace.TabIndex = 17
        Me.GroupBox_appel_espace.TabStop = False
        Me.GroupBox_appel_espace.Text = "Appel de l'Espace"
        '
        'bouton_valide_appel_espace
        '
        Me.bouton_valide_appel_espace.Enabled = False
        Me.bouton_valide_appel_espace.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_appel_espace.Name = "bouton_valide_appel_espace"
        Me.bouton_valide_appel_espace.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_appel_espace.TabIndex = 16
        Me.bouton_valide_appel_espace.Text = "Valider"
        Me.bouton_valide_appel_espace.UseVisualStyleBackColor = True
        '
        'ComboBox_appel_espace
        '
        Me.ComboBox_appel_espace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_appel_espace.Enabled = False
        Me.ComboBox_appel_espace.FormattingEnabled = True
        Me.ComboBox_appel_espace.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_appel_espace.Name = "ComboBox_appel_espace"
        Me.ComboBox_appel_espace.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_appel_espace.Sorted = True
        Me.ComboBox_appel_espace.TabIndex = 12
        '
        'bouton_aleat_appel_espace
        '
        Me.bouton_aleat_appel_espace.Enabled = False
        Me.bouton_aleat_appel_espace.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_appel_espace.Name = "bouton_aleat_appel_espace"
        Me.bouton_aleat_appel_espace.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_appel_espace.TabIndex = 14
        Me.bouton_aleat_appel_espace.Text = "Aleat."
        Me.bouton_aleat_appel_espace.UseVisualStyleBackColor = True
        '
        'Label_appel_espace
        '
        Me.Label_appel_espace.Location = New System.Drawing.Point(334, 19)
        Me.Label_appel_espace.Name = "Label_appel_espace"
        Me.Label_appel_espace.Size = New System.Drawing.Size(37, 21)
        Me.Label_appel_espace.TabIndex = 13
        Me.Label_appel_espace.Text = "(00)"
        Me.Label_appel_espace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_héritage
        '
        Me.GroupBox_héritage.Controls.Add(Me.bouton_valide_héritage)
        Me.GroupBox_héritage.Controls.Add(Me.ComboBox_héritage)
        Me.GroupBox_héritage.Controls.Add(Me.bouton_aleat_héritage)
        Me.GroupBox_héritage.Controls.Add(Me.Label_héritage)
        Me.GroupBox_héritage.Location = New System.Drawing.Point(16, 133)
        Me.GroupBox_héritage.Name = "GroupBox_héritage"
        Me.GroupBox_héritage.Size = New System.Drawing.Size(437, 51)
        Me.GroupBox_héritage.TabIndex = 17
        Me.GroupBox_héritage.TabStop = False
        Me.GroupBox_héritage.Text = "Héritage"
        '
        'bouton_valide_héritage
        '
        Me.bouton_valide_héritage.Enabled = False
        Me.bouton_valide_héritage.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_héritage.Name = "bouton_valide_héritage"
        Me.bouton_valide_héritage.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_héritage.TabIndex = 16
        Me.bouton_valide_héritage.Text = "Valider"
        Me.bouton_valide_héritage.UseVisualStyleBackColor = True
        '
        'ComboBox_héritage
        '
        Me.ComboBox_héritage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_héritage.Enabled = False
        Me.ComboBox_héritage.FormattingEnabled = True
        Me.ComboBox_héritage.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_héritage.Name = "ComboBox_héritage"
        Me.ComboBox_héritage.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_héritage.Sorted = True
        Me.ComboBox_héritage.TabIndex = 12
        '
        'bouton_aleat_héritage
        '
        Me.bouton_aleat_héritage.Enabled = False
        Me.bouton_aleat_héritage.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_héritage.Name = "bouton_aleat_héritage"
        Me.bouton_aleat_héritage.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_héritage.TabIndex = 14
        Me.bouton_aleat_héritage.Text = "Aleat."
        Me.bouton_aleat_héritage.UseVisualStyleBackColor = True
        '
        'Label_héritage
        '
        Me.Label_héritage.Location = New System.Drawing.Point(334, 19)
        Me.Label_héritage.Name = "Label_héritage"
        Me.Label_héritage.Size = New System.Drawing.Size(37, 21)
        Me.Label_héritage.TabIndex = 13
        Me.Label_héritage.Text = "(00)"
        Me.Label_héritage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_monde_natal
        '
        Me.GroupBox_monde_natal.Controls.Add(Me.bouton_valide_monde_natal)
        Me.GroupBox_monde_natal.Controls.Add(Me.ComboBox_monde_natal)
        Me.GroupBox_monde_natal.Controls.Add(Me.bouton_aleat_monde_natal)
        Me.GroupBox_monde_natal.Controls.Add(Me.Label_monde_natal)
        Me.GroupBox_monde_natal.Location = New System.Drawing.Point(16, 78)
        Me.GroupBox_monde_natal.Name = "GroupBox_monde_natal"
        Me.GroupBox_monde_natal.Size = New System.Drawing.Size(437, 49)
        Me.GroupBox_monde_natal.TabIndex = 16
        Me.GroupBox_monde_natal.TabStop = False
        Me.GroupBox_monde_natal.Text = "Monde Natal"
        '
        'bouton_valide_monde_natal
        '
        Me.bouton_valide_monde_natal.Enabled = False
        Me.bouton_valide_monde_natal.Location = New System.Drawing.Point(280, 19)
        Me.bouton_valide_monde_natal.Name = "bouton_valide_monde_natal"
        Me.bouton_valide_monde_natal.Size = New System.Drawing.Size(48, 21)
        Me.bouton_valide_monde_natal.TabIndex = 16
        Me.bouton_valide_monde_natal.Text = "Valider"
        Me.bouton_valide_monde_natal.UseVisualStyleBackColor = True
        '
        'ComboBox_monde_natal
        '
        Me.ComboBox_monde_natal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_monde_natal.FormattingEnabled = True
        Me.ComboBox_monde_natal.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_monde_natal.Name = "ComboBox_monde_natal"
        Me.ComboBox_monde_natal.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox_monde_natal.Sorted = True
        Me.ComboBox_monde_natal.TabIndex = 12
        '
        'bouton_aleat_monde_natal
        '
        Me.bouton_aleat_monde_natal.Location = New System.Drawing.Point(377, 19)
        Me.bouton_aleat_monde_natal.Name = "bouton_aleat_monde_natal"
        Me.bouton_aleat_monde_natal.Size = New System.Drawing.Size(48, 21)
        Me.bouton_aleat_monde_natal.TabIndex = 14
        Me.bouton_aleat_monde_natal.Text = "Aleat."
        Me.bouton_aleat_monde_natal.UseVisualStyleBackColor = True
        '
        'Label_monde_natal
        '
        Me.Label_monde_natal.Location = New System.Drawing.Point(334, 19)
        Me.Label_monde_natal.Name = "Label_monde_natal"
        Me.Label_monde_natal.Size = New System.Drawing.Size(37, 21)
        Me.Label_monde_natal.TabIndex = 13
        Me.Label_monde_natal.Text = "(00)"
        Me.Label_monde_natal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'onglet_xp_promo
        '
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox56)
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox50)
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox49)
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox48)
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox25)
        Me.onglet_xp_promo.Controls.Add(Me.GroupBox26)
        Me.onglet_xp_promo.Location = New System.Drawing.Point(4, 22)
        Me.onglet_xp_promo.Name = "onglet_xp_promo"
        Me.onglet_xp_promo.Padding = New System.Windows.Forms.Padding(3)
        Me.onglet_xp_promo.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_xp_promo.TabIndex = 8
        Me.onglet_xp_promo.Text = "Expérience & Promotions"
        Me.onglet_xp_promo.UseVisualStyleBackColor = True
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.bouton_modifier_poste_equipage)
        Me.GroupBox56.Controls.Add(Me.bouton_valider_poste_equipage)
        Me.GroupBox56.Controls.Add(Me.ComboBox_poste_equipage)
        Me.GroupBox56.Location = New System.Drawing.Point(192, 124)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(532, 117)
        Me.GroupBox56.TabIndex = 30
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "Poste d'équipage"
        '
        'bouton_modifier_poste_equipage
        '
        Me.bouton_modifier_poste_equipage.Enabled = False
        Me.bouton_modifier_poste_equipage.Location = New System.Drawing.Point(425, 33)
        Me.bouton_modifier_poste_equipage.Name = "bouton_modifier_poste_equipage"
        Me.bouton_modifier_poste_equipage.Size = New System.Drawing.Size(101, 23)
        Me.bouton_modifier_poste_equipage.TabIndex = 2
        Me.bouton_modifier_poste_equipage.Text = "Modifier le poste"
        Me.bouton_modifier_poste_equipage.UseVisualStyleBackColor = True
        '
        'bouton_valider_poste_equipage
        '
        Me.bouton_valider_poste_equipage.Enabled = False
        Me.bouton_valider_poste_equipage.Location = New System.Drawing.Point(328, 33)
        Me.bouton_valider_poste_equipage.Name = "bouton_valider_poste_equipage"
        Me.bouton_valider_poste_equipage.Size = New System.Drawing.Size(91, 23)
        Me.bouton_valider_poste_equipage.TabIndex = 1
        Me.bouton_valider_poste_equipage.Text = "Valider"
        Me.bouton_valider_poste_equipage.UseVisualStyleBackColor = True
        '
        'ComboBox_poste_equipage
        '
        Me.ComboBox_poste_equipage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_poste_equipage.FormattingEnabled = True
        Me.ComboBox_poste_equipage.Location = New System.Drawing.Point(10, 35)
        Me.ComboBox_poste_equipage.Name = "ComboBox_poste_equipage"
        Me.ComboBox_poste_equipage.Size = New System.Drawing.Size(312, 21)
        Me.ComboBox_poste_equipage.TabIndex = 0
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.ListBox_xp_vécues)
        Me.GroupBox50.Controls.Add(Me.ComboBox_xp_vécues)
        Me.GroupBox50.Controls.Add(Me.Bouton_xp_vécues)
        Me.GroupBox50.Location = New System.Drawing.Point(730, 124)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(338, 183)
        Me.GroupBox50.TabIndex = 29
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "Expériences Vécues"
        '
        'ListBox_xp_vécues
        '
        Me.ListBox_xp_vécues.FormattingEnabled = True
        Me.ListBox_xp_vécues.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_xp_vécues.Name = "ListBox_xp_vécues"
        Me.ListBox_xp_vécues.Size = New System.Drawing.Size(326, 121)
        Me.ListBox_xp_vécues.TabIndex = 28
        '
        'ComboBox_xp_vécues
        '
        Me.ComboBox_xp_vécues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_xp_vécues.Enabled = False
        Me.ComboBox_xp_vécues.FormattingEnabled = True
        Me.ComboBox_xp_vécues.Location = New System.Drawing.Point(6, 153)
        Me.ComboBox_xp_vécues.Name = "ComboBox_xp_vécues"
        Me.ComboBox_xp_vécues.Size = New System.Drawing.Size(234, 21)
        Me.ComboBox_xp_vécues.TabIndex = 27
        '
        'Bouton_xp_vécues
        '
        Me.Bouton_xp_vécues.AutoSize = True
        Me.Bouton_xp_vécues.Enabled = False
        Me.Bouton_xp_vécues.Location = New System.Drawing.Point(246, 151)
        Me.Bouton_xp_vécues.Name = "Bouton_xp_vécues"
        Me.Bouton_xp_vécues.Size = New System.Drawing.Size(87, 27)
        Me.Bouton_xp_vécues.TabIndex = 26
        Me.Bouton_xp_vécues.Text = "Valider"
        Me.Bouton_xp_vécues.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.ComboBox_promotions_alternatives)
        Me.GroupBox49.Controls.Add(Me.bouton_choix_promo_alter)
        Me.GroupBox49.Location = New System.Drawing.Point(192, 247)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(532, 60)
        Me.GroupBox49.TabIndex = 28
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Promotions Alternatives"
        '
        'ComboBox_promotions_alternatives
        '
        Me.ComboBox_promotions_alternatives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_promotions_alternatives.Enabled = False
        Me.ComboBox_promotions_alternatives.FormattingEnabled = True
        Me.ComboBox_promotions_alternatives.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_promotions_alternatives.Name = "ComboBox_promotions_alternatives"
        Me.ComboBox_promotions_alternatives.Size = New System.Drawing.Size(234, 21)
        Me.ComboBox_promotions_alternatives.TabIndex = 27
        '
        'bouton_choix_promo_alter
        '
        Me.bouton_choix_promo_alter.AutoSize = True
        Me.bouton_choix_promo_alter.Enabled = False
        Me.bouton_choix_promo_alter.Location = New System.Drawing.Point(246, 19)
        Me.bouton_choix_promo_alter.Name = "bouton_choix_promo_alter"
        Me.bouton_choix_promo_alter.Size = New System.Drawing.Size(87, 27)
        Me.bouton_choix_promo_alter.TabIndex = 26
        Me.bouton_choix_promo_alter.Text = "Valider"
        Me.bouton_choix_promo_alter.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.label_rang8)
        Me.GroupBox48.Controls.Add(Me.label_rang7)
        Me.GroupBox48.Controls.Add(Me.label_rang6)
        Me.GroupBox48.Controls.Add(Me.label_rang5)
        Me.GroupBox48.Controls.Add(Me.label_rang4)
        Me.GroupBox48.Controls.Add(Me.label_rang3)
        Me.GroupBox48.Controls.Add(Me.label_rang2)
        Me.GroupBox48.Controls.Add(Me.label_rang1)
        Me.GroupBox48.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(171, 527)
        Me.GroupBox48.TabIndex = 25
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Voie des Promotions"
        '
        'label_rang8
        '
        Me.label_rang8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang8.Location = New System.Drawing.Point(17, 412)
        Me.label_rang8.Name = "label_rang8"
        Me.label_rang8.Size = New System.Drawing.Size(122, 42)
        Me.label_rang8.TabIndex = 31
        Me.label_rang8.Text = "Rang 8"
        Me.label_rang8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang7
        '
        Me.label_rang7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang7.Location = New System.Drawing.Point(17, 357)
        Me.label_rang7.Name = "label_rang7"
        Me.label_rang7.Size = New System.Drawing.Size(122, 42)
        Me.label_rang7.TabIndex = 30
        Me.label_rang7.Text = "Rang 7"
        Me.label_rang7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang6
        '
        Me.label_rang6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang6.Location = New System.Drawing.Point(17, 302)
        Me.label_rang6.Name = "label_rang6"
        Me.label_rang6.Size = New System.Drawing.Size(122, 42)
        Me.label_rang6.TabIndex = 29
        Me.label_rang6.Text = "Rang 6"
        Me.label_rang6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang5
        '
        Me.label_rang5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang5.Location = New System.Drawing.Point(17, 247)
        Me.label_rang5.Name = "label_rang5"
        Me.label_rang5.Size = New System.Drawing.Size(122, 42)
        Me.label_rang5.TabIndex = 28
        Me.label_rang5.Text = "Rang 5"
        Me.label_rang5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang4
        '
        Me.label_rang4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang4.Location = New System.Drawing.Point(17, 192)
        Me.label_rang4.Name = "label_rang4"
        Me.label_rang4.Size = New System.Drawing.Size(122, 42)
        Me.label_rang4.TabIndex = 27
        Me.label_rang4.Text = "Rang 4"
        Me.label_rang4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang3
        '
        Me.label_rang3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang3.Location = New System.Drawing.Point(17, 137)
        Me.label_rang3.Name = "label_rang3"
        Me.label_rang3.Size = New System.Drawing.Size(122, 42)
        Me.label_rang3.TabIndex = 26
        Me.label_rang3.Text = "Rang 3"
        Me.label_rang3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang2
        '
        Me.label_rang2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang2.Location = New System.Drawing.Point(17, 82)
        Me.label_rang2.Name = "label_rang2"
        Me.label_rang2.Size = New System.Drawing.Size(122, 42)
        Me.label_rang2.TabIndex = 25
        Me.label_rang2.Text = "Rang 2"
        Me.label_rang2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label_rang1
        '
        Me.label_rang1.BackColor = System.Drawing.Color.IndianRed
        Me.label_rang1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_rang1.Location = New System.Drawing.Point(17, 27)
        Me.label_rang1.Name = "label_rang1"
        Me.label_rang1.Size = New System.Drawing.Size(122, 42)
        Me.label_rang1.TabIndex = 24
        Me.label_rang1.Text = "Rang 1"
        Me.label_rang1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.xps_nécessaires)
        Me.GroupBox25.Controls.Add(Me.Label44)
        Me.GroupBox25.Controls.Add(Me.Label_titre)
        Me.GroupBox25.Controls.Add(Me.Label81)
        Me.GroupBox25.Controls.Add(Me.Label_nom_promo)
        Me.GroupBox25.Controls.Add(Me.Label_débouchés_promo)
        Me.GroupBox25.Controls.Add(Me.Label_rang_promo)
        Me.GroupBox25.Controls.Add(Me.Label82)
        Me.GroupBox25.Controls.Add(Me.Label83)
        Me.GroupBox25.Controls.Add(Me.Label84)
        Me.GroupBox25.Location = New System.Drawing.Point(192, 18)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(532, 100)
        Me.GroupBox25.TabIndex = 23
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Promotion"
        '
        'xps_nécessaires
        '
        Me.xps_nécessaires.AutoEllipsis = True
        Me.xps_nécessaires.Location = New System.Drawing.Point(404, 16)
        Me.xps_nécessaires.Name = "xps_nécessaires"
        Me.xps_nécessaires.Size = New System.Drawing.Size(108, 13)
        Me.xps_nécessaires.TabIndex = 10
        Me.xps_nécessaires.Text = "500"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(290, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(108, 13)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "XPs nécessaires :"
        '
        'Label_titre
        '
        Me.Label_titre.Location = New System.Drawing.Point(91, 56)
        Me.Label_titre.Name = "Label_titre"
        Me.Label_titre.Size = New System.Drawing.Size(193, 13)
        Me.Label_titre.TabIndex = 8
        Me.Label_titre.Text = "label_titre"
        Me.Label_titre.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(6, 56)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 13)
        Me.Label81.TabIndex = 7
        Me.Label81.Text = "Titre :"
        Me.Label81.Visible = False
        '
        'Label_nom_promo
        '
        Me.Label_nom_promo.Location = New System.Drawing.Point(300, 82)
        Me.Label_nom_promo.Name = "Label_nom_promo"
        Me.Label_nom_promo.Size = New System.Drawing.Size(193, 13)
        Me.Label_nom_promo.TabIndex = 6
        Me.Label_nom_promo.Text = "label_nom_promo"
        Me.Label_nom_promo.Visible = False
        '
        'Label_débouchés_promo
        '
        Me.Label_débouchés_promo.Location = New System.Drawing.Point(91, 73)
        Me.Label_débouchés_promo.Name = "Label_débouchés_promo"
        Me.Label_débouchés_promo.Size = New System.Drawing.Size(191, 13)
        Me.Label_débouchés_promo.TabIndex = 5
        Me.Label_débouchés_promo.Text = "label_débouché_promo"
        Me.Label_débouchés_promo.Visible = False
        '
        'Label_rang_promo
        '
        Me.Label_rang_promo.Location = New System.Drawing.Point(91, 16)
        Me.Label_rang_promo.Name = "Label_rang_promo"
        Me.Label_rang_promo.Size = New System.Drawing.Size(31, 13)
        Me.Label_rang_promo.TabIndex = 4
        Me.Label_rang_promo.Text = "0"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(4, 73)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(79, 13)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "Débouchés :"
        Me.Label82.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(6, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(45, 13)
        Me.Label83.TabIndex = 1
        Me.Label83.Text = "Rang :"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(254, 82)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 13)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "Nom :"
        Me.Label84.Visible = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.bouton_depense_xp)
        Me.GroupBox26.Controls.Add(Me.TextBox_montant_xp)
        Me.GroupBox26.Controls.Add(Me.bouton_ajout_xp)
        Me.GroupBox26.Controls.Add(Me.Label_xp_actuel)
        Me.GroupBox26.Controls.Add(Me.Label_xp_total)
        Me.GroupBox26.Controls.Add(Me.Label85)
        Me.GroupBox26.Controls.Add(Me.Label86)
        Me.GroupBox26.Location = New System.Drawing.Point(730, 23)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(338, 95)
        Me.GroupBox26.TabIndex = 22
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Experience"
        '
        'bouton_depense_xp
        '
        Me.bouton_depense_xp.Enabled = False
        Me.bouton_depense_xp.Location = New System.Drawing.Point(6, 66)
        Me.bouton_depense_xp.Name = "bouton_depense_xp"
        Me.bouton_depense_xp.Size = New System.Drawing.Size(238, 23)
        Me.bouton_depense_xp.TabIndex = 6
        Me.bouton_depense_xp.Text = "Dépense d'XP"
        Me.bouton_depense_xp.UseVisualStyleBackColor = True
        '
        'TextBox_montant_xp
        '
        Me.TextBox_montant_xp.Enabled = False
        Me.TextBox_montant_xp.Location = New System.Drawing.Point(233, 33)
        Me.TextBox_montant_xp.MaxLength = 6
        Me.TextBox_montant_xp.Name = "TextBox_montant_xp"
        Me.TextBox_montant_xp.Size = New System.Drawing.Size(99, 20)
        Me.TextBox_montant_xp.TabIndex = 5
        Me.TextBox_montant_xp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_ajout_xp
        '
        Me.bouton_ajout_xp.Enabled = False
        Me.bouton_ajout_xp.Location = New System.Drawing.Point(173, 24)
        Me.bouton_ajout_xp.Name = "bouton_ajout_xp"
        Me.bouton_ajout_xp.Size = New System.Drawing.Size(54, 36)
        Me.bouton_ajout_xp.TabIndex = 4
        Me.bouton_ajout_xp.Text = "Ajouter XP"
        Me.bouton_ajout_xp.UseVisualStyleBackColor = True
        '
        'Label_xp_actuel
        '
        Me.Label_xp_actuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_actuel.Location = New System.Drawing.Point(70, 45)
        Me.Label_xp_actuel.Name = "Label_xp_actuel"
        Me.Label_xp_actuel.Size = New System.Drawing.Size(97, 16)
        Me.Label_xp_actuel.TabIndex = 3
        Me.Label_xp_actuel.Text = "4500"
        Me.Label_xp_actuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_xp_total
        '
        Me.Label_xp_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_total.Location = New System.Drawing.Point(70, 24)
        Me.Label_xp_total.Name = "Label_xp_total"
        Me.Label_xp_total.Size = New System.Drawing.Size(97, 16)
        Me.Label_xp_total.TabIndex = 2
        Me.Label_xp_total.Text = "5000"
        Me.Label_xp_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(6, 45)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(58, 15)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "Actuelle :"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(6, 24)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(58, 15)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Totale :"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'onglet_compétences
        '
        Me.onglet_compétences.Controls.Add(Me.GroupBox_competences_2)
        Me.onglet_compétences.Controls.Add(Me.GroupBox_competences)
        Me.onglet_compétences.Location = New System.Drawing.Point(4, 22)
        Me.onglet_compétences.Name = "onglet_compétences"
        Me.onglet_compétences.Size = New System.Drawing.Size(1377, 786)
        Me.onglet_compétences.TabIndex = 2
        Me.onglet_compétences.Text = "Compétences"
        Me.onglet_compétences.UseVisualStyleBackColor = True
        '
        'GroupBox_competences_2
        '
        Me.GroupBox_competences_2.Controls.Add(Me.ListBox_competences_2)
        Me.GroupBox_competences_2.Controls.Add(Me.FlowLayoutPanel12)
        Me.GroupBox_competences_2.Location = New System.Drawing.Point(640, 12)
        Me.GroupBox_competences_2.Name = "GroupBox_competences_2"
        Me.GroupBox_competences_2.Size = New System.Drawing.Size(621, 771)
        Me.GroupBox_competences_2.TabIndex = 19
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
        Me.ListBox_competences_2.Size = New System.Drawing.Size(303, 725)
        Me.ListBox_competences_2.TabIndex = 0
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.Controls.Add(Me.Label149)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label150)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label151)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label152)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label153)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label154)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label155)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label156)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(615, 27)
        Me.FlowLayoutPanel12.TabIndex = 2
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
End Class
