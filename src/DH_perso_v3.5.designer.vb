Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label149.Text = "Mun. Solides"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_ms
        '
        Me.CheckBox_lourdes_ms.AutoCheck = False
        Me.CheckBox_lourdes_ms.AutoSize = True
        Me.CheckBox_lourdes_ms.Location = New System.Drawing.Point(127, 27)
        Me.CheckBox_lourdes_ms.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_ms.Name = "CheckBox_lourdes_ms"
        Me.CheckBox_lourdes_ms.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_ms.TabIndex = 24
        Me.CheckBox_lourdes_ms.Tag = "formation aux armes lourdes (ms)"
        Me.CheckBox_lourdes_ms.UseVisualStyleBackColor = True
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Label77)
        Me.GroupBox51.Controls.Add(Me.CheckBox_jet_universelles)
        Me.GroupBox51.Controls.Add(Me.CheckBox_jet_tronçonneuses)
        Me.GroupBox51.Controls.Add(Me.CheckBox_jet_primitives)
        Me.GroupBox51.Controls.Add(Me.Label140)
        Me.GroupBox51.Controls.Add(Me.CheckBox_jet_énergétiques)
        Me.GroupBox51.Controls.Add(Me.Label141)
        Me.GroupBox51.Controls.Add(Me.CheckBox_jet_decharge)
        Me.GroupBox51.Controls.Add(Me.Label142)
        Me.GroupBox51.Controls.Add(Me.Label143)
        Me.GroupBox51.Location = New System.Drawing.Point(8, 354)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Size = New System.Drawing.Size(157, 137)
        Me.GroupBox51.TabIndex = 11
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Jet"
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(8, 103)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(110, 18)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "Universelles"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_universelles
        '
        Me.CheckBox_jet_universelles.AutoCheck = False
        Me.CheckBox_jet_universelles.AutoSize = True
        Me.CheckBox_jet_universelles.Location = New System.Drawing.Point(127, 106)
        Me.CheckBox_jet_universelles.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_jet_universelles.Name = "CheckBox_jet_universelles"
        Me.CheckBox_jet_universelles.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_jet_universelles.TabIndex = 22
        Me.CheckBox_jet_universelles.Tag = "formation aux armes de jet (universelles)"
        Me.CheckBox_jet_universelles.UseVisualStyleBackColor = True
        '
        'CheckBox_jet_tronçonneuses
        '
        Me.CheckBox_jet_tronçonneuses.AutoCheck = False
        Me.CheckBox_jet_tronçonneuses.AutoSize = True
        Me.CheckBox_jet_tronçonneuses.Location = New System.Drawing.Point(127, 85)
        Me.CheckBox_jet_tronçonneuses.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_jet_tronçonneuses.Name = "CheckBox_jet_tronçonneuses"
        Me.CheckBox_jet_tronçonneuses.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_jet_tronçonneuses.TabIndex = 20
        Me.CheckBox_jet_tronçonneuses.Tag = "formation aux armes de jet (tronçonneuses)"
        Me.CheckBox_jet_tronçonneuses.UseVisualStyleBackColor = True
        '
        'CheckBox_jet_primitives
        '
        Me.CheckBox_jet_primitives.AutoCheck = False
        Me.CheckBox_jet_primitives.AutoSize = True
        Me.CheckBox_jet_primitives.Location = New System.Drawing.Point(127, 64)
        Me.CheckBox_jet_primitives.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_jet_primitives.Name = "CheckBox_jet_primitives"
        Me.CheckBox_jet_primitives.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_jet_primitives.TabIndex = 19
        Me.CheckBox_jet_primitives.Tag = "formation aux armes de jet (primitives)"
        Me.CheckBox_jet_primitives.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Location = New System.Drawing.Point(8, 20)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(110, 18)
        Me.Label140.TabIndex = 11
        Me.Label140.Text = "Décharge"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_énergétiques
        '
        Me.CheckBox_jet_énergétiques.AutoCheck = False
        Me.CheckBox_jet_énergétiques.AutoSize = True
        Me.CheckBox_jet_énergétiques.Location = New System.Drawing.Point(127, 43)
        Me.CheckBox_jet_énergétiques.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_jet_énergétiques.Name = "CheckBox_jet_énergétiques"
        Me.CheckBox_jet_énergétiques.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_jet_énergétiques.TabIndex = 18
        Me.CheckBox_jet_énergétiques.Tag = "formation aux armes de jet (énergétiques)"
        Me.CheckBox_jet_énergétiques.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.Location = New System.Drawing.Point(8, 41)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(110, 18)
        Me.Label141.TabIndex = 12
        Me.Label141.Text = "Energétiques"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_jet_decharge
        '
        Me.CheckBox_jet_decharge.AutoCheck = False
        Me.CheckBox_jet_decharge.AutoSize = True
        Me.CheckBox_jet_decharge.Location = New System.Drawing.Point(127, 22)
        Me.CheckBox_jet_decharge.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_jet_decharge.Name = "CheckBox_jet_decharge"
        Me.CheckBox_jet_decharge.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_jet_decharge.TabIndex = 17
        Me.CheckBox_jet_decharge.Tag = "formation aux armes de jet (décharge)"
        Me.CheckBox_jet_decharge.UseVisualStyleBackColor = True
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Location = New System.Drawing.Point(8, 62)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(110, 18)
        Me.Label142.TabIndex = 13
        Me.Label142.Text = "Primitives"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label143.Location = New System.Drawing.Point(8, 82)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(110, 18)
        Me.Label143.TabIndex = 14
        Me.Label143.Text = "Tronçonneuses"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Label35)
        Me.GroupBox50.Controls.Add(Me.Label36)
        Me.GroupBox50.Controls.Add(Me.Label37)
        Me.GroupBox50.Controls.Add(Me.Label38)
        Me.GroupBox50.Controls.Add(Me.CheckBox_cac_tronçonneuses)
        Me.GroupBox50.Controls.Add(Me.CheckBox_cac_primitives)
        Me.GroupBox50.Controls.Add(Me.CheckBox_cac_decharge)
        Me.GroupBox50.Controls.Add(Me.CheckBox_cac_énergétiques)
        Me.GroupBox50.Location = New System.Drawing.Point(11, 233)
        Me.GroupBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Size = New System.Drawing.Size(155, 114)
        Me.GroupBox50.TabIndex = 10
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "Corps à corps"
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(7, 20)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 18)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Décharge"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(7, 41)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 18)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Energétiques"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(7, 62)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 18)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Primitives"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(7, 82)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 18)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Tronçonneuses"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_cac_tronçonneuses
        '
        Me.CheckBox_cac_tronçonneuses.AutoCheck = False
        Me.CheckBox_cac_tronçonneuses.AutoSize = True
        Me.CheckBox_cac_tronçonneuses.Location = New System.Drawing.Point(125, 84)
        Me.CheckBox_cac_tronçonneuses.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_cac_tronçonneuses.Name = "CheckBox_cac_tronçonneuses"
        Me.CheckBox_cac_tronçonneuses.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_cac_tronçonneuses.TabIndex = 16
        Me.CheckBox_cac_tronçonneuses.Tag = "formation aux armes de corps à corps (tronçonneuses)"
        Me.CheckBox_cac_tronçonneuses.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_primitives
        '
        Me.CheckBox_cac_primitives.AutoCheck = False
        Me.CheckBox_cac_primitives.AutoSize = True
        Me.CheckBox_cac_primitives.Location = New System.Drawing.Point(125, 63)
        Me.CheckBox_cac_primitives.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_cac_primitives.Name = "CheckBox_cac_primitives"
        Me.CheckBox_cac_primitives.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_cac_primitives.TabIndex = 15
        Me.CheckBox_cac_primitives.Tag = "formation aux armes de corps à corps (primitives)"
        Me.CheckBox_cac_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_decharge
        '
        Me.CheckBox_cac_decharge.AutoCheck = False
        Me.CheckBox_cac_decharge.AutoSize = True
        Me.CheckBox_cac_decharge.Location = New System.Drawing.Point(125, 21)
        Me.CheckBox_cac_decharge.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_cac_decharge.Name = "CheckBox_cac_decharge"
        Me.CheckBox_cac_decharge.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_cac_decharge.TabIndex = 13
        Me.CheckBox_cac_decharge.Tag = "formation aux armes de corps à corps (décharge)"
        Me.CheckBox_cac_decharge.UseVisualStyleBackColor = True
        '
        'CheckBox_cac_énergétiques
        '
        Me.CheckBox_cac_énergétiques.AutoCheck = False
        Me.CheckBox_cac_énergétiques.AutoSize = True
        Me.CheckBox_cac_énergétiques.Location = New System.Drawing.Point(125, 42)
        Me.CheckBox_cac_énergétiques.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_cac_énergétiques.Name = "CheckBox_cac_énergétiques"
        Me.CheckBox_cac_énergétiques.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_cac_énergétiques.TabIndex = 14
        Me.CheckBox_cac_énergétiques.Tag = "formation aux armes de corps à corps (énergétiques)"
        Me.CheckBox_cac_énergétiques.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_lanceurs)
        Me.GroupBox3.Controls.Add(Me.Label133)
        Me.GroupBox3.Controls.Add(Me.Label134)
        Me.GroupBox3.Controls.Add(Me.Label135)
        Me.GroupBox3.Controls.Add(Me.Label136)
        Me.GroupBox3.Controls.Add(Me.Label137)
        Me.GroupBox3.Controls.Add(Me.Label138)
        Me.GroupBox3.Controls.Add(Me.Label139)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_primitives)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_ms)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_laser)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_bolts)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_plasma)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_fusion)
        Me.GroupBox3.Controls.Add(Me.CheckBox_base_lf)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 23)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(155, 202)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Base"
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(8, 145)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(110, 18)
        Me.Label74.TabIndex = 48
        Me.Label74.Text = "Lanceurs"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_lanceurs
        '
        Me.CheckBox_base_lanceurs.AutoCheck = False
        Me.CheckBox_base_lanceurs.AutoSize = True
        Me.CheckBox_base_lanceurs.Location = New System.Drawing.Point(127, 146)
        Me.CheckBox_base_lanceurs.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_lanceurs.Name = "CheckBox_base_lanceurs"
        Me.CheckBox_base_lanceurs.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_lanceurs.TabIndex = 33
        Me.CheckBox_base_lanceurs.Tag = "formation aux armes de base (lanceurs)"
        Me.CheckBox_base_lanceurs.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Location = New System.Drawing.Point(8, 166)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(110, 18)
        Me.Label133.TabIndex = 40
        Me.Label133.Text = "Primitives"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(8, 124)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(110, 18)
        Me.Label134.TabIndex = 39
        Me.Label134.Text = "Plasma"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(8, 103)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(110, 18)
        Me.Label135.TabIndex = 38
        Me.Label135.Text = "Lance-Flammes"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Location = New System.Drawing.Point(8, 82)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(110, 18)
        Me.Label136.TabIndex = 37
        Me.Label136.Text = "Fusion"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(8, 62)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(110, 18)
        Me.Label137.TabIndex = 36
        Me.Label137.Text = "Bolts"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Location = New System.Drawing.Point(8, 41)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(110, 18)
        Me.Label138.TabIndex = 35
        Me.Label138.Text = "Laser"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Location = New System.Drawing.Point(8, 20)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(110, 18)
        Me.Label139.TabIndex = 34
        Me.Label139.Text = "Mun. Solides"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_base_primitives
        '
        Me.CheckBox_base_primitives.AutoCheck = False
        Me.CheckBox_base_primitives.AutoSize = True
        Me.CheckBox_base_primitives.Location = New System.Drawing.Point(127, 167)
        Me.CheckBox_base_primitives.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_primitives.Name = "CheckBox_base_primitives"
        Me.CheckBox_base_primitives.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_primitives.TabIndex = 23
        Me.CheckBox_base_primitives.Tag = "formation aux armes de base (primitives)"
        Me.CheckBox_base_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_base_ms
        '
        Me.CheckBox_base_ms.AutoCheck = False
        Me.CheckBox_base_ms.AutoSize = True
        Me.CheckBox_base_ms.Location = New System.Drawing.Point(127, 21)
        Me.CheckBox_base_ms.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_ms.Name = "CheckBox_base_ms"
        Me.CheckBox_base_ms.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_ms.TabIndex = 17
        Me.CheckBox_base_ms.Tag = "formation aux armes de base (ms)"
        Me.CheckBox_base_ms.UseVisualStyleBackColor = True
        '
        'CheckBox_base_laser
        '
        Me.CheckBox_base_laser.AutoCheck = False
        Me.CheckBox_base_laser.AutoSize = True
        Me.CheckBox_base_laser.Location = New System.Drawing.Point(127, 42)
        Me.CheckBox_base_laser.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_laser.Name = "CheckBox_base_laser"
        Me.CheckBox_base_laser.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_laser.TabIndex = 18
        Me.CheckBox_base_laser.Tag = "formation aux armes de base (laser)"
        Me.CheckBox_base_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_base_bolts
        '
        Me.CheckBox_base_bolts.AutoCheck = False
        Me.CheckBox_base_bolts.AutoSize = True
        Me.CheckBox_base_bolts.Location = New System.Drawing.Point(127, 63)
        Me.CheckBox_base_bolts.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_bolts.Name = "CheckBox_base_bolts"
        Me.CheckBox_base_bolts.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_bolts.TabIndex = 19
        Me.CheckBox_base_bolts.Tag = "formation aux armes de base (bolts)"
        Me.CheckBox_base_bolts.UseVisualStyleBackColor = True
        '
        'CheckBox_base_plasma
        '
        Me.CheckBox_base_plasma.AutoCheck = False
        Me.CheckBox_base_plasma.AutoSize = True
        Me.CheckBox_base_plasma.Location = New System.Drawing.Point(127, 126)
        Me.CheckBox_base_plasma.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_plasma.Name = "CheckBox_base_plasma"
        Me.CheckBox_base_plasma.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_plasma.TabIndex = 22
        Me.CheckBox_base_plasma.Tag = "formation aux armes de base (plasma)"
        Me.CheckBox_base_plasma.UseVisualStyleBackColor = True
        '
        'CheckBox_base_fusion
        '
        Me.CheckBox_base_fusion.AutoCheck = False
        Me.CheckBox_base_fusion.AutoSize = True
        Me.CheckBox_base_fusion.Location = New System.Drawing.Point(127, 84)
        Me.CheckBox_base_fusion.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_fusion.Name = "CheckBox_base_fusion"
        Me.CheckBox_base_fusion.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_fusion.TabIndex = 20
        Me.CheckBox_base_fusion.Tag = "formation aux armes de base (fusion)"
        Me.CheckBox_base_fusion.UseVisualStyleBackColor = True
        '
        'CheckBox_base_lf
        '
        Me.CheckBox_base_lf.AutoCheck = False
        Me.CheckBox_base_lf.AutoSize = True
        Me.CheckBox_base_lf.Location = New System.Drawing.Point(127, 105)
        Me.CheckBox_base_lf.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_base_lf.Name = "CheckBox_base_lf"
        Me.CheckBox_base_lf.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_base_lf.TabIndex = 21
        Me.CheckBox_base_lf.Tag = "formation aux armes de base (lance-flammes)"
        Me.CheckBox_base_lf.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label122)
        Me.GroupBox36.Controls.Add(Me.CheckBox_vivisector)
        Me.GroupBox36.Controls.Add(Me.Label87)
        Me.GroupBox36.Controls.Add(Me.CheckBox_radiopurgateur)
        Me.GroupBox36.Controls.Add(Me.Label121)
        Me.GroupBox36.Controls.Add(Me.CheckBox_psymachine_callophe)
        Me.GroupBox36.Controls.Add(Me.Label120)
        Me.GroupBox36.Controls.Add(Me.CheckBox_portefeu_morgauth)
        Me.GroupBox36.Controls.Add(Me.Label117)
        Me.GroupBox36.Controls.Add(Me.Label82)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_lancetoile)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_éclat)
        Me.GroupBox36.Controls.Add(Me.Label119)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i)
        Me.GroupBox36.Controls.Add(Me.Label85)
        Me.GroupBox36.Controls.Add(Me.Label118)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_shuriken)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_ondes_choc)
        Me.GroupBox36.Controls.Add(Me.Label116)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_aiguilles_galvien_belasco)
        Me.GroupBox36.Controls.Add(Me.Label80)
        Me.GroupBox36.Controls.Add(Me.CheckBox_pistolet_aiguilles)
        Me.GroupBox36.Location = New System.Drawing.Point(555, 23)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(336, 892)
        Me.GroupBox36.TabIndex = 8
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Formation aux Armes Exotiques (suite)"
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Location = New System.Drawing.Point(8, 283)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(282, 19)
        Me.Label122.TabIndex = 93
        Me.Label122.Text = "Vivisector"
        '
        'CheckBox_vivisector
        '
        Me.CheckBox_vivisector.AutoCheck = False
        Me.CheckBox_vivisector.AutoSize = True
        Me.CheckBox_vivisector.Location = New System.Drawing.Point(299, 286)
        Me.CheckBox_vivisector.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_vivisector.Name = "CheckBox_vivisector"
        Me.CheckBox_vivisector.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_vivisector.TabIndex = 94
        Me.CheckBox_vivisector.Tag = "formation aux armes exotiques (vivisector)"
        Me.CheckBox_vivisector.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(8, 257)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(282, 19)
        Me.Label87.TabIndex = 28
        Me.Label87.Text = "Radiopurgateur"
        '
        'CheckBox_radiopurgateur
        '
        Me.CheckBox_radiopurgateur.AutoCheck = False
        Me.CheckBox_radiopurgateur.AutoSize = True
        Me.CheckBox_radiopurgateur.Location = New System.Drawing.Point(299, 260)
        Me.CheckBox_radiopurgateur.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_radiopurgateur.Name = "CheckBox_radiopurgateur"
        Me.CheckBox_radiopurgateur.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_radiopurgateur.TabIndex = 32
        Me.CheckBox_radiopurgateur.Tag = "formation aux armes exotiques (radiopurgateur)"
        Me.CheckBox_radiopurgateur.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Location = New System.Drawing.Point(8, 231)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(282, 19)
        Me.Label121.TabIndex = 91
        Me.Label121.Text = "Psymachine de Callophe"
        '
        'CheckBox_psymachine_callophe
        '
        Me.CheckBox_psymachine_callophe.AutoCheck = False
        Me.CheckBox_psymachine_callophe.AutoSize = True
        Me.CheckBox_psymachine_callophe.Location = New System.Drawing.Point(299, 234)
        Me.CheckBox_psymachine_callophe.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_psymachine_callophe.Name = "CheckBox_psymachine_callophe"
        Me.CheckBox_psymachine_callophe.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_psymachine_callophe.TabIndex = 92
        Me.CheckBox_psymachine_callophe.Tag = "formation aux armes exotiques (psymachine de callophe)"
        Me.CheckBox_psymachine_callophe.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(8, 205)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(282, 19)
        Me.Label120.TabIndex = 89
        Me.Label120.Text = "Portefeu Morgauth"
        '
        'CheckBox_portefeu_morgauth
        '
        Me.CheckBox_portefeu_morgauth.AutoCheck = False
        Me.CheckBox_portefeu_morgauth.AutoSize = True
        Me.CheckBox_portefeu_morgauth.Location = New System.Drawing.Point(299, 208)
        Me.CheckBox_portefeu_morgauth.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_portefeu_morgauth.Name = "CheckBox_portefeu_morgauth"
        Me.CheckBox_portefeu_morgauth.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_portefeu_morgauth.TabIndex = 90
        Me.CheckBox_portefeu_morgauth.Tag = "formation aux armes exotiques (portefeu morgauth)"
        Me.CheckBox_portefeu_morgauth.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Location = New System.Drawing.Point(8, 75)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(282, 19)
        Me.Label117.TabIndex = 86
        Me.Label117.Text = "Pistolet à Eclat"
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(8, 179)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(282, 19)
        Me.Label82.TabIndex = 20
        Me.Label82.Text = "Pistolet Lance-Toile"
        '
        'CheckBox_pistolet_lancetoile
        '
        Me.CheckBox_pistolet_lancetoile.AutoCheck = False
        Me.CheckBox_pistolet_lancetoile.AutoSize = True
        Me.CheckBox_pistolet_lancetoile.Location = New System.Drawing.Point(299, 182)
        Me.CheckBox_pistolet_lancetoile.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_lancetoile.Name = "CheckBox_pistolet_lancetoile"
        Me.CheckBox_pistolet_lancetoile.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_lancetoile.TabIndex = 23
        Me.CheckBox_pistolet_lancetoile.Tag = "formation aux armes exotiques (pistolet lance-toile)"
        Me.CheckBox_pistolet_lancetoile.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_éclat
        '
        Me.CheckBox_pistolet_éclat.AutoCheck = False
        Me.CheckBox_pistolet_éclat.AutoSize = True
        Me.CheckBox_pistolet_éclat.Location = New System.Drawing.Point(299, 78)
        Me.CheckBox_pistolet_éclat.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_éclat.Name = "CheckBox_pistolet_éclat"
        Me.CheckBox_pistolet_éclat.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_éclat.TabIndex = 85
        Me.CheckBox_pistolet_éclat.Tag = "formation aux armes exotiques (pistolet à éclat)"
        Me.CheckBox_pistolet_éclat.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(8, 153)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(282, 19)
        Me.Label119.TabIndex = 20
        Me.Label119.Text = "Pistolet Hypodermique Artifico-Biologis 0.5 I"
        '
        'CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i
        '
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.AutoCheck = False
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.AutoSize = True
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Location = New System.Drawing.Point(299, 156)
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Name = "CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i"
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.TabIndex = 19
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.Tag = "formation aux armes exotiques (pistolet hypodermique artifico-biologis 0.5 i)"
        Me.CheckBox_pistolet_hypodermique_artifico_biologis_0_5_i.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(8, 101)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(282, 19)
        Me.Label85.TabIndex = 26
        Me.Label85.Text = "Pistolet à Ondes de Choc Aegis-Anbaric"
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(8, 127)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(282, 19)
        Me.Label118.TabIndex = 88
        Me.Label118.Text = "Pistolet à Shuriken"
        '
        'CheckBox_pistolet_shuriken
        '
        Me.CheckBox_pistolet_shuriken.AutoCheck = False
        Me.CheckBox_pistolet_shuriken.AutoSize = True
        Me.CheckBox_pistolet_shuriken.Location = New System.Drawing.Point(299, 130)
        Me.CheckBox_pistolet_shuriken.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_shuriken.Name = "CheckBox_pistolet_shuriken"
        Me.CheckBox_pistolet_shuriken.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_shuriken.TabIndex = 87
        Me.CheckBox_pistolet_shuriken.Tag = "formation aux armes exotiques (pistolet à shuriken)"
        Me.CheckBox_pistolet_shuriken.UseVisualStyleBackColor = True
        '
        'CheckBox_pistolet_ondes_choc
        '
        Me.CheckBox_pistolet_ondes_choc.AutoCheck = False
        Me.CheckBox_pistolet_ondes_choc.AutoSize = True
        Me.CheckBox_pistolet_ondes_choc.Location = New System.Drawing.Point(299, 104)
        Me.CheckBox_pistolet_ondes_choc.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_ondes_choc.Name = "CheckBox_pistolet_ondes_choc"
        Me.CheckBox_pistolet_ondes_choc.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_ondes_choc.TabIndex = 30
        Me.CheckBox_pistolet_ondes_choc.Tag = "formation aux armes exotiques (pistolet à ondes de choc)"
        Me.CheckBox_pistolet_ondes_choc.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(8, 49)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(282, 19)
        Me.Label116.TabIndex = 84
        Me.Label116.Text = "Pistolet à Aiguilles Galvien de Belasco"
        '
        'CheckBox_pistolet_aiguilles_galvien_belasco
        '
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.AutoSize = True
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Location = New System.Drawing.Point(299, 52)
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Name = "CheckBox_pistolet_aiguilles_galvien_belasco"
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.TabIndex = 83
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.Tag = "formation aux armes exotiques (pistolet à aiguilles galvien de belasco)"
        Me.CheckBox_pistolet_aiguilles_galvien_belasco.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label92)
        Me.GroupBox35.Controls.Add(Me.CheckBox_hominipince)
        Me.GroupBox35.Controls.Add(Me.Label90)
        Me.GroupBox35.Controls.Add(Me.CheckBox3)
        Me.GroupBox35.Controls.Add(Me.Label89)
        Me.GroupBox35.Controls.Add(Me.CheckBox2)
        Me.GroupBox35.Controls.Add(Me.Label78)
        Me.GroupBox35.Controls.Add(Me.CheckBox1)
        Me.GroupBox35.Controls.Add(Me.Label105)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lame_empyroconductrice)
        Me.GroupBox35.Controls.Add(Me.Label106)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lance_flechettes_cadence_faiseur_veuves)
        Me.GroupBox35.Controls.Add(Me.Label107)
        Me.GroupBox35.Controls.Add(Me.CheckBox_gantelets_foudroyants_acreage)
        Me.GroupBox35.Controls.Add(Me.Label108)
        Me.GroupBox35.Controls.Add(Me.CheckBox_gantelet_douleur_draethien)
        Me.GroupBox35.Controls.Add(Me.Label109)
        Me.GroupBox35.Controls.Add(Me.Label83)
        Me.GroupBox35.Controls.Add(Me.CheckBox_griffe_furie_scythienne)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lancetoile)
        Me.GroupBox35.Controls.Add(Me.Label103)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_hrud)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lance_toile_lourd_aegis_redback)
        Me.GroupBox35.Controls.Add(Me.Label104)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_long_ranger)
        Me.GroupBox35.Controls.Add(Me.Label110)
        Me.GroupBox35.Controls.Add(Me.Label97)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_éclat)
        Me.GroupBox35.Controls.Add(Me.CheckBox_lance_aether)
        Me.GroupBox35.Controls.Add(Me.Label81)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_aiguilles)
        Me.GroupBox35.Controls.Add(Me.Label111)
        Me.GroupBox35.Controls.Add(Me.Label98)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fleau_double_penolpass)
        Me.GroupBox35.Controls.Add(Me.CheckBox_ligne_murmure)
        Me.GroupBox35.Controls.Add(Me.Label99)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fling)
        Me.GroupBox35.Controls.Add(Me.Label114)
        Me.GroupBox35.Controls.Add(Me.Label100)
        Me.GroupBox35.Controls.Add(Me.CheckBox_disque_acéré_fedrid)
        Me.GroupBox35.Controls.Add(Me.CheckBox_percemuraille)
        Me.GroupBox35.Controls.Add(Me.Label86)
        Me.GroupBox35.Controls.Add(Me.CheckBox_fusil_graviton)
        Me.GroupBox35.Controls.Add(Me.Label84)
        Me.GroupBox35.Controls.Add(Me.Label101)
        Me.GroupBox35.Controls.Add(Me.CheckBox_couteau_verre_fraal)
        Me.GroupBox35.Controls.Add(Me.CheckBox_matrice_apostatique)
        Me.GroupBox35.Controls.Add(Me.Label102)
        Me.GroupBox35.Controls.Add(Me.CheckBox_coup_tonnerre_volonx)
        Me.GroupBox35.Controls.Add(Me.Label113)
        Me.GroupBox35.Controls.Add(Me.Label76)
        Me.GroupBox35.Controls.Add(Me.CheckBox_chaine_foudroyante_acreage)
        Me.GroupBox35.Controls.Add(Me.CheckBox_perce_coque)
        Me.GroupBox35.Controls.Add(Me.Label27)
        Me.GroupBox35.Controls.Add(Me.CheckBox_catapulte_shuriken)
        Me.GroupBox35.Controls.Add(Me.Label112)
        Me.GroupBox35.Controls.Add(Me.Label25)
        Me.GroupBox35.Controls.Add(Me.Label115)
        Me.GroupBox35.Controls.Add(Me.CheckBox_catapulte_shuriken_vengeur)
        Me.GroupBox35.Controls.Add(Me.CheckBox_pistol)
        Me.GroupBox35.Controls.Add(Me.Label24)
        Me.GroupBox35.Controls.Add(Me.CheckBox_blingfling)
        Me.GroupBox35.Controls.Add(Me.Label23)
        Me.GroupBox35.Controls.Add(Me.CheckBox_baton_articulé_fervious)
        Me.GroupBox35.Controls.Add(Me.Label22)
        Me.GroupBox35.Controls.Add(Me.CheckBox_arc_mort_xenarque)
        Me.GroupBox35.Location = New System.Drawing.Point(173, 23)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(373, 900)
        Me.GroupBox35.TabIndex = 7
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Formation aux Armes Exotiques"
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(8, 257)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(322, 19)
        Me.Label90.TabIndex = 97
        Me.Label90.Text = "Faisceau de Conversion"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoCheck = False
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(339, 260)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox3.TabIndex = 98
        Me.CheckBox3.Tag = "formation aux armes exotiques (faisceau de conversion)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(8, 673)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(322, 19)
        Me.Label89.TabIndex = 95
        Me.Label89.Text = "Lance-Toile Lourd modèle Tyranicus"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoCheck = False
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(339, 676)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox2.TabIndex = 96
        Me.CheckBox2.Tag = "formation aux armes exotiques (lance-toile lourd modèle tyranicus)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(8, 777)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(322, 19)
        Me.Label78.TabIndex = 99
        Me.Label78.Text = "Mines Neuronales Empyréennes"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(339, 780)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox1.TabIndex = 100
        Me.CheckBox1.Tag = "formation aux armes exotiques (mines neuronales empyréennes)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(8, 569)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(322, 19)
        Me.Label105.TabIndex = 69
        Me.Label105.Text = "Lame Empyroconductrice"
        '
        'CheckBox_lame_empyroconductrice
        '
        Me.CheckBox_lame_empyroconductrice.AutoCheck = False
        Me.CheckBox_lame_empyroconductrice.AutoSize = True
        Me.CheckBox_lame_empyroconductrice.Location = New System.Drawing.Point(339, 572)
        Me.CheckBox_lame_empyroconductrice.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lame_empyroconductrice.Name = "CheckBox_lame_empyroconductrice"
        Me.CheckBox_lame_empyroconductrice.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lame_empyroconductrice.TabIndex = 70
        Me.CheckBox_lame_empyroconductrice.Tag = "formation aux armes exotiques (lame empyroconductrice)"
        Me.CheckBox_lame_empyroconductrice.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(8, 595)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(322, 19)
        Me.Label106.TabIndex = 67
        Me.Label106.Text = "Lance-Fléchettes Cadence ""Faiseur de Veuves"""
        '
        'CheckBox_lance_flechettes_cadence_faiseur_veuves
        '
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.AutoCheck = False
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.AutoSize = True
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Location = New System.Drawing.Point(339, 598)
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Name = "CheckBox_lance_flechettes_cadence_faiseur_veuves"
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.TabIndex = 68
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.Tag = "formation aux armes exotiques (lance-fléchettes cadence faiseur de veuves)"
        Me.CheckBox_lance_flechettes_cadence_faiseur_veuves.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(8, 491)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(322, 19)
        Me.Label107.TabIndex = 65
        Me.Label107.Text = "Gantelets Foudroyants d'Acreage"
        '
        'CheckBox_gantelets_foudroyants_acreage
        '
        Me.CheckBox_gantelets_foudroyants_acreage.AutoCheck = False
        Me.CheckBox_gantelets_foudroyants_acreage.AutoSize = True
        Me.CheckBox_gantelets_foudroyants_acreage.Location = New System.Drawing.Point(339, 494)
        Me.CheckBox_gantelets_foudroyants_acreage.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_gantelets_foudroyants_acreage.Name = "CheckBox_gantelets_foudroyants_acreage"
        Me.CheckBox_gantelets_foudroyants_acreage.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_gantelets_foudroyants_acreage.TabIndex = 66
        Me.CheckBox_gantelets_foudroyants_acreage.Tag = "formation aux armes exotiques (gantelets foudroyants d'acreage)"
        Me.CheckBox_gantelets_foudroyants_acreage.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(8, 465)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(322, 19)
        Me.Label108.TabIndex = 61
        Me.Label108.Text = "Gantelet de Douleur Draethien"
        '
        'CheckBox_gantelet_douleur_draethien
        '
        Me.CheckBox_gantelet_douleur_draethien.AutoCheck = False
        Me.CheckBox_gantelet_douleur_draethien.AutoSize = True
        Me.CheckBox_gantelet_douleur_draethien.Location = New System.Drawing.Point(339, 468)
        Me.CheckBox_gantelet_douleur_draethien.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_gantelet_douleur_draethien.Name = "CheckBox_gantelet_douleur_draethien"
        Me.CheckBox_gantelet_douleur_draethien.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_gantelet_douleur_draethien.TabIndex = 62
        Me.CheckBox_gantelet_douleur_draethien.Tag = "formation aux armes exotiques (gantelet de douleur draethien)"
        Me.CheckBox_gantelet_douleur_draethien.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(8, 517)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(322, 19)
        Me.Label109.TabIndex = 63
        Me.Label109.Text = "Griffe de Furie Scythienne"
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(8, 621)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(322, 19)
        Me.Label83.TabIndex = 21
        Me.Label83.Text = "Lance-Toile"
        '
        'CheckBox_griffe_furie_scythienne
        '
        Me.CheckBox_griffe_furie_scythienne.AutoCheck = False
        Me.CheckBox_griffe_furie_scythienne.AutoSize = True
        Me.CheckBox_griffe_furie_scythienne.Location = New System.Drawing.Point(339, 520)
        Me.CheckBox_griffe_furie_scythienne.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_griffe_furie_scythienne.Name = "CheckBox_griffe_furie_scythienne"
        Me.CheckBox_griffe_furie_scythienne.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_griffe_furie_scythienne.TabIndex = 64
        Me.CheckBox_griffe_furie_scythienne.Tag = "formation aux armes exotiques (griffe de furie scythienne)"
        Me.CheckBox_griffe_furie_scythienne.UseVisualStyleBackColor = True
        '
        'CheckBox_lancetoile
        '
        Me.CheckBox_lancetoile.AutoCheck = False
        Me.CheckBox_lancetoile.AutoSize = True
        Me.CheckBox_lancetoile.Location = New System.Drawing.Point(339, 624)
        Me.CheckBox_lancetoile.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lancetoile.Name = "CheckBox_lancetoile"
        Me.CheckBox_lancetoile.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lancetoile.TabIndex = 24
        Me.CheckBox_lancetoile.Tag = "formation aux armes exotiques (lance-toile)"
        Me.CheckBox_lancetoile.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(8, 413)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(322, 19)
        Me.Label103.TabIndex = 59
        Me.Label103.Text = "Fusil Hrud"
        '
        'CheckBox_fusil_hrud
        '
        Me.CheckBox_fusil_hrud.AutoCheck = False
        Me.CheckBox_fusil_hrud.AutoSize = True
        Me.CheckBox_fusil_hrud.Location = New System.Drawing.Point(339, 416)
        Me.CheckBox_fusil_hrud.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fusil_hrud.Name = "CheckBox_fusil_hrud"
        Me.CheckBox_fusil_hrud.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fusil_hrud.TabIndex = 60
        Me.CheckBox_fusil_hrud.Tag = "formation aux armes exotiques (fusil hrud)"
        Me.CheckBox_fusil_hrud.UseVisualStyleBackColor = True
        '
        'CheckBox_lance_toile_lourd_aegis_redback
        '
        Me.CheckBox_lance_toile_lourd_aegis_redback.AutoCheck = False
        Me.CheckBox_lance_toile_lourd_aegis_redback.AutoSize = True
        Me.CheckBox_lance_toile_lourd_aegis_redback.Location = New System.Drawing.Point(339, 650)
        Me.CheckBox_lance_toile_lourd_aegis_redback.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lance_toile_lourd_aegis_redback.Name = "CheckBox_lance_toile_lourd_aegis_redback"
        Me.CheckBox_lance_toile_lourd_aegis_redback.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lance_toile_lourd_aegis_redback.TabIndex = 72
        Me.CheckBox_lance_toile_lourd_aegis_redback.Tag = "formation aux armes exotiques (lance-toile lourd aegis-redback)"
        Me.CheckBox_lance_toile_lourd_aegis_redback.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Location = New System.Drawing.Point(8, 439)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(322, 19)
        Me.Label104.TabIndex = 57
        Me.Label104.Text = "Fusil Long de Ranger"
        '
        'CheckBox_fusil_long_ranger
        '
        Me.CheckBox_fusil_long_ranger.AutoCheck = False
        Me.CheckBox_fusil_long_ranger.AutoSize = True
        Me.CheckBox_fusil_long_ranger.Location = New System.Drawing.Point(339, 442)
        Me.CheckBox_fusil_long_ranger.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fusil_long_ranger.Name = "CheckBox_fusil_long_ranger"
        Me.CheckBox_fusil_long_ranger.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fusil_long_ranger.TabIndex = 58
        Me.CheckBox_fusil_long_ranger.Tag = "formation aux armes exotiques (fusil long de ranger)"
        Me.CheckBox_fusil_long_ranger.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Location = New System.Drawing.Point(8, 647)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(322, 19)
        Me.Label110.TabIndex = 71
        Me.Label110.Text = "Lance-Toile Lourd Aegis-Redback"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(8, 361)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(322, 19)
        Me.Label97.TabIndex = 55
        Me.Label97.Text = "Fusil à Eclat"
        '
        'CheckBox_fusil_éclat
        '
        Me.CheckBox_fusil_éclat.AutoCheck = False
        Me.CheckBox_fusil_éclat.AutoSize = True
        Me.CheckBox_fusil_éclat.Location = New System.Drawing.Point(339, 364)
        Me.CheckBox_fusil_éclat.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fusil_éclat.Name = "CheckBox_fusil_éclat"
        Me.CheckBox_fusil_éclat.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fusil_éclat.TabIndex = 56
        Me.CheckBox_fusil_éclat.Tag = "formation aux armes exotiques (fusil à éclat)"
        Me.CheckBox_fusil_éclat.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(8, 23)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(282, 19)
        Me.Label80.TabIndex = 18
        Me.Label80.Text = "Pistolet à Aiguilles"
        '
        'CheckBox_pistolet_aiguilles
        '
        Me.CheckBox_pistolet_aiguilles.AutoCheck = False
        Me.CheckBox_pistolet_aiguilles.AutoSize = True
        Me.CheckBox_pistolet_aiguilles.Location = New System.Drawing.Point(299, 26)
        Me.CheckBox_pistolet_aiguilles.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_pistolet_aiguilles.Name = "CheckBox_pistolet_aiguilles"
        Me.CheckBox_pistolet_aiguilles.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_pistolet_aiguilles.TabIndex = 17
        Me.CheckBox_pistolet_aiguilles.Tag = "formation aux armes exotiques (pistolet à aiguilles)"
        Me.CheckBox_pistolet_aiguilles.UseVisualStyleBackColor = True
        '
        'CheckBox_lance_aether
        '
        Me.CheckBox_lance_aether.AutoCheck = False
        Me.CheckBox_lance_aether.AutoSize = True
        Me.CheckBox_lance_aether.Location = New System.Drawing.Point(339, 702)
        Me.CheckBox_lance_aether.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lance_aether.Name = "CheckBox_lance_aether"
        Me.CheckBox_lance_aether.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lance_aether.TabIndex = 74
        Me.CheckBox_lance_aether.Tag = "formation aux armes exotiques (lance d'aether)"
        Me.CheckBox_lance_aether.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(8, 335)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(322, 19)
        Me.Label81.TabIndex = 19
        Me.Label81.Text = "Fusil à Aiguilles"
        '
        'CheckBox_fusil_aiguilles
        '
        Me.CheckBox_fusil_aiguilles.AutoCheck = False
        Me.CheckBox_fusil_aiguilles.AutoSize = True
        Me.CheckBox_fusil_aiguilles.Location = New System.Drawing.Point(339, 338)
        Me.CheckBox_fusil_aiguilles.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fusil_aiguilles.Name = "CheckBox_fusil_aiguilles"
        Me.CheckBox_fusil_aiguilles.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fusil_aiguilles.TabIndex = 22
        Me.CheckBox_fusil_aiguilles.Tag = "formation aux armes exotiques (fusil à aiguilles)"
        Me.CheckBox_fusil_aiguilles.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Location = New System.Drawing.Point(8, 699)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(322, 19)
        Me.Label111.TabIndex = 73
        Me.Label111.Text = "Lance d'Aether"
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Location = New System.Drawing.Point(8, 283)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(322, 19)
        Me.Label98.TabIndex = 53
        Me.Label98.Text = "Fléau Double de Pénolpass"
        '
        'CheckBox_fleau_double_penolpass
        '
        Me.CheckBox_fleau_double_penolpass.AutoCheck = False
        Me.CheckBox_fleau_double_penolpass.AutoSize = True
        Me.CheckBox_fleau_double_penolpass.Location = New System.Drawing.Point(339, 286)
        Me.CheckBox_fleau_double_penolpass.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fleau_double_penolpass.Name = "CheckBox_fleau_double_penolpass"
        Me.CheckBox_fleau_double_penolpass.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_fleau_double_penolpass.TabIndex = 54
        Me.CheckBox_fleau_double_penolpass.Tag = "formation aux armes exotiques (fléau double de pénolpass)"
        Me.CheckBox_fleau_double_penolpass.UseVisualStyleBackColor = True
        '
        'CheckBox_ligne_murmure
        '
        Me.CheckBox_ligne_murmure.AutoCheck = False
        Me.CheckBox_ligne_murmure.AutoSize = True
        Me.CheckBox_ligne_murmure.Location = New System.Drawing.Point(339, 728)
        Me.CheckBox_ligne_murmure.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_ligne_murmure.Name = "CheckBox_ligne_murmure"
        Me.CheckBox_ligne_murmure.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_ligne_murmure.TabIndex = 76
        Me.CheckBox_ligne_murmure.Tag = "formation aux armes exotiques (ligne de murmure)"
        Me.CheckBox_ligne_murmure.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Location = New System.Drawing.Point(8, 309)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(322, 19)
        Me.Label99.TabIndex = 51
        Me.Label99.Text = "Fling'"
        '
        'CheckBox_fling
        '
        Me.CheckBox_fling.AutoCheck = False
        Me.CheckBox_fling.AutoSize = True
        Me.CheckBox_fling.Location = New System.Drawing.Point(339, 312)
        Me.CheckBox_fling.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_fling.Name = "CheckBox_fling"
        Me.CheckBox_fling.Size = New System.Drawing.Size(18, 17)
    End Sub

End Class
