' Declares a Windows Forms window whose fields hold its buttons, list boxes, group boxes, a combo
' box and labels, each declared WithEvents so handlers written with Handles clauses can bind to
' their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BC_perso
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from
    ''' inside this form.
    ''' </summary>
    Friend WithEvents bouton_ajout_trouble As System.Windows.Forms.Button
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_troubles As System.Windows.Forms.ListBox
    Friend WithEvents bouton_modif_tri_amels As System.Windows.Forms.Button
    Friend WithEvents groupbox_améliorations_talents As System.Windows.Forms.GroupBox
    Friend WithEvents listbox_améliorations_talents As System.Windows.Forms.ListBox
    Friend WithEvents groupbox_améliorations_compétences As System.Windows.Forms.GroupBox
    Friend WithEvents listbox_améliorations_compétences As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_origine_perso As System.Windows.Forms.Label
    Friend WithEvents bouton_valide_archétype As System.Windows.Forms.Button
    Friend WithEvents ComboBox_archétype As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Six labels follow, one per body location named in its field; WithEvents on a Label only
    ''' matters once a handler subscribes to its events.
    ''' </summary>
    Friend WithEvents Label_nom_armure_jambe_gauche As System.Windows.Forms.Label
    Friend WithEvents Label_nom_armure_jambe_droite As System.Windows.Forms.Label
    Friend WithEvents Label_nom_armure_corps As System.Windows.Forms.Label
    Friend WithEvents Label_nom_armure_bras_gauche As System.Windows.Forms.Label
    Friend WithEvents Label_nom_armure_bras_droit As System.Windows.Forms.Label
    Friend WithEvents Label_nom_armure_tete As System.Windows.Forms.Label

End Class
