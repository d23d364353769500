' Declares the controls of a Windows Forms window as WithEvents fields, so that event handlers can
' attach to them with Handles clauses. The class also keeps one démon_darkheresy field, and the
' attribute marks this part as designer-generated.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only
    ''' this form.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_pouvoirs_psychiques As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents bouton_suppr_pouvoir_majeur As System.Windows.Forms.Button
    Friend WithEvents bouton_ajout_pouvoir_majeur As System.Windows.Forms.Button
    Friend WithEvents Label_pouvoirs_majeurs As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents bouton_suppr_pouvoir_mineur As System.Windows.Forms.Button
    Friend WithEvents Label_pouvoirs_mineurs As System.Windows.Forms.Label
    Friend WithEvents bouton_ajout_pouvoir_mineur As System.Windows.Forms.Button
    ''' <summary>
    ''' Declaring the list boxes WithEvents lets their selection events be handled through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ListBox_pouvoirs_psychiques As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_disciplines As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox_disciplines As System.Windows.Forms.GroupBox
    Friend WithEvents bouton_suppr_discipline As System.Windows.Forms.Button
    Friend WithEvents bouton_ajout_discipline As System.Windows.Forms.Button
    Friend WithEvents Label_disciplines As System.Windows.Forms.Label

    ''' <summary>
    ''' At class level, Dim declares a private field, and nothing in this part assigns it.
    ''' </summary>
    Dim nouveau_démon As démon_darkheresy

End Class
