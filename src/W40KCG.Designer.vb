Partial Class W40KCG
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur windows form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(W40KCG))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Version = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusversion_accept = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusversion_cancel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusversion_inconnu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Langue = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PasDautreLanguePourLeMomentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.blog = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Infos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip_aide = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouveauPersoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirPersoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerPersoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChoixDuJeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkHeresyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RogueTraderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeathWatchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackCrusadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesCarrieresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarrièresExaltéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesCompetencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquipementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesExperiencesVécuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoriquesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaîtrisesDeCompétencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModesEscouadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PouvoirsPsychiquesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PouvoirsPsychiquesExaltésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesPromotionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesTalentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TalentsDeVirtuoseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesTraitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualisationDesPromosAlterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchétypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CartographieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstructionDeVaisseauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConversionDesPersosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréationDentitéDémoniaqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CréationDeChapitreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquipementsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmuresToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquipementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupesDePJsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConversionDesDonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDesPromotionsAlternativesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamètragesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChoixDesExtensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditeursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDeW40KCGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageFacebookDuProjetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label_progress_bar = New System.Windows.Forms.Label()
        Me.bgw_progressbar = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Version, Me.ToolStripStatusversion_accept, Me.ToolStripStatusversion_cancel, Me.ToolStripStatusversion_inconnu, Me.Langue, Me.blog})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'Version
        '
        Me.Version.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.Version.Name = "Version"
        resources.ApplyResources(Me.Version, "Version")
        Me.Version.Tag = "Version"
        '
        'ToolStripStatusversion_accept
        '
        Me.ToolStripStatusversion_accept.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        resources.ApplyResources(Me.ToolStripStatusversion_accept, "ToolStripStatusversion_accept")
        Me.ToolStripStatusversion_accept.Name = "ToolStripStatusversion_accept"
        '
        'ToolStripStatusversion_cancel
        '
        Me.ToolStripStatusversion_cancel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        resources.ApplyResources(Me.ToolStripStatusversion_cancel, "ToolStripStatusversion_cancel")
        Me.ToolStripStatusversion_cancel.Name = "ToolStripStatusversion_cancel"
        '
        'ToolStripStatusversion_inconnu
        '
        Me.ToolStripStatusversion_inconnu.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        resources.ApplyResources(Me.ToolStripStatusversion_inconnu, "ToolStripStatusversion_inconnu")
        Me.ToolStripStatusversion_inconnu.Name = "ToolStripStatusversion_inconnu"
        '
        'Langue
        '
        Me.Langue.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasDautreLanguePourLeMomentToolStripMenuItem})
        Me.Langue.Name = "Langue"
        Me.Langue.ShowDropDownArrow = False
        resources.ApplyResources(Me.Langue, "Langue")
        '
        'PasDautreLanguePourLeMomentToolStripMenuItem
        '
        resources.ApplyResources(Me.PasDautreLanguePourLeMomentToolStripMenuItem, "PasDautreLanguePourLeMomentToolStripMenuItem")
        Me.PasDautreLanguePourLeMomentToolStripMenuItem.Name = "PasDautreLanguePourLeMomentToolStripMenuItem"
        '
        'blog
        '
        Me.blog.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.blog.Name = "blog"
        resources.ApplyResources(Me.blog, "blog")
        '
        'Infos
        '
        Me.Infos.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.Infos.Name = "Infos"
        resources.ApplyResources(Me.Infos, "Infos")
        Me.Infos.Spring = True
        '
        'ToolStrip_aide
        '
        Me.ToolStrip_aide.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStrip_aide.Name = "ToolStrip_aide"
        resources.ApplyResources(Me.ToolStrip_aide, "ToolStrip_aide")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ChoixDuJeuToolStripMenuItem, Me.ListesToolStripMenuItem, Me.OutilsToolStripMenuItem, Me.ParamètragesToolStripMenuItem, Me.EditeursToolStripMenuItem, Me.ToolStripMenuItem2})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouveauPersoToolStripMenuItem, Me.OuvrirPersoToolStripMenuItem, Me.FermerPersoToolStripMenuItem, Me.ToolStripSeparator1, Me.QuitterToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'NouveauPersoToolStripMenuItem
        '
        Me.NouveauPersoToolStripMenuItem.Name = "NouveauPersoToolStripMenuItem"
        resources.ApplyResources(Me.NouveauPersoToolStripMenuItem, "NouveauPersoToolStripMenuItem")
        Me.NouveauPersoToolStripMenuItem.Tag = ""
        '
        'OuvrirPersoToolStripMenuItem
        '
        Me.OuvrirPersoToolStripMenuItem.Name = "OuvrirPersoToolStripMenuItem"
        resources.ApplyResources(Me.OuvrirPersoToolStripMenuItem, "OuvrirPersoToolStripMenuItem")
        '
        'FermerPersoToolStripMenuItem
        '
        resources.ApplyResources(Me.FermerPersoToolStripMenuItem, "FermerPersoToolStripMenuItem")
        Me.FermerPersoToolStripMenuItem.Name = "FermerPersoToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        resources.ApplyResources(Me.QuitterToolStripMenuItem, "QuitterToolStripMenuItem")
        '
        'ChoixDuJeuToolStripMenuItem
        '
        Me.ChoixDuJeuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DarkHeresyToolStripMenuItem1, Me.RogueTraderToolStripMenuItem1, Me.DeathWatchToolStripMenuItem1, Me.BlackCrusadeToolStripMenuItem})
        Me.ChoixDuJeuToolStripMenuItem.Name = "ChoixDuJeuToolStripMenuItem"
        resources.ApplyResources(Me.ChoixDuJeuToolStripMenuItem, "ChoixDuJeuToolStripMenuItem")
        '
        'DarkHeresyToolStripMenuItem1
        '
        Me.DarkHeresyToolStripMenuItem1.Checked = True
        Me.DarkHeresyToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DarkHeresyToolStripMenuItem1.Name = "DarkHeresyToolStripMenuItem1"
        resources.ApplyResources(Me.DarkHeresyToolStripMenuItem1, "DarkHeresyToolStripMenuItem1")
        '
        'RogueTraderToolStripMenuItem1
        '
        Me.RogueTraderToolStripMenuItem1.Name = "RogueTraderToolStripMenuItem1"
        resources.ApplyResources(Me.RogueTraderToolStripMenuItem1, "RogueTraderToolStripMenuItem1")
        '
        'DeathWatchToolStripMenuItem1
        '
        Me.DeathWatchToolStripMenuItem1.Name = "DeathWatchToolStripMenuItem1"
        resources.ApplyResources(Me.DeathWatchToolStripMenuItem1, "DeathWatchToolStripMenuItem1")
        '
        'BlackCrusadeToolStripMenuItem
        '
        Me.BlackCrusadeToolStripMenuItem.Name = "BlackCrusadeToolStripMenuItem"
        resources.ApplyResources(Me.BlackCrusadeToolStripMenuItem, "BlackCrusadeToolStripMenuItem")
        '
        'ListesToolStripMenuItem
        '
        Me.ListesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeDesCarrieresToolStripMenuItem, Me.CarrièresExaltéesToolStripMenuItem, Me.ListeDesCompetencesToolStripMenuItem, Me.EquipementToolStripMenuItem, Me.ListeDesExperiencesVécuesToolStripMenuItem, Me.HistoriquesToolStripMenuItem, Me.MaîtrisesDeCompétencesToolStripMenuItem, Me.ModesEscouadeToolStripMenuItem, Me.PouvoirsPsychiquesToolStripMenuItem, Me.PouvoirsPsychiquesExaltésToolStripMenuItem, Me.ListeDesPromotionsToolStripMenuItem, Me.ListeDesTalentsToolStripMenuItem, Me.TalentsDeVirtuoseToolStripMenuItem, Me.ListeDesTraitsToolStripMenuItem, Me.VisualisationDesPromosAlterToolStripMenuItem})
        Me.ListesToolStripMenuItem.Name = "ListesToolStripMenuItem"
        resources.ApplyResources(Me.ListesToolStripMenuItem, "ListesToolStripMenuItem")
        '
        'ListeDesCarrieresToolStripMenuItem
        '
        Me.ListeDesCarrieresToolStripMenuItem.Name = "ListeDesCarrieresToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesCarrieresToolStripMenuItem, "ListeDesCarrieresToolStripMenuItem")
        '
        'CarrièresExaltéesToolStripMenuItem
        '
        Me.CarrièresExaltéesToolStripMenuItem.Name = "CarrièresExaltéesToolStripMenuItem"
        resources.ApplyResources(Me.CarrièresExaltéesToolStripMenuItem, "CarrièresExaltéesToolStripMenuItem")
        '
        'ListeDesCompetencesToolStripMenuItem
        '
        Me.ListeDesCompetencesToolStripMenuItem.AutoToolTip = True
        Me.ListeDesCompetencesToolStripMenuItem.Name = "ListeDesCompetencesToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesCompetencesToolStripMenuItem, "ListeDesCompetencesToolStripMenuItem")
        Me.ListeDesCompetencesToolStripMenuItem.Tag = ""
        '
        'EquipementToolStripMenuItem
        '
        Me.EquipementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArmesToolStripMenuItem, Me.ArmuresToolStripMenuItem, Me.AutresToolStripMenuItem})
        Me.EquipementToolStripMenuItem.Name = "EquipementToolStripMenuItem"
        resources.ApplyResources(Me.EquipementToolStripMenuItem, "EquipementToolStripMenuItem")
        '
        'ArmesToolStripMenuItem
        '
        Me.ArmesToolStripMenuItem.Name = "ArmesToolStripMenuItem"
        resources.ApplyResources(Me.ArmesToolStripMenuItem, "ArmesToolStripMenuItem")
        '
        'ArmuresToolStripMenuItem
        '
        Me.ArmuresToolStripMenuItem.Name = "ArmuresToolStripMenuItem"
        resources.ApplyResources(Me.ArmuresToolStripMenuItem, "ArmuresToolStripMenuItem")
        '
        'AutresToolStripMenuItem
        '
        resources.ApplyResources(Me.AutresToolStripMenuItem, "AutresToolStripMenuItem")
        Me.AutresToolStripMenuItem.Name = "AutresToolStripMenuItem"
        '
        'ListeDesExperiencesVécuesToolStripMenuItem
        '
        Me.ListeDesExperiencesVécuesToolStripMenuItem.Name = "ListeDesExperiencesVécuesToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesExperiencesVécuesToolStripMenuItem, "ListeDesExperiencesVécuesToolStripMenuItem")
        '
        'HistoriquesToolStripMenuItem
        '
        Me.HistoriquesToolStripMenuItem.Name = "HistoriquesToolStripMenuItem"
        resources.ApplyResources(Me.HistoriquesToolStripMenuItem, "HistoriquesToolStripMenuItem")
        '
        'MaîtrisesDeCompétencesToolStripMenuItem
        '
        Me.MaîtrisesDeCompétencesToolStripMenuItem.Name = "MaîtrisesDeCompétencesToolStripMenuItem"
        resources.ApplyResources(Me.MaîtrisesDeCompétencesToolStripMenuItem, "MaîtrisesDeCompétencesToolStripMenuItem")
        '
        'ModesEscouadeToolStripMenuItem
        '
        Me.ModesEscouadeToolStripMenuItem.Name = "ModesEscouadeToolStripMenuItem"
        resources.ApplyResources(Me.ModesEscouadeToolStripMenuItem, "ModesEscouadeToolStripMenuItem")
        '
        'PouvoirsPsychiquesToolStripMenuItem
        '
        Me.PouvoirsPsychiquesToolStripMenuItem.Name = "PouvoirsPsychiquesToolStripMenuItem"
        resources.ApplyResources(Me.PouvoirsPsychiquesToolStripMenuItem, "PouvoirsPsychiquesToolStripMenuItem")
        '
        'PouvoirsPsychiquesExaltésToolStripMenuItem
        '
        Me.PouvoirsPsychiquesExaltésToolStripMenuItem.Name = "PouvoirsPsychiquesExaltésToolStripMenuItem"
        resources.ApplyResources(Me.PouvoirsPsychiquesExaltésToolStripMenuItem, "PouvoirsPsychiquesExaltésToolStripMenuItem")
        '
        'ListeDesPromotionsToolStripMenuItem
        '
        Me.ListeDesPromotionsToolStripMenuItem.Name = "ListeDesPromotionsToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesPromotionsToolStripMenuItem, "ListeDesPromotionsToolStripMenuItem")
        '
        'ListeDesTalentsToolStripMenuItem
        '
        Me.ListeDesTalentsToolStripMenuItem.Name = "ListeDesTalentsToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesTalentsToolStripMenuItem, "ListeDesTalentsToolStripMenuItem")
        '
        'TalentsDeVirtuoseToolStripMenuItem
        '
        Me.TalentsDeVirtuoseToolStripMenuItem.Name = "TalentsDeVirtuoseToolStripMenuItem"
        resources.ApplyResources(Me.TalentsDeVirtuoseToolStripMenuItem, "TalentsDeVirtuoseToolStripMenuItem")
        '
        'ListeDesTraitsToolStripMenuItem
        '
        Me.ListeDesTraitsToolStripMenuItem.Name = "ListeDesTraitsToolStripMenuItem"
        resources.ApplyResources(Me.ListeDesTraitsToolStripMenuItem, "ListeDesTraitsToolStripMenuItem")
        '
        'VisualisationDesPromosAlterToolStripMenuItem
        '
        Me.VisualisationDesPromosAlterToolStripMenuItem.Name = "VisualisationDesPromosAlterToolStripMenuItem"
        resources.ApplyResources(Me.VisualisationDesPromosAlterToolStripMenuItem, "VisualisationDesPromosAlterToolStripMenuItem")
        '
        'OutilsToolStripMenuItem
        '
        Me.OutilsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchétypesToolStripMenuItem, Me.CartographieToolStripMenuItem, Me.ConstructionDeVaisseauToolStripMenuItem, Me.ConversionDesPersosToolStripMenuItem, Me.CréationDentitéDémoniaqueToolStripMenuItem, Me.CréationDeChapitreToolStripMenuItem, Me.EquipementsToolStripMenuItem, Me.GroupesDePJsToolStripMenuItem, Me.ConversionDesDonnéesToolStripMenuItem, Me.GestionDesPromotionsAlternativesToolStripMenuItem})
        Me.OutilsToolStripMenuItem.Name = "OutilsToolStripMenuItem"
        resources.ApplyResources(Me.OutilsToolStripMenuItem, "OutilsToolStripMenuItem")
        '
        'ArchétypesToolStripMenuItem
        '
        Me.ArchétypesToolStripMenuItem.Name = "ArchétypesToolStripMenuItem"
        resources.ApplyResources(Me.ArchétypesToolStripMenuItem, "ArchétypesToolStripMenuItem")
        '
        'CartographieToolStripMenuItem
        '
        Me.CartographieToolStripMenuItem.Name = "CartographieToolStripMenuItem"
        resources.ApplyResources(Me.CartographieToolStripMenuItem, "CartographieToolStripMenuItem")
        '
        'ConstructionDeVaisseauToolStripMenuItem
        '
        Me.ConstructionDeVaisseauToolStripMenuItem.Name = "ConstructionDeVaisseauToolStripMenuItem"
        resources.ApplyResources(Me.ConstructionDeVaisseauToolStripMenuItem, "ConstructionDeVaisseauToolStripMenuItem")
        '
        'ConversionDesPersosToolStripMenuItem
        '
        Me.ConversionDesPersosToolStripMenuItem.Name = "ConversionDesPersosToolStripMenuItem"
        resources.ApplyResources(Me.ConversionDesPersosToolStripMenuItem, "ConversionDesPersosToolStripMenuItem")
        '
        'CréationDentitéDémoniaqueToolStripMenuItem
        '
        Me.CréationDentitéDémoniaqueToolStripMenuItem.Name = "CréationDentitéDémoniaqueToolStripMenuItem"
        resources.ApplyResources(Me.CréationDentitéDémoniaqueToolStripMenuItem, "CréationDentitéDémoniaqueToolStripMenuItem")
        '
        'CréationDeChapitreToolStripMenuItem
        '
        Me.CréationDeChapitreToolStripMenuItem.Name = "CréationDeChapitreToolStripMenuItem"
        resources.ApplyResources(Me.CréationDeChapitreToolStripMenuItem, "CréationDeChapitreToolStripMenuItem")
        '
        'EquipementsToolStripMenuItem
        '
        Me.EquipementsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArmesToolStripMenuItem1, Me.ArmuresToolStripMenuItem1, Me.EquipementToolStripMenuItem1})
        Me.EquipementsToolStripMenuItem.Name = "EquipementsToolStripMenuItem"
        resources.ApplyResources(Me.EquipementsToolStripMenuItem, "EquipementsToolStripMenuItem")
        '
        'ArmesToolStripMenuItem1
        '
        Me.ArmesToolStripMenuItem1.Name = "ArmesToolStripMenuItem1"
        resources.ApplyResources(Me.ArmesToolStripMenuItem1, "ArmesToolStripMenuItem1")
        '
        'ArmuresToolStripMenuItem1
        '
        Me.ArmuresToolStripMenuItem1.Name = "ArmuresToolStripMenuItem1"
        resources.ApplyResources(Me.ArmuresToolStripMenuItem1, "ArmuresToolStripMenuItem1")
        '
        'EquipementToolStripMenuItem1
        '
        resources.ApplyResources(Me.EquipementToolStripMenuItem1, "EquipementToolStripMenuItem1")
        Me.EquipementToolStripMenuItem1.Name = "EquipementToolStripMenuItem1"
        '
        'GroupesDePJsToolStripMenuItem
        '
        Me.GroupesDePJsToolStripMenuItem.Name = "GroupesDePJsToolStripMenuItem"
        resources.ApplyResources(Me.GroupesDePJsToolStripMenuItem, "GroupesDePJsToolStripMenuItem")
        '
        'ConversionDesDonnéesToolStripMenuItem
        '
        Me.ConversionDesDonnéesToolStripMenuItem.Name = "ConversionDesDonnéesToolStripMenuItem"
        resources.ApplyResources(Me.ConversionDesDonnéesToolStripMenuItem, "ConversionDesDonnéesToolStripMenuItem")
        '
        'GestionDesPromotionsAlternativesToolStripMenuItem
        '
        Me.GestionDesPromotionsAlternativesToolStripMenuItem.Name = "GestionDesPromotionsAlternativesToolStripMenuItem"
        resources.ApplyResources(Me.GestionDesPromotionsAlternativesToolStripMenuItem, "GestionDesPromotionsAlternativesToolStripMenuItem")
        '
        'ParamètragesToolStripMenuItem
        '
        Me.ParamètragesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChoixDesExtensionsToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ParamètragesToolStripMenuItem.Name = "ParamètragesToolStripMenuItem"
        resources.ApplyResources(Me.ParamètragesToolStripMenuItem, "ParamètragesToolStripMenuItem")
        '
        'ChoixDesExtensionsToolStripMenuItem
        '
        Me.ChoixDesExtensionsToolStripMenuItem.Name = "ChoixDesExtensionsToolStripMenuItem"
        resources.ApplyResources(Me.ChoixDesExtensionsToolStripMenuItem, "ChoixDesExtensionsToolStripMenuItem")
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        '
        'EditeursToolStripMenuItem
        '
        resources.ApplyResources(Me.EditeursToolStripMenuItem, "EditeursToolStripMenuItem")
        Me.EditeursToolStripMenuItem.Name = "EditeursToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AProposDeW40KCGToolStripMenuItem, Me.PageFacebookDuProjetToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'AProposDeW40KCGToolStripMenuItem
        '
        Me.AProposDeW40KCGToolStripMenuItem.Name = "AProposDeW40KCGToolStripMenuItem"
        resources.ApplyResources(Me.AProposDeW40KCGToolStripMenuItem, "AProposDeW40KCGToolStripMenuItem")
        '
        'PageFacebookDuProjetToolStripMenuItem
        '
        Me.PageFacebookDuProjetToolStripMenuItem.Name = "PageFacebookDuProjetToolStripMenuItem"
        resources.ApplyResources(Me.PageFacebookDuProjetToolStripMenuItem, "PageFacebookDuProjetToolStripMenuItem")
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'Label_progress_bar
        '
        resources.ApplyResources(Me.Label_progress_bar, "Label_progress_bar")
        Me.Label_progress_bar.BackColor = System.Drawing.Color.Transparent
        Me.Label_progress_bar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_progress_bar.Name = "Label_progress_bar"
        '
        'bgw_progressbar
        '
        Me.bgw_progressbar.WorkerReportsProgress = True
        '
        'W40KCG
        '
        resources.ApplyResources(Me, "$this")
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label_progress_bar)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "W40KCG"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamètragesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditeursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauPersoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
