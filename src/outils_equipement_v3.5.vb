' Builds a weapon record from the form's inputs and writes it as an "arme" element into the game's
' custom data file, "Data/<jeu>/50 - perso.xml". The single handler checks the required choices,
' fills the shared nouvelle_arme object field by field, then turns its public properties into XML
' attributes by reflection. A new weapon gets a fresh id and is appended, while an edited one
' replaces the element with the same id. After a successful save the weapon lists are
' reinitialised and the cancel button's handler is triggered. Option Compare Text makes the Select
' Case tests on params.jeu ignore letter case.
Option Compare Text
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Xml.XPath
Imports System.Reflection

Partial Public Class outils_equipement_v3
    Inherits System.Windows.Forms.Form

    Private Sub Bouton_sauver_arme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_sauver_arme.Click
        'Sauvegarde du nouvel équipement
        Try
            'Si tout vas bien, on créé une nouvelle arme.
            nouvelle_arme.nom = TextBox_nom_arme.Text

            ' Genre, type and groupe are mandatory; each check leaves the handler before anything
            ' is written, although nom is already set on nouvelle_arme.
            If Not ComboBox_genre_arme.SelectedItem Is Nothing Then
                nouvelle_arme.genre = ComboBox_genre_arme.SelectedItem
            Else
                MsgBox("Le choix d'un genre est obligatoire !")
                Exit Sub
            End If
            If Not ComboBox_type_arme.SelectedItem Is Nothing Then
                nouvelle_arme.type = ComboBox_type_arme.SelectedItem
            Else
                MsgBox("Le choix d'un type est obligatoire !")
                Exit Sub
            End If
            If Not ComboBox_groupe_arme.SelectedItem Is Nothing Then
                nouvelle_arme.groupe = ComboBox_groupe_arme.SelectedItem
            Else
                MsgBox("Le choix d'un groupe est obligatoire !")
                Exit Sub
            End If
            nouvelle_arme.portée = TextBox_portée_arme.Text

            'modes
            nouvelle_arme.modes = "-"
            ' Modes are slash-separated: the first slot comes from the combo, or "-" if nothing is
            ' chosen.
            If Not ComboBox_mode_c.SelectedItem Is Nothing Then 'Si pas d'autre mode que Coup par Coup
                nouvelle_arme.modes = ComboBox_mode_c.SelectedItem
            End If

            ' Only ranged weapons get the semi-auto and full-auto slots. For example, a combo
            ' choice of "S", a semi-auto of "3" and an empty full-auto give "S/3/-".
            If ComboBox_genre_arme.SelectedItem.Equals("Distance") Then
                If TextBox_mode_sa_arme.Text.Equals("") Then
                    nouvelle_arme.modes &= "/-"
                Else
                    nouvelle_arme.modes &= "/" & TextBox_mode_sa_arme.Text
                End If
                If TextBox_mode_fa_arme.Text.Equals("") Then
                    nouvelle_arme.modes &= "/-"
                Else
                    nouvelle_arme.modes &= "/" & TextBox_mode_fa_arme.Text
                End If
            End If
            'dégâts
            nouvelle_arme.dégâts = TextBox_nb_des_degats_arme.Text
            ' A dice count of "-" or "*" is stored alone. Otherwise the die type, defaulting to
            ' "d10", and an optional signed bonus are appended, so "1", no die chosen, sign unset
            ' and score "3" give "1d10+3".
            If Not (TextBox_nb_des_degats_arme.Text.Equals("-") Or TextBox_nb_des_degats_arme.Text.Equals("*")) Then
                If ComboBox_type_des_degats_arme.SelectedItem Is Nothing Then
                    ' Setting the default on the combo itself also shows it on the form, as with
                    ' the other defaults below.
                    ComboBox_type_des_degats_arme.SelectedItem = "d10"
                End If
                nouvelle_arme.dégâts &= ComboBox_type_des_degats_arme.SelectedItem
                If Not TextBox_score_degats_arme.Text.Equals("") Then
                    If ComboBox_signe_degats_arme.SelectedItem Is Nothing Then
                        ComboBox_signe_degats_arme.SelectedItem = "+"
                    End If
                    nouvelle_arme.dégâts &= ComboBox_signe_degats_arme.SelectedItem & TextBox_score_degats_arme.Text
                End If
            End If

            'type_degats
            If ComboBox_type_degats_arme.SelectedItem Is Nothing Then
                ' With no damage type chosen, the first entry of the list is used; rechargement
                ' below follows the same rule.
                ComboBox_type_degats_arme.SelectedIndex = 0
            End If
            nouvelle_arme.type_dégâts = ComboBox_type_degats_arme.SelectedItem
            nouvelle_arme.pénétration = TextBox_penetration_arme.Text
            nouvelle_arme.autonomie = TextBox_autonomie_arme.Text
            If ComboBox_rechargement_arme.SelectedItem Is Nothing Then
                ComboBox_rechargement_arme.SelectedIndex = 0
            End If
            nouvelle_arme.rechargement = ComboBox_rechargement_arme.SelectedItem
            'traitement liste attributs arme
            nouvelle_arme.attributs = ""
            ' List items are joined with "/", so an empty list stores "" and items A, B give
            ' "A/B"; accessoires and défauts use the same pattern.
            For i = 0 To ListBox_attributs_arme.Items.Count - 1
                If i > 0 Then nouvelle_arme.attributs &= "/"
                nouvelle_arme.attributs &= ListBox_attributs_arme.Items.Item(i)
            Next

            'traitement liste accessoires arme
            nouvelle_arme.accessoires = ""
            For i = 0 To ListBox_accessoires_arme.Items.Count - 1
                If i > 0 Then nouvelle_arme.accessoires &= "/"
                nouvelle_arme.accessoires &= ListBox_accessoires_arme.Items.Item(i)
            Next

            nouvelle_arme.poids = TextBox_poids_arme.Text
            If ComboBox_modif_bf_arme.SelectedItem Is Nothing Then
                ComboBox_modif_bf_arme.SelectedItem = "0"
            End If
            nouvelle_arme.bonus_bf = ComboBox_modif_bf_arme.SelectedItem
            nouvelle_arme.description = TextBox_description_arme.Text
            If ComboBox_qualité_arme.SelectedItem Is Nothing Then
                ComboBox_qualité_arme.SelectedItem = "Moyenne"
            End If
            nouvelle_arme.qualité = ComboBox_qualité_arme.SelectedItem
            'Disponibilité, réquisition, conditions, défauts diffèrent grandement selon les gamebooks.
            Select Case params.jeu
                Case "DH", "RT"
                    nouvelle_arme.disponibilité = ComboBox_disponibilité_arme.Text
                    ' DH stores a price through Val, which reads a leading number ("12abc" gives
                    ' 12, text gives 0); RT stores a model instead.
                    If params.jeu.Equals("DH") Then nouvelle_arme.prix = Val(TextBox_prix_arme.Text) Else nouvelle_arme.modèle = TextBox_modèle_arme.Text
                Case "DW"
                    ' A non-numeric réquisition is replaced by 0 in the text box too, so the saved
                    ' value and the form agree.
                    If Not IsNumeric(TextBox_requisition_arme.Text) Then TextBox_requisition_arme.Text = 0
                    nouvelle_arme.réquisition = TextBox_requisition_arme.Text
                    'traitement conditions
                    nouvelle_arme.condition = "-"
                    For x = 0 To ListBox_condition_arme.Items.Count - 1
                        ' The condition is reset before the loop, so an empty list stores "-",
                        ' the value of a weapon without conditions.
                        If x.Equals(0) Then nouvelle_arme.condition = ""
                        If x > 0 Then nouvelle_arme.condition &= "/"
                        Dim condition_arme_temp As String
                        ' Each condition is lowercased, then " ou " becomes "||", " et " becomes
                        ' "++" and " : " becomes ";". So "Cible immobile ou Sagittaire : -10" is
                        ' stored as "cible immobile||sagittaire;-10", and several conditions are
                        ' joined with "/".
                        condition_arme_temp = StrConv(ListBox_condition_arme.Items(x), VbStrConv.Lowercase)
                        condition_arme_temp = Replace(condition_arme_temp, " ou ", "||")
                        condition_arme_temp = Replace(condition_arme_temp, " et ", "++")
                        nouvelle_arme.condition &= Replace(condition_arme_temp, " : ", ";")
                        '                                         exs: * 911 si il n'est pas en mouvement
                        '                                         ou sagittaire 
                        '                                         et cible la moitié supérieure du corps
                        '                                         : alors -10
                    Next

                Case "BC"
                    nouvelle_arme.disponibilité = ComboBox_disponibilité_arme.Text
                    'traitement défauts
                    nouvelle_arme.défaut = ""
                    For i = 0 To ListBox_defaut_arme.Items.Count - 1
                        If i > 0 Then nouvelle_arme.défaut &= "/"
                        nouvelle_arme.défaut &= ListBox_defaut_arme.Items.Item(i)
                    Next
                    If CheckBox_arme_démon.Checked Then
                        ' The daemon values come from labels and are converted with CInt, so a
                        ' non-numeric label text raises an error that the Catch block reports.
                        nouvelle_arme.fm_démon = CInt(Label_fm_démon.Text)
                        nouvelle_arme.arme_démon = True
                        nouvelle_arme.alignement_démon = StrConv(Label_alignement_démon.Text, VbStrConv.Lowercase)
                        nouvelle_arme.force_liaison_démon = CInt(Label_force_liaison_démon.Text)
                        nouvelle_arme.liste_id_attribut_démon = ""
                        For Each i In ListBox_attributs_armes_demons.Items
                            ' Each listed daemon attribute is looked up by its lowercased name;
                            ' names with no match are skipped and the ids of the others are joined
                            ' with "/".
                            Dim attr_démon = fonctions_v3.Récupère_élément_par_param(W40KCG.liste_attributs_armes_démons_blackcrusade, StrConv(i, VbStrConv.Lowercase), "nom")
                            If Not attr_démon Is Nothing Then
                                If Not nouvelle_arme.liste_id_attribut_démon.Equals("") Then nouvelle_arme.liste_id_attribut_démon &= "/"
                                nouvelle_arme.liste_id_attribut_démon &= attr_démon.id
                            End If
                        Next
                    Else
                        ' A weapon without a daemon gets neutral values so that the saved
                        ' attributes are always present.
                        nouvelle_arme.arme_démon = False
                        nouvelle_arme.fm_démon = 0
                        nouvelle_arme.alignement_démon = "universel"
                        nouvelle_arme.force_liaison_démon = 0
                        nouvelle_arme.liste_id_attribut_démon = ""
                    End If
            End Select

            '######################################
            'sauvegarde de la nouvelle arme
            '######################################
            Dim XmlDoc As New XmlDocument
            XmlDoc.Load("Data/" & params.jeu & "/50 - perso.xml")

            'Sauvegarde dans xml
            Dim node As XmlElement
            Dim nouvelle_branche As XmlElement = Nothing
            Dim branches_armes As XmlNodeList

            branches_armes = XmlDoc.DocumentElement.GetElementsByTagName("armes") 'On cherche la branche du jeu de rôle
            ' The "armes" container is created under the root if none exists, so the
            ' SelectSingleNode call below always finds a parent.
            If branches_armes.Count.Equals(0) Then
                'création de la balise
                nouvelle_branche = XmlDoc.CreateElement("armes")
                XmlDoc.DocumentElement.AppendChild(nouvelle_branche)
            End If

            Dim node_parent As XmlNode = XmlDoc.SelectSingleNode("//armes")

            ' Only a new weapon receives an id, built by Nouvel_id from the "50-arme" prefix and
            ' the current game's weapon list; an edited weapon keeps its id, which locates the
            ' element to replace.
            If mode_edit_arme.Equals(False) Then
                'récupération liste des armes du jeu
                Dim liste As Object = Nothing
                Select Case params.jeu
                    Case "DH" : liste = W40KCG.liste_armes_darkheresy
                    Case "RT" : liste = W40KCG.liste_armes_roguetrader
                    Case "DW" : liste = W40KCG.liste_armes_deathwatch
                    Case "BC" : liste = W40KCG.liste_armes_blackcrusade
                    Case "OW"
                End Select
                nouvelle_arme.id = fonctions_v3.Nouvel_id("50-arme", liste)
            End If
            node = XmlDoc.CreateElement("arme") 'node créé.

            Dim list_genre As Object = Nothing
            Select Case params.jeu
                Case "DH" : list_genre = New List(Of armes_darkheresy)
                Case "RT" : list_genre = New List(Of armes_roguetrader)
                Case "DW" : list_genre = New List(Of armes_deathwatch)
                Case "BC" : list_genre = New List(Of armes_blackcrusade)
                Case "OW"
            End Select
            ' The weapon is placed in a list of its game's class so that the reflection below
            ' reads that type's properties.
            list_genre.Add(nouvelle_arme)

            Dim element_arme = XmlDoc.CreateElement("arme")
            Dim le_type As Type = list_genre(0).GetType
            Dim les_attributs = le_type.GetProperties
            For Each p As PropertyInfo In les_attributs

                Dim attr_name As String = StrConv(p.Name, VbStrConv.Lowercase)
                ' Index, provenance and description_perso are never written to the file.
                If attr_name.Equals("index") Or attr_name.Equals("provenance") Or attr_name.Equals("description_perso") Then Continue For 'Ignore les propriétés "index"

                Dim attr_val = p.GetValue(list_genre(0), Nothing) 'Valeur de la propriété
                ' Attribute names are the lowercased property names, and the values are converted
                ' to text on assignment.
                Dim objet_attr = XmlDoc.CreateNode(XmlNodeType.Attribute, attr_name, Nothing) 'création du vide pour recevoir l'attribut
                objet_attr.Value = attr_val 'Définition de la valeur de l'attribut

                ' When liste_attrs_armes exists, attributes are collected in it by name, so a name
                ' already present is overwritten, and every entry it holds is then copied onto the
                ' element. Otherwise each attribute is set on the element directly.
                If Not liste_attrs_armes Is Nothing Then
                    liste_attrs_armes(attr_name) = objet_attr
                Else
                    element_arme.Attributes.SetNamedItem(objet_attr)
                End If

            Next

            If Not liste_attrs_armes Is Nothing Then
                For Each i In liste_attrs_armes
                    element_arme.Attributes.SetNamedItem(i.Value)
                Next
            End If

            If mode_edit_arme.Equals(False) Then
                node_parent.AppendChild(element_arme)
                ' The in-memory list is updated only after Save succeeds.
            Else
                'récupérer posiiton objet original sous parent
                Dim x As XmlNode = XmlDoc.SelectSingleNode("//armes/arme[@id='" & nouvelle_arme.id & "']")
                ' ReplaceChild keeps the edited weapon at its original position among its siblings
                ' in the file.
                node_parent.ReplaceChild(element_arme, x)

                'modification de l'élément dans list(of)
                Dim objet_parent = fonctions_v3.Récupère_élément_par_param(liste_des_armes, nouvelle_arme.id, "id") 'récup élément
                ' The edited weapon is removed from the in-memory list and added again, so it ends
                ' up last in that list.
                liste_des_armes.remove(objet_parent) 'suppression élément
                liste_des_armes.add(nouvelle_arme) 'ajout élément
            End If

            ' The path is relative, so the file is found from the application's current directory.
            XmlDoc.Save("Data/" & params.jeu & "/50 - perso.xml") 'enregistre le fichier
            If mode_edit_arme.Equals(False) Then liste_des_armes.Add(nouvelle_arme)
            MsgBox("Arme sauvegardée avec succès")
            ' Reloading the weapons and clicking cancel happen only after a successful save and
            ' the confirmation message.
            Initialisation_des_armes()
            Me.bouton_cancel_arme.PerformClick()

        Catch ex As Exception

            ' Any exception, from the XML load or save as well as from a conversion, ends here,
            ' and none of the steps after it run.
            MessageBox.Show("Problème à l'enregistrement de l'arme :" & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK)
        End Try

    End Sub

End Class
