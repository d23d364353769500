' Computes a character's rank from experience thresholds, saves a character to XML and reads it
' back, evaluates dice expressions, builds objects from XML attributes, records undoable actions
' and looks up extensions. Sauvegarder_perso and Lire_perso are a pair: saving reflects over the
' character class chosen by params.jeu and writes each property as a lowercase element, and
' Remplir_propriété walks that same layout back into properties by name. Scalars go in a "valeur"
' attribute, lists become singular-named child elements, and dictionaries become "clef"/"valeur"
' pairs. The code reads shared state from params.jeu, W40KCG.liste_extensions_v3 and
' W40KCG.liste_seuils_xp_v3.
Option Compare Text

Imports System.Xml

Partial Module fonctions_v3

#Region " != OK   à revoir"
    ''' <summary>
    ''' permet d'identifier le rang que le personnage devrait avoir en fonction de son xp
    ''' </summary>
    ''' <param name="xp_actuel">valeur de l'XP actuelle du personnage</param>
    ''' <returns>un entier correspondant au rang</returns>
    ''' <remarks>revoir pour intégrer la notion d'artéfact et des espèces (bonus xp)</remarks>
    Public Function Rang_après_dépense(ByVal xp_actuel) As Integer
        ' Rank 1 is the default when the threshold list is empty or no minimum is reached. Each
        ' threshold met overwrites the result, so the last matching entry wins and the list order
        ' matters. With thresholds (rang 1, min 0), (rang 2, min 500), (rang 3, min 1000) and 700
        ' xp, the rank becomes 2 and stays 2.
        Rang_après_dépense = 1
        Try
            For Each xp_seuil In W40KCG.liste_seuils_xp_v3
                If xp_actuel >= xp_seuil.valeur_min Then _
                    Rang_après_dépense = xp_seuil.rang
            Next
        Catch ex As Exception
            ' The error is only shown to the user; the function still returns the rank reached
            ' before the failure.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region
