<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class W40KCG
    Inherits System.Windows.Forms.Form

    ' VARIABLES GÉNÉRALES COMMUNES
    Public menu_choisi As String
    ''' <summary>
    ''' Public String field, so any code holding a reference to the form can read or overwrite it.
    ''' Before any assignment it is Nothing: VB's = operator treats Nothing as equal to an empty
    ''' String, but calling a method on it throws NullReferenceException.
    ''' </summary>
    Public choix_menu_liste As String
    ''' <summary>
    ''' Like the field above, this is shared state with no access control, so a value written by one
    ''' caller is what every later reader sees, and the order in which code sets and reads it
    ''' matters.
    ''' </summary>
    Public nom_perso_ouvert As String

    '  *************
    '  BLACK CRUSADE
    '  *************
    ' Variables Black Crusade

    ' Dark Heresy

    ' Variables Deathwatch

    ' Variables RogueTrader
    'Declaration des listes principales

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each menu field is declared WithEvents, so a Sub whose Handles clause names it is wired to
    ''' whatever object the field holds. Assigning a new item to the field detaches those handlers
    ''' from the old item and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ChoixDuJeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkHeresyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RogueTraderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeathWatchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChoixDesExtensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposDeW40KCGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesTalentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesCarrieresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesPromotionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesExperiencesVécuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesCompetencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PouvoirsPsychiquesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirPersoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoriquesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerPersoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquipementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ArmesToolStripMenuItem and ArmesToolStripMenuItem1 are separate fields, as are the Armures
    ''' and Equipement pairs. A Handles clause binds to one field name, so swapping them moves a
    ''' click handler onto a different menu entry.
    ''' </summary>
    Friend WithEvents ArmesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmuresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackCrusadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ProgressBar1 accepts a Value only between its Minimum and Maximum, and a value outside that
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CartographieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchétypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConstructionDeVaisseauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquipementsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmuresToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquipementToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Infos and ToolStrip_aide are status-strip labels, updated through their Text property on the
    ''' UI thread.
    ''' </summary>
    Friend WithEvents Infos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip_aide As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListeDesTraitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_progress_bar As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork of this worker runs on a thread-pool thread, so it must not touch ProgressBar1 or
    ''' Label_progress_bar directly. ReportProgress raises ProgressChanged, and RunWorkerCompleted
    ''' follows, on the synchronization context captured when RunWorkerAsync was called. When that
    ''' call comes from the UI thread, those two handlers are where the bar and label can be
    ''' updated.
    ''' </summary>
    Friend WithEvents bgw_progressbar As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these items directly, for example to
    ''' toggle Enabled or Visible, not only handlers in this class.
    ''' </summary>
    Friend WithEvents TalentsDeVirtuoseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PouvoirsPsychiquesExaltésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaîtrisesDeCompétencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarrièresExaltéesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModesEscouadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CréationDeChapitreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Version and the three ToolStripStatusversion labels are independent labels, so code showing
    ''' one of them has to manage each label's Visible state itself.
    ''' </summary>
    Friend WithEvents Version As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusversion_accept As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusversion_cancel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusversion_inconnu As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Langue is a drop-down button, so it only offers the items held in its DropDownItems
    ''' collection.
    ''' </summary>
    Friend WithEvents Langue As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PasDautreLanguePourLeMomentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents blog As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CréationDentitéDémoniaqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageFacebookDuProjetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupesDePJsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionDesPersosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionDesDonnéesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualisationDesPromosAlterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each of these menu items needs its own handler, or a shared Sub that lists both fields in
    ''' its Handles clause.
    ''' </summary>
    Friend WithEvents GestionDesPromotionsAlternativesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
