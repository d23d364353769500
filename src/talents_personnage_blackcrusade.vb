''' <summary>
''' Talent held by a character, adding an integer rank that starts at 0.
''' </summary>
Public Class talents_personnage_blackcrusade
  Inherits base_talents_blackcrusade

  Public Property rang As Integer = 0
End Class
