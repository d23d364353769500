' Designer-generated half of a form class: it declares the form's buttons, list box, group boxes,
' labels, check box and PowerPacks line shapes as WithEvents fields so Handles clauses in the
' class can bind to them, plus a few form-level working variables.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause naming one is wired when the field
    ''' is assigned, and moves to the new control if the field is reassigned.
    ''' </summary>
    Friend WithEvents bouton_ote_attribut_arme_demon As System.Windows.Forms.Button
    Friend WithEvents bouton_ajout_attribut_arme_demon As System.Windows.Forms.Button
    Friend WithEvents ListBox_attributs_armes_demons As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox_conditions As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' LineShape controls are hosted by a PowerPacks ShapeContainer rather than placed directly in
    ''' a control collection.
    ''' </summary>
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBox_attributs_armes_démons As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_arme_démon As System.Windows.Forms.GroupBox
    Friend WithEvents Label_alignement_démon As System.Windows.Forms.Label
    Friend WithEvents Label_fm_démon As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_arme_démon As System.Windows.Forms.CheckBox
    Friend WithEvents Label_nb_attributs_démons As System.Windows.Forms.Label
    Friend WithEvents Bouton_aléatoire_attribut_démon As System.Windows.Forms.Button
    Friend WithEvents Label_force_liaison_démon As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents bouton_effet_arme_ointe As System.Windows.Forms.Button

    Dim choix_objet As String
    ''' <summary>
    ''' Declared As Object, so member calls on these four variables are late-bound and resolved only
    ''' at run time.
    ''' </summary>
    Dim liste_des_armes As Object
    Dim liste_des_armures As Object
    Dim nouvelle_arme As Object
    Dim nouvelle_armure As Object
End Class
