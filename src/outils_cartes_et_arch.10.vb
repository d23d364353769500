' Builds an in-memory catalogue of archetypes and formats two of an archetype's displayed values.
' Loaded archetypes and the "archetype=" lines saved in the perso book are both turned into one
' 22-field array, then stored by Ajoute_archetype. Ajoute_archetype keeps tableau_archetypes and
' reverse_tableau_archetypes in step, so a name maps to its position. The movement and weapon
' routines read the form's controls and trait list and write display text. Option Compare Text
' makes =, <> and Select Case string tests case-insensitive, while String.Equals, Contains and the
' SortedDictionary keys stay case-sensitive.
Option Compare Text
Partial Public Class outils_cartes_et_arch
    Inherits System.Windows.Forms.Form

#Region "Variables Globales"

    Structure persos
        Dim index As Integer
        Dim nom As String
        Dim jeu As String
        Dim carrière As String
        Dim monde As String
        Dim héritage As String
        Dim appel_espace As String
        Dim épreuve As String
        Dim motivation As String
    End Structure

    ''' <summary>
    ''' Un archétype de W40KCG.liste_archétypes_darkheresy sous la forme que lit l'outil : une
    ''' caractéristique par champ, les listes sans le genre de leurs effets.
    ''' </summary>
    Structure archetype
        Dim index, blessures As Integer
        Dim nom, cc, ct, f, e, ag, int, per, fm, soc, deplacements, traits, competences, talents, pouvoirs_psychiques, armure, armes, equipement, niveau_de_menace, provenance, description As String
    End Structure
    ''' <summary>
    ''' Upper bound -1 means the array starts empty; each Ajoute_archetype call grows it by exactly
    ''' one slot.
    ''' </summary>
    Dim tableau_archetypes(-1) As archetype
    ''' <summary>
    ''' Ajoute_archetype grows this and tableau_archetypes together, so its Count is always the next
    ''' free index in the array.
    ''' </summary>
    Dim reverse_tableau_archetypes As New SortedDictionary(Of String, Integer)

