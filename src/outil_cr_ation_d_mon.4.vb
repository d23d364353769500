' Handles the demon form's editing cycle. Ajouter_effet_démon applies an effect string of
' "/"-separated, ";"-split entries to nouveau_démon and returns a record that Oter_effet_démon
' later subtracts back out. The new-demon button seeds nouveau_démon with base skills, talents and
' traits by power tier, and the combo box reads a saved file back into it only in "read" mode.
' Saving walks the demon type's public properties by reflection to write an XML file under
' Data/persos/, then refills the combo box from that folder. Because of Option Compare Text the
' Select Case markers match regardless of case, but the Equals and StartsWith tests still compare
' exactly.
Option Compare Text
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks
Imports System.IO
Imports System.Xml
Imports System.Reflection


Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reverses one record returned by Ajouter_effet_démon, entry by entry. The amounts in that
    ''' record are the differences actually applied, so subtracting them restores the earlier
    ''' values. Allegiances, which the adding side may set outright, drop back to 0 instead.
    ''' </summary>
    Private Sub Oter_effet_démon(ByVal effet As String)
        Dim liste_effets As String() = Split(effet, "/")
        For i As Integer = 0 To liste_effets.Count - 1
            Dim dec = Split(liste_effets(i), ";")
            ' Select Case follows Option Compare Text, so markers such as "CAR" or "Comp" match as
            ' well.
            Select Case dec(0)
                Case "car"
                    Select Case dec(1)
                        Case "cc"
                            ' dec(2) is a string such as "+5" that late binding converts before
                            ' subtracting, so the record "car;cc;+5" lowers jet_cc by 5.
                            nouveau_démon.jet_cc -= dec(2)
                        Case "ct"
                            nouveau_démon.jet_ct -= dec(2)
                        Case "f"
                            nouveau_démon.jet_f -= dec(2)
                        Case "e"
                            nouveau_démon.jet_e -= dec(2)
                        Case "ag"
                            nouveau_démon.jet_ag -= dec(2)
                        Case "int"
                            nouveau_démon.jet_int -= dec(2)
                        Case "per"
                            nouveau_démon.jet_per -= dec(2)
                        Case "fm"
                            nouveau_démon.jet_fm -= dec(2)
                        Case "soc"
                            nouveau_démon.jet_soc -= dec(2)
                        Case "bl"
                            nouveau_démon.jet_bl -= dec(2)
                        Case "allégeance_cc"
                            ' Allegiance bonuses are reset rather than subtracted, whatever amount
                            ' the entry holds.
                            nouveau_démon.allégeance_cc = 0
                        Case "allégeance_ct"
                            nouveau_démon.allégeance_ct = 0
                        Case "allégeance_f"
                            nouveau_démon.allégeance_f = 0
                        Case "allégeance_e"
                            nouveau_démon.allégeance_e = 0
                        Case "allégeance_ag"
                            nouveau_démon.allégeance_ag = 0
                        Case "allégeance_int"
                            nouveau_démon.allégeance_int = 0
                        Case "allégeance_per"
                            nouveau_démon.allégeance_per = 0
                        Case "allégeance_fm"
                            nouveau_démon.allégeance_fm = 0
                        Case "allégeance_soc"
                            nouveau_démon.allégeance_soc = 0
                        Case "allégeance_bl"
                            nouveau_démon.allégeance_bl = 0
                    End Select
                Case "comp"
                    ' The skill must be present, because reading a missing key from the dictionary
                    ' throws. A skill brought to zero is removed so it no longer lists:
                    ' "comp;esquive;1" on esquive 1 leaves no esquive entry.
                    nouveau_démon.competences(dec(1)) -= CInt(dec(2))
                    If nouveau_démon.competences(dec(1)).Equals(0) Then nouveau_démon.competences.Remove(dec(1))
                Case "discipline"
                    ' Only the first matching id is removed, and an absent id leaves the list
                    ' unchanged.
                    nouveau_démon.id_disciplines.Remove(dec(1))
                Case "don majeur"
                    'ne fait rien
                Case "id arme"
                    ' Weapons and notes may be held more than once, so each entry of the record
                    ' takes away one occurrence.
                    nouveau_démon.armes.Remove(dec(1))
                Case "niveau psy"
                    ' The record holds the signed difference, so a level that was raised from 2 to
                    ' 5 is recorded as 3 and comes back to 2.
                    nouveau_démon.niveau_psy -= CInt(dec(1))
                Case "note"
                    nouveau_démon.notes.Remove(dec(1))
                Case "pouvoir psychique"
                    nouveau_démon.pouvoirs_psychiques.Remove(dec(1))
                Case "talent"
                    nouveau_démon.talents.Remove(dec(1))
                Case "trait"
                    ' Same rule as for skills: the trait must exist, and it is dropped when it
                    ' reaches zero.
                    nouveau_démon.traits(dec(1)) -= dec(2)
                    If nouveau_démon.traits(dec(1)).Equals(0) Then nouveau_démon.traits.Remove(dec(1))
                Case "effet démoniaque"
                    nouveau_démon.effets_démoniaques.Remove(dec(1))
                Case "étape 5"
                    'ne fait rien
                ' An effect that changed nothing leaves an empty entry after its marker.
                Case ""
                    'ne fait rien
                Case Else
                    ' Unknown markers are only reported in a message box, and the entries after
                    ' them are still undone.
                    MsgBox("oter effet démon " & dec(0))
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Applies an effect string ("/"-separated entries of the kinds Oter_effet_démon undoes) to
    ''' nouveau_démon and returns what it did, written so that Oter_effet_démon undoes exactly that:
    ''' a characteristic roll gets the amount added; an allegiance bonus is added when signed and set
    ''' when not; "comp;x;=;N" and "trait;x;=;N" raise to N and "comp;x;N" adds N (the returned entry
    ''' holds the difference); "niveau psy;N" sets and "niveau psy;+N" adds; "au choix" asks, N times
    ''' for "pouvoir psychique;au choix;&lt;discipline&gt;;N", and comes back as the ids chosen. What
    ''' the demon already had is left out of the result.
    ''' </summary>
    Private Function Ajouter_effet_démon(ByVal effets As String) As String
        ' fait collects only what was really changed, so the returned record never makes
        ' Oter_effet_démon take away something the demon already had.
        Dim fait As New List(Of String)
        For Each effet As String In Split(effets, "/")
            Dim dec = Split(effet, ";")
            Select Case dec(0)
                ' Empty and "-" entries are skipped and leave nothing in the record.
                Case "", "-"
                    'rien à appliquer
                Case "car"
                    Dim nom As String = "jet_" & dec(1)
                    If dec(1).StartsWith("allégeance") Then nom = dec(1)
                    Dim valeur As Integer = CInt(dec(2))
                    ' Only an allegiance name equals dec(1). An unsigned allegiance value becomes
                    ' its difference from the current one, so adding it sets the field:
                    ' allégeance_fm at 3 with "car;allégeance_fm;10" gives valeur 7 and a result
                    ' of 10.
                    If nom.Equals(dec(1)) And Not (dec(2).StartsWith("+") Or dec(2).StartsWith("-")) Then valeur -= CallByName(nouveau_démon, nom, CallType.Get)
                    ' CallByName reads and writes the property by name at run time, so dec(1) must
                    ' name an existing member or the call fails.
                    CallByName(nouveau_démon, nom, CallType.Let, CallByName(nouveau_démon, nom, CallType.Get) + valeur)
                    ' The entry is kept as written, and for a roll its signed amount is what
                    ' Oter_effet_démon subtracts.
                    fait.Add(effet)
                Case "comp", "trait"
                    ' dico refers to the demon's own dictionary, so writes through it change the
                    ' demon directly.
                    Dim dico As SortedDictionary(Of String, Integer) = nouveau_démon.competences
                    If dec(0).Equals("trait") Then dico = nouveau_démon.traits
                    Dim avant As Integer = 0
                    ' A missing key leaves avant at 0, so a new skill or trait starts from
                    ' nothing.
                    dico.TryGetValue(dec(1), avant)
                    Dim écart As Integer
                    ' "=" only raises and never lowers. With vigilance at 2, "comp;vigilance;=;3"
                    ' gives écart 1 and a value of 3, while "=;1" gives 0 and changes nothing.
                    If dec(2).Equals("=") Then écart = Math.Max(CInt(dec(3)) - avant, 0) Else écart = CInt(dec(2))
                    ' A zero difference is neither written nor recorded, so no zero-valued key is
                    ' created by this path.
                    If Not écart.Equals(0) Then
                        dico(dec(1)) = avant + écart
                        fait.Add(dec(0) & ";" & dec(1) & ";" & écart)
                    End If
                Case "talent"
                    ' A talent is recorded only when it is newly added, so undoing never removes
                    ' one the demon had before.
                    If Not nouveau_démon.talents.Contains(dec(1)) Then
                        nouveau_démon.talents.Add(dec(1))
                        fait.Add(effet)
                    End If
                Case "note"
                    ' Notes and weapons are added even when already present, and each addition is
                    ' recorded.
                    nouveau_démon.notes.Add(dec(1))
                    fait.Add(effet)
                Case "id arme"
                    nouveau_démon.armes.Add(dec(1))
                    fait.Add(effet)
                Case "niveau psy"
                    Dim écart As Integer = CInt(dec(1))
                    ' An unsigned level sets the value rather than adding to it. With niveau_psy
                    ' 2, "niveau psy;5" gives écart 3, while "niveau psy;+1" adds 1.
                    If Not (dec(1).StartsWith("+") Or dec(1).StartsWith("-")) Then écart -= nouveau_démon.niveau_psy
                    nouveau_démon.niveau_psy += écart
                    fait.Add("niveau psy;" & écart)
                Case "discipline", "pouvoir psychique"
                    ' liste is late-bound, so the id, nom and discipline of its elements are read
                    ' at run time.
                    Dim liste As Object = W40KCG.liste_pouvoirs_darkheresy
                    Dim possédés As List(Of String) = nouveau_démon.pouvoirs_psychiques
                    If dec(0).Equals("discipline") Then
                        liste = W40KCG.liste_disciplines_darkheresy
                        possédés = nouveau_démon.id_disciplines
                    End If
                    Dim nombre As Integer = 1
                    ' An optional fourth field gives how many picks to make, and the default is
                    ' one.
                    If dec.Count > 3 Then nombre = CInt(dec(3))
                    For n As Integer = 1 To nombre
                        Dim id As String = ""
                        If dec(1).Equals("au choix") Then
                            ' The choice list is rebuilt on every pass, and possédés grows after
                            ' each pick, so an id chosen earlier is not offered again.
                            Choix.liste_choix.Clear()
                            For Each élément In liste
                                If possédés.Contains(élément.id) Then Continue For
                                ' The minor powers are not a discipline to learn; a power is
                                ' offered from the discipline named, or from any.
                                If dec(0).Equals("discipline") Then
                                    If élément.nom.Equals("mineur") Then Continue For
                                ElseIf dec.Count > 2 AndAlso Not dec(2).Equals("au choix") AndAlso Not élément.discipline.Equals(dec(2)) Then
                                    Continue For
                                End If
                                Choix.liste_choix.Add("texte;" & élément.nom & ";" & élément.id)
                            Next
                            Choix.texte_choix = "Choisir : " & dec(0) & " (" & n & "/" & nombre & ")"
                            ' effet_choisi is set to "annuler" before the dialog, so closing it
                            ' without a pick reads as a cancel and adds nothing.
                            Choix.effet_choisi = "annuler"
                            Choix.ShowDialog()
                            ' Choice strings have the form "texte;nom;id", so after the whole
                            ' string is lowercased, field 2 is the id.
                            If Not Choix.effet_choisi.Equals("annuler") Then id = Split(StrConv(Choix.effet_choisi, VbStrConv.Lowercase), ";")(2)
                        Else
                            ' A named entry is looked up by its nom field. When nothing is found,
                            ' id stays empty and that pass adds nothing.
                            Dim élément = Récupère_élément_par_param(liste, dec(1), "nom")
                            If élément IsNot Nothing Then id = élément.id
                        End If
                        ' Empty ids and ids already owned are skipped, so each id appears at most
                        ' once in the demon's list.
                        If Not id.Equals("") And Not possédés.Contains(id) Then
                            possédés.Add(id)
                            fait.Add(dec(0) & ";" & id)
                        End If
                    Next
                Case "don majeur", "étape 5"
                    ' Nothing to apply; kept so that the undo list holds it as before.
                    fait.Add(effet)
                Case Else
                    MsgBox("ajouter effet démon " & dec(0))
            End Select
        Next
        ' Entries are joined by "/" in the order they were applied, and the result is an empty
        ' string when nothing was done.
        Return Join(fait.ToArray, "/")
    End Function

    ''' <summary>
    ''' Shows the chosen demon file, read back into nouveau_démon, or an empty sheet. While a demon is
    ''' being created or edited, the list refilled by the save leaves it in place.
    ''' </summary>
    Private Sub ComboBox_choix_démon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_choix_démon.SelectedIndexChanged
        ' mode is compared exactly with Equals, so only the lowercase "read" lets a selection
        ' load.
        If Not mode.Equals("read") Then Exit Sub
        ' With no selection, which is how Remplir_combobox leaves the list, the sheet is blanked
        ' instead.
        If ComboBox_choix_démon.SelectedItem Is Nothing Then
            Effacer_démon()
            Exit Sub
        End If
        ' A fresh instance is created so that properties absent from the file keep their defaults
        ' rather than values from the previous demon.
        nouveau_démon = New démon_darkheresy
        Dim fichier As New XmlDocument
        ' The selected item's id is read late-bound and used as the path to load. Load throws on a
        ' missing or malformed file.
        fichier.Load(ComboBox_choix_démon.SelectedItem.id)
        ' Only element children of the root are passed on, one per saved property.
        For Each noeud As XmlElement In fichier.DocumentElement.ChildNodes.OfType(Of XmlElement)()
            Remplir_propriété(nouveau_démon, noeud)
        Next
        Afficher_démon()
    End Sub


    ''' <summary>
    ''' Blanks every label and list on the sheet, shows the bonuses as "(0)" and the psy level as
    ''' "0", then drops nouveau_démon before redrawing, so Afficher_démon runs with no demon.
    ''' </summary>
    Private Sub Effacer_démon()

        Label_type.Text = ""
        Label_jet_cc.Text = ""
        Label_jet_ct.Text = ""
        Label_jet_f.Text = ""
        Label_jet_e.Text = ""
        Label_jet_ag.Text = ""
        Label_jet_per.Text = ""
        Label_jet_int.Text = ""
        Label_jet_fm.Text = ""
        Label_jet_soc.Text = ""
        Label_jet_bl.Text = ""

        Label_puissance_cc.Text = ""
        Label_puissance_ct.Text = ""
        Label_puissance_f.Text = ""
        Label_puissance_e.Text = ""
        Label_puissance_ag.Text = ""
        Label_puissance_int.Text = ""
        Label_puissance_per.Text = ""
        Label_puissance_fm.Text = ""
        Label_puissance_soc.Text = ""
        Label_puissance_bl.Text = ""

        Label_bonus_cc.Text = "(0)"
        Label_bonus_ct.Text = "(0)"
        Label_bonus_f.Text = "(0)"
        Label_bonus_e.Text = "(0)"
        Label_bonus_ag.Text = "(0)"
        Label_bonus_int.Text = "(0)"
        Label_bonus_per.Text = "(0)"
        Label_bonus_fm.Text = "(0)"
        Label_bonus_soc.Text = "(0)"

        ListBox_compétences.Items.Clear()

        ListBox_talents.Items.Clear()

        ListBox_traits.Items.Clear()

        ListBox_armes.Items.Clear()

        ListBox_pouvoirs_psychiques.Items.Clear()

        ListBox_disciplines.Items.Clear()
        Label_niveau_psy.Text = "0"

        ListBox_notes.Items.Clear()
        TextBox_description.Clear()

        ' Callers that go on editing, such as the new-demon button, must create a new instance
        ' after this call.
        nouveau_démon = Nothing
        Afficher_démon()
    End Sub


    ''' <summary>
    ''' Lists every *.démon_dh file in Data/persos/, which is resolved against the working
    ''' directory.
    ''' </summary>
    Private Sub Remplir_combobox()
        Dim memoire As New ArrayList

        Dim libellé As String = ""
        Dim chemin As String = ""
        Dim path As String = "Data/persos/"
        For i As Integer = 0 To Directory.GetFileSystemEntries(path, "*.démon_dh").Count - 1
            chemin = Directory.GetFileSystemEntries(path, "*.démon_dh")(i)
            ' The label is the bare file name in proper case, so "Data/persos/bête.démon_dh" shows
            ' as "Bête".
            libellé = Replace(chemin, path, "")
            libellé = Replace(libellé, ".démon_dh", "")
            libellé = StrConv(libellé, VbStrConv.ProperCase)
            chemin = chemin.ToString()

            ' Each pair keeps the label that is shown and the full path that the selection handler
            ' loads.
            memoire.Add(New liste_associative_clef_valeur(libellé, chemin))
        Next
        ' Bound once filled: an ArrayList tells the combo nothing of the items added after.
        ComboBox_choix_démon.DataSource = memoire
        ComboBox_choix_démon.DisplayMember = "texte"
        ' Clearing the selection leaves no demon chosen after each refill.
        ComboBox_choix_démon.SelectedItem = Nothing
    End Sub


    Private Sub Bouton_nouveau_démon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_nouveau_démon.Click

        Effacer_démon()

        ' Once mode is no longer "read", the combo box handler ignores selections, so no file is
        ' loaded over the new demon.
        mode = "new"

        nouveau_démon = New démon_darkheresy
        ' Each choice has the form "texte;label;code", and field 2 of the pick becomes the power
        ' tier "mineur", "héraut" or "majeur".
        Choix.liste_choix.Clear()
        Choix.liste_choix.Add("texte;démon mineur;mineur")
        Choix.liste_choix.Add("texte;héraut démoniaque;héraut")
        Choix.liste_choix.Add("texte;démon majeur;majeur")
        Choix.texte_choix = "Etape 1 : Déterminez la puissance du démon"
        Choix.ShowDialog()
        Dim décomposition_puissance = Split(Choix.effet_choisi, ";")
        nouveau_démon.puissance = décomposition_puissance(2)

        ' This base package is given to every tier before the tier checks below.
        nouveau_démon.competences.Add("connaissances interdites (démonologie)", 1)
        nouveau_démon.competences.Add("connaissances interdites (warp)", 1)
        nouveau_démon.competences.Add("langage secret (démoniaque)", 3)
        nouveau_démon.competences.Add("langue (au choix)", 1)
        nouveau_démon.competences.Add("psyniscience", 1)
        nouveau_démon.competences.Add("vigilance", 1)

        nouveau_démon.talents.Add("ambidextre")
        nouveau_démon.talents.Add("combat à deux armes")

        nouveau_démon.traits.Add("armes naturelles (dents et griffes)", 1)
        nouveau_démon.traits.Add("au-delà", 1)
        nouveau_démon.traits.Add("démoniaque", 1)
        nouveau_démon.traits.Add("instabilité warp", 1)
        nouveau_démon.traits.Add("nyctalope", 1)
        nouveau_démon.traits.Add("peur", 1)
        nouveau_démon.traits.Add("présence démoniaque", 1)

        ' The tiers build on each other. A héraut adds esquive 1, vigilance 2, attaque rapide and
        ' peur 2. A majeur then raises esquive to 2, vigilance to 3 and peur to 3, and adds two
        ' more talents and three traits.
        If nouveau_démon.puissance.Equals("mineur") Then
            'ne fait rien
        Else
            'a partir de là : que démons puissants
            nouveau_démon.competences.Add("esquive", 1)
            nouveau_démon.competences("vigilance") = 2

            nouveau_démon.talents.Add("attaque rapide")

            nouveau_démon.traits("peur") = 2

            If nouveau_démon.puissance.Equals("majeur") Then
                'à partir de là : que démons majeurs
                nouveau_démon.competences("esquive") = 2
                nouveau_démon.competences("vigilance") = 3

                nouveau_démon.talents.Add("attaque éclair")
                nouveau_démon.talents.Add("maître du combat")

                nouveau_démon.traits.Add("endurance surnaturelle", 1)
                nouveau_démon.traits.Add("force surnaturelle", 1)
                nouveau_démon.traits("peur") = 3
                nouveau_démon.traits.Add("taille (imposant)", 1)
            End If
        End If
        ' étape counts the creation steps, and completing step 1 moves it on by one.
        nouveau_démon.étape += 1

        ' Step 1 is recorded in the undoable actions under its own name.
        nouveau_démon.liste_des_actions_annulables.Add("étape 1", "étape 1")
        Afficher_démon()

    End Sub

    Private Sub Bouton_edit_démon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_edit_démon.Click
        ' Only the mode changes, so selections in the combo box stop reloading files, and then the
        ' sheet is redrawn.
        mode = "edit"
        Afficher_démon()
    End Sub

    ''' <summary>
    ''' Serialises nouveau_démon to XML. The root &lt;démon&gt; holds a version and an extensions
    ''' element, then one element per non-null property, named by the lowercased property name.
    ''' </summary>
    Private Sub Bouton_sauver_démon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bouton_sauver_démon.Click
        Dim type_a_instancier As String = "W40KCG.démon_darkheresy"

        Dim xmlfile_save_démon As New System.Xml.XmlDocument
        xmlfile_save_démon.LoadXml("<démon></démon>")
        Dim element_version As System.Xml.XmlElement = xmlfile_save_démon.CreateElement("version")
        Dim node_element_version As System.Xml.XmlNode
        node_element_version = xmlfile_save_démon.CreateNode(Xml.XmlNodeType.Attribute, "valeur", Nothing)
        ' The version attribute comes from the running application's own version.
        node_element_version.Value = My.Application.Info.Version.ToString

        element_version.Attributes.SetNamedItem(node_element_version)
        xmlfile_save_démon.DocumentElement.AppendChild(element_version)

        Dim element_les_extensions As System.Xml.XmlElement = xmlfile_save_démon.CreateElement("extensions")
        For Each extension As extensions In W40KCG.liste_extensions_v3
            ' Only loaded extensions of the current game are listed, with jeu compared exactly
            ' against the lowercased game name.
            If extension.jeu.Equals(LCase(params.jeu)) Then
                If extension.chargée.Equals(True) Then
                    Dim element_une_extension As System.Xml.XmlElement = xmlfile_save_démon.CreateElement("extension")
                    Dim node_ext_id As Xml.XmlNode = xmlfile_save_démon.CreateNode(Xml.XmlNodeType.Attribute, "id", Nothing)
                    node_ext_id.Value = extension.id
                    element_une_extension.Attributes.SetNamedItem(node_ext_id)
                    Dim node_ext_nom As Xml.XmlNode = xmlfile_save_démon.CreateNode(Xml.XmlNodeType.Attribute, "nom", Nothing)
                    node_ext_nom.Value = extension.nom
                    element_une_extension.Attributes.SetNamedItem(node_ext_nom)
                    element_les_extensions.AppendChild(element_une_extension)
                End If
            End If
        Next
        ' The extensions element is appended even when no extension matched.
        xmlfile_save_démon.DocumentElement.AppendChild(element_les_extensions)


        Dim assemblage As Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' This instance is created only to obtain the type and its property list, and all values
        ' are read from nouveau_démon. If the type name does not resolve, CreateInstance returns
        ' Nothing and the next line fails.
        Dim o As Object = assemblage.CreateInstance(type_a_instancier)
        Dim t As Type = o.GetType
        Dim properties() As PropertyInfo = t.GetProperties
        Dim x As PropertyInfo                'reference
        For Each x In properties
            Dim nom As String = LCase(x.Name)
            Dim type_prop As String = LCase(x.PropertyType.Name) 'lstr or dictionary(of string,integer) ou rien
            Dim val As Object = x.GetValue(nouveau_démon, Nothing)
            ' Null properties are left out of the file entirely.
            If val Is Nothing Then Continue For
            Dim element_parent As System.Xml.XmlElement = xmlfile_save_démon.CreateElement(nom)
            Dim element_parent_on_ajoute_ou_pas As Boolean = True
            If type_prop.Equals("string") Or type_prop.Equals("int32") Or type_prop.Equals("double") Or type_prop.Equals("boolean") Then
                ' Only empty strings are left out. A number or boolean never equals "" here, so
                ' values of 0 or False are still written.
                If val.Equals("") Then
                    element_parent_on_ajoute_ou_pas = False
                Else
                    Dim Node = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                    Node.Value = val
                    element_parent.Attributes.SetNamedItem(Node)
                End If
            ElseIf type_prop.Equals("list`1") Then
                ' Empty lists produce no element at all.
                If val.count.Equals(0) Then
                    element_parent_on_ajoute_ou_pas = False
                Else
                    For i As Integer = 0 To val.count - 1
                        Dim nom_element As String = nom  'on essaie de retirer le s final pour avoir un meilleur nom d'element
                        ' Element names drop one trailing "s", so items of "talents" become
                        ' <talent>.
                        If nom.endswith("s") Then nom_element = Mid(nom, 1, nom.Length - 1)
                        Dim sub_element As System.Xml.XmlElement = xmlfile_save_démon.CreateElement(nom_element)
                        Dim ajoute_var_dans_le_xml_elt As Boolean = False
                        ' A string item becomes a valeur attribute. Any other item gets one
                        ' attribute per property, and its nested lists become child elements.
                        If Not LCase(val(i).GetType.Name).Equals("string") Then
                            For Each uneVar As System.Reflection.PropertyInfo In val(i).GetType.GetProperties
                                Dim nom_var As String = LCase(uneVar.Name)
                                Dim type_var As String = LCase(uneVar.PropertyType.Name) 'lstr or dictionary(of string,integer) ou rien
                                Dim val_var As Object = uneVar.GetValue(val(i), Nothing)
                                If type_var.Equals("list`1") Then
                                    If val_var.count > 0 Then
                                        Dim sub_element_list As System.Xml.XmlElement = xmlfile_save_démon.CreateElement(nom_var)
                                        For o1 As Integer = 0 To val_var.count - 1
                                            Dim sub_element_list_nom_elt As String = nom_var
                                            ' Nested list items follow the same naming rule: one
                                            ' trailing "s" is dropped.
                                            If nom_var.endswith("s") Then sub_element_list_nom_elt = Mid(nom_var, 1, nom_var.Length - 1)
                                            Dim sub_sub_element As System.Xml.XmlElement = xmlfile_save_démon.CreateElement(sub_element_list_nom_elt)
                                            Dim type_sousvar = val_var(o1).GetType
                                            If Not LCase(type_sousvar.Name).Equals("string") Then
                                                For Each uneSousVar As System.Reflection.PropertyInfo In type_sousvar.GetProperties
                                                    Dim nom_sousvar As String = LCase(uneSousVar.Name)
                                                    Dim val_sousvar As Object = uneSousVar.GetValue(val_var(o1), Nothing)
                                                    Dim x5 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, nom_sousvar, Nothing)
                                                    x5.Value = val_sousvar
                                                    sub_sub_element.Attributes.SetNamedItem(x5)
                                                Next
                                            Else
                                                Dim x5 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                                                x5.Value = val_var(o1)
                                                sub_sub_element.Attributes.SetNamedItem(x5)
                                            End If
                                            sub_element_list.AppendChild(sub_sub_element)
                                        Next
                                        sub_element.AppendChild(sub_element_list)
                                    Else
                                        'dans ce cas la : la liste est vide,donc tag=""
                                    End If
                                Else
                                    Dim x3 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, nom_var, Nothing)
                                    x3.Value = val_var
                                    sub_element.Attributes.SetNamedItem(x3)
                                    ' For items of lists named competences, talents or traits, the
                                    ' item is written only if it shows it is held: rang above 0,
                                    ' type "base", bonus_malus above 0 or talentueux True. Items
                                    ' of other lists are always written.
                                    If nom.Equals("competences") Or nom.Equals("talents") Or nom.equals("traits") Then
                                        If nom_var.Equals("rang") Then
                                            If val_var > 0 Then
                                                ajoute_var_dans_le_xml_elt = True
                                            End If
                                        End If
                                        If nom_var.equals("type") Then
                                            If val_var.equals("base") Then
                                                ajoute_var_dans_le_xml_elt = True
                                            End If
                                        End If
                                        If nom_var.equals("bonus_malus") Then
                                            If val_var > 0 Then
                                                ajoute_var_dans_le_xml_elt = True
                                            End If
                                        End If
                                        If nom_var.equals("talentueux") Then
                                            If val_var.equals(True) Then
                                                ajoute_var_dans_le_xml_elt = True
                                            End If
                                        End If
                                    Else
                                        ajoute_var_dans_le_xml_elt = True
                                    End If
                                End If
                            Next
                        Else
                            Dim x6 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                            x6.Value = val(i)
                            sub_element.Attributes.SetNamedItem(x6)
                            ajoute_var_dans_le_xml_elt = True
                        End If
                        If ajoute_var_dans_le_xml_elt.Equals(True) Then element_parent.AppendChild(sub_element)
                    Next
                End If
            ElseIf type_prop.Equals("sorteddictionary`2") Or type_prop.Equals("dictionary`2") Then
                ' Each dictionary entry becomes one element with clef and valeur attributes, so
                ' vigilance 2 in competences becomes <competence clef="vigilance" valeur="2"/>.
                If val.count.Equals(0) Then
                    element_parent_on_ajoute_ou_pas = False
                Else
                    Dim nom_element As String = nom  'on essaie de retirer le s final pour avoir un meilleur nom d'element
                    If nom.endswith("s") Then nom_element = Mid(nom, 1, nom.Length - 1)
                    For Each obj In val
                        Dim sub_element_dict As System.Xml.XmlElement = xmlfile_save_démon.CreateElement(nom_element)
                        Dim key, value
                        key = obj.key
                        value = obj.value
                        Dim x2 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, "clef", Nothing)
                        Dim x4 = xmlfile_save_démon.CreateNode(XmlNodeType.Attribute, "valeur", Nothing)
                        x2.Value = obj.key
                        x4.Value = obj.value
                        sub_element_dict.Attributes.SetNamedItem(x2)
                        sub_element_dict.Attributes.SetNamedItem(x4)
                        element_parent.AppendChild(sub_element_dict)
                    Next
                End If
            Else
                ' The element for an unhandled type is still appended, empty, because its flag
                ' stays True.
                MsgBox("Type non géré dans la sauvegarde du personnage : " & type_prop)
            End If

            If element_parent_on_ajoute_ou_pas.Equals(True) Then xmlfile_save_démon.DocumentElement.AppendChild(element_parent)
        Next

        Dim nom_demon As String = nouveau_démon.nom
        ' A demon with an empty name is saved as "sans nom.démon_dh".
        If nom_demon.Equals("") Then nom_demon = "sans nom"

        Dim nom_fichier As String = nom_demon & ".démon_dh"
        If File.Exists("Data/persos/" & nom_fichier) Then
            ' Answering Yes keeps a copy of the old file as ".bak", overwriting any earlier copy,
            ' and the file is then saved over.
            If CType(MessageBox.Show("Le fichier de démon existe déjà." & vbNewLine & "Faut-il le remplacer ?", "Fichier existant", MessageBoxButtons.YesNo), MsgBoxResult).Equals(MsgBoxResult.Yes) Then
                File.Copy("Data/persos/" & nom_fichier, "Data/persos/" & nom_fichier & ".bak", True)

            Else
                ' Answering No picks the first free numbered name: with "bête.démon_dh" and
                ' "bête1.démon_dh" present, the demon is saved as "bête2.démon_dh".
                Dim extension As Integer = 1
                nom_fichier = nom_demon & extension & ".démon_dh"
                While File.Exists("Data/persos/" & nom_fichier)
                    extension += 1
                    nom_fichier = nom_demon & extension & ".démon_dh"
                End While
            End If
        End If
        xmlfile_save_démon.Save("Data/persos/" & nom_fichier)

        MsgBox("Démon sauvegardé sous " & nom_fichier)

        ' Refilling rebinds the list so the new file appears, and the selection handler only
        ' reacts to it in "read" mode.
        Remplir_combobox()
    End Sub


End Class
