''' <summary>
''' Declares a sealed class with no members of its own.
''' </summary>
Public NotInheritable Class SSscreen

End Class
