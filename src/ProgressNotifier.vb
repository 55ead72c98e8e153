Public NotInheritable Class ProgressNotifier

    Private _progressCallback As ProgressHandler
    Private _elapsedCallback As ElapsedHandler
    Private _completedCallback As CompletedHandler
    Private _errorCallback As ErrorHandler
    Private _message As String = String.Empty
    Private _isCancelled As Boolean = False

    ''' <summary>
    ''' Progress and elapsed values are passed as Long, so callers must supply handlers taking a
    ''' Long.
    ''' </summary>
    Public Delegate Sub ProgressHandler(ByVal value As Long)
    Public Delegate Sub ElapsedHandler(ByVal value As Long)
    Public Delegate Sub CompletedHandler()
    Public Delegate Sub ErrorHandler(ByVal ex As Exception)

End Class
