' Designer-generated partial Windows Forms form declaring state for a Personnage_roguetrader and
' an integer.
Imports W40KCG.Détail_ordre_officier

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RT_perso_v3
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts as Nothing; this part never assigns it.
    ''' </summary>
    Private perso_rt As Personnage_roguetrader
    ''' <summary>
    ''' Defaults to 0 until assigned.
    ''' </summary>
    Private promo_max As Integer

End Class
