Partial Class DW_perso
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl_perso = New System.Windows.Forms.TabControl()
        Me.caracteristiques = New System.Windows.Forms.TabPage()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Label_cohésion = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Label_renom = New System.Windows.Forms.Label()
        Me.TextBox_renom = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ListBox_notes = New System.Windows.Forms.ListBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label_initiative = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox_nom = New System.Windows.Forms.GroupBox()
        Me.CheckBox_respect_limitation_chapitre_nom = New System.Windows.Forms.CheckBox()
        Me.bouton_nom = New System.Windows.Forms.Button()
        Me.Label_nom = New System.Windows.Forms.Label()
        Me.TextBox_nom = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label_blessures = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label102 = New System.Windows.Forms.Label()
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
        Me.Label31 = New System.Windows.Forms.Label()
        Me.label_bonus_c = New System.Windows.Forms.Label()
        Me.label_bonus_ct = New System.Windows.Forms.Label()
        Me.label_bonus_f = New System.Windows.Forms.Label()
        Me.label_bonus_e = New System.Windows.Forms.Label()
        Me.label_bonus_ag = New System.Windows.Forms.Label()
        Me.label_bonus_int = New System.Windows.Forms.Label()
        Me.label_bonus_per = New System.Windows.Forms.Label()
        Me.label_bonus_fm = New System.Windows.Forms.Label()
        Me.label_bonus_soc = New System.Windows.Forms.Label()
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
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox_points_destin = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chapitre_spécialité = New System.Windows.Forms.TabPage()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.ListBox_modes_escouade_autres_chapitres = New System.Windows.Forms.ListBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.bouton_retirer_honneur = New System.Windows.Forms.Button()
        Me.bouton_ajout_honneur = New System.Windows.Forms.Button()
        Me.ListBox_honneurs = New System.Windows.Forms.ListBox()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.ListBox_capacités_spéciales = New System.Windows.Forms.ListBox()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.Label_spé_avancée = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_fait_d_armes = New System.Windows.Forms.Button()
        Me.Label_fait_d_armes = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.bouton_aleatoire_code_conduite_personnel = New System.Windows.Forms.Button()
        Me.ComboBox_code_conduite_personnel = New System.Windows.Forms.ComboBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Label_code_conduite_chapitre = New System.Windows.Forms.Label()
        Me.GroupBox_passé = New System.Windows.Forms.GroupBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.ComboBox_passé = New System.Windows.Forms.ComboBox()
        Me.TextBox_passé = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_respect_limitation_chapitre_spécialité = New System.Windows.Forms.CheckBox()
        Me.bouton_valide_spécialité = New System.Windows.Forms.Button()
        Me.ComboBox_spécialité = New System.Windows.Forms.ComboBox()
        Me.Label_aleat_spécialité = New System.Windows.Forms.Label()
        Me.bouton_aleat_spécialité = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label_accessoire_chapitre = New System.Windows.Forms.Label()
        Me.CheckBox_respect_limitation_chapitre_chapitre = New System.Windows.Forms.CheckBox()
        Me.bouton_valide_chapitre = New System.Windows.Forms.Button()
        Me.ComboBox_chapitre = New System.Windows.Forms.ComboBox()
        Me.label_aleat_chapitre = New System.Windows.Forms.Label()
        Me.bouton_aleat_chapitre = New System.Windows.Forms.Button()
        Me.xp_promos = New System.Windows.Forms.TabPage()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_spécialité = New System.Windows.Forms.ListBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_sm = New System.Windows.Forms.ListBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_chapitre = New System.Windows.Forms.ListBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.ListBox_améliorations_dw = New System.Windows.Forms.ListBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label_promo_xp_max = New System.Windows.Forms.Label()
        Me.Label_promo_xp_min = New System.Windows.Forms.Label()
        Me.Label_promotion = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ProgressBar_xp = New System.Windows.Forms.ProgressBar()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.bouton_spé_avancée = New System.Windows.Forms.Button()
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
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.talents = New System.Windows.Forms.TabPage()
        Me.GroupBox_pouvoirs = New System.Windows.Forms.GroupBox()
        Me.TreeView_pouvoirs = New System.Windows.Forms.TreeView()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.ListBox_traits = New System.Windows.Forms.ListBox()
        Me.GroupBox_formation_armes = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_lf_universels = New System.Windows.Forms.CheckBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_primitives = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_lanceurs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_plasma = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_laser = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CheckBox_lourdes_bolts = New System.Windows.Forms.CheckBox()
        Me.CheckBox_lourdes_fusion = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_primitives = New System.Windows.Forms.CheckBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_universelles = New System.Windows.Forms.CheckBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_ms = New System.Windows.Forms.CheckBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_plasma = New System.Windows.Forms.CheckBox()
        Me.CheckBox_poing_laser = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_fusion = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.CheckBox_poing_lanceurs = New System.Windows.Forms.CheckBox()
        Me.CheckBox_poing_bolts = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.CheckBox_jet_universelles = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_universelles = New System.Windows.Forms.CheckBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_tronçonneuses = New System.Windows.Forms.CheckBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_primitives = New System.Windows.Forms.CheckBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_énergétiques = New System.Windows.Forms.CheckBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CheckBox_cac_décharge = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.CheckBox_base_plasma = New System.Windows.Forms.CheckBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.CheckBox_base_fusion = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_universelles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_lanceurs = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CheckBox_base_ms = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_primitives = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_laser = New System.Windows.Forms.CheckBox()
        Me.CheckBox_base_bolts = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListBox_talents = New System.Windows.Forms.ListBox()
        Me.equipement = New System.Windows.Forms.TabPage()
        Me.Label_nom_armure_jambe_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_jambe_droite = New System.Windows.Forms.Label()
        Me.Label_nom_armure_corps = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_gauche = New System.Windows.Forms.Label()
        Me.Label_nom_armure_bras_droit = New System.Windows.Forms.Label()
        Me.Label_nom_armure_tete = New System.Windows.Forms.Label()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.Label_poids_transporté = New System.Windows.Forms.Label()
        Me.CheckBox_bouclier_de_combat = New System.Windows.Forms.CheckBox()
        Me.CheckBox_bouclier_tempête = New System.Windows.Forms.CheckBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.bouton_ajout_équipement_libre = New System.Windows.Forms.Button()
        Me.bouton_suppr_équipement = New System.Windows.Forms.Button()
        Me.bouton_ajout_équipement = New System.Windows.Forms.Button()
        Me.ListBox_équipements = New System.Windows.Forms.ListBox()
        Me.CheckBox_réacteur_dorsal = New System.Windows.Forms.CheckBox()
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
        Me.suppr_armure = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.réquisition_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.armure_portée = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.condition_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.historiques_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marque_de_fabrique_armure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_respect_conditions_renom_et_spécialité_armure = New System.Windows.Forms.CheckBox()
        Me.bouton_ajouter_armure = New System.Windows.Forms.Button()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_respect_conditions_renom_et_spécialité_arme = New System.Windows.Forms.CheckBox()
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
        Me.attributs_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.index_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ajout_accessoire_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_accessoire_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ajout_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.suppr_attribut_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.supprimer_arme = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.réquisition_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.condition_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marque_de_fabrique_arme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_cyber = New System.Windows.Forms.Button()
        Me.bouton_ajouter_cyber = New System.Windows.Forms.Button()
        Me.ListBox_cyber = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.marques_fabrique = New System.Windows.Forms.TabPage()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_marque = New System.Windows.Forms.Button()
        Me.bouton_supprimer_amélioration_marque = New System.Windows.Forms.Button()
        Me.bouton_ajout_amélioration_marque = New System.Windows.Forms.Button()
        Me.bouton_annuler_modifications_marque_de_fabrique = New System.Windows.Forms.Button()
        Me.bouton_modifier_qualité_marque = New System.Windows.Forms.Button()
        Me.Label_type_marque = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.bouton_modifier_nom_marque = New System.Windows.Forms.Button()
        Me.Label_cout_max_marque = New System.Windows.Forms.Label()
        Me.Label_cout_actuel_marque = New System.Windows.Forms.Label()
        Me.Label_améliorations_marque = New System.Windows.Forms.Label()
        Me.Label_qualité_marque = New System.Windows.Forms.Label()
        Me.Label_nom_marque = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox_marques_de_fabrique = New System.Windows.Forms.ComboBox()
        Me.bouton_enregistrer_marque_de_fabrique = New System.Windows.Forms.Button()
        Me.corruption_folie = New System.Windows.Forms.TabPage()
        Me.GroupBox_corruption = New System.Windows.Forms.GroupBox()
        Me.bouton_supprimer_corruption = New System.Windows.Forms.Button()
        Me.bouton_ajout_corruption = New System.Windows.Forms.Button()
        Me.Label_score_corruption = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.bouton_diminuer_folie = New System.Windows.Forms.Button()
        Me.bouton_ajout_folie = New System.Windows.Forms.Button()
        Me.bouton_supprimer_niveau_malédiction_primarque = New System.Windows.Forms.Button()
        Me.Label_niveau_malédiction_primarque = New System.Windows.Forms.Label()
        Me.Label_score_folie = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.ListBox_traumatismes_de_guerre = New System.Windows.Forms.ListBox()
        Me.bonus = New System.Windows.Forms.TabPage()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.bouton_ajout_plan_carrière = New System.Windows.Forms.Button()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_traumatismes_de_guerre_bonus = New System.Windows.Forms.ComboBox()
        Me.Bouton_valider_traumatismes_de_guerre_bonus = New System.Windows.Forms.Button()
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_sauvegarder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_générer_pdf = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_annuler = New System.Windows.Forms.ToolStripButton()
        Me.TabControl_perso.SuspendLayout()
        Me.caracteristiques.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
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
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.chapitre_spécialité.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox_passé.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.xp_promos.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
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
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.marques_fabrique.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.corruption_folie.SuspendLayout()
        Me.GroupBox_corruption.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.bonus.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl_perso
        '
        Me.TabControl_perso.Controls.Add(Me.caracteristiques)
        Me.TabControl_perso.Controls.Add(Me.chapitre_spécialité)
        Me.TabControl_perso.Controls.Add(Me.xp_promos)
        Me.TabControl_perso.Controls.Add(Me.competences)
        Me.TabControl_perso.Controls.Add(Me.talents)
        Me.TabControl_perso.Controls.Add(Me.equipement)
        Me.TabControl_perso.Controls.Add(Me.marques_fabrique)
        Me.TabControl_perso.Controls.Add(Me.corruption_folie)
        Me.TabControl_perso.Controls.Add(Me.bonus)
        Me.TabControl_perso.Location = New System.Drawing.Point(12, 26)
        Me.TabControl_perso.Name = "TabControl_perso"
        Me.TabControl_perso.SelectedIndex = 0
        Me.TabControl_perso.Size = New System.Drawing.Size(1378, 844)
        Me.TabControl_perso.TabIndex = 3
        '
        'caracteristiques
        '
        Me.caracteristiques.Controls.Add(Me.GroupBox37)
        Me.caracteristiques.Controls.Add(Me.GroupBox34)
        Me.caracteristiques.Controls.Add(Me.GroupBox9)
        Me.caracteristiques.Controls.Add(Me.GroupBox20)
        Me.caracteristiques.Controls.Add(Me.GroupBox_nom)
        Me.caracteristiques.Controls.Add(Me.GroupBox14)
        Me.caracteristiques.Controls.Add(Me.GroupBox16)
        Me.caracteristiques.Controls.Add(Me.GroupBox2)
        Me.caracteristiques.Controls.Add(Me.GroupBox12)
        Me.caracteristiques.Controls.Add(Me.GroupBox15)
        Me.caracteristiques.Controls.Add(Me.GroupBox13)
        Me.caracteristiques.Location = New System.Drawing.Point(4, 22)
        Me.caracteristiques.Name = "caracteristiques"
        Me.caracteristiques.Padding = New System.Windows.Forms.Padding(3)
        Me.caracteristiques.Size = New System.Drawing.Size(1370, 818)
        Me.caracteristiques.TabIndex = 0
        Me.caracteristiques.Text = "Caractéristiques"
        Me.caracteristiques.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label_cohésion)
        Me.GroupBox37.Controls.Add(Me.Label40)
        Me.GroupBox37.Location = New System.Drawing.Point(755, 286)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(154, 57)
        Me.GroupBox37.TabIndex = 32
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Cohésion (chef d'escouade)"
        '
        'Label_cohésion
        '
        Me.Label_cohésion.AutoSize = True
        Me.Label_cohésion.Location = New System.Drawing.Point(87, 24)
        Me.Label_cohésion.Name = "Label_cohésion"
        Me.Label_cohésion.Size = New System.Drawing.Size(13, 13)
        Me.Label_cohésion.TabIndex = 4
        Me.Label_cohésion.Text = "0"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(75, 17)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "Cohésion :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label_renom)
        Me.GroupBox34.Controls.Add(Me.TextBox_renom)
        Me.GroupBox34.Controls.Add(Me.Label39)
        Me.GroupBox34.Location = New System.Drawing.Point(755, 349)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(192, 57)
        Me.GroupBox34.TabIndex = 31
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Renom"
        '
        'Label_renom
        '
        Me.Label_renom.AutoSize = True
        Me.Label_renom.Location = New System.Drawing.Point(105, 25)
        Me.Label_renom.Name = "Label_renom"
        Me.Label_renom.Size = New System.Drawing.Size(13, 13)
        Me.Label_renom.TabIndex = 4
        Me.Label_renom.Text = "()"
        '
        'TextBox_renom
        '
        Me.TextBox_renom.Location = New System.Drawing.Point(67, 21)
        Me.TextBox_renom.Name = "TextBox_renom"
        Me.TextBox_renom.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_renom.TabIndex = 3
        Me.TextBox_renom.Text = "0"
        Me.TextBox_renom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 17)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Points :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ListBox_notes)
        Me.GroupBox9.Location = New System.Drawing.Point(488, 404)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(762, 168)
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
        Me.ListBox_notes.Size = New System.Drawing.Size(750, 134)
        Me.ListBox_notes.Sorted = True
        Me.ListBox_notes.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label_initiative)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Location = New System.Drawing.Point(495, 235)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(200, 45)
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
        Me.GroupBox_nom.Controls.Add(Me.CheckBox_respect_limitation_chapitre_nom)
        Me.GroupBox_nom.Controls.Add(Me.bouton_nom)
        Me.GroupBox_nom.Controls.Add(Me.Label_nom)
        Me.GroupBox_nom.Controls.Add(Me.TextBox_nom)
        Me.GroupBox_nom.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_nom.Name = "GroupBox_nom"
        Me.GroupBox_nom.Size = New System.Drawing.Size(313, 91)
        Me.GroupBox_nom.TabIndex = 6
        Me.GroupBox_nom.TabStop = False
        Me.GroupBox_nom.Text = "Nom"
        '
        'CheckBox_respect_limitation_chapitre_nom
        '
        Me.CheckBox_respect_limitation_chapitre_nom.AutoSize = True
        Me.CheckBox_respect_limitation_chapitre_nom.Checked = True
        Me.CheckBox_respect_limitation_chapitre_nom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_respect_limitation_chapitre_nom.Location = New System.Drawing.Point(157, 51)
        Me.CheckBox_respect_limitation_chapitre_nom.Name = "CheckBox_respect_limitation_chapitre_nom"
        Me.CheckBox_respect_limitation_chapitre_nom.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_respect_limitation_chapitre_nom.TabIndex = 17
        Me.CheckBox_respect_limitation_chapitre_nom.Text = "Respect limitation chapitre"
        Me.CheckBox_respect_limitation_chapitre_nom.UseVisualStyleBackColor = True
        '
        'bouton_nom
        '
        Me.bouton_nom.Location = New System.Drawing.Point(6, 45)
        Me.bouton_nom.Name = "bouton_nom"
        Me.bouton_nom.Size = New System.Drawing.Size(102, 23)
        Me.bouton_nom.TabIndex = 4
        Me.bouton_nom.Text = "Aléatoire"
        Me.bouton_nom.UseVisualStyleBackColor = True
        '
        'Label_nom
        '
        Me.Label_nom.Location = New System.Drawing.Point(114, 46)
        Me.Label_nom.Name = "Label_nom"
        Me.Label_nom.Size = New System.Drawing.Size(33, 21)
        Me.Label_nom.TabIndex = 3
        Me.Label_nom.Text = "(00)"
        Me.Label_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GroupBox14.Location = New System.Drawing.Point(495, 345)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(166, 53)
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
        Me.GroupBox16.Controls.Add(Me.Label102)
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
        Me.GroupBox16.Location = New System.Drawing.Point(495, 125)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(171, 104)
        Me.GroupBox16.TabIndex = 28
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Déplacements"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(6, 86)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(156, 13)
        Me.Label102.TabIndex = 12
        Me.Label102.Text = "(valeurs en armure énergétique)"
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
        Me.GroupBox2.Location = New System.Drawing.Point(18, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(471, 399)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.texte_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_base_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_modif_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label66)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_non_mult_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.FlowLayoutPanel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_c)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_bonus_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_cc)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_ct)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_f)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_e)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_ag)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_int)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_per)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_fm)
        Me.FlowLayoutPanel1.Controls.Add(Me.label_total_soc)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.caracs_aleat)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
