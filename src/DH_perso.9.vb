Option Compare Text

Imports itextsharp.text
Imports itextsharp.text.pdf
Imports System.IO.StringWriter
Imports System.Text.Encoding

Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

    'cette variable sert à stocker les points d'initiatives supplémentaire (hors tableau) obtenus par certains traits ou qualités

    'cette variable sert à stocker le nombre de pouvoirs que l'on peut acheter avec son jet de FM

    'ces listes sert à stocker les choix que dois faire le joueurs par exemple pour choisir une discipline, une mutation etc...

    'ce dictionnaire vas servir à stocker les troubles avec leurs valeurs

    ''' <summary>
    ''' The effect string holds several effects separated by "/". Each one is handled in turn, and
    ''' an unknown one only shows a message, so the rest still apply. This function always returns
    ''' 0.
    ''' </summary>
    Function ajout_effet_talent(ByVal talent, ByVal effet)
        ' le paramètre "talent" est le nom du talent (utile pour l'affichage sur la fiche)
        ' le paramètre "effet" contient la liste des effets

        'on commence par séparer les différents effets
        Dim tabl_effet() As String = Split(effet, "/")

        'on boucle sur tous les effets pour les traiter un par un
        For i As Integer = 0 To tabl_effet.Length - 1
            'un effet débute par un type d'effet suivit par différentes data séparées par des token : ; "," ..., il est donc necessaire d'analyser le premier data pour connaitre le type de l'effet et connaitre par la suite comment appliquer la suite
            'les différents type d'effets sont (pour l'instant) :
            'carac : modification d'une caractéristique spécifique
            'comp : ajout d'un effet avec l'ajout ou l'amélioration d'un talent,atout,pouvoir
            'talent ; ajout d'un talent ou d'une spécialisation à un talent déjà existant sans indiquer d'activation particulière = coût de base
            'poids : modification du poids de départ pour un équipement spécifique augmentatino de poids
            'note : ajoute une note spécifique à la fenetre notes
            'pouvoir mineur : ajout de pouvoirs du grimoire proportionellement au FM

            If tabl_effet(i).Contains("||") = True Then
                'ajout d'une discipline ou d'un pouvoir spécifique à choisir
                liste_disciplines_à_choisir.Add("discipline ou pouvoirs")

                If liste_disciplines_à_choisir.Count > 0 Then
                    bouton_choix_discipline.Enabled = True
                End If
                bouton_choix_discipline.Text = "Choisir une discipline (" & liste_disciplines_à_choisir.Count & ")"

            Else

                'on poursuit avec la récupération des données
                Dim detail_effet() As String = Split(tabl_effet(i), ";")

                'carac;[cc/ct/f/e/ag/int/per/fm/soc/folie]/[+-]"valeur"
                'exemple : carac;CC;D10+10
                'analyse de la caractéristique
                'on regarde si la caractéristique est supérieur ou inferieur à 0
                'si c'est le cas on le retire de la corresondance sous la forme diviser en 1D10 + une valeur de base

                Select Case detail_effet(0)

                    ' "-" stands for a talent with no effect.
                    Case "-"
                        'on ne fait rien on continue


                    Case "car"
                        Dim val_carac As Integer = 0
                        Dim val_negatif As Boolean = False
                        ' The leading minus is removed so the dice or number is read as a
                        ' magnitude, and the sign is put back after the roll. For example, "-1d10"
                        ' with a roll of 7 gives -7.
                        If Mid(detail_effet(2), 1, 1).Equals("-") Then
                            detail_effet(2) = Mid(detail_effet(2), 2, detail_effet(2).Length)
                            val_negatif = True
                        End If

                        'on regarde s'il doit y avoir un test à faire pour connaitre le bonus
                        If detail_effet(2).Contains("d") = True Then
                            'il doit y avoir un test de dé
                            Dim tabl_jet() As String = Split(detail_effet(2), "d")

                            For jet As Integer = 0 To tabl_jet(0) - 1
                                val_carac += aleat(tabl_jet(1), "caractéristique " & detail_effet(1) & " +" & detail_effet(2))
                            Next
                        Else
                            'il n'y a pas de test de dé on prend la valeur immediat.
                            val_carac = detail_effet(2)
                        End If
                        'on rend négatif si c'est nécéssaire
                        If val_negatif = True Then
                            val_carac = -val_carac
                        End If
                        ' Option Compare Text makes these cases match regardless of case, so "CC"
                        ' matches "cc".
                        Select Case detail_effet(1)
                            Case "cc"
                                ' Each characteristic keeps its bonus in a divers_ label as
                                ' numeric text. The totals are recalculated right after, so later
                                ' effects in the same string see the new values.
                                divers_cc.Text = CInt(divers_cc.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "ct"
                                divers_ct.Text = CInt(divers_ct.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "f"
                                divers_f.Text = CInt(divers_f.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "e"
                                divers_e.Text = CInt(divers_e.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "ag"
                                divers_ag.Text = CInt(divers_ag.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "int"
                                divers_int.Text = CInt(divers_int.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "per"
                                divers_per.Text = CInt(divers_per.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "fm"
                                divers_fm.Text = CInt(divers_fm.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "soc"
                                divers_soc.Text = CInt(divers_soc.Text) + val_carac
                                Me.recalcul_caracs()
                            Case "folie"
                                ' Insanity and wounds are plain counters with no recalculation.
                                Me.TextBox_folie.Text = CInt(Me.TextBox_folie.Text) + val_carac
                            Case "blessure"
                                Me.TextBox_blessures.Text = CInt(Me.TextBox_blessures.Text) + val_carac
                            Case "initiative"
                                'dans ce cas là, on ne peut avoir qu'un bonus positif
                                If val_carac > 0 Then
                                    bonus_init += val_carac
                                End If
                                Me.recalcul_caracs()

                            Case Else
                                MessageBox.Show("Impossible de trouver la caractéristique : " & detail_effet(1))
                        End Select
                    Case "comp"
                        ' The whole effect text, not its parts, is passed on.
                        ajout_effet(tabl_effet(i))

                    Case "talent"
                        ' The talent is recorded on the character's list before its own effects
                        ' are applied.
                        ajout_talents_perso(detail_effet(1), 0, 1)
                        ajout_talent(detail_effet(1))

                    Case "poids"
                        'on va checher l'augmentation de poids à appliquer
                        If detail_effet(1).Contains("x") Then
                            'il s'agit d'un multiplicateur du poids
                            Dim multiplicateur As String = Mid(detail_effet(1), 2, detail_effet(1).Length)
                            ' Mid from position 2 drops only the first character, so the
                            ' multiplier must be written as "x" followed by the number. For
                            ' example, "x1.5" on 10 gives 15.
                            TextBox_poids.Text = CInt(TextBox_poids.Text) * CDbl(multiplicateur)
                        Else
                            TextBox_poids.Text = CInt(TextBox_poids.Text) + CInt(detail_effet(1))
                        End If

                    Case "note"
                        ' Notes are prefixed with the talent name in proper case.
                        ListBox_notes.Items.Add(StrConv(talent, VbStrConv.ProperCase) & " : " & detail_effet(1))

                    Case "pouvoir mineur"

                        Select Case detail_effet(1)

                            Case "fm"
                                'on calcul le nombre de pouvoirs mineurs que l'on peut prendre
                                Dim nb_pdp As Double = CInt(total_fm.Text) / 10
                                pouvoirs_à_choisir = Math.Round(nb_pdp / 2, 0, MidpointRounding.AwayFromZero)

                                For i2 As Integer = 0 To pouvoirs_à_choisir - 1 'à partir de cette ligne il faut parcourir les lignes pour choisir des valeurs aléatoires

                                    ' Each call draws one random minor power.
                                    Me.ajout_effet("pouvoir;mineur;aléatoire")

                                Next


                            Case "special"
                                'on tire le nom du pouvoir
                                Dim ligne As String = Replace(talent, "pouvoir psychique mineur (", "")
                                ' The talent name must read "pouvoir psychique mineur (Name)".
                                ' Replace removes the prefix and Mid drops the closing
                                ' parenthesis, so the name must end with ")".
                                ligne = Mid(ligne, 1, ligne.Length - 1)
                                Me.ListBox_pouvoirs_mineurs.Items.Add(StrConv(ligne, VbStrConv.ProperCase))

                            Case Else
                                'il s'agit d'un nombre positif ou à tirer au hasard


                                If IsNumeric(detail_effet(1)) Then
                                    Me.ajout_effet("pouvoir;mineur;aléatoire")
                                Else
                                    ' A non-numeric value is only displayed, and no power is
                                    ' added.
                                    MsgBox(detail_effet(1))
                                End If
                        End Select


                    Case "discipline"
                        ' A count of zero or less queues nothing.
                        For p As Integer = 0 To CInt(detail_effet(1)) - 1
                            liste_disciplines_à_choisir.Add("discipline")
                        Next

                        If liste_disciplines_à_choisir.Count > 0 Then
                            bouton_choix_discipline.Enabled = True
                        End If
                        bouton_choix_discipline.Text = "Choisir une discipline (" & liste_disciplines_à_choisir.Count & ")"

                    Case "pouvoirs discipline"
                        Select Case detail_effet(1)
                            Case "fm"
                                'on calcul le nombre de pouvoirs de discipline que l'on peut prendre
                                Dim nb_pdp As Double = CInt(total_fm.Text) / 10
                                pouvoirs_à_choisir = Math.Round(nb_pdp / 2, 0, MidpointRounding.AwayFromZero)

                                For i2 As Integer = 0 To pouvoirs_à_choisir - 1 'à partir de cette ligne il faut parcourir les lignes pour choisir des valeurs aléatoires
                                    liste_pouvoirs_discipline_à_choisir.Add("pouvoirs discipline")
                                Next


                            Case "special"
                                'on tire le nom du pouvoir
                                Dim ligne As String = Replace(talent, "pouvoir psychique majeur (", "")
                                ligne = Mid(ligne, 1, ligne.Length - 1)

                                ' The power is found by name, then its discipline is read from the
                                ' powers table.
                                Dim num As Integer = W40KCG.reverse_tableau_pouvoirs(ligne)
                                Dim dis As String = W40KCG.tableau_pouvoirs.Item(num).discipline
                                Dim n0 As Integer
                                'on regarde si la discipline à déjà été ajoutée
                                If discipline_dans_arbre(dis) = False Then
                                    TreeView_pouvoirs_discipline.Nodes.Add(StrConv(dis, VbStrConv.ProperCase))
                                End If
                                ' If no node text matches, n0 stays 0 and the power goes under the
                                ' first node.
                                n0 = 0

                                For i2 As Integer = 0 To TreeView_pouvoirs_discipline.GetNodeCount(False) - 1
                                    If TreeView_pouvoirs_discipline.Nodes(i2).Text = StrConv(dis, VbStrConv.ProperCase) Then
                                        n0 = i2
                                        Exit For
                                    End If
                                Next
                                TreeView_pouvoirs_discipline.Nodes(n0).Nodes.Add(StrConv(ligne, VbStrConv.ProperCase))

                                TreeView_pouvoirs_discipline.ExpandAll()

                            Case Else
                                'il s'agit d'un nombre positif ou à tirer au hasard

                                If IsNumeric(detail_effet(1)) Then

                                    liste_pouvoirs_discipline_à_choisir.Add("pouvoirs discipline")

                                Else
                                    MsgBox(detail_effet(1))
                                End If
                        End Select
                        ' Button state and counter are refreshed for every branch of this effect.
                        If liste_pouvoirs_discipline_à_choisir.Count > 0 Then
                            bouton_choix_pouvoirs_de_discipline.Enabled = True
                        End If
                        bouton_choix_pouvoirs_de_discipline.Text = "Choisir les pouvoirs de discipline (" & liste_pouvoirs_discipline_à_choisir.Count & ")"


                    Case "mutation"
                        'on tire d'abord le nombre de mutations que l'on peut avoir
                        Dim nb_mut As Integer = 0
                        ' Without a "d", exactly one mutation is queued. With "2d5", the sum of
                        ' two five-sided rolls is queued, each entry holding detail_effet(1).
                        If detail_effet(2).Contains("d") Then
                            Dim res() As String = Split(detail_effet(2), "d")
                            For i2 As Integer = 0 To CInt(res(0)) - 1
                                Dim tmp As Integer = aleat(CInt(res(1)), "Choix d'un nombre de mutations")
                                nb_mut += tmp
                            Next
                        Else
                            nb_mut = 1
                        End If

                        For i2 As Integer = 0 To nb_mut - 1
                            liste_mutation_à_choisir.Add(detail_effet(1))
                        Next
                        bouton_choix_mutation.Text = "Choisir la mutation (" & liste_mutation_à_choisir.Count & ")"

                        ' Both buttons are enabled even when the roll queued nothing.
                        bouton_choix_mutation.Enabled = True
                        bouton_aleat_mutation.Enabled = True

                    Case "trait"
                        Me.ajout_effet_old_version("trait", detail_effet(1))

                    Case "talent aleat"
                        Me.ajout_effet("talent aleat;" & detail_effet(1))

                    Case "trouble"
                        ListBox_troubles.Items.Add(StrConv(detail_effet(2), VbStrConv.ProperCase) & " (" & detail_effet(1) & ")")
                        'on ne va pas au bout du processus tout de suite elle servira pour avoir la base des erreurs defois qu'un joueur vei ncrémenter depuis le menu "erreurs et oublies"
                        'on va d'abord trouver le trouble
                        Dim detail_trouble As String = ""
                        ' Entries are split on "=", with the name in field 0 and the description
                        ' in field 2. The last match wins, and if nothing matches an empty
                        ' description is shown.
                        For i2 As Integer = 0 To W40KCG.tableau_troubles.Count - 1
                            Dim sep() As String = Split(W40KCG.tableau_troubles(i2), "=")
                            If sep(0).Equals(detail_effet(2)) Then
                                'c'est le bon trouble on va utiliser son Id
                                detail_trouble = sep(2)

                            End If
                        Next
                        ListBox_effets_troubles.Items.Add(StrConv(detail_effet(2), VbStrConv.ProperCase) & " : " & detail_trouble)

                        ' Assigning by key replaces the value of a disorder that is already
                        ' present, so a second copy of the same disorder keeps the later value.
                        dico_troubles_persos(detail_effet(2)) = detail_effet(1)

                    Case "degats"
                        For i2 As Integer = 0 To DataGrid_armes.RowCount - 1
                            ' Only weapons whose Genre is "Cac" get the damage change.
                            If DataGrid_armes.Rows(i2).Cells("Genre").Value.Equals("Cac") Then
                                modif_dégats_armes(i2, detail_effet(1))
                            End If
                        Next

                    Case "arme"
                        ' Only the first two values after "arme" are passed on, and any further
                        ' part is dropped.
                        If detail_effet.Count > 2 Then
                            Me.ajout_effet("arme;" & detail_effet(1) & ";" & detail_effet(2))
                        Else
                            Me.ajout_effet("arme;" & detail_effet(1))
                        End If
                    Case "pouvoir"
                        Me.ajout_effet(tabl_effet(i))


                    Case Else
                        MsgBox("Effet non trouvé : " & detail_effet(0))

                End Select
            End If
        Next
        Return 0
    End Function

    Private Function discipline_dans_arbre(ByVal dis As String) As Boolean
        For Each noeud As System.Windows.Forms.TreeNode In TreeView_pouvoirs_discipline.Nodes
            If noeud.Text = StrConv(dis, VbStrConv.ProperCase) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
