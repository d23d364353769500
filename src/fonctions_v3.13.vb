Option Compare Text

Partial Module fonctions_v3

#Region " != OK   moteur d'effets"

    ''' <summary>
    ''' Prépare un effet pour un personnage : chaque choix ("||", "(au choix)") est fait par le
    ''' joueur, chaque dé est lancé et chaque formule ("be*2+1d5") est calculée. Les talents,
    ''' traits, marques et mutations de navigator sont suivis de leur propre effet analysé. La
    ''' chaîne rendue est celle qu'Ajout_effet applique et qu'Ote_effet retire, sans rien à tirer
    ''' ni à choisir. Exemple : "car;blessure;be*2+1d5" avec un bonus d'endurance de 3 et un dé
    ''' de 4 donne "car;blessure;+10".
    ''' </summary>
    ''' <param name="effet">effet brut, entrées séparées par "/"</param>
    ''' <param name="perso">personnage concerné</param>
    Public Function Analyse_effet(ByVal effet As String, ByVal perso As Object) As String
        Dim retour As String = ""
        If effet Is Nothing Then Return retour

        For Each entrée As String In Split(effet, "/")
            Dim analysée As String = entrée

            If entrée.Equals("") Then
                Continue For
            ElseIf entrée.Contains("||") Then
                'le joueur choisit une des possibilités, "++" liant plusieurs effets dans une même possibilité
                Dim possibilités() As String = Split(entrée, "||")
                Choix.liste_choix.Clear()
                For Each possibilité In possibilités
                    Choix.liste_choix.Add(possibilité)
                Next
                Choix.texte_choix = "Choisir un effet"
                Choix.effet_choisi = ""
                Choix.ShowDialog()
                analysée = Analyse_effet(Replace(Choix.effet_choisi, "++", "/"), perso)
            ElseIf entrée.Contains("++") Then
                analysée = Analyse_effet(Replace(entrée, "++", "/"), perso)
            Else
                Dim détails() As String = Split(entrée, ";")
                Select Case détails(0)
                    Case "car", "cout", "argent"
                        'la valeur (dernier champ) est tirée ou calculée si ce n'est pas un nombre
                        Dim valeur As String = détails(détails.Count - 1)
                        If Not IsNumeric(valeur) Then
                            Dim score As Integer = Évalue_formule(valeur, perso, entrée)
                            détails(détails.Count - 1) = If(score < 0 Or détails(0).Equals("car") = False, CStr(score), "+" & score)
                            analysée = Join(détails, ";")
                        End If
                    Case "comp", "compétence", "talent", "trait"
                        If détails.Count > 1 AndAlso détails(1).Contains("(au choix)") Then
                            détails(1) = Choix_au_choix(Liste_du_perso(perso, détails(0)), détails(1))
                            analysée = Join(détails, ";")
                        ElseIf détails.Count > 1 AndAlso détails(1) Like "*(# au choix)" Then
                            'autant de choix que le nombre indiqué : "(2 au choix)" donne deux entrées
                            Dim modèle As String = Left(détails(1), InStrRev(détails(1), "(")) & "au choix)"
                            analysée = ""
                            For n As Integer = 1 To CInt(Mid(détails(1), InStrRev(détails(1), "(") + 1, 1))
                                détails(1) = Choix_au_choix(Liste_du_perso(perso, détails(0)), modèle)
                                analysée &= If(n > 1, "/", "") & Join(détails, ";")
                            Next
                        End If
                        'un talent ou un trait apporte aussi son propre effet
                        If (détails(0).Equals("talent") Or détails(0).Equals("trait")) And détails.Count > 1 Then
                            analysée &= Effet_propre(Liste_du_perso(perso, détails(0)), détails(1), "nom", perso)
                        End If
                    Case "id talent"
                        analysée &= Effet_propre(perso.talents, détails(1), "id", perso)
                    Case "marque"
                        analysée &= Effet_propre(W40KCG.liste_marques_blackcrusade, détails(1), "id", perso)
                    Case "mutation_navigator"
                        'mutation_navigator;nombre;liste : chaque mutation est tirée au d100 dans la table
                        If détails.Count > 2 AndAlso IsNumeric(détails(1)) Then
                            analysée = ""
                            For n As Integer = 1 To CInt(détails(1))
                                Dim tirage As Integer = aleat(100, "mutation de navigator " & n & "/" & détails(1))
                                For Each mutation In W40KCG.liste_mutations_navigators_roguetrader
                                    If mutation.seuil_min <= tirage And mutation.seuil_max >= tirage Then
                                        If Not analysée.Equals("") Then analysée &= "/"
                                        analysée &= "mutation_navigator;" & mutation.nom & ";" & mutation.seuil_min & ";" & mutation.seuil_max & Effet_propre(W40KCG.liste_mutations_navigators_roguetrader, mutation.nom, "nom", perso)
                                        Exit For
                                    End If
                                Next
                            Next
                        End If
                End Select
            End If

            If analysée.Equals("") Then Continue For
            If Not retour.Equals("") Then retour &= "/"
            retour &= analysée
        Next

        Return retour
    End Function

    ''' <summary>
    ''' Applique au personnage chaque entrée d'un effet déjà analysé.
    ''' </summary>
    Public Sub Ajout_effet(ByVal effet As String, ByVal perso As Object)
        Applique_effet(effet, perso, True)
    End Sub

    ''' <summary>
    ''' Retire du personnage chaque entrée d'un effet appliqué par Ajout_effet.
    ''' </summary>
    Public Sub Ote_effet(ByVal effet As String, ByVal perso As Object)
        Applique_effet(effet, perso, False)
    End Sub

    ''' <summary>
    ''' Fait le travail d'Ajout_effet (ajout à True) et d'Ote_effet (ajout à False), entrée par
    ''' entrée. Les nombres sont ajoutés ou retirés, les éléments de liste ajoutés ou enlevés. Un
    ''' rang de compétence est un niveau : "comp;x;2" met le rang à 2 et l'ôter le remet à 1.
    ''' </summary>
    Private Sub Applique_effet(ByVal effet As String, ByVal perso As Object, ByVal ajout As Boolean)
        If effet Is Nothing Then Exit Sub
        Dim sens As Integer = If(ajout, 1, -1)

        For Each entrée As String In Split(Replace(effet, "++", "/"), "/")
            Dim détails() As String = Split(entrée, ";")
            Dim valeur As String = ""
            If détails.Count > 1 Then valeur = détails(1)

            Select Case détails(0)
                Case "", "-", "rien", "texte"

                Case "car"
                    Dim carac As String = valeur
                    ' "car;bonus_non_mult;f;10" et "car;déplacement;add;+1" ont un champ de plus
                    If détails.Count > 3 Then
                        If valeur.Equals("bonus_non_mult") Then carac = "bonus_" & détails(2) & "_non_mult"
                        If détails(2).Equals("add") Then carac = "add_" & valeur
                    End If
                    Select Case carac
                        Case "cc", "ct", "f", "e", "ag", "int", "per", "fm", "soc" : carac = "modif_" & carac
                        Case "blessure" : carac = "blessures"
                        Case "destin" : carac = "points_destin"
                        Case "folie" : carac = "points_folie"
                        Case "corruption" : carac = "points_corruption"
                        Case "initiative" : carac = "bonus_initiative"
                        Case "infamie" : carac = "modif_infamie"
                    End Select
                    Modifie_nombre(perso, carac, sens * CInt(détails(détails.Count - 1)))
                    Recalcul_caracs(perso)

                Case "caractéristique", "amélioration de caractéristique"
                    ' amélioration achetée : "caractéristique;cc;1" ajoute un palier de +5 (amel_cc)
                    If W40KCG.reverse_dico_caractéristiques.ContainsKey(valeur) Then valeur = W40KCG.reverse_dico_caractéristiques(valeur)
                    Modifie_nombre(perso, "amel_" & valeur, sens * CInt(If(détails.Count > 2, détails(2), "1")))
                    Recalcul_caracs(perso)

                Case "cout"
                    perso.xp_actuel += sens * CInt(valeur)
                Case "argent"
                    perso.argent += sens * CInt(valeur)
                Case "taille"
                    perso.taille += sens * CInt(valeur)

                Case "comp", "compétence"
                    Dim compétence = Élément_du_perso(perso.competences, valeur, "nom", ajout)
                    If compétence Is Nothing Then Continue For
                    Dim niveau As String = "1"
                    If détails.Count > 2 Then niveau = détails(2)
                    If niveau.StartsWith("+") Or niveau.StartsWith("-") Then
                        compétence.bonus_malus += sens * CInt(niveau)
                    ElseIf IsNumeric(niveau) Then
                        compétence.rang = If(ajout, CInt(niveau), CInt(niveau) - 1)
                    ElseIf niveau.Equals("base & +1") Then
                        compétence.type = If(ajout, "base", "avancée")
                        compétence.rang += sens
                    Else
                        ' un type ("base") : l'ôter rend une compétence de base avancée
                        If ajout Then compétence.type = niveau Else If niveau.Equals("base") Then compétence.type = "avancée"
                    End If
                Case "spécialisation comp"
                    Dim compétence = Élément_du_perso(perso.competences, valeur, "id", ajout)
                    If compétence IsNot Nothing Then compétence.spécialisé = (CBool(détails(2)) = ajout)

                Case "talent", "trait", "id talent"
                    Dim liste = If(détails(0).Equals("trait"), perso.traits, perso.talents)
                    Dim élément = Élément_du_perso(liste, valeur, If(détails(0).Equals("id talent"), "id", "nom"), ajout)
                    Dim nombre As Integer = 1
                    If détails.Count > 2 AndAlso IsNumeric(détails(2)) Then nombre = CInt(détails(2))
                    If élément IsNot Nothing Then élément.rang += sens * nombre
                Case "id talent virtuose"
                    Modifie_liste(perso.talents_virtuose, Récupère_élément_par_param(W40KCG.liste_talents_virtuose_darkheresy, valeur, "id"), ajout)
                Case "talent de foi"
                    Modifie_liste(perso.talents_de_foi, Récupère_élément_par_param(W40KCG.liste_talents_de_foi_darkheresy, valeur, "id"), ajout)
                Case "compétence de maître" : Modifie_liste(perso.maîtrises_compétences, valeur, ajout)
                Case "pouvoir exalté"
                    Modifie_liste(perso.pouvoirs_exaltés, Récupère_élément_par_param(W40KCG.liste_pouvoirs_exaltés_darkheresy, valeur, "nom"), ajout)
                Case "pouvoir"
                    Dim liste_pouvoirs = Nothing
                    Select Case params.jeu
                        Case "DH" : liste_pouvoirs = W40KCG.liste_pouvoirs_darkheresy
                        Case "DW" : liste_pouvoirs = W40KCG.liste_pouvoirs_deathwatch
                        Case "BC" : liste_pouvoirs = W40KCG.liste_pouvoirs_blackcrusade
                        Case Else
                            MsgBox("Jeu manquant dans l'ajout de pouvoir par effet : " & params.jeu_long)
                            Continue For
                    End Select
                    Modifie_liste(perso.pouvoirs, Récupère_élément_par_param(liste_pouvoirs, valeur, "nom"), ajout)

                Case "note" : Modifie_liste(perso.notes, valeur, ajout)
                Case "équipement", "equipement" : Modifie_liste(perso.équipements, valeur, ajout)
                Case "discipline" : Modifie_liste(perso.disciplines, valeur, ajout)
                Case "capacité spéciale", "capacité_spéciale" : Modifie_liste(perso.capacité_spéciale, valeur, ajout)
                Case "traumatisme de guerre" : Modifie_liste(perso.traumatismes, valeur, ajout)
                Case "mutation_navigator" : Modifie_liste(perso.mutations_navigator, valeur, ajout)
                Case "mutation"
                    ' une liste en RT, un dictionnaire nom => effet en DH
                    If TypeOf perso.mutations Is IDictionary Then
                        If ajout Then perso.mutations(valeur) = "-" Else perso.mutations.Remove(valeur)
                    Else
                        Modifie_liste(perso.mutations, valeur, ajout)
                    End If
                Case "trouble"
                    If ajout Then perso.troubles(valeur) = détails(2) Else perso.troubles.Remove(valeur)

                Case "classe sociale" : perso.classe_sociale = If(ajout, valeur, "")
                Case "carrière_exaltée" : perso.carrière_exaltée = If(ajout, valeur, "")
                Case "id transition" : perso.transition = If(ajout, valeur, "")
                Case "plan de carrière"
                    If ajout Then perso.plan_de_carrière(CInt(valeur)) = détails(2) Else perso.plan_de_carrière.Remove(CInt(valeur))
                Case "marque"
                    ' l'effet entier de la marque est gardé pour pouvoir l'ôter, et "-" signale
                    ' qu'aucune marque n'est portée
                    Dim marque = Récupère_élément_par_param(W40KCG.liste_marques_blackcrusade, valeur, "id")
                    perso.effet_de_marque = If(ajout, effet, "-")
                    perso.allégeance_marque = If(ajout And marque IsNot Nothing, marque.nom, "-")
                Case "marque de fabrique"
                    ' "marque de fabrique;objet du livre;arme, armure ou équipement;coût maximal" : la
                    ' marque suit son arme ou son armure, ajoutée au personnage, par l'index de l'objet
                    ' (un équipement n'est que la marque). L'ôter retire la dernière marque de ce
                    ' modèle et son objet, même renommés dans l'onglet.
                    Dim livre As Object = W40KCG.liste_équipements_deathwatch, objets As Object = Nothing
                    If détails(2).Equals("arme") Then livre = W40KCG.liste_armes_deathwatch : objets = perso.armes
                    If détails(2).Equals("armure") Then livre = W40KCG.liste_armures_deathwatch : objets = perso.armures
                    Dim modèle = Récupère_élément_par_param(livre, valeur, "nom")
                    If ajout Then
                        Dim marque As New marque_de_fabrique_deathwatch With {.id = Nouvel_id("marque", perso.marques_de_fabrique), .id_modèle = modèle.id, .nom = valeur, .type_objet = détails(2), .cout_actuel = modèle.réquisition, .cout_max = CInt(détails(3))}
                        If objets IsNot Nothing Then
                            marque.index_objet = If(détails(2).Equals("arme"), Ajout_arme_v3(perso, valeur), Ajout_armure_v3(perso, valeur))
                            Dim objet = Récupère_élément_par_param(objets, marque.index_objet, "index")
                            objet.marque_de_fabrique = True
                            marque.qualité = objet.qualité
                        End If
                        perso.marques_de_fabrique.Add(marque)
                    Else
                        Dim marque = Enumerable.LastOrDefault(Of marque_de_fabrique_deathwatch)(perso.marques_de_fabrique, Function(m) m.id_modèle.Equals(modèle.id))
                        If marque IsNot Nothing And objets IsNot Nothing Then Modifie_liste(objets, Récupère_élément_par_param(objets, marque.index_objet, "index"), False)
                        Modifie_liste(perso.marques_de_fabrique, marque, False)
                    End If

                Case "arme"
                    If ajout Then
                        Dim qualité As String = "", accessoires As String = ""
                        If détails.Count > 2 Then qualité = détails(2)
                        If détails.Count > 3 Then accessoires = détails(3)
                        Ajout_arme_v3(perso, valeur, qualité, accessoires)
                    Else
                        Modifie_liste(perso.armes, Dernier_par_nom(perso.armes, valeur), False)
                    End If
                Case "armure"
                    If valeur.Equals("naturelle") Then
                        Modifie_nombre(perso, "armure_naturelle_" & détails(2), sens * CInt(détails(3)))
                    ElseIf ajout Then
                        Ajout_armure_v3(perso, valeur, If(détails.Count > 2, détails(2), "moyenne"))
                    Else
                        Modifie_liste(perso.armures, Dernier_par_nom(perso.armures, valeur), False)
                    End If
                Case "laquais"
                    'un nouveau laquais de la puissance donnée ; l'ôter retire le dernier de cette puissance
                    If ajout Then
                        perso.laquais.Add(New laquais_blackcrusade With {.id = Nouvel_id("laquais", perso.laquais), .puissance = valeur})
                    Else
                        Modifie_liste(perso.laquais, Enumerable.LastOrDefault(Of laquais_blackcrusade)(perso.laquais, Function(l) l.puissance.Equals(valeur)), False)
                    End If
                Case "cyber"
                    If ajout Then
                        Ajout_cyber(perso, valeur, If(détails.Count > 2, détails(2), ""))
                    Else
                        ' la cybernétique emporte l'effet qu'Ajout_cyber lui a appliqué
                        Dim cyber = Dernier_par_nom(perso.cybernétiques, valeur)
                        If cyber IsNot Nothing Then
                            Ote_effet(cyber.effet, perso)
                            perso.cybernétiques.Remove(cyber)
                        End If
                    End If

                Case Else
                    MsgBox("Application d'effet, cas manquant : " & entrée)
            End Select
        Next
    End Sub

#End Region
#Region " != utilitaires du moteur d'effets"

    ''' <summary>
    ''' Calcule une formule de caractéristiques et de dés : termes signés séparés par "+" ou "-",
    ''' facteurs séparés par "*". Un facteur est un nombre, un dé ("1d5", lancé par
    ''' Détermine_score), un bonus ("be", "bag" ...) ou une caractéristique ("e", "ag" ...).
    ''' </summary>
    Private Function Évalue_formule(ByVal formule As String, ByVal perso As Object, ByVal raison As String) As Integer
        Dim total As Integer = 0
        For Each terme As String In Split(Replace(Replace(formule, "-", "|-"), "+", "|+"), "|")
            If terme.Equals("") Then Continue For
            Dim signe As Integer = If(terme.StartsWith("-"), -1, 1)
            If terme.StartsWith("-") Or terme.StartsWith("+") Then terme = Mid(terme, 2)
            Dim produit As Integer = 1
            For Each facteur As String In Split(terme, "*")
                If IsNumeric(facteur) Then
                    produit *= CInt(facteur)
                ElseIf facteur.Contains("d") AndAlso IsNumeric(Split(facteur, "d")(0)) Then
                    produit *= Détermine_score(facteur, raison)
                ElseIf facteur.StartsWith("b") AndAlso W40KCG.dico_caractéristiques_testables.ContainsKey(Mid(facteur, 2)) Then
                    ' même calcul de bonus que les feuilles : dizaines hors bonus non multiplié, multipliées
                    Dim c As String = Mid(facteur, 2)
                    Dim non_mult As Integer = CallByName(perso, "bonus_" & c & "_non_mult", CallType.Get)
                    produit *= Math.Floor((CallByName(perso, "total_" & c, CallType.Get) - non_mult) / 10) * CallByName(perso, "multipl_" & c, CallType.Get) + non_mult \ 10
                Else
                    produit *= CallByName(perso, "total_" & facteur, CallType.Get)
                End If
            Next
            total += signe * produit
        Next
        Return total
    End Function

    ''' <summary>
    ''' Rend "/effet analysé" de l'élément trouvé, ou "" si l'élément n'a pas d'effet ("-").
    ''' </summary>
    Private Function Effet_propre(ByVal liste As Object, ByVal recherché As String, ByVal param As String, ByVal perso As Object) As String
        Dim élément = Récupère_élément_par_param(liste, recherché, param)
        If élément Is Nothing OrElse élément.effet Is Nothing OrElse élément.effet.Equals("-") Then Return ""
        Dim effet As String = Analyse_effet(élément.effet, perso)
        If effet.Equals("") Then Return ""
        Return "/" & effet
    End Function

    ''' <summary>
    ''' Remplace "nom (au choix)" par un des éléments du personnage dont le nom commence par
    ''' "nom" : seul, il est pris sans demander ; sinon le joueur choisit.
    ''' </summary>
    Private Function Choix_au_choix(ByVal liste As Object, ByVal nom As String) As String
        Dim début As String = Replace(nom, " (au choix)", "")
        Dim possibles As New List(Of String)
        For Each élément In liste
            If élément.nom.StartsWith(début) And Not élément.nom.Contains("(au choix)") Then possibles.Add(élément.nom)
        Next
        If possibles.Count.Equals(0) Then Return nom
        If possibles.Count.Equals(1) Then Return possibles(0)
        Choix.liste_choix.Clear()
        For Each possible In possibles
            Choix.liste_choix.Add("texte;" & possible)
        Next
        Choix.texte_choix = "Choisir : " & nom
        Choix.effet_choisi = ""
        Choix.ShowDialog()
        Return Split(Choix.effet_choisi, ";")(1)
    End Function

    Private Function Liste_du_perso(ByVal perso As Object, ByVal genre As String) As Object
        Select Case genre
            Case "talent" : Return perso.talents
            Case "trait" : Return perso.traits
            Case Else : Return perso.competences
        End Select
    End Function

    ''' <summary>
    ''' Cherche l'élément du personnage. À l'ajout, un nom absent de la liste (une spécialité par
    ''' exemple) y est créé avec le type des éléments de la liste.
    ''' </summary>
    Private Function Élément_du_perso(ByVal liste As Object, ByVal recherché As String, ByVal param As String, ByVal ajout As Boolean) As Object
        Dim élément = Récupère_élément_par_param(liste, recherché, param)
        If élément Is Nothing And ajout And param.Equals("nom") Then
            élément = Activator.CreateInstance(liste.GetType.GetGenericArguments(0))
            élément.nom = recherché
            liste.Add(élément)
        ElseIf élément Is Nothing Then
            MsgBox("Impossible de trouver " & recherché & " dans l'application d'effet")
        End If
        Return élément
    End Function

    Private Function Dernier_par_nom(ByVal liste As Object, ByVal nom As String) As Object
        Dim trouvé = Nothing
        For Each élément In liste
            If élément.nom.Equals(StrConv(nom, VbStrConv.Lowercase)) Then trouvé = élément
        Next
        Return trouvé
    End Function

    Private Sub Modifie_liste(ByVal liste As Object, ByVal élément As Object, ByVal ajout As Boolean)
        If élément Is Nothing Then Exit Sub
        If ajout Then liste.Add(élément) Else liste.Remove(élément)
    End Sub

    ''' <summary>
    ''' Ajoute une valeur à une propriété entière du personnage, nommée comme dans sa classe.
    ''' </summary>
    Private Sub Modifie_nombre(ByVal perso As Object, ByVal propriété As String, ByVal valeur As Integer)
        CallByName(perso, propriété, CallType.Let, CallByName(perso, propriété, CallType.Get) + valeur)
    End Sub

