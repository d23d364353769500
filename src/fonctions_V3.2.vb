' Adds a weapon to a character's weapon list and returns the index given to it. For a normal
' weapon, the catalogue list is picked from the current game, the entry is found by name and
' cloned, and the clone gets the first free index before being added. The clone is then adjusted
' for quality in a game-specific way, and any extra accessories, attributes and damage or
' penetration modifiers are applied. A quality of "naturelle" takes a separate path that builds a
' Rogue Trader melee weapon from scratch. Attribute and accessory lists are slash-separated
' strings edited in place on the added weapon.
Option Compare Text
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms
Imports Shell32
Imports W40KCG.fonctions_V3
Partial Module fonctions_v3

    ''' <summary>
    ''' perso and the weapon objects are late-bound, so any type with armes, index, attributs,
    ''' dégâts and similar members works. There is no return type, so the Integer index comes back
    ''' as Object. It stays 0 when the catalogue lookup fails or natural weapons are refused.
    ''' </summary>
    Public Function Ajout_arme_v3(ByVal perso As Object, ByVal nom_arme As String, Optional ByVal qualité As String = "", Optional ByVal accessoires As String = "", Optional ByVal attributs As String = "", Optional ByVal autres_params As String = "")
        Dim index_arme As Integer = 0
        Dim arme_livre = Nothing
        Dim arme_perso = Nothing
        ' The text "naturelle" is used as a flag and is never stored as a real quality; every
        ' other value, including "", goes down the catalogue path.
        If Not qualité.Equals("naturelle") Then
            Select Case params.jeu
                Case "DH"
                    arme_perso = My.Forms.W40KCG.liste_armes_darkheresy
                Case "DW"
                    arme_perso = My.Forms.W40KCG.liste_armes_deathwatch
                Case "BC"
                    arme_perso = My.Forms.W40KCG.liste_armes_blackcrusade
                Case "RT"
                    arme_perso = My.Forms.W40KCG.liste_armes_roguetrader
                Case Else
                    MsgBox("Jeu manquant dans les possibilités d'ajout d'arme : " & params.jeu_long)
            End Select
            ' The catalogue list is looked up by its "nom" field, using the lowercased weapon
            ' name.
            arme_livre = Récupère_élément_par_param(arme_perso, StrConv(nom_arme, VbStrConv.Lowercase), "nom")

            If arme_livre Is Nothing = False Then
                ' All later edits go to the object returned by clone, not to the catalogue entry
                ' itself.
                arme_perso = arme_livre.clone
                ' The loop below always increments once before checking, so the first index tried
                ' is count+1. Example: two weapons with indexes 1 and 3 gives count 2, then 3 is
                ' taken and 4 is kept. Index 2 is never tried.
                arme_perso.index = perso.armes.count
                Dim arme_existante = arme_perso
                While arme_existante IsNot Nothing
                    arme_perso.index += 1
                    arme_existante = Récupère_élément_par_param(perso.armes, arme_perso.index, "index")
                End While
                index_arme = arme_perso.index
                ' The weapon is added before the quality edits; these edits go through the same
                ' reference, so they show in the list.
                perso.armes.Add(arme_perso)
                ' An empty quality falls back to the catalogue's quality. That value is stored and
                ' then drives the switch below, so "moyenne" skips every change.
                If qualité.Equals("") Then qualité = arme_livre.qualité.ToString
                arme_perso.qualité = qualité
                If qualité.Equals("moyenne") = False Then 'modifications des stats en fonction des qualités
                    Select Case params.jeu
                        Case "DH"
                            ' The Select Case string tests follow Option Compare Text, so they
                            ' ignore case. The .Equals tests elsewhere are ordinary String.Equals
                            ' calls.
                            Select Case qualité
                                Case "exceptionnelle"
                                    arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, 1)
                            End Select
                        Case "DW"
                            Select Case qualité
                                Case "exceptionnelle"
                                    arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, 1)
                                Case "de maître"
                                    arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, 2)
                            End Select
                        Case "BC"
                            ' In Black Crusade, quality affects melee weapons only through damage.
                            ' Ranged weapons get their reliability attributes changed instead.
                            If arme_perso.genre.Equals("corps à corps") Then
                                If qualité.Equals("exceptionnelle") Then
                                    arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, 1)
                                End If
                            Else
                                ' A poor ranged weapon gains "peu fiable" once, joined with "/"
                                ' when other attributes exist. Example: "précise" becomes
                                ' "précise/peu fiable".
                                If qualité.Equals("médiocre") Then
                                    If Not arme_perso.attributs.contains("peu fiable") Then
                                        If arme_perso.attributs.Equals("") = False Then
                                            arme_perso.attributs &= "/"
                                        End If
                                        arme_perso.attributs &= "peu fiable"
                                    End If

                                ElseIf qualité.Equals("bonne") Then
                                    ' A good weapon first loses "peu fiable" if present. Otherwise
                                    ' it gains "fiable", so it never ends up holding both. The
                                    ' list is rebuilt without that entry: "peu fiable/précise"
                                    ' becomes "précise".
                                    If arme_perso.attributs.contains("peu fiable") Then
                                        Dim tabattr = Split(arme_perso.attributs, "/", , CompareMethod.Text)
                                        arme_perso.attributs = ""
                                        For i As Integer = 0 To tabattr.Count - 1
                                            If tabattr(i).Equals("peu fiable") = False Then
                                                If arme_perso.attributs.Equals("") = False Then
                                                    arme_perso.attributs &= "/"
                                                End If
                                                arme_perso.attributs &= tabattr(i)
                                            End If
                                        Next
                                    Else
                                        ' Contains also matches "fiable" inside a longer attribute
                                        ' name, and then nothing is added.
                                        If Not arme_perso.attributs.contains("fiable") Then
                                            If arme_perso.attributs.Equals("") = False Then
                                                arme_perso.attributs &= "/"
                                            End If
                                            arme_perso.attributs &= "fiable"
                                        End If
                                    End If
                                End If
                            End If
                        Case "RT"
                            If arme_perso.genre.Equals("corps à corps") Then
                                If qualité.Equals("médiocre") Then
                                    ' description_perso is appended with no separator, so several
                                    ' calls run their texts together.
                                    arme_perso.description_perso &= "-10 aux tests de CC"
                                ElseIf qualité.Equals("bonne") Then
                                    arme_perso.description_perso &= "+5 aux tests de CC"
                                    ' A good Rogue Trader melee weapon gets the +5 text and the
                                    ' same reliability handling as ranged weapons.
                                    If arme_perso.attributs.contains("peu fiable") Then
                                        Dim tabattr = Split(arme_perso.attributs, "/", , CompareMethod.Text)
                                        arme_perso.attributs = ""
                                        For i As Integer = 0 To tabattr.Count - 1
                                            If tabattr(i).Equals("peu fiable") = False Then
                                                If arme_perso.attributs.Equals("") = False Then
                                                    arme_perso.attributs &= "/"
                                                End If
                                                arme_perso.attributs &= tabattr(i)
                                            End If
                                        Next
                                    Else
                                        If Not arme_perso.attributs.contains("fiable") Then
                                            If arme_perso.attributs.Equals("") = False Then
                                                arme_perso.attributs &= "/"
                                            End If
                                            arme_perso.attributs &= "fiable"
                                        End If
                                    End If
                                ElseIf qualité.Equals("exceptionnelle") Then
                                    arme_perso.description_perso &= "+10 aux tests de CC"
                                    arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, 1)
                                End If
                            Else
                                If qualité.Equals("médiocre") Then
                                    ' For poor ranged weapons that already have "peu fiable", the
                                    ' attribute is not duplicated. Instead the harsher jam rule is
                                    ' added to the description.
                                    If Not arme_perso.attributs.contains("peu fiable") Then
                                        If arme_perso.attributs.Equals("") = False Then
                                            arme_perso.attributs &= "/"
                                        End If
                                        arme_perso.attributs &= "peu fiable"
                                    Else
                                        arme_perso.description_perso &= "S'enraye à chaque capacité de tir raté"
                                    End If
                                ElseIf qualité.Equals("bonne") Then
                                    If arme_perso.attributs.contains("peu fiable") Then
                                        Dim tabattr = Split(arme_perso.attributs, "/", , CompareMethod.Text)
                                        arme_perso.attributs = ""
                                        For i As Integer = 0 To tabattr.Count - 1
                                            If tabattr(i).Equals("peu fiable") = False Then
                                                If arme_perso.attributs.Equals("") = False Then
                                                    arme_perso.attributs &= "/"
                                                End If
                                                arme_perso.attributs &= tabattr(i)
                                            End If
                                        Next
                                    Else
                                        If Not arme_perso.attributs.contains("fiable") Then
                                            If arme_perso.attributs.Equals("") = False Then
                                                arme_perso.attributs &= "/"
                                            End If
                                            arme_perso.attributs &= "fiable"
                                        End If

                                    End If
                                ElseIf qualité.Equals("exceptionnelle") Then
                                    ' An exceptional Rogue Trader ranged weapon gets only a
                                    ' description line; its damage is unchanged, unlike the melee
                                    ' case.
                                    arme_perso.description_perso &= "Ne s'enraye ni ne surchauffe"
                                End If
                            End If
                        Case Else
                            MsgBox("Jeu manquant : " & params.jeu & " depuis la modification de la qualité lors de l'ajout d'une arme")
                    End Select
                End If
                ' Accessories are appended after the quality changes, with the same "/" joining
                ' rule.
                If accessoires.Equals("") = False Then
                    If arme_perso.accessoires.Equals("") = False Then
                        arme_perso.accessoires &= "/"
                    End If
                    arme_perso.accessoires &= accessoires


                    ' The test needs both the accessory text and the current attributes, so a
                    ' weapon without "primitive" is left alone.
                    If accessoires.Contains("monomoléculaire") And arme_perso.attributs.contains("primitive") Then
                        'on retire l'attribut primitive lorsqu'une arme primitive reçoit une lame monomoléculaire
                        Dim tabattr = Split(arme_perso.attributs, "/", , CompareMethod.Text)
                        arme_perso.attributs = ""
                        For i As Integer = 0 To tabattr.Count - 1
                            If tabattr(i).Equals("primitive") = False Then
                                If arme_perso.attributs.Equals("") = False Then
                                    arme_perso.attributs &= "/"
                                End If
                                arme_perso.attributs &= tabattr(i)
                            End If
                        Next
                    End If


                End If
                ' Extra attributes are appended as given, with no duplicate check, after quality
                ' and accessory edits. So they can bring back an attribute removed above.
                If attributs.Equals("") = False Then
                    If arme_perso.attributs.Equals("") = False Then
                        arme_perso.attributs &= "/"
                    End If
                    arme_perso.attributs &= attributs
                End If
                ' Each entry must hold a ":" followed by a value; an entry with no ":" has no
                ' tabtemp(1). Unknown keys only raise a message, and the loop goes on.
                If autres_params.Equals("") = False Then
                    'autres paramètres stockés de la manière suivante: bonus_d:+n++bonus_p:+n
                    Dim tab_params = Split(autres_params, "++", , CompareMethod.Text)
                    For i As Integer = 0 To tab_params.Count - 1
                        Dim tabtemp = Split(tab_params(i), ":", , CompareMethod.Text)
                        Select Case tabtemp(0) 'récupère le type de modificateur
                            Case "bonus_d"
                                ' The raw text after ":" is handed to Modif_dégats_armes_v3
                                ' unchanged. Example: "bonus_d:+1++bonus_p:2" splits into
                                ' "bonus_d:+1" and "bonus_p:2", so damage is changed by "+1".
                                arme_perso.dégâts = Modif_dégats_armes_v3(arme_perso.dégâts, tabtemp(1))
                            Case "bonus_p"
                                ' CInt accepts a leading sign, so "+2" and "2" both add 2 to
                                ' penetration.
                                arme_perso.pénétration += CInt(tabtemp(1))
                            Case Else
                                MsgBox("Paramètre supplémentaire " & tabtemp(0) & " non défini dans la fonction d'ajout d'arme")
                        End Select
                    Next
                End If
            Else
                ' Nothing is added when the name is not found, and the function returns 0.
                MsgBox(String.Format("Impossible de récupérer l'arme {0} dans la fonction d'ajout d'arme", nom_arme))
            End If
        Else
            ' Natural weapons skip the catalogue, quality, accessory and modifier steps
            ' completely.
            Dim arme_naturelle = Nothing
            Select Case params.jeu
                Case "RT"
                    arme_naturelle = New armes_roguetrader
                Case Else
                    ' Only Rogue Trader is handled. Other games return 0 at once, before anything
                    ' is built or added.
                    MsgBox("Le jeu " & params.jeu_long & " ne permet pas d'ajouter une arme naturelle")
                    Return index_arme
            End Select
            arme_naturelle.nom = nom_arme
            If attributs.Equals("") = False Then
                arme_naturelle.attributs = attributs
            End If
            ' A natural weapon is always melee, primitive and of average quality, whatever was
            ' passed in; only its name, attributes and combat values come from the caller.
            arme_naturelle.genre = "corps à corps" : arme_naturelle.groupe = "corps à corps" : arme_naturelle.type = "primitives" : arme_naturelle.qualité = "moyenne"
            arme_naturelle.portée = "-" : arme_naturelle.modes = "/" : arme_naturelle.autonomie = "-" 'réglages communs à toutes les armes primitves
            arme_naturelle.rechargement = "-"
            ' Here autres_params uses ";" rather than the "++"/":" form. It must hold at least
            ' three parts, for example "1d10;I;0", or the indexing below fails.
            Dim tabtemp = Split(autres_params, ";", , CompareMethod.Text) 'récupère dans l'ordre : dégats; type de dégâts; pénétration
            arme_naturelle.dégâts = tabtemp(0) : arme_naturelle.type_dégâts = tabtemp(1) : arme_naturelle.pénétration = tabtemp(2)
            ' Natural weapons start at count+1 and move up while an existing weapon holds the
            ' index. Example: two weapons with indexes 1 and 2 gives index 3.
            index_arme = perso.armes.count + 1
            Dim arme_existante = Récupère_élément_par_param(perso.armes, index_arme, "index")
            While arme_existante IsNot Nothing
                index_arme += 1
                arme_existante = Récupère_élément_par_param(perso.armes, index_arme, "index")
            End While
            arme_naturelle.index = index_arme
            perso.armes.add(arme_naturelle)
        End If
        ' For a catalogue weapon, this is the index stored on the clone. For a natural weapon, it
        ' is the free index found by the search above.
        Return index_arme
    End Function


End Module
