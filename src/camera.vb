''' <summary>
''' Holds camera details as public text fields (model, serial, firmware, shutter counts) plus two
''' Boolean flags.
''' </summary>
Public Class camera

    Public model As String
    Public serial As String
    Public firmware As String
    Public shuttercount As String
    Public shuttercounthacked As String
    Public shutterOld As Boolean
    Public serialOld As Boolean

End Class
