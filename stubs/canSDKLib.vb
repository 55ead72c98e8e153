' Stand-in for the outside camera SDK library canSDKLib, which cannot be had here. It holds only
' what the project calls: CameraSession creates an info object and nothing reads it. It talks to
' no camera.
Namespace canSDKLib

    Public Class info

    End Class

End Namespace
