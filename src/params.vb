''' <summary>
''' Settings of the running program: the current game's code (DH, RT, DW, BC, OW: upper case,
''' compared case-sensitively and used in paths), its long name (dico_jeu of the code) and the
''' debug display flag. The game menu items of W40KCG set jeu and jeu_long.
''' </summary>
Public Module params

    Public jeu As String = ""
    Public jeu_long As String = ""
    Public affiche_debug As Boolean = False

End Module
