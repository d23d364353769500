' Two helpers for character data: one works out the armour penetration value to display, the other
' copies the promotion upgrades that match a rank and optional filters from the current game's
' catalogue into a character's upgrade list. With Option Compare Text, comparisons written with =
' or Like ignore case, but the Equals calls below do not.
Option Compare Text
Imports System.Security.AccessControl
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Reflection
Partial Module fonctions_v3
    Public effet_ajouté As String = ""


    ''' <summary>
    ''' An armour penetration of 0 is returned as is, so the modifier only applies to non-zero
    ''' values: 4 with -1 gives 3, while 0 with 2 stays 0.
    ''' </summary>
    Public Function Affiche_pa_armure(ByVal pa_armure As Integer, ByVal modif_pa_armure As Integer)
        Dim ret = pa_armure
        If Not pa_armure.Equals(0) Then ret = pa_armure + modif_pa_armure ' modif_pa_armure tient compte du fait que au CaC la pa_arme peut etre modifiée 

        Return ret
    End Function
    Public Sub Ajout_améliorations_promotion(ByVal perso As Object, ByVal rang_promotion_à_ajouter As Integer, ByVal catégorie As String, ByVal souscatégorie As String)
        Dim liste_améliorations
        ' For BC and OW the list stays Nothing, so the For Each below throws and the Catch also
        ' shows its message.
        Select Case params.jeu


            Case "DH"
                liste_améliorations = W40KCG.liste_améliorations_darkheresy
            Case "RT"
                liste_améliorations = W40KCG.liste_améliorations_roguetrader
            Case "DW"
                liste_améliorations = W40KCG.liste_améliorations_deathwatch
            Case "BC"
                MsgBox("liste des améliorations manquante pour " & params.jeu)
            Case "OW"
                MsgBox("liste des améliorations manquante pour " & params.jeu)
        End Select
        Dim liste_améliorations_personnage = perso.améliorations
        Try


            For Each amélioration In liste_améliorations
                If Not amélioration.promotion.Equals(rang_promotion_à_ajouter) Then
                    Continue For
                End If


                ' A Nothing category or subcategory means that filter is skipped.
                If catégorie IsNot Nothing Then
                    If Not amélioration.catégorie.Equals(catégorie) Then
                        Continue For
                    End If
                End If
                If souscatégorie IsNot Nothing Then
                    If Not amélioration.souscatégorie.Equals(souscatégorie) Then
                        Continue For
                    End If
                End If

                ' Because this is And and not AndAlso, Verif_respect_condition runs for every
                ' upgrade whose condition isn't "-", but only elite upgrades are skipped when it
                ' fails.
                If Not amélioration.condition.Equals("-") AndAlso (amélioration.type.Equals("amélioration élite") _
          And Not Verif_respect_condition(amélioration.condition, perso)) Then Continue For

                ' Each upgrade is copied into a fresh object, property by property, with its rank
                ' set to 0, so the catalogue entry itself is never changed.
                Dim temp As New Améliorations_personnage
                Dim type As Type = amélioration.GetType
                Dim infos() As PropertyInfo = type.GetProperties ' on met dans un tableau toutes les propriétés de la variable
                ' Each property is read from amélioration and written to temp through the same PropertyInfo.
                ' Any read or write failure lands in the Catch.
                For Each info As PropertyInfo In infos ' on parcoure toutes les propriétés
                    info.SetValue(temp, info.GetValue(amélioration, Nothing), Nothing)
                Next
                temp.rang = 0
                liste_améliorations_personnage.Add(temp)

            Next

            perso.améliorations = liste_améliorations_personnage
         

        Catch ex As Exception
            MsgBox("Erreur dans l'ajout d'amélioration de personnage")
        End Try


    End Sub


End Module
