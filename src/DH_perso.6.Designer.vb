Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGrid_armures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom_armure, Me.type_armure, Me.pa_tête, Me.pa_bras, Me.pa_corps, Me.pa_jambes, Me.poids_armure, Me.prix_armure, Me.dispo_armure, Me.qualité_armure, Me.supprimer_armure, Me.notes_armures})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_armures.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid_armures.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid_armures.Name = "DataGrid_armures"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armures.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid_armures.RowHeadersVisible = False
        Me.DataGrid_armures.Size = New System.Drawing.Size(1271, 100)
        Me.DataGrid_armures.TabIndex = 15
        Me.nom_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nom_armure.HeaderText = "Nom"
        Me.nom_armure.MinimumWidth = 100
        Me.nom_armure.Name = "nom_armure"
        Me.nom_armure.ReadOnly = True
        Me.type_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.type_armure.HeaderText = "Type"
        Me.type_armure.Name = "type_armure"
        Me.type_armure.ReadOnly = True
        Me.type_armure.Width = 56
        Me.pa_tête.HeaderText = "PA Tête"
        Me.pa_tête.Name = "pa_tête"
        Me.pa_tête.ReadOnly = True
        Me.pa_bras.HeaderText = "PA Bras"
        Me.pa_bras.Name = "pa_bras"
        Me.pa_bras.ReadOnly = True
        Me.pa_corps.HeaderText = "PA Corps"
        Me.pa_corps.Name = "pa_corps"
        Me.pa_corps.ReadOnly = True
        Me.pa_jambes.HeaderText = "PA Jambes"
        Me.pa_jambes.Name = "pa_jambes"
        Me.pa_jambes.ReadOnly = True
        Me.poids_armure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids_armure.HeaderText = "Poids"
        Me.poids_armure.Name = "poids_armure"
        Me.poids_armure.ReadOnly = True
        Me.poids_armure.Width = 58
        Me.prix_armure.HeaderText = "Prix"
        Me.prix_armure.Name = "prix_armure"
        Me.prix_armure.ReadOnly = True
        Me.dispo_armure.HeaderText = "Disponibilité"
        Me.dispo_armure.Name = "dispo_armure"
        Me.dispo_armure.ReadOnly = True
        Me.qualité_armure.HeaderText = "Qualité"
        Me.qualité_armure.Items.AddRange(New Object() {"médiocre", "moyenne", "bonne", "exceptionnelle"})
        Me.qualité_armure.Name = "qualité_armure"
        Me.supprimer_armure.HeaderText = "Suppr. armure"
        Me.supprimer_armure.Name = "supprimer_armure"
        Me.supprimer_armure.ReadOnly = True
        Me.supprimer_armure.Text = "-"
        Me.supprimer_armure.ToolTipText = "Supprimer l'armure"
        Me.supprimer_armure.UseColumnTextForButtonValue = True
        Me.supprimer_armure.Width = 40
        Me.notes_armures.HeaderText = "Notes"
        Me.notes_armures.Name = "notes_armures"
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_distance)
        Me.GroupBox33.Controls.Add(Me.bouton_ajout_arme_cac)
        Me.GroupBox33.Controls.Add(Me.DataGrid_armes)
        Me.GroupBox33.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1283, 233)
        Me.GroupBox33.TabIndex = 13
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Armes"
        Me.bouton_ajout_arme_distance.AutoSize = True
        Me.bouton_ajout_arme_distance.Enabled = False
        Me.bouton_ajout_arme_distance.Location = New System.Drawing.Point(203, 203)
        Me.bouton_ajout_arme_distance.Name = "bouton_ajout_arme_distance"
        Me.bouton_ajout_arme_distance.Size = New System.Drawing.Size(149, 23)
        Me.bouton_ajout_arme_distance.TabIndex = 18
        Me.bouton_ajout_arme_distance.Text = "Ajouter une arme à distance"
        Me.bouton_ajout_arme_distance.UseVisualStyleBackColor = True
        Me.bouton_ajout_arme_cac.AutoSize = True
        Me.bouton_ajout_arme_cac.Enabled = False
        Me.bouton_ajout_arme_cac.Location = New System.Drawing.Point(8, 204)
        Me.bouton_ajout_arme_cac.Name = "bouton_ajout_arme_cac"
        Me.bouton_ajout_arme_cac.Size = New System.Drawing.Size(179, 23)
        Me.bouton_ajout_arme_cac.TabIndex = 17
        Me.bouton_ajout_arme_cac.Text = "Ajouter une arme de corps à corps"
        Me.bouton_ajout_arme_cac.UseVisualStyleBackColor = True
        Me.DataGrid_armes.AllowUserToAddRows = False
        Me.DataGrid_armes.AllowUserToDeleteRows = False
        Me.DataGrid_armes.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid_armes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_armes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom, Me.genre, Me.groupe, Me.type, Me.portée, Me.modes, Me.dégats, Me.type_dégats, Me.pénétration, Me.autonomie, Me.rechargement, Me.attributs, Me.accessoires, Me.poids, Me.qualité, Me.ajout_attribut_arme, Me.retirer_attribut_arme, Me.ajout_accessoire, Me.retirer_accessoire, Me.supprimer_arme, Me.modif_bf, Me.notes_armes, Me.naturelle})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_armes.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid_armes.Location = New System.Drawing.Point(6, 19)
        Me.DataGrid_armes.Name = "DataGrid_armes"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_armes.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGrid_armes.RowHeadersVisible = False
        Me.DataGrid_armes.Size = New System.Drawing.Size(1271, 178)
        Me.DataGrid_armes.TabIndex = 15
        Me.nom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nom.HeaderText = "Nom"
        Me.nom.MinimumWidth = 100
        Me.nom.Name = "nom"
        Me.nom.ReadOnly = True
        Me.genre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.genre.HeaderText = "Genre"
        Me.genre.Name = "genre"
        Me.genre.ReadOnly = True
        Me.genre.Width = 61
        Me.groupe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.groupe.HeaderText = "Groupe"
        Me.groupe.Name = "groupe"
        Me.groupe.ReadOnly = True
        Me.groupe.Width = 67
        Me.type.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        Me.type.ReadOnly = True
        Me.type.Width = 56
        Me.portée.HeaderText = "Portée"
        Me.portée.Name = "portée"
        Me.portée.ReadOnly = True
        Me.portée.Width = 55
        Me.modes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.modes.HeaderText = "Modes"
        Me.modes.Name = "modes"
        Me.modes.ReadOnly = True
        Me.modes.Width = 64
        Me.dégats.HeaderText = "Dégats"
        Me.dégats.Name = "dégats"
        Me.dégats.ReadOnly = True
        Me.dégats.Width = 56
        Me.type_dégats.HeaderText = "Type"
        Me.type_dégats.Name = "type_dégats"
        Me.type_dégats.ReadOnly = True
        Me.type_dégats.Width = 35
        Me.pénétration.HeaderText = "Pén."
        Me.pénétration.Name = "pénétration"
        Me.pénétration.ReadOnly = True
        Me.pénétration.Width = 35
        Me.autonomie.HeaderText = "Auton."
        Me.autonomie.Name = "autonomie"
        Me.autonomie.ReadOnly = True
        Me.autonomie.Width = 40
        Me.rechargement.HeaderText = "Rech."
        Me.rechargement.Name = "rechargement"
        Me.rechargement.ReadOnly = True
        Me.rechargement.Width = 40
        Me.attributs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.attributs.HeaderText = "Attributs"
        Me.attributs.Name = "attributs"
        Me.attributs.ReadOnly = True
        Me.attributs.Width = 70
        Me.accessoires.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.accessoires.HeaderText = "Accessoires"
        Me.accessoires.Name = "accessoires"
        Me.accessoires.ReadOnly = True
        Me.accessoires.Width = 89
        Me.poids.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.poids.HeaderText = "Poids"
        Me.poids.Name = "poids"
        Me.poids.ReadOnly = True
        Me.poids.Width = 58
        Me.qualité.HeaderText = "Qualité"
        Me.qualité.Items.AddRange(New Object() {"médiocre", "moyenne", "bonne", "exceptionnelle"})
        Me.qualité.Name = "qualité"
        Me.ajout_attribut_arme.HeaderText = "Ajout. Attrib."
        Me.ajout_attribut_arme.Name = "ajout_attribut_arme"
        Me.ajout_attribut_arme.ReadOnly = True
        Me.ajout_attribut_arme.Text = "+"
        Me.ajout_attribut_arme.ToolTipText = "Ajouter un attribut"
        Me.ajout_attribut_arme.UseColumnTextForButtonValue = True
        Me.ajout_attribut_arme.Width = 35
        Me.retirer_attribut_arme.HeaderText = "Ret. Attrib."
        Me.retirer_attribut_arme.Name = "retirer_attribut_arme"
        Me.retirer_attribut_arme.ReadOnly = True
        Me.retirer_attribut_arme.Text = "-"
        Me.retirer_attribut_arme.ToolTipText = "Supprimer un attribut"
        Me.retirer_attribut_arme.UseColumnTextForButtonValue = True
        Me.retirer_attribut_arme.Width = 35
        Me.ajout_accessoire.HeaderText = "Ajout. Access."
        Me.ajout_accessoire.Name = "ajout_accessoire"
        Me.ajout_accessoire.ReadOnly = True
        Me.ajout_accessoire.Text = "+"
        Me.ajout_accessoire.ToolTipText = "Ajouter un accessoire"
        Me.ajout_accessoire.UseColumnTextForButtonValue = True
        Me.ajout_accessoire.Width = 35
        Me.retirer_accessoire.HeaderText = "Ret. Access."
        Me.retirer_accessoire.Name = "retirer_accessoire"
        Me.retirer_accessoire.ReadOnly = True
        Me.retirer_accessoire.Text = "-"
        Me.retirer_accessoire.ToolTipText = "Retirer un accessoire"
        Me.retirer_accessoire.UseColumnTextForButtonValue = True
        Me.retirer_accessoire.Width = 35
        Me.supprimer_arme.HeaderText = "Suppr. arme"
        Me.supprimer_arme.Name = "supprimer_arme"
        Me.supprimer_arme.ReadOnly = True
        Me.supprimer_arme.Text = "-"
        Me.supprimer_arme.ToolTipText = "Supprimer l'arme"
        Me.supprimer_arme.UseColumnTextForButtonValue = True
        Me.supprimer_arme.Width = 40
        Me.modif_bf.HeaderText = "modif_bf"
        Me.modif_bf.Name = "modif_bf"
        Me.modif_bf.ReadOnly = True
        Me.modif_bf.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.modif_bf.Visible = False
        Me.notes_armes.HeaderText = "Notes"
        Me.notes_armes.Name = "notes_armes"
        Me.naturelle.HeaderText = "naturelle"
        Me.naturelle.Name = "naturelle"
        Me.naturelle.ReadOnly = True
        Me.naturelle.Visible = False
        Me.GroupBox22.Controls.Add(Me.Bouton_ajout_equipement_libre)
        Me.GroupBox22.Controls.Add(Me.Bouton_suppr_equipement)
        Me.GroupBox22.Controls.Add(Me.Bouton_ajout_equipement)
        Me.GroupBox22.Controls.Add(Me.ListBox_equipement)
        Me.GroupBox22.Location = New System.Drawing.Point(19, 419)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(299, 244)
        Me.GroupBox22.TabIndex = 11
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Equipement"
        Me.Bouton_ajout_equipement_libre.AutoSize = True
        Me.Bouton_ajout_equipement_libre.Location = New System.Drawing.Point(6, 214)
        Me.Bouton_ajout_equipement_libre.Name = "Bouton_ajout_equipement_libre"
        Me.Bouton_ajout_equipement_libre.Size = New System.Drawing.Size(145, 23)
        Me.Bouton_ajout_equipement_libre.TabIndex = 21
        Me.Bouton_ajout_equipement_libre.Text = "Ajouter un équipement libre"
        Me.Bouton_ajout_equipement_libre.UseVisualStyleBackColor = True
        Me.Bouton_suppr_equipement.AutoSize = True
        Me.Bouton_suppr_equipement.Location = New System.Drawing.Point(152, 185)
        Me.Bouton_suppr_equipement.Name = "Bouton_suppr_equipement"
        Me.Bouton_suppr_equipement.Size = New System.Drawing.Size(141, 23)
        Me.Bouton_suppr_equipement.TabIndex = 20
        Me.Bouton_suppr_equipement.Text = "Supprimer de l'équipement"
        Me.Bouton_suppr_equipement.UseVisualStyleBackColor = True
        Me.Bouton_ajout_equipement.AutoSize = True
        Me.Bouton_ajout_equipement.Location = New System.Drawing.Point(6, 185)
        Me.Bouton_ajout_equipement.Name = "Bouton_ajout_equipement"
        Me.Bouton_ajout_equipement.Size = New System.Drawing.Size(138, 23)
        Me.Bouton_ajout_equipement.TabIndex = 19
        Me.Bouton_ajout_equipement.Text = "Ajouter de l'équipement"
        Me.Bouton_ajout_equipement.UseVisualStyleBackColor = True
        Me.ListBox_equipement.FormattingEnabled = True
        Me.ListBox_equipement.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_equipement.Name = "ListBox_equipement"
        Me.ListBox_equipement.Size = New System.Drawing.Size(287, 160)
        Me.ListBox_equipement.TabIndex = 0
        Me.GroupBox1.Controls.Add(Me.bouton_supprimer_cyber)
        Me.GroupBox1.Controls.Add(Me.bouton_ajouter_cyber)
        Me.GroupBox1.Controls.Add(Me.ListBox_implants_cyber)
        Me.GroupBox1.Location = New System.Drawing.Point(324, 419)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 237)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Implants et Cybernétique"
        Me.bouton_supprimer_cyber.Enabled = False
        Me.bouton_supprimer_cyber.Location = New System.Drawing.Point(209, 183)
        Me.bouton_supprimer_cyber.Name = "bouton_supprimer_cyber"
        Me.bouton_supprimer_cyber.Size = New System.Drawing.Size(190, 23)
        Me.bouton_supprimer_cyber.TabIndex = 11
        Me.bouton_supprimer_cyber.Text = "Supprimer un élément cybernétique"
        Me.bouton_supprimer_cyber.UseVisualStyleBackColor = True
        Me.bouton_supprimer_cyber.Visible = False
        Me.bouton_ajouter_cyber.Location = New System.Drawing.Point(6, 183)
        Me.bouton_ajouter_cyber.Name = "bouton_ajouter_cyber"
        Me.bouton_ajouter_cyber.Size = New System.Drawing.Size(181, 23)
        Me.bouton_ajouter_cyber.TabIndex = 10
        Me.bouton_ajouter_cyber.Text = "Ajouter un élément cybernétique"
        Me.bouton_ajouter_cyber.UseVisualStyleBackColor = True
        Me.ListBox_implants_cyber.FormattingEnabled = True
        Me.ListBox_implants_cyber.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_implants_cyber.Name = "ListBox_implants_cyber"
        Me.ListBox_implants_cyber.Size = New System.Drawing.Size(474, 160)
        Me.ListBox_implants_cyber.TabIndex = 9
        Me.pouvoirs.Controls.Add(Me.GroupBox24)
        Me.pouvoirs.Location = New System.Drawing.Point(4, 22)
        Me.pouvoirs.Name = "pouvoirs"
        Me.pouvoirs.Size = New System.Drawing.Size(1305, 782)
        Me.pouvoirs.TabIndex = 5
        Me.pouvoirs.Text = "Pouvoirs"
        Me.pouvoirs.UseVisualStyleBackColor = True
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Location = New System.Drawing.Point(44, 28)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(663, 426)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Pouvoirs Psychiques"
        Me.GroupBox27.Controls.Add(Me.bouton_choix_pouvoirs_de_discipline)
        Me.GroupBox27.Controls.Add(Me.TreeView_pouvoirs_discipline)
        Me.GroupBox27.Location = New System.Drawing.Point(399, 19)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(248, 397)
        Me.GroupBox27.TabIndex = 3
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Pouvoirs de Discipline"
        Me.bouton_choix_pouvoirs_de_discipline.Enabled = False
        Me.bouton_choix_pouvoirs_de_discipline.Location = New System.Drawing.Point(33, 367)
        Me.bouton_choix_pouvoirs_de_discipline.Name = "bouton_choix_pouvoirs_de_discipline"
        Me.bouton_choix_pouvoirs_de_discipline.Size = New System.Drawing.Size(194, 23)
        Me.bouton_choix_pouvoirs_de_discipline.TabIndex = 1
        Me.bouton_choix_pouvoirs_de_discipline.Text = "Choisir les pouvoirs de discipline"
        Me.bouton_choix_pouvoirs_de_discipline.UseVisualStyleBackColor = True
        Me.TreeView_pouvoirs_discipline.Location = New System.Drawing.Point(6, 19)
        Me.TreeView_pouvoirs_discipline.Name = "TreeView_pouvoirs_discipline"
        Me.TreeView_pouvoirs_discipline.ShowPlusMinus = False
        Me.TreeView_pouvoirs_discipline.Size = New System.Drawing.Size(236, 342)
        Me.TreeView_pouvoirs_discipline.TabIndex = 0
        Me.GroupBox26.Controls.Add(Me.bouton_choix_discipline)
        Me.GroupBox26.Controls.Add(Me.ListBox_disciplines)
        Me.GroupBox26.Location = New System.Drawing.Point(219, 19)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(174, 166)
        Me.GroupBox26.TabIndex = 2
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Disciplines"
        Me.bouton_choix_discipline.Enabled = False
        Me.bouton_choix_discipline.Location = New System.Drawing.Point(16, 133)
        Me.bouton_choix_discipline.Name = "bouton_choix_discipline"
        Me.bouton_choix_discipline.Size = New System.Drawing.Size(142, 23)
        Me.bouton_choix_discipline.TabIndex = 3
        Me.bouton_choix_discipline.Text = "Choisir une discipline"
        Me.bouton_choix_discipline.UseVisualStyleBackColor = True
        Me.ListBox_disciplines.FormattingEnabled = True
        Me.ListBox_disciplines.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_disciplines.Name = "ListBox_disciplines"
        Me.ListBox_disciplines.Size = New System.Drawing.Size(162, 108)
        Me.ListBox_disciplines.Sorted = True
        Me.ListBox_disciplines.TabIndex = 0
        Me.GroupBox25.Controls.Add(Me.bouton_aleat_pouvoir_mineur)
        Me.GroupBox25.Controls.Add(Me.ListBox_pouvoirs_mineurs)
        Me.GroupBox25.Controls.Add(Me.bouton_choix_pouvoirs_mineurs)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(207, 397)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Pouvoirs Mineurs"
        Me.bouton_aleat_pouvoir_mineur.Location = New System.Drawing.Point(195, 376)
        Me.bouton_aleat_pouvoir_mineur.Name = "bouton_aleat_pouvoir_mineur"
        Me.bouton_aleat_pouvoir_mineur.Size = New System.Drawing.Size(8, 8)
        Me.bouton_aleat_pouvoir_mineur.TabIndex = 2
        Me.bouton_aleat_pouvoir_mineur.UseVisualStyleBackColor = True
        Me.bouton_aleat_pouvoir_mineur.Visible = False
        Me.ListBox_pouvoirs_mineurs.FormattingEnabled = True
        Me.ListBox_pouvoirs_mineurs.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_pouvoirs_mineurs.Name = "ListBox_pouvoirs_mineurs"
        Me.ListBox_pouvoirs_mineurs.Size = New System.Drawing.Size(195, 342)
        Me.ListBox_pouvoirs_mineurs.Sorted = True
        Me.ListBox_pouvoirs_mineurs.TabIndex = 0
        Me.bouton_choix_pouvoirs_mineurs.Enabled = False
        Me.bouton_choix_pouvoirs_mineurs.Location = New System.Drawing.Point(15, 367)
        Me.bouton_choix_pouvoirs_mineurs.Name = "bouton_choix_pouvoirs_mineurs"
        Me.bouton_choix_pouvoirs_mineurs.Size = New System.Drawing.Size(169, 23)
        Me.bouton_choix_pouvoirs_mineurs.TabIndex = 1
        Me.bouton_choix_pouvoirs_mineurs.Text = "Choisir les pouvoirs mineurs"
        Me.bouton_choix_pouvoirs_mineurs.UseVisualStyleBackColor = True
        Me.mutations.Controls.Add(Me.GroupBox32)
        Me.mutations.Controls.Add(Me.GroupBox31)
        Me.mutations.Controls.Add(Me.GroupBox30)
        Me.mutations.Location = New System.Drawing.Point(4, 22)
        Me.mutations.Name = "mutations"
        Me.mutations.Size = New System.Drawing.Size(1305, 782)
        Me.mutations.TabIndex = 6
        Me.mutations.Text = "Mutations & Folie"
        Me.mutations.UseVisualStyleBackColor = True
        Me.GroupBox32.Controls.Add(Me.ListBox_effets_malignités)
        Me.GroupBox32.Controls.Add(Me.ListBox_malignités)
        Me.GroupBox32.Location = New System.Drawing.Point(31, 24)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(850, 192)
        Me.GroupBox32.TabIndex = 4
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Malignités"
        Me.ListBox_effets_malignités.FormattingEnabled = True
        Me.ListBox_effets_malignités.HorizontalScrollbar = True
        Me.ListBox_effets_malignités.Location = New System.Drawing.Point(288, 19)
        Me.ListBox_effets_malignités.Name = "ListBox_effets_malignités"
        Me.ListBox_effets_malignités.Size = New System.Drawing.Size(556, 160)
        Me.ListBox_effets_malignités.TabIndex = 1
        Me.ListBox_malignités.FormattingEnabled = True
        Me.ListBox_malignités.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_malignités.Name = "ListBox_malignités"
        Me.ListBox_malignités.Size = New System.Drawing.Size(276, 160)
        Me.ListBox_malignités.TabIndex = 0
        Me.GroupBox31.Controls.Add(Me.bouton_choix_trouble)
        Me.GroupBox31.Controls.Add(Me.ListBox_effets_troubles)
        Me.GroupBox31.Controls.Add(Me.ListBox_troubles)
        Me.GroupBox31.Location = New System.Drawing.Point(31, 468)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(844, 212)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Traumatismes Mentaux"
        Me.bouton_choix_trouble.Enabled = False
        Me.bouton_choix_trouble.Location = New System.Drawing.Point(6, 185)
        Me.bouton_choix_trouble.Name = "bouton_choix_trouble"
        Me.bouton_choix_trouble.Size = New System.Drawing.Size(159, 23)
        Me.bouton_choix_trouble.TabIndex = 4
        Me.bouton_choix_trouble.Text = "Choix du trouble mental"
        Me.bouton_choix_trouble.UseVisualStyleBackColor = True
        Me.ListBox_effets_troubles.FormattingEnabled = True
        Me.ListBox_effets_troubles.HorizontalScrollbar = True
        Me.ListBox_effets_troubles.Location = New System.Drawing.Point(295, 19)
        Me.ListBox_effets_troubles.Name = "ListBox_effets_troubles"
        Me.ListBox_effets_troubles.Size = New System.Drawing.Size(556, 160)
        Me.ListBox_effets_troubles.TabIndex = 4
        Me.ListBox_troubles.FormattingEnabled = True
        Me.ListBox_troubles.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_troubles.Name = "ListBox_troubles"
        Me.ListBox_troubles.Size = New System.Drawing.Size(276, 160)
        Me.ListBox_troubles.TabIndex = 4
        Me.GroupBox30.Controls.Add(Me.bouton_aleat_mutation)
        Me.GroupBox30.Controls.Add(Me.bouton_choix_mutation)
        Me.GroupBox30.Controls.Add(Me.ListBox_effets_mutations)
        Me.GroupBox30.Controls.Add(Me.ListBox_mutations)
        Me.GroupBox30.Location = New System.Drawing.Point(31, 238)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(850, 212)
        Me.GroupBox30.TabIndex = 0
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Mutations"
        Me.bouton_aleat_mutation.Enabled = False
        Me.bouton_aleat_mutation.Location = New System.Drawing.Point(288, 185)
        Me.bouton_aleat_mutation.Name = "bouton_aleat_mutation"
        Me.bouton_aleat_mutation.Size = New System.Drawing.Size(75, 23)
        Me.bouton_aleat_mutation.TabIndex = 3
        Me.bouton_aleat_mutation.Text = "Aleat."
        Me.bouton_aleat_mutation.UseVisualStyleBackColor = True
        Me.bouton_choix_mutation.Enabled = False
        Me.bouton_choix_mutation.Location = New System.Drawing.Point(6, 185)
        Me.bouton_choix_mutation.Name = "bouton_choix_mutation"
        Me.bouton_choix_mutation.Size = New System.Drawing.Size(159, 23)
        Me.bouton_choix_mutation.TabIndex = 2
        Me.bouton_choix_mutation.Text = "Choix de la mutation"
        Me.bouton_choix_mutation.UseVisualStyleBackColor = True
        Me.ListBox_effets_mutations.FormattingEnabled = True
        Me.ListBox_effets_mutations.HorizontalScrollbar = True
        Me.ListBox_effets_mutations.Location = New System.Drawing.Point(288, 19)
        Me.ListBox_effets_mutations.Name = "ListBox_effets_mutations"
        Me.ListBox_effets_mutations.Size = New System.Drawing.Size(556, 160)
        Me.ListBox_effets_mutations.TabIndex = 1
        Me.ListBox_mutations.FormattingEnabled = True
        Me.ListBox_mutations.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_mutations.Name = "ListBox_mutations"
        Me.ListBox_mutations.Size = New System.Drawing.Size(276, 160)
        Me.ListBox_mutations.TabIndex = 0
        Me.Bonus.Controls.Add(Me.GroupBox58)
        Me.Bonus.Controls.Add(Me.GroupBox43)
        Me.Bonus.Controls.Add(Me.GroupBox40)
        Me.Bonus.Controls.Add(Me.GroupBox38)
        Me.Bonus.Location = New System.Drawing.Point(4, 22)
        Me.Bonus.Name = "Bonus"
        Me.Bonus.Size = New System.Drawing.Size(1305, 782)
        Me.Bonus.TabIndex = 7
        Me.Bonus.Text = "Bonus"
        Me.Bonus.UseVisualStyleBackColor = True
        Me.GroupBox58.Controls.Add(Me.bouton_ajout_plan_carrière)
        Me.GroupBox58.Location = New System.Drawing.Point(487, 306)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(473, 76)
        Me.GroupBox58.TabIndex = 10
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Ajout au plan de carrière"
        Me.bouton_ajout_plan_carrière.Location = New System.Drawing.Point(6, 36)
        Me.bouton_ajout_plan_carrière.Name = "bouton_ajout_plan_carrière"
        Me.bouton_ajout_plan_carrière.Size = New System.Drawing.Size(238, 23)
        Me.bouton_ajout_plan_carrière.TabIndex = 0
        Me.bouton_ajout_plan_carrière.Text = "Ajouter au plan de carrière"
        Me.bouton_ajout_plan_carrière.UseVisualStyleBackColor = True
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Location = New System.Drawing.Point(490, 12)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(470, 278)
        Me.GroupBox43.TabIndex = 9
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Mutations et Troubles Mentaux"
        Me.GroupBox46.Controls.Add(Me.ComboBox_mutation_majeure_bonus)
        Me.GroupBox46.Controls.Add(Me.Bouton_valider_mutation_majeure_bonus)
        Me.GroupBox46.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox46.TabIndex = 4
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Mutations Majeures"
        Me.ComboBox_mutation_majeure_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_majeure_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_majeure_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_mutation_majeure_bonus.Name = "ComboBox_mutation_majeure_bonus"
        Me.ComboBox_mutation_majeure_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_mutation_majeure_bonus.TabIndex = 2
        Me.Bouton_valider_mutation_majeure_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_mutation_majeure_bonus.Name = "Bouton_valider_mutation_majeure_bonus"
        Me.Bouton_valider_mutation_majeure_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_mutation_majeure_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_majeure_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_majeure_bonus.UseVisualStyleBackColor = True
        Me.GroupBox47.Controls.Add(Me.ComboBox_malignités_bonus)
        Me.GroupBox47.Controls.Add(Me.Bouton_valider_malignités_bonus)
        Me.GroupBox47.Location = New System.Drawing.Point(6, 145)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox47.TabIndex = 5
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Malignités"
        Me.ComboBox_malignités_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_malignités_bonus.FormattingEnabled = True
        Me.ComboBox_malignités_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_malignités_bonus.Name = "ComboBox_malignités_bonus"
        Me.ComboBox_malignités_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_malignités_bonus.Sorted = True
        Me.ComboBox_malignités_bonus.TabIndex = 2
        Me.Bouton_valider_malignités_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_malignités_bonus.Name = "Bouton_valider_malignités_bonus"
        Me.Bouton_valider_malignités_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_malignités_bonus.TabIndex = 3
        Me.Bouton_valider_malignités_bonus.Text = "Valider"
        Me.Bouton_valider_malignités_bonus.UseVisualStyleBackColor = True
        Me.GroupBox44.Controls.Add(Me.ComboBox_troubles_mentaux_bonus)
        Me.GroupBox44.Controls.Add(Me.Bouton_valider_troubles_mentaux_bonus)
        Me.GroupBox44.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox44.TabIndex = 4
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Troubles Mentaux"
        Me.ComboBox_troubles_mentaux_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_troubles_mentaux_bonus.FormattingEnabled = True
        Me.ComboBox_troubles_mentaux_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_troubles_mentaux_bonus.Name = "ComboBox_troubles_mentaux_bonus"
        Me.ComboBox_troubles_mentaux_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_troubles_mentaux_bonus.Sorted = True
        Me.ComboBox_troubles_mentaux_bonus.TabIndex = 2
        Me.Bouton_valider_troubles_mentaux_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_troubles_mentaux_bonus.Name = "Bouton_valider_troubles_mentaux_bonus"
        Me.Bouton_valider_troubles_mentaux_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_troubles_mentaux_bonus.TabIndex = 3
        Me.Bouton_valider_troubles_mentaux_bonus.Text = "Valider"
        Me.Bouton_valider_troubles_mentaux_bonus.UseVisualStyleBackColor = True
        Me.GroupBox45.Controls.Add(Me.ComboBox_mutation_mineure_bonus)
        Me.GroupBox45.Controls.Add(Me.Bouton_valider_mutation_mineure_bonus)
        Me.GroupBox45.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Mutations Mineures"
        Me.ComboBox_mutation_mineure_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mutation_mineure_bonus.FormattingEnabled = True
        Me.ComboBox_mutation_mineure_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_mutation_mineure_bonus.Name = "ComboBox_mutation_mineure_bonus"
        Me.ComboBox_mutation_mineure_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_mutation_mineure_bonus.TabIndex = 2
        Me.Bouton_valider_mutation_mineure_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_mutation_mineure_bonus.Name = "Bouton_valider_mutation_mineure_bonus"
        Me.Bouton_valider_mutation_mineure_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_mutation_mineure_bonus.TabIndex = 3
        Me.Bouton_valider_mutation_mineure_bonus.Text = "Valider"
        Me.Bouton_valider_mutation_mineure_bonus.UseVisualStyleBackColor = True
        Me.GroupBox40.Controls.Add(Me.GroupBox42)
        Me.GroupBox40.Controls.Add(Me.GroupBox41)
        Me.GroupBox40.Location = New System.Drawing.Point(4, 231)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(470, 151)
        Me.GroupBox40.TabIndex = 8
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Traits"
        Me.GroupBox42.Controls.Add(Me.ComboBox_trait_créature_bonus)
        Me.GroupBox42.Controls.Add(Me.Bouton_valider_trait_créature_bonus)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 82)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox42.TabIndex = 4
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Traits de créature"
        Me.ComboBox_trait_créature_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_créature_bonus.FormattingEnabled = True
        Me.ComboBox_trait_créature_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_trait_créature_bonus.Name = "ComboBox_trait_créature_bonus"
        Me.ComboBox_trait_créature_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_trait_créature_bonus.Sorted = True
        Me.ComboBox_trait_créature_bonus.TabIndex = 2
        Me.Bouton_valider_trait_créature_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_trait_créature_bonus.Name = "Bouton_valider_trait_créature_bonus"
        Me.Bouton_valider_trait_créature_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_trait_créature_bonus.TabIndex = 3
        Me.Bouton_valider_trait_créature_bonus.Text = "Valider"
        Me.Bouton_valider_trait_créature_bonus.UseVisualStyleBackColor = True
        Me.GroupBox41.Controls.Add(Me.ComboBox_trait_bonus)
        Me.GroupBox41.Controls.Add(Me.Bouton_valider_trait_bonus)
        Me.GroupBox41.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(458, 57)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Traits de personnage"
        Me.ComboBox_trait_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_trait_bonus.FormattingEnabled = True
        Me.ComboBox_trait_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_trait_bonus.Name = "ComboBox_trait_bonus"
        Me.ComboBox_trait_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_trait_bonus.Sorted = True
        Me.ComboBox_trait_bonus.TabIndex = 2
        Me.Bouton_valider_trait_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_trait_bonus.Name = "Bouton_valider_trait_bonus"
        Me.Bouton_valider_trait_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_trait_bonus.TabIndex = 3
        Me.Bouton_valider_trait_bonus.Text = "Valider"
        Me.Bouton_valider_trait_bonus.UseVisualStyleBackColor = True
        Me.GroupBox38.Controls.Add(Me.GroupBox39)
        Me.GroupBox38.Controls.Add(Me.GroupBox48)
        Me.GroupBox38.Controls.Add(Me.GroupBox49)
        Me.GroupBox38.Location = New System.Drawing.Point(4, 12)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(470, 213)
        Me.GroupBox38.TabIndex = 7
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Compétences et Talents"
        Me.GroupBox39.Controls.Add(Me.TextBox_bonus_competences)
    End Sub

End Class
