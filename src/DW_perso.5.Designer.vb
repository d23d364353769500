Partial Class DW_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code. 
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_canon_atomiseur
        '
        Me.CheckBox_exotiques_canon_atomiseur.AutoCheck = False
        Me.CheckBox_exotiques_canon_atomiseur.AutoSize = True
        Me.CheckBox_exotiques_canon_atomiseur.Location = New System.Drawing.Point(244, 18)
        Me.CheckBox_exotiques_canon_atomiseur.Name = "CheckBox_exotiques_canon_atomiseur"
        Me.CheckBox_exotiques_canon_atomiseur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_canon_atomiseur.TabIndex = 49
        Me.CheckBox_exotiques_canon_atomiseur.Tag = "formation aux armes exotiques (canon atomiseur)"
        Me.CheckBox_exotiques_canon_atomiseur.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_canon_graviton
        '
        Me.CheckBox_exotiques_canon_graviton.AutoCheck = False
        Me.CheckBox_exotiques_canon_graviton.AutoSize = True
        Me.CheckBox_exotiques_canon_graviton.Location = New System.Drawing.Point(244, 34)
        Me.CheckBox_exotiques_canon_graviton.Name = "CheckBox_exotiques_canon_graviton"
        Me.CheckBox_exotiques_canon_graviton.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_canon_graviton.TabIndex = 50
        Me.CheckBox_exotiques_canon_graviton.Tag = "formation aux armes exotiques (canon graviton de la deathwatch)"
        Me.CheckBox_exotiques_canon_graviton.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_lance_flammes_digital
        '
        Me.CheckBox_exotiques_lance_flammes_digital.AutoCheck = False
        Me.CheckBox_exotiques_lance_flammes_digital.AutoSize = True
        Me.CheckBox_exotiques_lance_flammes_digital.Location = New System.Drawing.Point(244, 102)
        Me.CheckBox_exotiques_lance_flammes_digital.Name = "CheckBox_exotiques_lance_flammes_digital"
        Me.CheckBox_exotiques_lance_flammes_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_lance_flammes_digital.TabIndex = 41
        Me.CheckBox_exotiques_lance_flammes_digital.Tag = "formation aux armes exotiques (lance-flammes digital de l'astartes)"
        Me.CheckBox_exotiques_lance_flammes_digital.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(7, 169)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(231, 15)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "Rayon de Conversion de l'Astartes"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(6, 135)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(231, 15)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Laser Digital de l'Astartes"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(7, 101)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(231, 15)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "Lance-Flammes Digital de l'Astartes"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_rayon_conversion
        '
        Me.CheckBox_exotiques_rayon_conversion.AutoCheck = False
        Me.CheckBox_exotiques_rayon_conversion.AutoSize = True
        Me.CheckBox_exotiques_rayon_conversion.Location = New System.Drawing.Point(244, 170)
        Me.CheckBox_exotiques_rayon_conversion.Name = "CheckBox_exotiques_rayon_conversion"
        Me.CheckBox_exotiques_rayon_conversion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_rayon_conversion.TabIndex = 37
        Me.CheckBox_exotiques_rayon_conversion.Tag = "formation aux armes exotiques (rayon de conversion de l'astartes)"
        Me.CheckBox_exotiques_rayon_conversion.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_laser_digital
        '
        Me.CheckBox_exotiques_laser_digital.AutoCheck = False
        Me.CheckBox_exotiques_laser_digital.AutoSize = True
        Me.CheckBox_exotiques_laser_digital.Location = New System.Drawing.Point(243, 136)
        Me.CheckBox_exotiques_laser_digital.Name = "CheckBox_exotiques_laser_digital"
        Me.CheckBox_exotiques_laser_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_laser_digital.TabIndex = 38
        Me.CheckBox_exotiques_laser_digital.Tag = "formation aux armes exotiques (laser digital de l'astartes)"
        Me.CheckBox_exotiques_laser_digital.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(7, 67)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(231, 15)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "Fuseur Digital de l'Astartes"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(7, 84)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(231, 15)
        Me.Label37.TabIndex = 46
        Me.Label37.Text = "Fusil de Sniper de l'Astartes"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_fuseur_digital
        '
        Me.CheckBox_exotiques_fuseur_digital.AutoCheck = False
        Me.CheckBox_exotiques_fuseur_digital.AutoSize = True
        Me.CheckBox_exotiques_fuseur_digital.Location = New System.Drawing.Point(244, 68)
        Me.CheckBox_exotiques_fuseur_digital.Name = "CheckBox_exotiques_fuseur_digital"
        Me.CheckBox_exotiques_fuseur_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_fuseur_digital.TabIndex = 39
        Me.CheckBox_exotiques_fuseur_digital.Tag = "formation aux armes exotiques (fuseur digital de l'astartes)"
        Me.CheckBox_exotiques_fuseur_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_fusil_sniper
        '
        Me.CheckBox_exotiques_fusil_sniper.AutoCheck = False
        Me.CheckBox_exotiques_fusil_sniper.AutoSize = True
        Me.CheckBox_exotiques_fusil_sniper.Location = New System.Drawing.Point(244, 85)
        Me.CheckBox_exotiques_fusil_sniper.Name = "CheckBox_exotiques_fusil_sniper"
        Me.CheckBox_exotiques_fusil_sniper.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_fusil_sniper.TabIndex = 40
        Me.CheckBox_exotiques_fusil_sniper.Tag = "formation aux armes exotiques (fusil de sniper de l'astartes)"
        Me.CheckBox_exotiques_fusil_sniper.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox_lf_universels)
        Me.GroupBox18.Controls.Add(Me.Label68)
        Me.GroupBox18.Location = New System.Drawing.Point(130, 174)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(118, 42)
        Me.GroupBox18.TabIndex = 8
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Lance-Flammes"
        '
        'CheckBox_lf_universels
        '
        Me.CheckBox_lf_universels.AutoCheck = False
        Me.CheckBox_lf_universels.AutoSize = True
        Me.CheckBox_lf_universels.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_lf_universels.Name = "CheckBox_lf_universels"
        Me.CheckBox_lf_universels.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lf_universels.TabIndex = 33
        Me.CheckBox_lf_universels.Tag = "formation aux lance-flammes (universels)"
        Me.CheckBox_lf_universels.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(6, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 15)
        Me.Label68.TabIndex = 20
        Me.Label68.Text = "Universels"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.Label94)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_primitives)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_lanceurs)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_plasma)
        Me.GroupBox11.Controls.Add(Me.Label93)
        Me.GroupBox11.Controls.Add(Me.Label92)
        Me.GroupBox11.Controls.Add(Me.Label91)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_ms)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_laser)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label89)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_bolts)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_fusion)
        Me.GroupBox11.Location = New System.Drawing.Point(130, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(118, 146)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Lourdes"
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(6, 119)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(83, 15)
        Me.Label73.TabIndex = 33
        Me.Label73.Text = "Primitives"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(6, 102)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(83, 15)
        Me.Label94.TabIndex = 33
        Me.Label94.Text = "Plasma"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_primitives
        '
        Me.CheckBox_lourdes_primitives.AutoCheck = False
        Me.CheckBox_lourdes_primitives.AutoSize = True
        Me.CheckBox_lourdes_primitives.Location = New System.Drawing.Point(95, 120)
        Me.CheckBox_lourdes_primitives.Name = "CheckBox_lourdes_primitives"
        Me.CheckBox_lourdes_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_primitives.TabIndex = 30
        Me.CheckBox_lourdes_primitives.Tag = "formation aux armes lourdes (primitives)"
        Me.CheckBox_lourdes_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lanceurs
        '
        Me.CheckBox_lourdes_lanceurs.AutoCheck = False
        Me.CheckBox_lourdes_lanceurs.AutoSize = True
        Me.CheckBox_lourdes_lanceurs.Location = New System.Drawing.Point(95, 52)
        Me.CheckBox_lourdes_lanceurs.Name = "CheckBox_lourdes_lanceurs"
        Me.CheckBox_lourdes_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_lanceurs.TabIndex = 34
        Me.CheckBox_lourdes_lanceurs.Tag = "formation aux armes lourdes (lanceurs)"
        Me.CheckBox_lourdes_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_plasma
        '
        Me.CheckBox_lourdes_plasma.AutoCheck = False
        Me.CheckBox_lourdes_plasma.AutoSize = True
        Me.CheckBox_lourdes_plasma.Location = New System.Drawing.Point(95, 103)
        Me.CheckBox_lourdes_plasma.Name = "CheckBox_lourdes_plasma"
        Me.CheckBox_lourdes_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_plasma.TabIndex = 29
        Me.CheckBox_lourdes_plasma.Tag = "formation aux armes lourdes (plasma)"
        Me.CheckBox_lourdes_plasma.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Location = New System.Drawing.Point(6, 85)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(83, 15)
        Me.Label93.TabIndex = 35
        Me.Label93.Text = "Mun. Solides"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(6, 68)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(83, 15)
        Me.Label92.TabIndex = 35
        Me.Label92.Text = "Laser"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Location = New System.Drawing.Point(6, 51)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(83, 15)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "Lanceurs"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_ms
        '
        Me.CheckBox_lourdes_ms.AutoCheck = False
        Me.CheckBox_lourdes_ms.AutoSize = True
        Me.CheckBox_lourdes_ms.Location = New System.Drawing.Point(95, 86)
        Me.CheckBox_lourdes_ms.Name = "CheckBox_lourdes_ms"
        Me.CheckBox_lourdes_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_ms.TabIndex = 24
        Me.CheckBox_lourdes_ms.Tag = "formation aux armes lourdes (ms)"
        Me.CheckBox_lourdes_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_laser
        '
        Me.CheckBox_lourdes_laser.AutoCheck = False
        Me.CheckBox_lourdes_laser.AutoSize = True
        Me.CheckBox_lourdes_laser.Location = New System.Drawing.Point(95, 69)
        Me.CheckBox_lourdes_laser.Name = "CheckBox_lourdes_laser"
        Me.CheckBox_lourdes_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_laser.TabIndex = 25
        Me.CheckBox_lourdes_laser.Tag = "formation aux armes lourdes (laser)"
        Me.CheckBox_lourdes_laser.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(6, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(83, 15)
        Me.Label90.TabIndex = 35
        Me.Label90.Text = "Bolts"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(6, 33)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(83, 15)
        Me.Label89.TabIndex = 36
        Me.Label89.Text = "Fusion"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_bolts
        '
        Me.CheckBox_lourdes_bolts.AutoCheck = False
        Me.CheckBox_lourdes_bolts.AutoSize = True
        Me.CheckBox_lourdes_bolts.Location = New System.Drawing.Point(95, 18)
        Me.CheckBox_lourdes_bolts.Name = "CheckBox_lourdes_bolts"
        Me.CheckBox_lourdes_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_bolts.TabIndex = 26
        Me.CheckBox_lourdes_bolts.Tag = "formation aux armes lourdes (bolts)"
        Me.CheckBox_lourdes_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_fusion
        '
        Me.CheckBox_lourdes_fusion.AutoCheck = False
        Me.CheckBox_lourdes_fusion.AutoSize = True
        Me.CheckBox_lourdes_fusion.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_lourdes_fusion.Name = "CheckBox_lourdes_fusion"
        Me.CheckBox_lourdes_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lourdes_fusion.TabIndex = 27
        Me.CheckBox_lourdes_fusion.Tag = "formation aux armes lourdes (fusion)"
        Me.CheckBox_lourdes_fusion.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label152)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_primitives)
        Me.GroupBox10.Controls.Add(Me.Label153)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_universelles)
        Me.GroupBox10.Controls.Add(Me.Label149)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_ms)
        Me.GroupBox10.Controls.Add(Me.Label150)
        Me.GroupBox10.Controls.Add(Me.Label151)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_plasma)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_laser)
        Me.GroupBox10.Controls.Add(Me.Label74)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_fusion)
        Me.GroupBox10.Controls.Add(Me.Label77)
        Me.GroupBox10.Controls.Add(Me.Label80)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_lanceurs)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_bolts)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 347)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(118, 161)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Poing"
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Location = New System.Drawing.Point(6, 118)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(83, 15)
        Me.Label152.TabIndex = 30
        Me.Label152.Text = "Primitives"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_primitives
        '
        Me.CheckBox_poing_primitives.AutoCheck = False
        Me.CheckBox_poing_primitives.AutoSize = True
        Me.CheckBox_poing_primitives.Location = New System.Drawing.Point(95, 119)
        Me.CheckBox_poing_primitives.Name = "CheckBox_poing_primitives"
        Me.CheckBox_poing_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_primitives.TabIndex = 31
        Me.CheckBox_poing_primitives.Tag = "formation aux armes de poing (primitives)"
        Me.CheckBox_poing_primitives.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Location = New System.Drawing.Point(6, 135)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(83, 15)
        Me.Label153.TabIndex = 28
        Me.Label153.Text = "Universelles"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_universelles
        '
        Me.CheckBox_poing_universelles.AutoCheck = False
        Me.CheckBox_poing_universelles.AutoSize = True
        Me.CheckBox_poing_universelles.Location = New System.Drawing.Point(95, 136)
        Me.CheckBox_poing_universelles.Name = "CheckBox_poing_universelles"
        Me.CheckBox_poing_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_universelles.TabIndex = 29
        Me.CheckBox_poing_universelles.Tag = "formation aux armes de poing (universelles)"
        Me.CheckBox_poing_universelles.UseVisualStyleBackColor = True
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Location = New System.Drawing.Point(6, 84)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(83, 15)
        Me.Label149.TabIndex = 26
        Me.Label149.Text = "Mun. Solides"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_ms
        '
        Me.CheckBox_poing_ms.AutoCheck = False
        Me.CheckBox_poing_ms.AutoSize = True
        Me.CheckBox_poing_ms.Location = New System.Drawing.Point(95, 85)
        Me.CheckBox_poing_ms.Name = "CheckBox_poing_ms"
        Me.CheckBox_poing_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_ms.TabIndex = 27
        Me.CheckBox_poing_ms.Tag = "formation aux armes de poing (ms)"
        Me.CheckBox_poing_ms.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label150.Location = New System.Drawing.Point(6, 101)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(83, 15)
        Me.Label150.TabIndex = 24
        Me.Label150.Text = "Plasma"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Location = New System.Drawing.Point(6, 67)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(83, 15)
        Me.Label151.TabIndex = 22
        Me.Label151.Text = "Laser"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_plasma
        '
        Me.CheckBox_poing_plasma.AutoCheck = False
        Me.CheckBox_poing_plasma.AutoSize = True
        Me.CheckBox_poing_plasma.Location = New System.Drawing.Point(95, 102)
        Me.CheckBox_poing_plasma.Name = "CheckBox_poing_plasma"
        Me.CheckBox_poing_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_plasma.TabIndex = 25
        Me.CheckBox_poing_plasma.Tag = "formation aux armes de poing (plasma)"
        Me.CheckBox_poing_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_laser
        '
        Me.CheckBox_poing_laser.AutoCheck = False
        Me.CheckBox_poing_laser.AutoSize = True
        Me.CheckBox_poing_laser.Location = New System.Drawing.Point(95, 68)
        Me.CheckBox_poing_laser.Name = "CheckBox_poing_laser"
        Me.CheckBox_poing_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_laser.TabIndex = 23
        Me.CheckBox_poing_laser.Tag = "formation aux armes de poing (laser)"
        Me.CheckBox_poing_laser.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(6, 33)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(83, 15)
        Me.Label74.TabIndex = 20
        Me.Label74.Text = "Fusion"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_fusion
        '
        Me.CheckBox_poing_fusion.AutoCheck = False
        Me.CheckBox_poing_fusion.AutoSize = True
        Me.CheckBox_poing_fusion.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_poing_fusion.Name = "CheckBox_poing_fusion"
        Me.CheckBox_poing_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_fusion.TabIndex = 21
        Me.CheckBox_poing_fusion.Tag = "formation aux armes de poing (fusion)"
        Me.CheckBox_poing_fusion.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(6, 50)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(83, 15)
        Me.Label77.TabIndex = 17
        Me.Label77.Text = "Lanceurs"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(6, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(83, 15)
        Me.Label80.TabIndex = 16
        Me.Label80.Text = "Bolts"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_lanceurs
        '
        Me.CheckBox_poing_lanceurs.AutoCheck = False
        Me.CheckBox_poing_lanceurs.AutoSize = True
        Me.CheckBox_poing_lanceurs.Location = New System.Drawing.Point(95, 51)
        Me.CheckBox_poing_lanceurs.Name = "CheckBox_poing_lanceurs"
        Me.CheckBox_poing_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_lanceurs.TabIndex = 19
        Me.CheckBox_poing_lanceurs.Tag = "formation aux armes de poing (lanceurs)"
        Me.CheckBox_poing_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_bolts
        '
        Me.CheckBox_poing_bolts.AutoCheck = False
        Me.CheckBox_poing_bolts.AutoSize = True
        Me.CheckBox_poing_bolts.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_poing_bolts.Name = "CheckBox_poing_bolts"
        Me.CheckBox_poing_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_poing_bolts.TabIndex = 16
        Me.CheckBox_poing_bolts.Tag = "formation aux armes de poing (bolts)"
        Me.CheckBox_poing_bolts.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label81)
        Me.GroupBox7.Controls.Add(Me.CheckBox_jet_universelles)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 302)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(118, 39)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Jet"
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(6, 15)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(83, 15)
        Me.Label81.TabIndex = 16
        Me.Label81.Text = "Universelles"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_universelles
        '
        Me.CheckBox_jet_universelles.AutoCheck = False
        Me.CheckBox_jet_universelles.AutoSize = True
        Me.CheckBox_jet_universelles.Location = New System.Drawing.Point(95, 15)
        Me.CheckBox_jet_universelles.Name = "CheckBox_jet_universelles"
        Me.CheckBox_jet_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_jet_universelles.TabIndex = 17
        Me.CheckBox_jet_universelles.Tag = "formation aux armes de jet (universelles)"
        Me.CheckBox_jet_universelles.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label109)
        Me.GroupBox1.Controls.Add(Me.CheckBox_cac_universelles)
        Me.GroupBox1.Controls.Add(Me.Label107)
        Me.GroupBox1.Controls.Add(Me.CheckBox_cac_tronçonneuses)
        Me.GroupBox1.Controls.Add(Me.Label108)
        Me.GroupBox1.Controls.Add(Me.CheckBox_cac_primitives)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.Controls.Add(Me.CheckBox_cac_énergétiques)
        Me.GroupBox1.Controls.Add(Me.Label83)
        Me.GroupBox1.Controls.Add(Me.CheckBox_cac_décharge)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 185)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 111)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Corps à Corps"
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(6, 84)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(83, 15)
        Me.Label109.TabIndex = 20
        Me.Label109.Text = "Universelles"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_universelles
        '
        Me.CheckBox_cac_universelles.AutoCheck = False
        Me.CheckBox_cac_universelles.AutoSize = True
        Me.CheckBox_cac_universelles.Location = New System.Drawing.Point(95, 84)
        Me.CheckBox_cac_universelles.Name = "CheckBox_cac_universelles"
        Me.CheckBox_cac_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_universelles.TabIndex = 21
        Me.CheckBox_cac_universelles.Tag = "formation aux armes de corps à corps (universelles)"
        Me.CheckBox_cac_universelles.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(6, 67)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(83, 15)
        Me.Label107.TabIndex = 17
        Me.Label107.Text = "Tronçonneuses"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_tronçonneuses
        '
        Me.CheckBox_cac_tronçonneuses.AutoCheck = False
        Me.CheckBox_cac_tronçonneuses.AutoSize = True
        Me.CheckBox_cac_tronçonneuses.Location = New System.Drawing.Point(95, 67)
        Me.CheckBox_cac_tronçonneuses.Name = "CheckBox_cac_tronçonneuses"
        Me.CheckBox_cac_tronçonneuses.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_tronçonneuses.TabIndex = 19
        Me.CheckBox_cac_tronçonneuses.Tag = "formation aux armes de corps à corps (tronçonneuses)"
        Me.CheckBox_cac_tronçonneuses.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(6, 50)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(83, 15)
        Me.Label108.TabIndex = 16
        Me.Label108.Text = "Primitives"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_primitives
        '
        Me.CheckBox_cac_primitives.AutoCheck = False
        Me.CheckBox_cac_primitives.AutoSize = True
        Me.CheckBox_cac_primitives.Location = New System.Drawing.Point(95, 50)
        Me.CheckBox_cac_primitives.Name = "CheckBox_cac_primitives"
        Me.CheckBox_cac_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_primitives.TabIndex = 18
        Me.CheckBox_cac_primitives.Tag = "formation aux armes de corps à corps (primitives)"
        Me.CheckBox_cac_primitives.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(6, 33)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(83, 15)
        Me.Label82.TabIndex = 14
        Me.Label82.Text = "Energétiques"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_énergétiques
        '
        Me.CheckBox_cac_énergétiques.AutoCheck = False
        Me.CheckBox_cac_énergétiques.AutoSize = True
        Me.CheckBox_cac_énergétiques.Location = New System.Drawing.Point(95, 33)
        Me.CheckBox_cac_énergétiques.Name = "CheckBox_cac_énergétiques"
        Me.CheckBox_cac_énergétiques.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_énergétiques.TabIndex = 15
        Me.CheckBox_cac_énergétiques.Tag = "formation aux armes de corps à corps (énergétiques)"
        Me.CheckBox_cac_énergétiques.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(6, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(83, 15)
        Me.Label83.TabIndex = 9
        Me.Label83.Text = "Décharge"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_décharge
        '
        Me.CheckBox_cac_décharge.AutoCheck = False
        Me.CheckBox_cac_décharge.AutoSize = True
        Me.CheckBox_cac_décharge.Location = New System.Drawing.Point(95, 16)
        Me.CheckBox_cac_décharge.Name = "CheckBox_cac_décharge"
        Me.CheckBox_cac_décharge.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_cac_décharge.TabIndex = 15
        Me.CheckBox_cac_décharge.Tag = "formation aux armes de corps à corps (décharge)"
        Me.CheckBox_cac_décharge.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label84)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_plasma)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_fusion)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_universelles)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_lanceurs)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.Label86)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.Label99)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.Label101)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_ms)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_primitives)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_laser)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_bolts)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(118, 160)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Base"
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(6, 101)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(83, 15)
        Me.Label84.TabIndex = 44
        Me.Label84.Text = "Plasma"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_plasma
        '
        Me.CheckBox_base_plasma.AutoCheck = False
        Me.CheckBox_base_plasma.AutoSize = True
        Me.CheckBox_base_plasma.Location = New System.Drawing.Point(95, 102)
        Me.CheckBox_base_plasma.Name = "CheckBox_base_plasma"
        Me.CheckBox_base_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_plasma.TabIndex = 43
        Me.CheckBox_base_plasma.Tag = "formation aux armes de base (plasma)"
        Me.CheckBox_base_plasma.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(6, 33)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(83, 15)
        Me.Label106.TabIndex = 42
        Me.Label106.Text = "Fusion"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_fusion
        '
        Me.CheckBox_base_fusion.AutoCheck = False
        Me.CheckBox_base_fusion.AutoSize = True
        Me.CheckBox_base_fusion.Location = New System.Drawing.Point(95, 34)
        Me.CheckBox_base_fusion.Name = "CheckBox_base_fusion"
        Me.CheckBox_base_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_fusion.TabIndex = 41
        Me.CheckBox_base_fusion.Tag = "formation aux armes de base (fusion)"
        Me.CheckBox_base_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_base_universelles
        '
        Me.CheckBox_base_universelles.AutoCheck = False
        Me.CheckBox_base_universelles.AutoSize = True
        Me.CheckBox_base_universelles.Location = New System.Drawing.Point(95, 136)
        Me.CheckBox_base_universelles.Name = "CheckBox_base_universelles"
        Me.CheckBox_base_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_universelles.TabIndex = 38
        Me.CheckBox_base_universelles.Tag = "formation aux armes de base (universelles)"
        Me.CheckBox_base_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lanceurs
        '
        Me.CheckBox_base_lanceurs.AutoCheck = False
        Me.CheckBox_base_lanceurs.AutoSize = True
        Me.CheckBox_base_lanceurs.Location = New System.Drawing.Point(95, 51)
        Me.CheckBox_base_lanceurs.Name = "CheckBox_base_lanceurs"
        Me.CheckBox_base_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_lanceurs.TabIndex = 33
        Me.CheckBox_base_lanceurs.Tag = "formation aux armes de base (lanceurs)"
        Me.CheckBox_base_lanceurs.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(6, 135)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(83, 15)
        Me.Label85.TabIndex = 37
        Me.Label85.Text = "Universelles"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(6, 118)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(83, 15)
        Me.Label86.TabIndex = 36
        Me.Label86.Text = "Primitives"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(6, 67)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(83, 15)
        Me.Label87.TabIndex = 35
        Me.Label87.Text = "Laser"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(6, 50)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(83, 15)
        Me.Label99.TabIndex = 35
        Me.Label99.Text = "Lanceurs"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(6, 84)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(83, 15)
        Me.Label100.TabIndex = 35
        Me.Label100.Text = "Mun. Solides"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(6, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(83, 15)
        Me.Label101.TabIndex = 3
        Me.Label101.Text = "Bolts"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_ms
        '
        Me.CheckBox_base_ms.AutoCheck = False
        Me.CheckBox_base_ms.AutoSize = True
        Me.CheckBox_base_ms.Location = New System.Drawing.Point(95, 85)
        Me.CheckBox_base_ms.Name = "CheckBox_base_ms"
        Me.CheckBox_base_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_ms.TabIndex = 17
        Me.CheckBox_base_ms.Tag = "formation aux armes de base (ms)"
        Me.CheckBox_base_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_primitives
        '
        Me.CheckBox_base_primitives.AutoCheck = False
        Me.CheckBox_base_primitives.AutoSize = True
        Me.CheckBox_base_primitives.Location = New System.Drawing.Point(95, 119)
        Me.CheckBox_base_primitives.Name = "CheckBox_base_primitives"
        Me.CheckBox_base_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_primitives.TabIndex = 23
        Me.CheckBox_base_primitives.Tag = "formation aux armes de base (primitives)"
        Me.CheckBox_base_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_base_laser
        '
        Me.CheckBox_base_laser.AutoCheck = False
        Me.CheckBox_base_laser.AutoSize = True
        Me.CheckBox_base_laser.Location = New System.Drawing.Point(95, 68)
        Me.CheckBox_base_laser.Name = "CheckBox_base_laser"
        Me.CheckBox_base_laser.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_laser.TabIndex = 18
        Me.CheckBox_base_laser.Tag = "formation aux armes de base (laser)"
        Me.CheckBox_base_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_base_bolts
        '
        Me.CheckBox_base_bolts.AutoCheck = False
        Me.CheckBox_base_bolts.AutoSize = True
        Me.CheckBox_base_bolts.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_base_bolts.Name = "CheckBox_base_bolts"
        Me.CheckBox_base_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_bolts.TabIndex = 19
        Me.CheckBox_base_bolts.Tag = "formation aux armes de base (bolts)"
        Me.CheckBox_base_bolts.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox_talents)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(392, 351)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Talents"
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.Location = New System.Drawing.Point(3, 16)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(386, 329)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'equipement
        '
        Me.equipement.Controls.Add(Me.Label_nom_armure_jambe_gauche)
        Me.equipement.Controls.Add(Me.Label_nom_armure_jambe_droite)
        Me.equipement.Controls.Add(Me.Label_nom_armure_corps)
        Me.equipement.Controls.Add(Me.Label_nom_armure_bras_gauche)
        Me.equipement.Controls.Add(Me.Label_nom_armure_bras_droit)
        Me.equipement.Controls.Add(Me.Label_nom_armure_tete)
        Me.equipement.Controls.Add(Me.GroupBox54)
        Me.equipement.Controls.Add(Me.CheckBox_bouclier_de_combat)
        Me.equipement.Controls.Add(Me.CheckBox_bouclier_tempête)
        Me.equipement.Controls.Add(Me.GroupBox36)
        Me.equipement.Controls.Add(Me.CheckBox_réacteur_dorsal)
        Me.equipement.Controls.Add(Me.TextBox1)
        Me.equipement.Controls.Add(Me.Label_pa_jambe_droite)
        Me.equipement.Controls.Add(Me.Label_pa_jambe_gauche)
        Me.equipement.Controls.Add(Me.Label_pa_corps)
        Me.equipement.Controls.Add(Me.Label_pa_bras_gauche)
        Me.equipement.Controls.Add(Me.Label_pa_bras_droit)
        Me.equipement.Controls.Add(Me.Label_pa_tête)
        Me.equipement.Controls.Add(Me.DataGridView_armures)
        Me.equipement.Controls.Add(Me.GroupBox35)
        Me.equipement.Controls.Add(Me.GroupBox33)
        Me.equipement.Controls.Add(Me.GroupBox23)
        Me.equipement.Controls.Add(Me.PictureBox1)
        Me.equipement.Location = New System.Drawing.Point(4, 22)
        Me.equipement.Name = "equipement"
        Me.equipement.Size = New System.Drawing.Size(1370, 818)
        Me.equipement.TabIndex = 4
        Me.equipement.Text = "Equipement"
        Me.equipement.UseVisualStyleBackColor = True
        '
        'Label_nom_armure_jambe_gauche
        '
        Me.Label_nom_armure_jambe_gauche.Location = New System.Drawing.Point(946, 773)
        Me.Label_nom_armure_jambe_gauche.Name = "Label_nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_gauche.TabIndex = 45
        Me.Label_nom_armure_jambe_gauche.Text = "nom_armure_jambe_gauche"
        Me.Label_nom_armure_jambe_gauche.Visible = False
        '
        'Label_nom_armure_jambe_droite
        '
        Me.Label_nom_armure_jambe_droite.Location = New System.Drawing.Point(946, 750)
        Me.Label_nom_armure_jambe_droite.Name = "Label_nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_jambe_droite.TabIndex = 44
        Me.Label_nom_armure_jambe_droite.Text = "nom_armure_jambe_droite"
        Me.Label_nom_armure_jambe_droite.Visible = False
        '
        'Label_nom_armure_corps
        '
        Me.Label_nom_armure_corps.Location = New System.Drawing.Point(946, 727)
        Me.Label_nom_armure_corps.Name = "Label_nom_armure_corps"
        Me.Label_nom_armure_corps.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_corps.TabIndex = 43
        Me.Label_nom_armure_corps.Text = "nom_armure_corps"
        Me.Label_nom_armure_corps.Visible = False
        '
        'Label_nom_armure_bras_gauche
        '
        Me.Label_nom_armure_bras_gauche.Location = New System.Drawing.Point(946, 710)
        Me.Label_nom_armure_bras_gauche.Name = "Label_nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_gauche.TabIndex = 42
        Me.Label_nom_armure_bras_gauche.Text = "nom_armure_bras_gauche"
        Me.Label_nom_armure_bras_gauche.Visible = False
        '
        'Label_nom_armure_bras_droit
        '
        Me.Label_nom_armure_bras_droit.Location = New System.Drawing.Point(946, 693)
        Me.Label_nom_armure_bras_droit.Name = "Label_nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_bras_droit.TabIndex = 41
        Me.Label_nom_armure_bras_droit.Text = "nom_armure_bras_droit"
        Me.Label_nom_armure_bras_droit.Visible = False
        '
        'Label_nom_armure_tete
        '
        Me.Label_nom_armure_tete.Location = New System.Drawing.Point(946, 676)
        Me.Label_nom_armure_tete.Name = "Label_nom_armure_tete"
        Me.Label_nom_armure_tete.Size = New System.Drawing.Size(100, 23)
        Me.Label_nom_armure_tete.TabIndex = 40
        Me.Label_nom_armure_tete.Text = "nom_armure_tête"
        Me.Label_nom_armure_tete.Visible = False
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.Label_poids_transporté)
        Me.GroupBox54.Location = New System.Drawing.Point(700, 745)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(133, 69)
        Me.GroupBox54.TabIndex = 38
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Poids transporté"
        '
        'Label_poids_transporté
        '
        Me.Label_poids_transporté.AutoSize = True
        Me.Label_poids_transporté.Location = New System.Drawing.Point(6, 22)
        Me.Label_poids_transporté.Name = "Label_poids_transporté"
        Me.Label_poids_transporté.Size = New System.Drawing.Size(33, 13)
        Me.Label_poids_transporté.TabIndex = 0
        Me.Label_poids_transporté.Text = "0 kgs"
        '
        'CheckBox_bouclier_de_combat
        '
        Me.CheckBox_bouclier_de_combat.AutoCheck = False
        Me.CheckBox_bouclier_de_combat.AutoSize = True
        Me.CheckBox_bouclier_de_combat.Location = New System.Drawing.Point(1335, 624)
        Me.CheckBox_bouclier_de_combat.Name = "CheckBox_bouclier_de_combat"
        Me.CheckBox_bouclier_de_combat.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_bouclier_de_combat.TabIndex = 37
        Me.CheckBox_bouclier_de_combat.UseVisualStyleBackColor = True
        '
        'CheckBox_bouclier_tempête
        '
        Me.CheckBox_bouclier_tempête.AutoCheck = False
        Me.CheckBox_bouclier_tempête.AutoSize = True
        Me.CheckBox_bouclier_tempête.Location = New System.Drawing.Point(1335, 531)
        Me.CheckBox_bouclier_tempête.Name = "CheckBox_bouclier_tempête"
        Me.CheckBox_bouclier_tempête.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_bouclier_tempête.TabIndex = 36
        Me.CheckBox_bouclier_tempête.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.bouton_ajout_équipement_libre)
        Me.GroupBox36.Controls.Add(Me.bouton_suppr_équipement)
        Me.GroupBox36.Controls.Add(Me.bouton_ajout_équipement)
        Me.GroupBox36.Controls.Add(Me.ListBox_équipements)
        Me.GroupBox36.Location = New System.Drawing.Point(413, 565)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(281, 249)
        Me.GroupBox36.TabIndex = 35
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Equipements"
        '
        'bouton_ajout_équipement_libre
        '
        Me.bouton_ajout_équipement_libre.Location = New System.Drawing.Point(6, 216)
        Me.bouton_ajout_équipement_libre.Name = "bouton_ajout_équipement_libre"
        Me.bouton_ajout_équipement_libre.Size = New System.Drawing.Size(188, 23)
        Me.bouton_ajout_équipement_libre.TabIndex = 3
        Me.bouton_ajout_équipement_libre.Text = "Ajouter de l'équipement libre"
        Me.bouton_ajout_équipement_libre.UseVisualStyleBackColor = True
        '
        'bouton_suppr_équipement
        '
        Me.bouton_suppr_équipement.Location = New System.Drawing.Point(137, 187)
        Me.bouton_suppr_équipement.Name = "bouton_suppr_équipement"
        Me.bouton_suppr_équipement.Size = New System.Drawing.Size(140, 23)
        Me.bouton_suppr_équipement.TabIndex = 2
        Me.bouton_suppr_équipement.Text = "Supprimer de l'équipement"
        Me.bouton_suppr_équipement.UseVisualStyleBackColor = True
        '
        'bouton_ajout_équipement
        '
        Me.bouton_ajout_équipement.Location = New System.Drawing.Point(6, 187)
        Me.bouton_ajout_équipement.Name = "bouton_ajout_équipement"
        Me.bouton_ajout_équipement.Size = New System.Drawing.Size(125, 23)
        Me.bouton_ajout_équipement.TabIndex = 1
        Me.bouton_ajout_équipement.Text = "Ajouter de l'équipement"
        Me.bouton_ajout_équipement.UseVisualStyleBackColor = True
        '
        'ListBox_équipements
        '
        Me.ListBox_équipements.FormattingEnabled = True
        Me.ListBox_équipements.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_équipements.Name = "ListBox_équipements"
        Me.ListBox_équipements.Size = New System.Drawing.Size(269, 147)
        Me.ListBox_équipements.Sorted = True
        Me.ListBox_équipements.TabIndex = 0
        '
        'CheckBox_réacteur_dorsal
        '
        Me.CheckBox_réacteur_dorsal.AutoCheck = False
        Me.CheckBox_réacteur_dorsal.AutoSize = True
        Me.CheckBox_réacteur_dorsal.Location = New System.Drawing.Point(1335, 438)
        Me.CheckBox_réacteur_dorsal.Name = "CheckBox_réacteur_dorsal"
        Me.CheckBox_réacteur_dorsal.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_réacteur_dorsal.TabIndex = 34
        Me.CheckBox_réacteur_dorsal.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(781, 565)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(162, 49)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = "* Les armures de bonne qualité offrent 1PA supplémentaire au premier coup reçu da" & _
    "ns le round."
        '
        'Label_pa_jambe_droite
        '
        Me.Label_pa_jambe_droite.AutoSize = True
        Me.Label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_jambe_droite.Location = New System.Drawing.Point(1001, 631)
        Me.Label_pa_jambe_droite.Name = "Label_pa_jambe_droite"
        Me.Label_pa_jambe_droite.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_jambe_droite.TabIndex = 22
        Me.Label_pa_jambe_droite.Text = "0"
        '
        'Label_pa_jambe_gauche
        '
        Me.Label_pa_jambe_gauche.AutoSize = True
        Me.Label_pa_jambe_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.Label_pa_jambe_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_jambe_gauche.Location = New System.Drawing.Point(1144, 631)
        Me.Label_pa_jambe_gauche.Name = "Label_pa_jambe_gauche"
        Me.Label_pa_jambe_gauche.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_jambe_gauche.TabIndex = 21
        Me.Label_pa_jambe_gauche.Text = "0"
        '
        'Label_pa_corps
        '
        Me.Label_pa_corps.AutoSize = True
        Me.Label_pa_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Label_pa_corps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_corps.Location = New System.Drawing.Point(1070, 504)
        Me.Label_pa_corps.Name = "Label_pa_corps"
        Me.Label_pa_corps.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_corps.TabIndex = 20
        Me.Label_pa_corps.Text = "0"
        '
        'Label_pa_bras_gauche
        '
        Me.Label_pa_bras_gauche.AutoSize = True
        Me.Label_pa_bras_gauche.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Label_pa_bras_gauche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_bras_gauche.Location = New System.Drawing.Point(1159, 486)
        Me.Label_pa_bras_gauche.Name = "Label_pa_bras_gauche"
        Me.Label_pa_bras_gauche.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_bras_gauche.TabIndex = 19
        Me.Label_pa_bras_gauche.Text = "0"
        '
        'Label_pa_bras_droit
        '
        Me.Label_pa_bras_droit.AutoSize = True
        Me.Label_pa_bras_droit.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Label_pa_bras_droit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_bras_droit.Location = New System.Drawing.Point(984, 486)
        Me.Label_pa_bras_droit.Name = "Label_pa_bras_droit"
        Me.Label_pa_bras_droit.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_bras_droit.TabIndex = 18
        Me.Label_pa_bras_droit.Text = "0"
        '
        'Label_pa_tête
        '
        Me.Label_pa_tête.AutoSize = True
        Me.Label_pa_tête.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Label_pa_tête.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_tête.Location = New System.Drawing.Point(1070, 410)
        Me.Label_pa_tête.Name = "Label_pa_tête"
        Me.Label_pa_tête.Size = New System.Drawing.Size(14, 13)
        Me.Label_pa_tête.TabIndex = 17
        Me.Label_pa_tête.Text = "0"
        '
        'DataGridView_armures
        '
        Me.DataGridView_armures.AllowUserToAddRows = False
        Me.DataGridView_armures.AllowUserToResizeRows = False
        Me.DataGridView_armures.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_armures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.qualité_armure, Me.id_armure, Me.index_armure, Me.suppr_armure, Me.réquisition_armure, Me.armure_portée, Me.condition_armure, Me.historiques_armure, Me.description_armure, Me.marque_de_fabrique_armure})
        Me.DataGridView_armures.Location = New System.Drawing.Point(9, 390)
        Me.DataGridView_armures.MultiSelect = False
        Me.DataGridView_armures.Name = "DataGridView_armures"
        Me.DataGridView_armures.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armures.RowHeadersVisible = False
        Me.DataGridView_armures.Size = New System.Drawing.Size(928, 127)
        Me.DataGridView_armures.TabIndex = 1
        '
        'nom_armure
        '
        Me.nom_armure.Frozen = True
        Me.nom_armure.HeaderText = "Nom"
        Me.nom_armure.Name = "nom_armure"
        Me.nom_armure.Width = 54
        '
        'type_armure
        '
        Me.type_armure.HeaderText = "Type"
        Me.type_armure.Name = "type_armure"
        Me.type_armure.ReadOnly = True
        Me.type_armure.Visible = False
        Me.type_armure.Width = 56
        '
        'pa_tête
        '
        Me.pa_tête.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle137.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_tête.DefaultCellStyle = DataGridViewCellStyle137
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.MinimumWidth = 35
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        Me.pa_tête.Width = 35
        '
        'pa_bras
        '
        Me.pa_bras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_bras.DefaultCellStyle = DataGridViewCellStyle138
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.MinimumWidth = 35
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        Me.pa_bras.Width = 35
        '
        'pa_corps
        '
        Me.pa_corps.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_corps.DefaultCellStyle = DataGridViewCellStyle139
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.MinimumWidth = 40
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        Me.pa_corps.Width = 40
        '
        'pa_jambes
        '
        Me.pa_jambes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle140.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_jambes.DefaultCellStyle = DataGridViewCellStyle140
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.MinimumWidth = 45
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        Me.pa_jambes.Width = 45
        '
        'qualité_armure
        '
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"Moyenne", "Exceptionnelle", "De Maître"})
        Me.qualité_armure.Name = "qualité_armure"
        Me.qualité_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_armure.Width = 65
        '
        'id_armure
        '
        Me.id_armure.HeaderText = "id"
        Me.id_armure.Name = "id_armure"
        Me.id_armure.ReadOnly = True
        Me.id_armure.Visible = False
        Me.id_armure.Width = 40
        '
        'index_armure
        '
        Me.index_armure.HeaderText = "index"
        Me.index_armure.Name = "index_armure"
        Me.index_armure.ReadOnly = True
        Me.index_armure.Visible = False
        Me.index_armure.Width = 57
        '
        'suppr_armure
        '
        Me.suppr_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_armure.HeaderText = "Supp. Arm."
        Me.suppr_armure.MinimumWidth = 35
        Me.suppr_armure.Name = "suppr_armure"
        Me.suppr_armure.ReadOnly = True
        Me.suppr_armure.Text = "-"
        Me.suppr_armure.ToolTipText = "Supprimer une armuree"
        Me.suppr_armure.UseColumnTextForButtonValue = True
        Me.suppr_armure.Width = 35
        '
        'réquisition_armure
        '
        Me.réquisition_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle141.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.réquisition_armure.DefaultCellStyle = DataGridViewCellStyle141
        Me.réquisition_armure.HeaderText = "Réq."
        Me.réquisition_armure.MinimumWidth = 35
        Me.réquisition_armure.Name = "réquisition_armure"
        Me.réquisition_armure.ReadOnly = True
        Me.réquisition_armure.ToolTipText = "Réquisition"
        Me.réquisition_armure.Width = 35
        '
        'armure_portée
        '
        Me.armure_portée.FalseValue = "toto"
        Me.armure_portée.HeaderText = "Portée ?"
        Me.armure_portée.MinimumWidth = 55
        Me.armure_portée.Name = "armure_portée"
        Me.armure_portée.TrueValue = "titi"
        Me.armure_portée.Width = 55
        '
        'condition_armure
        '
        Me.condition_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.condition_armure.HeaderText = "Cond."
        Me.condition_armure.Name = "condition_armure"
        Me.condition_armure.ReadOnly = True
        Me.condition_armure.ToolTipText = "Condition"
        Me.condition_armure.Visible = False
        '
        'historiques_armure
        '
        Me.historiques_armure.HeaderText = "Historiques"
        Me.historiques_armure.Name = "historiques_armure"
        Me.historiques_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.historiques_armure.Width = 65
        '
        'description_armure
        '
        Me.description_armure.HeaderText = "Description"
        Me.description_armure.Name = "description_armure"
        Me.description_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_armure.Width = 66
        '
        'marque_de_fabrique_armure
        '
        Me.marque_de_fabrique_armure.HeaderText = "marque_de_fabrique"
        Me.marque_de_fabrique_armure.Name = "marque_de_fabrique_armure"
        Me.marque_de_fabrique_armure.Visible = False
        Me.marque_de_fabrique_armure.Width = 129
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.CheckBox_respect_conditions_renom_et_spécialité_armure)
        Me.GroupBox35.Controls.Add(Me.bouton_ajouter_armure)
        Me.GroupBox35.Location = New System.Drawing.Point(3, 371)
    End Sub
End Class
