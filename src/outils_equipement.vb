' Designer-generated partial form that keeps parallel state for weapons (armes) and armour
' (armures): each has an item array, a string-to-integer lookup, an edit flag, an index and a
' final line string.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class outils_equipement
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private disponibilités As List(Of String)

    '--------------------------------------------------------------
    '
    '                           ARMES
    '
    '--------------------------------------------------------------
    Private armes() As arme
    ''' <summary>
    ''' A Dictionary holds each string key at most once, so every key maps to exactly one integer.
    ''' </summary>
    Private reverse_armes As Dictionary(Of String, Integer)
    Private mode_edit_arme As Boolean
    Private index_arme As Integer
    Private ligne_finale_arme As String

    '--------------------------------------------------------------
    '
    '                           ARMURES
    '
    '--------------------------------------------------------------
    Private armures() As armure
    ''' <summary>
    ''' Same layout as reverse_armes, but for the armour section.
    ''' </summary>
    Private reverse_armures As Dictionary(Of String, Integer)
    Private mode_edit_armure As Boolean
    Private index_armure As Integer
    Private ligne_finale_armure As String

End Class
