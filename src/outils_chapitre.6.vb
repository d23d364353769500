' Event handlers of the chapter-tools form, each filling in one aspect of nouveau_chapitre through
' the shared Choix dialog. Every handler clears Choix.liste_choix and loads it with
' semicolon-separated entries: "seuil;low;high;label[;value]" for table rows, or "texte;name[;id]"
' for catalogue picks. It then sets texte_choix with a number from aleat as a suggested roll,
' shows the dialog modally, and splits the lowercased Choix.effet_choisi on ";" to read the chosen
' entry back. Results go either into liste_infos under a fixed French key or into a property of
' nouveau_chapitre, and each handler ends with réaffiche_détails_chapitre so the display shows the
' change. Option Compare Text makes VB's own string operators case-insensitive, but the .Equals
' calls below stay case-sensitive, so results are lowercased before they are compared.
Option Compare Text

Partial Public Class outils_chapitre
    Inherits System.Windows.Forms.Form

    Private Sub bouton_organisation_codex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_organisation_codex.Click
        ' Upper bounds of the codex and divergent bands on the 1 to 10 table; ultramarines widen
        ' the codex band from 01–05 to 01–07.
        Dim Codex, Divergent As String
        Codex = "05"
        Divergent = "08"
        If nouveau_chapitre.progeniteur.Equals("ultramarines") Then
            Codex = "07"
            Divergent = "09"
        End If

        ' Choix is shared by every handler, so its list must be emptied before new entries are
        ' added, or rows from an earlier dialog would remain.
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;" & Codex & ";chapitre codex")
        ' & binds more loosely than +, so CInt(Codex) + 1 is computed first and the "0" is then
        ' prefixed as text. With the default bounds the rows read 01–05, 06–08 and 09–10; for
        ' ultramarines the second row is 08–09 and the third lower bound is written "010".
        Choix.liste_choix.Add("seuil;0" & CInt(Codex) + 1 & ";" & Divergent & ";chapitre divergent")
        Choix.liste_choix.Add("seuil;0" & CInt(Divergent) + 1 & ";10;organisation unique")
        Choix.texte_choix = "Déterminez l'organisation du chapitre par rapport au codex (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
            & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        ' effet_choisi is read in the same layout as the entries, so index 3 is the label, for
        ' example "chapitre divergent".
        Dim sauve() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim nom = "organisation du chapitre"
        ' Add-or-replace keeps a single entry per key, so clicking the button again overwrites the
        ' earlier result instead of adding a second one.
        If Not liste_infos.ContainsKey(nom) Then
            liste_infos.Add(nom, sauve(3))
        Else
            liste_infos(nom) = sauve(3)
        End If

        ' Special equipment is asked for only when the chapter is not codex. Switching back to
        ' codex removes any stored "équipement du chapitre" entry.
        If Not sauve(3).Equals("chapitre codex") Then
            'équipement spécial
            Choix.liste_choix.Clear()
            ' These rows carry a fifth field, a description, and it is that description at index
            ' 4, not the short label, that is saved below.
            Choix.liste_choix.Add("seuil;01;10;arme traditionnelle;une arme est traditionnelle au chapitre")
            Choix.liste_choix.Add("seuil;11;20;talisman totémique;un objet ou un symbole tatoué fait office de porte-bonheur du chapitre")
            Choix.liste_choix.Add("seuil;21;30;réacteur dorsal modifié;le chapitre utilise des réacteurs dorsaux dont l'aspect a été modifié")
            Choix.liste_choix.Add("seuil;31;40;bête apprivoisée;le chapitre s'enorgueillit de dresser des annimaux de chasse")
            Choix.liste_choix.Add("seuil;41;50;armement rare;le chapitre dispose d'un arsenal d'armes rares")
            Choix.liste_choix.Add("seuil;51;60;équipement béni;le chapitre fait bénir son équipement par son chapelain avant la bataille")
            Choix.liste_choix.Add("seuil;61;70;monture spéciale;le chapitre utilise de gros animaux pour en faire des moyens de locomotion")
            Choix.liste_choix.Add("seuil;71;80;véhicule spécial;le chapitre part à la bataille en utilisant un véhicule autre que le thino traditionnel")
            Choix.liste_choix.Add("seuil;81;90;style de combat favori;le chapitre possède une façon bien à lui de tuer les ennemis")
            Choix.liste_choix.Add("seuil;91;100;armement modifié;le chapitre utilise des armes qui lui sont spécifiques")
            Choix.texte_choix = "Déterminez l'équipement spécial du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
                & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
            Choix.ShowDialog()
            ' Separate array from sauve because sauve(3) is still used above to decide this
            ' branch.
            Dim sauve2() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            'enregistrement de l'équipement spécial
            nom = "équipement du chapitre"
            If Not liste_infos.ContainsKey(nom) Then
                liste_infos.Add(nom, sauve2(4))
            Else
                liste_infos(nom) = sauve2(4)
            End If
        Else
            liste_infos.Remove("équipement du chapitre")
        End If
        ' Runs on both branches, so the display also drops the equipment line when codex is
        ' chosen.
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_doctrine_combat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_doctrine_combat.Click
        Choix.liste_choix.Clear()
        ' One-number bands: each value from 1 to 10 maps to exactly one doctrine.
        Choix.liste_choix.Add("seuil;01;01;combat rapproché")
        Choix.liste_choix.Add("seuil;02;02;combat à distance")
        Choix.liste_choix.Add("seuil;03;03;assaut blindé")
        Choix.liste_choix.Add("seuil;04;04;discrétion")
        Choix.liste_choix.Add("seuil;05;05;attaque éclair")
        Choix.liste_choix.Add("seuil;06;06;module d'atterissage")
        Choix.liste_choix.Add("seuil;07;07;assaut par thunderhawk")
        Choix.liste_choix.Add("seuil;08;08;siège")
        Choix.liste_choix.Add("seuil;09;09;choc et crainte")
        Choix.liste_choix.Add("seuil;10;10;terreur")
        Choix.texte_choix = "Si le chapitre ne suit pas une doctrine de combat codex, déterminez-la (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
            & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        Dim mots_cles() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim nom = "doctrine de combat"
        ' The label at index 3 is stored under "doctrine de combat", replacing any earlier
        ' doctrine.
        If Not liste_infos.ContainsKey(nom) Then
            liste_infos.Add(nom, mots_cles(3))
        Else
            liste_infos(nom) = mots_cles(3)
        End If
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_choix_mode_solo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_choix_mode_solo.Click
        Choix.liste_choix.Clear()
        ' The fifth field decides the path: "mode existant" is a marker that leads to a pick from
        ' the catalogue, while "mode solo 1" to "mode solo 4" are stored as they are.
        Choix.liste_choix.Add("seuil;01;30;choix d'un mode solo d'un chapitre existant;mode existant")
        Choix.liste_choix.Add("seuil;31;45;le chapitre est compétent dans certains domaines;mode solo 1")
        Choix.liste_choix.Add("seuil;46;60;le chapitre possède une caractéristique au dessus du lot;mode solo 2")
        Choix.liste_choix.Add("seuil;61;85;le chapitre possède une grande réactivité;mode solo 3")
        Choix.liste_choix.Add("seuil;86;100;le chapitre ressent les perturbations du warp;mode solo 4")
        Choix.texte_choix = "Déterminez le mode solo du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
            & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim sauve() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        ' sauve(4) is the fifth field of the chosen row, not its label.
        If Not sauve(4).Equals("mode existant") Then
            nouveau_chapitre.mode_solo = sauve(4)
        Else
            Choix.liste_choix.Clear()
            For Each mode As base_avec_effet_et_condition In W40KCG.liste_modes_solo_deathwatch
                ' Catalogue modes whose name begins with "mode solo" are left out, so only named
                ' modes are offered; entries are "texte;name", so index 1 read back is the name.
                If Not mode.nom.StartsWith("mode solo") Then
                    Choix.liste_choix.Add("texte;" & mode.nom)
                End If
            Next
            Choix.texte_choix = "Choisir un mode solo pour le chapitre"
            Choix.ShowDialog()
            Dim sauve2() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            ' The name is stored lowercased, because effet_choisi is lowercased before the split.
            nouveau_chapitre.mode_solo = sauve2(1)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub


    Private Sub bouton_choix_mode_escouade_assaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_choix_mode_escouade_assaut.Click
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;30;mode d'escouade assaut existant;mode existant")
        ' The fifth fields here are mode identifiers. Both branches therefore store an id: this
        ' table value, or mode.id taken from the catalogue.
        Choix.liste_choix.Add("seuil;31;45;briseur de siège;02-mode_escouade03")
        Choix.liste_choix.Add("seuil;46;60;finesse tactique;02-mode_escouade04")
        Choix.liste_choix.Add("seuil;61;85;tempête infernale;02-mode_escouade05")
        Choix.liste_choix.Add("seuil;86;100;serment de vengeance;02-mode_escouade06")
        Choix.texte_choix = "Déterminez le mode escouade de type assaut du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
    & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim sauve() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        If Not sauve(4).Equals("mode existant") Then
            nouveau_chapitre.mode_escouade_assaut = sauve(4)
        Else
            Choix.liste_choix.Clear()
            For Each mode As modes_escouade_deathwatch In W40KCG.liste_modes_escouade_deathwatch
                ' Only assault-type modes are offered; entries are "texte;name;id", so index 2
                ' read back below is the lowercased id.
                If mode.type.Equals("assaut") Then
                    Choix.liste_choix.Add("texte;" & mode.nom & ";" & mode.id)
                End If
            Next
            Choix.texte_choix = "Choisir un mode d'escouade assaut pour le chapitre"
            Choix.ShowDialog()
            Dim sauve2() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_chapitre.mode_escouade_assaut = sauve2(2)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    ''' <summary>
    ''' Same flow as the assault handler, but for défense-type modes, with table ids ending 07 to
    ''' 10.
    ''' </summary>
    Private Sub bouton_choix_mode_escouade_defense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_choix_mode_escouade_defense.Click
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("seuil;01;30;mode d'escouade défense existant;mode existant")
        Choix.liste_choix.Add("seuil;31;45;courage sous le feu ennemi;02-mode_escouade07")
        Choix.liste_choix.Add("seuil;46;60;seule la mort...;02-mode_escouade08")
        Choix.liste_choix.Add("seuil;61;85;avance rapide;02-mode_escouade09")
        Choix.liste_choix.Add("seuil;86;100;le savoir c'est le pouvoir;02-mode_escouade10")
        Choix.texte_choix = "Déterminez le mode escouade de type défense du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
    & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim sauve() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        If Not sauve(4).Equals("mode existant") Then
            nouveau_chapitre.mode_escouade_defense = sauve(4)
        Else
            Choix.liste_choix.Clear()
            For Each mode As modes_escouade_deathwatch In W40KCG.liste_modes_escouade_deathwatch
                ' The match is case-sensitive and must include the accent, since String.Equals
                ' ignores Option Compare Text.
                If mode.type.Equals("défense") Then
                    Choix.liste_choix.Add("texte;" & mode.nom & ";" & mode.id)
                End If
            Next
            Choix.texte_choix = "Choisir un mode d'escouade défense pour le chapitre"
            Choix.ShowDialog()
            Dim sauve2() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
            nouveau_chapitre.mode_escouade_defense = sauve2(2)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_restriction_spécialité_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_restriction_spécialité.Click
        ' Cleared first so the "/" joining below starts from empty and a new run replaces the
        ' previous restriction.
        nouveau_chapitre.spécialité_interdite = ""
        Dim liste_choix As New List(Of String)

        ' The "aucune" row has the band 00–00, outside the 01–100 bands of the other rows.
        liste_choix.Add("seuil;00;00;aucune")
        liste_choix.Add("seuil;01;20;apothicaire")
        liste_choix.Add("seuil;21;40;marine d'assaut")
        liste_choix.Add("seuil;41;60;marine devastator")
        liste_choix.Add("seuil;61;80;techmarine")
        liste_choix.Add("seuil;81;97;archiviste")
        liste_choix.Add("seuil;98;100;choisissez 2 fois")

        Dim spé_fournies As New List(Of String)
        ' The loop nominally runs once, but "choisissez 2 fois" sets n to -1. Next then takes it
        ' to 0 and then 1, so two more passes follow. Trace: pick double (n=-1), pick apothicaire
        ' (n=0), pick techmarine (n=1), then exit at n=2.
        For n = 1 To 1
            Choix.liste_choix.Clear()
            For Each spécialité In liste_choix
                ' Entries whose lowercased text equals an earlier effet_choisi are skipped, so a
                ' specialty cannot be picked twice. "choisissez 2 fois" itself is excluded after
                ' its first use.
                If Not spé_fournies.Contains(StrConv(spécialité, VbStrConv.Lowercase)) Then
                    Choix.liste_choix.Add(StrConv(spécialité, VbStrConv.Lowercase))
                End If
            Next
            Choix.texte_choix = "choisir la spécialisation qui sera interdite pour le chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
                & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
            Choix.ShowDialog()
            ' The whole entry is kept, not just the label, so the Contains check above can match
            ' it exactly.
            spé_fournies.Add(StrConv(Choix.effet_choisi, VbStrConv.Lowercase))

            Dim tabl() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            If tabl(3).Equals("aucune") Then
                ' Choosing none empties the collected list, so spécialité_interdite stays empty;
                ' this can only happen on the first pass.
                spé_fournies.Clear()
            ElseIf tabl(3).Equals("choisissez 2 fois") Then
                n -= 2
                ' After a double pick, "aucune" is no longer offered, so the extra passes must
                ' name real specialties.
                liste_choix.Remove("seuil;00;00;aucune")
            End If
        Next

        ' Joins the collected labels with "/", skipping the double-pick marker, e.g.
        ' "apothicaire/techmarine".
        For Each spé In spé_fournies
            Dim tableau() As String = Split(StrConv(spé, VbStrConv.Lowercase), ";")
            If Not tableau(3).Equals("choisissez 2 fois") Then
                If Not nouveau_chapitre.spécialité_interdite.Equals("") Then
                    nouveau_chapitre.spécialité_interdite &= "/"
                End If
                nouveau_chapitre.spécialité_interdite &= tableau(3)
            End If
        Next


        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_implants_non_fonctionnels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_implants_non_fonctionnels.Click

        Dim liste_choix As New List(Of String)

        ' Eleven implants in bands of nine numbers each; 99–100 is the reroll-twice row.
        liste_choix.Add("seuil;01;08;nodule cataleptique")
        liste_choix.Add("seuil;09;17;preomnor")
        liste_choix.Add("seuil;18;26;omophagea")
        liste_choix.Add("seuil;27;35;occuloglobe")
        liste_choix.Add("seuil;36;44;oreille de lyman")
        liste_choix.Add("seuil;45;53;membrane cataleptique")
        liste_choix.Add("seuil;54;62;rein oolithique")
        liste_choix.Add("seuil;63;71;neuroglotte")
        liste_choix.Add("seuil;72;80;mucranoïde")
        liste_choix.Add("seuil;81;89;glande de betcher")
        liste_choix.Add("seuil;90;98;organe mélanochromatique")
        liste_choix.Add("seuil;99;100;relancez 2 fois")

        Dim implants_fournies As New List(Of String)
        ' Same counter trick as the specialty handler: "relancez 2 fois" sets n to -1 so two more
        ' passes run, and once chosen that row is filtered out of later passes. There is no "none"
        ' row, so at least one implant is always collected.
        For n = 1 To 1
            Choix.liste_choix.Clear()
            For Each implant In liste_choix
                ' Already-chosen implants are left out by comparing whole lowercased entries, so
                ' each implant appears at most once.
                If Not implants_fournies.Contains(StrConv(implant, VbStrConv.Lowercase)) Then
                    Choix.liste_choix.Add(StrConv(implant, VbStrConv.Lowercase))
                End If
            Next
            Choix.texte_choix = "choisir l'implant qui sera non fonctionnel (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
                & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
            Choix.ShowDialog()
            implants_fournies.Add(StrConv(Choix.effet_choisi, VbStrConv.Lowercase))

            Dim tabl() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

            ' Only the reroll row changes the pass count; every other choice simply ends the loop.
            If tabl(3).Equals("relancez 2 fois") Then
                n -= 2
            End If
        Next

        nouveau_chapitre.implant_non_fonctionnel = ""
        For Each implant In implants_fournies
            Dim tableau() As String = Split(StrConv(implant, VbStrConv.Lowercase), ";")
            If Not tableau(3).Equals("relancez 2 fois") Then
                ' implant_non_fonctionnel is cleared beforehand, so new picks replace the
                ' value it held before.
                If Not nouveau_chapitre.implant_non_fonctionnel.Equals("") Then
                    nouveau_chapitre.implant_non_fonctionnel &= "/"
                End If
                ' Labels are joined with "/", e.g. "nodule cataleptique/rein oolithique".
                nouveau_chapitre.implant_non_fonctionnel &= tableau(3)
            End If
        Next

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_modifier_malediction_primarque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_modifier_malediction_primarque.Click

        Choix.liste_choix.Clear()

        ' Lists every primarch curse in the catalogue with no roll; entries are "texte;name;id".
        For Each malédiction As malédiction_primarque_deathwatch In W40KCG.liste_malédictions_primarque_deathwatch
            Choix.liste_choix.Add("texte;" & malédiction.nom & ";" & malédiction.id)
        Next
        Choix.texte_choix = "Choisir une malédiction du primarque"
        Choix.ShowDialog()
        Dim mots() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")
        ' The id at index 2 is stored, not the display name.
        nouveau_chapitre.malédiction_primarque = mots(2)
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_croyances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_croyances.Click
        Choix.liste_choix.Clear()
        ' Uneven bands: primarch worship covers 01–40 and the Emperor 41–65, while the rarer
        ' beliefs share the rest in 5- or 10-point bands.
        Choix.liste_choix.Add("seuil;01;40;adoration du primarque")
        Choix.liste_choix.Add("seuil;41;65;l'empereur par dessus tout")
        Choix.liste_choix.Add("seuil;66;75;honneur aux ancêtres")
        Choix.liste_choix.Add("seuil;76;80;culte de la mort")
        Choix.liste_choix.Add("seuil;81;85;créature totémique")
        Choix.liste_choix.Add("seuil;86;90;pureté de l'homme")
        Choix.liste_choix.Add("seuil;91;95;d'acier et de chair")
        Choix.liste_choix.Add("seuil;96;100;croyances ésotériques")
        Choix.texte_choix = "Déterminez les croyances du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
            & "le programme a déterminé aléatoirement le nombre " & aleat(100, "")
        Choix.ShowDialog()
        Dim mots_cles() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim nom = "croyances du chapitre"
        ' The label is stored under "croyances du chapitre", replacing any earlier value.
        If Not liste_infos.ContainsKey(nom) Then
            liste_infos.Add(nom, mots_cles(3))
        Else
            liste_infos(nom) = mots_cles(3)
        End If

        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub

    Private Sub bouton_statut_actuel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_statut_actuel.Click
        Choix.liste_choix.Clear()
        ' Uneven bands on the 1 to 10 scale: 1 is en danger, 2–4 sous-effectif, 5–9 normal and 10
        ' surnombre.
        Choix.liste_choix.Add("seuil;01;01;en danger")
        Choix.liste_choix.Add("seuil;02;04;sous-effectif")
        Choix.liste_choix.Add("seuil;05;09;normal")
        Choix.liste_choix.Add("seuil;10;10;surnombre")
        Choix.texte_choix = "Déterminez le statut actuel du chapitre (les seuils pour une détermination aléatoire sont entre paranthèses)." & vbNewLine _
            & "le programme a déterminé aléatoirement le nombre " & aleat(10, "")
        Choix.ShowDialog()
        Dim mots_cles() As String = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")

        Dim nom = "statut du chapitre"
        ' The label at index 3 is stored under "statut du chapitre", replacing any earlier status.
        If Not liste_infos.ContainsKey(nom) Then
            liste_infos.Add(nom, mots_cles(3))
        Else
            liste_infos(nom) = mots_cles(3)
        End If
        réaffiche_détails_chapitre(nouveau_chapitre)
    End Sub
End Class
