Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(6, 184)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(212, 16)
        Me.Label80.TabIndex = 18
        Me.Label80.Text = "Pistolet à Aiguilles"
        '
        'CheckBox_pistolet_aiguilles
        '
        Me.CheckBox_pistolet_aiguilles.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles.AutoSize = True
        Me.CheckBox_pistolet_aiguilles.Location = New System.Drawing.Point(224, 187)
        Me.CheckBox_pistolet_aiguilles.Name = "CheckBox_pistolet_aiguilles"
        Me.CheckBox_pistolet_aiguilles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_aiguilles.TabIndex = 17
        Me.CheckBox_pistolet_aiguilles.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(6, 250)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(242, 16)
        Me.Label81.TabIndex = 19
        Me.Label81.Text = "Fusil à Aiguilles"
        '
        'CheckBox_fusil_aiguilles
        '
        Me.CheckBox_fusil_aiguilles.AutoCheck = False
        Me.CheckBox_fusil_aiguilles.AutoSize = True
        Me.CheckBox_fusil_aiguilles.Location = New System.Drawing.Point(254, 250)
        Me.CheckBox_fusil_aiguilles.Name = "CheckBox_fusil_aiguilles"
        Me.CheckBox_fusil_aiguilles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_aiguilles.TabIndex = 22
        Me.CheckBox_fusil_aiguilles.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(6, 310)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(212, 17)
        Me.Label82.TabIndex = 20
        Me.Label82.Text = "Pistolet lance-toile"
        '
        'CheckBox_pistolet_lancetoile
        '
        Me.CheckBox_pistolet_lancetoile.AutoCheck = False
        Me.CheckBox_pistolet_lancetoile.AutoSize = True
        Me.CheckBox_pistolet_lancetoile.Location = New System.Drawing.Point(224, 313)
        Me.CheckBox_pistolet_lancetoile.Name = "CheckBox_pistolet_lancetoile"
        Me.CheckBox_pistolet_lancetoile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_lancetoile.TabIndex = 23
        Me.CheckBox_pistolet_lancetoile.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(6, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(212, 16)
        Me.Label83.TabIndex = 21
        Me.Label83.Text = "Lance-Toile"
        '
        'CheckBox_lancetoile
        '
        Me.CheckBox_lancetoile.AutoCheck = False
        Me.CheckBox_lancetoile.AutoSize = True
        Me.CheckBox_lancetoile.Location = New System.Drawing.Point(224, 17)
        Me.CheckBox_lancetoile.Name = "CheckBox_lancetoile"
        Me.CheckBox_lancetoile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lancetoile.TabIndex = 24
        Me.CheckBox_lancetoile.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(6, 142)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(212, 16)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "Perce-Muraille"
        '
        'CheckBox_percemuraille
        '
        Me.CheckBox_percemuraille.AutoCheck = False
        Me.CheckBox_percemuraille.AutoSize = True
        Me.CheckBox_percemuraille.Location = New System.Drawing.Point(224, 143)
        Me.CheckBox_percemuraille.Name = "CheckBox_percemuraille"
        Me.CheckBox_percemuraille.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_percemuraille.TabIndex = 29
        Me.CheckBox_percemuraille.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(6, 247)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(212, 16)
        Me.Label85.TabIndex = 26
        Me.Label85.Text = "Pistolet à Ondes de Choc Aegis-Anbaric"
        '
        'CheckBox_pistolet_ondes_choc
        '
        Me.CheckBox_pistolet_ondes_choc.AutoCheck = False
        Me.CheckBox_pistolet_ondes_choc.AutoSize = True
        Me.CheckBox_pistolet_ondes_choc.Location = New System.Drawing.Point(224, 248)
        Me.CheckBox_pistolet_ondes_choc.Name = "CheckBox_pistolet_ondes_choc"
        Me.CheckBox_pistolet_ondes_choc.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_pistolet_ondes_choc.TabIndex = 30
        Me.CheckBox_pistolet_ondes_choc.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(6, 292)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(242, 16)
        Me.Label86.TabIndex = 27
        Me.Label86.Text = "Fusil Graviton"
        '
        'CheckBox_fusil_graviton
        '
        Me.CheckBox_fusil_graviton.AutoCheck = False
        Me.CheckBox_fusil_graviton.AutoSize = True
        Me.CheckBox_fusil_graviton.Location = New System.Drawing.Point(254, 295)
        Me.CheckBox_fusil_graviton.Name = "CheckBox_fusil_graviton"
        Me.CheckBox_fusil_graviton.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusil_graviton.TabIndex = 31
        Me.CheckBox_fusil_graviton.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(6, 373)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(212, 16)
        Me.Label87.TabIndex = 28
        Me.Label87.Text = "Radiopurgateur"
        '
        'CheckBox_radiopurgateur
        '
        Me.CheckBox_radiopurgateur.AutoCheck = False
        Me.CheckBox_radiopurgateur.AutoSize = True
        Me.CheckBox_radiopurgateur.Location = New System.Drawing.Point(224, 375)
        Me.CheckBox_radiopurgateur.Name = "CheckBox_radiopurgateur"
        Me.CheckBox_radiopurgateur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_radiopurgateur.TabIndex = 32
        Me.CheckBox_radiopurgateur.UseVisualStyleBackColor = True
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
        Me.GroupBox12.Location = New System.Drawing.Point(694, 165)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(192, 112)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Stature et Corpulence"
        '
        'Bouton_corpulence
        '
        Me.Bouton_corpulence.Enabled = False
        Me.Bouton_corpulence.Location = New System.Drawing.Point(49, 81)
        Me.Bouton_corpulence.Name = "Bouton_corpulence"
        Me.Bouton_corpulence.Size = New System.Drawing.Size(75, 23)
        Me.Bouton_corpulence.TabIndex = 7
        Me.Bouton_corpulence.Text = "Aleat."
        Me.Bouton_corpulence.UseVisualStyleBackColor = True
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
        'TextBox_taille
        '
        Me.TextBox_taille.Location = New System.Drawing.Point(92, 33)
        Me.TextBox_taille.MaxLength = 4
        Me.TextBox_taille.Name = "TextBox_taille"
        Me.TextBox_taille.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_taille.TabIndex = 3
        Me.TextBox_taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBox_destin)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Location = New System.Drawing.Point(694, 334)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(138, 53)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Destin"
        '
        'TextBox_destin
        '
        Me.TextBox_destin.Location = New System.Drawing.Point(92, 18)
        Me.TextBox_destin.MaxLength = 2
        Me.TextBox_destin.Name = "TextBox_destin"
        Me.TextBox_destin.Size = New System.Drawing.Size(34, 20)
        Me.TextBox_destin.TabIndex = 1
        Me.TextBox_destin.Text = "0"
        Me.TextBox_destin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TextBox_blessures)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(517, 361)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(166, 53)
        Me.GroupBox14.TabIndex = 10
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Blessures"
        '
        'TextBox_blessures
        '
        Me.TextBox_blessures.Location = New System.Drawing.Point(110, 18)
        Me.TextBox_blessures.MaxLength = 2
        Me.TextBox_blessures.Name = "TextBox_blessures"
        Me.TextBox_blessures.Size = New System.Drawing.Size(34, 20)
        Me.TextBox_blessures.TabIndex = 1
        Me.TextBox_blessures.Text = "0"
        Me.TextBox_blessures.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label55.Location = New System.Drawing.Point(9, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Pts. Blessures :"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.bouton_yeux)
        Me.GroupBox15.Controls.Add(Me.bouton_cheveux)
        Me.GroupBox15.Controls.Add(Me.bouton_peau)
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
        Me.GroupBox15.Location = New System.Drawing.Point(331, 14)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(224, 106)
        Me.GroupBox15.TabIndex = 16
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Physique"
        '
        'bouton_yeux
        '
        Me.bouton_yeux.Enabled = False
        Me.bouton_yeux.Location = New System.Drawing.Point(151, 78)
        Me.bouton_yeux.Name = "bouton_yeux"
        Me.bouton_yeux.Size = New System.Drawing.Size(44, 20)
        Me.bouton_yeux.TabIndex = 12
        Me.bouton_yeux.Text = "Aleat."
        Me.bouton_yeux.UseVisualStyleBackColor = True
        '
        'bouton_cheveux
        '
        Me.bouton_cheveux.Enabled = False
        Me.bouton_cheveux.Location = New System.Drawing.Point(151, 57)
        Me.bouton_cheveux.Name = "bouton_cheveux"
        Me.bouton_cheveux.Size = New System.Drawing.Size(44, 20)
        Me.bouton_cheveux.TabIndex = 11
        Me.bouton_cheveux.Text = "Aleat."
        Me.bouton_cheveux.UseVisualStyleBackColor = True
        '
        'bouton_peau
        '
        Me.bouton_peau.Enabled = False
        Me.bouton_peau.Location = New System.Drawing.Point(151, 35)
        Me.bouton_peau.Name = "bouton_peau"
        Me.bouton_peau.Size = New System.Drawing.Size(44, 20)
        Me.bouton_peau.TabIndex = 10
        Me.bouton_peau.Text = "Aleat."
        Me.bouton_peau.UseVisualStyleBackColor = True
        '
        'bouton_age
        '
        Me.bouton_age.Enabled = False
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
        Me.GroupBox16.Location = New System.Drawing.Point(517, 165)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(143, 100)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(92, 68)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(41, 13)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "m / rd"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(92, 55)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 13)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "m / rd"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(92, 39)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(41, 13)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "m / rd"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(92, 23)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 13)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "m / rd"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_course
        '
        Me.Label_course.Location = New System.Drawing.Point(61, 71)
        Me.Label_course.Name = "Label_course"
        Me.Label_course.Size = New System.Drawing.Size(25, 13)
        Me.Label_course.TabIndex = 7
        Me.Label_course.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_charge
        '
        Me.Label_charge.Location = New System.Drawing.Point(61, 55)
        Me.Label_charge.Name = "Label_charge"
        Me.Label_charge.Size = New System.Drawing.Size(25, 13)
        Me.Label_charge.TabIndex = 6
        Me.Label_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_complet
        '
        Me.Label_complet.Location = New System.Drawing.Point(61, 39)
        Me.Label_complet.Name = "Label_complet"
        Me.Label_complet.Size = New System.Drawing.Size(25, 13)
        Me.Label_complet.TabIndex = 5
        Me.Label_complet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_demi
        '
        Me.Label_demi.Location = New System.Drawing.Point(61, 23)
        Me.Label_demi.Name = "Label_demi"
        Me.Label_demi.Size = New System.Drawing.Size(25, 13)
        Me.Label_demi.TabIndex = 4
        Me.Label_demi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(7, 71)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(46, 13)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "Course"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(7, 55)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(47, 13)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Charge"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(7, 39)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 13)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "Complet"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(7, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(27, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "1/2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.xps_nécessaires)
        Me.GroupBox18.Controls.Add(Me.Label94)
        Me.GroupBox18.Controls.Add(Me.Label_titre)
        Me.GroupBox18.Controls.Add(Me.Label91)
        Me.GroupBox18.Controls.Add(Me.Label_nom_promo)
        Me.GroupBox18.Controls.Add(Me.Label_débouchés_promo)
        Me.GroupBox18.Controls.Add(Me.Label_rang_promo)
        Me.GroupBox18.Controls.Add(Me.Label68)
        Me.GroupBox18.Controls.Add(Me.Label67)
        Me.GroupBox18.Controls.Add(Me.Label66)
        Me.GroupBox18.Location = New System.Drawing.Point(372, 129)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(426, 100)
        Me.GroupBox18.TabIndex = 17
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Promotion"
        '
        'xps_nécessaires
        '
        Me.xps_nécessaires.Location = New System.Drawing.Point(120, 76)
        Me.xps_nécessaires.Name = "xps_nécessaires"
        Me.xps_nécessaires.Size = New System.Drawing.Size(108, 13)
        Me.xps_nécessaires.TabIndex = 10
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(6, 76)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(108, 13)
        Me.Label94.TabIndex = 9
        Me.Label94.Text = "XPs nécessaires :"
        '
        'Label_titre
        '
        Me.Label_titre.Location = New System.Drawing.Point(222, 35)
        Me.Label_titre.Name = "Label_titre"
        Me.Label_titre.Size = New System.Drawing.Size(193, 13)
        Me.Label_titre.TabIndex = 8
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(137, 35)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(41, 13)
        Me.Label91.TabIndex = 7
        Me.Label91.Text = "Titre :"
        '
        'Label_nom_promo
        '
        Me.Label_nom_promo.Location = New System.Drawing.Point(91, 16)
        Me.Label_nom_promo.Name = "Label_nom_promo"
        Me.Label_nom_promo.Size = New System.Drawing.Size(193, 13)
        Me.Label_nom_promo.TabIndex = 6
        '
        'Label_débouchés_promo
        '
        Me.Label_débouchés_promo.Location = New System.Drawing.Point(93, 56)
        Me.Label_débouchés_promo.Name = "Label_débouchés_promo"
        Me.Label_débouchés_promo.Size = New System.Drawing.Size(191, 13)
        Me.Label_débouchés_promo.TabIndex = 5
        '
        'Label_rang_promo
        '
        Me.Label_rang_promo.Location = New System.Drawing.Point(91, 35)
        Me.Label_rang_promo.Name = "Label_rang_promo"
        Me.Label_rang_promo.Size = New System.Drawing.Size(31, 13)
        Me.Label_rang_promo.TabIndex = 4
        Me.Label_rang_promo.Text = "1"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 56)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(79, 13)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Débouchés :"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 35)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(45, 13)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "Rang :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "Nom :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Caracs)
        Me.TabControl1.Controls.Add(Me.Monde_carriere)
        Me.TabControl1.Controls.Add(Me.comps)
        Me.TabControl1.Controls.Add(Me.talents)
        Me.TabControl1.Controls.Add(Me.equipement)
        Me.TabControl1.Controls.Add(Me.pouvoirs)
        Me.TabControl1.Controls.Add(Me.mutations)
        Me.TabControl1.Controls.Add(Me.Bonus)
        Me.TabControl1.Location = New System.Drawing.Point(4, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1313, 808)
        Me.TabControl1.TabIndex = 18
        '
        'Caracs
        '
        Me.Caracs.Controls.Add(Me.GroupBox20)
        Me.Caracs.Controls.Add(Me.GroupBox21)
        Me.Caracs.Controls.Add(Me.GroupBox19)
        Me.Caracs.Controls.Add(Me.GroupBox14)
        Me.Caracs.Controls.Add(Me.GroupBox2)
        Me.Caracs.Controls.Add(Me.GroupBox17)
        Me.Caracs.Controls.Add(Me.GroupBox_corruption)
        Me.Caracs.Controls.Add(Me.GroupBox9)
        Me.Caracs.Controls.Add(Me.GroupBox16)
        Me.Caracs.Controls.Add(Me.GroupBox13)
        Me.Caracs.Controls.Add(Me.GroupBox15)
        Me.Caracs.Controls.Add(Me.GroupBox12)
        Me.Caracs.Location = New System.Drawing.Point(4, 22)
        Me.Caracs.Name = "Caracs"
        Me.Caracs.Size = New System.Drawing.Size(1305, 782)
        Me.Caracs.TabIndex = 3
        Me.Caracs.Text = "Caractéristiques"
        Me.Caracs.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label_initiative)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Location = New System.Drawing.Point(694, 283)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(200, 45)
        Me.GroupBox20.TabIndex = 20
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Initiative"
        '
        'Label_initiative
        '
        Me.Label_initiative.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_initiative.Location = New System.Drawing.Point(124, 16)
        Me.Label_initiative.Name = "Label_initiative"
        Me.Label_initiative.Size = New System.Drawing.Size(28, 13)
        Me.Label_initiative.TabIndex = 1
        Me.Label_initiative.Text = "0"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(6, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(119, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Bonus à l'initiative :"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ListBox_notes)
        Me.GroupBox21.Location = New System.Drawing.Point(12, 598)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(684, 122)
        Me.GroupBox21.TabIndex = 19
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Notes"
        '
        'ListBox_notes
        '
        Me.ListBox_notes.FormattingEnabled = True
        Me.ListBox_notes.HorizontalScrollbar = True
        Me.ListBox_notes.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_notes.Name = "ListBox_notes"
        Me.ListBox_notes.Size = New System.Drawing.Size(672, 95)
        Me.ListBox_notes.TabIndex = 18
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.bouton_valide_divination)
        Me.GroupBox19.Controls.Add(Me.Label_divination_description)
        Me.GroupBox19.Controls.Add(Me.bouton_aleat_divination)
        Me.GroupBox19.Controls.Add(Me.Label_score_divination)
        Me.GroupBox19.Controls.Add(Me.ComboBox_divination)
        Me.GroupBox19.Location = New System.Drawing.Point(10, 492)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(808, 100)
        Me.GroupBox19.TabIndex = 17
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Divination Impériale"
        '
        'bouton_valide_divination
        '
        Me.bouton_valide_divination.Enabled = False
        Me.bouton_valide_divination.Location = New System.Drawing.Point(619, 19)
        Me.bouton_valide_divination.Name = "bouton_valide_divination"
        Me.bouton_valide_divination.Size = New System.Drawing.Size(54, 23)
        Me.bouton_valide_divination.TabIndex = 4
        Me.bouton_valide_divination.Text = "Valider"
        Me.bouton_valide_divination.UseVisualStyleBackColor = True
        '
        'Label_divination_description
        '
        Me.Label_divination_description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_divination_description.Location = New System.Drawing.Point(6, 45)
        Me.Label_divination_description.Name = "Label_divination_description"
        Me.Label_divination_description.Size = New System.Drawing.Size(667, 52)
        Me.Label_divination_description.TabIndex = 3
        Me.Label_divination_description.Text = "Effet :"
        Me.Label_divination_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bouton_aleat_divination
        '
        Me.bouton_aleat_divination.Location = New System.Drawing.Point(679, 19)
        Me.bouton_aleat_divination.Name = "bouton_aleat_divination"
        Me.bouton_aleat_divination.Size = New System.Drawing.Size(54, 23)
        Me.bouton_aleat_divination.TabIndex = 2
        Me.bouton_aleat_divination.Text = "Aleat."
        Me.bouton_aleat_divination.UseVisualStyleBackColor = True
        '
        'Label_score_divination
        '
        Me.Label_score_divination.Location = New System.Drawing.Point(572, 19)
        Me.Label_score_divination.Name = "Label_score_divination"
        Me.Label_score_divination.Size = New System.Drawing.Size(41, 23)
        Me.Label_score_divination.TabIndex = 1
        Me.Label_score_divination.Text = "(00)"
        Me.Label_score_divination.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_divination
        '
        Me.ComboBox_divination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_divination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_divination.FormattingEnabled = True
        Me.ComboBox_divination.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox_divination.Name = "ComboBox_divination"
        Me.ComboBox_divination.Size = New System.Drawing.Size(560, 21)
        Me.ComboBox_divination.TabIndex = 0
        '
        'Monde_carriere
        '
        Me.Monde_carriere.Controls.Add(Me.GroupBox29)
        Me.Monde_carriere.Controls.Add(Me.GroupBox23)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_historique)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_assermentation)
        Me.Monde_carriere.Controls.Add(Me.GroupBox7)
        Me.Monde_carriere.Controls.Add(Me.GroupBox5)
        Me.Monde_carriere.Controls.Add(Me.GroupBox6)
        Me.Monde_carriere.Controls.Add(Me.GroupBox_origine)
        Me.Monde_carriere.Controls.Add(Me.GroupBox18)
        Me.Monde_carriere.Controls.Add(Me.GroupBox11)
        Me.Monde_carriere.Location = New System.Drawing.Point(4, 22)
        Me.Monde_carriere.Name = "Monde_carriere"
        Me.Monde_carriere.Padding = New System.Windows.Forms.Padding(3)
        Me.Monde_carriere.Size = New System.Drawing.Size(1305, 782)
        Me.Monde_carriere.TabIndex = 0
        Me.Monde_carriere.Text = "Monde Natal et Plan de Carrière"
        Me.Monde_carriere.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TextBox_desc_amélioration_élite)
        Me.GroupBox29.Controls.Add(Me.Label92)
        Me.GroupBox29.Controls.Add(Me.Label93)
        Me.GroupBox29.Controls.Add(Me.bouton_valide_amélioration_élite)
        Me.GroupBox29.Controls.Add(Me.Label_cout_amélioration_élite)
        Me.GroupBox29.Controls.Add(Me.ComboBox_amélioration_élite)
        Me.GroupBox29.Location = New System.Drawing.Point(26, 507)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(766, 78)
        Me.GroupBox29.TabIndex = 20
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Amélioration d'Elite"
        '
        'TextBox_desc_amélioration_élite
        '
        Me.TextBox_desc_amélioration_élite.Location = New System.Drawing.Point(268, 19)
        Me.TextBox_desc_amélioration_élite.Multiline = True
        Me.TextBox_desc_amélioration_élite.Name = "TextBox_desc_amélioration_élite"
        Me.TextBox_desc_amélioration_élite.ReadOnly = True
        Me.TextBox_desc_amélioration_élite.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_desc_amélioration_élite.Size = New System.Drawing.Size(492, 43)
        Me.TextBox_desc_amélioration_élite.TabIndex = 11
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(90, 49)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(20, 13)
        Me.Label92.TabIndex = 14
        Me.Label92.Text = "xp"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(3, 49)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(41, 13)
        Me.Label93.TabIndex = 13
        Me.Label93.Text = "Cout :"
        '
        'bouton_valide_amélioration_élite
        '
        Me.bouton_valide_amélioration_élite.Enabled = False
        Me.bouton_valide_amélioration_élite.Location = New System.Drawing.Point(116, 46)
        Me.bouton_valide_amélioration_élite.Name = "bouton_valide_amélioration_élite"
        Me.bouton_valide_amélioration_élite.Size = New System.Drawing.Size(75, 23)
        Me.bouton_valide_amélioration_élite.TabIndex = 12
        Me.bouton_valide_amélioration_élite.Text = "Valider"
        Me.bouton_valide_amélioration_élite.UseVisualStyleBackColor = True
        '
        'Label_cout_amélioration_élite
        '
        Me.Label_cout_amélioration_élite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cout_amélioration_élite.Location = New System.Drawing.Point(50, 49)
        Me.Label_cout_amélioration_élite.Name = "Label_cout_amélioration_élite"
        Me.Label_cout_amélioration_élite.Size = New System.Drawing.Size(31, 13)
        Me.Label_cout_amélioration_élite.TabIndex = 11
        Me.Label_cout_amélioration_élite.Text = "0"
        '
        'ComboBox_amélioration_élite
        '
        Me.ComboBox_amélioration_élite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_amélioration_élite.Enabled = False
        Me.ComboBox_amélioration_élite.FormattingEnabled = True
        Me.ComboBox_amélioration_élite.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_amélioration_élite.Name = "ComboBox_amélioration_élite"
        Me.ComboBox_amélioration_élite.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox_amélioration_élite.TabIndex = 0
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label89)
        Me.GroupBox23.Controls.Add(Me.TextBox_xp_vécues)
        Me.GroupBox23.Controls.Add(Me.Label90)
        Me.GroupBox23.Controls.Add(Me.ComboBox_xp_vecues)
        Me.GroupBox23.Controls.Add(Me.bouton_valide_xp_vécues)
        Me.GroupBox23.Controls.Add(Me.Label_cout_xp_vécues)
        Me.GroupBox23.Location = New System.Drawing.Point(26, 419)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(766, 82)
        Me.GroupBox23.TabIndex = 19
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Expériences Vécues"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(87, 51)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(20, 13)
        Me.Label89.TabIndex = 10
        Me.Label89.Text = "xp"
        '
        'TextBox_xp_vécues
        '
        Me.TextBox_xp_vécues.Location = New System.Drawing.Point(268, 20)
        Me.TextBox_xp_vécues.Multiline = True
        Me.TextBox_xp_vécues.Name = "TextBox_xp_vécues"
        Me.TextBox_xp_vécues.ReadOnly = True
        Me.TextBox_xp_vécues.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_xp_vécues.Size = New System.Drawing.Size(492, 38)
        Me.TextBox_xp_vécues.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(3, 51)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(41, 13)
        Me.Label90.TabIndex = 9
        Me.Label90.Text = "Cout :"
        '
        'ComboBox_xp_vecues
        '
        Me.ComboBox_xp_vecues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_xp_vecues.Enabled = False
        Me.ComboBox_xp_vecues.FormattingEnabled = True
        Me.ComboBox_xp_vecues.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_xp_vecues.Name = "ComboBox_xp_vecues"
        Me.ComboBox_xp_vecues.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox_xp_vecues.TabIndex = 0
        '
        'bouton_valide_xp_vécues
        '
        Me.bouton_valide_xp_vécues.Enabled = False
        Me.bouton_valide_xp_vécues.Location = New System.Drawing.Point(116, 46)
        Me.bouton_valide_xp_vécues.Name = "bouton_valide_xp_vécues"
        Me.bouton_valide_xp_vécues.Size = New System.Drawing.Size(75, 23)
        Me.bouton_valide_xp_vécues.TabIndex = 8
        Me.bouton_valide_xp_vécues.Text = "Valider"
        Me.bouton_valide_xp_vécues.UseVisualStyleBackColor = True
        '
        'Label_cout_xp_vécues
        '
        Me.Label_cout_xp_vécues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cout_xp_vécues.Location = New System.Drawing.Point(50, 51)
        Me.Label_cout_xp_vécues.Name = "Label_cout_xp_vécues"
        Me.Label_cout_xp_vécues.Size = New System.Drawing.Size(31, 13)
        Me.Label_cout_xp_vécues.TabIndex = 7
        Me.Label_cout_xp_vécues.Text = "0"
        '
        'GroupBox_historique
        '
        Me.GroupBox_historique.Controls.Add(Me.Label78)
        Me.GroupBox_historique.Controls.Add(Me.Label77)
        Me.GroupBox_historique.Controls.Add(Me.TextBox_desc_historique)
        Me.GroupBox_historique.Controls.Add(Me.bouton_valide_historique)
        Me.GroupBox_historique.Controls.Add(Me.Label_cout_historique)
        Me.GroupBox_historique.Controls.Add(Me.ComboBox_historique)
        Me.GroupBox_historique.Location = New System.Drawing.Point(26, 330)
        Me.GroupBox_historique.Name = "GroupBox_historique"
        Me.GroupBox_historique.Size = New System.Drawing.Size(766, 83)
        Me.GroupBox_historique.TabIndex = 18
        Me.GroupBox_historique.TabStop = False
        Me.GroupBox_historique.Text = "Historique"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(90, 51)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(20, 13)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "xp"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(6, 51)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(41, 13)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "Cout :"
        '
        'TextBox_desc_historique
        '
        Me.TextBox_desc_historique.Location = New System.Drawing.Point(268, 19)
        Me.TextBox_desc_historique.Multiline = True
        Me.TextBox_desc_historique.Name = "TextBox_desc_historique"
        Me.TextBox_desc_historique.ReadOnly = True
        Me.TextBox_desc_historique.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_desc_historique.Size = New System.Drawing.Size(492, 37)
        Me.TextBox_desc_historique.TabIndex = 4
        '
        'bouton_valide_historique
        '
        Me.bouton_valide_historique.Enabled = False
        Me.bouton_valide_historique.Location = New System.Drawing.Point(116, 46)
        Me.bouton_valide_historique.Name = "bouton_valide_historique"
        Me.bouton_valide_historique.Size = New System.Drawing.Size(75, 23)
        Me.bouton_valide_historique.TabIndex = 3
        Me.bouton_valide_historique.Text = "Valider"
        Me.bouton_valide_historique.UseVisualStyleBackColor = True
        '
        'Label_cout_historique
        '
        Me.Label_cout_historique.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_cout_historique.Location = New System.Drawing.Point(53, 51)
        Me.Label_cout_historique.Name = "Label_cout_historique"
        Me.Label_cout_historique.Size = New System.Drawing.Size(31, 13)
        Me.Label_cout_historique.TabIndex = 1
        Me.Label_cout_historique.Text = "0"
        '
        'ComboBox_historique
        '
        Me.ComboBox_historique.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_historique.Enabled = False
        Me.ComboBox_historique.FormattingEnabled = True
        Me.ComboBox_historique.Location = New System.Drawing.Point(6, 19)
    End Sub

End Class
