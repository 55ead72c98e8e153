Imports System.IO
Imports System.Net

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

    Public Event BytesRead As ProgressHandler
    Public Event MaxValue As ElapsedHandler
    Public Event Completed As CompletedHandler
    Public Event Err As ErrorHandler

    ''' <summary>
    ''' Downloads url into fileName on the caller's thread. MaxValue gives the length the server
    ''' sends before the data, BytesRead the running total after each block and Completed the end.
    ''' A failure raises Err instead of Completed; after Abort the download ends with neither.
    ''' </summary>
    Public Sub DownloadFile(ByVal url As String, ByVal fileName As String)
        _isCancelled = False
        Try
            Using response As WebResponse = WebRequest.Create(url).GetResponse()
                RaiseEvent MaxValue(response.ContentLength)
                Using input As Stream = response.GetResponseStream(), output As New FileStream(fileName, FileMode.Create)
                    Dim buffer(8191) As Byte
                    Dim total As Long = 0
                    Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                    Do While count > 0 And Not _isCancelled
                        output.Write(buffer, 0, count)
                        total += count
                        RaiseEvent BytesRead(total)
                        count = input.Read(buffer, 0, buffer.Length)
                    Loop
                End Using
            End Using
        Catch ex As Exception
            RaiseEvent Err(ex)
            Return
        End Try
        If Not _isCancelled Then
            RaiseEvent Completed()
        End If
    End Sub

    ''' <summary>
    ''' Stops a download that is under way; it ends without Completed.
    ''' </summary>
    Public Sub Abort()
        _isCancelled = True
    End Sub

    ''' <summary>
    ''' A size for people to read: bytes, KB or MB.
    ''' </summary>
    Public Shared Function getByteFormat(ByVal bytes As Long) As String
        If bytes >= 1048576 Then
            Return (bytes / 1048576).ToString("0.0") & " MB"
        ElseIf bytes >= 1024 Then
            Return (bytes / 1024).ToString("0.0") & " KB"
        End If
        Return bytes & " bytes"
    End Function

End Class
