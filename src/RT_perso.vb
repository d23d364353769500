' Declares the designer-marked partial part of a Windows Forms form, holding only a component
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RT_perso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds Nothing until some code assigns a container to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
