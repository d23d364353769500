' Decides whether a character may spend experience on one offered improvement, returning True to
' allow it and False to refuse it. Verif_depensable runs shared gates first (promotion, rank cap,
' free experience), then a Select Case on amélioration.type, then, when params.jeu is "DH", the
' character's forbidden groups, names and types. The checks read catalogue lists held on the
' My.Forms.W40KCG form and use Verif_respect_condition and Récupère_élément_par_param for
' prerequisites and lookups by name. A call has side effects: the improvement's name may be
' rewritten, the Choix form's list is cleared, missing data raises a MsgBox, and one talent branch
' calls the function again. Option Compare Text makes =, Select Case, Replace and Split ignore
' case, while .Equals, .Contains and .StartsWith stay case-sensitive.
Option Compare Text
Option Explicit On
Imports System.Security.Cryptography
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Math
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Module fonctions_v3

    ''' <summary>
    ''' Both parameters are untyped, so every member access is late-bound and resolved at run time.
    ''' Depending on the type, nb_max_ou_rang acts as a cap, as the level being bought, or as -1.
    ''' </summary>
    Public Function Verif_depensable(amélioration, perso)

        ' Most branches only clear this flag; the psychic-power, xenos and sorcery branches also
        ' set it back to True explicitly.
        Dim valeur_retournée = True

        ' Outside BC the offer's promotion must not exceed the character's: an offer at promotion
        ' 3 is refused for a character at 2. This returns at once, so no later check or message
        ' runs.
        If Not params.jeu.Equals("BC") Then
            If Not amélioration.promotion <= perso.promotion Then
                valeur_retournée = False
                Return valeur_retournée
            End If
        End If

        ' The rank cap is reached: with rang 2 and a cap of 2 the offer is refused. A cap of -1
        ' skips that refusal, because any rank of zero or more satisfies rang >= -1, and the
        ' decision then depends on the type.
        If amélioration.rang >= amélioration.nb_max_ou_rang Then
            If Not amélioration.nb_max_ou_rang.Equals(-1) Then
                valeur_retournée = False
            Else

                If amélioration.type.Equals("amélioration de caractéristique") Then

                    ' The empty branch keeps BC infamy purchasable without a cap; every other
                    ' characteristic improvement with a -1 cap is refused.
                    If params.jeu.Equals("BC") And amélioration.nom.Equals("infamie") Then

                    Else

                        valeur_retournée = False

                    End If

                ElseIf amélioration.type.Equals("spécial") Then

                    ' A special improvement with a -1 cap is allowed only while its own condition
                    ' holds.
                    If Not Verif_respect_condition(amélioration.condition, perso) Then
                        valeur_retournée = False
                    End If


                End If

            End If
        End If

        ' Stops here so that the name rewrite and the per-type checks never run on an offer that
        ' is already refused.
        If valeur_retournée.Equals(False) Then Return False

        ' Free experience is xp_total minus xp_actuel: with 1000 and 700 there are 300 left, so an
        ' offer costing 400 is refused. On refusal the per-type checks are skipped, but the DH
        ' forbidden lists still run.
        If amélioration.cout > perso.xp_total - perso.xp_actuel Then
            valeur_retournée = False
        Else

            ' Writes the character's klan into the caller's object itself, so the rewritten name
            ' persists after the call returns.
            If amélioration.nom.contains("propre klan") Then
                amélioration.nom = Replace(amélioration.nom, "propre klan", perso.klan_ork)
            End If

            Select Case amélioration.type

                Case "amélioration de caractéristique"

                    ' Infamy has no step counter and skips the chain check below.
                    If Not amélioration.nom.Equals("infamie") Then
                        Dim dernière_val_caract
                        Select Case amélioration.nom
                            Case "capacité de combat"
                                dernière_val_caract = perso.amel_cc
                            Case "capacité de tir"
                                dernière_val_caract = perso.amel_ct
                            Case "force"
                                dernière_val_caract = perso.amel_f
                            Case "endurance"
                                dernière_val_caract = perso.amel_e
                            Case "agilité"
                                dernière_val_caract = perso.amel_ag
                            Case "intelligence"
                                dernière_val_caract = perso.amel_int
                            Case "perception"
                                dernière_val_caract = perso.amel_per
                            Case "force mentale"
                                dernière_val_caract = perso.amel_fm
                            Case "sociabilité"
                                dernière_val_caract = perso.amel_soc

                        End Select

                        ' Only the next step of a characteristic can be bought: with perso.amel_cc
                        ' at 2, a step of 3 passes, while steps 2 or 4 are refused.
                        If Not amélioration.nb_max_ou_rang.Equals(dernière_val_caract + 1) Then
                            valeur_retournée = False
                        End If
                    End If
                Case "amélioration élite"
                    If Not Verif_respect_condition(amélioration.condition, perso) Then valeur_retournée = False
                Case "compétence"
                    ' A skill offer whose own rank is above zero has already been bought.
                    If amélioration.rang > 0 Then
                        valeur_retournée = False
                    Else
                        If Not amélioration.nom.Contains("(au choix)") Then
                            ' A named skill must be exactly one level below the offer: a skill at
                            ' rank 1 allows an offer at level 2. A skill that cannot be found only
                            ' shows a message and leaves the offer allowed.
                            Dim compétence = Récupère_élément_par_param(perso.competences, amélioration.nom, "nom")
                            If compétence IsNot Nothing Then
                                If Not amélioration.nb_max_ou_rang.Equals(compétence.rang + 1) Then
                                    valeur_retournée = False
                                End If
                            Else
                                MsgBox("Impossible de trouver la compétence " & amélioration.nom & " depuis la vérification des éléments achetables")
                            End If
                        Else

                            ' For a free-choice skill, removing " (au choix)" leaves the base
                            ' name. Any owned skill whose name starts with it and whose rank is
                            ' one below the offered level makes the offer possible.
                            Dim nom_recherche As String = Replace(amélioration.nom, " (au choix)", "")

                            Dim nb_compétences_trouvées As Integer = 0

                            For Each comp In perso.competences
                                If comp.nom.StartsWith(nom_recherche) Then
                                    If comp.rang = amélioration.nb_max_ou_rang - 1 Then
                                        nb_compétences_trouvées = nb_compétences_trouvées + 1
                                    End If
                                End If
                            Next

                            If nb_compétences_trouvées.Equals(0) Then valeur_retournée = False

                        End If

                    End If
                Case "compétence de maître"
                    ' "maîtrise (Y)" becomes "Y)" after the Replace, then Mid drops the last
                    ' character to leave "Y", the name looked up in the DH master-skill list.
                    Dim compétence_recherchée As String = Replace(amélioration.nom, "maîtrise (", "")
                    compétence_recherchée = Mid(compétence_recherchée, 1, compétence_recherchée.Length - 1)
                    Dim compétence = CType(Récupère_élément_par_param(My.Forms.W40KCG.liste_maitrises_compétences_darkheresy, compétence_recherchée, "nom"), base_avec_effet_et_condition)
                    If compétence IsNot Nothing Then
                        ' Refused when the master skill's id is already stored on the character. A
                        ' master skill missing from the catalogue is also refused.
                        If perso.maîtrises_compétences.contains(compétence.id) Then
                            valeur_retournée = False
                        End If
                    Else
                        MsgBox("Impossible de trouver la compétence de maître " & amélioration.nom & " dans la vérification des dépenses")
                        valeur_retournée = False
                    End If
                Case "pouvoir"

                    ' A generic power offer is possible when at least one catalogue power is not
                    ' owned, is affordable and meets its condition.
                    Dim nb_pouvoirs_dispos = 0

                    Dim liste As Object = Nothing
                    Select Case params.jeu
                        Case "DH"
                            liste = My.Forms.W40KCG.liste_pouvoirs_darkheresy
                        Case "DW"
                            liste = My.Forms.W40KCG.liste_pouvoirs_deathwatch
                        Case Else
                            MsgBox("Jeu " & params.jeu & " manquant dans la vérification des pouvoirs dépensables")
                            ' An unsupported game returns immediately, without the forbidden-list
                            ' checks at the end.
                            Return False
                    End Select

                    For Each pouv In liste

                        If Not perso.pouvoirs.contains(pouv) Then

                            If pouv.cout <= perso.xp_total - perso.xp_actuel Then

                                If Verif_respect_condition(pouv.condition, perso) Then nb_pouvoirs_dispos = nb_pouvoirs_dispos + 1

                            End If

                        End If

                        ' One available power is enough, so the scan stops at the first one found.
                        If nb_pouvoirs_dispos > 0 Then
                            Exit For
                        End If
                    Next
                    If nb_pouvoirs_dispos <= 0 Then valeur_retournée = False
                Case "talent"
                    If amélioration.rang >= amélioration.nb_max_ou_rang And Not amélioration.nb_max_ou_rang.Equals(-1) Then
                        valeur_retournée = False
                    Else
                        ' Handles names such as "X (Y au choix)" or "X (au choix)". They are split
                        ' on " (" so that the prefix "X (" and the qualifier Y can match the
                        ' character's talent names; "talentueux" names are left to their own
                        ' branch.
                        If amélioration.nom.Contains("au choix)") And Not amélioration.nom.Contains("talentueux") Then
                            Dim split_nom = Split(amélioration.nom, " (")
                            Dim recherche_intro = split_nom(0) & " ("
                            Dim recherche_cible = Replace(split_nom(1), " au choix)", "")

                            ' Reputation and enemy offers are checked against the matching "pair"
                            ' and "rivalité" talents. A qualified offer narrows the prefix to
                            ' "pair (Y : " or "rivalité (Y : ".
                            If split_nom(0).Equals("bonne réputation") Then
                                If amélioration.nom.Contains("(au choix)") Then
                                    recherche_intro = "pair"
                                Else
                                    recherche_intro = "pair (" & recherche_cible & " : "
                                End If
                            ElseIf split_nom(0).Equals("ennemi") Then
                                If amélioration.nom.Contains("(au choix)") Then
                                    recherche_intro = "rivalité"
                                Else
                                    recherche_intro = "rivalité (" & recherche_cible & " : "
                                End If
                            End If

                            Dim nb_talents_dispos = 0

                            For Each talent In perso.talents
                                If talent.nom.StartsWith(recherche_intro) Then
                                    If Verif_respect_condition(talent.condition, perso) Then
                                        ' A talent that can be taken several times always counts
                                        ' as available.
                                        If talent.multiple = True Then
                                            nb_talents_dispos = nb_talents_dispos + 1
                                        Else
                                            If amélioration.nom.StartsWith("bonne réputation") Then
                                                ' A reputation needs a total sociability of at least
                                                ' 50, and the matching pair talent must already be
                                                ' owned (rank above zero) while the offer is still
                                                ' under its cap.
                                                If perso.total_soc >= 50 Then
                                                    If amélioration.rang < amélioration.nb_max_ou_rang And talent.rang > 0 Then
                                                        If amélioration.nom.Contains("(au choix)") Then
                                                            nb_talents_dispos = nb_talents_dispos + 1
                                                        Else
                                                            ' From "pair (Y : Z)" the part after " : " is "Z)",
                                                            ' closing parenthesis included. This rebuilds "bonne
                                                            ' réputation (Y : Z)", which counts only if the
                                                            ' character does not already have it.
                                                            Dim split_talent = Split(talent.nom, " : ")
                                                            Dim talent_recherche = Récupère_élément_par_param(perso.talents, split_nom(0) & " (" & recherche_cible & " : " & split_talent(1), "nom")
                                                            If talent_recherche Is Nothing Then
                                                                nb_talents_dispos = nb_talents_dispos + 1
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            ElseIf amélioration.nom.StartsWith("ennemi") Then
                                                If amélioration.rang < amélioration.nb_max_ou_rang And talent.rang > 0 Then
                                                    If amélioration.nom.Contains("(au choix)") Then
                                                        nb_talents_dispos = nb_talents_dispos + 1
                                                    Else
                                                        ' Same rebuild for enemies: "rivalité (Y : Z)"
                                                        ' yields "ennemi (Y : Z)", which counts only when it
                                                        ' is absent.
                                                        Dim split_talent = Split(talent.nom, " : ")
                                                        Dim talent_recherche = Récupère_élément_par_param(perso.talents, split_nom(0) & " (" & recherche_cible & " : " & split_talent(1), "nom")
                                                        If talent_recherche Is Nothing Then
                                                            nb_talents_dispos = nb_talents_dispos + 1
                                                        End If
                                                    End If
                                                End If
                                            Else
                                                ' Any other matching talent counts while its rank is
                                                ' below the offer's cap.
                                                If talent.rang < amélioration.nb_max_ou_rang Then nb_talents_dispos = nb_talents_dispos + 1
                                            End If
                                        End If
                                    End If
                                End If
                            Next

                            If nb_talents_dispos.Equals(0) Then valeur_retournée = False

                        ElseIf amélioration.nom.Contains("au choix--") Then
                            Dim nb_talents_dispos = 0

                            ' Names such as "X (au choix--A--B)" list options separated by "--".
                            ' The first piece, "X (au choix", becomes the prefix "X (" once "au
                            ' choix" is removed.
                            Dim split_amel = Split(amélioration.nom, "--")
                            Dim type_talent As String = Replace(split_amel(0), "au choix", "")

                            ' The Choix form's list is emptied on every pass through this branch,
                            ' including the nested calls made below.
                            My.Forms.Choix.liste_choix.Clear()

                            For i = 1 To split_amel.Count - 1
                                Dim récupération_valeur As String = type_talent & split_amel(i)
                                ' With a prefix ending in "(", the options before the last one get
                                ' ")" appended, while the last one already carries it: the result
                                ' is "X (A)" and "X (B)". With any other prefix, only the first
                                ' ")" is dropped from the last option.
                                If type_talent.EndsWith("(") Then
                                    If Not i.Equals(split_amel.Count - 1) Then récupération_valeur = récupération_valeur & ")"
                                Else
                                    If i.Equals(split_amel.Count - 1) Then
                                        If split_amel(i).EndsWith(")") Then
                                            split_amel(i) = Replace(split_amel(i), ")", "", 1, 1)
                                            récupération_valeur = type_talent & split_amel(i)
                                        End If
                                    End If
                                End If

                                ' Each option is checked as a stand-alone single-rank talent. When
                                ' the character owns it, its condition and rank are copied, and a
                                ' talent that can be taken several times gets rank 0 so the cap
                                ' never blocks it.
                                Dim amel = New Améliorations_personnage() With {.nom = récupération_valeur, .nb_max_ou_rang = 1, .type = "talent"}

                                Dim temp_talent As Talents_personnage = Récupère_élément_par_param(perso.talents, récupération_valeur, "nom")
                                If temp_talent IsNot Nothing Then
                                    amel.condition = temp_talent.condition
                                    amel.rang = temp_talent.rang
                                    If temp_talent.multiple.Equals(True) Then amel.rang = 0
                                End If
                                ' The recursive call applies every general and talent rule to the
                                ' option. One option passing is enough to allow the whole offer.
                                If Not Verif_depensable(amel, perso) Then Continue For
                                nb_talents_dispos = nb_talents_dispos + 1
                            Next

                            If nb_talents_dispos <= 0 Then valeur_retournée = False

                        ElseIf amélioration.nom.contains("au choix ") Then

                            ' Names such as "X (au choix T)" need at least one talent prefixed "X"
                            ' whose type is T. Names without "(au choix" only raise a message and
                            ' are checked the same way.
                            Dim nb_talent_max_dispos = 1
                            If amélioration.nom.Contains("(au choix") Then

                            Else
                                MsgBox("Cas manquant dans la vérification du nombre de talents au choix pour l'amélioration " & amélioration.nom)
                            End If

                            Dim split_nom = Split(amélioration.nom, "au choix ")
                            ' Only the first ")" is removed, so "T)" becomes the type T compared
                            ' with talent.type.
                            split_nom(1) = Replace(split_nom(1), ")", "", 1, 1)

                            Dim temp_split = Split(amélioration.nom, " (")
                            Dim nb_talents_dispos = 0

                            For Each talent As Talents_personnage In perso.talents
                                If Not talent.nom.StartsWith(temp_split(0)) Then Continue For
                                If Not talent.type.Equals(split_nom(1)) Then Continue For
                                ' A talent that is already owned and cannot be taken again does
                                ' not count.
                                If talent.rang > 0 And talent.multiple.Equals(False) Then Continue For
                                nb_talents_dispos = nb_talents_dispos + 1
                            Next

                            If nb_talents_dispos < nb_talent_max_dispos Then valeur_retournée = False

                        ElseIf amélioration.nom.StartsWith("talentueux") And Not amélioration.nom.Equals("talentueux (connaissances scholastiques)") Then
                            ' "talentueux (Y)" is reduced to the skill name Y. "talentueux
                            ' (connaissances scholastiques)" is left to the generic talent branch
                            ' instead.
                            Dim cible As String = Replace(amélioration.nom, "talentueux (", "")
                            cible = Mid(cible, 1, cible.Length - 1)
                            If amélioration.nom.Contains("(au choix)") Then
                                cible = Replace(amélioration.nom, " (au choix)", "")
                                Dim talentueux As Boolean = False
                                ' The free-choice version is possible while at least one skill is
                                ' not yet marked talentueux.
                                For Each comp In perso.competences
                                    If comp.talentueux = False Then
                                        talentueux = True
                                        Exit For
                                    End If
                                Next
                                If talentueux.Equals(False) Then valeur_retournée = False
                            Else
                                Dim recherche = Récupère_élément_par_param(perso.competences, cible, "nom")
                                If recherche IsNot Nothing Then
                                    ' A named skill that is already talentueux is refused. A
                                    ' missing skill only shows a message and leaves the offer
                                    ' allowed.
                                    If recherche.talentueux.Equals(True) Then valeur_retournée = False
                                Else
                                    MsgBox("Impossible de trouver la compétence " & cible & " depuis la vérification du paramètre talentueux des éléments achetables")
                                End If
                            End If
                        Else

                            ' Makers' marks need no check beyond the general gates.
                            If amélioration.nom.StartsWith("marque de fabrique") Then

                            ElseIf amélioration.nom.StartsWith("pouvoir psychique mineur (") Or amélioration.nom.StartsWith("pouvoir psychique (") Then
                                Select Case params.jeu
                                    Case "DH"
                                        ' In DH, the power named inside the parentheses may be
                                        ' bought only if the character does not already have it.
                                        ' Other games only show a message and keep the current
                                        ' result.
                                        Dim split_nom = Split(amélioration.nom, " (")
                                        Dim pouvoir_nom = Mid(split_nom(1), 1, split_nom(1).Length - 1)
                                        Dim pouvoir = CType(Récupère_élément_par_param(perso.pouvoirs, pouvoir_nom, "nom"), pouvoirs_darkheresy)
                                        If pouvoir Is Nothing Then
                                            valeur_retournée = True
                                        Else
                                            valeur_retournée = False
                                        End If
                                    Case Else
                                        MsgBox("Vérification de pouvoir spécifique manquant pour " & params.jeu)
                                End Select
                            ElseIf amélioration.nom.contains("(xenos à définir)") Then
                                valeur_retournée = True
                            ElseIf amélioration.nom.contains("pouvoir de sorcellerie") Then
                                Dim talent = Récupère_élément_par_param(perso.talents, amélioration.nom, "nom")
                                If talent IsNot Nothing Then
                                    If Not Verif_respect_condition(talent.condition, perso) Then
                                        valeur_retournée = False
                                    Else
                                        ' Sorcery needs at least one Rogue Trader technique that
                                        ' is not a free action or "-", meets its condition, and
                                        ' fits in free experience once 250 is added to its cost:
                                        ' with 600 free, a technique costing 300 passes (550). The
                                        ' first such technique ends the loop with True.
                                        For Each technique In My.Forms.W40KCG.liste_techniques_psy_roguetrader
                                            If technique.focalisation.Equals("action libre") Or technique.focalisation.Equals("action gratuite") Or technique.focalisation.Equals("-") Then
                                                valeur_retournée = False
                                            Else
                                                If Not Verif_respect_condition(technique.condition, perso) Then
                                                    valeur_retournée = False
                                                Else
                                                    If technique.cout + 250 <= perso.xp_total - perso.xp_actuel Then
                                                        valeur_retournée = True
                                                        Exit For
                                                    Else
                                                        valeur_retournée = False
                                                    End If
                                                End If
                                            End If
                                        Next

                                    End If
                                Else
                                    valeur_retournée = False
                                End If

                            Else
                                ' Default talent check: the talent must be in the character's list
                                ' and meet its condition. A talent that cannot be taken several
                                ' times is refused once its rank reaches the cap. A missing talent
                                ' only shows a message and leaves the offer allowed.
                                Dim talent = Récupère_élément_par_param(perso.talents, amélioration.nom, "nom")
                                If talent IsNot Nothing Then
                                    If Not Verif_respect_condition(talent.condition, perso) Then
                                        valeur_retournée = False
                                    Else
                                        If talent.multiple.Equals(False) And talent.rang >= amélioration.nb_max_ou_rang Then valeur_retournée = False
                                    End If
                                Else
                                    MsgBox("Impossible de trouver le talent " & amélioration.nom & " depuis la vérification des éléments achetables")

                                End If
                            End If
                        End If
                    End If
                Case "talent de foi"
                    If amélioration.nom.Equals("au choix") Then

                        ' A free-choice faith talent is limited to promotion plus one talents: at
                        ' promotion 2 the fourth one is refused. The scan still runs, but it can
                        ' only confirm the refusal.
                        If perso.talents_de_foi.count >= perso.promotion + 1 Then valeur_retournée = False

                        Dim talents_dispos = 0

                        ' At least one catalogue faith talent must be unowned and meet its
                        ' condition.
                        For Each talent_base As talents_de_foi_darkheresy In My.Forms.W40KCG.liste_talents_de_foi_darkheresy
                            Dim talent_perso As talents_de_foi_darkheresy = Récupère_élément_par_param(perso.talents_de_foi, talent_base.nom, "nom")
                            If talent_perso Is Nothing Then
                                If Not Verif_respect_condition(talent_base.condition, perso) Then Continue For
                                talents_dispos = talents_dispos + 1
                            End If
                        Next

                        If talents_dispos < 1 Then valeur_retournée = False

                    Else
                        ' A named faith talent must not be owned already. If it is absent from the
                        ' catalogue, no condition is checked and it stays allowed.
                        Dim talent_perso As talents_de_foi_darkheresy = Récupère_élément_par_param(perso.talents_de_foi, amélioration.nom, "nom")
                        If talent_perso IsNot Nothing Then
                            valeur_retournée = False
                        Else
                            Dim talent_base As talents_de_foi_darkheresy = Récupère_élément_par_param(My.Forms.W40KCG.liste_talents_de_foi_darkheresy, amélioration.nom, "nom")
                            If talent_base IsNot Nothing Then
                                If Not Verif_respect_condition(talent_base.condition, perso) Then valeur_retournée = False
                            End If
                        End If
                    End If
                Case "talent de virtuose"
                    ' Only DH has a virtuoso catalogue. Any other game leaves the list empty,
                    ' which leads to a message and a refusal.
                    Dim liste_talents As Object = Nothing
                    Select Case params.jeu
                        Case "DH"
                            liste_talents = My.Forms.W40KCG.liste_talents_virtuose_darkheresy
                    End Select
                    If liste_talents IsNot Nothing Then
                        Dim talent_recherche = Récupère_élément_par_param(liste_talents, amélioration.nom, "nom")
                        If talent_recherche IsNot Nothing Then
                            If Not Verif_respect_condition(talent_recherche.condition, perso) Then
                                valeur_retournée = False
                            Else
                                Dim talent_possessé = Récupère_élément_par_param(perso.talents_virtuose, amélioration.nom, "nom")
                                If talent_possessé IsNot Nothing Then
                                    valeur_retournée = False
                                End If
                            End If
                        Else
                            MsgBox(amélioration.nom & " manquant dans la liste des talents de virtuose")
                            valeur_retournée = False

                        End If
                    Else
                        MsgBox("Liste des talents de virtuose manquante dans la recherche de dépensabilité")
                        valeur_retournée = False
                    End If
                Case "trait"
                    ' Here -1 gets no exemption, so a trait offered with a cap of -1 is refused
                    ' whenever its rank is zero or more.
                    If amélioration.rang >= amélioration.nb_max_ou_rang Then valeur_retournée = False
                    Dim trait = Récupère_élément_par_param(perso.traits, amélioration.nom, "nom")
                    If trait IsNot Nothing Then
                        ' Supernatural traits other than speed may not skip a level: a trait at
                        ' rank 1 allows an offer at 2 but refuses one at 3.
                        If amélioration.nom.contains("surnaturelle") And Not amélioration.nom.contains("vitesse") Then
                            If trait.rang + 1 < amélioration.nb_max_ou_rang Then valeur_retournée = False
                        Else
                            If trait.multiple.Equals(False) And trait.rang >= amélioration.nb_max_ou_rang Then valeur_retournée = False
                        End If
                    Else
                        Dim nom As String = amélioration.nom
                        ' Names ending in a number, such as "X 2", are retried as "X" after the
                        ' trailing number is removed. If that also fails, only a message is shown
                        ' and the offer stays allowed.
                        Dim split_nom = Split(amélioration.nom, " ")
                        If IsNumeric(split_nom(split_nom.Count - 1)) Then
                            nom = Replace(nom, " " & split_nom(split_nom.Count - 1), "")
                            trait = Récupère_élément_par_param(perso.traits, nom, "nom")
                            If trait IsNot Nothing Then
                                If trait.multiple.Equals(False) And trait.rang >= amélioration.nb_max_ou_rang Then valeur_retournée = False
                            Else
                                MsgBox("Impossible de trouver le trait " & amélioration.nom & " depuis la vérification des éléments achetables")
                            End If
                        Else
                            MsgBox("Impossible de trouver le trait " & amélioration.nom & " depuis la vérification des éléments achetables")
                        End If
                    End If
                    ' A trait's own condition is checked on every path, whatever the lookup found.
                    If Not Verif_respect_condition(amélioration.condition, perso) Then valeur_retournée = False
                ' Special offers were already checked against their condition in the rank-cap
                ' step.
                Case "spécial"

                Case Else
                    ' An unknown type is refused after the message is shown.
                    MsgBox("Cas non trouvé : " & amélioration.type & " dans la vérification des dépenses")
                    valeur_retournée = False
            End Select

        End If


        ' In DH, the character's forbidden lists refuse any offer whose name starts with a
        ' forbidden group, equals a forbidden name, or has a forbidden type. They apply to every
        ' type, not only talents.
        If params.jeu.Equals("DH") Then
            For i As Integer = 0 To perso.groupes_talents_interdits.count - 1
                If amélioration.nom.StartsWith(perso.groupes_talents_interdits(i)) Then
                    valeur_retournée = False
                    Exit For
                End If
            Next
            For i As Integer = 0 To perso.talents_interdits.count - 1
                If amélioration.nom.Equals(perso.talents_interdits(i)) Then
                    valeur_retournée = False
                    Exit For
                End If
            Next
            For i As Integer = 0 To perso.types_talents_interdits.count - 1
                If amélioration.type.Equals(perso.types_talents_interdits(i)) Then
                    valeur_retournée = False
                    Exit For
                End If
            Next
        End If

        Return valeur_retournée

    End Function

End Module
