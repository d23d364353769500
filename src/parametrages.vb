' Settings form that builds its controls at run time according to W40KCG.menu_choisi. In
' "extensions" mode it lays out one checkbox per extension of the current game. In "options" mode
' it fills a start-game list and one Oui/Non combobox per option stored in Data/prefs.xml. The
' validate handler finds those controls again by the names the constructor gave them, writes their
' values into the same XML and saves it, so the naming on both sides must stay in step. Option
' Compare Text makes the Select Case on menu_choisi ignore case.
Option Compare Text
Imports System.Xml
Imports System.IO

Public Class parametrages

    Public Sub New()
        InitializeComponent()

        Select Case W40KCG.menu_choisi
            Case "extensions"
                GroupBox_options.Visible = False
                Me.Text = "Extensions et contributions " & jeu_long
                ' Validation is disabled because the handler writes each checkbox state into this
                ' file's extension nodes.
                If Not File.Exists("Data/prefs.xml") Then
                    Me.extensions_valid.Enabled = False
                End If
                ' decalagetop is the 1-based row within a column and decalageleft the column
                ' offset, giving columns of 8 rows 55 px apart and 250 px wide. The first box sits
                ' at top 5, left 10; after the eighth, the row resets, so the ninth box sits at
                ' top 5, left 260.
                Dim decalagetop, decalageleft As Integer
                decalagetop = 1
                decalageleft = 0
                Dim topfirst As Integer = 5
                For Each ext In W40KCG.liste_extensions_v3
                    ' Equals is case-sensitive and ignores Option Compare, so ext.jeu must already
                    ' be lowercase to match.
                    If ext.jeu.Equals(StrConv(jeu, VbStrConv.Lowercase)) Then
                        ' The extension whose id is the game code followed by "50" is never shown.
                        If ext.id.Equals(ext.jeu + "50") Then
                            Continue For
                        End If
                        Dim extensioncbx As New CheckBox
                        ' extensions_valid_Click looks the checkbox up by this exact name.
                        extensioncbx.Name = "checkbox_" + ext.id
                        extensioncbx.Size = New Size(250, 55)
                        extensioncbx.TextAlign = ContentAlignment.MiddleLeft
                        extensioncbx.Text = StrConv(ext.nom, VbStrConv.ProperCase)
                        If ext.contrib = True Then
                            extensioncbx.Text += " (contribution de " + StrConv(ext.auteur, VbStrConv.ProperCase) + ")"
                        End If
                        extensioncbx.Top = topfirst + ((decalagetop - 1) * 55)
                        extensioncbx.Left = decalageleft + 10
                        extensioncbx.AutoCheck = True
                        ' The "01" extension cannot be toggled by the user, and the validate
                        ' handler skips it, so its loaded state never changes here.
                        If ext.id.Equals(ext.jeu + "01") Then
                            extensioncbx.AutoCheck = False
                        End If
                        Dim strfichier As String = "Data/images/" + ext.id + ".png"
                        If File.Exists(strfichier) Then
                            ' The loaded image is copied into a new Bitmap and disposed, so the
                            ' file is released while the checkbox keeps its own copy.
                            Using imgfichier As Image = Image.FromFile(strfichier)
                                extensioncbx.Image = New Bitmap(imgfichier)
                            End Using
                            ' Frees that copy when the checkbox itself is disposed.
                            AddHandler extensioncbx.Disposed, Sub(s As Object, ev As EventArgs) DirectCast(s, CheckBox).Image.Dispose()
                            extensioncbx.ImageAlign = ContentAlignment.MiddleLeft
                            extensioncbx.TextImageRelation = TextImageRelation.ImageBeforeText
                        End If
                        If ext.chargée.Equals(True) Then
                            extensioncbx.Checked = True
                        End If
                        Me.Controls.Add(extensioncbx)
                        decalagetop += 1
                        If decalagetop > 8 Then
                            decalagetop = 1
                            decalageleft += 250
                            topfirst = 5
                        End If
                    End If
                Next
            Case "options"
                Me.Text = "Options"
                GroupBox_options.Visible = True
                ' The saved start game is proper-cased before selection so it can match these
                ' entries; a value not in this list leaves nothing selected.
                combobox_jeu.Items.Add("Dark Heresy")
                combobox_jeu.Items.Add("Rogue Trader")
                combobox_jeu.Items.Add("Deathwatch")
                combobox_jeu.Items.Add("Black Crusade")
                Dim mondoc As New XmlDocument
                If File.Exists("Data/prefs.xml") Then
                    mondoc.Load("Data/prefs.xml")
                    Dim noeudselect As XmlNode = mondoc.SelectSingleNode("//options/jeu_de_départ")
                    If Not noeudselect Is Nothing Then
                        Me.combobox_jeu.SelectedItem = StrConv(noeudselect.Attributes("valeur").Value, VbStrConv.ProperCase)
                    End If
                    ' Option nodes are named after the current game in lowercase, e.g. option_
                    ' followed by the lowercased game name.
                    Dim listeoptions As XmlNodeList = mondoc.SelectNodes("//options/option_" + StrConv(jeu, VbStrConv.Lowercase))
                    If listeoptions.Count > 0 Then ' On verifie qu'il y a bien des options enregistrées pour le jeu en cours
                        ' Rows start at 60 px and are spaced 26 px apart; each label and its
                        ' combobox share a row.
                        Dim top As Integer = 60 ' 1ere hauteur de label
                        Dim decalage As Integer = 0
                        For Each noeud As XmlNode In listeoptions
                            Dim ljeuoption As New Label
                            ' The label gets a textbox_ prefix, which the validate handler ignores
                            ' because it only reads combobox_ controls.
                            ljeuoption.Name = "textbox_" + StrConv(noeud.Attributes("nom").Value, VbStrConv.Lowercase)
                            ljeuoption.Text = fonctions.majuscule(noeud.Attributes("description").Value, False) ' On imprime le nom de l'option
                            ljeuoption.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                            ljeuoption.TextAlign = ContentAlignment.MiddleLeft
                            ljeuoption.Top = top + (decalage * 26)
                            ljeuoption.Left = 6
                            ljeuoption.Width = ljeuoption.PreferredWidth
                            ljeuoption.Height = 21
                            Me.GroupBox_options.Controls.Add(ljeuoption)
                            Dim combooption As New ComboBox
                            combooption.Name = "combobox_" + StrConv(noeud.Attributes("nom").Value, VbStrConv.Lowercase)
                            combooption.Items.Add("Oui")
                            combooption.Items.Add("Non")
                            ' The stored value ("oui"/"non") is proper-cased to match the items.
                            ' Any other value leaves the combobox empty.
                            combooption.SelectedItem = StrConv(noeud.Attributes("valeur").Value, VbStrConv.ProperCase)
                            combooption.DropDownStyle = ComboBoxStyle.DropDownList
                            combooption.Top = top + (decalage * 26)
                            combooption.Left = ljeuoption.Right + 5
                            combooption.Size = New Size(combooption.PreferredSize.Width, 21)
                            Me.GroupBox_options.Controls.Add(combooption)
                            ' The group box and form widths are reset on every row, so the final
                            ' size follows the last row's combobox, not the widest one.
                            Me.GroupBox_options.Size = New Size(combooption.Right + 5, Me.GroupBox_options.Height)
                            Me.Size = New Size(Me.GroupBox_options.Left + Me.GroupBox_options.Right + 8, Me.Height)
                            decalage += 1
                        Next
                    End If
                Else
                    ' Without a preferences file, there is nothing to show or save.
                    Me.GroupBox_options.Enabled = False
                    Me.extensions_valid.Enabled = False
                End If

        End Select


    End Sub

    Private Sub extensions_cancel_Click(sender As Object, e As EventArgs) Handles extensions_cancel.Click
        ' Closes without writing anything.
        Me.Dispose()
    End Sub

    Private Sub extensions_valid_Click(sender As Object, e As EventArgs) Handles extensions_valid.Click
        ' Without the file, the document stays empty, so every node lookup below returns Nothing.
        Dim mondoc As New XmlDocument
        If File.Exists("Data/prefs.xml") Then
            mondoc.Load("Data/prefs.xml")
        End If
        Select Case W40KCG.menu_choisi
            Case "extensions"
                For Each ext In W40KCG.liste_extensions_v3
                    Dim cbx As CheckBox = Me.Controls.Item("checkbox_" + ext.id)
                    If Not cbx Is Nothing And Not ext.id.Equals(ext.jeu + "01") Then
                        ' The in-memory flag is set before the XML node is looked up, so it
                        ' changes even when the node is missing.
                        ext.chargée = CBool(cbx.Checked.ToString)
                        Dim strSearch As String = "//extensions/extension[@id='" + ext.id + "']"
                        Dim ChildNode As XmlNode = mondoc.SelectSingleNode(strSearch)
                        If Not ChildNode Is Nothing Then
                            ' Stored as Boolean.ToString, i.e. "True" or "False".
                            ChildNode.Attributes("chargée").Value = cbx.Checked.ToString
                        Else
                            MsgBox("Impossible de trouver l'extension " + ext.nom)
                        End If
                    End If

                Next
                mondoc.Save("Data/prefs.xml")
                ' Runs only after the save.
                W40KCG.Init_tableaux_xml()
            Case "options"
                Dim noeudselect As XmlNode = mondoc.SelectSingleNode("//options/jeu_de_départ")
                If Not noeudselect Is Nothing Then
                    ' The start game is written as displayed (proper case); the constructor
                    ' proper-cases it again on load.
                    noeudselect.Attributes("valeur").Value = Me.combobox_jeu.SelectedItem
                End If
                For Each controle In Me.GroupBox_options.Controls
                    ' combobox_jeu also has the prefix and must be excluded. The remaining
                    ' comboboxes carry the option name lowercased.
                    If (controle.Name.StartsWith("combobox_")) And Not controle.Name.Equals("combobox_jeu") Then

                        Dim nom As String = Replace(controle.Name, "combobox_", "")
                        ' Example: for a control named "combobox_foo", nom is "foo", and the XPath
                        ' selects the current game's option node whose nom attribute is exactly
                        ' 'foo'. Because XPath comparison is case-sensitive, the attribute in the
                        ' file must be lowercase.
                        Dim strSearch As String = "//options/option_" + StrConv(jeu, VbStrConv.Lowercase) + "[@nom='" + nom + "']"
                        Dim ChildNode As XmlNode = mondoc.SelectSingleNode(strSearch)
                        If Not ChildNode Is Nothing Then
                            ' The value is saved lowercase ("Oui" becomes "oui"). The live
                            ' options_v3 dictionary is updated only for keys it already holds.
                            ChildNode.Attributes("valeur").Value = StrConv(controle.selecteditem, VbStrConv.Lowercase)
                            If W40KCG.options_v3.ContainsKey(nom) Then
                                W40KCG.options_v3.Item(nom) = ChildNode.Attributes("valeur").Value
                            End If

                        Else
                            MsgBox("Impossible de trouver l'option " + nom)
                        End If
                    End If
                Next
                mondoc.Save("Data/prefs.xml")
        End Select


        ' Both modes close the form after saving.
        Me.Dispose()
    End Sub

    Private Sub me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing through the title bar disposes without saving, like the cancel button.
        Me.Dispose()
    End Sub
End Class
