' Fills the official demon sheet template with the demon being built and writes a flattened
' one-page PDF to Data/persos, named after the demon's lowercased name. The click handler first
' refuses to run if an existing output file is locked. It then fills the template's fields into a
' "_temp" file with PdfStamper, using nouveau_démon and the form's total and bonus labels. Finally
' it re-imports page 1 into the final file and deletes the temp file. Disciplines, powers, weapons
' and demonic effects are looked up by id in the W40KCG form's lists, and ids that are not found
' are skipped. Option Compare Text makes the Select Case on effect types ignore case.
Option Compare Text

Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class outil_création_démon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All output paths are built from nom_perso, so the existing-file check, the temp file, the
    ''' final file and the deletion all refer to the same name.
    ''' </summary>
    Private Sub Bouton_générer_pdf_Click(sender As System.Object, e As System.EventArgs) Handles bouton_générer_pdf.Click
        Dim nom_perso As String = "sans nom"
        ' An empty name falls back to "sans nom". Lowercasing means "Azor" and "azor" write to the
        ' same file.
        If Not nouveau_démon.nom.Equals("") Then nom_perso = StrConv(nouveau_démon.nom, VbStrConv.Lowercase)

        'Sauvegarde dans Data/persos/
        'On vérifie que le perso n'est pas en cours d'édition
        If File.Exists("Data/persos/" & nom_perso & ".pdf") Then
            Try
                ' Opening the file with LockReadWrite and closing it at once only tests whether
                ' another program holds it. If that open fails, the handler stops before any file
                ' has been created or overwritten.
                Dim numerofichier As Integer = FreeFile()
                FileOpen(numerofichier, "Data/persos/" & nom_perso & ".pdf", OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(numerofichier)
            Catch ex As Exception
                MsgBox("Le fichier " & nom_perso & ".pdf est déjà en cours d'utilisation. Veuillez le fermer avant de lancer la génération du PDF")
                Exit Sub
            End Try
        End If

        ' Every name passed to SetField below must match a field name in this template for the
        ' value to appear on the sheet.
        Dim Old_Reader As PdfReader = New PdfReader("Data/DH/DH_feuille_démon_officielle.pdf")
        ' The stamper writes to a "_temp" file rather than the final name, because the final file
        ' is rebuilt afterwards from this one with PdfCopy.
        ' The library leaves the streams it is given open: each is closed after its writer.
        Dim flux As New FileStream("Data/persos/" & nom_perso & "_temp.pdf", FileMode.Create, FileAccess.Write)
        Dim Stamper As PdfStamper = New PdfStamper(Old_Reader, flux)
        Dim Form As AcroFields = Stamper.AcroFields

        Form.SetField("nom", StrConv(nouveau_démon.nom, VbStrConv.ProperCase))
        Form.SetField("type", StrConv(Me.Label_type.Text, VbStrConv.ProperCase))
        Form.SetField("allégeance", StrConv(nouveau_démon.allégeance, VbStrConv.ProperCase))

        'Caractéristiques
        Form.SetField("dizaine_cc", Math.Floor(Me.Label_total_cc.Text / 10).ToString)
        Form.SetField("unité_cc", (Me.Label_total_cc.Text Mod 10).ToString)
        Form.SetField("bonus_cc", Me.Label_bonus_cc.Text)

        Form.SetField("dizaine_ct", Math.Floor(Me.Label_total_ct.Text / 10).ToString)
        Form.SetField("unité_ct", (Me.Label_total_ct.Text Mod 10).ToString)
        Form.SetField("bonus_ct", Me.Label_bonus_ct.Text)

        Form.SetField("dizaine_f", Math.Floor(Me.Label_total_f.Text / 10).ToString)
        Form.SetField("unité_f", (Me.Label_total_f.Text Mod 10).ToString)
        Form.SetField("bonus_f", Me.Label_bonus_f.Text)

        Form.SetField("dizaine_e", Math.Floor(Me.Label_total_e.Text / 10).ToString)
        Form.SetField("unité_e", (Me.Label_total_e.Text Mod 10).ToString)
        Form.SetField("bonus_e", Me.Label_bonus_e.Text)

        Form.SetField("dizaine_ag", Math.Floor(Me.Label_total_ag.Text / 10).ToString)
        Form.SetField("unité_ag", (Me.Label_total_ag.Text Mod 10).ToString)
        Form.SetField("bonus_ag", Me.Label_bonus_ag.Text)

        Form.SetField("dizaine_int", Math.Floor(Me.Label_total_int.Text / 10).ToString)
        Form.SetField("unité_int", (Me.Label_total_int.Text Mod 10).ToString)
        Form.SetField("bonus_int", Me.Label_bonus_int.Text)

        Form.SetField("dizaine_per", Math.Floor(Me.Label_total_per.Text / 10).ToString)
        Form.SetField("unité_per", (Me.Label_total_per.Text Mod 10).ToString)
        Form.SetField("bonus_per", Me.Label_bonus_per.Text)

        Form.SetField("dizaine_fm", Math.Floor(Me.Label_total_fm.Text / 10).ToString)
        Form.SetField("unité_fm", (Me.Label_total_fm.Text Mod 10).ToString)
        Form.SetField("bonus_fm", Me.Label_bonus_fm.Text)

        Form.SetField("dizaine_soc", Math.Floor(Me.Label_total_soc.Text / 10).ToString)
        Form.SetField("unité_soc", (Me.Label_total_soc.Text Mod 10).ToString)
        Form.SetField("bonus_soc", Me.Label_bonus_soc.Text)

        Form.SetField("total_bl", Me.Label_total_bl.Text)

        'Compétences
        Dim i As Integer = 1
        ' Each skill value ticks checkboxes 1 to 3 while value > j - 1. A value of 2 ticks
        ' comp_i_1 and comp_i_2, 0 ticks none, and anything above 3 still ticks only three. Skill
        ' rows follow the dictionary's enumeration order.
        For Each compétence As KeyValuePair(Of String, Integer) In nouveau_démon.competences
            Form.SetField("comp_nom_" & i, fonctions.majuscule(compétence.Key))
            For j As Integer = 1 To 3
                If compétence.Value > j - 1 Then Form.SetField("comp_" & i & "_" & j, "Oui")
            Next

            i += 1
        Next

        'Talents
        i = 1
        For Each talent As String In nouveau_démon.talents
            Form.SetField("talent_trait_" & i, fonctions.majuscule(talent))
            i += 1
        Next

        'Traits
        For Each trait As KeyValuePair(Of String, Integer) In nouveau_démon.traits
            Dim nom_trait As String = trait.Key
            ' A trait with a value above 1 gets " xN". Fear is capped at 4 and also fills the
            ' separate "peur" field, so peur 6 becomes "peur x4". A fear value of 1 leaves the
            ' "peur" field unset. String.Equals is ordinal and case-sensitive, whatever Option
            ' Compare says.
            If trait.Value > 1 Then
                nom_trait &= " x"
                If trait.Key.Equals("peur") Then
                    nom_trait &= Math.Min(4, trait.Value)
                    Form.SetField("peur", Math.Min(4, trait.Value))
                Else
                    nom_trait &= trait.Value
                End If
            ElseIf trait.Key.Contains("surnaturelle") Then
                nom_trait &= " x" & (trait.Value + 1)
            End If


            Form.SetField("talent_trait_" & i, fonctions.majuscule(nom_trait))
            i += 1
        Next

        'Pouvoirs psychiques/Disciplines
        Form.SetField("niveau_psy", nouveau_démon.niveau_psy)

        ' Names are joined with ", " only once the line is non-empty, so a skipped id leaves no
        ' stray comma. ProperCase is then applied to the whole joined line.
        Dim ligne_disciplines As String = ""
        For j As Integer = 0 To nouveau_démon.id_disciplines.Count - 1
            Dim discipline As base = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_disciplines_darkheresy, nouveau_démon.id_disciplines(j), "id")
            If Not discipline Is Nothing Then
                If Not ligne_disciplines.Equals("") Then ligne_disciplines &= ", "
                ligne_disciplines &= discipline.nom
            End If
        Next
        Form.SetField("disciplines", StrConv(ligne_disciplines, VbStrConv.ProperCase))

        ' The counter advances only when a power is found, so the pouvoir_ fields stay contiguous
        ' even when some ids are missing from the list.
        Dim numero_pouvoir As Integer = 1
        For j As Integer = 0 To nouveau_démon.pouvoirs_psychiques.Count - 1
            Dim pouvoir As pouvoirs_darkheresy = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_pouvoirs_darkheresy, nouveau_démon.pouvoirs_psychiques(j), "id")
            If Not pouvoir Is Nothing Then
                Form.SetField("pouvoir_" & numero_pouvoir, fonctions.majuscule(pouvoir.nom))
                numero_pouvoir += 1
            End If
        Next

        'Armes naturelles
        numero_pouvoir = 1
        For Each arme_naturelle As String In nouveau_démon.armes
            Dim arme As armes_darkheresy = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_armes_darkheresy, arme_naturelle, "id")
            If Not arme Is Nothing Then
                Form.SetField("arme_nom_" & numero_pouvoir, fonctions.majuscule(arme.nom))
                Form.SetField("arme_groupe_" & numero_pouvoir, fonctions.majuscule(arme.groupe))
                ' Damage and damage type are concatenated with no separator between them.
                Form.SetField("arme_dégâts_" & numero_pouvoir, fonctions.majuscule(arme.dégâts) & fonctions.majuscule(arme.type_dégâts))
                Form.SetField("arme_type_" & numero_pouvoir, fonctions.majuscule(arme.type))
                Form.SetField("arme_pénétration_" & numero_pouvoir, arme.pénétration)
                Form.SetField("arme_portée_" & numero_pouvoir, arme.portée & " m")
                Form.SetField("arme_mode_" & numero_pouvoir, arme.modes)
                Form.SetField("arme_autonomie_" & numero_pouvoir, arme.autonomie)
                Form.SetField("arme_rechargement_" & numero_pouvoir, arme.rechargement & " AC")
                ' Attributes stored with "/" separators are shown as a comma-separated list.
                Form.SetField("arme_attributs_" & numero_pouvoir, fonctions.majuscule(Replace(arme.attributs, "/", ", ")))
                numero_pouvoir += 1
            End If
        Next

        'Manifestations & faiblesses
        Dim manifestation_mineure, manifestation_majeure, manifestation_heraut As Integer
        ' Gifts share counters with manifestations of the same rank. Minor and major gifts
        ' therefore fill the next free manifest_mineure_ or manifest_majeure_ slot, marked
        ' "(don)". Herald gifts have their own manifest_héraut_ numbering.
        manifestation_mineure = 1 : manifestation_majeure = 1 : manifestation_heraut = 1
        For Each effet_nom As String In nouveau_démon.effets_démoniaques.Keys
            Dim effet As effets_démoniaques = fonctions_v3.Récupère_élément_par_param(My.Forms.W40KCG.liste_effets_démoniaques, effet_nom, "id")
            If Not effet Is Nothing Then
                Select Case effet.type
                    Case "manifestation mineure"
                        Form.SetField("manifest_mineure_" & manifestation_mineure, fonctions.majuscule(effet.nom))
                        manifestation_mineure += 1
                    Case "manifestation majeure"
                        Form.SetField("manifest_majeure_" & manifestation_majeure, fonctions.majuscule(effet.nom))
                        manifestation_majeure += 1
                    Case "don mineur khorne", "don mineur nurgle", "don mineur slaanesh", "don mineur tzeentch"
                        Form.SetField("manifest_mineure_" & manifestation_mineure, fonctions.majuscule(effet.nom) & " (don)")
                        manifestation_mineure += 1
                    Case "don héraut khorne", "don héraut nurgle", "don héraut slaanesh", "don héraut tzeentch"
                        Form.SetField("manifest_héraut_" & manifestation_heraut, fonctions.majuscule(effet.nom) & " (don)")
                        manifestation_heraut += 1
                    Case "don majeur khorne", "don majeur nurgle", "don majeur slaanesh", "don majeur tzeentch"
                        Form.SetField("manifest_majeure_" & manifestation_majeure, fonctions.majuscule(effet.nom) & " (don)")
                        manifestation_majeure += 1
                    ' There is only one weakness field, so a later weakness overwrites an earlier
                    ' one.
                    Case "faiblesse"
                        Form.SetField("faiblesse", fonctions.majuscule(effet.nom))
                    ' An unknown effect type only shows its text in a message box, then the loop
                    ' carries on with the next effect.
                    Case Else
                        MsgBox(effet.type)
                End Select
            End If
        Next

        'Description
        Form.SetField("apparence", fonctions.majuscule(nouveau_démon.description))

        'notes
        Dim texte_notes As String = ""
        ' Notes are joined with CRLF, with no separator before the first note.
        For Each note_string As String In nouveau_démon.notes
            If Not texte_notes.Equals("") Then texte_notes &= vbCrLf
            texte_notes &= fonctions.majuscule(note_string)
        Next
        Form.SetField("notes", texte_notes)

        ' Flattening turns the filled fields into fixed page content, so the saved sheet can no
        ' longer be edited as a form. Close writes the stamped temp file.
        Stamper.FormFlattening = True
        Stamper.Close()
        flux.Close()

        ' The final file is rebuilt by copying page 1 of the temp file into a new document.
        ' FileMode.Create overwrites any earlier sheet with the same name, and any template pages
        ' after the first are not carried over.
        Dim doc_resultat As New Document
        flux = New FileStream("Data/persos/" & nom_perso & ".pdf", FileMode.Create)
        Dim writer As PdfCopy = New PdfCopy(doc_resultat, flux)
        doc_resultat.Open()
        Old_Reader = New PdfReader("Data/persos/" & nom_perso & "_temp.pdf")
        doc_resultat.NewPage()
        Dim page As PdfImportedPage = writer.GetImportedPage(Old_Reader, 1)
        writer.AddPage(page)
        writer.FreeReader(Old_Reader)
        Old_Reader.Close()
        doc_resultat.Close()
        flux.Close()
        ' The temp file is deleted only after its reader, the document and the stream have all
        ' been closed.
        File.Delete("Data/persos/" & nom_perso & "_temp.pdf")

        MsgBox("PDF sauvegardé dans Data/persos/" & nom_perso & ".pdf")

    End Sub

    ''' <summary>
    ''' Text typed in the box reaches nouveau_démon only when the box loses focus, and the PDF
    ''' handler reads nouveau_démon.description rather than the text box.
    ''' </summary>
    Private Sub TextBox_description_LostFocus(sender As System.Object, e As System.EventArgs) Handles TextBox_description.LostFocus
        nouveau_démon.description = TextBox_description.Text
    End Sub
End Class
