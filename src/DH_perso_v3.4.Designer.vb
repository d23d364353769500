Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()


        Me.ameliorations.Controls.Add(Me.GroupBox25)
        Me.ameliorations.Controls.Add(Me.GroupBox_expérience)
        Me.ameliorations.Controls.Add(Me.GroupBox24)
        Me.ameliorations.Controls.Add(Me.GroupBox18)
        Me.ameliorations.Location = New System.Drawing.Point(4, 25)
        Me.ameliorations.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ameliorations.Name = "ameliorations"
        Me.ameliorations.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ameliorations.Size = New System.Drawing.Size(1845, 997)
        Me.ameliorations.TabIndex = 8
        Me.ameliorations.Text = "Améliorations"
        Me.ameliorations.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.TextBox_amel_non_prenables)
        Me.GroupBox31.Location = New System.Drawing.Point(987, 350)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(709, 480)
        Me.GroupBox31.TabIndex = 38
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Talents non prenables"
        '
        'TextBox_amel_non_prenables
        '
        Me.TextBox_amel_non_prenables.Location = New System.Drawing.Point(8, 23)
        Me.TextBox_amel_non_prenables.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_amel_non_prenables.Name = "TextBox_amel_non_prenables"
        Me.TextBox_amel_non_prenables.ReadOnly = True
        Me.TextBox_amel_non_prenables.Size = New System.Drawing.Size(692, 447)
        Me.TextBox_amel_non_prenables.TabIndex = 38
        Me.TextBox_amel_non_prenables.Text = ""
        '
        'bouton_choix_promotion_alternative
        '
        Me.bouton_choix_promotion_alternative.Enabled = False
        Me.bouton_choix_promotion_alternative.Location = New System.Drawing.Point(987, 314)
        Me.bouton_choix_promotion_alternative.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_choix_promotion_alternative.Name = "bouton_choix_promotion_alternative"
        Me.bouton_choix_promotion_alternative.Size = New System.Drawing.Size(333, 28)
        Me.bouton_choix_promotion_alternative.TabIndex = 30
        Me.bouton_choix_promotion_alternative.Text = "Choix de promotion alternative"
        Me.bouton_choix_promotion_alternative.UseVisualStyleBackColor = True
        '
        'GroupBox_amel_ascension
        '
        Me.GroupBox_amel_ascension.Controls.Add(Me.ListBox_améliorations_ascension)
        Me.GroupBox_amel_ascension.Location = New System.Drawing.Point(501, 272)
        Me.GroupBox_amel_ascension.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_amel_ascension.Name = "GroupBox_amel_ascension"
        Me.GroupBox_amel_ascension.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_amel_ascension.Size = New System.Drawing.Size(477, 558)
        Me.GroupBox_amel_ascension.TabIndex = 28
        Me.GroupBox_amel_ascension.TabStop = False
        Me.GroupBox_amel_ascension.Text = "Améliorations Ascension"
        '
        'ListBox_améliorations_ascension
        '
        Me.ListBox_améliorations_ascension.FormattingEnabled = True
        Me.ListBox_améliorations_ascension.HorizontalScrollbar = True
        Me.ListBox_améliorations_ascension.ItemHeight = 16
        Me.ListBox_améliorations_ascension.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_améliorations_ascension.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_améliorations_ascension.Name = "ListBox_améliorations_ascension"
        Me.ListBox_améliorations_ascension.Size = New System.Drawing.Size(460, 516)
        Me.ListBox_améliorations_ascension.Sorted = True
        Me.ListBox_améliorations_ascension.TabIndex = 21
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.ListBox_améliorations_élite)
        Me.GroupBox25.Location = New System.Drawing.Point(493, 16)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(485, 249)
        Me.GroupBox25.TabIndex = 27
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Améliorations d'élite (nécessitent l'accord du MJ pour être prises)"
        '
        'ListBox_améliorations_élite
        '
        Me.ListBox_améliorations_élite.FormattingEnabled = True
        Me.ListBox_améliorations_élite.HorizontalScrollbar = True
        Me.ListBox_améliorations_élite.ItemHeight = 16
        Me.ListBox_améliorations_élite.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_améliorations_élite.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_améliorations_élite.Name = "ListBox_améliorations_élite"
        Me.ListBox_améliorations_élite.Size = New System.Drawing.Size(468, 212)
        Me.ListBox_améliorations_élite.Sorted = True
        Me.ListBox_améliorations_élite.TabIndex = 22
        '
        'GroupBox_expérience
        '
        Me.GroupBox_expérience.Controls.Add(Me.TextBox_montant_xp)
        Me.GroupBox_expérience.Controls.Add(Me.bouton_ajout_xp)
        Me.GroupBox_expérience.Controls.Add(Me.Label_xp_actuel)
        Me.GroupBox_expérience.Controls.Add(Me.Label_xp_total)
        Me.GroupBox_expérience.Controls.Add(Me.Label49)
        Me.GroupBox_expérience.Controls.Add(Me.Label48)
        Me.GroupBox_expérience.Enabled = False
        Me.GroupBox_expérience.Location = New System.Drawing.Point(987, 209)
        Me.GroupBox_expérience.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_expérience.Name = "GroupBox_expérience"
        Me.GroupBox_expérience.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_expérience.Size = New System.Drawing.Size(333, 92)
        Me.GroupBox_expérience.TabIndex = 29
        Me.GroupBox_expérience.TabStop = False
        Me.GroupBox_expérience.Text = "Experience"
        '
        'TextBox_montant_xp
        '
        Me.TextBox_montant_xp.Location = New System.Drawing.Point(239, 39)
        Me.TextBox_montant_xp.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_montant_xp.MaxLength = 6
        Me.TextBox_montant_xp.Name = "TextBox_montant_xp"
        Me.TextBox_montant_xp.Size = New System.Drawing.Size(85, 22)
        Me.TextBox_montant_xp.TabIndex = 5
        Me.TextBox_montant_xp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bouton_ajout_xp
        '
        Me.bouton_ajout_xp.Location = New System.Drawing.Point(159, 30)
        Me.bouton_ajout_xp.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_ajout_xp.Name = "bouton_ajout_xp"
        Me.bouton_ajout_xp.Size = New System.Drawing.Size(72, 44)
        Me.bouton_ajout_xp.TabIndex = 4
        Me.bouton_ajout_xp.Text = "Ajouter XP"
        Me.bouton_ajout_xp.UseVisualStyleBackColor = True
        '
        'Label_xp_actuel
        '
        Me.Label_xp_actuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_actuel.Location = New System.Drawing.Point(93, 55)
        Me.Label_xp_actuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_xp_actuel.Name = "Label_xp_actuel"
        Me.Label_xp_actuel.Size = New System.Drawing.Size(57, 20)
        Me.Label_xp_actuel.TabIndex = 3
        Me.Label_xp_actuel.Text = "0"
        Me.Label_xp_actuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_xp_total
        '
        Me.Label_xp_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_xp_total.Location = New System.Drawing.Point(93, 30)
        Me.Label_xp_total.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_xp_total.Name = "Label_xp_total"
        Me.Label_xp_total.Size = New System.Drawing.Size(57, 20)
        Me.Label_xp_total.TabIndex = 2
        Me.Label_xp_total.Text = "400"
        Me.Label_xp_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 55)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 18)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Actuelle :"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(8, 30)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 18)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Totale :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.ListBox_améliorations)
        Me.GroupBox24.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(477, 814)
        Me.GroupBox24.TabIndex = 24
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Améliorations"
        '
        'ListBox_améliorations
        '
        Me.ListBox_améliorations.FormattingEnabled = True
        Me.ListBox_améliorations.HorizontalScrollbar = True
        Me.ListBox_améliorations.ItemHeight = 16
        Me.ListBox_améliorations.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_améliorations.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_améliorations.Name = "ListBox_améliorations"
        Me.ListBox_améliorations.Size = New System.Drawing.Size(460, 772)
        Me.ListBox_améliorations.Sorted = True
        Me.ListBox_améliorations.TabIndex = 21
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label_promo_xp_max)
        Me.GroupBox18.Controls.Add(Me.Label_promo_xp_min)
        Me.GroupBox18.Controls.Add(Me.ProgressBar_xp)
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
        Me.GroupBox18.Location = New System.Drawing.Point(987, 30)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(579, 159)
        Me.GroupBox18.TabIndex = 31
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Promotion"
        '
        'Label_promo_xp_max
        '
        Me.Label_promo_xp_max.AutoSize = True
        Me.Label_promo_xp_max.Location = New System.Drawing.Point(531, 126)
        Me.Label_promo_xp_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_promo_xp_max.Name = "Label_promo_xp_max"
        Me.Label_promo_xp_max.Size = New System.Drawing.Size(32, 17)
        Me.Label_promo_xp_max.TabIndex = 13
        Me.Label_promo_xp_max.Text = "500"
        '
        'Label_promo_xp_min
        '
        Me.Label_promo_xp_min.AutoSize = True
        Me.Label_promo_xp_min.Location = New System.Drawing.Point(11, 126)
        Me.Label_promo_xp_min.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_promo_xp_min.Name = "Label_promo_xp_min"
        Me.Label_promo_xp_min.Size = New System.Drawing.Size(16, 17)
        Me.Label_promo_xp_min.TabIndex = 12
        Me.Label_promo_xp_min.Text = "0"
        '
        'ProgressBar_xp
        '
        Me.ProgressBar_xp.Location = New System.Drawing.Point(76, 113)
        Me.ProgressBar_xp.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar_xp.Name = "ProgressBar_xp"
        Me.ProgressBar_xp.Size = New System.Drawing.Size(447, 28)
        Me.ProgressBar_xp.TabIndex = 11
        '
        'xps_nécessaires
        '
        Me.xps_nécessaires.Location = New System.Drawing.Point(160, 94)
        Me.xps_nécessaires.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.xps_nécessaires.Name = "xps_nécessaires"
        Me.xps_nécessaires.Size = New System.Drawing.Size(144, 16)
        Me.xps_nécessaires.TabIndex = 10
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 94)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(138, 17)
        Me.Label94.TabIndex = 9
        Me.Label94.Text = "XPs nécessaires :"
        '
        'Label_titre
        '
        Me.Label_titre.Location = New System.Drawing.Point(296, 43)
        Me.Label_titre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_titre.Name = "Label_titre"
        Me.Label_titre.Size = New System.Drawing.Size(257, 16)
        Me.Label_titre.TabIndex = 8
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(183, 43)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(52, 17)
        Me.Label91.TabIndex = 7
        Me.Label91.Text = "Titre :"
        '
        'Label_nom_promo
        '
        Me.Label_nom_promo.Location = New System.Drawing.Point(121, 20)
        Me.Label_nom_promo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_nom_promo.Name = "Label_nom_promo"
        Me.Label_nom_promo.Size = New System.Drawing.Size(257, 16)
        Me.Label_nom_promo.TabIndex = 6
        '
        'Label_débouchés_promo
        '
        Me.Label_débouchés_promo.Location = New System.Drawing.Point(124, 69)
        Me.Label_débouchés_promo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_débouchés_promo.Name = "Label_débouchés_promo"
        Me.Label_débouchés_promo.Size = New System.Drawing.Size(255, 16)
        Me.Label_débouchés_promo.TabIndex = 5
        '
        'Label_rang_promo
        '
        Me.Label_rang_promo.Location = New System.Drawing.Point(121, 43)
        Me.Label_rang_promo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_rang_promo.Name = "Label_rang_promo"
        Me.Label_rang_promo.Size = New System.Drawing.Size(41, 16)
        Me.Label_rang_promo.TabIndex = 4
        Me.Label_rang_promo.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 69)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(99, 17)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Débouchés :"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 43)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(56, 17)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "Rang :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(8, 20)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(50, 17)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "Nom :"
        '
        'comps
        '
        Me.comps.Controls.Add(Me.bouton_spé_compétence)
        Me.comps.Controls.Add(Me.GroupBox_maîtrise_comp)
        Me.comps.Controls.Add(Me.GroupBox_competences_2)
        Me.comps.Controls.Add(Me.GroupBox_competences)
        Me.comps.Location = New System.Drawing.Point(4, 25)
        Me.comps.Margin = New System.Windows.Forms.Padding(4)
        Me.comps.Name = "comps"
        Me.comps.Padding = New System.Windows.Forms.Padding(4)
        Me.comps.Size = New System.Drawing.Size(1845, 997)
        Me.comps.TabIndex = 1
        Me.comps.Text = "Compétences"
        Me.comps.UseVisualStyleBackColor = True
        '
        'bouton_spé_compétence
        '
        Me.bouton_spé_compétence.Location = New System.Drawing.Point(911, 639)
        Me.bouton_spé_compétence.Margin = New System.Windows.Forms.Padding(4)
        Me.bouton_spé_compétence.Name = "bouton_spé_compétence"
        Me.bouton_spé_compétence.Size = New System.Drawing.Size(303, 28)
        Me.bouton_spé_compétence.TabIndex = 4
        Me.bouton_spé_compétence.Text = "Acquérir une spécialisation de compétence"
        Me.bouton_spé_compétence.UseVisualStyleBackColor = True
        '
        'GroupBox_maîtrise_comp
        '
        Me.GroupBox_maîtrise_comp.Controls.Add(Me.ListBox_maîtrises_compétences)
        Me.GroupBox_maîtrise_comp.Location = New System.Drawing.Point(911, 366)
        Me.GroupBox_maîtrise_comp.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_maîtrise_comp.Name = "GroupBox_maîtrise_comp"
        Me.GroupBox_maîtrise_comp.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_maîtrise_comp.Size = New System.Drawing.Size(888, 266)
        Me.GroupBox_maîtrise_comp.TabIndex = 3
        Me.GroupBox_maîtrise_comp.TabStop = False
        Me.GroupBox_maîtrise_comp.Text = "Maîtrises de compétences"
        '
        'ListBox_maîtrises_compétences
        '
        Me.ListBox_maîtrises_compétences.FormattingEnabled = True
        Me.ListBox_maîtrises_compétences.HorizontalScrollbar = True
        Me.ListBox_maîtrises_compétences.ItemHeight = 16
        Me.ListBox_maîtrises_compétences.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_maîtrises_compétences.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_maîtrises_compétences.Name = "ListBox_maîtrises_compétences"
        Me.ListBox_maîtrises_compétences.Size = New System.Drawing.Size(868, 228)
        Me.ListBox_maîtrises_compétences.Sorted = True
        Me.ListBox_maîtrises_compétences.TabIndex = 0
        '
        'GroupBox_competences_2
        '
        Me.GroupBox_competences_2.Controls.Add(Me.ListBox_competences_2)
        Me.GroupBox_competences_2.Controls.Add(Me.FlowLayoutPanel12)
        Me.GroupBox_competences_2.Location = New System.Drawing.Point(911, 15)
        Me.GroupBox_competences_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_competences_2.Name = "GroupBox_competences_2"
        Me.GroupBox_competences_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_competences_2.Size = New System.Drawing.Size(888, 343)
        Me.GroupBox_competences_2.TabIndex = 3
        Me.GroupBox_competences_2.TabStop = False
        Me.GroupBox_competences_2.Text = "Compétences (suite)"
        Me.GroupBox_competences_2.Visible = False
        '
        'ListBox_competences_2
        '
        Me.ListBox_competences_2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences_2.FormattingEnabled = True
        Me.ListBox_competences_2.ItemHeight = 16
        Me.ListBox_competences_2.Location = New System.Drawing.Point(4, 52)
        Me.ListBox_competences_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_competences_2.Name = "ListBox_competences_2"
        Me.ListBox_competences_2.Size = New System.Drawing.Size(403, 287)
        Me.ListBox_competences_2.TabIndex = 0
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.Controls.Add(Me.Label123)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label124)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label125)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label126)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label127)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label128)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label129)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label130)
        Me.FlowLayoutPanel12.Controls.Add(Me.Label41)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(4, 19)
        Me.FlowLayoutPanel12.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(880, 33)
        Me.FlowLayoutPanel12.TabIndex = 2
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(1, 0)
        Me.Label123.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(402, 28)
        Me.Label123.TabIndex = 1
        Me.Label123.Text = "Compétences"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(405, 0)
        Me.Label124.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(55, 28)
        Me.Label124.TabIndex = 5
        Me.Label124.Text = "Car."
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label124, "Caractéristique")
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(462, 0)
        Me.Label125.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(55, 28)
        Me.Label125.TabIndex = 8
        Me.Label125.Text = "Base"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(519, 0)
        Me.Label126.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(55, 28)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "Acqu."
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label126, "Acquis")
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(576, 0)
        Me.Label127.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(55, 28)
        Me.Label127.TabIndex = 3
        Me.Label127.Text = "+10"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(633, 0)
        Me.Label128.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(55, 28)
        Me.Label128.TabIndex = 4
        Me.Label128.Text = "+20"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(690, 0)
        Me.Label129.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(55, 28)
        Me.Label129.TabIndex = 6
        Me.Label129.Text = "Tal."
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label129, "Talentueux")
        '
        'Label130
        '
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label130.Location = New System.Drawing.Point(747, 0)
        Me.Label130.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(55, 28)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "Bonus"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(804, 0)
        Me.Label41.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 28)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = "Spé."
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label41, "Spécialisé")
        '
        'GroupBox_competences
        '
        Me.GroupBox_competences.Controls.Add(Me.ListBox_competences)
        Me.GroupBox_competences.Controls.Add(Me.FlowLayoutPanel11)
        Me.GroupBox_competences.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox_competences.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_competences.Name = "GroupBox_competences"
        Me.GroupBox_competences.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_competences.Size = New System.Drawing.Size(889, 940)
        Me.GroupBox_competences.TabIndex = 2
        Me.GroupBox_competences.TabStop = False
        Me.GroupBox_competences.Text = "Compétences"
        '
        'ListBox_competences
        '
        Me.ListBox_competences.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox_competences.FormattingEnabled = True
        Me.ListBox_competences.ItemHeight = 16
        Me.ListBox_competences.Location = New System.Drawing.Point(4, 52)
        Me.ListBox_competences.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_competences.Name = "ListBox_competences"
        Me.ListBox_competences.Size = New System.Drawing.Size(403, 884)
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
        Me.FlowLayoutPanel11.Controls.Add(Me.Label40)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(4, 19)
        Me.FlowLayoutPanel11.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(881, 33)
        Me.FlowLayoutPanel11.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 28)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Compétences"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(405, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 28)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Car."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label26, "Caractéristique")
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(462, 0)
        Me.Label96.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(55, 28)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Base"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(519, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 28)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Acqu."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label2, "Acquis")
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(576, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 28)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "+10"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(633, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 28)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "+20"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(690, 0)
        Me.Label75.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 28)
        Me.Label75.TabIndex = 6
        Me.Label75.Text = "Tal."
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label75, "Talentueux")
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.Label95.Location = New System.Drawing.Point(747, 0)
        Me.Label95.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(55, 28)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Bonus"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(804, 0)
        Me.Label40.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 28)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Spé."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label40, "Spécialisé")
        '
        'talents_et_traits
        '
        Me.talents_et_traits.Controls.Add(Me.GroupBox29)
        Me.talents_et_traits.Controls.Add(Me.GroupBox_talents_virtuose)
        Me.talents_et_traits.Controls.Add(Me.GroupBox5)
        Me.talents_et_traits.Controls.Add(Me.GroupBox4)
        Me.talents_et_traits.Controls.Add(Me.GroupBox_formation_armes)
        Me.talents_et_traits.Location = New System.Drawing.Point(4, 25)
        Me.talents_et_traits.Margin = New System.Windows.Forms.Padding(4)
        Me.talents_et_traits.Name = "talents_et_traits"
        Me.talents_et_traits.Size = New System.Drawing.Size(1845, 997)
        Me.talents_et_traits.TabIndex = 2
        Me.talents_et_traits.Text = "Talents & Traits"
        Me.talents_et_traits.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TreeView_talents_foi)
        Me.GroupBox29.Location = New System.Drawing.Point(1457, 502)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(284, 448)
        Me.GroupBox29.TabIndex = 11
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Talents de foi"
        '
        'TreeView_talents_foi
        '
        Me.TreeView_talents_foi.Location = New System.Drawing.Point(8, 23)
        Me.TreeView_talents_foi.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView_talents_foi.Name = "TreeView_talents_foi"
        Me.TreeView_talents_foi.ShowPlusMinus = False
        Me.TreeView_talents_foi.Size = New System.Drawing.Size(263, 410)
        Me.TreeView_talents_foi.TabIndex = 1
        '
        'GroupBox_talents_virtuose
        '
        Me.GroupBox_talents_virtuose.Controls.Add(Me.ListBox_talents_virtuose)
        Me.GroupBox_talents_virtuose.Location = New System.Drawing.Point(1453, 16)
        Me.GroupBox_talents_virtuose.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_talents_virtuose.Name = "GroupBox_talents_virtuose"
        Me.GroupBox_talents_virtuose.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_talents_virtuose.Size = New System.Drawing.Size(284, 479)
        Me.GroupBox_talents_virtuose.TabIndex = 10
        Me.GroupBox_talents_virtuose.TabStop = False
        Me.GroupBox_talents_virtuose.Text = "Talents de virtuose"
        '
        'ListBox_talents_virtuose
        '
        Me.ListBox_talents_virtuose.FormattingEnabled = True
        Me.ListBox_talents_virtuose.ItemHeight = 16
        Me.ListBox_talents_virtuose.Location = New System.Drawing.Point(4, 20)
        Me.ListBox_talents_virtuose.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_talents_virtuose.Name = "ListBox_talents_virtuose"
        Me.ListBox_talents_virtuose.Size = New System.Drawing.Size(271, 452)
        Me.ListBox_talents_virtuose.Sorted = True
        Me.ListBox_talents_virtuose.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox_traits)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 668)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(523, 282)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Traits"
        '
        'ListBox_traits
        '
        Me.ListBox_traits.FormattingEnabled = True
        Me.ListBox_traits.ItemHeight = 16
        Me.ListBox_traits.Location = New System.Drawing.Point(8, 23)
        Me.ListBox_traits.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_traits.Name = "ListBox_traits"
        Me.ListBox_traits.Size = New System.Drawing.Size(505, 244)
        Me.ListBox_traits.Sorted = True
        Me.ListBox_traits.TabIndex = 12
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBox_talents)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(523, 645)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Talents"
        '
        'ListBox_talents
        '
        Me.ListBox_talents.FormattingEnabled = True
        Me.ListBox_talents.ItemHeight = 16
        Me.ListBox_talents.Location = New System.Drawing.Point(4, 20)
        Me.ListBox_talents.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_talents.Name = "ListBox_talents"
        Me.ListBox_talents.Size = New System.Drawing.Size(509, 612)
        Me.ListBox_talents.Sorted = True
        Me.ListBox_talents.TabIndex = 0
        '
        'GroupBox_formation_armes
        '
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox53)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox52)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox51)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox50)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox3)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox36)
        Me.GroupBox_formation_armes.Controls.Add(Me.GroupBox35)
        Me.GroupBox_formation_armes.Location = New System.Drawing.Point(541, 15)
        Me.GroupBox_formation_armes.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_formation_armes.Name = "GroupBox_formation_armes"
        Me.GroupBox_formation_armes.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_formation_armes.Size = New System.Drawing.Size(904, 930)
        Me.GroupBox_formation_armes.TabIndex = 6
        Me.GroupBox_formation_armes.TabStop = False
        Me.GroupBox_formation_armes.Text = "Formations aux Armes"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_lanceurs)
        Me.GroupBox53.Controls.Add(Me.Label34)
        Me.GroupBox53.Controls.Add(Me.Label88)
        Me.GroupBox53.Controls.Add(Me.Label28)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_primitives)
        Me.GroupBox53.Controls.Add(Me.Label29)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_plasma)
        Me.GroupBox53.Controls.Add(Me.Label30)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_lf)
        Me.GroupBox53.Controls.Add(Me.Label31)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_fusion)
        Me.GroupBox53.Controls.Add(Me.Label32)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_bolts)
        Me.GroupBox53.Controls.Add(Me.Label33)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_laser)
        Me.GroupBox53.Controls.Add(Me.CheckBox_poing_ms)
        Me.GroupBox53.Location = New System.Drawing.Point(11, 708)
        Me.GroupBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Size = New System.Drawing.Size(155, 193)
        Me.GroupBox53.TabIndex = 13
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Poing"
        '
        'CheckBox_poing_lanceurs
        '
        Me.CheckBox_poing_lanceurs.AutoCheck = False
        Me.CheckBox_poing_lanceurs.AutoSize = True
        Me.CheckBox_poing_lanceurs.Location = New System.Drawing.Point(127, 143)
        Me.CheckBox_poing_lanceurs.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_lanceurs.Name = "CheckBox_poing_lanceurs"
        Me.CheckBox_poing_lanceurs.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_lanceurs.TabIndex = 32
        Me.CheckBox_poing_lanceurs.Tag = "formation aux armes de poing (lanceurs)"
        Me.CheckBox_poing_lanceurs.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(8, 164)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 18)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Primitives"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(8, 143)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(110, 18)
        Me.Label88.TabIndex = 31
        Me.Label88.Text = "Lanceurs"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(8, 17)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 18)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Mun. Solides"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_primitives
        '
        Me.CheckBox_poing_primitives.AutoCheck = False
        Me.CheckBox_poing_primitives.AutoSize = True
        Me.CheckBox_poing_primitives.Location = New System.Drawing.Point(127, 164)
        Me.CheckBox_poing_primitives.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_primitives.Name = "CheckBox_poing_primitives"
        Me.CheckBox_poing_primitives.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_primitives.TabIndex = 16
        Me.CheckBox_poing_primitives.Tag = "formation aux armes de poing (primitives)"
        Me.CheckBox_poing_primitives.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(8, 38)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 18)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Laser"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_plasma
        '
        Me.CheckBox_poing_plasma.AutoCheck = False
        Me.CheckBox_poing_plasma.AutoSize = True
        Me.CheckBox_poing_plasma.Location = New System.Drawing.Point(127, 122)
        Me.CheckBox_poing_plasma.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_plasma.Name = "CheckBox_poing_plasma"
        Me.CheckBox_poing_plasma.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_plasma.TabIndex = 15
        Me.CheckBox_poing_plasma.Tag = "formation aux armes de poing (plasma)"
        Me.CheckBox_poing_plasma.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(8, 59)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 18)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Bolts"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_lf
        '
        Me.CheckBox_poing_lf.AutoCheck = False
        Me.CheckBox_poing_lf.AutoSize = True
        Me.CheckBox_poing_lf.Location = New System.Drawing.Point(127, 101)
        Me.CheckBox_poing_lf.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_lf.Name = "CheckBox_poing_lf"
        Me.CheckBox_poing_lf.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_lf.TabIndex = 14
        Me.CheckBox_poing_lf.Tag = "formation aux armes de poing (lance-flammes)"
        Me.CheckBox_poing_lf.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(8, 80)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 18)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Fusion"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_fusion
        '
        Me.CheckBox_poing_fusion.AutoCheck = False
        Me.CheckBox_poing_fusion.AutoSize = True
        Me.CheckBox_poing_fusion.Location = New System.Drawing.Point(127, 80)
        Me.CheckBox_poing_fusion.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_fusion.Name = "CheckBox_poing_fusion"
        Me.CheckBox_poing_fusion.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_fusion.TabIndex = 13
        Me.CheckBox_poing_fusion.Tag = "formation aux armes de poing (fusion)"
        Me.CheckBox_poing_fusion.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(8, 101)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 18)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Lance-Flammes"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_bolts
        '
        Me.CheckBox_poing_bolts.AutoCheck = False
        Me.CheckBox_poing_bolts.AutoSize = True
        Me.CheckBox_poing_bolts.Location = New System.Drawing.Point(127, 62)
        Me.CheckBox_poing_bolts.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_bolts.Name = "CheckBox_poing_bolts"
        Me.CheckBox_poing_bolts.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_bolts.TabIndex = 12
        Me.CheckBox_poing_bolts.Tag = "formation aux armes de poing (bolts)"
        Me.CheckBox_poing_bolts.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(8, 122)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 18)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Plasma"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_poing_laser
        '
        Me.CheckBox_poing_laser.AutoCheck = False
        Me.CheckBox_poing_laser.AutoSize = True
        Me.CheckBox_poing_laser.Location = New System.Drawing.Point(127, 38)
        Me.CheckBox_poing_laser.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_laser.Name = "CheckBox_poing_laser"
        Me.CheckBox_poing_laser.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_laser.TabIndex = 11
        Me.CheckBox_poing_laser.Tag = "formation aux armes de poing (laser)"
        Me.CheckBox_poing_laser.UseVisualStyleBackColor = True
        '
        'CheckBox_poing_ms
        '
        Me.CheckBox_poing_ms.AutoCheck = False
        Me.CheckBox_poing_ms.AutoSize = True
        Me.CheckBox_poing_ms.Location = New System.Drawing.Point(127, 17)
        Me.CheckBox_poing_ms.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_poing_ms.Name = "CheckBox_poing_ms"
        Me.CheckBox_poing_ms.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_poing_ms.TabIndex = 10
        Me.CheckBox_poing_ms.Tag = "formation aux armes de poing (ms)"
        Me.CheckBox_poing_ms.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_lanceurs)
        Me.GroupBox52.Controls.Add(Me.Label42)
        Me.GroupBox52.Controls.Add(Me.Label43)
        Me.GroupBox52.Controls.Add(Me.Label144)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_primitives)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_plasma)
        Me.GroupBox52.Controls.Add(Me.Label145)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_lf)
        Me.GroupBox52.Controls.Add(Me.Label146)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_fusion)
        Me.GroupBox52.Controls.Add(Me.Label147)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_bolts)
        Me.GroupBox52.Controls.Add(Me.Label148)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_laser)
        Me.GroupBox52.Controls.Add(Me.Label149)
        Me.GroupBox52.Controls.Add(Me.CheckBox_lourdes_ms)
        Me.GroupBox52.Location = New System.Drawing.Point(11, 498)
        Me.GroupBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Size = New System.Drawing.Size(155, 202)
        Me.GroupBox52.TabIndex = 12
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Lourdes"
        '
        'CheckBox_lourdes_lanceurs
        '
        Me.CheckBox_lourdes_lanceurs.AutoCheck = False
        Me.CheckBox_lourdes_lanceurs.AutoSize = True
        Me.CheckBox_lourdes_lanceurs.Location = New System.Drawing.Point(127, 154)
        Me.CheckBox_lourdes_lanceurs.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_lanceurs.Name = "CheckBox_lourdes_lanceurs"
        Me.CheckBox_lourdes_lanceurs.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_lanceurs.TabIndex = 34
        Me.CheckBox_lourdes_lanceurs.Tag = "formation aux armes lourdes (lanceurs)"
        Me.CheckBox_lourdes_lanceurs.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(8, 151)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 18)
        Me.Label42.TabIndex = 39
        Me.Label42.Text = "Lanceurs"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(8, 172)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(110, 18)
        Me.Label43.TabIndex = 38
        Me.Label43.Text = "Primitives"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(8, 130)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(110, 18)
        Me.Label144.TabIndex = 37
        Me.Label144.Text = "Plasma"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_primitives
        '
        Me.CheckBox_lourdes_primitives.AutoCheck = False
        Me.CheckBox_lourdes_primitives.AutoSize = True
        Me.CheckBox_lourdes_primitives.Location = New System.Drawing.Point(127, 174)
        Me.CheckBox_lourdes_primitives.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_primitives.Name = "CheckBox_lourdes_primitives"
        Me.CheckBox_lourdes_primitives.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_primitives.TabIndex = 30
        Me.CheckBox_lourdes_primitives.Tag = "formation aux armes lourdes (primitives)"
        Me.CheckBox_lourdes_primitives.UseVisualStyleBackColor = True
        '
        'CheckBox_lourdes_plasma
        '
        Me.CheckBox_lourdes_plasma.AutoCheck = False
        Me.CheckBox_lourdes_plasma.AutoSize = True
        Me.CheckBox_lourdes_plasma.Location = New System.Drawing.Point(127, 132)
        Me.CheckBox_lourdes_plasma.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_plasma.Name = "CheckBox_lourdes_plasma"
        Me.CheckBox_lourdes_plasma.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_plasma.TabIndex = 29
        Me.CheckBox_lourdes_plasma.Tag = "formation aux armes lourdes (plasma)"
        Me.CheckBox_lourdes_plasma.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Location = New System.Drawing.Point(8, 110)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(110, 18)
        Me.Label145.TabIndex = 36
        Me.Label145.Text = "Lance-Flammes"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_lf
        '
        Me.CheckBox_lourdes_lf.AutoCheck = False
        Me.CheckBox_lourdes_lf.AutoSize = True
        Me.CheckBox_lourdes_lf.Location = New System.Drawing.Point(127, 111)
        Me.CheckBox_lourdes_lf.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_lf.Name = "CheckBox_lourdes_lf"
        Me.CheckBox_lourdes_lf.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_lf.TabIndex = 28
        Me.CheckBox_lourdes_lf.Tag = "formation aux armes lourdes (lance-flammes)"
        Me.CheckBox_lourdes_lf.UseVisualStyleBackColor = True
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label146.Location = New System.Drawing.Point(8, 89)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(110, 18)
        Me.Label146.TabIndex = 35
        Me.Label146.Text = "Fusion"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_fusion
        '
        Me.CheckBox_lourdes_fusion.AutoCheck = False
        Me.CheckBox_lourdes_fusion.AutoSize = True
        Me.CheckBox_lourdes_fusion.Location = New System.Drawing.Point(127, 90)
        Me.CheckBox_lourdes_fusion.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_fusion.Name = "CheckBox_lourdes_fusion"
        Me.CheckBox_lourdes_fusion.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_fusion.TabIndex = 27
        Me.CheckBox_lourdes_fusion.Tag = "formation aux armes lourdes (fusion)"
        Me.CheckBox_lourdes_fusion.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Location = New System.Drawing.Point(8, 68)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(110, 18)
        Me.Label147.TabIndex = 34
        Me.Label147.Text = "Bolts"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_bolts
        '
        Me.CheckBox_lourdes_bolts.AutoCheck = False
        Me.CheckBox_lourdes_bolts.AutoSize = True
        Me.CheckBox_lourdes_bolts.Location = New System.Drawing.Point(127, 69)
        Me.CheckBox_lourdes_bolts.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_bolts.Name = "CheckBox_lourdes_bolts"
        Me.CheckBox_lourdes_bolts.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_bolts.TabIndex = 26
        Me.CheckBox_lourdes_bolts.Tag = "formation aux armes lourdes (bolts)"
        Me.CheckBox_lourdes_bolts.UseVisualStyleBackColor = True
        '
        'Label148
        '
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label148.Location = New System.Drawing.Point(8, 47)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(110, 18)
        Me.Label148.TabIndex = 33
        Me.Label148.Text = "Laser"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox_lourdes_laser
        '
        Me.CheckBox_lourdes_laser.AutoCheck = False
        Me.CheckBox_lourdes_laser.AutoSize = True
        Me.CheckBox_lourdes_laser.Location = New System.Drawing.Point(127, 48)
        Me.CheckBox_lourdes_laser.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_lourdes_laser.Name = "CheckBox_lourdes_laser"
        Me.CheckBox_lourdes_laser.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox_lourdes_laser.TabIndex = 25
        Me.CheckBox_lourdes_laser.Tag = "formation aux armes lourdes (laser)"
        Me.CheckBox_lourdes_laser.UseVisualStyleBackColor = True
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Location = New System.Drawing.Point(8, 26)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(110, 18)
        Me.Label149.TabIndex = 32
    End Sub

End Class
