Partial Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(9, 571)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(174, 24)
        Me.Label134.TabIndex = 79
        Me.Label134.Text = "Fusil Lance-Toile"
        '
        'CheckBox_fusil_flamme_roquette
        '
        Me.CheckBox_fusil_flamme_roquette.AutoCheck = False
        Me.CheckBox_fusil_flamme_roquette.AutoSize = True
        Me.CheckBox_fusil_flamme_roquette.Location = New System.Drawing.Point(194, 511)
        Me.CheckBox_fusil_flamme_roquette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_flamme_roquette.Name = "CheckBox_fusil_flamme_roquette"
        Me.CheckBox_fusil_flamme_roquette.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_flamme_roquette.TabIndex = 78
        Me.CheckBox_fusil_flamme_roquette.Tag = "formation aux armes exotiques (fusil flamme-roquette)"
        Me.CheckBox_fusil_flamme_roquette.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Location = New System.Drawing.Point(9, 509)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(174, 24)
        Me.Label133.TabIndex = 77
        Me.Label133.Text = "Fusil Flamme-Roquette"
        '
        'CheckBox_fusil_eclateur
        '
        Me.CheckBox_fusil_eclateur.AutoCheck = False
        Me.CheckBox_fusil_eclateur.AutoSize = True
        Me.CheckBox_fusil_eclateur.Location = New System.Drawing.Point(194, 478)
        Me.CheckBox_fusil_eclateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_eclateur.Name = "CheckBox_fusil_eclateur"
        Me.CheckBox_fusil_eclateur.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_eclateur.TabIndex = 76
        Me.CheckBox_fusil_eclateur.Tag = "formation aux armes exotiques (fusil éclateur)"
        Me.CheckBox_fusil_eclateur.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Location = New System.Drawing.Point(9, 477)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(174, 24)
        Me.Label132.TabIndex = 75
        Me.Label132.Text = "Fusil Eclateur"
        '
        'CheckBox_fusil_impulsions
        '
        Me.CheckBox_fusil_impulsions.AutoCheck = False
        Me.CheckBox_fusil_impulsions.AutoSize = True
        Me.CheckBox_fusil_impulsions.Location = New System.Drawing.Point(194, 420)
        Me.CheckBox_fusil_impulsions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_impulsions.Name = "CheckBox_fusil_impulsions"
        Me.CheckBox_fusil_impulsions.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_impulsions.TabIndex = 74
        Me.CheckBox_fusil_impulsions.Tag = "formation aux armes exotiques (fusil à impulsions)"
        Me.CheckBox_fusil_impulsions.UseVisualStyleBackColor = True
        '
        'CheckBox_blaster_pointes
        '
        Me.CheckBox_blaster_pointes.AutoCheck = False
        Me.CheckBox_blaster_pointes.AutoSize = True
        Me.CheckBox_blaster_pointes.Location = New System.Drawing.Point(194, 114)
        Me.CheckBox_blaster_pointes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_blaster_pointes.Name = "CheckBox_blaster_pointes"
        Me.CheckBox_blaster_pointes.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_blaster_pointes.TabIndex = 60
        Me.CheckBox_blaster_pointes.Tag = "formation aux armes exotiques (blaster à pointes)"
        Me.CheckBox_blaster_pointes.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Location = New System.Drawing.Point(9, 246)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(174, 24)
        Me.Label112.TabIndex = 72
        Me.Label112.Text = "Alpagueur"
        '
        'CheckBox_kanon_eud_la_mort
        '
        Me.CheckBox_kanon_eud_la_mort.AutoCheck = False
        Me.CheckBox_kanon_eud_la_mort.AutoSize = True
        Me.CheckBox_kanon_eud_la_mort.Location = New System.Drawing.Point(194, 218)
        Me.CheckBox_kanon_eud_la_mort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_kanon_eud_la_mort.Name = "CheckBox_kanon_eud_la_mort"
        Me.CheckBox_kanon_eud_la_mort.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_kanon_eud_la_mort.TabIndex = 68
        Me.CheckBox_kanon_eud_la_mort.Tag = "formation aux armes exotiques (kanon eud'la mort)"
        Me.CheckBox_kanon_eud_la_mort.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(9, 217)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(174, 24)
        Me.Label113.TabIndex = 69
        Me.Label113.Text = "Kanon eud'la Mort"
        '
        'CheckBox_lance_rokettes
        '
        Me.CheckBox_lance_rokettes.AutoCheck = False
        Me.CheckBox_lance_rokettes.AutoSize = True
        Me.CheckBox_lance_rokettes.Location = New System.Drawing.Point(194, 151)
        Me.CheckBox_lance_rokettes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lance_rokettes.Name = "CheckBox_lance_rokettes"
        Me.CheckBox_lance_rokettes.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lance_rokettes.TabIndex = 67
        Me.CheckBox_lance_rokettes.Tag = "formation aux armes exotiques (lance-rokettes)"
        Me.CheckBox_lance_rokettes.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(9, 149)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(174, 24)
        Me.Label25.TabIndex = 66
        Me.Label25.Text = "Lance-Rokettes"
        '
        'CheckBox_pistol_ork
        '
        Me.CheckBox_pistol_ork.AutoCheck = False
        Me.CheckBox_pistol_ork.AutoSize = True
        Me.CheckBox_pistol_ork.Location = New System.Drawing.Point(194, 185)
        Me.CheckBox_pistol_ork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistol_ork.Name = "CheckBox_pistol_ork"
        Me.CheckBox_pistol_ork.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistol_ork.TabIndex = 65
        Me.CheckBox_pistol_ork.Tag = "formation aux armes exotiques (pistol' ork)"
        Me.CheckBox_pistol_ork.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(9, 183)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(174, 24)
        Me.Label40.TabIndex = 64
        Me.Label40.Text = "Pistol' Ork"
        '
        'CheckBox_krameur
        '
        Me.CheckBox_krameur.AutoCheck = False
        Me.CheckBox_krameur.AutoSize = True
        Me.CheckBox_krameur.Location = New System.Drawing.Point(194, 118)
        Me.CheckBox_krameur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_krameur.Name = "CheckBox_krameur"
        Me.CheckBox_krameur.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_krameur.TabIndex = 63
        Me.CheckBox_krameur.Tag = "formation aux armes exotiques (krameur)"
        Me.CheckBox_krameur.UseVisualStyleBackColor = True
        '
        'CheckBox_gros_fling
        '
        Me.CheckBox_gros_fling.AutoCheck = False
        Me.CheckBox_gros_fling.AutoSize = True
        Me.CheckBox_gros_fling.Location = New System.Drawing.Point(194, 57)
        Me.CheckBox_gros_fling.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_gros_fling.Name = "CheckBox_gros_fling"
        Me.CheckBox_gros_fling.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_gros_fling.TabIndex = 61
        Me.CheckBox_gros_fling.Tag = "formation aux armes exotiques (gros fling')"
        Me.CheckBox_gros_fling.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(9, 86)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(174, 24)
        Me.Label98.TabIndex = 58
        Me.Label98.Text = "Kikoup' Ork"
        '
        'CheckBox_kikoup_ork
        '
        Me.CheckBox_kikoup_ork.AutoCheck = False
        Me.CheckBox_kikoup_ork.AutoSize = True
        Me.CheckBox_kikoup_ork.Location = New System.Drawing.Point(194, 88)
        Me.CheckBox_kikoup_ork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_kikoup_ork.Name = "CheckBox_kikoup_ork"
        Me.CheckBox_kikoup_ork.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_kikoup_ork.TabIndex = 59
        Me.CheckBox_kikoup_ork.Tag = "formation aux armes exotiques (kikoup' ork)"
        Me.CheckBox_kikoup_ork.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(9, 117)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(174, 24)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "Krameur"
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Location = New System.Drawing.Point(9, 112)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(174, 24)
        Me.Label124.TabIndex = 59
        Me.Label124.Text = "Blaster à Pointes"
        '
        'CheckBox_blaster_flechettes_xenos
        '
        Me.CheckBox_blaster_flechettes_xenos.AutoCheck = False
        Me.CheckBox_blaster_flechettes_xenos.AutoSize = True
        Me.CheckBox_blaster_flechettes_xenos.Location = New System.Drawing.Point(194, 83)
        Me.CheckBox_blaster_flechettes_xenos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_blaster_flechettes_xenos.Name = "CheckBox_blaster_flechettes_xenos"
        Me.CheckBox_blaster_flechettes_xenos.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_blaster_flechettes_xenos.TabIndex = 58
        Me.CheckBox_blaster_flechettes_xenos.Tag = "formation aux armes exotiques (blaster à fléchettes xenos)"
        Me.CheckBox_blaster_flechettes_xenos.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox_lf_universels)
        Me.GroupBox18.Controls.Add(Me.Label96)
        Me.GroupBox18.Location = New System.Drawing.Point(21, 769)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Size = New System.Drawing.Size(177, 65)
        Me.GroupBox18.TabIndex = 8
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Lance-Flammes"
        '
        'CheckBox_lf_universels
        '
        Me.CheckBox_lf_universels.AutoCheck = False
        Me.CheckBox_lf_universels.AutoSize = True
        Me.CheckBox_lf_universels.Location = New System.Drawing.Point(142, 26)
        Me.CheckBox_lf_universels.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lf_universels.Name = "CheckBox_lf_universels"
        Me.CheckBox_lf_universels.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lf_universels.TabIndex = 33
        Me.CheckBox_lf_universels.Tag = "formation aux lance-flammes (universels)"
        Me.CheckBox_lf_universels.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(9, 25)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(124, 22)
        Me.Label96.TabIndex = 20
        Me.Label96.Text = "Universelles"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Location = New System.Drawing.Point(9, 208)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(124, 22)
        Me.Label95.TabIndex = 33
        Me.Label95.Text = "Primitives"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(9, 182)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(124, 22)
        Me.Label94.TabIndex = 33
        Me.Label94.Text = "Plasma"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_primitives
        '
        Me.CheckBox_lourdes_primitives.AutoCheck = False
        Me.CheckBox_lourdes_primitives.AutoSize = True
        Me.CheckBox_lourdes_primitives.Location = New System.Drawing.Point(142, 209)
        Me.CheckBox_lourdes_primitives.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_primitives.Name = "CheckBox_lourdes_primitives"
        Me.CheckBox_lourdes_primitives.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_primitives.TabIndex = 30
        Me.CheckBox_lourdes_primitives.Tag = "formation aux armes lourdes (primitives)"
        Me.CheckBox_lourdes_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lanceurs
        '
        Me.CheckBox_lourdes_lanceurs.AutoCheck = False
        Me.CheckBox_lourdes_lanceurs.AutoSize = True
        Me.CheckBox_lourdes_lanceurs.Location = New System.Drawing.Point(142, 105)
        Me.CheckBox_lourdes_lanceurs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_lanceurs.Name = "CheckBox_lourdes_lanceurs"
        Me.CheckBox_lourdes_lanceurs.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_lanceurs.TabIndex = 34
        Me.CheckBox_lourdes_lanceurs.Tag = "formation aux armes lourdes (lanceurs)"
        Me.CheckBox_lourdes_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_plasma
        '
        Me.CheckBox_lourdes_plasma.AutoCheck = False
        Me.CheckBox_lourdes_plasma.AutoSize = True
        Me.CheckBox_lourdes_plasma.Location = New System.Drawing.Point(142, 183)
        Me.CheckBox_lourdes_plasma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_plasma.Name = "CheckBox_lourdes_plasma"
        Me.CheckBox_lourdes_plasma.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_plasma.TabIndex = 29
        Me.CheckBox_lourdes_plasma.Tag = "formation aux armes lourdes (plasma)"
        Me.CheckBox_lourdes_plasma.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Location = New System.Drawing.Point(9, 155)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(124, 22)
        Me.Label93.TabIndex = 35
        Me.Label93.Text = "Mun. Solides"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(9, 129)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(124, 22)
        Me.Label92.TabIndex = 35
        Me.Label92.Text = "Laser"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Location = New System.Drawing.Point(9, 103)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(124, 22)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "Lanceurs"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_ms
        '
        Me.CheckBox_lourdes_ms.AutoCheck = False
        Me.CheckBox_lourdes_ms.AutoSize = True
        Me.CheckBox_lourdes_ms.Location = New System.Drawing.Point(142, 157)
        Me.CheckBox_lourdes_ms.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_ms.Name = "CheckBox_lourdes_ms"
        Me.CheckBox_lourdes_ms.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_ms.TabIndex = 24
        Me.CheckBox_lourdes_ms.Tag = "formation aux armes lourdes (ms)"
        Me.CheckBox_lourdes_ms.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(9, 77)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(124, 22)
        Me.Label78.TabIndex = 37
        Me.Label78.Text = "Lance-Flammes"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(9, 25)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(124, 22)
        Me.Label90.TabIndex = 35
        Me.Label90.Text = "Bolts"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(9, 51)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(124, 22)
        Me.Label89.TabIndex = 36
        Me.Label89.Text = "Fusion"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_bolts
        '
        Me.CheckBox_lourdes_bolts.AutoCheck = False
        Me.CheckBox_lourdes_bolts.AutoSize = True
        Me.CheckBox_lourdes_bolts.Location = New System.Drawing.Point(142, 29)
        Me.CheckBox_lourdes_bolts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_bolts.Name = "CheckBox_lourdes_bolts"
        Me.CheckBox_lourdes_bolts.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_bolts.TabIndex = 26
        Me.CheckBox_lourdes_bolts.Tag = "formation aux armes lourdes (bolts)"
        Me.CheckBox_lourdes_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_fusion
        '
        Me.CheckBox_lourdes_fusion.AutoCheck = False
        Me.CheckBox_lourdes_fusion.AutoSize = True
        Me.CheckBox_lourdes_fusion.Location = New System.Drawing.Point(142, 52)
        Me.CheckBox_lourdes_fusion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_fusion.Name = "CheckBox_lourdes_fusion"
        Me.CheckBox_lourdes_fusion.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_fusion.TabIndex = 27
        Me.CheckBox_lourdes_fusion.Tag = "formation aux armes lourdes (fusion)"
        Me.CheckBox_lourdes_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_lf
        '
        Me.CheckBox_lourdes_lf.AutoCheck = False
        Me.CheckBox_lourdes_lf.AutoSize = True
        Me.CheckBox_lourdes_lf.Location = New System.Drawing.Point(142, 78)
        Me.CheckBox_lourdes_lf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_lf.Name = "CheckBox_lourdes_lf"
        Me.CheckBox_lourdes_lf.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_lf.TabIndex = 28
        Me.CheckBox_lourdes_lf.Tag = "formation aux armes lourdes (lance-flammes)"
        Me.CheckBox_lourdes_lf.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(9, 78)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 22)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Primitives"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_laser
        '
        Me.CheckBox_lourdes_laser.AutoCheck = False
        Me.CheckBox_lourdes_laser.AutoSize = True
        Me.CheckBox_lourdes_laser.Location = New System.Drawing.Point(142, 131)
        Me.CheckBox_lourdes_laser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lourdes_laser.Name = "CheckBox_lourdes_laser"
        Me.CheckBox_lourdes_laser.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lourdes_laser.TabIndex = 25
        Me.CheckBox_lourdes_laser.Tag = "formation aux armes lourdes (laser)"
        Me.CheckBox_lourdes_laser.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(9, 105)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(124, 22)
        Me.Label74.TabIndex = 17
        Me.Label74.Text = "Universelles"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label95)
        Me.GroupBox11.Controls.Add(Me.Label94)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_primitives)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_lanceurs)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_plasma)
        Me.GroupBox11.Controls.Add(Me.Label93)
        Me.GroupBox11.Controls.Add(Me.Label92)
        Me.GroupBox11.Controls.Add(Me.Label91)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_ms)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_laser)
        Me.GroupBox11.Controls.Add(Me.Label78)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label89)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_bolts)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_fusion)
        Me.GroupBox11.Controls.Add(Me.CheckBox_lourdes_lf)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 511)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Size = New System.Drawing.Size(177, 249)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Lourdes"
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label123.Location = New System.Drawing.Point(9, 82)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(174, 24)
        Me.Label123.TabIndex = 57
        Me.Label123.Text = "Blaster à Fléchettes Xenos"
        '
        'CheckBox_baton_négociation
        '
        Me.CheckBox_baton_négociation.AutoCheck = False
        Me.CheckBox_baton_négociation.AutoSize = True
        Me.CheckBox_baton_négociation.Location = New System.Drawing.Point(194, 55)
        Me.CheckBox_baton_négociation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_baton_négociation.Name = "CheckBox_baton_négociation"
        Me.CheckBox_baton_négociation.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_baton_négociation.TabIndex = 56
        Me.CheckBox_baton_négociation.Tag = "formation aux armes exotiques (bâton de négociation)"
        Me.CheckBox_baton_négociation.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label45)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_laser)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_primitives)
        Me.GroupBox10.Controls.Add(Me.Label74)
        Me.GroupBox10.Controls.Add(Me.Label77)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_universelles)
        Me.GroupBox10.Controls.Add(Me.CheckBox_poing_ms)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 365)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Size = New System.Drawing.Size(177, 137)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Poing"
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(9, 25)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(124, 22)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Laser"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_laser
        '
        Me.CheckBox_poing_laser.AutoCheck = False
        Me.CheckBox_poing_laser.AutoSize = True
        Me.CheckBox_poing_laser.Location = New System.Drawing.Point(142, 26)
        Me.CheckBox_poing_laser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_poing_laser.Name = "CheckBox_poing_laser"
        Me.CheckBox_poing_laser.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_poing_laser.TabIndex = 36
        Me.CheckBox_poing_laser.Tag = "formation aux armes de poing (laser)"
        Me.CheckBox_poing_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_primitives
        '
        Me.CheckBox_poing_primitives.AutoCheck = False
        Me.CheckBox_poing_primitives.AutoSize = True
        Me.CheckBox_poing_primitives.Location = New System.Drawing.Point(142, 80)
        Me.CheckBox_poing_primitives.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_poing_primitives.Name = "CheckBox_poing_primitives"
        Me.CheckBox_poing_primitives.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_poing_primitives.TabIndex = 21
        Me.CheckBox_poing_primitives.Tag = "formation aux armes de poing (primitives)"
        Me.CheckBox_poing_primitives.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(9, 52)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(124, 22)
        Me.Label77.TabIndex = 16
        Me.Label77.Text = "Mun. Solides"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_universelles
        '
        Me.CheckBox_poing_universelles.AutoCheck = False
        Me.CheckBox_poing_universelles.AutoSize = True
        Me.CheckBox_poing_universelles.Location = New System.Drawing.Point(142, 106)
        Me.CheckBox_poing_universelles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_poing_universelles.Name = "CheckBox_poing_universelles"
        Me.CheckBox_poing_universelles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_poing_universelles.TabIndex = 19
        Me.CheckBox_poing_universelles.Tag = "formation aux armes de poing (universelles)"
        Me.CheckBox_poing_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_ms
        '
        Me.CheckBox_poing_ms.AutoCheck = False
        Me.CheckBox_poing_ms.AutoSize = True
        Me.CheckBox_poing_ms.Location = New System.Drawing.Point(142, 54)
        Me.CheckBox_poing_ms.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_poing_ms.Name = "CheckBox_poing_ms"
        Me.CheckBox_poing_ms.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_poing_ms.TabIndex = 16
        Me.CheckBox_poing_ms.Tag = "formation aux armes de poing (ms)"
        Me.CheckBox_poing_ms.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Location = New System.Drawing.Point(9, 54)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(174, 24)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Bâton de Négociation"
        '
        'CheckBox_accelerateur_entropique
        '
        Me.CheckBox_accelerateur_entropique.AutoCheck = False
        Me.CheckBox_accelerateur_entropique.AutoSize = True
        Me.CheckBox_accelerateur_entropique.Location = New System.Drawing.Point(194, 26)
        Me.CheckBox_accelerateur_entropique.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_accelerateur_entropique.Name = "CheckBox_accelerateur_entropique"
        Me.CheckBox_accelerateur_entropique.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_accelerateur_entropique.TabIndex = 54
        Me.CheckBox_accelerateur_entropique.Tag = "formation aux armes exotiques (accélérateur entropique)"
        Me.CheckBox_accelerateur_entropique.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label121.Location = New System.Drawing.Point(9, 25)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(174, 24)
        Me.Label121.TabIndex = 53
        Me.Label121.Text = "Accélérateur Entropique"
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(9, 628)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(174, 24)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "Fuseur Digital"
        '
        'CheckBox_epee_spectrale
        '
        Me.CheckBox_epee_spectrale.AutoCheck = False
        Me.CheckBox_epee_spectrale.AutoSize = True
        Me.CheckBox_epee_spectrale.Location = New System.Drawing.Point(194, 354)
        Me.CheckBox_epee_spectrale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_epee_spectrale.Name = "CheckBox_epee_spectrale"
        Me.CheckBox_epee_spectrale.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_epee_spectrale.TabIndex = 52
        Me.CheckBox_epee_spectrale.Tag = "formation aux armes exotiques (épée spectrale)"
        Me.CheckBox_epee_spectrale.UseVisualStyleBackColor = True
        '
        'CheckBox_fuseur_digital
        '
        Me.CheckBox_fuseur_digital.AutoCheck = False
        Me.CheckBox_fuseur_digital.AutoSize = True
        Me.CheckBox_fuseur_digital.Location = New System.Drawing.Point(194, 629)
        Me.CheckBox_fuseur_digital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fuseur_digital.Name = "CheckBox_fuseur_digital"
        Me.CheckBox_fuseur_digital.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fuseur_digital.TabIndex = 22
        Me.CheckBox_fuseur_digital.Tag = "formation aux armes exotiques (fuseur digital)"
        Me.CheckBox_fuseur_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_rayon_crux
        '
        Me.CheckBox_fusil_rayon_crux.AutoCheck = False
        Me.CheckBox_fusil_rayon_crux.AutoSize = True
        Me.CheckBox_fusil_rayon_crux.Location = New System.Drawing.Point(194, 449)
        Me.CheckBox_fusil_rayon_crux.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_rayon_crux.Name = "CheckBox_fusil_rayon_crux"
        Me.CheckBox_fusil_rayon_crux.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_rayon_crux.TabIndex = 44
        Me.CheckBox_fusil_rayon_crux.Tag = "formation aux armes exotiques (fusil à rayon crux)"
        Me.CheckBox_fusil_rayon_crux.UseVisualStyleBackColor = True
        '
        'CheckBox_fusil_graviton
        '
        Me.CheckBox_fusil_graviton.AutoCheck = False
        Me.CheckBox_fusil_graviton.AutoSize = True
        Me.CheckBox_fusil_graviton.Location = New System.Drawing.Point(194, 540)
        Me.CheckBox_fusil_graviton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_graviton.Name = "CheckBox_fusil_graviton"
        Me.CheckBox_fusil_graviton.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_graviton.TabIndex = 45
        Me.CheckBox_fusil_graviton.Tag = "formation aux armes exotiques (fusil graviton)"
        Me.CheckBox_fusil_graviton.UseVisualStyleBackColor = True
        '
        'CheckBox_epee_fractale
        '
        Me.CheckBox_epee_fractale.AutoCheck = False
        Me.CheckBox_epee_fractale.AutoSize = True
        Me.CheckBox_epee_fractale.Location = New System.Drawing.Point(194, 291)
        Me.CheckBox_epee_fractale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_epee_fractale.Name = "CheckBox_epee_fractale"
        Me.CheckBox_epee_fractale.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_epee_fractale.TabIndex = 51
        Me.CheckBox_epee_fractale.Tag = "formation aux armes exotiques (épée fractale)"
        Me.CheckBox_epee_fractale.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(9, 289)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(174, 24)
        Me.Label88.TabIndex = 41
        Me.Label88.Text = "Epée Fractale"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(9, 352)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(174, 25)
        Me.Label97.TabIndex = 42
        Me.Label97.Text = "Epée Spectrale"
        '
        'CheckBox_fusil_aiguilles
        '
        Me.CheckBox_fusil_aiguilles.AutoCheck = False
        Me.CheckBox_fusil_aiguilles.AutoSize = True
        Me.CheckBox_fusil_aiguilles.Location = New System.Drawing.Point(194, 386)
        Me.CheckBox_fusil_aiguilles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_aiguilles.Name = "CheckBox_fusil_aiguilles"
        Me.CheckBox_fusil_aiguilles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_aiguilles.TabIndex = 32
        Me.CheckBox_fusil_aiguilles.Tag = "formation aux armes exotiques (fusil à aiguilles)"
        Me.CheckBox_fusil_aiguilles.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(9, 385)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(174, 25)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "Fusil à Aiguilles"
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(9, 448)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(174, 24)
        Me.Label36.TabIndex = 34
        Me.Label36.Text = "Fusil à Rayon Crux"
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(9, 538)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(174, 24)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Fusil Graviton"
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(9, 55)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 24)
        Me.Label23.TabIndex = 60
        Me.Label23.Text = "Gros Fling'"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.CheckBox_fusil_de_chasse_kroot)
        Me.GroupBox53.Controls.Add(Me.Label119)
        Me.GroupBox53.Controls.Add(Me.CheckBox_arbalete_kroot)
        Me.GroupBox53.Controls.Add(Me.Label118)
        Me.GroupBox53.Controls.Add(Me.CheckBox_carabine_kroot)
        Me.GroupBox53.Controls.Add(Me.Label32)
        Me.GroupBox53.Location = New System.Drawing.Point(686, 331)
        Me.GroupBox53.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox53.Size = New System.Drawing.Size(231, 123)
        Me.GroupBox53.TabIndex = 12
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Armes Kroot"
        '
        'CheckBox_fusil_de_chasse_kroot
        '
        Me.CheckBox_fusil_de_chasse_kroot.AutoCheck = False
        Me.CheckBox_fusil_de_chasse_kroot.AutoSize = True
        Me.CheckBox_fusil_de_chasse_kroot.Location = New System.Drawing.Point(194, 82)
        Me.CheckBox_fusil_de_chasse_kroot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_fusil_de_chasse_kroot.Name = "CheckBox_fusil_de_chasse_kroot"
        Me.CheckBox_fusil_de_chasse_kroot.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_fusil_de_chasse_kroot.TabIndex = 35
        Me.CheckBox_fusil_de_chasse_kroot.Tag = "formation aux armes exotiques (fusil de chasse kroot)"
        Me.CheckBox_fusil_de_chasse_kroot.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(9, 80)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(174, 24)
        Me.Label119.TabIndex = 36
        Me.Label119.Text = "Fusil de Chasse Kroot"
        '
        'CheckBox_arbalete_kroot
        '
        Me.CheckBox_arbalete_kroot.AutoCheck = False
        Me.CheckBox_arbalete_kroot.AutoSize = True
        Me.CheckBox_arbalete_kroot.Location = New System.Drawing.Point(194, 54)
        Me.CheckBox_arbalete_kroot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_arbalete_kroot.Name = "CheckBox_arbalete_kroot"
        Me.CheckBox_arbalete_kroot.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_arbalete_kroot.TabIndex = 33
        Me.CheckBox_arbalete_kroot.Tag = "formation aux armes exotiques (arbalète kroot)"
        Me.CheckBox_arbalete_kroot.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(9, 52)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(174, 24)
        Me.Label118.TabIndex = 34
        Me.Label118.Text = "Arbalète Kroot"
        '
        'CheckBox_carabine_kroot
        '
        Me.CheckBox_carabine_kroot.AutoCheck = False
        Me.CheckBox_carabine_kroot.AutoSize = True
        Me.CheckBox_carabine_kroot.Location = New System.Drawing.Point(194, 26)
        Me.CheckBox_carabine_kroot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_carabine_kroot.Name = "CheckBox_carabine_kroot"
        Me.CheckBox_carabine_kroot.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_carabine_kroot.TabIndex = 31
        Me.CheckBox_carabine_kroot.Tag = "formation aux armes exotiques (carabine kroot)"
        Me.CheckBox_carabine_kroot.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(9, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(174, 24)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Carabine Kroot"
        '
        'CheckBox_neurocide
        '
        Me.CheckBox_neurocide.AutoCheck = False
        Me.CheckBox_neurocide.AutoSize = True
        Me.CheckBox_neurocide.Location = New System.Drawing.Point(194, 283)
        Me.CheckBox_neurocide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_neurocide.Name = "CheckBox_neurocide"
        Me.CheckBox_neurocide.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_neurocide.TabIndex = 100
        Me.CheckBox_neurocide.Tag = "formation aux armes exotiques (neurocide)"
        Me.CheckBox_neurocide.UseVisualStyleBackColor = True
        '
        'CheckBox_siffleur_argonite
        '
        Me.CheckBox_siffleur_argonite.AutoCheck = False
        Me.CheckBox_siffleur_argonite.AutoSize = True
        Me.CheckBox_siffleur_argonite.Location = New System.Drawing.Point(194, 435)
        Me.CheckBox_siffleur_argonite.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_siffleur_argonite.Name = "CheckBox_siffleur_argonite"
        Me.CheckBox_siffleur_argonite.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_siffleur_argonite.TabIndex = 108
        Me.CheckBox_siffleur_argonite.Tag = "formation aux armes exotiques (siffleur d'argonite)"
        Me.CheckBox_siffleur_argonite.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(9, 26)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(174, 25)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Lance-Aiguilles Digital"
        '
        'Label147
        '
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Location = New System.Drawing.Point(9, 434)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(174, 25)
        Me.Label147.TabIndex = 107
        Me.Label147.Text = "Siffleur d'Argonite"
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(9, 282)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(174, 25)
        Me.Label144.TabIndex = 99
        Me.Label144.Text = "Neurocide"
        '
        'CheckBox_pistolet_éclateur
        '
        Me.CheckBox_pistolet_éclateur.AutoCheck = False
        Me.CheckBox_pistolet_éclateur.AutoSize = True
        Me.CheckBox_pistolet_éclateur.Location = New System.Drawing.Point(194, 406)
        Me.CheckBox_pistolet_éclateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistolet_éclateur.Name = "CheckBox_pistolet_éclateur"
        Me.CheckBox_pistolet_éclateur.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistolet_éclateur.TabIndex = 106
        Me.CheckBox_pistolet_éclateur.Tag = "formation aux armes exotiques (pistolet éclateur)"
        Me.CheckBox_pistolet_éclateur.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(9, 311)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(174, 25)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Pistolet à Aiguilles"
        '
        'Label148
        '
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Location = New System.Drawing.Point(9, 405)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(174, 25)
        Me.Label148.TabIndex = 105
        Me.Label148.Text = "Pistolet Eclateur"
        '
        'CheckBox_marteau_inertie
        '
        Me.CheckBox_marteau_inertie.AutoCheck = False
        Me.CheckBox_marteau_inertie.AutoSize = True
        Me.CheckBox_marteau_inertie.Location = New System.Drawing.Point(194, 254)
        Me.CheckBox_marteau_inertie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_marteau_inertie.Name = "CheckBox_marteau_inertie"
        Me.CheckBox_marteau_inertie.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_marteau_inertie.TabIndex = 98
        Me.CheckBox_marteau_inertie.Tag = "formation aux armes exotiques (marteau d'inertie)"
        Me.CheckBox_marteau_inertie.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_impulsions
        '
        Me.CheckBox_pistolet_impulsions.AutoCheck = False
        Me.CheckBox_pistolet_impulsions.AutoSize = True
        Me.CheckBox_pistolet_impulsions.Location = New System.Drawing.Point(194, 378)
        Me.CheckBox_pistolet_impulsions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistolet_impulsions.Name = "CheckBox_pistolet_impulsions"
        Me.CheckBox_pistolet_impulsions.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistolet_impulsions.TabIndex = 104
        Me.CheckBox_pistolet_impulsions.Tag = "formation aux armes exotiques (pistolet à impulsions)"
        Me.CheckBox_pistolet_impulsions.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(9, 111)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(174, 24)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "Lance-Fléchettes"
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.Location = New System.Drawing.Point(9, 377)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(174, 25)
        Me.Label146.TabIndex = 103
        Me.Label146.Text = "Pistolet à Impulsions"
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label143.Location = New System.Drawing.Point(9, 252)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(174, 25)
        Me.Label143.TabIndex = 97
        Me.Label143.Text = "Marteau d'Inertie"
        '
        'CheckBox_pistolet_lance_toile
        '
        Me.CheckBox_pistolet_lance_toile.AutoCheck = False
        Me.CheckBox_pistolet_lance_toile.AutoSize = True
        Me.CheckBox_pistolet_lance_toile.Location = New System.Drawing.Point(194, 349)
        Me.CheckBox_pistolet_lance_toile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistolet_lance_toile.Name = "CheckBox_pistolet_lance_toile"
        Me.CheckBox_pistolet_lance_toile.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistolet_lance_toile.TabIndex = 102
        Me.CheckBox_pistolet_lance_toile.Tag = "formation aux armes exotiques (pistolet lance-toile)"
        Me.CheckBox_pistolet_lance_toile.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_aiguilles
        '
        Me.CheckBox_pistolet_aiguilles.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles.AutoSize = True
        Me.CheckBox_pistolet_aiguilles.Location = New System.Drawing.Point(194, 312)
        Me.CheckBox_pistolet_aiguilles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_pistolet_aiguilles.Name = "CheckBox_pistolet_aiguilles"
        Me.CheckBox_pistolet_aiguilles.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_pistolet_aiguilles.TabIndex = 48
        Me.CheckBox_pistolet_aiguilles.Tag = "formation aux armes exotiques (pistolet à aiguilles)"
        Me.CheckBox_pistolet_aiguilles.UseVisualStyleBackColor = True
        '
        'CheckBox_macromarteau
        '
        Me.CheckBox_macromarteau.AutoCheck = False
        Me.CheckBox_macromarteau.AutoSize = True
        Me.CheckBox_macromarteau.Location = New System.Drawing.Point(194, 225)
        Me.CheckBox_macromarteau.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_macromarteau.Name = "CheckBox_macromarteau"
        Me.CheckBox_macromarteau.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_macromarteau.TabIndex = 96
        Me.CheckBox_macromarteau.Tag = "formation aux armes exotiques (macromarteau)"
        Me.CheckBox_macromarteau.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Location = New System.Drawing.Point(9, 348)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(174, 25)
        Me.Label145.TabIndex = 101
        Me.Label145.Text = "Pistolet Lance-Toile"
        '
        'CheckBox_lanceflechettes
        '
        Me.CheckBox_lanceflechettes.AutoCheck = False
        Me.CheckBox_lanceflechettes.AutoSize = True
        Me.CheckBox_lanceflechettes.Location = New System.Drawing.Point(194, 112)
        Me.CheckBox_lanceflechettes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lanceflechettes.Name = "CheckBox_lanceflechettes"
        Me.CheckBox_lanceflechettes.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lanceflechettes.TabIndex = 46
        Me.CheckBox_lanceflechettes.Tag = "formation aux armes exotiques (lance-fléchettes)"
        Me.CheckBox_lanceflechettes.UseVisualStyleBackColor = True
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Location = New System.Drawing.Point(9, 223)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(174, 25)
        Me.Label142.TabIndex = 95
        Me.Label142.Text = "Macromarteau"
        '
        'CheckBox_lanceaiguilles_digital
        '
        Me.CheckBox_lanceaiguilles_digital.AutoCheck = False
        Me.CheckBox_lanceaiguilles_digital.AutoSize = True
        Me.CheckBox_lanceaiguilles_digital.Location = New System.Drawing.Point(194, 28)
        Me.CheckBox_lanceaiguilles_digital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lanceaiguilles_digital.Name = "CheckBox_lanceaiguilles_digital"
        Me.CheckBox_lanceaiguilles_digital.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lanceaiguilles_digital.TabIndex = 23
        Me.CheckBox_lanceaiguilles_digital.Tag = "formation aux armes exotiques (lance-aiguilles digital)"
        Me.CheckBox_lanceaiguilles_digital.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.Location = New System.Drawing.Point(9, 166)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(174, 24)
        Me.Label141.TabIndex = 94
        Me.Label141.Text = "Lanceur Toile-Rasoir"
        '
        'CheckBox_lanceflammes_digital
        '
        Me.CheckBox_lanceflammes_digital.AutoCheck = False
        Me.CheckBox_lanceflammes_digital.AutoSize = True
        Me.CheckBox_lanceflammes_digital.Location = New System.Drawing.Point(194, 57)
        Me.CheckBox_lanceflammes_digital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lanceflammes_digital.Name = "CheckBox_lanceflammes_digital"
        Me.CheckBox_lanceflammes_digital.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lanceflammes_digital.TabIndex = 24
        Me.CheckBox_lanceflammes_digital.Tag = "formation aux armes exotiques (lance-flammes digital)"
        Me.CheckBox_lanceflammes_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_lanceur_toile_rasoir
        '
        Me.CheckBox_lanceur_toile_rasoir.AutoCheck = False
        Me.CheckBox_lanceur_toile_rasoir.AutoSize = True
        Me.CheckBox_lanceur_toile_rasoir.Location = New System.Drawing.Point(194, 168)
        Me.CheckBox_lanceur_toile_rasoir.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lanceur_toile_rasoir.Name = "CheckBox_lanceur_toile_rasoir"
        Me.CheckBox_lanceur_toile_rasoir.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lanceur_toile_rasoir.TabIndex = 93
        Me.CheckBox_lanceur_toile_rasoir.Tag = "formation aux armes exotiques (lance toile-rasoir)"
        Me.CheckBox_lanceur_toile_rasoir.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(9, 55)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(174, 24)
        Me.Label31.TabIndex = 29
        Me.Label31.Text = "Lance-Flammes Digital"
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Location = New System.Drawing.Point(9, 138)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(174, 24)
        Me.Label140.TabIndex = 92
        Me.Label140.Text = "Lance-toile Lourd"
        '
        'CheckBox_laser_digital
        '
        Me.CheckBox_laser_digital.AutoCheck = False
        Me.CheckBox_laser_digital.AutoSize = True
        Me.CheckBox_laser_digital.Location = New System.Drawing.Point(194, 195)
        Me.CheckBox_laser_digital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_laser_digital.Name = "CheckBox_laser_digital"
        Me.CheckBox_laser_digital.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_laser_digital.TabIndex = 17
        Me.CheckBox_laser_digital.Tag = "formation aux armes exotiques (laser digital)"
        Me.CheckBox_laser_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_lance_toile_lourd
        '
        Me.CheckBox_lance_toile_lourd.AutoCheck = False
        Me.CheckBox_lance_toile_lourd.AutoSize = True
        Me.CheckBox_lance_toile_lourd.Location = New System.Drawing.Point(194, 140)
        Me.CheckBox_lance_toile_lourd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lance_toile_lourd.Name = "CheckBox_lance_toile_lourd"
        Me.CheckBox_lance_toile_lourd.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lance_toile_lourd.TabIndex = 91
        Me.CheckBox_lance_toile_lourd.Tag = "formation aux armes exotiques (lance-toile lourd)"
        Me.CheckBox_lance_toile_lourd.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(9, 194)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(174, 24)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Laser Digital"
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!)
        Me.Label139.Location = New System.Drawing.Point(9, 85)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(174, 24)
        Me.Label139.TabIndex = 90
        Me.Label139.Text = "Lance-Flammes Souffle du Dragon"
        '
        'CheckBox_lance_flammes_souffle_dragon
        '
        Me.CheckBox_lance_flammes_souffle_dragon.AutoCheck = False
        Me.CheckBox_lance_flammes_souffle_dragon.AutoSize = True
        Me.CheckBox_lance_flammes_souffle_dragon.Location = New System.Drawing.Point(194, 86)
        Me.CheckBox_lance_flammes_souffle_dragon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_lance_flammes_souffle_dragon.Name = "CheckBox_lance_flammes_souffle_dragon"
        Me.CheckBox_lance_flammes_souffle_dragon.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox_lance_flammes_souffle_dragon.TabIndex = 89
        Me.CheckBox_lance_flammes_souffle_dragon.Tag = "formation aux armes exotiques (lance-flammes souffle du dragon)"
        Me.CheckBox_lance_flammes_souffle_dragon.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.CheckBox_neurocide)
        Me.GroupBox54.Controls.Add(Me.CheckBox_siffleur_argonite)
        Me.GroupBox54.Controls.Add(Me.Label30)
        Me.GroupBox54.Controls.Add(Me.Label147)
        Me.GroupBox54.Controls.Add(Me.Label144)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_éclateur)
        Me.GroupBox54.Controls.Add(Me.Label41)
        Me.GroupBox54.Controls.Add(Me.Label148)
        Me.GroupBox54.Controls.Add(Me.CheckBox_marteau_inertie)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_impulsions)
        Me.GroupBox54.Controls.Add(Me.Label39)
        Me.GroupBox54.Controls.Add(Me.Label146)
        Me.GroupBox54.Controls.Add(Me.Label143)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_lance_toile)
        Me.GroupBox54.Controls.Add(Me.CheckBox_pistolet_aiguilles)
        Me.GroupBox54.Controls.Add(Me.CheckBox_macromarteau)
        Me.GroupBox54.Controls.Add(Me.Label145)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceflechettes)
        Me.GroupBox54.Controls.Add(Me.Label142)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceaiguilles_digital)
        Me.GroupBox54.Controls.Add(Me.Label141)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceflammes_digital)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lanceur_toile_rasoir)
        Me.GroupBox54.Controls.Add(Me.Label31)
        Me.GroupBox54.Controls.Add(Me.Label140)
        Me.GroupBox54.Controls.Add(Me.CheckBox_laser_digital)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lance_toile_lourd)
        Me.GroupBox54.Controls.Add(Me.Label28)
        Me.GroupBox54.Controls.Add(Me.Label139)
        Me.GroupBox54.Controls.Add(Me.CheckBox_lance_flammes_souffle_dragon)
        Me.GroupBox54.Location = New System.Drawing.Point(447, 37)
        Me.GroupBox54.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox54.Size = New System.Drawing.Size(230, 758)
        Me.GroupBox54.TabIndex = 109
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Exotiques (suite)"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.CheckBox_pince_énergétique)
        Me.GroupBox51.Controls.Add(Me.Label76)
        Me.GroupBox51.Controls.Add(Me.CheckBox_fouet_a_grot)
        Me.GroupBox51.Controls.Add(Me.CheckBox_alpagueur)
        Me.GroupBox51.Controls.Add(Me.Label110)
        Me.GroupBox51.Controls.Add(Me.CheckBox_gros_kikoup)
        Me.GroupBox51.Controls.Add(Me.Label111)
        Me.GroupBox51.Controls.Add(Me.Label112)
    End Sub

End Class
