' Keeps the character's powers and talents in step with the form's controls: powers are filed
' under a discipline root in the tree view, which is created on first use, and each taken talent
' with a condition can be dropped after a yes/no prompt.
Option Compare Text

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Partial Public Class DH_perso
    Inherits System.Windows.Forms.Form

#Region "attributs"

#End Region

    Function ajouter_dans_treeview_pouvoirs(ByVal pouvoir, ByVal discipline) 'cette fonction sert à ajouter les pouvoirs (textes) acquis dans la bonne racine (Discipline psy par exemple) du treeview, si la discipline n'existe pas, la créer et la remplir avec le pouvoir

        Dim discipline_existe As Boolean = False

        Dim pos_discipline As Integer = -1

        For i = 0 To Me.TreeView_pouvoirs_discipline.Nodes.Count - 1

            ' Roots are stored in proper case, so "PSY" and "psy" both match the "Psy" root.
            If Me.TreeView_pouvoirs_discipline.Nodes(i).Text.Equals(StrConv(discipline, VbStrConv.ProperCase)) = True Then

                discipline_existe = True

                pos_discipline = i

                Exit For

            End If

        Next


        If discipline_existe = False Then

            Me.TreeView_pouvoirs_discipline.Nodes.Add(StrConv(discipline, VbStrConv.ProperCase))

            ' A new root goes last, so with 2 roots before it, GetNodeCount(False) gives 3 and the
            ' index is 2.
            pos_discipline = Me.TreeView_pouvoirs_discipline.GetNodeCount(False) - 1

        End If

        ' Powers are not checked for duplicates, so adding one twice makes two child nodes.
        Me.TreeView_pouvoirs_discipline.Nodes(pos_discipline).Nodes.Add(StrConv(pouvoir, VbStrConv.ProperCase))

        Me.TreeView_pouvoirs_discipline.ExpandAll()

        Return 0

    End Function
    Function perte_talents_non_satisfaits()

        For i = 0 To talents_perso.Count - 1

            If talents_perso(i).nb_pris > 0 Then

                ' "-" marks a talent without a condition, so it is never questioned.
                If talents_perso(i).condition.Equals("-") = False Then

                    Dim msgret As MsgBoxResult = CType(MessageBox.Show("Le talent " & talents_perso(i).nom & " a pour condition " & talents_perso(i).condition & " et doit être supprimé si elle n'est pas satisfaite" & vbCrLf & "Faut-il supprimer le talent ?", "Suppression de talent", MessageBoxButtons.YesNo), MsgBoxResult)

                    If msgret.Equals(MsgBoxResult.Yes) = True Then

                        ' Zeroing nb_pris keeps the talent in talents_perso but counts it as not
                        ' taken.
                        talents_perso(i).nb_pris = 0

                        Me.ListBox_talents.Items.Remove((StrConv(talents_perso(i).nom, VbStrConv.ProperCase)))                          'on supprime la compétence de la listbox

                    End If

                End If

            End If

        Next

        Return 0

    End Function


End Class
