Public NotInheritable Class SessionData

    Public exifSN As String
    Public cameraName As String
    Public exifDateTime As String
    ''' <summary>
    ''' Only cameraCounter starts as an empty string; the other text fields start as Nothing.
    ''' </summary>
    Public cameraCounter As String = String.Empty
    Public exifMake As String
    Public exifModel As String
    Public _comment As String
    Private _handle As IntPtr
    Private _isOpen As Boolean
    Private _tag As Object

End Class
