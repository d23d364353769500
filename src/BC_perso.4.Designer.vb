Partial Class BC_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BC_perso))
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox19.Controls.Add(Me.CheckBox_exotiques_fusil_sniper)
        Me.GroupBox19.Location = New System.Drawing.Point(130, 19)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(266, 353)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Exotiques"
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(6, 304)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(231, 15)
        Me.Label89.TabIndex = 72
        Me.Label89.Tag = ""
        Me.Label89.Text = "Neuro-Rasoir"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoCheck = False
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(244, 305)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 71
        Me.CheckBox8.Tag = "formation aux armes exotiques (neuro-rasoir)"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(6, 322)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(231, 15)
        Me.Label90.TabIndex = 70
        Me.Label90.Tag = ""
        Me.Label90.Text = "Rapière de Velkir"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoCheck = False
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(244, 323)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 69
        Me.CheckBox9.Tag = "formation aux armes exotiques (rapière de velkir)"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(7, 268)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(231, 15)
        Me.Label82.TabIndex = 68
        Me.Label82.Tag = ""
        Me.Label82.Text = "Lame Infernale"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoCheck = False
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(244, 269)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 67
        Me.CheckBox6.Tag = "formation aux armes exotiques (lame infernale)"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(6, 286)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(231, 15)
        Me.Label83.TabIndex = 66
        Me.Label83.Tag = ""
        Me.Label83.Text = "Masse d'Os"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoCheck = False
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(244, 287)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 65
        Me.CheckBox7.Tag = "formation aux armes exotiques (masse d'os)"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(6, 232)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(231, 15)
        Me.Label77.TabIndex = 64
        Me.Label77.Tag = ""
        Me.Label77.Text = "Eclat Glacée"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoCheck = False
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(243, 233)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 63
        Me.CheckBox4.Tag = "formation aux armes exotiques (éclat glacée)"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(6, 250)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(231, 15)
        Me.Label80.TabIndex = 62
        Me.Label80.Tag = ""
        Me.Label80.Text = "Lame Ardente"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoCheck = False
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(243, 251)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 61
        Me.CheckBox5.Tag = "formation aux armes exotiques (lame ardente)"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(6, 196)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(231, 15)
        Me.Label73.TabIndex = 60
        Me.Label73.Tag = ""
        Me.Label73.Text = "Dague de Verre Q'sal"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoCheck = False
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(244, 197)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 59
        Me.CheckBox2.Tag = "formation aux armes exotiques (dague de verre q'sal)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(6, 214)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(231, 15)
        Me.Label74.TabIndex = 58
        Me.Label74.Tag = ""
        Me.Label74.Text = "Dépeceur"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoCheck = False
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(244, 215)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 57
        Me.CheckBox3.Tag = "formation aux armes exotiques (dépeceur)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_détonateur_intensification_sismique
        '
        Me.CheckBox_exotiques_détonateur_intensification_sismique.AutoCheck = False
        Me.CheckBox_exotiques_détonateur_intensification_sismique.AutoSize = True
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Location = New System.Drawing.Point(244, 53)
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Name = "CheckBox_exotiques_détonateur_intensification_sismique"
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_détonateur_intensification_sismique.TabIndex = 51
        Me.CheckBox_exotiques_détonateur_intensification_sismique.Tag = "formation aux armes exotiques (éclateur sonique de noise marine)"
        Me.CheckBox_exotiques_détonateur_intensification_sismique.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(6, 160)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(231, 15)
        Me.Label67.TabIndex = 52
        Me.Label67.Tag = ""
        Me.Label67.Text = "Arme de la Peste"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(6, 124)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(231, 15)
        Me.Label76.TabIndex = 54
        Me.Label76.Tag = ""
        Me.Label76.Text = "Lance-Toile Lacérant"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(6, 52)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(231, 15)
        Me.Label78.TabIndex = 53
        Me.Label78.Tag = ""
        Me.Label78.Text = "Eclateur Sonique de Noise Marine"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_pistolet_techxorcisme
        '
        Me.CheckBox_exotiques_pistolet_techxorcisme.AutoCheck = False
        Me.CheckBox_exotiques_pistolet_techxorcisme.AutoSize = True
        Me.CheckBox_exotiques_pistolet_techxorcisme.Location = New System.Drawing.Point(244, 161)
        Me.CheckBox_exotiques_pistolet_techxorcisme.Name = "CheckBox_exotiques_pistolet_techxorcisme"
        Me.CheckBox_exotiques_pistolet_techxorcisme.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_pistolet_techxorcisme.TabIndex = 47
        Me.CheckBox_exotiques_pistolet_techxorcisme.Tag = "formation aux armes exotiques (arme de la peste)"
        Me.CheckBox_exotiques_pistolet_techxorcisme.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_lance_toile
        '
        Me.CheckBox_exotiques_lance_toile.AutoCheck = False
        Me.CheckBox_exotiques_lance_toile.AutoSize = True
        Me.CheckBox_exotiques_lance_toile.Location = New System.Drawing.Point(244, 125)
        Me.CheckBox_exotiques_lance_toile.Name = "CheckBox_exotiques_lance_toile"
        Me.CheckBox_exotiques_lance_toile.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_lance_toile.TabIndex = 48
        Me.CheckBox_exotiques_lance_toile.Tag = "formation aux armes exotiques (lance-toile lacérant)"
        Me.CheckBox_exotiques_lance_toile.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(6, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(231, 15)
        Me.Label88.TabIndex = 55
        Me.Label88.Tag = ""
        Me.Label88.Text = "Blastmaster de Noise Marine"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(6, 34)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(231, 15)
        Me.Label97.TabIndex = 56
        Me.Label97.Tag = ""
        Me.Label97.Text = "Canon à Déchirement Warp"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_canon_atomiseur
        '
        Me.CheckBox_exotiques_canon_atomiseur.AutoCheck = False
        Me.CheckBox_exotiques_canon_atomiseur.AutoSize = True
        Me.CheckBox_exotiques_canon_atomiseur.Location = New System.Drawing.Point(244, 17)
        Me.CheckBox_exotiques_canon_atomiseur.Name = "CheckBox_exotiques_canon_atomiseur"
        Me.CheckBox_exotiques_canon_atomiseur.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_canon_atomiseur.TabIndex = 49
        Me.CheckBox_exotiques_canon_atomiseur.Tag = "formation aux armes exotiques (blastmaster de noise marine)"
        Me.CheckBox_exotiques_canon_atomiseur.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_canon_graviton
        '
        Me.CheckBox_exotiques_canon_graviton.AutoCheck = False
        Me.CheckBox_exotiques_canon_graviton.AutoSize = True
        Me.CheckBox_exotiques_canon_graviton.Location = New System.Drawing.Point(244, 35)
        Me.CheckBox_exotiques_canon_graviton.Name = "CheckBox_exotiques_canon_graviton"
        Me.CheckBox_exotiques_canon_graviton.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_canon_graviton.TabIndex = 50
        Me.CheckBox_exotiques_canon_graviton.Tag = "formation aux armes exotiques (canon à déchirement warp)"
        Me.CheckBox_exotiques_canon_graviton.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_lance_flammes_digital
        '
        Me.CheckBox_exotiques_lance_flammes_digital.AutoCheck = False
        Me.CheckBox_exotiques_lance_flammes_digital.AutoSize = True
        Me.CheckBox_exotiques_lance_flammes_digital.Location = New System.Drawing.Point(244, 107)
        Me.CheckBox_exotiques_lance_flammes_digital.Name = "CheckBox_exotiques_lance_flammes_digital"
        Me.CheckBox_exotiques_lance_flammes_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_lance_flammes_digital.TabIndex = 41
        Me.CheckBox_exotiques_lance_flammes_digital.Tag = "formation aux armes exotiques (fusil long de type reaver)"
        Me.CheckBox_exotiques_lance_flammes_digital.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(6, 178)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(231, 15)
        Me.Label33.TabIndex = 42
        Me.Label33.Tag = ""
        Me.Label33.Text = "Croc-Dague"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(6, 142)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(231, 15)
        Me.Label34.TabIndex = 44
        Me.Label34.Tag = ""
        Me.Label34.Text = "Sirène de la Mort de Noise Marine"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(6, 106)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(231, 15)
        Me.Label35.TabIndex = 43
        Me.Label35.Tag = ""
        Me.Label35.Text = "Fusil Long de Type Reaver"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_rayon_conversion
        '
        Me.CheckBox_exotiques_rayon_conversion.AutoCheck = False
        Me.CheckBox_exotiques_rayon_conversion.AutoSize = True
        Me.CheckBox_exotiques_rayon_conversion.Location = New System.Drawing.Point(244, 179)
        Me.CheckBox_exotiques_rayon_conversion.Name = "CheckBox_exotiques_rayon_conversion"
        Me.CheckBox_exotiques_rayon_conversion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_rayon_conversion.TabIndex = 37
        Me.CheckBox_exotiques_rayon_conversion.Tag = "formation aux armes exotiques (croc-dague)"
        Me.CheckBox_exotiques_rayon_conversion.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_laser_digital
        '
        Me.CheckBox_exotiques_laser_digital.AutoCheck = False
        Me.CheckBox_exotiques_laser_digital.AutoSize = True
        Me.CheckBox_exotiques_laser_digital.Location = New System.Drawing.Point(243, 143)
        Me.CheckBox_exotiques_laser_digital.Name = "CheckBox_exotiques_laser_digital"
        Me.CheckBox_exotiques_laser_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_laser_digital.TabIndex = 38
        Me.CheckBox_exotiques_laser_digital.Tag = "formation aux armes exotiques (sirène de la mort de noise marine)"
        Me.CheckBox_exotiques_laser_digital.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(6, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(231, 15)
        Me.Label36.TabIndex = 45
        Me.Label36.Tag = ""
        Me.Label36.Text = "Fusil Eclateur"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(6, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(231, 15)
        Me.Label37.TabIndex = 46
        Me.Label37.Tag = ""
        Me.Label37.Text = "Fusil Electromagnétique à Répétition"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_exotiques_fuseur_digital
        '
        Me.CheckBox_exotiques_fuseur_digital.AutoCheck = False
        Me.CheckBox_exotiques_fuseur_digital.AutoSize = True
        Me.CheckBox_exotiques_fuseur_digital.Location = New System.Drawing.Point(244, 71)
        Me.CheckBox_exotiques_fuseur_digital.Name = "CheckBox_exotiques_fuseur_digital"
        Me.CheckBox_exotiques_fuseur_digital.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_fuseur_digital.TabIndex = 39
        Me.CheckBox_exotiques_fuseur_digital.Tag = "formation aux armes exotiques (fusil éclateur)"
        Me.CheckBox_exotiques_fuseur_digital.UseVisualStyleBackColor = True
        '
        'CheckBox_exotiques_fusil_sniper
        '
        Me.CheckBox_exotiques_fusil_sniper.AutoCheck = False
        Me.CheckBox_exotiques_fusil_sniper.AutoSize = True
        Me.CheckBox_exotiques_fusil_sniper.Location = New System.Drawing.Point(244, 89)
        Me.CheckBox_exotiques_fusil_sniper.Name = "CheckBox_exotiques_fusil_sniper"
        Me.CheckBox_exotiques_fusil_sniper.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_exotiques_fusil_sniper.TabIndex = 40
        Me.CheckBox_exotiques_fusil_sniper.Tag = "formation aux armes exotiques (fusil électromagnétique à répétition)"
        Me.CheckBox_exotiques_fusil_sniper.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.CheckBox_lanceurs)
        Me.GroupBox4.Controls.Add(Me.CheckBox_tronçonneuses)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.CheckBox_fusion)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label84)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.CheckBox_lance_flammes)
        Me.GroupBox4.Controls.Add(Me.CheckBox_plasma)
        Me.GroupBox4.Controls.Add(Me.Label99)
        Me.GroupBox4.Controls.Add(Me.CheckBox_primitives)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.CheckBox_ms)
        Me.GroupBox4.Controls.Add(Me.CheckBox_base_universelles)
        Me.GroupBox4.Controls.Add(Me.Label86)
        Me.GroupBox4.Controls.Add(Me.CheckBox_lasers)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.Label101)
        Me.GroupBox4.Controls.Add(Me.CheckBox_bolts)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(118, 222)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(6, 106)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(83, 15)
        Me.Label42.TabIndex = 44
        Me.Label42.Text = "Lanceurs"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lanceurs
        '
        Me.CheckBox_lanceurs.AutoCheck = False
        Me.CheckBox_lanceurs.AutoSize = True
        Me.CheckBox_lanceurs.Location = New System.Drawing.Point(95, 107)
        Me.CheckBox_lanceurs.Name = "CheckBox_lanceurs"
        Me.CheckBox_lanceurs.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lanceurs.TabIndex = 43
        Me.CheckBox_lanceurs.Tag = "formation aux armes (lanceurs)"
        Me.CheckBox_lanceurs.UseVisualStyleBackColor = True
        '
        'CheckBox_tronçonneuses
        '
        Me.CheckBox_tronçonneuses.AutoCheck = False
        Me.CheckBox_tronçonneuses.AutoSize = True
        Me.CheckBox_tronçonneuses.Location = New System.Drawing.Point(95, 197)
        Me.CheckBox_tronçonneuses.Name = "CheckBox_tronçonneuses"
        Me.CheckBox_tronçonneuses.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_tronçonneuses.TabIndex = 43
        Me.CheckBox_tronçonneuses.Tag = "formation aux armes (tronçonneuses)"
        Me.CheckBox_tronçonneuses.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(95, 35)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 45
        Me.CheckBox1.Tag = "formation aux armes (décharges)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(6, 70)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(83, 15)
        Me.Label106.TabIndex = 42
        Me.Label106.Text = "Fusion"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_fusion
        '
        Me.CheckBox_fusion.AutoCheck = False
        Me.CheckBox_fusion.AutoSize = True
        Me.CheckBox_fusion.Location = New System.Drawing.Point(95, 71)
        Me.CheckBox_fusion.Name = "CheckBox_fusion"
        Me.CheckBox_fusion.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_fusion.TabIndex = 41
        Me.CheckBox_fusion.Tag = "formation aux armes (fusion)"
        Me.CheckBox_fusion.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(6, 196)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(83, 15)
        Me.Label38.TabIndex = 44
        Me.Label38.Text = "Tronçonneuses"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(6, 160)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(83, 15)
        Me.Label84.TabIndex = 44
        Me.Label84.Text = "Plasma"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(6, 124)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(83, 15)
        Me.Label87.TabIndex = 35
        Me.Label87.Text = "Lasers"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(6, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 15)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Décharges"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lance_flammes
        '
        Me.CheckBox_lance_flammes.AutoCheck = False
        Me.CheckBox_lance_flammes.AutoSize = True
        Me.CheckBox_lance_flammes.Location = New System.Drawing.Point(95, 89)
        Me.CheckBox_lance_flammes.Name = "CheckBox_lance_flammes"
        Me.CheckBox_lance_flammes.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lance_flammes.TabIndex = 33
        Me.CheckBox_lance_flammes.Tag = "formation aux armes (lance-flammes)"
        Me.CheckBox_lance_flammes.UseVisualStyleBackColor = True
        '
        'CheckBox_plasma
        '
        Me.CheckBox_plasma.AutoCheck = False
        Me.CheckBox_plasma.AutoSize = True
        Me.CheckBox_plasma.Location = New System.Drawing.Point(95, 161)
        Me.CheckBox_plasma.Name = "CheckBox_plasma"
        Me.CheckBox_plasma.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_plasma.TabIndex = 43
        Me.CheckBox_plasma.Tag = "formation aux armes (plasma)"
        Me.CheckBox_plasma.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(6, 88)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(83, 15)
        Me.Label99.TabIndex = 35
        Me.Label99.Text = "Lance-Flammes"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_primitives
        '
        Me.CheckBox_primitives.AutoCheck = False
        Me.CheckBox_primitives.AutoSize = True
        Me.CheckBox_primitives.Location = New System.Drawing.Point(95, 179)
        Me.CheckBox_primitives.Name = "CheckBox_primitives"
        Me.CheckBox_primitives.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_primitives.TabIndex = 23
        Me.CheckBox_primitives.Tag = "formation aux armes (primitives)"
        Me.CheckBox_primitives.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(6, 142)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(83, 15)
        Me.Label100.TabIndex = 35
        Me.Label100.Text = "Mun. Solides"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_ms
        '
        Me.CheckBox_ms.AutoCheck = False
        Me.CheckBox_ms.AutoSize = True
        Me.CheckBox_ms.Location = New System.Drawing.Point(95, 143)
        Me.CheckBox_ms.Name = "CheckBox_ms"
        Me.CheckBox_ms.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ms.TabIndex = 17
        Me.CheckBox_ms.Tag = "formation aux armes (munitions solides)"
        Me.CheckBox_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_universelles
        '
        Me.CheckBox_base_universelles.AutoCheck = False
        Me.CheckBox_base_universelles.AutoSize = True
        Me.CheckBox_base_universelles.Location = New System.Drawing.Point(95, 53)
        Me.CheckBox_base_universelles.Name = "CheckBox_base_universelles"
        Me.CheckBox_base_universelles.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_base_universelles.TabIndex = 38
        Me.CheckBox_base_universelles.Tag = "formation aux armes (énergétiques)"
        Me.CheckBox_base_universelles.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(6, 178)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(83, 15)
        Me.Label86.TabIndex = 36
        Me.Label86.Text = "Primitives"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lasers
        '
        Me.CheckBox_lasers.AutoCheck = False
        Me.CheckBox_lasers.AutoSize = True
        Me.CheckBox_lasers.Location = New System.Drawing.Point(95, 125)
        Me.CheckBox_lasers.Name = "CheckBox_lasers"
        Me.CheckBox_lasers.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_lasers.TabIndex = 18
        Me.CheckBox_lasers.Tag = "formation aux armes (lasers)"
        Me.CheckBox_lasers.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(6, 52)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(83, 15)
        Me.Label85.TabIndex = 37
        Me.Label85.Text = "Energétiques"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'CheckBox_bolts
        '
        Me.CheckBox_bolts.AutoCheck = False
        Me.CheckBox_bolts.AutoSize = True
        Me.CheckBox_bolts.Location = New System.Drawing.Point(95, 17)
        Me.CheckBox_bolts.Name = "CheckBox_bolts"
        Me.CheckBox_bolts.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_bolts.TabIndex = 19
        Me.CheckBox_bolts.Tag = "formation aux armes (bolts)"
        Me.CheckBox_bolts.UseVisualStyleBackColor = True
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
        Me.equipement.Controls.Add(Me.GroupBox36)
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
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.Label_poids_transporté)
        Me.GroupBox54.Location = New System.Drawing.Point(934, 745)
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
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.bouton_ajout_équipement_libre)
        Me.GroupBox36.Controls.Add(Me.bouton_suppr_équipement)
        Me.GroupBox36.Controls.Add(Me.bouton_ajout_équipement)
        Me.GroupBox36.Controls.Add(Me.ListBox_équipements)
        Me.GroupBox36.Location = New System.Drawing.Point(413, 565)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(515, 249)
        Me.GroupBox36.TabIndex = 35
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Equipements"
        '
        'bouton_ajout_équipement_libre
        '
        Me.bouton_ajout_équipement_libre.Location = New System.Drawing.Point(321, 187)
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
        Me.ListBox_équipements.Size = New System.Drawing.Size(503, 147)
        Me.ListBox_équipements.Sorted = True
        Me.ListBox_équipements.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(934, 565)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(162, 96)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label_pa_jambe_droite
        '
        Me.Label_pa_jambe_droite.AutoSize = True
        Me.Label_pa_jambe_droite.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Label_pa_jambe_droite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_pa_jambe_droite.Location = New System.Drawing.Point(1154, 772)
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
        Me.Label_pa_jambe_gauche.Location = New System.Drawing.Point(1297, 772)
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
        Me.Label_pa_corps.Location = New System.Drawing.Point(1223, 645)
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
        Me.Label_pa_bras_gauche.Location = New System.Drawing.Point(1312, 627)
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
        Me.Label_pa_bras_droit.Location = New System.Drawing.Point(1137, 627)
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
        Me.Label_pa_tête.Location = New System.Drawing.Point(1223, 551)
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
        Me.DataGridView_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.qualité_armure, Me.id_armure, Me.index_armure, Me.améliorations_armure, Me.ajout_amel_armure, Me.suppr_amel_armure, Me.sys_aux_armure, Me.ajout_sys_aux_armure, Me.suppr_sys_aux_armure, Me.person_armure, Me.ajout_person_armure, Me.suppr_armure, Me.armure_portée, Me.description_armure})
        Me.DataGridView_armures.Location = New System.Drawing.Point(9, 390)
        Me.DataGridView_armures.MultiSelect = False
        Me.DataGridView_armures.Name = "DataGridView_armures"
        Me.DataGridView_armures.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armures.RowHeadersVisible = False
        Me.DataGridView_armures.Size = New System.Drawing.Size(1081, 127)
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
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_tête.DefaultCellStyle = DataGridViewCellStyle40
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.MinimumWidth = 35
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        Me.pa_tête.Width = 35
        '
        'pa_bras
        '
        Me.pa_bras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_bras.DefaultCellStyle = DataGridViewCellStyle41
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.MinimumWidth = 35
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        Me.pa_bras.Width = 35
        '
        'pa_corps
        '
        Me.pa_corps.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_corps.DefaultCellStyle = DataGridViewCellStyle42
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.MinimumWidth = 40
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        Me.pa_corps.Width = 40
        '
        'pa_jambes
        '
        Me.pa_jambes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pa_jambes.DefaultCellStyle = DataGridViewCellStyle43
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.MinimumWidth = 45
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        Me.pa_jambes.Width = 45
        '
        'qualité_armure
        '
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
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
        'améliorations_armure
        '
        Me.améliorations_armure.HeaderText = "Améliorations"
        Me.améliorations_armure.Name = "améliorations_armure"
        Me.améliorations_armure.Width = 94
        '
        'ajout_amel_armure
        '
        Me.ajout_amel_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_amel_armure.HeaderText = "Ajout Amel."
        Me.ajout_amel_armure.MinimumWidth = 40
        Me.ajout_amel_armure.Name = "ajout_amel_armure"
        Me.ajout_amel_armure.ReadOnly = True
        Me.ajout_amel_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ajout_amel_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ajout_amel_armure.Text = "+"
        Me.ajout_amel_armure.ToolTipText = "Ajouter une amélioration"
        Me.ajout_amel_armure.UseColumnTextForButtonValue = True
        Me.ajout_amel_armure.Width = 40
        '
        'suppr_amel_armure
        '
        Me.suppr_amel_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_amel_armure.HeaderText = "Suppr. Amel"
        Me.suppr_amel_armure.MinimumWidth = 40
        Me.suppr_amel_armure.Name = "suppr_amel_armure"
        Me.suppr_amel_armure.ReadOnly = True
        Me.suppr_amel_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.suppr_amel_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.suppr_amel_armure.Text = "-"
        Me.suppr_amel_armure.ToolTipText = "Supprimer une amélioration"
        Me.suppr_amel_armure.UseColumnTextForButtonValue = True
        Me.suppr_amel_armure.Width = 40
        '
        'sys_aux_armure
        '
        Me.sys_aux_armure.HeaderText = "Systèmes Aux."
        Me.sys_aux_armure.Name = "sys_aux_armure"
        Me.sys_aux_armure.Width = 93
        '
        'ajout_sys_aux_armure
        '
        Me.ajout_sys_aux_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_sys_aux_armure.HeaderText = "Ajout Sys. Aux."
        Me.ajout_sys_aux_armure.MinimumWidth = 80
        Me.ajout_sys_aux_armure.Name = "ajout_sys_aux_armure"
        Me.ajout_sys_aux_armure.ReadOnly = True
        Me.ajout_sys_aux_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ajout_sys_aux_armure.Text = "+"
        Me.ajout_sys_aux_armure.ToolTipText = "Ajouter un système auxiliaire"
        Me.ajout_sys_aux_armure.UseColumnTextForButtonValue = True
        Me.ajout_sys_aux_armure.Width = 80
        '
        'suppr_sys_aux_armure
        '
        Me.suppr_sys_aux_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_sys_aux_armure.HeaderText = "Suppr. Sys. Aux."
        Me.suppr_sys_aux_armure.MinimumWidth = 60
        Me.suppr_sys_aux_armure.Name = "suppr_sys_aux_armure"
        Me.suppr_sys_aux_armure.ReadOnly = True
        Me.suppr_sys_aux_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.suppr_sys_aux_armure.Text = "-"
        Me.suppr_sys_aux_armure.ToolTipText = "Supprimer un système auxiliaire"
        Me.suppr_sys_aux_armure.UseColumnTextForButtonValue = True
        Me.suppr_sys_aux_armure.Width = 60
        '
        'person_armure
        '
        Me.person_armure.HeaderText = "Personnalisations"
        Me.person_armure.Name = "person_armure"
        Me.person_armure.Width = 114
        '
        'ajout_person_armure
        '
        Me.ajout_person_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_person_armure.HeaderText = "Ajout Person."
        Me.ajout_person_armure.MinimumWidth = 60
        Me.ajout_person_armure.Name = "ajout_person_armure"
        Me.ajout_person_armure.ReadOnly = True
        Me.ajout_person_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ajout_person_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ajout_person_armure.Text = "+"
        Me.ajout_person_armure.ToolTipText = "Ajouter une personnalisation"
        Me.ajout_person_armure.UseColumnTextForButtonValue = True
        Me.ajout_person_armure.Width = 60
        '
        'suppr_armure
        '
        Me.suppr_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_armure.HeaderText = "Supp. Arm."
        Me.suppr_armure.MinimumWidth = 35
        Me.suppr_armure.Name = "suppr_armure"
        Me.suppr_armure.ReadOnly = True
        Me.suppr_armure.Text = "-"
        Me.suppr_armure.ToolTipText = "Supprimer une armure"
        Me.suppr_armure.UseColumnTextForButtonValue = True
        Me.suppr_armure.Width = 35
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
        'description_armure
        '
        Me.description_armure.HeaderText = "Description"
        Me.description_armure.Name = "description_armure"
        Me.description_armure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.description_armure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description_armure.Width = 66
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.bouton_ajouter_armure)
        Me.GroupBox35.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(1093, 188)
        Me.GroupBox35.TabIndex = 15
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Armures"
        '
        'bouton_ajouter_armure
        '
        Me.bouton_ajouter_armure.AutoSize = True
        Me.bouton_ajouter_armure.Location = New System.Drawing.Point(6, 152)
        Me.bouton_ajouter_armure.Name = "bouton_ajouter_armure"
        Me.bouton_ajouter_armure.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajouter_armure.TabIndex = 16
        Me.bouton_ajouter_armure.Tag = "armure"
        Me.bouton_ajouter_armure.Text = "Ajouter une armure"
        Me.bouton_ajouter_armure.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_démon)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox33.Controls.Add(Me.DataGridView_armes)
        Me.GroupBox33.Location = New System.Drawing.Point(3, 21)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1220, 344)
        Me.GroupBox33.TabIndex = 14
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes"
        '
        'bouton_ajout_arme_démon
        '
        Me.bouton_ajout_arme_démon.AutoSize = True
        Me.bouton_ajout_arme_démon.Location = New System.Drawing.Point(346, 315)
        Me.bouton_ajout_arme_démon.Name = "bouton_ajout_arme_démon"
        Me.bouton_ajout_arme_démon.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajout_arme_démon.TabIndex = 3
        Me.bouton_ajout_arme_démon.Tag = "démon"
        Me.bouton_ajout_arme_démon.Text = "Ajouter une arme démon"
        Me.bouton_ajout_arme_démon.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_distance
        '
        Me.bouton_ajout_arme_distance.AutoSize = True
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(191, 314)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(149, 23)
        Me.bouton_ajout_arme_distance.TabIndex = 2
        Me.bouton_ajout_arme_distance.Tag = "distance"
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        '
        'bouton_ajout_arme_cac
        '
        Me.bouton_ajout_arme_cac.AutoSize = True
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(6, 314)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajout_arme_cac.TabIndex = 1
        Me.bouton_ajout_arme_cac.Tag = "corps à corps"
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        '
        'DataGridView_armes
        '
        Me.DataGridView_armes.AllowUserToAddRows = False
        Me.DataGridView_armes.AllowUserToResizeRows = False
        Me.DataGridView_armes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_arme, Me.genre_arme, Me.type_arme, Me.groupe_arme, Me.portée_arme, Me.modes_arme, Me.dégâts_arme, Me.type_dégâts_arme, Me.pénétration_arme, Me.autonomie_arme, Me.rechargement_arme, Me.qualité_arme, Me.accessoires_arme, Me.defaut_arme, Me.attributs_arme, Me.id_arme, Me.index_arme, Me.ajout_accessoire_arme, Me.suppr_accessoire_arme, Me.ajout_attribut_arme, Me.suppr_attribut_arme, Me.ajout_defaut_arme, Me.suppr_defaut_arme, Me.supprimer_arme, Me.description_arme})
        Me.DataGridView_armes.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView_armes.MultiSelect = False
        Me.DataGridView_armes.Name = "DataGridView_armes"
        Me.DataGridView_armes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_armes.RowHeadersVisible = False
        Me.DataGridView_armes.Size = New System.Drawing.Size(1208, 289)
        Me.DataGridView_armes.TabIndex = 0
        '
        'nom_arme
        '
        Me.nom_arme.Frozen = True
        Me.nom_arme.HeaderText = "Nom"
        Me.nom_arme.Name = "nom_arme"
        Me.nom_arme.Width = 54
        '
        'genre_arme
        '
        Me.genre_arme.HeaderText = "Genre"
        Me.genre_arme.Name = "genre_arme"
        Me.genre_arme.ReadOnly = True
        Me.genre_arme.Width = 61
        '
        'type_arme
        '
        Me.type_arme.HeaderText = "Type"
        Me.type_arme.Name = "type_arme"
        Me.type_arme.ReadOnly = True
        Me.type_arme.Width = 56
        '
        'groupe_arme
        '
        Me.groupe_arme.HeaderText = "Groupe"
        Me.groupe_arme.Name = "groupe_arme"
        Me.groupe_arme.ReadOnly = True
        Me.groupe_arme.Width = 67
        '
        'portée_arme
        '
        Me.portée_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.portée_arme.HeaderText = "Portée"
        Me.portée_arme.MinimumWidth = 42
        Me.portée_arme.Name = "portée_arme"
        Me.portée_arme.ReadOnly = True
        Me.portée_arme.Width = 42
        '
        'modes_arme
        '
        Me.modes_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.modes_arme.HeaderText = "Modes"
        Me.modes_arme.MinimumWidth = 42
        Me.modes_arme.Name = "modes_arme"
        Me.modes_arme.ReadOnly = True
        Me.modes_arme.Width = 42
        '
        'dégâts_arme
        '
        Me.dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dégâts_arme.HeaderText = "Dégâts"
        Me.dégâts_arme.Name = "dégâts_arme"
        Me.dégâts_arme.ReadOnly = True
        Me.dégâts_arme.Width = 5
        '
        'type_dégâts_arme
        '
        Me.type_dégâts_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.type_dégâts_arme.HeaderText = "T."
        Me.type_dégâts_arme.MinimumWidth = 7
        Me.type_dégâts_arme.Name = "type_dégâts_arme"
        Me.type_dégâts_arme.ReadOnly = True
        Me.type_dégâts_arme.ToolTipText = "Type de Dégâts"
        Me.type_dégâts_arme.Width = 7
        '
        'pénétration_arme
        '
        Me.pénétration_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pénétration_arme.DefaultCellStyle = DataGridViewCellStyle44
        Me.pénétration_arme.HeaderText = "Pén."
        Me.pénétration_arme.MinimumWidth = 35
        Me.pénétration_arme.Name = "pénétration_arme"
        Me.pénétration_arme.ReadOnly = True
        Me.pénétration_arme.ToolTipText = "Pénétration"
        Me.pénétration_arme.Width = 35
        '
        'autonomie_arme
        '
        Me.autonomie_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.autonomie_arme.DefaultCellStyle = DataGridViewCellStyle45
        Me.autonomie_arme.HeaderText = "AT"
        Me.autonomie_arme.MinimumWidth = 25
        Me.autonomie_arme.Name = "autonomie_arme"
        Me.autonomie_arme.ReadOnly = True
        Me.autonomie_arme.ToolTipText = "Autonomie"
        Me.autonomie_arme.Width = 25
        '
        'rechargement_arme
        '
        Me.rechargement_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rechargement_arme.DefaultCellStyle = DataGridViewCellStyle46
        Me.rechargement_arme.HeaderText = "Rech."
        Me.rechargement_arme.MinimumWidth = 38
        Me.rechargement_arme.Name = "rechargement_arme"
        Me.rechargement_arme.ReadOnly = True
        Me.rechargement_arme.ToolTipText = "Rechargement"
        Me.rechargement_arme.Width = 38
        '
        'qualité_arme
        '
        Me.qualité_arme.HeaderText = "Qualité"
        Me.qualité_arme.Items.AddRange(New Object() {"Médiocre", "Moyenne", "Bonne", "Exceptionnelle"})
        Me.qualité_arme.Name = "qualité_arme"
        Me.qualité_arme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qualité_arme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.qualité_arme.Width = 65
        '
        'accessoires_arme
        '
        Me.accessoires_arme.HeaderText = "Accessoires"
        Me.accessoires_arme.Name = "accessoires_arme"
        Me.accessoires_arme.ReadOnly = True
        Me.accessoires_arme.ToolTipText = "Accessoires"
        Me.accessoires_arme.Width = 89
        '
        'defaut_arme
        '
        Me.defaut_arme.HeaderText = "Défaut"
        Me.defaut_arme.Name = "defaut_arme"
        Me.defaut_arme.Width = 64
        '
        'attributs_arme
        '
        Me.attributs_arme.HeaderText = "Attributs"
        Me.attributs_arme.Name = "attributs_arme"
        Me.attributs_arme.ReadOnly = True
        Me.attributs_arme.ToolTipText = "Attributs"
        Me.attributs_arme.Width = 70
        '
        'id_arme
        '
        Me.id_arme.HeaderText = "id"
        Me.id_arme.Name = "id_arme"
        Me.id_arme.ReadOnly = True
        Me.id_arme.Visible = False
        Me.id_arme.Width = 40
        '
        'index_arme
        '
        Me.index_arme.HeaderText = "index"
        Me.index_arme.Name = "index_arme"
        Me.index_arme.ReadOnly = True
        Me.index_arme.Visible = False
        Me.index_arme.Width = 57
        '
        'ajout_accessoire_arme
        '
        Me.ajout_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_accessoire_arme.HeaderText = "Ajout Acc."
        Me.ajout_accessoire_arme.MinimumWidth = 35
        Me.ajout_accessoire_arme.Name = "ajout_accessoire_arme"
        Me.ajout_accessoire_arme.ReadOnly = True
        Me.ajout_accessoire_arme.Text = "+"
        Me.ajout_accessoire_arme.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire_arme.UseColumnTextForButtonValue = True
        Me.ajout_accessoire_arme.Width = 35
        '
        'suppr_accessoire_arme
        '
        Me.suppr_accessoire_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_accessoire_arme.HeaderText = "Suppr. Acc."
        Me.suppr_accessoire_arme.MinimumWidth = 40
        Me.suppr_accessoire_arme.Name = "suppr_accessoire_arme"
        Me.suppr_accessoire_arme.ReadOnly = True
        Me.suppr_accessoire_arme.Text = "-"
        Me.suppr_accessoire_arme.ToolTipText = "Supprimer un accessoire"
        Me.suppr_accessoire_arme.UseColumnTextForButtonValue = True
        Me.suppr_accessoire_arme.Width = 40
        '
        'ajout_attribut_arme
        '
        Me.ajout_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_attribut_arme.HeaderText = "Ajout Att."
        Me.ajout_attribut_arme.MinimumWidth = 35
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        '
        'suppr_attribut_arme
        '
        Me.suppr_attribut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.suppr_attribut_arme.HeaderText = "Suppr. Att."
        Me.suppr_attribut_arme.MinimumWidth = 40
        Me.suppr_attribut_arme.Name = "suppr_attribut_arme"
        Me.suppr_attribut_arme.ReadOnly = True
        Me.suppr_attribut_arme.Text = "-"
        Me.suppr_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.suppr_attribut_arme.UseColumnTextForButtonValue = True
        Me.suppr_attribut_arme.Width = 40
        '
        'ajout_defaut_arme
        '
        Me.ajout_defaut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ajout_defaut_arme.HeaderText = "Ajout Def."
        Me.ajout_defaut_arme.MinimumWidth = 35
        Me.ajout_defaut_arme.Name = "ajout_defaut_arme"
        Me.ajout_defaut_arme.ReadOnly = True
        Me.ajout_defaut_arme.Text = "+"
        Me.ajout_defaut_arme.ToolTipText = "Ajouter un défaut"
        Me.ajout_defaut_arme.UseColumnTextForButtonValue = True
        Me.ajout_defaut_arme.Width = 35
        '
        'suppr_defaut_arme
        '
        Me.suppr_defaut_arme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
    End Sub

End Class
