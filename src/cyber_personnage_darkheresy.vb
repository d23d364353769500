''' <summary>
''' Adds no members of its own; it serves as the distinct element type of the cybernetics list in
''' personnage_darkheresy.
''' </summary>
Public Class cyber_personnage_darkheresy
  Inherits cyber_personnage

End Class
