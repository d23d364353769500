' Lists the elements of one category for the current game and can export the category as a PDF
' table drawn over the game's official notes sheet. The constructor uses the caller's text and
' params.jeu to pick a W40KCG collection into liste_element and to set the PDF button. Load binds
' that collection to ListBox_element, and each selection is rendered by reflection into
' RichTextBox_infos with bold labels. While such a window is open, ChoixDuJeuToolStripMenuItem
' stays disabled, and only the window that disabled it enables it again on closing. Option Compare
' Text makes Select Case and = string tests ignore case; Equals calls are unaffected.
Option Compare Text
Imports System.Collections.Generic
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Public Class listes_v3
    ''' <summary>
    ''' Lower-cased Text of the object given to New, so "Pouvoirs Psychiques" becomes "pouvoirs
    ''' psychiques". Every Select Case on the list name, in New and in the PDF export, reads it. The
    ''' export also turns it into file names by replacing spaces with underscores.
    ''' </summary>
    Private liste_demandée As String = ""
    ''' <summary>
    ''' Untyped so it can hold whichever W40KCG collection New selects. Every use reads its items
    ''' late-bound (nom, id and the list-specific members), so each item type only needs those
    ''' members. It keeps its default Nothing when New finds no matching game and list.
    ''' </summary>
    Private liste_element
    Private liste_infos As New Dictionary(Of String, String)
    ''' <summary>
    ''' Property labels gathered by presentation across every element shown so far, after the carac
    ''' and multiple renaming. Contains keeps each label once, and nothing clears the list, so it
    ''' only grows while the window is open. The selection handler bolds each entry it finds in the
    ''' text.
    ''' </summary>
    Private liste_mots_clés As New List(Of String)
    ''' <summary>
    ''' True when ChoixDuJeuToolStripMenuItem was already disabled as this window was built, meaning
    ''' this window did not disable it. FormClosing then leaves the item alone.
    ''' </summary>
    Private menu_déjà_fermé As Boolean = False

    ''' <summary>
    ''' Fills ListBox_element from liste_element with one key-value pair per element: the display
    ''' text is majuscule(nom, False) and the value is the id as a string. It then titles the group
    ''' box with the item count. Any exception is caught and its message shown, so the window still
    ''' opens, with an empty or partial list. That includes the error For Each raises when
    ''' liste_element is still Nothing.
    ''' </summary>
    Private Sub listes_v3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' A plain ArrayList of liste_associative_clef_valeur objects is the data source. The
            ' binding reads the members "texte" and "id" from those objects by name, so these
            ' strings must stay in step with that class.
            Dim maliste As ArrayList = New ArrayList()
            For Each ITEM In liste_element
                Dim le_texte As String = majuscule(ITEM.nom, False)
                Dim le_id As String = ITEM.id.ToString
                maliste.Add(New liste_associative_clef_valeur(le_texte, le_id))
            Next
            ''attribue la liste de libellés en tant que source de données
            ListBox_element.DataSource = maliste
            ListBox_element.DisplayMember = "texte"
            ' ValueMember is set only once items exist, since with an empty ArrayList the binding
            ' has no item from which to resolve the "id" member.
            If maliste.Count > 0 Then
                ListBox_element.ValueMember = "id"
            End If
            ' Setting SelectedItem to Nothing after binding requests no initial selection, so the
            ' info box stays empty until the user picks an entry.
            ListBox_element.SelectedItem = Nothing
            ' The caption is the list name in proper case plus the number of bound items. For
            ' example, "talents de virtuose" with 12 items gives "Talents De Virtuose (12)".
            GroupBox_element.Text = StrConv(liste_demandée, vbProperCase) & " (" & ListBox_element.Items.Count & ")"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the flag recorded in New. A window that found the item already disabled did not
    ''' change it, and so it does not restore it here.
    ''' </summary>
    Private Sub me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If menu_déjà_fermé = False Then
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The parameterless designer constructor is Private, so other code must call New(sender). That
    ''' constructor is the one that chooses the list and records the menu flag.
    ''' </summary>
    Private Sub New()

        ' Cet appel est requis par le concepteur.
        Me.InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub
    ''' <summary>
    ''' Builds the form for the list named by sender's Text under the game in params.jeu.
    ''' InitializeComponent must run first so that bouton_générer_pdf exists before its state is set
    ''' at the end. The menu flag is recorded before the item is disabled, so FormClosing knows
    ''' whether to restore it.
    ''' </summary>
    Sub New(ByVal sender As Object)

        ' Cet appel est requis par le concepteur.
        Me.InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False Then
            menu_déjà_fermé = True
        Else
            menu_déjà_fermé = False
            ' This is the first list window, so it records that it changed the item and then
            ' disables it; FormClosing enables it again.
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = False
        End If

        ' sender is read late-bound, so any object with a Text member works. Option Compare Text
        ' ignores case in the Case labels below, but every other character, accents and spaces
        ' included, must match. For example, "experiences vécues" has no accent on its first e.
        liste_demandée = StrConv(sender.text, vbLowerCase)
        ' PDF export stays allowed unless the chosen DH list is "carrières", "carrières exaltées",
        ' "experiences vécues", "historiques" or "promotions", which clear this flag below.
        Dim choix_génération_pdf As Boolean = True
        ' Two-level choice: the game code picks the branch and the list name picks the collection.
        ' Only the RT branch reports an unknown list name. In the other branches, and for "OW"
        ' which has no lists, liste_element stays Nothing and the PDF flag stays True.
        Select Case params.jeu
            Case "DH"
                Select Case liste_demandée
                    Case "armes"
                        liste_element = W40KCG.liste_armes_darkheresy
                    Case "armures"
                        liste_element = W40KCG.liste_armures_darkheresy
                    Case "carrières"
                        liste_element = W40KCG.liste_carrières_darkheresy
                        choix_génération_pdf = False
                    Case "carrières exaltées"
                        liste_element = W40KCG.liste_carrières_exaltées_darkheresy
                        choix_génération_pdf = False
                    Case "compétences"
                        liste_element = W40KCG.liste_compétences_darkheresy
                    Case "experiences vécues"
                        liste_element = W40KCG.liste_xp_vécues_darkheresy
                        choix_génération_pdf = False
                    Case "historiques"
                        liste_element = W40KCG.liste_historiques_darkheresy
                        choix_génération_pdf = False
                    Case "maîtrises de compétences"
                        liste_element = W40KCG.liste_maitrises_compétences_darkheresy
                    Case "pouvoirs psychiques"
                        liste_element = W40KCG.liste_pouvoirs_darkheresy
                    Case "pouvoirs psychiques exaltés"
                        liste_element = W40KCG.liste_pouvoirs_exaltés_darkheresy
                    Case "promotions"
                        liste_element = W40KCG.liste_promotions_darkheresy
                        choix_génération_pdf = False
                    Case "talents"
                        liste_element = W40KCG.liste_talents_darkheresy
                    Case "talents de virtuose"
                        liste_element = W40KCG.liste_talents_virtuose_darkheresy
                    Case "traits"
                        liste_element = W40KCG.liste_traits_darkheresy
                End Select
            Case "RT"
                Select Case liste_demandée
                    Case "armes"
                        liste_element = W40KCG.liste_armes_roguetrader
                    Case "armures"
                        liste_element = W40KCG.liste_armures_roguetrader
                    Case "compétences"
                        liste_element = W40KCG.liste_compétences_roguetrader
                    Case "techniques psychiques"
                        liste_element = W40KCG.liste_techniques_psy_roguetrader
                    Case "talents"
                        liste_element = W40KCG.liste_talents_roguetrader
                    Case "traits"
                        liste_element = W40KCG.liste_traits_roguetrader
                    Case Else
                        MsgBox("La liste des " & liste_demandée & " n'a pas été définie !")
                End Select
            Case "DW"
                Select Case liste_demandée
                    Case "armes"
                        liste_element = W40KCG.liste_armes_deathwatch
                    Case "armures"
                        liste_element = W40KCG.liste_armures_deathwatch
                    Case "compétences"
                        liste_element = W40KCG.liste_compétences_deathwatch
                    Case "modes escouade"
                        liste_element = W40KCG.liste_modes_escouade_deathwatch
                    Case "pouvoirs psychiques"
                        liste_element = W40KCG.liste_pouvoirs_deathwatch
                    Case "talents"
                        liste_element = W40KCG.liste_talents_deathwatch
                    Case "traits"
                        liste_element = W40KCG.liste_traits_deathwatch
                End Select
            Case "BC"
                Select Case liste_demandée
                    Case "armes"
                        liste_element = W40KCG.liste_armes_blackcrusade
                    Case "armures"
                        liste_element = W40KCG.liste_armures_blackcrusade
                    Case "compétences"
                        liste_element = W40KCG.liste_compétences_blackcrusade
                    Case "pouvoirs psychiques"
                        liste_element = W40KCG.liste_pouvoirs_blackcrusade
                    Case "talents"
                        liste_element = W40KCG.liste_talents_blackcrusade
                    Case "traits"
                        liste_element = W40KCG.liste_traits_blackcrusade
                End Select
            Case "OW"
        End Select
        ' When export is off, the button label itself tells the user that this list has no PDF,
        ' instead of just greying the button out.
        If choix_génération_pdf.Equals(True) Then
            bouton_générer_pdf.Enabled = True
            bouton_générer_pdf.Text = "Générer le PDF"
        Else
            bouton_générer_pdf.Enabled = False
            bouton_générer_pdf.Text = "Pas de génération de PDF pour cet élément"
        End If
    End Sub

    ''' <summary>
    ''' Builds the text shown for one element: one "Label : value" entry per public property found
    ''' by reflection, in the order GetProperties returns them, separated by blank lines. Labels are
    ''' proper-cased, so a property multiple holding True gives the label "Prenable Plusieurs Fois"
    ''' and the value "oui" before majuscule is applied. On any exception the message is shown and
    ''' the text built so far is returned.
    ''' </summary>
    Private Function presentation(ByVal element)
        Dim a_afficher As String = ""
        Try
            Dim myType As Type = element.GetType()
            Dim props As Reflection.PropertyInfo() = myType.GetProperties()
            For Each prop As Reflection.PropertyInfo In props
                ' génère une ligne de textbox pour chaque proprété de l'élément
                Dim le_mot_clé As String = Replace(prop.Name.ToString, "carac", "caractéristique")
                le_mot_clé = Replace(le_mot_clé, "multiple", "prenable plusieurs fois")
                ' Assignment converts the property value to String, so a Boolean becomes "True" or
                ' "False". Option Compare Text makes the next two Replace calls ignore case, so
                ' these become oui and non.
                Dim le_resultat As String = prop.GetValue(element, Nothing)
                le_resultat = Replace(le_resultat, "true", "oui")
                le_resultat = Replace(le_resultat, "false", "non")
                ' Labels are recorded for every property, whatever its value, so the selection
                ' handler knows each label that can appear in the text.
                If liste_mots_clés.Contains(le_mot_clé) = False Then
                    liste_mots_clés.Add(le_mot_clé)
                End If
                If le_mot_clé.Equals("provenance") Then
                    ' For provenance, the raw property value is replaced in le_resultat by what
                    ' Infos_extension returns for that value with "nom".
                    le_resultat = Replace(le_resultat, prop.GetValue(element, Nothing), Infos_extension(prop.GetValue(element, Nothing), "nom"))
                End If
                If le_mot_clé.Equals("caractéristique") Then
                    ' A characteristic code is swapped for its W40KCG.dico_caractéristiques entry
                    ' only when the dictionary has that key. An unknown code is shown as stored
                    ' instead of raising KeyNotFoundException.
                    If W40KCG.dico_caractéristiques.ContainsKey(prop.GetValue(element, Nothing)) Then
                        le_resultat = Replace(le_resultat, prop.GetValue(element, Nothing), W40KCG.dico_caractéristiques(prop.GetValue(element, Nothing)))
                    End If
                End If
                If le_mot_clé.Equals("condition") Or le_mot_clé.Equals("effet") Then
                    ' condition and effet go through Rendre_texte_lisible, the same helper the PDF
                    ' export applies to weapon attributes and talent effects.
                    le_resultat = Rendre_texte_lisible(le_resultat)
                End If
                ' The blank-line separator is added before every entry but the first, so the text
                ' never starts with empty lines.
                If Not a_afficher.Equals("") Then
                    a_afficher = a_afficher & vbCrLf & vbCrLf
                End If
                ' The label is proper-cased and the value goes through majuscule(..., False). The
                ' selection handler searches for exactly "Label :", so this format and that search
                ' string must change together.
                a_afficher = a_afficher & StrConv(le_mot_clé, vbProperCase) & " : " & majuscule(le_resultat, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        presentation = a_afficher
    End Function

    ''' <summary>
    ''' Shows the selected element, then bolds the labels. The element is fetched again from
    ''' liste_element by its id through Récupère_élément_par_param, because the bound pair holds
    ''' only text and id. The bolding loop runs even when nothing is selected, re-applying to
    ''' whatever text is already in the box.
    ''' </summary>
    Private Sub Listbox_element_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_element.SelectedIndexChanged
        ' sender is the list box read late-bound; VB late binding ignores the case of member
        ' names, so selecteditem and Selecteditem resolve to the same property.
        If sender.selecteditem IsNot Nothing Then
            RichTextBox_infos.Clear()
            Dim x
            x = Récupère_élément_par_param(liste_element, sender.Selecteditem.id.ToString, "id")
            RichTextBox_infos.Text = presentation(x)

        End If

        ' For each known label, Find gives the position of its first "Label :" and that span is
        ' made bold. Only the first occurrence per label is formatted, and labels gathered from
        ' earlier elements are searched too.
        For i = 0 To liste_mots_clés.Count - 1
            Me.RichTextBox_infos.SelectionStart = Me.RichTextBox_infos.Find(StrConv(liste_mots_clés(i), vbProperCase) & " :")
            ' The length is the label plus the two characters " :", so "Nom :" spans 3 + 2 = 5
            ' characters. Proper case does not change length, so the stored label length fits the
            ' proper-cased text.
            Me.RichTextBox_infos.SelectionLength = liste_mots_clés(i).Length + 2
            ' A new Font is built from the selection's current font with Bold as its whole style,
            ' which replaces any other style on that span.
            Me.RichTextBox_infos.SelectionFont = New System.Drawing.Font(Me.RichTextBox_infos.SelectionFont, System.Drawing.FontStyle.Bold)
        Next
    End Sub

    ''' <summary>
    ''' Exports the current list as a PDF in three passes over files under Data/persos. First the
    ''' official sheet gets the title stamped and flattened (_temp). Next a table document flows
    ''' over the page size and margins taken from that sheet (_tableau). Last, one output page is
    ''' made per table page, with the sheet drawn under it. The two intermediate files are deleted
    ''' at the end; paths are relative to the current directory, and FileMode.Create overwrites
    ''' earlier outputs.
    ''' </summary>
    Private Sub bouton_générer_pdf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bouton_générer_pdf.Click
        ' For example, "pouvoirs psychiques" under "DH" gives
        ' liste_des_pouvoirs_psychiques_temp.pdf, liste_des_pouvoirs_psychiques_tableau.pdf and
        ' finally liste_des_pouvoirs_psychiques_DH.pdf.
        Dim le_nom_fichier As String = Replace(liste_demandée, " ", "_")
        Dim lecteurPDF_original As PdfReader = Nothing
        'Lecture de la feuille de notes officielle du jeu
        Select Case params.jeu
            Case "BC"
                ' Each game has its own blank sheet, and DH uses the ascension variant. OW has
                ' none, and the handler returns before any file is created.
                lecteurPDF_original = New PdfReader("Data/BC/BC_feuille_notes_officielle.pdf")
            Case "DH"
                lecteurPDF_original = New PdfReader("Data/DH/DH_feuille_notes_officielle_ascension.pdf")
            Case "DW"
                lecteurPDF_original = New PdfReader("Data/DW/DW_feuille_notes_officielle.pdf")
            Case "OW"
                Exit Sub
            Case "RT"
                lecteurPDF_original = New PdfReader("Data/RT/RT_feuille_notes_officielle.pdf")
        End Select
        'Création du fichier temporaire (titre)
        Dim fluxTitre As New FileStream("Data/persos/liste_des_" & le_nom_fichier & "_temp.pdf", FileMode.Create, FileAccess.Write)
        ' The stamper copies the sheet into fluxTitre and fills the form field named "titre".
        ' SetField returns False without raising an error when a sheet has no such field, and that
        ' page then carries no title.
        Dim sorTitre As New PdfStamper(lecteurPDF_original, fluxTitre)
        Dim remplisseurTitre As AcroFields = sorTitre.AcroFields
        remplisseurTitre.SetField("titre", "Liste des " & liste_demandée)
        ' Flattening writes the field value into the page content and drops the form. The title
        ' then survives being imported as a page template later, since imported pages do not carry
        ' form fields.
        sorTitre.FormFlattening = True
        ' The stamper is closed before the stream so the stamped PDF is completely written before
        ' the next step reads it back.
        sorTitre.Close()
        fluxTitre.Close()

        'Lecture de la feuille de personnge originale
        lecteurPDF_original = New PdfReader("Data/persos/liste_des_" & le_nom_fichier & "_temp.pdf")


        'Création du fichier temporaire (tableau)
        Dim doc As Document = Nothing
        Select Case params.jeu
            Case "BC"
                ' Margins are left, right, top and bottom in points, and they vary by game; the
                ' table flows only inside them. For example, DH leaves 75 points at the top and 40
                ' at the bottom of every page.
                doc = New Document(lecteurPDF_original.GetPageSize(1), 30, 26, 60, 65)
            Case "DH"
                doc = New Document(lecteurPDF_original.GetPageSize(1), 25, 25, 75, 40)
            Case "DW"
                doc = New Document(lecteurPDF_original.GetPageSize(1), 30, 25, 75, 50)
            Case "OW"
            Case "RT"
                doc = New Document(lecteurPDF_original.GetPageSize(1), 25, 25, 75, 40)
        End Select
        Dim fluxTableau As New FileStream("Data/persos/liste_des_" & le_nom_fichier & "_tableau.pdf", FileMode.Create, FileAccess.Write)
        Dim pdfTableauWrite As PdfWriter = PdfWriter.GetInstance(doc, fluxTableau)
        ' The PdfWriter is attached before Open, and after Open the first page's direct content
        ' can receive the background.
        doc.Open()

        'Ajout du template en fond
        Dim cb As PdfContentByte = pdfTableauWrite.DirectContent
        ' Page 1 of the titled sheet is drawn at the origin, once, before any table is added, so
        ' only the first page of the _tableau file gets it. The final pass supplies the background
        ' for the other pages.
        Dim page As PdfImportedPage = pdfTableauWrite.GetImportedPage(lecteurPDF_original, 1)
        cb.AddTemplate(page, 0, 0)

        Dim pdfTable As PdfPTable = Nothing
        Dim pdfTable2 As PdfPTable = Nothing
        ' Cells use 8-point Helvetica and headers use 10-point bold Helvetica. The modes escouade
        ' branch measures text with these same fonts, so changing them changes its computed column
        ' widths.
        Dim sousTitre As Font = New Font(iTextSharp.text.Font.HELVETICA, 8)
        Dim leTitre As Font = New Font(iTextSharp.text.Font.HELVETICA, 10, iTextSharp.text.Font.BOLD)
        Dim droite_infos As iTextSharp.text.pdf.PdfPCell

        ' Ligne d'informations pour la liste    
        Select Case liste_demandée
            Case "armes"
                Dim liste_recuperee
                Select Case params.jeu
                    Case "DH"
                        liste_recuperee = W40KCG.liste_armes_darkheresy
                    Case "RT"
                        liste_recuperee = W40KCG.liste_armes_roguetrader
                    Case "DW"
                        liste_recuperee = W40KCG.liste_armes_deathwatch
                    Case "BC"
                        liste_recuperee = W40KCG.liste_armes_blackcrusade
                    Case "OW"
                End Select

                ' Weapons are split into two 11-column tables with the same header layout: melee
                ' in pdfTable and ranged in pdfTable2. Each row must add exactly 11 cells to one
                ' table. Adding a column means changing the count, the width array, the header and
                ' the row cells together.
                pdfTable = New PdfPTable(11)
                ' These are relative widths that sum to 99, and the table spans the full text
                ' width. Nom receives 10/99 of that width and Description 22/99.
                Dim tailleColonne As Single() = {10, 11, 7, 7, 7, 9, 6, 4, 6, 10, 22}
                pdfTable.SetWidths(tailleColonne)
                pdfTable2 = New PdfPTable(11)
                pdfTable2.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Armes de corps à corps", leTitre))
                droite_infos.Colspan = 11
                droite_infos.HorizontalAlignment = 1
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Armes à distance", leTitre))
                droite_infos.Colspan = 11
                droite_infos.HorizontalAlignment = 1
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Type", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Groupe", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Portée", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Modes", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Dégâts", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Pén.", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("AT", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Rch.", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Attributs", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                pdfTable2.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    ' Type drops the substring "armes " and groupe shortens "corps à corps" to
                    ' "cac" to fit the narrow columns. For example, "armes de base" becomes "De
                    ' Base".
                    droite_infos = New PdfPCell(New Phrase(StrConv(Replace(ligne.type, "armes ", ""), vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    droite_infos = New PdfPCell(New Phrase(StrConv(Replace(ligne.groupe, "corps à corps", "cac"), vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    ' Range gets a metre suffix unless it is the placeholder "-". So "30" becomes
                    ' "30 m", and "-" stays "-".
                    Dim portee As String = ligne.portée
                    If Not (portee.Equals("-")) Then
                        portee = portee & " m"
                    End If
                    droite_infos = New PdfPCell(New Phrase(StrConv(portee, vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.modes, vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    ' Damage and damage type share one cell, with the type upper-cased after a
                    ' space.
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.dégâts, vbProperCase) & " " & StrConv(ligne.type_dégâts, vbUpperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.pénétration, vbProperCase), sousTitre))

                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.autonomie, vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.rechargement, vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If

                    ' Attributes pass through Rendre_texte_lisible before proper case, like
                    ' condition and effet in presentation.
                    droite_infos = New PdfPCell(New Phrase(StrConv(Rendre_texte_lisible(ligne.attributs), vbProperCase), sousTitre))
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If
                    ' When the description contains ". voir ", only the text after its first
                    ' occurrence is printed, up to the next occurrence if there are several. For
                    ' example, "A. voir B" prints majuscule("B", False). The armour branch uses
                    ' the same rule.
                    Dim descr = Split(ligne.description, ". voir ")
                    If descr.Count > 1 Then
                        droite_infos = New PdfPCell(New Phrase(majuscule(descr(1), False), sousTitre))
                    Else
                        droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    End If
                    If ligne.genre = "distance" Then
                        pdfTable2.AddCell(droite_infos)
                    Else
                        pdfTable.AddCell(droite_infos)
                    End If
                Next
            Case "armures"
                Dim liste_recuperee
                Select Case params.jeu
                    Case "DH"
                        liste_recuperee = W40KCG.liste_armures_darkheresy
                    Case "RT"
                        liste_recuperee = W40KCG.liste_armures_roguetrader
                    Case "DW"
                        liste_recuperee = W40KCG.liste_armures_deathwatch
                    Case "BC"
                        liste_recuperee = W40KCG.liste_armures_blackcrusade
                    Case "OW"
                End Select

                ' Armour uses a single 7-column table. The four PA values are placed as they are,
                ' without case conversion.
                pdfTable = New PdfPTable(7)
                Dim tailleColonne As Single() = {30, 9, 7, 7, 7, 8, 32}
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Type", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("PA Tête", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("PA Bras", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("PA Corps", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("PA Jambes", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)

                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.type, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)

                    droite_infos = New PdfPCell(New Phrase(ligne.pa_tête, sousTitre))
                    pdfTable.AddCell(droite_infos)

                    droite_infos = New PdfPCell(New Phrase(ligne.pa_bras, sousTitre))
                    pdfTable.AddCell(droite_infos)

                    droite_infos = New PdfPCell(New Phrase(ligne.pa_corps, sousTitre))
                    pdfTable.AddCell(droite_infos)

                    droite_infos = New PdfPCell(New Phrase(ligne.pa_jambes, sousTitre))
                    pdfTable.AddCell(droite_infos)
                    Dim descr = Split(ligne.description, ". voir ")
                    If descr.Count > 1 Then
                        droite_infos = New PdfPCell(New Phrase(majuscule(descr(1), False), sousTitre))
                    Else
                        droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    End If
                    pdfTable.AddCell(droite_infos)
                Next
            Case "compétences"
                Dim liste_recuperee = Nothing
                Dim tailleColonne As Single() = Nothing
                pdfTable = Nothing
                ' Column count and widths depend on the game. BC adds an Align. column, hence 5
                ' columns and its own widths; the other games use 4.
                Select Case params.jeu
                    Case "DH"
                        liste_recuperee = W40KCG.liste_compétences_darkheresy
                        pdfTable = New PdfPTable(4)
                        tailleColonne = {21, 9, 10, 60}
                    Case "RT"
                        liste_recuperee = W40KCG.liste_compétences_roguetrader
                        pdfTable = New PdfPTable(4)
                        tailleColonne = {41, 19, 10, 30}
                    Case "DW"
                        liste_recuperee = W40KCG.liste_compétences_deathwatch
                        pdfTable = New PdfPTable(4)
                        tailleColonne = {21, 9, 10, 60}
                    Case "BC"
                        liste_recuperee = W40KCG.liste_compétences_blackcrusade
                        pdfTable = New PdfPTable(5)
                        tailleColonne = {21, 7, 6, 7, 60}
                    Case "OW"
                End Select
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                ' The optional BC header cell and the optional BC row cell test the same
                ' condition, which keeps header and rows at the same number of cells.
                If params.jeu.Equals("BC") Then
                    droite_infos = New PdfPCell(New Phrase("Align.", leTitre))
                    pdfTable.AddCell(droite_infos)
                End If
                droite_infos = New PdfPCell(New Phrase("Carac.", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Type", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    If params.jeu.Equals("BC") Then
                        droite_infos = New PdfPCell(New Phrase(StrConv(ligne.alignement, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.carac, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.type, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            ' The button is disabled for these lists in New, so this branch only shows a message,
            ' closes the files opened so far and stops. Keep both places in step.
            Case "historiques", "experiences vécues", "promotions", "carrières", "carrières exaltées"
                MsgBox("Pas de génération de PDF pour le moment")
                doc.Close()
                fluxTableau.Close()
                lecteurPDF_original.Close()
                Exit Sub
            Case "maîtrises de compétences"
                ' New offers this list only for DH, so the DH collection is used here without
                ' checking params.jeu.
                Dim liste_recuperee = W40KCG.liste_maitrises_compétences_darkheresy
                pdfTable = New PdfPTable(3)
                Dim tailleColonne As Single() = {20, 20, 40}
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Compétences +20", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    Dim condition_opposable As String = ""
                    ' condition lists skill ids separated by "/". Each id is looked up among the
                    ' DH skills and replaced by that skill's name. An id that is not found is
                    ' printed with any "comp;" text removed. The results are joined with ", ".
                    For Each condition In Split(ligne.condition, "/")
                        Dim la_competence = Récupère_élément_par_param(W40KCG.liste_compétences_darkheresy, condition, "id")
                        If condition_opposable.Equals("") = False Then
                            condition_opposable = condition_opposable & ", "
                        End If
                        If la_competence IsNot Nothing Then
                            condition_opposable = condition_opposable & majuscule(la_competence.nom, False)
                        Else
                            condition_opposable = condition_opposable & majuscule(Replace(condition, "comp;", ""), False)
                        End If
                    Next
                    droite_infos = New PdfPCell(New Phrase(condition_opposable, sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            Case "modes escouade"
                'récupération de la liste
                Dim liste_recuperee = W40KCG.liste_modes_escouade_deathwatch
                ' Squad modes size their first six columns from content. Each width is the largest
                ' of the header and every cell text, measured with Chunk.GetWidthPoint in the font
                ' used to print it. Chapitre is fixed at 50 points rather than measured, and
                ' Effets takes what remains.
                pdfTable = New PdfPTable(7)
                Dim morceau As Chunk
                Dim largeur_nom As Single
                Dim largeur_chapitre As Single
                Dim largeur_type As Single
                Dim largeur_action As Single
                Dim largeur_cout As Single
                Dim largeur_maintien As Single
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                morceau = New Chunk("Nom", leTitre)
                largeur_nom = morceau.GetWidthPoint
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Chapitre", leTitre))
                morceau = New Chunk("Chapitre", leTitre)
                largeur_chapitre = 50
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Type", leTitre))
                morceau = New Chunk("Type", leTitre)
                largeur_type = morceau.GetWidthPoint
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Action", leTitre))
                morceau = New Chunk("Action", leTitre)
                largeur_action = morceau.GetWidthPoint
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Coût", leTitre))
                morceau = New Chunk("Coût", leTitre)
                largeur_cout = morceau.GetWidthPoint
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Maintien", leTitre))
                morceau = New Chunk("Maintien", leTitre)
                largeur_maintien = morceau.GetWidthPoint
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Effets", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    'Nom du mode
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.nom, False), sousTitre))
                    morceau = New Chunk(majuscule(ligne.nom, False), sousTitre)
                    largeur_nom = Math.Max(largeur_nom, morceau.GetWidthPoint)
                    pdfTable.AddCell(droite_infos)
                    ' Chapitre correspondant
                    Dim chapitre = ""
                    ' The chapter column lists every DW chapter whose assault or defence squad
                    ' mode equals this mode's id, separated by commas. When none matches, the mode
                    ' is labelled "codex".
                    For Each chapitre_espace In W40KCG.liste_chapitres_deathwatch
                        If chapitre_espace.mode_escouade_assaut.Equals(ligne.id) Or chapitre_espace.mode_escouade_defense.Equals(ligne.id) Then
                            If chapitre.Equals("") = False Then
                                chapitre = chapitre & ", "
                            End If
                            chapitre = chapitre & chapitre_espace.nom
                        End If
                    Next
                    If chapitre.Equals("") Then
                        chapitre = "codex"
                    End If
                    droite_infos = New PdfPCell(New Phrase(StrConv(chapitre, vbProperCase), sousTitre))
                    morceau = New Chunk(StrConv(chapitre, vbProperCase), sousTitre)
                    pdfTable.AddCell(droite_infos)
                    'Type
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.type, False), sousTitre))
                    morceau = New Chunk(majuscule(ligne.type, False), sousTitre)
                    largeur_type = Math.Max(largeur_type, morceau.GetWidthPoint)
                    pdfTable.AddCell(droite_infos)
                    'Action
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.action, False), sousTitre))
                    morceau = New Chunk(majuscule(ligne.action, False), sousTitre)
                    largeur_action = Math.Max(largeur_action, morceau.GetWidthPoint)
                    pdfTable.AddCell(droite_infos)
                    'Coût
                    droite_infos = New PdfPCell(New Phrase(CStr(ligne.cout), sousTitre))
                    ' Cost and upkeep values are centred (alignment 1), unlike the other columns.
                    droite_infos.HorizontalAlignment = 1
                    morceau = New Chunk(CStr(ligne.cout), sousTitre)
                    largeur_cout = Math.Max(largeur_cout, morceau.GetWidthPoint)
                    pdfTable.AddCell(droite_infos)
                    'Maintien
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.maintien, False), sousTitre))
                    droite_infos.HorizontalAlignment = 1
                    morceau = New Chunk(majuscule(ligne.maintien, False), sousTitre)
                    largeur_maintien = Math.Max(largeur_maintien, morceau.GetWidthPoint)
                    pdfTable.AddCell(droite_infos)
                    'Effet
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.effet, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
                ' The table is fixed at the imported page's width minus 55 points. LockedWidth
                ' makes this absolute width take precedence over the WidthPercentage of 100 set
                ' after the Select.
                pdfTable.TotalWidth = page.Width - 55
                pdfTable.LockedWidth = True
                ' Each measured column gets 5 points of padding, and the last column receives the
                ' rest: page.Width - 55 - 30 - the six measured widths, where 30 is the six
                ' paddings. With a 595-point page and measured widths summing to 300, Effets gets
                ' 595 - 55 - 30 - 300 = 210 points, and all seven widths add up to 540.
                Dim largeur_colonne As Single() = {largeur_nom + 5, largeur_chapitre + 5, largeur_type + 5, largeur_action + 5, largeur_cout + 5, largeur_maintien + 5, page.Width - 55 - 30 - largeur_nom - largeur_chapitre - largeur_type - largeur_action - largeur_cout - largeur_maintien}
                pdfTable.SetWidths(largeur_colonne)
            Case "pouvoirs psychiques", "techniques psychiques"
                Dim liste_recuperee = Nothing
                Dim tailleColonne As Single() = Nothing
                pdfTable = Nothing
                ' The column layout depends on the game: DH and BC have 7 columns and DW has 8
                ' with Chapitre. RT has 10, using Branche, Cout, Condition, Test and Focal. in
                ' place of Action and Opposé. Header and row cells are switched by the same game
                ' tests, so a change to one condition needs the matching condition and width array
                ' changed too.
                Select Case params.jeu
                    Case "DH"
                        liste_recuperee = W40KCG.liste_pouvoirs_darkheresy
                        pdfTable = New PdfPTable(7)
                        tailleColonne = {11, 9, 7, 8, 9, 5, 51}
                    Case "RT"
                        liste_recuperee = W40KCG.liste_techniques_psy_roguetrader
                        pdfTable = New PdfPTable(10)
                        tailleColonne = {13, 11, 11, 5, 14, 10, 7, 9, 5, 15}
                    Case "DW"
                        liste_recuperee = W40KCG.liste_pouvoirs_deathwatch
                        pdfTable = New PdfPTable(8)
                        tailleColonne = {11, 9, 10, 7, 8, 9, 5, 41}
                    Case "BC"
                        liste_recuperee = W40KCG.liste_pouvoirs_blackcrusade
                        pdfTable = New PdfPTable(7)
                        tailleColonne = {11, 9, 7, 8, 11, 7, 47}
                    Case "OW"
                End Select

                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                If params.jeu.Equals("RT") Then
                    droite_infos = New PdfPCell(New Phrase("Branche", leTitre))
                    pdfTable.AddCell(droite_infos)
                End If
                droite_infos = New PdfPCell(New Phrase("Discipline", leTitre))
                pdfTable.AddCell(droite_infos)
                If params.jeu.Equals("DW") Then
                    droite_infos = New PdfPCell(New Phrase("Chapitre", leTitre))
                    pdfTable.AddCell(droite_infos)
                End If
                If params.jeu.Equals("RT") Then
                    droite_infos = New PdfPCell(New Phrase("Cout", leTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase("Condition", leTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase("Test", leTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase("Focal.", leTitre))
                    pdfTable.AddCell(droite_infos)
                Else
                    droite_infos = New PdfPCell(New Phrase("Action", leTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase("Opposé", leTitre))
                    pdfTable.AddCell(droite_infos)
                End If
                droite_infos = New PdfPCell(New Phrase("Portée", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Prol.", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    If params.jeu.Equals("RT") Then
                        droite_infos = New PdfPCell(New Phrase(StrConv(ligne.branche, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.discipline, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    If params.jeu.Equals("RT") Then
                        droite_infos = New PdfPCell(New Phrase(StrConv(ligne.cout, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    If params.jeu.Equals("RT") Then
                        ' RT conditions use ";", "/" and "||" as separators, which become a space,
                        ' " et " and " ou ". So "a;b/c||d" reads "a b et c ou d".
                        Dim condition_rt = Replace(ligne.condition, ";", " ")
                        condition_rt = Replace(condition_rt, "/", " et ")
                        condition_rt = Replace(condition_rt, "||", " ou ")
                        droite_infos = New PdfPCell(New Phrase(majuscule(condition_rt, False), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    If params.jeu.Equals("RT") Then
                        droite_infos = New PdfPCell(New Phrase(StrConv(ligne.test, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    ' DW's chapter cell comes after Discipline and before Action, matching the
                    ' header order above.
                    If params.jeu.Equals("DW") Then
                        droite_infos = New PdfPCell(New Phrase(StrConv(ligne.chapitre, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    If Not params.jeu.Equals("RT") Then
                        droite_infos = New PdfPCell(New Phrase(majuscule(ligne.action, False), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    Else
                        droite_infos = New PdfPCell(New Phrase(majuscule(ligne.focalisation, False), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    Dim opposé = ""
                    If Not params.jeu.Equals("RT") Then
                        ' For BC, the Opposé column shows pouvoir_corrompu and the Prol. column
                        ' shows maintien, under the same headings as the other games. In both,
                        ' true and false become oui and non.
                        If params.jeu.Equals("BC") Then
                            opposé = ligne.pouvoir_corrompu
                        Else
                            opposé = ligne.opposé
                        End If
                        opposé = Replace(opposé, "true", "oui")
                        opposé = Replace(opposé, "false", "non")
                        droite_infos = New PdfPCell(New Phrase(StrConv(opposé, vbProperCase), sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.portée, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    If params.jeu.Equals("BC") Then
                        opposé = ligne.maintien
                    Else
                        opposé = ligne.prolongeable
                    End If
                    opposé = Replace(opposé, "true", "oui")
                    opposé = Replace(opposé, "false", "non")
                    droite_infos = New PdfPCell(New Phrase(StrConv(opposé, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            Case "pouvoirs psychiques exaltés"
                Dim liste_recuperee = W40KCG.liste_pouvoirs_exaltés_darkheresy
                ' Exalted powers are a DH-only list with a fixed 8-column layout that includes
                ' Rang.
                pdfTable = New PdfPTable(8)
                Dim tailleColonne As Single() = {11, 11, 6, 7, 8, 9, 5, 43}
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Discipline", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Rang", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Action", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Opposé", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Portée", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Prol.", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                Dim oppose As String
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.discipline, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.rang, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.action, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    oppose = ligne.opposé
                    oppose = Replace(oppose, "true", "oui")
                    oppose = Replace(oppose, "false", "non")
                    droite_infos = New PdfPCell(New Phrase(StrConv(oppose, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.portée, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    oppose = ligne.prolongeable
                    oppose = Replace(oppose, "true", "oui")
                    oppose = Replace(oppose, "false", "non")
                    droite_infos = New PdfPCell(New Phrase(StrConv(oppose, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            Case "talents", "traits"

                Dim liste_recuperee = Nothing
                Dim tailleColonne As Single() = Nothing
                ' Talents are chosen first for every game. For "traits", the second Select
                ' replaces both the table and the collection, so the first table is discarded. BC
                ' talents get a 4-column table with Niv., while BC traits get only 3.
                Select Case params.jeu
                    Case "DH"
                        pdfTable = New PdfPTable(3)
                        tailleColonne = {20, 30, 50}
                        liste_recuperee = W40KCG.liste_talents_darkheresy
                    Case "RT"
                        pdfTable = New PdfPTable(3)
                        tailleColonne = {20, 30, 50}
                        liste_recuperee = W40KCG.liste_talents_roguetrader
                    Case "DW"
                        pdfTable = New PdfPTable(3)
                        tailleColonne = {20, 30, 50}
                        liste_recuperee = W40KCG.liste_talents_deathwatch
                    Case "BC"
                        pdfTable = New PdfPTable(4)
                        tailleColonne = {20, 4, 36, 40}
                        liste_recuperee = W40KCG.liste_talents_blackcrusade
                    Case "OW"
                End Select
                If liste_demandée.Equals("traits") Then
                    Select Case params.jeu
                        Case "DH"
                            pdfTable = New PdfPTable(3)
                            tailleColonne = {20, 30, 50}
                            liste_recuperee = W40KCG.liste_traits_darkheresy
                        Case "RT"
                            pdfTable = New PdfPTable(3)
                            tailleColonne = {15, 35, 50}
                            liste_recuperee = W40KCG.liste_traits_roguetrader
                        Case "DW"
                            pdfTable = New PdfPTable(3)
                            tailleColonne = {20, 30, 50}
                            liste_recuperee = W40KCG.liste_traits_deathwatch
                        Case "BC"
                            pdfTable = New PdfPTable(3)
                            tailleColonne = {20, 30, 50}
                            liste_recuperee = W40KCG.liste_traits_blackcrusade
                        Case "OW"
                    End Select
                End If
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)

                ' Niv. appears only for BC talents. The identical test in the row loop keeps rows
                ' at 4 cells for those and 3 otherwise.
                If params.jeu.Equals("BC") And liste_demandée.Equals("talents") Then
                    droite_infos = New PdfPCell(New Phrase("Niv.", leTitre))
                    pdfTable.AddCell(droite_infos)
                End If

                droite_infos = New PdfPCell(New Phrase("Effet", leTitre))
                pdfTable.AddCell(droite_infos)

                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)

                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    If params.jeu.Equals("BC") And liste_demandée.Equals("talents") Then
                        droite_infos = New PdfPCell(New Phrase(ligne.niveau, sousTitre))
                        pdfTable.AddCell(droite_infos)
                    End If
                    Dim effet_avec_remplacement = ""
                    ' effet may hold several parts separated by "/", each possibly prefixed with
                    ' the element's own name and " : ". That prefix is removed from each part, and
                    ' the parts are joined again with "/". For example, nom "X" with effet "X :
                    ' +10/X : relance" gives "+10/relance".
                    Dim decoupage = Split(ligne.effet, "/")
                    For i = 0 To decoupage.Count - 1
                        If i > 0 Then
                            effet_avec_remplacement = effet_avec_remplacement & "/"
                        End If
                        effet_avec_remplacement = effet_avec_remplacement & Replace(decoupage(i), ligne.nom & " : ", "")
                    Next

                    droite_infos = New PdfPCell(New Phrase(majuscule(Rendre_texte_lisible(effet_avec_remplacement), False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            Case "talents de virtuose"
                Dim liste_recuperee = W40KCG.liste_talents_virtuose_darkheresy
                pdfTable = New PdfPTable(4)
                Dim tailleColonne As Single() = {20, 30, 20, 30}
                pdfTable.SetWidths(tailleColonne)
                ' Entete du tableau
                droite_infos = New PdfPCell(New Phrase("Nom", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Effet", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Remplace", leTitre))
                pdfTable.AddCell(droite_infos)
                droite_infos = New PdfPCell(New Phrase("Description", leTitre))
                pdfTable.AddCell(droite_infos)
                'Infos chaque entrée
                For Each ligne In liste_recuperee
                    droite_infos = New PdfPCell(New Phrase(StrConv(ligne.nom, vbProperCase), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    Dim effet_avec_remplacement = ""
                    Dim decoupage = Split(ligne.effet, "/")
                    For i = 0 To decoupage.Count - 1
                        If i > 0 Then
                            effet_avec_remplacement = effet_avec_remplacement & "/"
                        End If
                        effet_avec_remplacement = effet_avec_remplacement & Replace(decoupage(i), ligne.nom & " : ", "")
                    Next

                    droite_infos = New PdfPCell(New Phrase(majuscule(Rendre_texte_lisible(effet_avec_remplacement), False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                    Dim remplacement_avec_remplacement As String = ""
                    Dim decoupage2 = Split(ligne.remplace, "/")
                    For i = 0 To decoupage2.Count - 1
                        ' remplace lists talent ids separated by "/". Each id is looked up among
                        ' the DH talents and shown by name, or with "talent;" removed when not
                        ' found, and the results are joined with ", ".
                        Dim la_competence = Récupère_élément_par_param(W40KCG.liste_talents_darkheresy, decoupage2(i), "id")
                        If remplacement_avec_remplacement.Equals("") = False Then
                            remplacement_avec_remplacement = remplacement_avec_remplacement & ", "
                        End If
                        If la_competence IsNot Nothing Then
                            remplacement_avec_remplacement = remplacement_avec_remplacement & majuscule(la_competence.nom, False)
                        Else
                            remplacement_avec_remplacement = remplacement_avec_remplacement & majuscule(Replace(decoupage2(i), "talent;", ""), False)
                        End If
                    Next

                    droite_infos = New PdfPCell(New Phrase(remplacement_avec_remplacement, sousTitre))
                    pdfTable.AddCell(droite_infos)
                    droite_infos = New PdfPCell(New Phrase(majuscule(ligne.description, False), sousTitre))
                    pdfTable.AddCell(droite_infos)
                Next
            Case Else
                ' A list name with no layout here only shows that name and leaves, so no table is
                ' added.
                MsgBox(liste_demandée)
                Exit Sub
        End Select
        ' The first row repeats at the top of every page. For weapons, the title row and the
        ' column header row repeat together, which is why both tables use 2.
        pdfTable.HeaderRows = 1
        If pdfTable2 IsNot Nothing Then
            pdfTable.HeaderRows = 2
        End If
        pdfTable.WidthPercentage = 100
        doc.Add(pdfTable)
        If pdfTable2 IsNot Nothing Then
            pdfTable2.HeaderRows = 2
            pdfTable2.WidthPercentage = 100
            ' The ranged table starts 10 points below the melee table and may continue onto the
            ' following pages.
            pdfTable2.SpacingBefore = 10
            doc.Add(pdfTable2)
        End If
        ' Closing the document ends the last page and writes the _tableau file, which must be
        ' complete before the PdfReader below opens it.
        doc.Close()
        fluxTableau.Close()

        'Création du fichier définitif
        Dim lecteurPDF_tableau As New PdfReader("Data/persos/liste_des_" & le_nom_fichier & "_tableau.pdf")
        ' doc2 only receives imported templates drawn at fixed positions, so its margins move
        ' nothing. Its page size again comes from the titled sheet.
        Dim doc2 As New Document(lecteurPDF_original.GetPageSize(1), 30, 30, 75, 10)
        Dim flux As New FileStream("Data/persos/liste_des_" & le_nom_fichier & "_" & params.jeu & ".pdf", FileMode.Create, FileAccess.Write)
        Dim sor As PdfWriter = PdfWriter.GetInstance(doc2, flux)
        doc2.Open()


        ' Determination du nombre de pages du tableau
        For i = 1 To lecteurPDF_tableau.NumberOfPages
            doc2.NewPage()
            Dim contenu As PdfContentByte = sor.DirectContent
            Dim page1 As PdfImportedPage = sor.GetImportedPage(lecteurPDF_original, 1)
            contenu.AddTemplate(page1, 0, 0)
            Dim page2 As PdfImportedPage = sor.GetImportedPage(lecteurPDF_tableau, i)
            contenu.AddTemplate(page2, 0, 0)
        Next

        doc2.Close()
        flux.Close()

        'Suppresion des fichiers temporaires
        File.Delete("Data/persos/liste_des_" & le_nom_fichier & "_temp.pdf")
        File.Delete("Data/persos/liste_des_" & le_nom_fichier & "_tableau.pdf")

        ' The message gives the relative path of the final file, named after the list and the game
        ' code.
        MsgBox("Fichier sauvegardé dans " & "Data/persos/liste_des_" & le_nom_fichier & "_" & params.jeu & ".pdf")
    End Sub
End Class
