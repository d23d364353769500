''' <summary>
''' Serializable character power that adds nothing to its base power record.
''' </summary>
<Serializable()> _
Public Class pouvoirs_personnage

    Inherits base_pouvoirs

End Class
