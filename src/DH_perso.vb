Option Compare Text
Imports System.io
Imports itextsharp.text.pdf
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the designer's container for components that are not controls, grouped with the
    ''' form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public liste_choix_promotion_alternative As List(Of String)
    Public liste_choix_promotions As List(Of String)
    Public liste_choix_promotions_debouchés As List(Of String)
    ''' <summary>
    ''' Array fields start as Nothing. Indexing, Length or UBound before a ReDim or an assignment
    ''' throws NullReferenceException.
    ''' </summary>
    Public tableau_cout_carriere() As carriere_tableau_cout
    ''' <summary>
    ''' If the Integer values in a reverse dictionary are used as positions in the matching array,
    ''' growing the array at the end with ReDim Preserve keeps them valid. Removing or reordering
    ''' entries shifts positions and leaves those values stale.
    ''' </summary>
    Public talents_perso() As perso_talents
    Public dico_cout_carriere As Dictionary(Of Integer, String)
    ''' <summary>
    ''' Option Compare Text at the top of this file changes only the Visual Basic comparison
    ''' operators and string functions used here. Dictionary key lookups and List or LinkedList
    ''' Contains use the default case-sensitive ordinal comparer, so two names that differ only in
    ''' letter case are two different keys or entries.
    ''' </summary>
    Public reverse_dico_cout_carriere As Dictionary(Of String, Integer)
    Public reverse_talents_perso As Dictionary(Of String, Integer)
    ''' <summary>
    ''' A LinkedList search walks every node, so lookup time grows with the length of the path.
    ''' </summary>
    Public cheminement_professionnel As LinkedList(Of String) 'Liste du cheminement du perso, pour ne pas reprendre une promotion antérieure:
    ''' <summary>
    ''' Integer fields start at 0, so this reads 0 until assigned.
    ''' </summary>
    Public rang As Integer
    Public dico_carriere As Dictionary(Of Integer, String)
    Public dico_carriere_remplacement As Dictionary(Of String, String)
    Public comps_achetables_perso() As perso_comps
    ''' <summary>
    ''' Dictionary keys are unique. Add with a key already present throws ArgumentException, while
    ''' assigning through the indexer silently replaces the earlier value.
    ''' </summary>
    Public reverse_comps_achetables_perso As Dictionary(Of String, Integer)
    Public traits_achetables_perso() As perso_comps
    Public reverse_traits_achetables_perso As Dictionary(Of String, Integer)
    Public competences_perso() As perso_competences
    Public reverse_competences_perso As Dictionary(Of String, Integer)

    ''' <summary>
    ''' A class-level Dim is Private, so these fields are reachable only inside DH_perso. The Public
    ''' fields around them can be read and written by any code that holds a reference to this form.
    ''' </summary>
    Dim index_monde As Integer
    Dim score_folie As Integer
    Dim score_corruption As Integer
    ''' <summary>
    ''' Integer arithmetic on this field throws OverflowException beyond Integer.MaxValue under
    ''' default project settings.
    ''' </summary>
    Dim pecule_depart As Integer
    ''' <summary>
    ''' String fields start as Nothing. Calling a member such as Length, Trim or Substring on one
    ''' before assignment throws NullReferenceException.
    ''' </summary>
    Public classe_revenus As String
    Dim modifier_revenus As String

    ''' <summary>
    ''' List fields declared without New are Nothing until assigned. Add, Count or Contains before
    ''' that throws NullReferenceException.
    ''' </summary>
    Dim tableau_assermentation As List(Of String)
    'Variables pour le nombre de talents ou pouvoirs à choisir:

    'Variables pour les bonus sur les caracs:

    'Variable contenant les armes déjà choisies à charger.

End Class
