Option Compare Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class DW_perso
    Inherits System.Windows.Forms.Form

#Region "Sauvegarde, fermeture et PDF"

    Private Sub ToolStripButton_sauvegarder_Click(sender As Object, e As EventArgs) Handles ToolStripButton_sauvegarder.Click
        ' Sauvegarder_perso receives the whole character object. The close handler reuses this
        ' path through PerformClick.
        Sauvegarder_perso(perso_dw)
    End Sub

    Private Sub DW_perso_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Résultat_Save As MsgBoxResult = MsgBox("Voulez-vous sauvegarder ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
        If Résultat_Save = MsgBoxResult.Yes Then
            ' PerformClick goes through the toolbar button's handler, so closing saves the same
            ' way the toolbar does.
            ToolStripButton_sauvegarder.PerformClick()
        ElseIf Résultat_Save = MsgBoxResult.Cancel Then
            ' Cancel keeps the form open. The next test excludes Cancel, so the main menu is left
            ' untouched.
            e.Cancel = True
        End If
        ' On Yes or No the main window's menu is restored: new, open and game choice are enabled
        ' again, and close is disabled.
        If Résultat_Save = MsgBoxResult.Yes Or Résultat_Save = MsgBoxResult.No Then
            W40KCG.NouveauPersoToolStripMenuItem.Enabled = True
            W40KCG.OuvrirPersoToolStripMenuItem.Enabled = True
            W40KCG.FermerPersoToolStripMenuItem.Enabled = False
            W40KCG.ChoixDuJeuToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Remplit la feuille officielle (Data/DW/DW_feuille_officielle.pdf), ajoute une feuille de
    ''' notes par paquet de 30 notes et fusionne le tout dans Data/persos/nom.pdf.
    ''' </summary>
    Private Sub ToolStripButton_générer_pdf_Click(sender As Object, e As EventArgs) Handles ToolStripButton_générer_pdf.Click
        Dim nom_perso As String = "sans nom"
        ' "sans nom" replaces an empty name, because the name becomes part of every output file
        ' path.
        If Not perso_dw.nom.Equals("") Then nom_perso = perso_dw.nom
        Dim fichiers As New List(Of String)

        ' The template and output paths are relative, so they resolve against the process's
        ' current directory.
        Dim reader As New PdfReader("Data/DW/DW_feuille_officielle.pdf")
        Dim flux As New FileStream("Data/persos/" & nom_perso & "_temp.pdf", FileMode.Create, FileAccess.Write)
        Dim stamper As New PdfStamper(reader, flux)
        Dim fld As AcroFields = stamper.AcroFields
        fld.SetField("nom", StrConv(perso_dw.nom, VbStrConv.ProperCase))
        fld.SetField("chapitre", StrConv(perso_dw.chapitre, VbStrConv.ProperCase))
        fld.SetField("spécialité", StrConv(perso_dw.spécialité, VbStrConv.ProperCase))
        fld.SetField("spécialité_avancée", Label_spé_avancée.Text)
        fld.SetField("rang", perso_dw.promotion)
        fld.SetField("renom", perso_dw.renom & " " & Label_renom.Text)
        fld.SetField("xp_total", perso_dw.xp_total)
        fld.SetField("xp_dépensés", perso_dw.xp_actuel)
        fld.SetField("blessures", perso_dw.blessures)
        fld.SetField("destin", perso_dw.points_destin)
        fld.SetField("folie", perso_dw.points_folie)
        fld.SetField("corruption", perso_dw.points_corruption)
        For Each carac As String In {"cc", "ct", "f", "e", "ag", "int", "per", "fm", "soc"}
            ' CallByName reads the property "total_" plus the short code by name at run time. For
            ' example, "ag" reads total_ag, so renaming such a property breaks only when the PDF
            ' is generated.
            fld.SetField(carac, CallByName(perso_dw, "total_" & carac, CallType.Get))
        Next
        fld.SetField("déplacement", Label_demi.Text & " / " & Label_complet.Text & " / " & Label_charge.Text & " / " & Label_course.Text)
        ' Both skill lists are merged into one field, one skill per line, in display order.
        fld.SetField("compétences", String.Join(vbNewLine, ListBox_competences.Items.Cast(Of String).Concat(ListBox_competences_2.Items.Cast(Of String))))
        fld.SetField("talents", String.Join(vbNewLine, ListBox_talents.Items.Cast(Of String)))
        fld.SetField("traits", String.Join(vbNewLine, ListBox_traits.Items.Cast(Of String)))
        Dim armes As New List(Of String)
        For Each ligne As DataGridViewRow In DataGridView_armes.Rows
            ' Each weapon row becomes one line built from the grid's displayed cells rather than
            ' from perso_dw.armes.
            armes.Add(ligne.Cells("nom_arme").Value & " : " & ligne.Cells("portée_arme").Value & ", " & ligne.Cells("modes_arme").Value & ", " & ligne.Cells("dégâts_arme").Value & " " & ligne.Cells("type_dégâts_arme").Value & ", pén. " & ligne.Cells("pénétration_arme").Value)
        Next
        fld.SetField("armes", String.Join(vbNewLine, armes))
        fld.SetField("armure", "Tête " & Label_pa_tête.Text & ", bras " & Label_pa_bras_droit.Text & "/" & Label_pa_bras_gauche.Text & ", corps " & Label_pa_corps.Text & ", jambes " & Label_pa_jambe_droite.Text & "/" & Label_pa_jambe_gauche.Text)
        fld.SetField("équipements", String.Join(vbNewLine, ListBox_équipements.Items.Cast(Of String).Concat(ListBox_cyber.Items.Cast(Of String))))
        ' Flattening turns the filled fields into static page content before the stamper is
        ' closed.
        stamper.FormFlattening = True
        ' Closing the stamper writes the filled copy. The stream is closed after it so the
        ' temporary file is complete before it is read again.
        stamper.Close()
        flux.Close()
        fichiers.Add("Data/persos/" & nom_perso & "_temp.pdf")

        ' This is a ceiling division: 0 notes give no notes page, 30 give one, and 31 give (31 +
        ' 29) \ 30 = 2.
        For paquet As Integer = 0 To (perso_dw.notes.Count + 29) \ 30 - 1
            reader = New PdfReader("Data/DW/DW_feuille_notes_officielle.pdf")
            flux = New FileStream("Data/persos/" & nom_perso & "_notes" & paquet & ".pdf", FileMode.Create, FileAccess.Write)
            stamper = New PdfStamper(reader, flux)
            stamper.AcroFields.SetField("titre", "Notes")
            ' Page number paquet takes notes paquet*30 through paquet*30+29, separated by a blank
            ' line.
            stamper.AcroFields.SetField("notes", String.Join(vbNewLine & vbNewLine, perso_dw.notes.Skip(paquet * 30).Take(30).Select(Function(n) majuscule(n, False))))
            stamper.FormFlattening = True
            stamper.Close()
            flux.Close()
            fichiers.Add("Data/persos/" & nom_perso & "_notes" & paquet & ".pdf")
        Next

        ' PdfCopy concatenates the temporary files, in the order they were listed, into the final
        ' file.
        Dim doc As New Document
        flux = New FileStream("Data/persos/" & nom_perso & ".pdf", FileMode.Create)
        Dim copy As New PdfCopy(doc, flux)
        doc.Open()
        For Each fichier In fichiers
            reader = New PdfReader(fichier)
            ' le formulaire aplati n'a plus de champs : il n'est pas recopié (sinon référence vide)
            reader.Catalog.Remove(PdfName.Acroform)
            ' PdfReader pages are numbered from 1, so the loop runs to NumberOfPages inclusive.
            For p As Integer = 1 To reader.NumberOfPages
                copy.AddPage(copy.GetImportedPage(reader, p))
            Next
            reader.Close()
        Next
        ' The document is closed before its stream so that PdfCopy can finish writing.
        doc.Close()
        flux.Close()
        ' The temporary sheets are deleted only after the merged file has been closed.
        For Each fichier In fichiers
            File.Delete(fichier)
        Next
        MsgBox("PDF sauvegardé dans Data/persos/" & nom_perso & ".pdf")
    End Sub

#End Region

End Class
