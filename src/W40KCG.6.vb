' Declares five field-only structures inside the partial form class, grouping ship-related values
' under the region for ship structures. No methods act on them here, so each is only a data
' holder.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class W40KCG
    Inherits System.Windows.Forms.Form

#Region "Déclaration des Structures Vaisseau"

    ''' <summary>
    ''' A copy of a Structure duplicates every field. Because coques_autorisées is typed Object, a
    ''' reference value stored in it, such as an array, stays shared between copies.
    ''' </summary>
    Public Structure caprices_et_histoires_vaisseau
        Dim nom As String
        Dim index As Int32
        Dim effet As String
        Dim description As String
        Dim coques_autorisées As Object
    End Structure

    Public Structure definition_elements_vaisseau
        Dim nom As String
        Dim catégorie As String
        Dim type As String
        Dim categorie_coque As String
        ''' <summary>
        ''' In a fresh instance, numeric fields start at zero and strings at Nothing, so a default
        ''' cannot be told apart from an explicit zero.
        ''' </summary>
        Dim energie As Int32
        Dim espace As Int32
        Dim pv As Int32
        Dim effet As String
        ''' <summary>
        ''' This is False until it is set.
        ''' </summary>
        Dim unique As Boolean
        Dim description As String
        Dim provenance As String
    End Structure


    Public Structure postes_equipage
        Dim nom As String
        Dim rang As String
        Dim carrière_prédilection As String
        Dim comp_importantes As String
        Dim effet As String
        Dim description As String
    End Structure

    Public Structure voie_orig_vaisseau
        Dim nom As String
        Dim étape As Int32
        Dim emplacement As Int32
        Dim suivant As String
        Dim pv As Int32
        Dim facteur_influence As Int32
        Dim effet As String
        Dim description As String
    End Structure
    ''' <summary>
    ''' Dimensions, mass and acceleration use Double, while counts such as équipage and vitesse use
    ''' Int32.
    ''' </summary>
    Public Structure definition_type_vaisseau
        Dim nom As String
        Dim index As Int32
        Dim type As String
        Dim longueur As Double
        Dim largeur As Double
        Dim masse As Double
        Dim équipage As Int32
        Dim accélération As Double
        Dim vitesse As Int32
        Dim detection As String
        Dim blindage As Int32
        Dim boucliers As Int32
        Dim espace As Int32
        Dim manoeuvrabilité As String
        Dim intégrité_de_coque As Int32
        Dim indice_tourelles As Int32
        Dim pv As Int32
        Dim emplacement_d_armes As String
        Dim elements_annexes As String
        Dim provenance As String
        Dim description As String
        Dim caprice_imposé As String
        Dim histoire_imposée As String
        Dim améliorations_interdits As String
        Dim éléments_surclassables As String
    End Structure

#End Region

End Class
