' Converts a saved .perso character file, made of key=value lines, into the current character
' object perso_dh. The click handler reads the chosen file twice under the same legacy file number
' 100. The first pass checks the game and the required extensions. It also collects the career,
' the career path, the rank and the file version. The version goes through mise_à_niveau_perso
' before anything is written to perso_dh. The second pass fills perso_dh field by field from the
' W40KCG catalogues, resolves the career plan ranks that still hold several choices, and ends with
' the shared redisplay and recalculation routine. Option Compare Text makes the Select Case key
' matching and the version comparison case-insensitive, but it does not affect the .Equals,
' .Contains or .StartsWith calls.
Option Compare Text
Imports System.IO

Partial Public Class DH_perso_v3
    Inherits Form

    ''' <summary>
    ''' Handles the whole conversion. It picks a file, validates it and seeds the career in pass
    ''' one, then fills perso_dh in pass two. Every check in the first pass exits before perso_dh is
    ''' touched. Later failures leave whatever has already been applied to perso_dh.
    ''' </summary>
    Private Sub ToolStripButton_convertir_perso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_convertir_perso.Click
        Dim path As String = ""
        Dim chemin_fichier As String = ""
        ' The stream is opened only to prove that the file can be opened and to obtain its names.
        ' It is closed at once, and the actual reading goes through FileOpen with number 100.
        Dim fichier As Stream = Nothing
        ' The bare file name (SafeFileName) is kept in path. Both passes reopen the file from its
        ' full name.
        Dim openFileDialog1 As New OpenFileDialog() With {.InitialDirectory = My.Application.Info.DirectoryPath & "/Data/persos", .Filter = "Fichiers de perso (*.perso)|*.perso|All files (*.*)|*.*", .FilterIndex = 1, .RestoreDirectory = True, .Title = "Ouvrir un personnage"}

        ' If the dialog is cancelled, the handler does nothing.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' If OpenFile throws, for example because access is denied, the error text is
                ' shown and the handler returns before any reading.
                fichier = openFileDialog1.OpenFile()
                If (fichier IsNot Nothing) Then
                    path = openFileDialog1.SafeFileName
                    chemin_fichier = openFileDialog1.FileName
                    fichier.Close()
                End If
            Catch Ex As Exception
                MsgBox(Ex.Message)
                Exit Sub
            End Try

            ' File number 100 is a VB runtime handle. Every exit from this pass calls
            ' FileClose(100) first, because the second pass reopens the file under the same
            ' number.
            FileOpen(100, chemin_fichier, OpenMode.Input)

            ' The first pass keeps the base career lowercased, the ordered career path, and a map
            ' from each alternative promotion name to the career that replaces it. It also keeps
            ' the rank, which stays 0 when absent, and the raw version string.
            Dim type_carriere As String = ""
            Dim cheminement_professionnel As New List(Of String)
            Dim carrieres_remplacement As New Dictionary(Of String, String)
            Dim rang_perso As Integer = 0
            Dim version_perso As String = ""
            Try
            ' The loop reads one line per iteration until the end of file.
            Do While Not EOF(100)
                ' The line is split on every "=" with no limit. For example, "rang=3" gives
                ' {"rang","3"}. A line with no "=" gives a single element, so any case that reads
                ' line_input(1) throws, and the Catch below handles it.
                Dim line_input() As String = Split(LineInput(100), "=", , CompareMethod.Text)
                Select Case line_input(0)
                    Case "jeu"
                        ' The game name is compared with String.Equals, so this comparison is
                        ' ordinal and case-sensitive even though the key match above is not.
                        If Not params.jeu.Equals(line_input(1)) Then
                            MsgBox("Les jeux ne correspondent pas !")
                            ' The file is closed before leaving so that number 100 is free again.
                            FileClose(100)
                            Exit Sub
                        End If
                    Case "extensions"
                        ' The extensions value is a semicolon-separated list of ids, and each id
                        ' must name a loaded extension of the current game.
                        Dim liste_ext() As String = Split(line_input(1), ";")
                        For i As Integer = 0 To liste_ext.Count - 1
                            Dim ext_présente As Boolean = False
                            ' Only catalogue entries whose jeu equals the lowercased current game
                            ' are considered.
                            For Each elmt As extensions In W40KCG.liste_extensions_v3
                                If StrConv(params.jeu, VbStrConv.Lowercase).Equals(elmt.jeu) Then
                                    Select Case liste_ext(i)
                                        ' Legacy short ids are renamed to the current ids, for
                                        ' example "01" becomes "dh01". The renamed value no longer
                                        ' matches any Case, so repeating this on later loop
                                        ' iterations changes nothing.
                                        Case "01", "02", "03", "04", "05"
                                            liste_ext(i) = "dh" & liste_ext(i)
                                        Case "agent inquisitorial"
                                            liste_ext(i) = "dhai"
                                        Case "agrimonde"
                                            liste_ext(i) = "dham"
                                    End Select
                                    ' When the id matches, the extension counts as present. It
                                    ' must also be loaded; otherwise conversion stops with a
                                    ' message naming the extension.
                                    If elmt.id.Equals(liste_ext(i)) Then
                                        ext_présente = True
                                        If elmt.chargée.Equals(False) Then
                                            MsgBox("L'extension " & elmt.nom & " est requise pour charger ce personnage !")
                                            FileClose(100)
                                            Exit Sub
                                        Else
                                            ' A match on a loaded extension ends the catalogue
                                            ' scan for this id.
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                            ' Conversion stops when no catalogue entry of this game has the id.
                            If ext_présente = False Then
                                MsgBox("Impossible de trouver les informations de l'extension " & liste_ext(i))
                                FileClose(100)
                                Exit Sub
                            End If
                        Next
                    Case "carriere"
                        ' The career is lowercased so that it can later be compared with the
                        ' improvements' souscatégorie values.
                        type_carriere = StrConv(line_input(1), VbStrConv.Lowercase)
                    Case "carriere_remplacement"
                        ' The line has the form carriere_remplacement=promotion=career, and both
                        ' names are lowercased. Dictionary.Add throws on a repeated promotion
                        ' name, which lands in the Catch below.
                        carrieres_remplacement.Add(StrConv(line_input(1), VbStrConv.Lowercase), StrConv(line_input(2), VbStrConv.Lowercase))
                    Case "cheminement_professionnel"
                        ' The order of the lines matters, because the entry at index i is later
                        ' applied as rank i+1.
                        cheminement_professionnel.Add(StrConv(line_input(1), VbStrConv.Lowercase))
                    Case "rang"
                        ' CInt throws on a non-numeric rank, which is caught below. If no rank
                        ' line is present, the value stays 0 and career seeding is skipped.
                        rang_perso = CInt(line_input(1))
                    Case "version"
                        ' The version is kept as text. If it is absent, it stays empty, and
                        ' mise_à_niveau_perso then lets the conversion go ahead without asking.
                        version_perso = line_input(1)
                End Select
            Loop
            Catch ex As Exception
                ' Any parse or lookup error in pass one shows the message, closes file 100 and
                ' abandons the conversion before perso_dh changes.
                MsgBox(ex.Message)
                FileClose(100)
                Exit Sub
            End Try
            FileClose(100)

            'Verif si nouvelle version
            Dim perso_courrant As Boolean = mise_à_niveau_perso(path, version_perso)

            If perso_courrant = True Then

                'ajout de la carrière initiale lors du choix
                If type_carriere.Equals("") = False And rang_perso > 0 Then
                    ' The base career's own improvements are added as rank 1.
                    Ajout_améliorations_promotion(perso_dh, 1, "carrière", type_carriere)
                    For i As Integer = 0 To cheminement_professionnel.Count - 1
                        Dim nom_promo As String = cheminement_professionnel(i)
                        ' The path names are already lowercased, so they are looked up in the
                        ' promotion catalogue by name. Names not found are skipped silently.
                        Dim promo As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, nom_promo, "nom")
                        If promo IsNot Nothing Then
                            ' An alternative promotion needs an entry in carrieres_remplacement
                            ' under its name. The replacement career supplies the improvements for
                            ' rank i+1.
                            If promo.alternative.Equals(True) Then
                                Dim carr As String = carrieres_remplacement(nom_promo)
                                Ajout_améliorations_promotion(perso_dh, i + 1, type_carriere, carr)
                                ' Every improvement in perso_dh whose souscatégorie is the
                                ' replacement career becomes elite and costs 50 more. For example,
                                ' a cost of 200 becomes 250.
                                For Each elmt As Améliorations_personnage In perso_dh.améliorations
                                    If elmt.souscatégorie.Equals(carr) Then
                                        elmt.élite = True
                                        elmt.cout += 50
                                    End If
                                Next
                                ' After the replacement career, the alternative promotion's own
                                ' improvements are added at the same rank under the "promotion"
                                ' category.
                                Ajout_améliorations_promotion(perso_dh, i + 1, "promotion", nom_promo)
                            Else
                                ' An ordinary promotion contributes its improvements at rank i+1,
                                ' filed under the base career.
                                Ajout_améliorations_promotion(perso_dh, i + 1, type_carriere, nom_promo)
                            End If
                        End If
                    Next
                End If

                'remplissage du perso
                Dim cheminement_corresp As New List(Of String)
                ' From here on, any exception is caught at the end, file 100 is closed, and
                ' perso_dh keeps every change already made.
                Try
                    ' The file is reopened from its full path for the second pass under the same
                    ' number, which pass one released.
                    FileOpen(100, chemin_fichier, OpenMode.Input)
                    Do While Not EOF(100)
                        ' The same "=" split is used as in pass one, so a key's extra "=" fields
                        ' arrive as line_input(2), line_input(3) and so on.
                        Dim line_input() As String = Split(LineInput(100), "=", , CompareMethod.Text)
                        Select Case line_input(0)
                            Case "nom"
                                ' Text fields are copied verbatim and keep their case, unlike the
                                ' career and promotion names in pass one.
                                perso_dh.nom = line_input(1)
                            Case "type_nom"
                                perso_dh.type_nom = line_input(1)
                            Case "particularité_physique"
                                perso_dh.particularités_physiques = line_input(1)
                            Case "sexe"
                                perso_dh.sexe = line_input(1)
                            Case "age"
                                perso_dh.age = CInt(line_input(1))
                            Case "peau"
                                perso_dh.peau = line_input(1)
                            Case "cheveux"
                                perso_dh.cheveux = line_input(1)
                            Case "yeux"
                                perso_dh.yeux = line_input(1)
                            Case "jet_cc"
                                ' For the jet_, base_ and divers_ lines, an empty value keeps the
                                ' field's current value. The divers_ keys fill the modif_ fields.
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_cc = CInt(line_input(1))
                                End If
                            Case "jet_ct"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_ct = CInt(line_input(1))
                                End If
                            Case "jet_f"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_f = CInt(line_input(1))
                                End If
                            Case "jet_e"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_e = CInt(line_input(1))
                                End If
                            Case "jet_ag"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_ag = CInt(line_input(1))
                                End If
                            Case "jet_int"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_int = CInt(line_input(1))
                                End If
                            Case "jet_per"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_per = CInt(line_input(1))
                                End If
                            Case "jet_fm"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_fm = CInt(line_input(1))
                                End If
                            Case "jet_soc"
                                If Not line_input(1) = "" Then
                                    perso_dh.jet_soc = CInt(line_input(1))
                                End If
                            Case "base_cc"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_cc = CInt(line_input(1))
                                End If
                            Case "base_ct"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_ct = CInt(line_input(1))
                                End If
                            Case "base_f"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_f = CInt(line_input(1))
                                End If
                            Case "base_e"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_e = CInt(line_input(1))
                                End If
                            Case "base_ag"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_ag = CInt(line_input(1))
                                End If
                            Case "base_int"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_int = CInt(line_input(1))
                                End If
                            Case "base_per"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_per = CInt(line_input(1))
                                End If
                            Case "base_fm"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_fm = CInt(line_input(1))
                                End If
                            Case "base_soc"
                                If Not line_input(1) = "" Then
                                    perso_dh.base_soc = CInt(line_input(1))
                                End If
                            Case "divers_cc"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_cc = CInt(line_input(1))
                                End If
                            Case "divers_ct"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_ct = CInt(line_input(1))
                                End If
                            Case "divers_f"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_f = CInt(line_input(1))
                                End If
                            Case "divers_e"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_e = CInt(line_input(1))
                                End If
                            Case "divers_ag"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_ag = CInt(line_input(1))
                                End If
                            Case "divers_int"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_int = CInt(line_input(1))
                                End If
                            Case "divers_per"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_per = CInt(line_input(1))
                                End If
                            Case "divers_fm"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_fm = CInt(line_input(1))
                                End If
                            Case "divers_soc"
                                If Not line_input(1) = "" Then
                                    perso_dh.modif_soc = CInt(line_input(1))
                                End If
                            Case "amel_cc1"
                                ' Each of the four amel_<carac>N flags adds one to the
                                ' characteristic's improvement count when its value parses as the
                                ' number 1. The counts are added on top of the existing value. For
                                ' example, cc1=1, cc2=1 and cc3=0 add 2.
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_cc += 1
                                End If
                            Case "amel_cc2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_cc += 1
                                End If
                            Case "amel_cc3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_cc += 1
                                End If
                            Case "amel_cc4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_cc += 1
                                End If
                            Case "amel_ct1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ct += 1
                                End If
                            Case "amel_ct2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ct += 1
                                End If
                            Case "amel_ct3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ct += 1
                                End If
                            Case "amel_ct4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ct += 1
                                End If
                            Case "amel_f1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_f += 1
                                End If
                            Case "amel_f2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_f += 1
                                End If
                            Case "amel_f3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_f += 1
                                End If
                            Case "amel_f4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_f += 1
                                End If
                            Case "amel_e1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_e += 1
                                End If
                            Case "amel_e2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_e += 1
                                End If
                            Case "amel_e3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_e += 1
                                End If
                            Case "amel_e4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_e += 1
                                End If
                            Case "amel_ag1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ag += 1
                                End If
                            Case "amel_ag2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ag += 1
                                End If
                            Case "amel_ag3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ag += 1
                                End If
                            Case "amel_ag4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_ag += 1
                                End If
                            Case "amel_int1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_int += 1
                                End If
                            Case "amel_int2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_int += 1
                                End If
                            Case "amel_int3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_int += 1
                                End If
                            Case "amel_int4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_int += 1
                                End If
                            Case "amel_per1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_per += 1
                                End If
                            Case "amel_per2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_per += 1
                                End If
                            Case "amel_per3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_per += 1
                                End If
                            Case "amel_per4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_per += 1
                                End If
                            Case "amel_fm1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_fm += 1
                                End If
                            Case "amel_fm2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_fm += 1
                                End If
                            Case "amel_fm3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_fm += 1
                                End If
                            Case "amel_fm4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_fm += 1
                                End If
                            Case "amel_soc1"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_soc += 1
                                End If
                            Case "amel_soc2"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_soc += 1
                                End If
                            Case "amel_soc3"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_soc += 1
                                End If
                            Case "amel_soc4"
                                If CDbl(line_input(1)) = 1 Then
                                    perso_dh.amel_soc += 1
                                End If
                            Case "mod_taille"
                                ' Both mod_taille and taille write perso_dh.taille, so whichever
                                ' of the two comes later in the file wins.
                                perso_dh.taille = CInt(line_input(1))
                            ' Obsolete keys are matched here on purpose, so that they do not reach
                            ' the Case Else message.
                            Case "multipl_cc", "bonus_cc", "multipl_ct", "bonus_ct", "bonus_f", "bonus_e", "bonus_ag", "bonus_per", "bonus_int", "bonus_fm", "bonus_soc"
                                'champs obsolètes
                            Case "multipl_f"
                                perso_dh.multipl_f = CInt(line_input(1))
                            Case "multipl_e"
                                perso_dh.multipl_e = CInt(line_input(1))
                            Case "multipl_ag"
                                perso_dh.multipl_ag = CInt(line_input(1))
                            Case "multipl_per"
                                perso_dh.multipl_per = CInt(line_input(1))
                            Case "multipl_int"
                                perso_dh.multipl_int = CInt(line_input(1))
                            Case "multipl_fm"
                                perso_dh.multipl_fm = CInt(line_input(1))
                            Case "multipl_soc"
                                perso_dh.multipl_soc = CInt(line_input(1))
                            Case "pts_destin"
                                perso_dh.points_destin = CInt(line_input(1))
                            Case "pts_blessures"
                                perso_dh.blessures = CInt(line_input(1))
                            Case "description_corpulence"
                                perso_dh.corpulence = line_input(1)
                            Case "taille"
                                perso_dh.taille = CInt(line_input(1))
                            Case "poids"
                                perso_dh.poids = line_input(1)
                            Case "pts_corruption"
                                perso_dh.points_corruption = CInt(line_input(1))
                            Case "pts_folie"
                                perso_dh.points_folie = CInt(line_input(1))
                            Case "bonus_init"
                                perso_dh.bonus_initiative = CInt(line_input(1))
                            Case "multi_vitesse"
                                ' CDbl accepts a decimal value and parses it with the current
                                ' culture's separator.
                                perso_dh.modif_deplacement = CDbl(line_input(1))
                            Case "divination_impériale"
                                perso_dh.divination = line_input(1)
                            Case "texte_divination_impériale", "notes"
                                'champs obsolètes
                            Case "monde_origine"
                                perso_dh.monde_origine = line_input(1)
                            Case "origine"
                                ' The "origine" key fills the sub-world field, not the home world.
                                perso_dh.sousmonde_origine = line_input(1)
                            Case "xp_total"
                                perso_dh.xp_total = CInt(line_input(1))
                            Case "xp_actuel"
                                perso_dh.xp_actuel = CInt(line_input(1))
                            Case "carriere"
                                ' The career is stored as written in the file, whereas
                                ' type_carriere holds the lowercased form.
                                perso_dh.carrière = line_input(1)
                            Case "carriere_remplacement"
                                ' This case swaps a plan entry equal to the replaced promotion's
                                ' id for the entering promotion's id. It then adjusts the costs at
                                ' that rank and adds the entering promotion's improvements there.
                                ' It can only match plan entries built by plan_de_carriere lines
                                ' that appear earlier in the file.
                                Dim promo_entree As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, line_input(1), "nom")
                                Dim promo_remplacée As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, line_input(2), "nom")
                                For i As Integer = 0 To perso_dh.plan_de_carrière.Count - 1
                                    ' The i-th value of the plan is paired with key i+1. That
                                    ' pairing holds when ranks were added in the order 1, 2, 3 and
                                    ' so on.
                                    If perso_dh.plan_de_carrière.Values(i).Equals(promo_remplacée.id) = True Then
                                        perso_dh.plan_de_carrière(i + 1) = promo_entree.id
                                        Modif_cout_améliorations(perso_dh, i + 1, True)
                                        Ajout_améliorations_promotion(perso_dh, i + 1, "promotion", promo_entree.nom)
                                        Exit For
                                    End If
                                Next
                            Case "intitulé_historique"
                                'champs obsolètes
                            Case "cheminement_professionnel"
                                ' The path names are kept in file order. After the loop, the entry
                                ' at index i-1 settles rank i when that rank still holds several
                                ' choices.
                                cheminement_corresp.Add(line_input(1))
                            Case "plan_de_carriere"
                                ' The line has the form plan_de_carriere=rank=choices, where "-"
                                ' means the rank has nothing to add. The old "a ou b" notation is
                                ' rewritten to "a;b" before splitting.
                                If Not line_input(2).Equals("-") Then
                                    'si conversion du champs
                                    line_input(2) = Replace(line_input(2), " ou ", ";")
                                    'ajout de chq promo "possible"
                                    Dim liste_promo_possibles() As String = Split(StrConv(line_input(2), VbStrConv.Lowercase), ";")
                                    For i As Integer = 0 To liste_promo_possibles.Count - 1
                                        Dim promo_entree As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, liste_promo_possibles(i), "nom")
                                        If promo_entree IsNot Nothing Then
                                            ' Every promotion found is appended to the rank's
                                            ' entry with a "||" separator. For example, rank 3
                                            ' with the choices "a ou b" becomes "idA||idB".
                                            If perso_dh.plan_de_carrière.ContainsKey(CInt(line_input(1))) = True Then
                                                perso_dh.plan_de_carrière(CInt(line_input(1))) = perso_dh.plan_de_carrière(CInt(line_input(1))) & "||" & promo_entree.id
                                            Else
                                                perso_dh.plan_de_carrière.Add(CInt(line_input(1)), promo_entree.id)
                                            End If
                                        Else
                                            ' An unknown name is reported with the whole choice
                                            ' text and left out of the plan.
                                            MsgBox("Impossible de trouver la promotion " & line_input(2) & " dans la liste des promotions")
                                        End If
                                    Next
                                End If
                            Case "rang"
                                perso_dh.promotion = CInt(line_input(1))
                            Case "débouchés", "titre"
                                'champs obsolètes
                            Case "prise_promo_alter"
                                'champs obsolètes
                            Case "cout_carac"
                                ' The line has the form cout_carac=code=cost1=cost2=cost3=cost4.
                                ' The code is mapped to a characteristic name through
                                ' dico_caractéristiques, and only the base career's characteristic
                                ' improvements are priced.
                                Dim caractéristique_amélioration As String = StrConv(W40KCG.dico_caractéristiques(line_input(1)), VbStrConv.Lowercase)
                                For Each elmt As base_amélioration In perso_dh.améliorations
                                    If elmt.souscatégorie.Equals(type_carriere) And elmt.type.Equals("amélioration de caractéristique") And elmt.nom.Equals(caractéristique_amélioration) Then
                                        ' The improvement's own level selects the cost field. For
                                        ' example, with X=100=250=500=750, a level-2 improvement
                                        ' costs 250, and a level outside 1 to 4 keeps its cost.
                                        Select Case elmt.nb_max_ou_rang
                                            Case 1
                                                elmt.cout = CInt(line_input(2))
                                            Case 2
                                                elmt.cout = CInt(line_input(3))
                                            Case 3
                                                elmt.cout = CInt(line_input(4))
                                            Case 4
                                                elmt.cout = CInt(line_input(5))
                                        End Select
                                    End If
                                Next
                            Case "traits"
                                ' The value is a semicolon-separated list of trait names,
                                ' lowercased. Each name is matched in perso_dh.traits, and each
                                ' occurrence raises that trait's rank by one.
                                Dim liste_traits() As String = Split(StrConv(line_input(1), VbStrConv.Lowercase), ";")
                                For j As Integer = 0 To liste_traits.Count - 1
                                    Dim trait As traits_personnage = Récupère_élément_par_param(perso_dh.traits, liste_traits(j), "nom")
                                    trait.rang += 1
                                    If Not trait.effet.Equals("-") Then
                                        ' A trait effect is a "/"-separated list of "kind;text"
                                        ' entries. Only the "note" entries are copied into
                                        ' perso_dh.notes, and here they are copied without a
                                        ' duplicate check.
                                        Dim liste_effets() As String = Split(trait.effet, "/")
                                        For k As Integer = 0 To liste_effets.Count - 1
                                            Dim effet() As String = Split(liste_effets(k), ";")
                                            If effet(0).Equals("note") Then
                                                perso_dh.notes.Add(effet(1))
                                            End If
                                        Next
                                    End If
                                Next
                            Case "texte_traits"
                                'champs obsolètes
                            Case "historique"
                                perso_dh.historique = line_input(1)
                            Case "texte_historique", "cout_historique"
                                'champs obsolètes
                            Case "prise_historique"
                                'champs obsolètes
                            Case "xp_vécues"
                                ' Experience entries are stored lowercased and appended in file
                                ' order.
                                perso_dh.liste_xp_vécues.Add(StrConv(line_input(1), VbStrConv.Lowercase))
                            Case "texte_xp_vécues", "cout_xp_vécues"
                                'champs obsolètes
                            Case "amélioration_élite"
                                ' Every amélioration_élite line first adds the rank-1 improvements
                                ' of the elite category. It then raises the named elite
                                ' improvement by one rank and marks that experience was spent in
                                ' the promotion.
                                Ajout_améliorations_promotion(perso_dh, 1, "amélioration élite", "amélioration élite")
                                Dim elite As Améliorations_personnage = Récupère_élément_par_param(perso_dh.améliorations, StrConv(line_input(1), VbStrConv.Lowercase), "nom")
                                If elite IsNot Nothing Then
                                    elite.rang += 1
                                    perso_dh.dépense_xp_dans_promo = True
                                End If
                            Case "texte_amélioration_élite", "cout_amélioration_élite"
                                'champs obsolètes
                            Case "assermentation"
                                ' An empty oath leaves both the oath text and the sworn flag
                                ' unchanged.
                                If line_input(1).Equals("") = False Then
                                    perso_dh.assermentation = line_input(1)
                                    perso_dh.assermenté = True
                                End If
                            Case "texte_assermentation"
                                'champs obsolètes
                            Case "compétence"
                                ' The line has the form
                                ' compétence=name=type=?=rank=bonus=talented, and field 3 is not
                                ' read. A known skill is updated; otherwise a new one is added
                                ' without a type.
                                Dim comp As competences_personnage = Récupère_élément_par_param(perso_dh.competences, line_input(1), "nom")
                                If comp IsNot Nothing Then
                                    comp.type = line_input(2)
                                    comp.rang = CInt(line_input(4))
                                    comp.bonus_malus = CInt(line_input(5))
                                    comp.talentueux = CBool(line_input(6))
                                Else
                                    Dim ajout As New competences_personnage With {.nom = line_input(1), .rang = CInt(line_input(4)), .bonus_malus = CInt(line_input(5)), .talentueux = CBool(line_input(6))}
                                    perso_dh.competences.Add(ajout)
                                End If
                            Case "compétence_de_carriere"
                                'champs obsolètes
                            Case "index_comps"
                                'champs obsolètes
                            Case "traits_carrière"
                                'champs obsolètes
                                If Not line_input(1).Equals("") Then
                                    MsgBox(line_input(0) & " : " & line_input(1))
                                End If
                            Case "talent"
                                ' The talent value has the form "name;cost;ranks gained;maximum".
                                ' The cost and the maximum identify the matching improvement, and
                                ' the ranks gained are added to it.
                                Dim vérif_detail_talent() As String = Split(line_input(1), ";")
                                Dim specialisation As String = Nothing

                                Dim talent As Talents_personnage = Récupère_élément_par_param(perso_dh.talents, vérif_detail_talent(0), "nom")
                                If talent Is Nothing Then
                                    ' A name with a specialisation is split at " (", and the last
                                    ' character is dropped from the remainder. For example, "x
                                    ' (épée)" gives the base "x" and the specialisation "épée".
                                    If vérif_detail_talent(0).Contains(" (") Then
                                        Dim nom_special() As String = Split(vérif_detail_talent(0), " (")
                                        talent = Récupère_élément_par_param(perso_dh.talents, nom_special(0), "nom")
                                        specialisation = Mid(nom_special(1), 1, nom_special(1).Length - 1)
                                        If talent Is Nothing Then
                                            ' Choix.liste_choix is shared with the Choix class and
                                            ' is overwritten here with candidate "au choix"
                                            ' improvements whose name, cost and maximum match.
                                            Choix.liste_choix.Clear()
                                            For Each elmt As Améliorations_personnage In perso_dh.améliorations
                                                If elmt.nom.StartsWith(nom_special(0)) = True And elmt.nom.Contains("au choix)") = True And elmt.cout.Equals(CInt(vérif_detail_talent(1))) = True And elmt.nb_max_ou_rang.Equals(CInt(vérif_detail_talent(3))) = True Then
                                                    Choix.liste_choix.Add("texte" & ";" & elmt.nom & ";" & elmt.id)
                                                End If
                                            Next
                                            If Choix.liste_choix.Count > 0 Then
                                                ' The conversion is automatic only when exactly one
                                                ' candidate matches; zero or several candidates only
                                                ' produce a message.
                                                If Choix.liste_choix.Count.Equals(1) = True Then
                                                    Dim détail_élmt() As String = Split(StrConv(Choix.liste_choix(0), VbStrConv.Lowercase), ";")
                                                    ' The option label is taken from the lowercased
                                                    ' candidate. For example, "x (arme au choix)" gives
                                                    ' "arme", and a new talent "x (arme : épée)" is
                                                    ' created.
                                                    Dim nom_talent As String = Replace(détail_élmt(1), nom_special(0) & " (", "")
                                                    nom_talent = Replace(nom_talent, " au choix)", "")
                                                    Récupère_élément_par_param(perso_dh.améliorations, détail_élmt(2), "id").rang = CInt(vérif_detail_talent(2))
                                                    Dim talent_ajout As New Talents_personnage
                                                    talent_ajout.nom = nom_special(0) & " (" & nom_talent & " : " & specialisation & ")"
                                                    perso_dh.talents.Add(talent_ajout)
                                                    ' The new talent is fetched back from the list by
                                                    ' name so that the rest of this case works on the
                                                    ' stored entry.
                                                    talent = Récupère_élément_par_param(perso_dh.talents, talent_ajout.nom, "nom")
                                                Else
                                                    MsgBox("Plusieurs choix d'améliorations ont été trouvés pour le talent " & vérif_detail_talent(0) & ". Contactez le support pour une aide à la conversion")
                                                End If
                                            Else
                                                MsgBox("Aucun choix d'amélioration n'a été trouvé pour le talent " & vérif_detail_talent(0) & ". Contactez le support pour une aide à la conversion")
                                            End If
                                        End If
                                    End If
                                End If
                                If talent IsNot Nothing Then
                                    ' A talent whose name contains "niveau psy" raises the psychic
                                    ' level to at least the number after that text. For example,
                                    ' "niveau psy 3" makes niveau_psy at least 3.
                                    talent.rang += CInt(vérif_detail_talent(2))
                                    If talent.nom.Contains("niveau psy") Then
                                        Dim détail_psy() As String = Split(talent.nom, "niveau psy ")
                                        perso_dh.niveau_psy = System.Math.Max(perso_dh.niveau_psy, CInt(détail_psy(1)))
                                    End If
                                    ' Notes and improvement ranks are updated only when the file
                                    ' grants at least one rank. Talent notes are added without
                                    ' duplicates, and the notes list is re-sorted after each
                                    ' addition.
                                    If CInt(vérif_detail_talent(2)) > 0 Then
                                        If talent.effet.Contains("note;") = True Then
                                            Dim liste_effets() As String = Split(talent.effet, "/")
                                            For k As Integer = 0 To liste_effets.Count - 1
                                                Dim effet() As String = Split(liste_effets(k), ";")
                                                If effet(0).Equals("note") = True Then
                                                    If perso_dh.notes.Contains(effet(1)) = False Then
                                                        perso_dh.notes.Add(effet(1))
                                                        perso_dh.notes.Sort()
                                                    End If
                                                End If
                                            Next
                                        End If
                                        ' Only the first improvement that matches by name, cost
                                        ' and maximum is raised. When a specialisation was parsed,
                                        ' its souscatégorie must also equal that specialisation.
                                        For Each elmt As Améliorations_personnage In perso_dh.améliorations
                                            If elmt.nom.Equals(talent.nom) = True And elmt.cout.Equals(CInt(vérif_detail_talent(1))) = True And elmt.nb_max_ou_rang.Equals(CInt(vérif_detail_talent(3))) = True Then
                                                If specialisation IsNot Nothing Then
                                                    If elmt.souscatégorie.Equals(specialisation) Then
                                                        elmt.rang += CInt(vérif_detail_talent(2))
                                                        Exit For
                                                    End If
                                                Else
                                                    elmt.rang += CInt(vérif_detail_talent(2))
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                    End If
                                Else
                                    MsgBox("Impossible de trouver le talent " & line_input(1) & " dans la conversion de perso")
                                End If
                            Case "talent_interdit"
                                ' Forbidden talents, implants and equipment are stored as raw
                                ' strings, with no catalogue lookup.
                                perso_dh.talents_interdits.Add(line_input(1))
                            Case "implant"
                                perso_dh.implants.Add(line_input(1))
                            Case "équipement"
                                perso_dh.équipements.Add(line_input(1))
                            Case "arme"
                                ' The weapon is looked up by name, and the character receives the
                                ' Clone result rather than the catalogue object. Fields 2 to 5
                                ' override its attributes, accessories, quality and description,
                                ' and index records its position in perso_dh.armes.
                                Dim liste_armes As armes_darkheresy = Récupère_élément_par_param(W40KCG.liste_armes_darkheresy, line_input(1), "nom")
                                If liste_armes IsNot Nothing Then
                                    Dim arme As armes_darkheresy = CType(liste_armes.Clone, armes_darkheresy)
                                    arme.attributs = line_input(2)
                                    arme.accessoires = line_input(3)
                                    arme.qualité = line_input(4)
                                    arme.description = line_input(5)
                                    arme.index = perso_dh.armes.Count
                                    perso_dh.armes.Add(arme)
                                Else
                                    MsgBox("Impossible de trouver l'arme " & line_input(1) & " dans la conversion de perso")
                                End If
                            Case "armure"
                                ' For armour, only fields 10 and 11, the quality and the
                                ' description, are read from the line. The other columns come from
                                ' the catalogue clone.
                                Dim liste_armures As armures_darkheresy = Récupère_élément_par_param(W40KCG.liste_armures_darkheresy, line_input(1), "nom")
                                If liste_armures IsNot Nothing Then
                                    Dim armure As armures_darkheresy = CType(liste_armures.Clone, armures_darkheresy)
                                    armure.qualité = line_input(10)
                                    armure.description = line_input(11)
                                    armure.index = perso_dh.armures.Count
                                    perso_dh.armures.Add(armure)
                                Else
                                    MsgBox("Impossible de trouver l'armure " & line_input(1) & " dans la conversion de perso")
                                End If
                            Case "trônes"
                                perso_dh.argent = CInt(line_input(1))
                            Case "revenus"
                                'champs obsolètes
                            Case "classe_revenus"
                                perso_dh.classe_sociale = line_input(1)
                            Case "pa_tête", "pa_bras_droit", "pa_bras_gauche", "pa_corps", "pa_jambe_droite", "pa_jambe_gauche"
                                'Champs obsolètes
                            Case "pouvoir_mineur"
                                ' Both pouvoir_mineur and pouvoir look names up lowercased in the
                                ' same catalogue. Only pouvoir_mineur reports a missing name;
                                ' pouvoir skips it silently.
                                Dim pouvoir_entree As pouvoirs_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_darkheresy, StrConv(line_input(1), VbStrConv.Lowercase), "nom")
                                If pouvoir_entree IsNot Nothing Then
                                    perso_dh.pouvoirs.Add(pouvoir_entree)
                                Else
                                    MsgBox("Impossible de trouver le pouvoir " & line_input(1) & " dans la conversion de perso")
                                End If
                            Case "discipline"
                                perso_dh.disciplines.Add(line_input(1))
                            Case "pouvoir"
                                Dim liste_pouv As pouvoirs_darkheresy = Récupère_élément_par_param(W40KCG.liste_pouvoirs_darkheresy, StrConv(line_input(1), VbStrConv.Lowercase), "nom")
                                If liste_pouv IsNot Nothing Then
                                    perso_dh.pouvoirs.Add(liste_pouv)
                                End If
                            Case "malignité"
                                ' Malignities and mutations share the mutations dictionary with
                                ' the value "-". A repeated name makes Add throw, which ends the
                                ' pass in the Catch. Any "note" entries in the catalogue effect
                                ' are copied into perso_dh.notes.
                                perso_dh.mutations.Add(StrConv(line_input(1), VbStrConv.Lowercase), "-")
                                Dim mutation As mutations_darkheresy = Récupère_élément_par_param(W40KCG.liste_mutations_darkheresy, StrConv(line_input(1), VbStrConv.Lowercase), "nom")
                                If mutation IsNot Nothing Then
                                    Dim liste_effets() As String = Split(mutation.effet, "/")
                                    For k As Integer = 0 To liste_effets.Count - 1
                                        Dim effet() As String = Split(liste_effets(k), ";")
                                        If effet(0).Equals("note") Then
                                            perso_dh.notes.Add(effet(1))
                                        End If
                                    Next
                                End If
                            Case "desc_malignité", "desc_mutation"
                                'champs obsolètes
                            Case "caracs_testées_corruption"
                                perso_dh.corruption_caracs_testées.Add(StrConv(line_input(1), VbStrConv.Lowercase))
                            Case "mutation"
                                perso_dh.mutations.Add(StrConv(line_input(1), VbStrConv.Lowercase), "-")
                                Dim mutation As mutations_darkheresy = Récupère_élément_par_param(W40KCG.liste_mutations_darkheresy, StrConv(line_input(1), VbStrConv.Lowercase), "nom")
                                If mutation IsNot Nothing Then
                                    Dim liste_effets() As String = Split(mutation.effet, "/")
                                    For k As Integer = 0 To liste_effets.Count - 1
                                        Dim effet() As String = Split(liste_effets(k), ";")
                                        If effet(0).Equals("note") Then
                                            perso_dh.notes.Add(effet(1))
                                        End If
                                    Next
                                End If
                            Case "armure_naturelle_tête"
                                perso_dh.armure_naturelle_tête = CInt(line_input(1))
                            Case "armure_naturelle_bras"
                                perso_dh.armure_naturelle_bras = CInt(line_input(1))
                            Case "armure_naturelle_corps"
                                perso_dh.armure_naturelle_corps = CInt(line_input(1))
                            Case "armure_naturelle_jambes"
                                perso_dh.armure_naturelle_jambes = CInt(line_input(1))
                            Case "troubles", "desc_troubles"
                                'champs obsolètes
                            Case "dico_troubles"
                                ' The value has the form "name;detail" and is lowercased. Add
                                ' throws on a repeated disorder name or when the detail part is
                                ' missing.
                                Dim trouble_detail() As String = Split(StrConv(line_input(1), VbStrConv.Lowercase), ";")
                                perso_dh.troubles.Add(trouble_detail(0), trouble_detail(1))
                            Case "jeu"
                                ' The game is checked again with the same ordinal comparison as in
                                ' pass one.
                                If Not line_input(1).Equals(params.jeu) Then
                                    MsgBox("Ce fichier n'est pas pour ce jeu !")
                                    Exit Sub
                                End If
                            ' Keys already consumed by pass one and blank lines, which Split turns
                            ' into {""}, are ignored here.
                            Case "version", "extensions", ""
                            Case Else
                                ' An unhandled key is reported, together with its value when the
                                ' line had one. The conversion then continues with the next line.
                                If line_input.Count > 1 Then
                                    MsgBox("Fonction de conversion manquante pour " & line_input(0) & " : " & line_input(1))
                                Else
                                    MsgBox("Fonction de conversion manquante pour " & line_input(0))
                                End If
                        End Select
                    Loop
                    FileClose(100)

                    'Récup données manquantes
                    Do While perso_dh.plan_de_carrière.Count > 8
                        perso_dh.plan_de_carrière.Remove(perso_dh.plan_de_carrière.Count)
                    Loop
                    ' A rank that still holds "id||id" choices takes the id of the promotion named
                    ' at the same position in the recorded path, provided the path is that long.
                    For i As Integer = 1 To perso_dh.plan_de_carrière.Count
                        If perso_dh.plan_de_carrière(i).Contains("||") = True Then
                            If Not cheminement_corresp.Count < i Then
                                Dim promo_actuelle As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, cheminement_corresp(i - 1), "nom")
                                If promo_actuelle IsNot Nothing Then
                                    perso_dh.plan_de_carrière(i) = promo_actuelle.id
                                    ' Each following rank with choices is narrowed to the
                                    ' non-alternative candidate whose condition names the previous
                                    ' rank's id as "promotion précédente;". Advancing i inside
                                    ' this loop makes the For resume after the ranks handled here.
                                    While perso_dh.plan_de_carrière.ContainsKey(i + 1) = True
                                        If perso_dh.plan_de_carrière(i + 1).Contains("||") = True Then
                                            Dim liste_possibles() As String = Split(perso_dh.plan_de_carrière(i + 1), "||")
                                            For j As Integer = 0 To liste_possibles.Count - 1
                                                Dim promo_possible As promotions_personnage = Récupère_élément_par_param(W40KCG.liste_promotions_darkheresy, liste_possibles(j), "id")
                                                If promo_possible IsNot Nothing Then
                                                    If promo_possible.condition.Contains("promotion précédente;" & perso_dh.plan_de_carrière(i)) = True And promo_possible.alternative = False Then
                                                        perso_dh.plan_de_carrière(i + 1) = promo_possible.id
                                                    End If
                                                End If
                                            Next
                                        End If
                                        i += 1
                                    End While
                                End If
                            End If
                        Else

                        End If
                    Next
                    ' The redisplay and recalculation runs only after file 100 is closed and the
                    ' career plan has been resolved.
                    Traitement_de_réaffichage_et_de_recalcul()
                Catch ex As Exception
                    ' Any error in the second pass or in the plan resolution is shown to the user,
                    ' and file 100 is closed. The changes already applied to perso_dh are not
                    ' rolled back.
                    MsgBox(ex.Message)
                    FileClose(100)
                End Try

            End If
        End If

    End Sub

    'vérifie la version du fichier .perso avant sa conversion : un fichier écrit par une version plus récente du programme n'est converti que si le joueur le demande
    Private Function mise_à_niveau_perso(ByVal fichier As String, ByVal version_perso As String) As Boolean
        If version_perso > My.Application.Info.Version.ToString Then
            ' The function returns True only when the user answers Yes. Otherwise the caller skips
            ' the whole conversion.
            Return MessageBox.Show("Le fichier " & fichier & " est d'une version supérieure à la version du programme." & vbCrLf & "Voulez-vous continuer la conversion ?", "Problème à la conversion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes
        End If
        ' A file whose version is equal or lower is converted without any prompt.
        Return True
    End Function

End Class
