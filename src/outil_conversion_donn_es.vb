' Lists the data keys used in the game's .book files and converts one XML weapons file. When the
' form is built, it reads each .book file and fills the combo box with every distinct key found
' before "=", skipping "desc", "'desc" and blank keys. The button rewrites the "attributs" of each
' child of "armes", replacing ";" with "/", then saves the file.
Option Compare Text

Imports System.IO
Imports System.Xml

Public Class outil_conversion_données
    ''' <summary>
    ''' The trailing slash is needed because file names are appended directly to this path.
    ''' </summary>
    Dim chemin As String = "Data/" & jeu & "/"
    Dim convertirbook As Boolean = True
    Public Sub New()
        MyBase.New

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        If convertirbook = True Then
            Dim nom_fichier As String() = Directory.GetFileSystemEntries(chemin, "*.book")

            For i = 0 To nom_fichier.Count - 1

                'j'ouvre le fichier
                FileOpen(100, nom_fichier(i), OpenMode.Input)

                'tant que je ne suis pas arrivé a la fin du fichier
                While Not EOF(100)
                    Dim ligne As String = LineInput(100)
                    ' A line with no "=" gives its whole text as tableau(0), so it is still
                    ' treated as a key.
                    Dim tableau As String() = Split(ligne, "=")
                    Select Case tableau(0)
                        Case "desc", "'desc", ""
                        Case Else
                            ' The Contains check stops a key shared by several files from
                            ' appearing twice.
                            If Not combobox_type_données.Items.Contains(tableau(0)) Then combobox_type_données.Items.Add(tableau(0))
                    End Select
                End While

                'puis je le referme
                FileClose(100)
            Next
        Else
        End If
    End Sub

    Private Sub bouton_convertir_Click(sender As System.Object, e As System.EventArgs) Handles bouton_convertir.Click

        Dim xmlDoc As New XmlDocument
        Dim nompage As String = chemin & "02 - dans la tempête.xml"
        xmlDoc.Load(nompage)
        Dim compteur As Integer = 0

        Dim nodelist As XmlNode = xmlDoc.SelectSingleNode("//armes")
        For Each xn As XmlNode In nodelist
            'prendre tous les attributs
            xn.Attributes("attributs").Value = Replace(xn.Attributes("attributs").Value, ";", "/")
            ' Counts every node visited, so a value without ";" is still counted as modified.
            compteur = compteur + 1
        Next

        ' Saving overwrites the source file in place.
        xmlDoc.Save(nompage)

        MsgBox(compteur & " lignes modifiées !")
        MsgBox("Conversion terminée avec succès !")
    End Sub
End Class
