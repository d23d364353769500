Partial Class DH_perso_v3
    Inherits System.Windows.Forms.Form

End Class
