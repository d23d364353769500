Partial Class DW_perso
    Inherits System.Windows.Forms.Form

End Class
