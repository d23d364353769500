' Saves the armour described by the form into the current game's personal XML file, then resets
' the armour editor. The save handler copies each control into the shared nouvelle_armure object
' and encodes effects (and, for DW, conditions) as slash-separated text. It then writes every
' public property except four as an attribute of an "armure" element. In create mode the element
' gets a new id and is appended. In edit mode it replaces the node with the same id, and the
' object in liste_des_armures is swapped. The cancel handler clears the form and resets
' nouvelle_armure and mode_edit_armure, and the save handler ends by triggering it; Option Compare
' Text makes the game-code Select Case tests case-insensitive.
Option Compare Text
Imports System.IO.File
Imports System.IO.Directory
Imports System.Xml
Imports System.Xml.XPath
Imports System.Reflection

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    ' ARMURES

    #Region "sauvegarde_armures"
    ' Sauvegarde d'une armure dans le fichier perso du jeu
    Private Sub Bouton_sauver_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_sauver_armure.Click
        ' Any exception raised before the Save call leaves the XML file untouched and is reported
        ' by the Catch block at the end.
        Try
            nouvelle_armure.nom = TextBox_nom_armure.Text
            ' A type is required; leaving here keeps the name already copied into nouvelle_armure
            ' and leaves the form in its current state.
            If ComboBox_type_armure.SelectedItem IsNot Nothing Then
                nouvelle_armure.type = ComboBox_type_armure.SelectedItem
            Else
                MsgBox("Le choix d'un type est obligatoire !")
                Exit Sub
            End If

            ' A non-numeric entry, such as "abc" or an empty box, is replaced by 0 in the text box
            ' itself, so the form shows the value that gets stored.
            If IsNumeric(TextBox_pa_tete.Text) = False Then
                TextBox_pa_tete.Text = 0
            End If
            nouvelle_armure.pa_tête = TextBox_pa_tete.Text

            If IsNumeric(TextBox_pa_bras.Text) = False Then
                TextBox_pa_bras.Text = 0
            End If
            nouvelle_armure.pa_bras = TextBox_pa_bras.Text

            If IsNumeric(TextBox_pa_corps.Text) = False Then
                TextBox_pa_corps.Text = 0
            End If
            nouvelle_armure.pa_corps = TextBox_pa_corps.Text

            If IsNumeric(TextBox_pa_jambes.Text) = False Then
                TextBox_pa_jambes.Text = 0
            End If
            nouvelle_armure.pa_jambes = TextBox_pa_jambes.Text

            nouvelle_armure.poids = TextBox_poids_armure.Text
            nouvelle_armure.description = TextBox_description_armure.Text
            If ComboBox_qualité_armure.SelectedItem Is Nothing Then
                ComboBox_qualité_armure.SelectedItem = "Moyenne"
            End If
            nouvelle_armure.qualité = ComboBox_qualité_armure.SelectedItem
            ' Only the fields used by the current game are read; DH takes its price through Val,
            ' which reads a leading number, so "12 po" gives 12 and "abc" gives 0.
            Select Case params.jeu
                Case "DH"
                    nouvelle_armure.disponibilité = ComboBox_disponibilité_armure.Text
                    nouvelle_armure.prix = Val(TextBox_prix_armure.Text)
                Case "RT"
                    nouvelle_armure.disponibilité = ComboBox_disponibilité_armure.Text
                Case "DW"
                    If IsNumeric(TextBox_nb_historiques_armure.Text) = False Then
                        TextBox_nb_historiques_armure.Text = 0
                    End If
                    nouvelle_armure.nb_historiques = TextBox_nb_historiques_armure.Text

                    If IsNumeric(TextBox_requisition_armure.Text) = False Then
                        TextBox_requisition_armure.Text = 0
                    End If
                    nouvelle_armure.réquisition = TextBox_requisition_armure.Text

                    ' Conditions are joined with "/". The old value is cleared first, so an
                    ' empty list stores "-", the value of an armour without conditions.
                    nouvelle_armure.condition = "-"
                    ' The first item overwrites the "-" placeholder and each later item is
                    ' preceded by "/", so two conditions give "a/b".
                    For i = 0 To (ListBox_condition_armure.Items.Count - 1)
                        If i.Equals(0) Then nouvelle_armure.condition = ""
                        If i > 0 Then nouvelle_armure.condition &= "/"

                        ' Each replacement changes only the first match. For example, "Rang : 3 ou
                        ' Arme" becomes "rang : 3 ou arme", then "rang : 3||arme", then
                        ' "rang;3||arme".
                        Dim condition = StrConv(ListBox_condition_armure.Items(i), VbStrConv.Lowercase)
                        ' REMPLACE " OU " PAR "||"
                        condition = Strings.Replace(condition, " ou ", "||", , , 1)
                        ' REMPLACE " ET " PAR "++"
                        condition = Strings.Replace(condition, " et ", "++", , , 1)

                        nouvelle_armure.condition &= Strings.Replace(condition, " : ", ";", , , 1)
                    Next
                Case "BC"
                    nouvelle_armure.disponibilité = ComboBox_disponibilité_armure.Text
            End Select
            '' Incorpore l'objet effet dans l'armure
            nouvelle_armure.effet = "-"
            ' Effects use the same joining as conditions: an empty list leaves "-", otherwise the
            ' items are joined with "/".
            For i = 0 To (ListBox_effet_armure.Items.Count - 1)
                If i.Equals(0) Then nouvelle_armure.effet = ""
                If i > 0 Then nouvelle_armure.effet &= "/"

                Dim effet = StrConv(ListBox_effet_armure.Items(i), VbStrConv.Lowercase)
                ' TRAITEMENT DES CARACTERISTIQUES NON-MULTPLIABLES
                If effet.Contains("caractéristique non multipliable") Then
                    effet = Strings.Replace(effet, "caractéristique non multipliable", "car;bonus_non_mult", , , 1)

                    ' The first occurrence of each display name (the dictionary value) is replaced
                    ' by its lowercased key, so the stored effect uses keys rather than the text
                    ' shown to the user.
                    For Each kvp As KeyValuePair(Of String, String) In W40KCG.dico_caractéristiques_testables
                        Dim carac As String = StrConv(kvp.Key, VbStrConv.Lowercase)
                        Dim carac_aff As String = StrConv(kvp.Value, VbStrConv.Lowercase)
                        If effet.Contains(carac_aff) Then
                            effet = Strings.Replace(effet, carac_aff, carac, , , 1)
                        End If
                    Next
                    ' TRAITEMENT DES CARACTERISTIQUES MULTIPLIABLES
                ElseIf effet.Contains("caractéristique") Then
                    ' Only the first "caractéristique" is shortened to "car"; the characteristic
                    ' names are then swapped for keys the same way as in the branch above.
                    effet = Strings.Replace(effet, "caractéristique", "car", , , 1)
                    ' Changement des caracs
                    For Each kvp As KeyValuePair(Of String, String) In W40KCG.dico_caractéristiques_testables
                        Dim carac As String = StrConv(kvp.Key, VbStrConv.Lowercase)
                        Dim carac_aff As String = StrConv(kvp.Value, VbStrConv.Lowercase)
                        If effet.Contains(carac_aff) Then
                            effet = Strings.Replace(effet, carac_aff, carac, , , 1)
                        End If
                    Next
                ElseIf effet.Contains("compétence") Then
                    effet = Strings.Replace(effet, "compétence", "comp", , , 1)
                End If

                ' Notes keep any later " : " in their text, because only the leading "note : " is
                ' turned into "note;". Other effects have their first " : " turned into ";".
                If effet.StartsWith("note :") Then
                    nouvelle_armure.effet &= Strings.Replace(effet, "note : ", "note;", , , 1)
                Else
                    nouvelle_armure.effet &= Strings.Replace(effet, " : ", ";", , , 1)
                End If
            Next

            ' Charge la suite du document XML pour accueillir les modifications
            Dim xmlDoc As New XmlDocument
            ' The path is relative to the working directory, so each game code reads and writes
            ' its own "Data/<code>/50 - perso.xml".
            xmlDoc.Load("Data/" & params.jeu & "/50 - perso.xml")
            Dim xmlNodeToAppendTo As XmlElement = Nothing
            Dim xmlElmName As String
            xmlNodeToAppendTo = Nothing
            ' Collecte la liste des balises contenant les attributs des objets
            '## ARMURES ##
            Dim listofnodesarmures As XmlNodeList
            listofnodesarmures = xmlDoc.DocumentElement.GetElementsByTagName("armures")
            ' An "armures" container is created when the file has none, so the query below always
            ' finds one.
            If listofnodesarmures.Count.Equals(0) Then
                xmlNodeToAppendTo = xmlDoc.CreateElement("armures")
                xmlDoc.DocumentElement.AppendChild(xmlNodeToAppendTo)
            End If
            Dim aemplacement As XmlNode = xmlDoc.SelectSingleNode("//armures")

            'Si le test indique que l'Objet est en mode edition, ne pas rechercher un nouvel ID mais reprendre l'Id de l'objet modifié
            If mode_edit_armure.Equals(False) Then
                ' Trouve l'index du nouvel objet
                Dim aliste_des_objets = Nothing
                ' Only in create mode: the new id comes from Nouvel_id with the "50-armure" prefix
                ' and the current game's armour list. In edit mode the id already held by
                ' nouvelle_armure is kept, which lets the replace step find the old node.
                Select Case params.jeu
                    Case "DH"
                        aliste_des_objets = W40KCG.liste_armures_darkheresy
                    Case "RT"
                        aliste_des_objets = W40KCG.liste_armures_roguetrader
                    Case "DW"
                        aliste_des_objets = W40KCG.liste_armures_deathwatch
                    Case "BC"
                        aliste_des_objets = W40KCG.liste_armures_blackcrusade
                    Case "OW"

                End Select
                nouvelle_armure.id = Nouvel_id("50-armure", aliste_des_objets, Nothing)
            End If

            ' Création de la nouvelle armure dans la liste des armures
            Dim aobjets = Nothing
            ' The list holds nouvelle_armure so that element 0 can be read by reflection below;
            ' for "OW" no list is created.
            Select Case params.jeu
                Case "DH"
                    aobjets = New List(Of armures_darkheresy)
                Case "RT"
                    aobjets = New List(Of armures_roguetrader)
                Case "DW"
                    aobjets = New List(Of armures_deathwatch)
                Case "BC"
                    aobjets = New List(Of armures_blackcrusade)
                Case "OW"

            End Select
            aobjets.Add(nouvelle_armure)

            xmlElmName = "armure"
            Dim objElemt As XmlElement = xmlDoc.CreateElement(xmlElmName)
            ' Each public property becomes a lowercase attribute named after it. The properties
            ' index, provenance, armure_portée and description_perso are never written.
            Dim t As Type = aobjets(0).GetType()
            Dim properties As PropertyInfo() = t.GetProperties()
            For Each onepropertyinfo As PropertyInfo In properties
                Dim xmlAttrName1 As String = StrConv(onepropertyinfo.Name, VbStrConv.Lowercase)
                If (xmlAttrName1.Equals("index")) Or (xmlAttrName1.Equals("provenance")) Or (xmlAttrName1.Equals("armure_portée")) Or (xmlAttrName1.Equals("description_perso")) Then
                Else
                    Dim xmlAttrValue1 As Object = onepropertyinfo.GetValue(aobjets(0), Nothing)
                    Dim objNewAttr1 As XmlNode = xmlDoc.CreateNode(XmlNodeType.Attribute, xmlAttrName1, Nothing)
                    objNewAttr1.Value = xmlAttrValue1
                    ' When liste_attrs_armures exists, attributes are stored in it by name,
                    ' replacing any entry with that name. Every entry it holds, including ones
                    ' this loop did not set, is then put on the element.
                    If liste_attrs_armures IsNot Nothing Then
                        liste_attrs_armures(xmlAttrName1) = objNewAttr1
                    Else
                        objElemt.Attributes.SetNamedItem(objNewAttr1)
                    End If
                End If
            Next

            If liste_attrs_armures IsNot Nothing Then
                For Each onAttriNode As Object In liste_attrs_armures
                    objElemt.Attributes.SetNamedItem(onAttriNode.Value)
                Next
            End If

            'Si le test indique que l'Objet n'est PAS en mode edition, sauvegarder comme nouvel Objet
            If mode_edit_armure.Equals(False) Then
                ' A new armour is appended as the last child of the first "armures" node.
                aemplacement.AppendChild(objElemt)
            Else
            'Si le test indique que l'Objet est en mode edition, sauvegarder par dessus l'ancien noeud
                Dim old_arm As XmlNode
                ' In edit mode the old node with the same id is replaced in place, so its position
                ' in the file is kept. The in-memory object found by that id is removed and the
                ' new one is added at the end of the list.
                old_arm = xmlDoc.SelectSingleNode("//armures/armure[@id='" & nouvelle_armure.id & "']")
                aemplacement.ReplaceChild(objElemt, old_arm)
                Dim old_arm_Obj = Récupère_élément_par_param(liste_des_armures, nouvelle_armure.id, "id")
                liste_des_armures.remove(old_arm_Obj)
                liste_des_armures.add(nouvelle_armure)
            End If

            ' The whole document is written back, overwriting the file. A new armour joins
            ' liste_des_armures only after this save succeeds.
            xmlDoc.Save("Data/" & params.jeu & "/50 - perso.xml")
            If mode_edit_armure.Equals(False) Then liste_des_armures.Add(nouvelle_armure)
            MsgBox("armure sauvegardée avec succès")

            ' The armour lists are rebuilt from the data, and PerformClick raises the cancel
            ' button's Click so the handler below clears the form.
            Initialisation_des_armures()
            bouton_cancel_armure.PerformClick()
        Catch ex As Exception
            MessageBox.Show("Problème à l'enregistrement de l'armure :" & vbNewLine & ex.Message, "Erreur", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the editor to its idle state: only New and the armour picker stay usable. Clearing
    ''' nouvelle_armure and mode_edit_armure makes the next save a creation of a freshly set-up
    ''' object.
    ''' </summary>
    Private Sub Bouton_cancel_armure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_cancel_armure.Click
        Effacer_champs(choix_objet)
        bouton_nouveau_armure.Enabled = True
        bouton_edit_armure.Enabled = False
        bouton_sauver_armure.Enabled = False
        bouton_cancel_armure.Enabled = False
        GroupBox_carac_armure.Enabled = False
        ComboBox_choix_armure.Enabled = True

        nouvelle_armure = Nothing
        mode_edit_armure = False
    End Sub
#End Region
End Class
