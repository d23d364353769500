Partial Class BC_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_sauvegarder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_générer_pdf = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_annuler = New System.Windows.Forms.ToolStripButton()
        Me.TabControl_perso = New System.Windows.Forms.TabControl()
        Me.caracteristiques = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label_origine_perso = New System.Windows.Forms.Label()
        Me.bouton_valide_archétype = New System.Windows.Forms.Button()
        Me.ComboBox_archétype = New System.Windows.Forms.ComboBox()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.bouton_suppr_infamie = New System.Windows.Forms.Button()
        Me.bouton_ajout_infamie = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_motivation = New System.Windows.Forms.Button()
        Me.bouton_aleat_motivation = New System.Windows.Forms.Button()
        Me.ComboBox_motivation = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_disgrâce = New System.Windows.Forms.Button()
        Me.bouton_aleat_disgrâce = New System.Windows.Forms.Button()
        Me.ComboBox_disgrâce = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bouton_valide_orgueil = New System.Windows.Forms.Button()
        Me.bouton_aleat_orgueil = New System.Windows.Forms.Button()
        Me.ComboBox_orgueil = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ListBox_notes = New System.Windows.Forms.ListBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label_initiative = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox_nom = New System.Windows.Forms.GroupBox()
        Me.TextBox_nom = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label_blessures = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label_course = New System.Windows.Forms.Label()
        Me.Label_charge = New System.Windows.Forms.Label()
        Me.Label_complet = New System.Windows.Forms.Label()
        Me.Label_demi = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.texte_cc = New System.Windows.Forms.TextBox()
        Me.texte_ct = New System.Windows.Forms.TextBox()
        Me.texte_f = New System.Windows.Forms.TextBox()
        Me.texte_e = New System.Windows.Forms.TextBox()
        Me.texte_ag = New System.Windows.Forms.TextBox()
        Me.texte_int = New System.Windows.Forms.TextBox()
        Me.texte_per = New System.Windows.Forms.TextBox()
        Me.texte_fm = New System.Windows.Forms.TextBox()
        Me.texte_soc = New System.Windows.Forms.TextBox()
        Me.texte_infamie = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.label_base_cc = New System.Windows.Forms.Label()
        Me.label_base_ct = New System.Windows.Forms.Label()
        Me.label_base_f = New System.Windows.Forms.Label()
        Me.label_base_e = New System.Windows.Forms.Label()
        Me.label_base_ag = New System.Windows.Forms.Label()
        Me.label_base_int = New System.Windows.Forms.Label()
        Me.label_base_per = New System.Windows.Forms.Label()
        Me.label_base_fm = New System.Windows.Forms.Label()
        Me.label_base_soc = New System.Windows.Forms.Label()
        Me.label_base_infamie = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.label_modif_cc = New System.Windows.Forms.Label()
        Me.label_modif_ct = New System.Windows.Forms.Label()
        Me.label_modif_f = New System.Windows.Forms.Label()
        Me.label_modif_e = New System.Windows.Forms.Label()
        Me.label_modif_ag = New System.Windows.Forms.Label()
        Me.label_modif_int = New System.Windows.Forms.Label()
        Me.label_modif_per = New System.Windows.Forms.Label()
        Me.label_modif_fm = New System.Windows.Forms.Label()
        Me.label_modif_soc = New System.Windows.Forms.Label()
        Me.label_modif_infamie = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_cc = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_ct = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_f = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_e = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_ag = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_int = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_per = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_fm = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_soc = New System.Windows.Forms.Label()
        Me.label_bonus_non_mult_infamie = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_cc_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_cc_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_ct_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ct_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_f_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_f_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_e_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_e_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_ag_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ag_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_int_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_int_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_per_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_per_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_fm_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_fm_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel10 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_soc_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_soc_4 = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel13 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBox_infamie_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_infamie_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_infamie_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_infamie_4 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.label_bonus_cc = New System.Windows.Forms.Label()
        Me.label_bonus_ct = New System.Windows.Forms.Label()
        Me.label_bonus_f = New System.Windows.Forms.Label()
        Me.label_bonus_e = New System.Windows.Forms.Label()
        Me.label_bonus_ag = New System.Windows.Forms.Label()
        Me.label_bonus_int = New System.Windows.Forms.Label()
        Me.label_bonus_per = New System.Windows.Forms.Label()
        Me.label_bonus_fm = New System.Windows.Forms.Label()
        Me.label_bonus_soc = New System.Windows.Forms.Label()
        Me.label_bonus_infamie = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.label_total_cc = New System.Windows.Forms.Label()
        Me.label_total_ct = New System.Windows.Forms.Label()
        Me.label_total_f = New System.Windows.Forms.Label()
        Me.label_total_e = New System.Windows.Forms.Label()
        Me.label_total_ag = New System.Windows.Forms.Label()
        Me.label_total_int = New System.Windows.Forms.Label()
        Me.label_total_per = New System.Windows.Forms.Label()
        Me.label_total_fm = New System.Windows.Forms.Label()
        Me.label_total_soc = New System.Windows.Forms.Label()
        Me.label_total_infamie = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.caracs_aleat = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label_desc_corp = New System.Windows.Forms.Label()
        Me.TextBox_poids = New System.Windows.Forms.TextBox()
        Me.TextBox_score_taille = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox_yeux = New System.Windows.Forms.TextBox()
        Me.TextBox_cheveux = New System.Windows.Forms.TextBox()
        Me.TextBox_peau = New System.Windows.Forms.TextBox()
        Me.TextBox_age = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.xp = New System.Windows.Forms.TabPage()
        Me.groupbox_améliorations_talents = New System.Windows.Forms.GroupBox()
        Me.listbox_améliorations_talents = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_compétences = New System.Windows.Forms.GroupBox()
        Me.listbox_améliorations_compétences = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_tzeentch = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_tzeentch = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_universel = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_universel = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_slaanesh = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_slaanesh = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_nurgle = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_nurgle = New System.Windows.Forms.ListBox()
        Me.groupbox_améliorations_khorne = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_khorne = New System.Windows.Forms.ListBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_caracs = New System.Windows.Forms.ListBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_marque_chaos = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label_universel = New System.Windows.Forms.Label()
        Me.bouton_vérif_allégeance = New System.Windows.Forms.Button()
        Me.Label_allégeance = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label_nb_tzeentch = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label_nb_slaanesh = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label_nb_nurgle = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label_nb_khorne = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.bouton_modif_tri_amels = New System.Windows.Forms.Button()
        Me.TextBox_montant_xp = New System.Windows.Forms.TextBox()
        Me.bouton_ajout_xp = New System.Windows.Forms.Button()
        Me.Label_xp_actuel = New System.Windows.Forms.Label()
        Me.Label_xp_total = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.competences = New System.Windows.Forms.TabPage()
        Me.GroupBox_competences_2 = New System.Windows.Forms.GroupBox()
        Me.ListBox_competences_2 = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel12 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox_competences = New System.Windows.Forms.GroupBox()
        Me.ListBox_competences = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel11 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.talents = New System.Windows.Forms.TabPage()
        Me.GroupBox_pouvoirs = New System.Windows.Forms.GroupBox()
        Me.TreeView_pouvoirs = New System.Windows.Forms.TreeView()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.ListBox_traits = New System.Windows.Forms.ListBox()
        Me.GroupBox_formation_armes = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_détonateur_intensification_sismique = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.CheckBox_exotiques_pistolet_techxorcisme = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_lance_toile = New System.Windows.Forms.CheckBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.CheckBox_exotiques_canon_atomiseur = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_canon_graviton = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_lance_flammes_digital = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CheckBox_exotiques_rayon_conversion = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_laser_digital = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CheckBox_exotiques_fuseur_digital = New System.Windows.Forms.CheckBox()
        Me.CheckBox_exotiques_fusil_sniper = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CheckBox_lanceurs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_tronçonneuses = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.CheckBox_fusion = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CheckBox_lance_flammes = New System.Windows.Forms.CheckBox()
        Me.CheckBox_plasma = New System.Windows.Forms.CheckBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.CheckBox_primitives = New System.Windows.Forms.CheckBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.CheckBox_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_universelles = New System.Windows.Forms.CheckBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.CheckBox_lasers = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CheckBox_bolts = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListBox_talents = New System.Windows.Forms.ListBox()
        Me.equipement = New System.Windows.Forms.TabPage()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.Label_poids_transporté = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_équipement_libre = New System.Windows.Forms.Button()
        Me.bouton_suppr_équipement = New System.Windows.Forms.Button()
        Me.bouton_ajout_équipement = New System.Windows.Forms.Button()
        Me.ListBox_équipements = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label_pa_jambe_droite = New System.Windows.Forms.Label()
        Me.Label_pa_jambe_gauche = New System.Windows.Forms.Label()
        Me.Label_pa_corps = New System.Windows.Forms.Label()
        Me.Label_pa_bras_gauche = New System.Windows.Forms.Label()
        Me.Label_pa_bras_droit = New System.Windows.Forms.Label()
        Me.Label_pa_tête = New System.Windows.Forms.Label()
        Me.DataGridView_armures = New System.Windows.Forms.DataGridView()
        Me.nom_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_tête = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_bras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_corps = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pa_jambes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qualité_armure = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.id_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.index_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.améliorations_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ajout_amel_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_amel_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.sys_aux_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ajout_sys_aux_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_sys_aux_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.person_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ajout_person_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.armure_portée = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.description_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajouter_armure = New System.Windows.Forms.Button()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_arme_démon = New System.Windows.Forms.Button()
        Me.bouton_ajout_arme_distance = New System.Windows.Forms.Button()
        Me.bouton_ajout_arme_cac = New System.Windows.Forms.Button()
        Me.DataGridView_armes = New System.Windows.Forms.DataGridView()
        Me.nom_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.genre_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupe_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.portée_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.modes_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dégâts_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_dégâts_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pénétration_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.autonomie_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rechargement_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qualité_arme = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.accessoires_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.defaut_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.attributs_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.index_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ajout_accessoire_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_accessoire_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ajout_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ajout_defaut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_defaut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.supprimer_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.description_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_cyber = New System.Windows.Forms.Button()
        Me.bouton_ajouter_cyber = New System.Windows.Forms.Button()
        Me.ListBox_cyber = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.laquais = New System.Windows.Forms.TabPage()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.bouton_réinitialiser_laquais = New System.Windows.Forms.Button()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.Label_loyauté = New System.Windows.Forms.Label()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_trait_laquais = New System.Windows.Forms.Button()
        Me.bouton_ajout_trait_laquais = New System.Windows.Forms.Button()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.Label_traits_laquais_restant = New System.Windows.Forms.Label()
        Me.ListBox_traits_laquais = New System.Windows.Forms.ListBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_talent_laquais = New System.Windows.Forms.Button()
        Me.bouton_ajout_talent_laquais = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label_talents_laquais_restant = New System.Windows.Forms.Label()
        Me.ListBox_talents_laquais = New System.Windows.Forms.ListBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_comp_laquais = New System.Windows.Forms.Button()
        Me.bouton_ajout_comp_laquais = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label_compétence_laquais_restant = New System.Windows.Forms.Label()
        Me.ListBox_competences_laquais = New System.Windows.Forms.ListBox()
        Me.GroupBox_caracs_laquais = New System.Windows.Forms.GroupBox()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.TextBox_soc_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.TextBox_f_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.TextBox_fm_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.TextBox_ct_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.TextBox_per_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.TextBox_cc_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.TextBox_int_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label_carac_restant_laquais = New System.Windows.Forms.Label()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.TextBox_ag_laquais = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label_max_carac_laquais = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.TextBox_e_laquais = New System.Windows.Forms.TextBox()
        Me.bouton_supprimer_laquais = New System.Windows.Forms.Button()
        Me.Label_puissance_laquais = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.bouton_modifier_nom_laquais = New System.Windows.Forms.Button()
        Me.Label_nom_laquais = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.ComboBox_laquais = New System.Windows.Forms.ComboBox()
        Me.corruption_folie = New System.Windows.Forms.TabPage()
        Me.GroupBox_corruption = New System.Windows.Forms.GroupBox()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.ListBox_récompenses_dieux = New System.Windows.Forms.ListBox()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.ListBox_dons_dieux = New System.Windows.Forms.ListBox()
        Me.bouton_supprimer_corruption = New System.Windows.Forms.Button()
        Me.bouton_ajout_corruption = New System.Windows.Forms.Button()
        Me.Label_score_corruption = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.ListBox_troubles = New System.Windows.Forms.ListBox()
        Me.Label_score_folie = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.bonus = New System.Windows.Forms.TabPage()
        Me.bouton_ajout_trouble = New System.Windows.Forms.Button()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_trait_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_trait_bonus = New System.Windows.Forms.Button()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.TextBox_bonus_competences = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox_bonus_competences_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_bonus_competences_bonus = New System.Windows.Forms.Button()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_competences_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_competences_bonus = New System.Windows.Forms.Button()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_talent_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_talent_bonus = New System.Windows.Forms.Button()
        Me.Label_nom_armure_jambe_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_jambe_droite = New System.Windows.Forms.Label()
        Me.Label_nom_armure_corps = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_droit = New System.Windows.Forms.Label()
        Me.Label_nom_armure_tete = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl_perso.SuspendLayout()
        Me.caracteristiques.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox_nom.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.FlowLayoutPanel10.SuspendLayout()
        Me.FlowLayoutPanel13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.xp.SuspendLayout()
        Me.groupbox_améliorations_talents.SuspendLayout()
        Me.groupbox_améliorations_compétences.SuspendLayout()
        Me.groupbox_améliorations_tzeentch.SuspendLayout()
        Me.groupbox_améliorations_universel.SuspendLayout()
        Me.groupbox_améliorations_slaanesh.SuspendLayout()
        Me.groupbox_améliorations_nurgle.SuspendLayout()
        Me.groupbox_améliorations_khorne.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.competences.SuspendLayout()
        Me.GroupBox_competences_2.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.GroupBox_competences.SuspendLayout()
        Me.FlowLayoutPanel11.SuspendLayout()
        Me.talents.SuspendLayout()
        Me.GroupBox_pouvoirs.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox_formation_armes.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.equipement.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        CType(Me.DataGridView_armures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.DataGridView_armes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.laquais.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox_caracs_laquais.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.corruption_folie.SuspendLayout()
        Me.GroupBox_corruption.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.bonus.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_sauvegarder, Me.ToolStripButton_générer_pdf, Me.ToolStripButton_annuler})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1402, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton_sauvegarder
        '
        Me.ToolStripButton_sauvegarder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_sauvegarder.Image = My.Resources.Resources.disk
        Me.ToolStripButton_sauvegarder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_sauvegarder.Name = "ToolStripButton_sauvegarder"
        Me.ToolStripButton_sauvegarder.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_sauvegarder.Text = "Sauvegarder"
        '
        'ToolStripButton_générer_pdf
        '
        Me.ToolStripButton_générer_pdf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_générer_pdf.Image = My.Resources.Resources.pdf
        Me.ToolStripButton_générer_pdf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_générer_pdf.Name = "ToolStripButton_générer_pdf"
        Me.ToolStripButton_générer_pdf.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_générer_pdf.Text = "Générer PDF"
        '
        'ToolStripButton_annuler
        '
        Me.ToolStripButton_annuler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_annuler.Enabled = False
        Me.ToolStripButton_annuler.Image = My.Resources.Resources.defaire
        Me.ToolStripButton_annuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_annuler.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.ToolStripButton_annuler.Name = "ToolStripButton_annuler"
        Me.ToolStripButton_annuler.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_annuler.Text = "Annuler"
        '
        'TabControl_perso
        '
        Me.TabControl_perso.Controls.Add(Me.caracteristiques)
        Me.TabControl_perso.Controls.Add(Me.xp)
        Me.TabControl_perso.Controls.Add(Me.competences)
        Me.TabControl_perso.Controls.Add(Me.talents)
        Me.TabControl_perso.Controls.Add(Me.equipement)
        Me.TabControl_perso.Controls.Add(Me.laquais)
        Me.TabControl_perso.Controls.Add(Me.corruption_folie)
        Me.TabControl_perso.Controls.Add(Me.bonus)
        Me.TabControl_perso.Location = New System.Drawing.Point(12, 28)
        Me.TabControl_perso.Name = "TabControl_perso"
        Me.TabControl_perso.SelectedIndex = 0
        Me.TabControl_perso.Size = New System.Drawing.Size(1378, 844)
        Me.TabControl_perso.TabIndex = 6
        '
        'caracteristiques
        '
        Me.caracteristiques.Controls.Add(Me.GroupBox8)
        Me.caracteristiques.Controls.Add(Me.GroupBox57)
        Me.caracteristiques.Controls.Add(Me.GroupBox6)
        Me.caracteristiques.Controls.Add(Me.GroupBox3)
        Me.caracteristiques.Controls.Add(Me.GroupBox1)
        Me.caracteristiques.Controls.Add(Me.GroupBox9)
        Me.caracteristiques.Controls.Add(Me.GroupBox20)
        Me.caracteristiques.Controls.Add(Me.GroupBox_nom)
        Me.caracteristiques.Controls.Add(Me.GroupBox14)
        Me.caracteristiques.Controls.Add(Me.GroupBox16)
        Me.caracteristiques.Controls.Add(Me.GroupBox2)
        Me.caracteristiques.Controls.Add(Me.GroupBox12)
        Me.caracteristiques.Controls.Add(Me.GroupBox15)
        Me.caracteristiques.Location = New System.Drawing.Point(4, 22)
        Me.caracteristiques.Name = "caracteristiques"
        Me.caracteristiques.Padding = New System.Windows.Forms.Padding(3)
        Me.caracteristiques.Size = New System.Drawing.Size(1370, 818)
        Me.caracteristiques.TabIndex = 0
        Me.caracteristiques.Text = "Caractéristiques et définitions"
        Me.caracteristiques.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label_origine_perso)
        Me.GroupBox8.Controls.Add(Me.bouton_valide_archétype)
        Me.GroupBox8.Controls.Add(Me.ComboBox_archétype)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 70)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(292, 78)
        Me.GroupBox8.TabIndex = 34
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Archétype"
        '
        'Label_origine_perso
        '
        Me.Label_origine_perso.AutoSize = True
        Me.Label_origine_perso.Location = New System.Drawing.Point(6, 52)
        Me.Label_origine_perso.Name = "Label_origine_perso"
        Me.Label_origine_perso.Size = New System.Drawing.Size(38, 13)
        Me.Label_origine_perso.TabIndex = 15
        Me.Label_origine_perso.Text = "origine"
        '
        'bouton_valide_archétype
        '
        Me.bouton_valide_archétype.Enabled = False
        Me.bouton_valide_archétype.Location = New System.Drawing.Point(194, 18)
        Me.bouton_valide_archétype.Name = "bouton_valide_archétype"
        Me.bouton_valide_archétype.Size = New System.Drawing.Size(86, 21)
        Me.bouton_valide_archétype.TabIndex = 14
        Me.bouton_valide_archétype.Text = "Valider"
        Me.bouton_valide_archétype.UseVisualStyleBackColor = True
        '
        'ComboBox_archétype
        '
        Me.ComboBox_archétype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_archétype.FormattingEnabled = True
        Me.ComboBox_archétype.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_archétype.Name = "ComboBox_archétype"
        Me.ComboBox_archétype.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox_archétype.TabIndex = 9
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.bouton_suppr_infamie)
        Me.GroupBox57.Controls.Add(Me.bouton_ajout_infamie)
        Me.GroupBox57.Location = New System.Drawing.Point(532, 337)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(200, 53)
        Me.GroupBox57.TabIndex = 33
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "Infamie"
        '
        'bouton_suppr_infamie
        '
        Me.bouton_suppr_infamie.Location = New System.Drawing.Point(119, 21)
        Me.bouton_suppr_infamie.Name = "bouton_suppr_infamie"
        Me.bouton_suppr_infamie.Size = New System.Drawing.Size(75, 23)
        Me.bouton_suppr_infamie.TabIndex = 1
        Me.bouton_suppr_infamie.Text = "Supprimer"
        Me.bouton_suppr_infamie.UseVisualStyleBackColor = True
        '
        'bouton_ajout_infamie
        '
        Me.bouton_ajout_infamie.Location = New System.Drawing.Point(17, 21)
        Me.bouton_ajout_infamie.Name = "bouton_ajout_infamie"
        Me.bouton_ajout_infamie.Size = New System.Drawing.Size(75, 23)
        Me.bouton_ajout_infamie.TabIndex = 0
        Me.bouton_ajout_infamie.Text = "Ajouter"
        Me.bouton_ajout_infamie.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.bouton_valide_motivation)
        Me.GroupBox6.Controls.Add(Me.bouton_aleat_motivation)
        Me.GroupBox6.Controls.Add(Me.ComboBox_motivation)
        Me.GroupBox6.Location = New System.Drawing.Point(532, 276)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(288, 55)
        Me.GroupBox6.TabIndex = 32
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Motivation"
        '
        'bouton_valide_motivation
        '
        Me.bouton_valide_motivation.Enabled = False
        Me.bouton_valide_motivation.Location = New System.Drawing.Point(161, 21)
        Me.bouton_valide_motivation.Name = "bouton_valide_motivation"
        Me.bouton_valide_motivation.Size = New System.Drawing.Size(54, 23)
        Me.bouton_valide_motivation.TabIndex = 4
        Me.bouton_valide_motivation.Text = "Valider"
        Me.bouton_valide_motivation.UseVisualStyleBackColor = True
        '
        'bouton_aleat_motivation
        '
        Me.bouton_aleat_motivation.Location = New System.Drawing.Point(221, 21)
        Me.bouton_aleat_motivation.Name = "bouton_aleat_motivation"
        Me.bouton_aleat_motivation.Size = New System.Drawing.Size(54, 23)
        Me.bouton_aleat_motivation.TabIndex = 2
        Me.bouton_aleat_motivation.Text = "Aleat."
        Me.bouton_aleat_motivation.UseVisualStyleBackColor = True
        '
        'ComboBox_motivation
        '
        Me.ComboBox_motivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_motivation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_motivation.FormattingEnabled = True
        Me.ComboBox_motivation.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox_motivation.Name = "ComboBox_motivation"
        Me.ComboBox_motivation.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox_motivation.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bouton_valide_disgrâce)
        Me.GroupBox3.Controls.Add(Me.bouton_aleat_disgrâce)
        Me.GroupBox3.Controls.Add(Me.ComboBox_disgrâce)
        Me.GroupBox3.Location = New System.Drawing.Point(532, 215)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 55)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Disgrâce"
        '
        'bouton_valide_disgrâce
        '
        Me.bouton_valide_disgrâce.Enabled = False
        Me.bouton_valide_disgrâce.Location = New System.Drawing.Point(161, 21)
        Me.bouton_valide_disgrâce.Name = "bouton_valide_disgrâce"
        Me.bouton_valide_disgrâce.Size = New System.Drawing.Size(54, 23)
        Me.bouton_valide_disgrâce.TabIndex = 4
        Me.bouton_valide_disgrâce.Text = "Valider"
        Me.bouton_valide_disgrâce.UseVisualStyleBackColor = True
        '
        'bouton_aleat_disgrâce
        '
        Me.bouton_aleat_disgrâce.Location = New System.Drawing.Point(221, 21)
        Me.bouton_aleat_disgrâce.Name = "bouton_aleat_disgrâce"
        Me.bouton_aleat_disgrâce.Size = New System.Drawing.Size(54, 23)
        Me.bouton_aleat_disgrâce.TabIndex = 2
        Me.bouton_aleat_disgrâce.Text = "Aleat."
        Me.bouton_aleat_disgrâce.UseVisualStyleBackColor = True
        '
        'ComboBox_disgrâce
        '
        Me.ComboBox_disgrâce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_disgrâce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_disgrâce.FormattingEnabled = True
        Me.ComboBox_disgrâce.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox_disgrâce.Name = "ComboBox_disgrâce"
        Me.ComboBox_disgrâce.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox_disgrâce.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bouton_valide_orgueil)
        Me.GroupBox1.Controls.Add(Me.bouton_aleat_orgueil)
        Me.GroupBox1.Controls.Add(Me.ComboBox_orgueil)
        Me.GroupBox1.Location = New System.Drawing.Point(532, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 55)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Orgueil"
        '
        'bouton_valide_orgueil
        '
        Me.bouton_valide_orgueil.Enabled = False
        Me.bouton_valide_orgueil.Location = New System.Drawing.Point(161, 21)
        Me.bouton_valide_orgueil.Name = "bouton_valide_orgueil"
        Me.bouton_valide_orgueil.Size = New System.Drawing.Size(54, 23)
        Me.bouton_valide_orgueil.TabIndex = 4
        Me.bouton_valide_orgueil.Text = "Valider"
        Me.bouton_valide_orgueil.UseVisualStyleBackColor = True
        '
        'bouton_aleat_orgueil
        '
        Me.bouton_aleat_orgueil.Location = New System.Drawing.Point(221, 21)
        Me.bouton_aleat_orgueil.Name = "bouton_aleat_orgueil"
        Me.bouton_aleat_orgueil.Size = New System.Drawing.Size(54, 23)
        Me.bouton_aleat_orgueil.TabIndex = 2
        Me.bouton_aleat_orgueil.Text = "Aleat."
        Me.bouton_aleat_orgueil.UseVisualStyleBackColor = True
        '
        'ComboBox_orgueil
        '
        Me.ComboBox_orgueil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_orgueil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_orgueil.FormattingEnabled = True
        Me.ComboBox_orgueil.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox_orgueil.Name = "ComboBox_orgueil"
        Me.ComboBox_orgueil.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox_orgueil.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ListBox_notes)
        Me.GroupBox9.Location = New System.Drawing.Point(532, 396)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(762, 176)
        Me.GroupBox9.TabIndex = 30
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Notes"
        '
        'ListBox_notes
        '
        Me.ListBox_notes.FormattingEnabled = True
        Me.ListBox_notes.HorizontalScrollbar = True
        Me.ListBox_notes.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_notes.Name = "ListBox_notes"
        Me.ListBox_notes.Size = New System.Drawing.Size(750, 147)
        Me.ListBox_notes.Sorted = True
        Me.ListBox_notes.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label_initiative)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Location = New System.Drawing.Point(826, 154)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(171, 45)
        Me.GroupBox20.TabIndex = 29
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
        'GroupBox_nom
        '
        Me.GroupBox_nom.Controls.Add(Me.TextBox_nom)
        Me.GroupBox_nom.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_nom.Name = "GroupBox_nom"
        Me.GroupBox_nom.Size = New System.Drawing.Size(313, 58)
        Me.GroupBox_nom.TabIndex = 6
        Me.GroupBox_nom.TabStop = False
        Me.GroupBox_nom.Text = "Nom"
        '
        'TextBox_nom
        '
        Me.TextBox_nom.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_nom.Name = "TextBox_nom"
        Me.TextBox_nom.Size = New System.Drawing.Size(295, 20)
        Me.TextBox_nom.TabIndex = 1
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label_blessures)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(826, 328)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(171, 53)
        Me.GroupBox14.TabIndex = 25
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Blessures"
        '
        'Label_blessures
        '
        Me.Label_blessures.AutoSize = True
        Me.Label_blessures.Location = New System.Drawing.Point(110, 22)
        Me.Label_blessures.Name = "Label_blessures"
        Me.Label_blessures.Size = New System.Drawing.Size(13, 13)
        Me.Label_blessures.TabIndex = 1
        Me.Label_blessures.Text = "0"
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
        Me.GroupBox16.Location = New System.Drawing.Point(826, 206)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(171, 96)
        Me.GroupBox16.TabIndex = 28
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(111, 68)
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
        Me.Label71.Location = New System.Drawing.Point(111, 55)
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
        Me.Label70.Location = New System.Drawing.Point(111, 39)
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
        Me.Label69.Location = New System.Drawing.Point(111, 23)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 13)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "m / rd"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_course
        '
        Me.Label_course.AutoSize = True
        Me.Label_course.Location = New System.Drawing.Point(61, 71)
        Me.Label_course.Name = "Label_course"
        Me.Label_course.Size = New System.Drawing.Size(13, 13)
        Me.Label_course.TabIndex = 7
        Me.Label_course.Text = "0"
        Me.Label_course.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_charge
        '
        Me.Label_charge.AutoSize = True
        Me.Label_charge.Location = New System.Drawing.Point(61, 55)
        Me.Label_charge.Name = "Label_charge"
        Me.Label_charge.Size = New System.Drawing.Size(13, 13)
        Me.Label_charge.TabIndex = 6
        Me.Label_charge.Text = "0"
        Me.Label_charge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_complet
        '
        Me.Label_complet.AutoSize = True
        Me.Label_complet.Location = New System.Drawing.Point(61, 39)
        Me.Label_complet.Name = "Label_complet"
        Me.Label_complet.Size = New System.Drawing.Size(13, 13)
        Me.Label_complet.TabIndex = 5
        Me.Label_complet.Text = "0"
        Me.Label_complet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_demi
        '
        Me.Label_demi.AutoSize = True
        Me.Label_demi.Location = New System.Drawing.Point(61, 23)
        Me.Label_demi.Name = "Label_demi"
        Me.Label_demi.Size = New System.Drawing.Size(13, 13)
        Me.Label_demi.TabIndex = 4
        Me.Label_demi.Text = "0"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(520, 418)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Caractéristiques"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label98)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_cc)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub
End Class