#Region " != OK   à vérifier"

    ''' <summary>
    ''' sauvegarde un personnage dans un fichier XML
    ''' </summary>
    ''' <param name="perso">personnage à sauvegarder</param>
    ''' <remarks>presque pas testé</remarks>
    Public Sub Sauvegarder_perso(ByVal perso)
        Dim classe As String = ""
        Dim xmlfile As XmlDocument
        Dim perso_create As XmlElement
        Dim perso_effect As XmlNode
        Dim element_create As XmlElement
        Dim typeperso As Reflection.Assembly
        Dim instance_classe
        Dim t As Type
        Dim propinfo() As Reflection.PropertyInfo
        ' Maps the game code to the full class name that reflection uses to list the properties to
        ' save. "OW" has no class, so nothing is written and the sub returns at once.
        Select Case params.jeu
            Case "DH"
                classe = "W40KCG.personnage_darkheresy"
            Case "RT"
                classe = "W40KCG.Personnage_roguetrader"
            Case "DW"
                classe = "W40KCG.personnage_deathwatch"
            Case "BC"
                classe = "W40KCG.personnage_blackcrusade"
            Case "OW"
                MsgBox("classe de personnage manquante pour la sauvegarde dans " & params.jeu)
                Exit Sub
        End Select

        xmlfile = New XmlDocument()
        ' The root element is named after the lowercased game code, so "DH" gives
        ' <perso_dh></perso_dh>.
        xmlfile.LoadXml("<perso_" & StrConv(params.jeu, VbStrConv.Lowercase) & "></perso_" & StrConv(params.jeu, VbStrConv.Lowercase) & ">")

        'version
        perso_create = xmlfile.CreateElement("version")
        ' Records the running application's version in a "valeur" attribute on a "version"
        ' element.
        perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
        perso_effect.Value = My.Application.Info.Version.ToString
        perso_create.Attributes.SetNamedItem(perso_effect)
        xmlfile.DocumentElement.AppendChild(perso_create)

        'extnsionsactives
        perso_create = xmlfile.CreateElement("extensions")
        ' Only extensions that belong to the current game and are marked loaded are written, each
        ' as an "extension" element with id and nom attributes.
        For Each extension_en_cours In W40KCG.liste_extensions_v3
            If extension_en_cours.jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                If extension_en_cours.chargée.Equals(True) Then
                    element_create = xmlfile.CreateElement("extension")
                    perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "id", Nothing)
                    perso_effect.Value = extension_en_cours.id
                    element_create.Attributes.SetNamedItem(perso_effect)
                    perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "nom", Nothing)
                    perso_effect.Value = extension_en_cours.nom
                    element_create.Attributes.SetNamedItem(perso_effect)
                    perso_create.AppendChild(element_create)
                End If
            End If
        Next
        ' The "extensions" element is appended even when no extension qualified.
        xmlfile.DocumentElement.AppendChild(perso_create)

        typeperso = Reflection.Assembly.GetExecutingAssembly
        ' An empty instance of the game class only supplies the property list. The values are read
        ' from perso, so perso must expose properties with the same names.
        instance_classe = typeperso.CreateInstance(classe)
        t = instance_classe.GetType
        propinfo = t.GetProperties()
        For Each propriete In propinfo
            ' Element names are lowercased; Remplir_propriété finds the properties again by
            ' ignoring case.
            Dim nompropriete As String = StrConv(propriete.Name, VbStrConv.Lowercase)
            ' The lowercased CLR short type name selects the branch: "string", "int32", "double",
            ' "boolean", "list`1", or a dictionary name with its "`2" arity suffix.
            Dim typepropriete As String = StrConv(propriete.PropertyType.Name, VbStrConv.Lowercase)
            Dim valeurpropriete = propriete.GetValue(perso, Nothing)
            Dim save_element As Boolean = True
            ' Properties that are Nothing are skipped.
            If valeurpropriete Is Nothing Then Continue For
            perso_create = xmlfile.CreateElement(nompropriete)
            ' sauvegarde des items simples
            If typepropriete.Equals("string") Or typepropriete.Equals("int32") Or typepropriete.Equals("double") Or typepropriete.Equals("boolean") Then
                ' Only an empty string suppresses the element. A boxed number or boolean never
                ' equals "", so 0 and False are still written.
                If valeurpropriete.Equals("") Then
                    save_element = False
                Else
                    ' Assigning the value to the attribute converts it to its string form through
                    ' late binding.
                    perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                    perso_effect.Value = valeurpropriete
                    perso_create.Attributes.SetNamedItem(perso_effect)
                End If
            ElseIf typepropriete.Equals("list`1") Then
                ' suavegarde des items multiples
                If valeurpropriete.count.Equals(0) Then
                    save_element = False
                Else
                    ' Each list item becomes a child element named after the property minus a
                    ' trailing "s", so "talents" gives "talent" elements.
                    For i As Integer = 0 To valeurpropriete.count - 1

                        Dim nomsousproduit As String = nompropriete
                        If nompropriete.EndsWith("s") Then _
                            nomsousproduit = Mid(nompropriete, 1, nompropriete.Length - 1)
                        Dim element_de_liste_create As XmlElement = xmlfile.CreateElement(nomsousproduit)

                        Dim typesousproduit As Type = valeurpropriete(i).gettype
                        Dim sauve_sousproduit As Boolean = False
                        ' For an object item, each public property becomes an attribute. A
                        ' property that is itself a list becomes a sub-element with one child per
                        ' entry. A string item gets a single "valeur" attribute instead.
                        If Not StrConv(typesousproduit.Name, VbStrConv.Lowercase).Equals("string") Then

                            For Each proprieteouslist In typesousproduit.GetProperties
                                Dim nomproprieteouslist As String = StrConv(proprieteouslist.Name, VbStrConv.Lowercase)
                                Dim typeproprieteouslist As String = StrConv(proprieteouslist.PropertyType.Name, VbStrConv.Lowercase)
                                Dim valeurproprieteouslist = proprieteouslist.GetValue(valeurpropriete(i), Nothing)
                                If typeproprieteouslist.Equals("list`1") Then
                                    If valeurproprieteouslist.count > 0 Then
                                        Dim propliste_create As XmlElement = xmlfile.CreateElement(nomproprieteouslist)
                                        For j As Integer = 0 To valeurproprieteouslist.count - 1

                                            Dim nomsousproduitj As String = nomproprieteouslist
                                            If nomproprieteouslist.EndsWith("s") Then _
                                                nomsousproduitj = Mid(nomproprieteouslist, 1, nomproprieteouslist.Length - 1)
                                            Dim element_de_listej_create As XmlElement = xmlfile.CreateElement(nomsousproduitj)
                                            Dim typesousproduitj As Type = valeurproprieteouslist(j).gettype
                                            ' At this second level, every property of a nested
                                            ' object is written as an attribute whatever its type;
                                            ' no deeper nesting is produced.
                                            If Not StrConv(typesousproduitj.Name, VbStrConv.Lowercase).Equals("string") Then

                                                For Each proprieteoulistj In typesousproduitj.GetProperties
                                                    Dim nomproprieteoulistj As String = StrConv(proprieteoulistj.Name, VbStrConv.Lowercase)
                                                    Dim valeurproprieteoulistj = proprieteoulistj.GetValue(valeurproprieteouslist(j), Nothing)
                                                    perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, nomproprieteoulistj, Nothing)
                                                    perso_effect.Value = valeurproprieteoulistj
                                                    element_de_listej_create.Attributes.SetNamedItem(perso_effect)
                                                Next
                                            Else
                                                perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                                                perso_effect.Value = valeurproprieteouslist(j)
                                                element_de_listej_create.Attributes.SetNamedItem(perso_effect)
                                            End If
                                            propliste_create.AppendChild(element_de_listej_create)
                                        Next
                                        element_de_liste_create.AppendChild(propliste_create)
                                    End If
                                    ' Skips the attribute and filter step, so a list property
                                    ' never decides whether the item is kept.
                                    Continue For
                                Else
                                    perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, nomproprieteouslist, Nothing)
                                    perso_effect.Value = valeurproprieteouslist
                                    element_de_liste_create.Attributes.SetNamedItem(perso_effect)
                                    ' Items of competences, talents and traits are kept only when
                                    ' some property marks them as held: rang above 0, type "base",
                                    ' bonus_malus above 0 or talentueux True. An item with rang 0,
                                    ' bonus_malus 0, talentueux False and another type is dropped.
                                    ' Items of other lists are always kept.
                                    If nompropriete.Equals("competences") _
                                    Or nompropriete.Equals("talents") _
                                    Or nompropriete.Equals("traits") Then
                                        If nomproprieteouslist.Equals("rang") Then If valeurproprieteouslist > 0 Then sauve_sousproduit = True
                                        If nomproprieteouslist.Equals("type") Then If valeurproprieteouslist.Equals("base") Then sauve_sousproduit = True
                                        If nomproprieteouslist.Equals("bonus_malus") Then If valeurproprieteouslist > 0 Then sauve_sousproduit = True
                                        If nomproprieteouslist.Equals("talentueux") Then If valeurproprieteouslist.Equals(True) Then sauve_sousproduit = True
                                    Else
                                        sauve_sousproduit = True
                                    End If
                                End If

                            Next
                        Else
                            perso_effect = xmlfile.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                            perso_effect.Value = valeurpropriete(i)
                            element_de_liste_create.Attributes.SetNamedItem(perso_effect)
                            sauve_sousproduit = True
                        End If
                        ' A rejected item has been fully built but is never attached to the
                        ' document.
                        If sauve_sousproduit.Equals(True) Then _
                            perso_create.AppendChild(element_de_liste_create)
                    Next
                End If

            ElseIf typepropriete.Equals("sorteddictionary`2") _
                Or typepropriete.Equals("dictionary`2") Then
                ' Each key/value pair becomes a singular-named element with "clef" and "valeur"
                ' attributes. An empty dictionary writes no element.
                If CObj(valeurpropriete).count.Equals(0) Then
                    save_element = False
                Else
                    Dim nomsousproduit As String = nompropriete
                    ' notion de pluriel -> singulier
                    If nompropriete.EndsWith("s") Then _
                        nomsousproduit = Mid(nompropriete, 1, nompropriete.Length - 1)
                    For Each element_de_liste In valeurpropriete
                        Dim element_de_liste_create As XmlElement = xmlfile.CreateElement(nomsousproduit)
                        Dim perso_effect_clef As XmlNode = xmlfile.CreateNode(XmlNodeType.Attribute, "clef", Nothing)
                        Dim perso_effect_val As XmlNode = xmlfile.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                        perso_effect_clef.Value = element_de_liste.key
                        perso_effect_val.Value = element_de_liste.value
                        element_de_liste_create.Attributes.SetNamedItem(perso_effect_clef)
                        element_de_liste_create.Attributes.SetNamedItem(perso_effect_val)
                        perso_create.AppendChild(element_de_liste_create)

                    Next element_de_liste
                End If
            Else
                ' For an unhandled type, save_element stays True, so an empty element with the
                ' property's name is still appended after the message.
                MsgBox("Type non géré dans la sauvegarde du personnage : " & typepropriete)
            End If
            If save_element.Equals(True) Then _
                xmlfile.DocumentElement.AppendChild(perso_create)

        Next propriete

        ' The file name comes from the character's nom plus the lowercased game code, so "Alia" in
        ' DH gives "Alia.dh". An empty name becomes "sans nom". The path is relative to the
        ' working directory.
        Dim nom_perso As String = perso.nom
        If nom_perso.Equals("") Then nom_perso = "sans nom"
        Dim fichier_final As String = nom_perso & "." & StrConv(params.jeu, VbStrConv.Lowercase)
        If (IO.File.Exists("Data/persos/" & fichier_final)) Then
            ' Answering yes copies the existing file to ".bak", replacing any earlier backup, and
            ' the save then overwrites the original. Answering no appends the first free number:
            ' if Alia1.dh exists, the name becomes Alia2.dh.
            If CType(MessageBox.Show("Le fichier de personnage existe déjà." & vbCrLf _
                                & "Faut-il le remplacer ?", "Fichier existant", MessageBoxButtons.YesNo), MsgBoxResult).Equals(MsgBoxResult.Yes) Then
                IO.File.Copy("Data/persos/" & fichier_final, "Data/persos/" & fichier_final & ".bak", True)
            Else
                Dim n As Integer = 1
                fichier_final = nom_perso & CStr(n) & "." & StrConv(params.jeu, VbStrConv.Lowercase)
                Do Until (IO.File.Exists("Data/persos/" & fichier_final)) = False
                    n = n + 1
                    fichier_final = nom_perso & CStr(n) & "." & StrConv(params.jeu, VbStrConv.Lowercase)
                Loop
            End If
        End If
        ' Save overwrites any file already at the chosen path.
        xmlfile.Save("Data/persos/" & fichier_final)
        MsgBox(String.Format("Personnage sauvegardé sous {0}", fichier_final))
    End Sub

    ''' <summary>
    ''' lit un personnage sauvegardé par Sauvegarder_perso : l'inverse de la sauvegarde
    ''' </summary>
    ''' <param name="fichier">chemin du fichier (Data/persos/nom.jeu)</param>
    ''' <returns>un personnage de la classe du jeu en cours, avec les seules valeurs du fichier</returns>
    Public Function Lire_perso(ByVal fichier As String) As Object
        Dim classe As String = ""
        ' This mapping must match the one in Sauvegarder_perso, or a saved file would be read into
        ' another class.
        Select Case params.jeu
            Case "DH"
                classe = "W40KCG.personnage_darkheresy"
            Case "RT"
                classe = "W40KCG.Personnage_roguetrader"
            Case "DW"
                classe = "W40KCG.personnage_deathwatch"
            Case "BC"
                classe = "W40KCG.personnage_blackcrusade"
        End Select
        Dim perso As Object = Reflection.Assembly.GetExecutingAssembly.CreateInstance(classe)
        Dim xmlfile As New XmlDocument
        xmlfile.Load(fichier)
        ' Only element children are processed. The version and extensions elements are handed over
        ' too and are ignored unless the class has a writable property with that name.
        For Each noeud As XmlElement In xmlfile.DocumentElement.ChildNodes.OfType(Of XmlElement)()
            Remplir_propriété(perso, noeud)
        Next
        Return perso
    End Function

    ''' <summary>
    ''' donne à la propriété nommée par le noeud (sans tenir compte de la casse, la sauvegarde
    ''' l'écrit en minuscules) la valeur, la liste ou le dictionnaire que le noeud contient
    ''' </summary>
    Public Sub Remplir_propriété(ByVal objet As Object, ByVal noeud As XmlElement)
        ' The case-insensitive lookup matches the lowercase element names written by
        ' Sauvegarder_perso. Names that have no writable property are skipped silently.
        Dim prop As Reflection.PropertyInfo = objet.GetType.GetProperty(noeud.Name, Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If prop Is Nothing OrElse Not prop.CanWrite Then Exit Sub
        Dim type_prop As Type = prop.PropertyType
        ' A non-generic property is treated as a scalar: the "valeur" attribute is converted to
        ' the property's type with Convert.ChangeType.
        If Not type_prop.IsGenericType Then
            prop.SetValue(objet, Convert.ChangeType(noeud.GetAttribute("valeur"), type_prop), Nothing)
            Exit Sub
        End If
        ' A new collection of the property's exact type is filled and then replaces the current
        ' value; nothing is merged into the existing value.
        Dim valeur As Object = Activator.CreateInstance(type_prop)
        Dim types() As Type = type_prop.GetGenericArguments
        For Each élément As XmlElement In noeud.ChildNodes.OfType(Of XmlElement)()
            ' Two type arguments mean a dictionary, filled from "clef" and "valeur". A string list
            ' takes each "valeur" attribute. Any other list builds one object per element.
            If types.Count = 2 Then
                valeur.Add(Convert.ChangeType(élément.GetAttribute("clef"), types(0)), Convert.ChangeType(élément.GetAttribute("valeur"), types(1)))
            ElseIf types(0) Is GetType(String) Then
                valeur.Add(élément.GetAttribute("valeur"))
            Else
                ' Each attribute goes to the matching writable property of the item, ignoring
                ' case. Each child element is handled recursively, which restores the nested lists
                ' that the save writes as sub-elements.
                Dim item As Object = Activator.CreateInstance(types(0))
                For Each attribut As XmlAttribute In élément.Attributes
                    Dim prop_item As Reflection.PropertyInfo = types(0).GetProperty(attribut.Name, Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                    If prop_item IsNot Nothing AndAlso prop_item.CanWrite Then prop_item.SetValue(item, Convert.ChangeType(attribut.Value, prop_item.PropertyType), Nothing)
                Next
                For Each sous_liste As XmlElement In élément.ChildNodes.OfType(Of XmlElement)()
                    Remplir_propriété(item, sous_liste)
                Next
                valeur.Add(item)
            End If
        Next
        prop.SetValue(objet, valeur, Nothing)
    End Sub
#End Region
#Region " != OK   pas utile"

    ''' <summary>
    ''' Afficher un texte d'indication
    ''' </summary>
    ''' <param name="tooltip">le tooltip à utiliser (contrôle)</param>
    ''' <param name="quoi">le nom de ce qui doit être affiché dans le tooltip</param>
    ''' <param name="dans_quoi">la liste (si plusieurs éléments sont possibles) dans laquelle il faut aller chercher l'élément à afficher</param>
    ''' <param name="où">l'élément, contrôle par exemple, par rapport auquel le tooltip doit être affiché</param>
    Public Sub Affiche_tooltip(ByRef tooltip, ByVal quoi, ByVal dans_quoi, ByVal où)
        Dim Txt As String = ""
        ' Without a list, quoi itself is the text. The tooltip appears 100 and 30 pixels from the
        ' origin of où and stays for 2500 ms.
        If dans_quoi Is Nothing Then
            Txt = quoi
            tooltip.Show(Txt, où, 100, 30, 2500)
        Else
            ' The lookup passes quoi in lowercase together with the field name "nom".
            Dim un_objet = Récupère_élément_par_param(dans_quoi, StrConv(quoi, VbStrConv.Lowercase), "nom")
            If Not un_objet Is Nothing Then
                Try
                    Dim t As Type = un_objet.GetType
                    Dim propinfo() As Reflection.PropertyInfo = t.GetProperties
                    For Each prop As Reflection.PropertyInfo In propinfo
                        ' Each property becomes a "Name : value" paragraph, with underscores
                        ' turned into spaces and the name in proper case, so "bonus_xp" reads
                        ' "Bonus Xp".
                        Txt &= StrConv(Replace(prop.Name.ToString, "_", " "), VbStrConv.ProperCase) & " : " & majuscule(prop.GetValue(un_objet, Nothing), True) & vbCrLf & vbCrLf
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Txt = Rendre_texte_lisible(Txt)
                tooltip.Show(Txt, où, 100, 30, 2500)
            Else
                ' When the element is not found, only a message appears and no tooltip is shown.
                MsgBox("Impossible de trouver l'élément " & quoi & " dans l'affichage du texte d'indication du contrôle" & dans_quoi.ToString)
            End If
        End If
    End Sub

#End Region
#Region " != OK   contrainte"

    ''' <summary>
    ''' Evaluates an expression such as "2d10+3", "+5" or "-1d5+2". A leading sign is stripped
    ''' first, and a leading "-" negates the final total. Only the part after the first remaining
    ''' "+", or else "-", is used as a flat bonus. The part before "d" is the number of rolls and
    ''' the part after it is passed to aleat. Trace of "-1d5+2": the bonus gives 2, one roll r gives
    ''' 2+r, and the result is -(2+r). A plain "4" gives 4.
    ''' </summary>
    Public Function Détermine_score(ByVal score_à_déterminer As String, Optional ByVal raison As String = "") As Integer
        Dim retour As Integer = 0
        Dim diviseur As Boolean = False
        Dim dimension As String = score_à_déterminer

        If score_à_déterminer.StartsWith("+") Then
            dimension = Mid(score_à_déterminer, 2)
        ElseIf score_à_déterminer.StartsWith("-") Then
            dimension = Mid(score_à_déterminer, 2)
            diviseur = True
        End If
        If dimension.Contains("+") Then
            Dim bonus_possible() As String = Split(dimension, "+")
            ' The bonus is read as a Double and stored into an Integer total.
            retour += CDbl(bonus_possible(1))
            dimension = bonus_possible(0)
        ElseIf dimension.Contains("-") Then
            Dim bonus_possible() As String = Split(dimension, "-")
            retour -= CDbl(bonus_possible(1))
            dimension = bonus_possible(0)
        End If

        If dimension.Contains("d") Then
            Dim valeur_possible() As String = Split(dimension, "d")
            For i = 1 To CInt(valeur_possible(0))
                ' Each roll is labelled with the reason, the full expression and its index, such
                ' as "2/3" for the second of three dice.
                retour += aleat(valeur_possible(1), String.Format("nombre alétoire : {0} ({1}, {2}/{3})", raison, score_à_déterminer, i, valeur_possible(0)))
            Next
        Else
            retour += CInt(dimension)
        End If
        If diviseur.Equals(True) Then retour = -retour
        Return retour
    End Function


#Region " != utilitaires"
#End Region
#End Region
#Region " != OK   réparer"

    ''' <summary>
    ''' crée un objet de la classe indiquée et l'alimente avec les attributs du noeud
    ''' </summary>
    ''' <param name="element">le noeud qui doit être utilisé pour alimenter l'objet</param>
    ''' <param name="assembly"></param>
    ''' <param name="classname"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Fabrique_objet(ByVal element As Xml.XmlElement, ByVal assembly As Object, ByVal classname As Object)
        ' The class is instantiated late-bound on the given assembly object, and then each
        ' attribute is matched to a public property by exact, case-sensitive name. Attributes
        ' without a matching property are ignored.
        Dim o = assembly.CreateInstance(classname)
        Try
            Dim t As Type = o.GetType()
            'Cette fonction teste l'existence d'un attribut et l'affecte à l'objet le cas échéant
            For Each attribute As Xml.XmlAttribute In element.Attributes
                Dim prop As Reflection.PropertyInfo = t.GetProperty(attribute.Name.ToString)
                ' test s'il y a une propriété correspondant à cet attribut
                If Not prop Is Nothing Then
                    ' The attribute text is converted to the property's type. A conversion failure
                    ' stops the loop, the message is shown, and the object is returned with only
                    ' the earlier attributes set.
                    Dim valeur = Convert.ChangeType(attribute.Value, prop.PropertyType)
                    prop.SetValue(o, valeur, Nothing)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Fabrique_objet = o
    End Function

    ''' <summary>
    ''' ajoute une action annulable. Crée un compteur si l'action existe déjà, sous la forme (2) pour la 1ère et ainsi de suite.
    ''' </summary>
    ''' <param name="raison">la raison/description de l'action</param>
    ''' <param name="effet">la valeur/l'effet de l'action sur l'objet impacté. Format "objet_impacté|valeur_du_bonus"</param>    
    ''' <remarks></remarks>
    Public Sub Actions_annulables(ByVal raison As String, ByVal effet As String, ByRef liste_des_actions_annulables As Generic.Dictionary(Of String, String))
        ' détection de doublons
        If liste_des_actions_annulables.ContainsKey(raison) Then
            ' A duplicate reason gets a counter so every action keeps its own key. If "Bonus" and
            ' "Bonus (2)" exist, the new key is "Bonus (3)". The caller's dictionary is modified,
            ' but its raison string is not, because raison is passed by value.
            Dim debut_raison As String = raison
            Dim i As Integer = 2
            raison = raison & " (" & i & ")"
            Do While liste_des_actions_annulables.ContainsKey(raison)
                i = i + 1
                raison = debut_raison & " (" & i & ")"
            Loop
        End If
        liste_des_actions_annulables.Add(raison, effet)
    End Sub

#End Region
#Region " != OK   sub sur extension"

    ''' <summary>
    ''' retourne des infos sur une extension en fonction de l'identifiant ou du nom de cette extension
    ''' </summary>
    ''' <param name="info">identifiant ou nom de l'extension cherchée</param>
    ''' <param name="info_à_retourner">le nom ou l'identifiant (id ou nom, mais pas le même que l'info fournie) correspondant à l'extension cherchée</param>
    ''' <returns>retourne le nom ou l'identifiant (id ou nom, mais pas le même que l'info fournie) correspondant à l'extension cherchée</returns>
    ''' <remarks></remarks>
    Public Function Infos_extension(ByVal info As String, ByVal info_à_retourner As String) As String
        ' Stays Nothing when no extension of the current game matches, or when info_à_retourner is
        ' neither "id" nor "nom".
        Dim retour As String = Nothing
        ' Only the lookup value is lowercased. The stored nom and id are compared with Equals, so
        ' they must already be lowercase to match.
        info = StrConv(info, VbStrConv.Lowercase)
        For Each extension_en_cours In W40KCG.liste_extensions_v3
            If extension_en_cours.jeu.Equals(StrConv(params.jeu, VbStrConv.Lowercase)) Then
                Select Case info_à_retourner
                    ' Every matching extension overwrites the result, so the last match in the
                    ' list is returned.
                    Case "id"
                        If extension_en_cours.nom.Equals(info) Then _
                            retour = extension_en_cours.id
                    Case "nom"
                        If extension_en_cours.id.Equals(info) Then _
                            retour = extension_en_cours.nom
                End Select
            End If
        Next
        Return retour
    End Function

#End Region
End Module
