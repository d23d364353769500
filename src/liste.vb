''' <summary>
''' Declares the class liste, which holds no fields, methods or state.
''' </summary>
Class liste
End Class
