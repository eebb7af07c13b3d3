''' <summary>
''' Declares a class that has no members in this code.
''' </summary>
Public Class Creator

End Class