#End Region
#Region " != OK   grille des armes des fiches"

    ''' <summary>
    ''' Bouton cliqué dans la grille des armes d'une fiche : ajout ou retrait d'un accessoire ou
    ''' d'un attribut (choisi par Choix, rangé en minuscules et séparé par "/"), ou suppression
    ''' de l'arme de la liste armes. Rend True quand l'arme ou la liste a changé.
    ''' </summary>
    Public Function Bouton_grille_armes(ByVal colonne As String, ByVal arme As Object, ByVal armes As Object) As Boolean
        Choix.liste_choix.Clear()
        Select Case colonne
            Case "ajout_accessoire_arme"
                For Each accessoire In W40KCG.liste_accessoires_armes_v3
                    If Not arme.accessoires.Contains(accessoire.nom) Then Choix.liste_choix.Add("accessoire;" & accessoire.nom)
                Next
            Case "ajout_attribut_arme"
                For Each attribut In W40KCG.liste_attributs_armes_v3
                    If Not arme.attributs.Contains(attribut.nom) Then Choix.liste_choix.Add("attribut;" & attribut.nom)
                Next
            Case "suppr_accessoire_arme", "suppr_attribut_arme"
                For Each élément In Split(If(colonne.Contains("accessoire"), arme.accessoires, arme.attributs), "/")
                    If Not élément.Equals("") Then Choix.liste_choix.Add("texte;" & élément)
                Next
            Case "supprimer_arme"
                armes.Remove(arme)
                Return True
            Case Else
                Return False
        End Select
        If Choix.liste_choix.Count.Equals(0) Then Return False
        Choix.texte_choix = "Faire un choix pour l'arme " & arme.nom
        Choix.effet_choisi = "annuler"
        Choix.ShowDialog()
        If Choix.effet_choisi.Equals("annuler") Then Return False
        Dim choisi As String = StrConv(Split(Choix.effet_choisi, ";")(1), VbStrConv.Lowercase)
        Select Case colonne
            Case "ajout_accessoire_arme" : arme.accessoires = If(arme.accessoires.Equals(""), choisi, arme.accessoires & "/" & choisi)
            Case "ajout_attribut_arme" : arme.attributs = If(arme.attributs.Equals(""), choisi, arme.attributs & "/" & choisi)
            Case "suppr_accessoire_arme" : arme.accessoires = Join(Split(arme.accessoires, "/").Where(Function(a) Not a.Equals(choisi)).ToArray, "/")
            Case "suppr_attribut_arme" : arme.attributs = Join(Split(arme.attributs, "/").Where(Function(a) Not a.Equals(choisi)).ToArray, "/")
        End Select
        Return True
    End Function

    ' nom du type de dégâts choisi dans un éditeur d'armes, pour son infobulle
    Public Function Nom_type_dégâts(ByVal code As Object) As String
        Select Case code
            Case "E" : Return "Energétique"
            Case "I" : Return "Impact"
            Case "P" : Return "Perforant"
            Case "X" : Return "Explosif"
            Case "*" : Return "Spécial"
            Case Else : Return "Aucun"
        End Select
    End Function

#End Region

End Module
