<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DH_perso_v3
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is declared WithEvents, any method in this class with a Handles clause on
    ''' it is attached whenever the field is assigned and detached from the previous control.
    ''' Setting Checked from code raises CheckedChanged just as a click does, so such handlers also
    ''' run when values are loaded programmatically.
    ''' </summary>
    Friend WithEvents CheckBox_fusil_graviton As System.Windows.Forms.CheckBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_couteau_verre_fraal As System.Windows.Forms.CheckBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_coup_tonnerre_volonx As System.Windows.Forms.CheckBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_chaine_foudroyante_acreage As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_catapulte_shuriken As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_catapulte_shuriken_vengeur As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The check boxes in this run are each declared beside a numbered Label. Nothing in the
    ''' declarations links a label to a check box, so any pairing exists only in how the controls
    ''' are laid out.
    ''' </summary>
    Friend WithEvents CheckBox_blingfling As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_baton_articulé_fervious As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_arc_mort_xenarque As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ListBox stores its items as Object and shows each one through ToString unless
    ''' DisplayMember is set. SelectedIndex is -1 while nothing is selected, so reading SelectedItem
    ''' then yields Nothing.
    ''' </summary>
    Friend WithEvents ListBox_talents As System.Windows.Forms.ListBox
    ''' <summary>
    ''' A GroupBox parents the controls placed in it, so disabling or hiding it disables or hides
    ''' every one of them at once.
    ''' </summary>
    Friend WithEvents GroupBox_formation_armes As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The jet_ and cac_ check boxes form two rows of four with identical suffixes (tronçonneuses,
    ''' primitives, énergétiques, decharge). A change to one row's set of suffixes leaves the rows
    ''' unmatched unless the other row changes too.
    ''' </summary>
    Friend WithEvents CheckBox_jet_tronçonneuses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_jet_primitives As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_jet_énergétiques As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_jet_decharge As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_cac_tronçonneuses As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_cac_primitives As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_cac_énergétiques As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_cac_decharge As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lourdes_, base_ and poing_ prefixes each carry the same eight suffixes (lanceurs,
    ''' primitives, plasma, lf, fusion, bolts, laser, ms), giving a grid of 3 × 8 = 24 check boxes
    ''' declared out of row order.
    ''' </summary>
    Friend WithEvents CheckBox_lourdes_lanceurs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_lanceurs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_lanceurs As System.Windows.Forms.CheckBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_lourdes_primitives As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_plasma As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_lf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_fusion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_bolts As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_laser As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_lourdes_ms As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_primitives As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_plasma As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_lf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_fusion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_bolts As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_laser As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_base_ms As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_primitives As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_plasma As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_lf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_fusion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_bolts As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_laser As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_poing_ms As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls on this TabPage are shown only while it is the selected page of its TabControl.
    ''' </summary>
    Friend WithEvents equipement As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Six labels share the label_pa_ prefix, one for each suffix: tête, jambe_gauche, bras_droit,
    ''' jambe_droite, corps, bras_gauche. Label.Text is a String, so numeric values need converting
    ''' before assignment.
    ''' </summary>
    Friend WithEvents label_pa_tête As System.Windows.Forms.Label
    Friend WithEvents label_pa_jambe_gauche As System.Windows.Forms.Label
    Friend WithEvents label_pa_bras_droit As System.Windows.Forms.Label
    Friend WithEvents label_pa_jambe_droite As System.Windows.Forms.Label
    Friend WithEvents label_pa_corps As System.Windows.Forms.Label
    Friend WithEvents label_pa_bras_gauche As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the one it replaces, so an image that
    ''' is swapped out stays alive until it is disposed or collected.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Declared as a RichTextBox despite its TextBox prefix. Its Text holds plain text, and any
    ''' formatting lives in its Rtf property.
    ''' </summary>
    Friend WithEvents TextBox_amel_non_prenables As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike the numbered labels around it, this one has a descriptive name.
    ''' </summary>
    Friend WithEvents Label_conditions_cellule_inq As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' This check box is declared after the equipment-page controls rather than with the check box
    ''' runs above, so its position here does not place it in any of those groups.
    ''' </summary>
    Friend WithEvents CheckBox_hominipince As System.Windows.Forms.CheckBox

End Class
