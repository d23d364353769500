' Builds the list of data field names for one game and one category, as a Dictionary whose keys
' are the names and whose values are all Nothing. The game comes from params.jeu and the category
' from the argument. Each pair of game and category fills the dictionary with its own run of Add
' calls. Option Compare Text makes the Select Case string tests ignore case, so "dh" or "Armes"
' reach the same branches as "DH" or "armes". It does not change how the Dictionary compares its
' own keys.
Option Compare Text

Module ordre_des_donnees

    ''' <summary>
    ''' Renvoie un dictionnaire dont la clé est le nom d'une donnée et la valeur est null 
    ''' (car les valeurs ne nous intéressent pas ici, n'en déplaise à l'enchanteur Merlin)
    ''' </summary>
    Public Function ordre_donnees_xml(ByVal type_ordre)

        ' Starts empty. Each Add throws if a name is added twice, so a name may appear only once
        ' per branch.
        Dim l_liste_ordre As New Dictionary(Of String, Object)

        ' A game other than "DH" or "BC" yields Nothing rather than an empty dictionary, through
        ' the outer Case Else.
        Select Case params.jeu
            Case "DH"
                ' This inner Select has no Case Else. An unknown category under "DH" therefore
                ' returns the empty dictionary created above, not Nothing.
                Select Case type_ordre
                    ' These are the weapon fields for DH. Here bonus_bf comes after poids, whereas
                    ' the BC weapon list places it right after type_dégâts.
                    Case "armes"
                        l_liste_ordre.Add("id", Nothing)
                        l_liste_ordre.Add("nom", Nothing)
                        l_liste_ordre.Add("genre", Nothing)
                        l_liste_ordre.Add("type", Nothing)
                        l_liste_ordre.Add("groupe", Nothing)
                        l_liste_ordre.Add("portée", Nothing)
                        l_liste_ordre.Add("modes", Nothing)
                        l_liste_ordre.Add("dégâts", Nothing)
                        l_liste_ordre.Add("type_dégâts", Nothing)
                        l_liste_ordre.Add("pénétration", Nothing)
                        l_liste_ordre.Add("autonomie", Nothing)
                        l_liste_ordre.Add("rechargement", Nothing)
                        l_liste_ordre.Add("attributs", Nothing)
                        l_liste_ordre.Add("accessoires", Nothing)
                        l_liste_ordre.Add("poids", Nothing)
                        l_liste_ordre.Add("bonus_bf", Nothing)
                        l_liste_ordre.Add("prix", Nothing)
                        l_liste_ordre.Add("qualité", Nothing)
                        l_liste_ordre.Add("disponibilité", Nothing)
                        l_liste_ordre.Add("description", Nothing)
                    Case "armures"
                        l_liste_ordre.Add("id", Nothing)
                        l_liste_ordre.Add("nom", Nothing)
                        l_liste_ordre.Add("type", Nothing)
                        l_liste_ordre.Add("pa_tête", Nothing)
                        l_liste_ordre.Add("pa_bras", Nothing)
                        l_liste_ordre.Add("pa_corps", Nothing)
                        l_liste_ordre.Add("pa_jambes", Nothing)
                        l_liste_ordre.Add("effet", Nothing)
                        l_liste_ordre.Add("poids", Nothing)
                        l_liste_ordre.Add("prix", Nothing)
                        l_liste_ordre.Add("qualité", Nothing)
                        l_liste_ordre.Add("disponibilité", Nothing)
                        l_liste_ordre.Add("description", Nothing)
                End Select
            ' BC covers the same two categories as DH, but the field sets and positions differ.
            ' For example, neither BC list has a prix key.
            Case "BC"
                Select Case type_ordre
                    Case "armes"
                        l_liste_ordre.Add("id", Nothing)
                        l_liste_ordre.Add("nom", Nothing)
                        l_liste_ordre.Add("genre", Nothing)
                        l_liste_ordre.Add("type", Nothing)
                        l_liste_ordre.Add("groupe", Nothing)
                        l_liste_ordre.Add("portée", Nothing)
                        l_liste_ordre.Add("modes", Nothing)
                        l_liste_ordre.Add("dégâts", Nothing)
                        l_liste_ordre.Add("type_dégâts", Nothing)
                        l_liste_ordre.Add("bonus_bf", Nothing)
                        l_liste_ordre.Add("pénétration", Nothing)
                        l_liste_ordre.Add("autonomie", Nothing)
                        l_liste_ordre.Add("rechargement", Nothing)
                        l_liste_ordre.Add("attributs", Nothing)
                        l_liste_ordre.Add("accessoires", Nothing)
                        l_liste_ordre.Add("défaut", Nothing)
                        l_liste_ordre.Add("poids", Nothing)
                        l_liste_ordre.Add("qualité", Nothing)
                        ' The démon fields appear only in this BC weapon list.
                        l_liste_ordre.Add("arme_démon", Nothing)
                        l_liste_ordre.Add("fm_démon", Nothing)
                        l_liste_ordre.Add("alignement_démon", Nothing)
                        l_liste_ordre.Add("force_liaison_démon", Nothing)
                        l_liste_ordre.Add("liste_id_attribut_démon", Nothing)
                        l_liste_ordre.Add("disponibilité", Nothing)
                        l_liste_ordre.Add("description", Nothing)
                    ' Unlike the DH armour list, type comes after the four pa_ fields here. Three
                    ' id_ lists are also added before poids.
                    Case "armures"
                        l_liste_ordre.Add("id", Nothing)
                        l_liste_ordre.Add("nom", Nothing)
                        l_liste_ordre.Add("pa_tête", Nothing)
                        l_liste_ordre.Add("pa_bras", Nothing)
                        l_liste_ordre.Add("pa_corps", Nothing)
                        l_liste_ordre.Add("pa_jambes", Nothing)
                        l_liste_ordre.Add("type", Nothing)
                        l_liste_ordre.Add("effet", Nothing)
                        l_liste_ordre.Add("id_améliorations", Nothing)
                        l_liste_ordre.Add("id_systèmes_aux", Nothing)
                        l_liste_ordre.Add("id_personnalisations", Nothing)
                        l_liste_ordre.Add("poids", Nothing)
                        l_liste_ordre.Add("qualité", Nothing)
                        l_liste_ordre.Add("disponibilité", Nothing)
                        l_liste_ordre.Add("description", Nothing)
                    ' Under BC, any other category, such as "véhicules", returns Nothing. The same
                    ' value under "DH" returns an empty dictionary.
                    Case Else
                        l_liste_ordre = Nothing
                End Select
            Case Else
                l_liste_ordre = Nothing
        End Select


        ' The caller can receive a filled dictionary, an empty one, or Nothing, and must handle
        ' all three.
        Return l_liste_ordre
    End Function

End Module
