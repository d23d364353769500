' Groups the window-title switching for the tool's tabs, a default damage-bonus choice for ranged
' weapons, and two record layouts for weapons and armour; Option Compare Text makes the string
' Select Case below compare without regard to case.
Option Compare Text

Partial Public Class outils_equipement
    Inherits System.Windows.Forms.Form

#Region "Structures"

    ''' <summary>
    ''' Every weapon field is held as text, including the numeric-looking ones such as weight and
    ''' price.
    ''' </summary>
    Public Structure arme
        Dim nom As String
        Dim modèle As String
        Dim genre As String
        Dim type As String
        Dim groupe As String
        Dim portée As String
        Dim modes As String
        Dim dégats As String
        Dim type_dégats As String
        Dim pénétration As String
        Dim autonomie As String
        Dim rechargement As String
        Dim attributs As String
        Dim poids As String
        Dim prix As String
        Dim disponibilité As String
        Dim description As String
        Dim provenance As String
        Dim modif_bf As String
    End Structure

    ''' <summary>
    ''' Armour keeps its protection values as integers, one per body zone, while weight and price
    ''' stay text.
    ''' </summary>
    Public Structure armure
        Dim nom As String
        Dim description As String
        Dim disponibilité As String
        Dim pa_bras As Integer
        Dim pa_corps As Integer
        Dim pa_jambes As Integer
        Dim pa_tête As Integer
        Dim poids As String
        Dim prix As String
        Dim provenance As String
        Dim type As String
    End Structure

#End Region

#Region "Changement de titre"

    Private Sub TabControl_outil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl_outil.SelectedIndexChanged

        ' Tab text is lowercased before matching; any other tab name leaves the current title
        ' unchanged.
        Select Case StrConv(TabControl_outil.SelectedTab.Text, VbStrConv.Lowercase)
            Case "armes"
                Me.Text = "Outil de gestion des armes"
            Case "armures"
                Me.Text = "Outil de gestion des armures"
            Case "equipements"
                Me.Text = "Outil de gestion de l'équipement"

        End Select


    End Sub

#End Region

#Region "Armes"

    ' attribue valeur par défaut de modif bf = 0 s'il s'agit d'une arme à distance
    Private Sub ComboBox_genre_arme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_genre_arme.SelectedIndexChanged

        If ComboBox_genre_arme.Enabled = True And ComboBox_genre_arme.SelectedItem IsNot Nothing Then
            ' Equals on a String item compares ordinally, so this match is case-sensitive, unlike
            ' the Select Case above.
            If ComboBox_genre_arme.SelectedItem.Equals("Distance") Then
                ComboBox_modif_bf_arme.SelectedItem = "0"
            End If
        End If

    End Sub

#End Region

End Class