#End Region

    ''' <summary>
    ''' Remplit tableau_archetypes et reverse_tableau_archetypes avec les archétypes chargés et
    ''' ceux que l'outil a sauvés dans Data/<jeu>/50 - perso.book.
    ''' </summary>
    Function initialise_tableau_archetypes()
        For Each arch As archétypes_darkheresy In W40KCG.liste_archétypes_darkheresy
            ' les caractéristiques sont écrites "cc;35/ct;25/..."
            Dim caracs As New Dictionary(Of String, String)
            ' Each entry must hold a ";"; a repeated key makes Add throw, and a missing one such
            ' as "soc" makes the lookup below throw.
            For Each carac As String In Split(arch.caractéristiques, "/")
                caracs.Add(Split(carac, ";")(0), Split(carac, ";")(1))
            Next
            ' Field order must match a saved line: 0 tag, 1 name, 2-10 characteristics, 11
            ' movement, 12 wounds, 13-19 lists, 20 threat, 21 description.
            Dim champs() As String = {"archetype", arch.nom, caracs("cc"), caracs("ct"), caracs("f"), caracs("e"), caracs("ag"), caracs("int"), caracs("per"), caracs("fm"), caracs("soc"), arch.mouvement, arch.blessures, sans_genre(arch.traits), sans_genre(arch.competences), sans_genre(arch.talents), sans_genre(arch.pouvoirs), sans_genre(arch.armures), sans_genre(arch.armes), sans_genre(arch.equipement), arch.menace, arch.description}
            Ajoute_archetype(champs, Infos_extension(arch.provenance, "nom"))
        Next
        ' puis ceux que l'outil a sauvés, une ligne "archetype=" de 50 - perso.book chacun
        ' (seul DH livre ce fichier)
        Dim livre As String = "Data/" & params.jeu & "/50 - perso.book"
        If System.IO.File.Exists(livre) Then
            For Each ligne As String In System.IO.File.ReadAllLines(livre, System.Text.Encoding.GetEncoding("ISO-8859-1"))
                ' The limit of 22 keeps any "=" inside the description in field 21; a line with
                ' fewer fields fails on the index lookups in Ajoute_archetype.
                Dim champs() As String = Split(ligne, "=", 22)
                ' String.Equals ignores Option Compare Text, so only the exact lowercase tag is
                ' accepted and other lines are skipped.
                If champs(0).Equals("archetype") Then Ajoute_archetype(champs, "données perso")
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Ajoute un archétype à tableau_archetypes et reverse_tableau_archetypes, ses champs dans
    ''' l'ordre d'une ligne "archetype=" de composer_ligne_arch.
    ''' </summary>
    Private Sub Ajoute_archetype(ByVal champs() As String, ByVal provenance As String)
        Dim a As Integer = reverse_tableau_archetypes.Count
        ReDim Preserve tableau_archetypes(a)
        With tableau_archetypes(a)
            .index = a
            .nom = champs(1)
            .cc = champs(2)
            .ct = champs(3)
            .f = champs(4)
            .e = champs(5)
            .ag = champs(6)
            .int = champs(7)
            .per = champs(8)
            .fm = champs(9)
            .soc = champs(10)
            .deplacements = champs(11)
            ' Wounds arrive as text and are converted implicitly, so a non-numeric field throws
            ' here.
            .blessures = champs(12)
            .traits = champs(13)
            .competences = champs(14)
            .talents = champs(15)
            .pouvoirs_psychiques = champs(16)
            .armure = champs(17)
            .armes = champs(18)
            .equipement = champs(19)
            .niveau_de_menace = champs(20)
            .provenance = provenance
            .description = champs(21)
        End With
        ' A duplicate name makes Add throw after the array slot has already been filled.
        reverse_tableau_archetypes.Add(champs(1), a)
    End Sub

    ''' <summary>
    ''' Les champs d'un archétype chargé sont des effets "genre;..." séparés par "/", ou "-" s'ils
    ''' sont vides : l'outil lit les mêmes entrées sans leur genre ("comp_archetype;esquive;2"
    ''' devient "esquive;2").
    ''' </summary>
    Function sans_genre(ByVal texte As String)
        If texte.Equals("-") Then Return ""
        ' Replace removes each prefix wherever it occurs, so "trait;vol/talent;ambidextre" becomes
        ' "vol/ambidextre".
        For Each genre As String In {"comp_archetype;", "pouvoir_archetype;", "armure_archetype;", "arme_archetype;", "trait;", "talent;", "equipement;"}
            texte = Replace(texte, genre, "")
        Next
        Return texte
    End Function

    ''' <summary>
    ''' Base movement is agility divided by 10 and rounded down, then adjusted by size and by
    ''' movement traits; the four shown values are 1, 2, 3 and 6 times that base.
    ''' </summary>
    Public Function recalcul_deplacement_arch()
        Dim multiplicateur As Integer = 0
        Dim i As Integer = 0
        Dim variable_subdivisée_1(), variable_subdivisée_2() As String

        If textbox_ag.Text <> "" AndAlso CDbl(textbox_ag.Text) <> 0 Then
            ' Agility 35 gives 3; an empty or zero box leaves 0.
            multiplicateur = CInt(Math.Floor(CInt(textbox_ag.Text) / 10))
        End If
        For i = 0 To liste_traits_arch.Count - 1 Step 1
            If liste_traits_arch(i).Contains("taille") = True Then
                variable_subdivisée_1 = Split(liste_traits_arch(i), "taille ")
                ' Every branch ends in Exit For, so only the first trait containing "taille"
                ' counts, and the text after "taille " must match a case exactly; agility 35 with
                ' "taille grande" gives 4.
                Select Case variable_subdivisée_1(1)
                    Case Is = "minuscule"
                        multiplicateur -= 3
                        Exit For
                    Case Is = "très petite"
                        multiplicateur -= 2
                        Exit For
                    Case Is = "petite"
                        multiplicateur -= 1
                        Exit For
                    Case Is = "moyenne"
                        Exit For
                    Case Is = "grande"
                        multiplicateur += 1
                        Exit For
                    Case Is = "imposante"
                        multiplicateur += 2
                        Exit For
                    Case Is = "impressionnante"
                        multiplicateur += 3
                        Exit For
                    Case Else
                        Exit For
                End Select
            End If
        Next
        ' Quadrupède doubles and stops the scan, so traits after it are ignored; "vitesse
        ' surnaturelle 2" before it gives ×4, after it ×2, and "actions limitées" zeroes
        ' everything multiplied so far.
        For i = 0 To liste_traits_arch.Count - 1 Step 1
            If liste_traits_arch(i).Contains("quadrupède") = True Then
                multiplicateur *= 2
                Exit For
            ElseIf liste_traits_arch(i).Contains("actions limitées") = True Then
                multiplicateur = 0
            ElseIf liste_traits_arch(i).Contains("vitesse surnaturelle") = True Then
                variable_subdivisée_2 = Split(liste_traits_arch(i), "vitesse surnaturelle ")
                Dim variable_subdivisée As Integer
                variable_subdivisée = CInt(variable_subdivisée_2(1))
                multiplicateur *= variable_subdivisée
            End If
        Next
        ' A base of 4 displays "4/8/12/24".
        label_valeur_deplacements.Text = multiplicateur & "/" & multiplicateur * 2 & "/" & multiplicateur * 3 & "/" & multiplicateur * 6
        Return 0
    End Function

    ''' <summary>
    ''' Renders a weapon list: entries separated by "/" are joined with ", ", alternatives separated
    ''' by "||" with " ou ", and each item shows name, qualities and computed damage.
    ''' </summary>
    Public Function affichage_arme(ByVal texte)
        Dim i As Integer
        Dim variable_echappée As String
        Dim variable_subdivisée_1(), variable_subdivisée_2(), variable_subdivisée_3() As String

        If Not texte.Equals("") Then
            variable_subdivisée_1 = Split(CStr(texte), "/")
            texte = ""
            For i = 0 To variable_subdivisée_1.Count - 1 Step 1
                If i > 0 Then
                    texte &= ", "
                End If
                variable_subdivisée_2 = Split(variable_subdivisée_1(i), "||")
                Dim j As Integer
                For j = 0 To variable_subdivisée_2.Count - 1 Step 1
                    If j > 0 Then
                        texte &= " ou "
                    End If
                    ' Each alternative needs at least four ";" fields: the name, two values passed
                    ' to recalcul_degats_arch, and the qualities.
                    variable_subdivisée_3 = Split(variable_subdivisée_2(j), ";")
                    If Not variable_subdivisée_3(3).Equals("") Then
                        ' Qualities store spaces as "*"; a leading space is added so they follow
                        ' the name.
                        variable_subdivisée_3(3) = " " & Replace(variable_subdivisée_3(3), "*", " ")
                    End If
                    variable_echappée = CStr(recalcul_degats_arch(variable_subdivisée_3(1), variable_subdivisée_3(2), variable_subdivisée_3(3)))
                    texte &= variable_subdivisée_3(0) & variable_subdivisée_3(3) & " (" & variable_echappée & ")"

                Next
            Next
            ' ProperCase capitalises every word, including the joiner, so "x||y" displays as "X Ou
            ' Y (…)" with damage after each name.
            texte = StrConv(CStr(texte), VbStrConv.ProperCase)
        End If
        Return texte
    End Function
End Class
