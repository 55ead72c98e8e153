Public NotInheritable Class SessionData

    Public _serial As String
    Public _model As String
    Public _firmwareVersion As String
    ''' <summary>
    ''' Only the description starts as an empty string; the other text fields start as Nothing.
    ''' </summary>
    Public _description As String = String.Empty
    Public _location As String
    Public _owner As String
    Public _comment As String
    Private _handle As IntPtr
    Private _isOpen As Boolean
    Private _tag As Object

End Class
