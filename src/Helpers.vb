''' <summary>
''' Declares a class that cannot be inherited and holds no members or state.
''' </summary>
Public NotInheritable Class Helpers

End Class
