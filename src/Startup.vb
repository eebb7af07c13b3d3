''' <summary>
''' Declares an empty class with no members of its own.
''' </summary>
Public Class Startup

End Class
