''' <summary>
''' Declares a class with no fields, methods or behavior of its own.
''' </summary>
Class Outil_gestion_promos_alter

End Class
