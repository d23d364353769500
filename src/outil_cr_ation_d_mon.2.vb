' Form class whose constructor builds the controls and then calls Remplir_combobox; it keeps ten
' integer counters starting at zero, a display flag and a mode string starting as "read", and it
' disposes itself when closing.
Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form


    Dim puissance_cc As Integer = 0
    Dim puissance_ct As Integer = 0
    Dim puissance_f As Integer = 0
    Dim puissance_e As Integer = 0
    Dim puissance_ag As Integer = 0
    Dim puissance_int As Integer = 0
    Dim puissance_per As Integer = 0
    Dim puissance_fm As Integer = 0
    Dim puissance_soc As Integer = 0
    Dim puissance_bl As Integer = 0

    Dim affiche_caracs As Boolean = True


    Dim mode As String = "read"

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer-created controls already exist.
        Remplir_combobox()
    End Sub


#Region "Fonctions de base du formulaire"


    ''' <summary>
    ''' Disposing here means a closed instance cannot be shown again.
    ''' </summary>
    Private Sub Outil_création_démon_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ce formulaire va être supprimé de la mémoire.
        MyBase.Dispose()
    End Sub


#End Region


End Class
