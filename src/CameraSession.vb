Public NotInheritable Class CameraSession

    ''' <summary>
    ''' Each session creates its own Process and SDK info object when it is constructed, and all
    ''' state flags start False.
    ''' </summary>
    Private _process As New Process()
    Public _outputText As String = String.Empty
    Public _session As SessionData
    Private _workerThread As System.Threading.Thread
    Private _refreshCallback As RefreshHandler
    Private _stopCallback As StopHandler
    Private _sdkInfo As New canSDKLib.info()
    Public _isConnected As Boolean = False
    Public _isBusy As Boolean = False
    Public _isRecording As Boolean = False
    Public _isDirty As Boolean = False
    Private _lastError As String

    Public Delegate Sub RefreshHandler()
    Public Delegate Sub StopHandler()

End Class
