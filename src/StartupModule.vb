''' <summary>
''' Declares a public module with no members, so it adds no behavior.
''' </summary>
Public Module StartupModule

End Module
