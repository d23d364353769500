' Fills the weapon and armour pickers of this equipment form and reacts when a weapon is picked.
' Initialisation_des_armes walks liste_des_armes, collects each distinct genre, type and group
' into their combo boxes, then keeps only weapons passing three checkbox filters in turn (genre,
' type, group) and binds them as name/id pairs to ComboBox_choix_arme. Initialisation_des_armures
' picks the armour list for the current game from params.jeu and binds every armour the same way.
' Binding leaves no selection, and the selection handler shows a weapon only once one is chosen.
' Option Compare Text changes only VB's own comparison operators, so the String.Equals and
' Contains calls below still match case exactly.
Option Compare Text

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results depend on the checkbox states at the moment of the call; nothing happens when
    ''' liste_des_armes is Nothing.
    ''' </summary>
    Private Sub Initialisation_des_armes()
        If Not (liste_des_armes Is Nothing) Then
            Try
                ' DataSource must be released before Items.Clear, because a data-bound ComboBox
                ' refuses direct changes to its Items collection.
                ComboBox_choix_arme.DataSource = Nothing
                ComboBox_choix_arme.Items.Clear()

                Dim liste = New ArrayList
                Dim entry_nom As String = ""
                Dim entry_valeur As String = ""

                ' The three category combos are filled from every weapon, before any filter
                ' applies, and are not cleared here; the Contains check stops repeats within and
                ' across calls. Values are stored in proper case, so "corps à corps" appears as
                ' "Corps À Corps".
                For Each Arme In liste_des_armes
                    If Not ComboBox_genre_arme.Items.Contains(StrConv(Arme.genre, VbStrConv.ProperCase)) Then
                        ComboBox_genre_arme.Items.Add(StrConv(Arme.genre, VbStrConv.ProperCase))
                    End If

                    If Not ComboBox_type_arme.Items.Contains(StrConv(Arme.type, VbStrConv.ProperCase)) Then
                        ComboBox_type_arme.Items.Add(StrConv(Arme.type, VbStrConv.ProperCase))
                    End If

                    If Not ComboBox_groupe_arme.Items.Contains(StrConv(Arme.groupe, VbStrConv.ProperCase)) Then
                        ComboBox_groupe_arme.Items.Add(StrConv(Arme.groupe, VbStrConv.ProperCase))
                    End If

                    ' Genre stage: a weapon passes when its genre equals a ticked genre box; any
                    ' other genre fails here unless the demon rule below lets it through.
                    Dim ajout As Boolean = False
                    If Arme.genre.Equals("corps à corps") And CheckBox_filtre_cac.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.genre.Equals("distance") And CheckBox_filtre_distance.Checked.Equals(True) Then
                        ajout = True
                    End If
                    ' The demon checkbox overrides the genre result, but only when the attribute
                    ' list has the arme_démon key and the weapon is flagged: ticked, a demon
                    ' weapon passes even with its genre box cleared; unticked, it is dropped even
                    ' if its genre box is ticked.
                    If Not (liste_attrs_armes Is Nothing) Then
                        If liste_attrs_armes.containskey("arme_démon") Then
                            If Arme.arme_démon.Equals(True) Then
                                If CheckBox_filtre_démon.Checked.Equals(True) Then
                                    ajout = True
                                Else
                                    ajout = False
                                End If
                            End If
                        End If
                    End If
                    If ajout.Equals(False) Then
                        'Si l'arme ne respecte pas le critère de genre, on passe à la suivante
                        Continue For
                    End If

                    ' Type stage: "tous" lets every type through; otherwise the type must equal
                    ' one ticked box, so a type absent from this list passes only through "tous".
                    ajout = False
                    If CheckBox_filtre_type_tous.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes à bolts") And CheckBox_filtre_type_bolt.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes à décharge") And CheckBox_filtre_type_décharge.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes à fusion") And CheckBox_filtre_type_fusion.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes à munitions solides") And CheckBox_filtre_type_ms.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes à plasma") And CheckBox_filtre_type_plasma.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes de force") And CheckBox_filtre_type_force.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes énergétiques") And CheckBox_filtre_type_énergétique.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes exotiques") And CheckBox_filtre_type_exotique.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes lance-flammes") And CheckBox_filtre_type_lf.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes laser") And CheckBox_filtre_type_laser.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes primitives") And CheckBox_filtre_type_primitive.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes traditionnelles") And CheckBox_filtre_type_traditionnelle.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("armes tronçonneuses") And CheckBox_filtre_type_tronçonneuse.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("lanceurs") And CheckBox_filtre_type_lanceur.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("grenades et missiles") And CheckBox_filtre_type_grenade.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.type.Equals("relique") And CheckBox_filtre_type_relique.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If ajout.Equals(False) Then
                        'Si l'arme ne respecte pas le critère de type, on passe à la suivante
                        Continue For
                    End If

                    ' Group stage, same rule as types, except "corps à corps" and "jet" are
                    ' substring tests, so any group text containing them matches that box.
                    ajout = False
                    If CheckBox_filtre_groupe_tous.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.Equals("base") And CheckBox_filtre_groupe_base.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.contains("corps à corps") And CheckBox_filtre_groupe_cac.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.contains("jet") And CheckBox_filtre_groupe_jet.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.Equals("lourde") And CheckBox_filtre_groupe_lourde.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.Equals("montée") And CheckBox_filtre_groupe_montée.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.Equals("poing") And CheckBox_filtre_groupe_poing.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If Arme.groupe.Equals("aucun") And CheckBox_filtre_groupe_aucun.Checked.Equals(True) Then
                        ajout = True
                    End If
                    If ajout.Equals(False) Then
                        'Si l'arme ne respecte pas le critère de groupe, on passe à la suivante
                        Continue For
                    End If

                    ' Example: a weapon of genre "distance", type "armes laser" and group "base",
                    ' with those three boxes ticked, reaches here and is listed under its
                    ' proper-cased name with its id as text.
                    entry_nom = StrConv(Arme.nom, VbStrConv.ProperCase)
                    entry_valeur = Arme.id.ToString
                    liste.Add(New liste_associative_clef_valeur(entry_nom, entry_valeur))
                Next

                ' "texte" and "id" are the members bound for display and value; the selection
                ' handler reads id from the selected item.
                ComboBox_choix_arme.DataSource = liste
                ComboBox_choix_arme.DisplayMember = "texte"
                ' ValueMember is left unset when no weapon passed the filters.
                If liste.Count > 0 Then
                    ComboBox_choix_arme.ValueMember = "id"
                End If
                ' Binding selects the first entry by default; clearing it leaves no weapon shown,
                ' and the resulting index change runs the selection handler.
                ComboBox_choix_arme.SelectedItem = Nothing

                ' The characteristics box stays disabled until a weapon is handled elsewhere; the
                ' title counts only the weapons that passed the filters.
                GroupBox_carac_arme.Enabled = False
                GroupBox_armes.Text = "Choix d'une arme (" & ComboBox_choix_arme.Items.Count & ")"
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists every armour of the chosen game without filtering, using the same clear, bind and
    ''' reset steps as the weapons.
    ''' </summary>
    Private Sub Initialisation_des_armures()
        If Not (liste_des_armures Is Nothing) Then
            Try
                ComboBox_choix_armure.DataSource = Nothing
                ComboBox_choix_armure.Items.Clear()

                Dim liste = New ArrayList
                Dim entry_nom As String = ""
                Dim entry_valeur As String = ""

                ' Chooses the armour list for the game code; "OW" and any other code leave
                ' liste_des_armures as it was.
                Select Case params.jeu
                    Case "DH"
                        liste_des_armures = My.Forms.W40KCG.liste_armures_darkheresy
                    Case "RT"
                        liste_des_armures = My.Forms.W40KCG.liste_armures_roguetrader
                    Case "DW"
                        liste_des_armures = My.Forms.W40KCG.liste_armures_deathwatch
                    Case "BC"
                        liste_des_armures = My.Forms.W40KCG.liste_armures_blackcrusade
                    Case "OW"

                End Select

                For Each Armure In liste_des_armures
                    ' As with weapons, armour types accumulate without clearing and without
                    ' repeats.
                    If Not ComboBox_type_armure.Items.Contains(StrConv(Armure.type, VbStrConv.ProperCase)) Then
                        ComboBox_type_armure.Items.Add(StrConv(Armure.type, VbStrConv.ProperCase))
                    End If

                    entry_nom = StrConv(Armure.nom, VbStrConv.ProperCase)
                    entry_valeur = Armure.id.ToString
                    liste.Add(New liste_associative_clef_valeur(entry_nom, entry_valeur))
                Next

                ComboBox_choix_armure.DataSource = liste
                ComboBox_choix_armure.DisplayMember = "texte"
                If liste.Count > 0 Then
                    ComboBox_choix_armure.ValueMember = "id"
                End If
                ComboBox_choix_armure.SelectedItem = Nothing

                GroupBox_carac_armure.Enabled = False
                GroupBox_armures.Text = "Choix d'une armure (" & ComboBox_choix_armure.Items.Count & ")"
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs for user picks and for the index changes caused by binding; the edit button is disabled
    ''' and Effacer_champs runs with choix_objet on every change, before any new weapon is shown.
    ''' </summary>
    Private Sub ComboBox_choix_arme_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_choix_arme.SelectedIndexChanged
        bouton_edit_arme.Enabled = False
        Effacer_champs(choix_objet)

        Try
            ' With no selection, as right after binding, only the clearing happens; otherwise the
            ' item's id, as text, goes to Affiche_arme, and any error there is shown as a message.
            If sender.selecteditem IsNot Nothing Then
                Affiche_arme(sender.Selecteditem.id.tostring)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
