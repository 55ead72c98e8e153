Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Each test serves setup.exe (20,000 bytes) from an HTTP server on 127.0.0.1; any other path
''' answers 404.
''' </summary>
Public Class ProgressNotifierTests
    Implements IDisposable

    ''' <summary>
    ''' The 20,000 bytes cycle through the values 0 to 250, so a chunk that is dropped, repeated or
    ''' written out of place changes the file and fails the final byte comparison.
    ''' </summary>
    Private ReadOnly setup As Byte() = Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray()
    Private ReadOnly server As New HttpListener()
    Private ReadOnly address As String
    Private ReadOnly target As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly raised As New List(Of String)
    Private ReadOnly downloader As New FreeShutterCount.ProgressNotifier()

    Public Sub New()
        ' Binding to port 0 lets the system pick a free port. The probe is then stopped so that
        ' HttpListener can bind to that same port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        server.Prefixes.Add(address)
        server.Start()
        ' The serving thread is a background thread, so a loop still blocked in GetContext does
        ' not keep the test process alive.
        Dim serving As New Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
        ' Every event is logged with its value, so the tests can check both the order of the
        ' events and their numbers.
        AddHandler downloader.MaxValue, Sub(value) raised.Add("MaxValue " & value)
        AddHandler downloader.BytesRead, Sub(value) raised.Add("BytesRead " & value)
        AddHandler downloader.Completed, Sub() raised.Add("Completed")
        AddHandler downloader.Err, Sub(ex) raised.Add("Err " & ex.GetType().Name)
    End Sub

    Private Sub Serve()
        Try
            Do
                Dim context As HttpListenerContext = server.GetContext()
                If context.Request.Url.AbsolutePath = "/setup.exe" Then
                    context.Response.ContentLength64 = setup.Length
                    context.Response.OutputStream.Write(setup, 0, setup.Length)
                Else
                    context.Response.StatusCode = 404
                End If
                ' Close ends each response, including the 404 one that has no body.
                context.Response.Close()
            Loop
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    <Fact>
    Public Sub DownloadReportsLengthRunningTotalsAndCompletion()
        downloader.DownloadFile(address & "setup.exe", target)

        Assert.Equal("MaxValue 20000", raised.First())
        ' BytesRead carries a running total, not the size of each chunk. The totals must rise
        ' strictly and end at 20000. Substring(10) strips the "BytesRead " prefix before the
        ' number is parsed.
        Dim totals As Long() = raised.Skip(1).TakeWhile(Function(e) e.StartsWith("BytesRead ")).Select(Function(e) CLng(e.Substring(10))).ToArray()
        Assert.NotEmpty(totals)
        Assert.True(totals.Zip(totals.Skip(1), Function(a, b) a < b).All(Function(x) x))
        Assert.Equal(20000L, totals.Last())
        ' Completed must be the only event after the totals, and it must come exactly once.
        Assert.Equal({"Completed"}, raised.Skip(1 + totals.Length))
        Assert.Equal(setup, File.ReadAllBytes(target))
    End Sub

    <Fact>
    Public Sub AnAddressThatAnswers404RaisesErrAndNotCompleted()
        downloader.DownloadFile(address & "missing.exe", target)

        ' A 404 raises only Err, carrying a WebException, with no MaxValue, BytesRead or Completed
        ' before or after it.
        Assert.Equal({"Err WebException"}, raised)
    End Sub

    <Fact>
    Public Sub AbortEndsTheDownloadWithoutCompleted()
        ' This handler was added after the logging one, so the first total is logged before Abort
        ' is called.
        AddHandler downloader.BytesRead, Sub(value) downloader.Abort()

        downloader.DownloadFile(address & "setup.exe", target)

        ' The two events are MaxValue and the first BytesRead. Nothing follows the abort, neither
        ' Completed nor Err.
        Assert.Equal(2, raised.Count)
        Assert.StartsWith("BytesRead ", raised.Last())
        Assert.True(New FileInfo(target).Length < setup.Length)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the listener makes GetContext throw, which ends the Serve loop.
        server.Close()
        File.Delete(target)
    End Sub

End Class
