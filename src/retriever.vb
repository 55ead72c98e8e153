' Runs two helper programs from the application folder on a background thread. It saves their
' standard output in log and fills a new camera object with values found between markers in that
' text. launchRetrieve starts a new thread on doRetrieve. doRetrieve raises retrieveStarted, runs
' the first helper, and runs the second only if the first printed neither of two stop lines, then
' raises retrieveStopped. Both runs share one Process object and the public log and myCamera
' fields, which callers read after retrieveStopped.
Imports System.Threading

Public Class retriever
    Private proc As New Process()
    Public log As String = String.Empty
    Public myCamera As camera
    Private retThread As Thread

    Public Event retrieveStarted()
    Public Event retrieveStopped()

    'fake event raiser for running in another thread
    Public Sub Raise(ByVal [event] As [Delegate], ByVal ParamArray data() As Object)
        ' An event with no subscribers comes in as Nothing, so nothing is raised.
        If [event] Is Nothing Then Return
        Dim e As [Delegate]
        ' Each handler's target is cast to ISynchronizeInvoke, so every subscriber must implement
        ' it. Handlers that need another thread are run through Invoke, which blocks this worker
        ' until the handler returns.
        Dim targets As System.Delegate() = [event].GetInvocationList()
        For Each e In targets
            Dim target As System.ComponentModel.ISynchronizeInvoke = CType(e.Target, System.ComponentModel.ISynchronizeInvoke)
            If target.InvokeRequired Then
                target.Invoke(e, data)
            Else
                e.DynamicInvoke(data)
            End If
        Next e
    End Sub

    'retrieve thread handling
    Public Sub launchRetrieve()
        ' Adds a header block to log, but doRetrieve clears log before its first run, so this
        ' header does not stay in the final text.
        Try
            log &= enc.Decode(1413599706)
            log &= enc.Decode(1413599632) & Date.Now.ToString & enc.Decode(1413599346)
            log &= enc.Decode(1413599706)
            ' Each call starts its own thread, and all such threads share proc, log and myCamera.
            retThread = New Thread(AddressOf Me.doRetrieve)
            retThread.Name = enc.Decode(1413599307)
            retThread.Start()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    'main thread-safe function for getting the shuttercount
    Public Sub doRetrieve()
        ' Raised on the worker thread; Raise passes it to each listener on that listener's own
        ' thread.
        Raise(retrieveStartedEvent)
        Dim cmdExe As String
        Dim cmdValue As String
        Dim valueStr As String
        Dim quitNext As Boolean = False

        If myCamera IsNot Nothing Then myCamera = Nothing
        ' A new camera is made for each run, so any value missing from the output stays as the
        ' camera constructor left it.
        myCamera = New camera()

        log = String.Empty
        'setup first call
        cmdExe = Application.StartupPath & enc.Decode(1413599327)
        ' Arguments stay empty for both helper runs, because the second run reuses this variable.
        cmdValue = String.Empty

        'log cmd
        log &= cmdValue & enc.Decode(1413599346)

        'launch command line
        proc.StartInfo.UseShellExecute = False
        ' Output is redirected so it can be read line by line below, and redirection requires
        ' UseShellExecute to be False.
        proc.StartInfo.RedirectStandardOutput = True
        proc.StartInfo.RedirectStandardError = False
        proc.StartInfo.CreateNoWindow = True
        proc.StartInfo.FileName = cmdExe
        proc.StartInfo.Arguments = cmdValue
        proc.StartInfo.WorkingDirectory = Application.StartupPath & enc.Decode(1413599282)
        Try
            proc.Start()
        Catch ex As Exception
            ' A helper that is missing or fails to start ends the run here.
            Raise(retrieveStoppedEvent)
            Exit Sub
        End Try

        'get result line by line
        Dim outputLine As String = enc.Decode(1413599233)
        If proc IsNot Nothing Then
            ' Loops until the helper has exited and ReadLine returns Nothing at end of stream; Or
            ' checks both sides. Example: a helper prints two lines and exits, ReadLine returns
            ' line one, line two, then Nothing, and log gains both lines plus one empty line.
            Do While proc.HasExited = False Or outputLine Is Nothing = False
                outputLine = proc.StandardOutput.ReadLine()
                ' Either marker line replaces log with just that marker and sets quitNext. That
                ' skips all parsing and the second helper, so myCamera stays empty.
                If outputLine = enc.Decode(1413599261) Then
                    log = enc.Decode(1413599261)
                    quitNext = True
                    Exit Do
                ElseIf outputLine = enc.Decode(1413599465) Then
                    log = enc.Decode(1413599465)
                    quitNext = True
                    Exit Do
                Else
                    log &= outputLine & enc.Decode(1413599346)
                End If
            Loop
        End If

        If quitNext = False Then
            'parse main quicker result
            'model
            valueStr = log._inBetween(enc.Decode(1413599481), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                myCamera.model = valueStr
            End If

            'serial
            valueStr = log._inBetween(enc.Decode(1413599439), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                myCamera.serial = valueStr
                ' serialOld is False when the serial is missing or equals one fixed lowercase
                ' value, and True for any other serial; shutterOld below follows the same rule.
                If valueStr.ToLower.CompareTo(enc.Decode(1413599454)) = 0 Then
                    myCamera.serialOld = False
                Else
                    myCamera.serialOld = True
                End If
            Else
                myCamera.serialOld = False
            End If

            'firmware
            valueStr = log._inBetween(enc.Decode(1413599392), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                myCamera.firmware = valueStr
            End If

            'shuttercount normal
            valueStr = log._inBetween(enc.Decode(1413599409), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                myCamera.shuttercount = valueStr
                If valueStr.ToLower.CompareTo(enc.Decode(1413599454)) = 0 Then
                    myCamera.shutterOld = False
                Else
                    myCamera.shutterOld = True
                End If
            Else
                myCamera.shutterOld = False
            End If

        End If

        If quitNext = False Then
            'setup call
            log = String.Empty
            ' The second helper reuses proc, so each StartInfo setting is assigned again over the
            ' first run's values.
            cmdExe = Application.StartupPath & enc.Decode(1413599366)

            'log cmd
            log &= enc.Decode(1413599346)

            'launch command line
            proc.StartInfo.UseShellExecute = False
            proc.StartInfo.Verb = enc.Decode(1413600122)
            proc.StartInfo.RedirectStandardOutput = True
            proc.StartInfo.RedirectStandardError = False
            proc.StartInfo.CreateNoWindow = True
            proc.StartInfo.FileName = cmdExe
            proc.StartInfo.Arguments = cmdValue
            proc.StartInfo.WorkingDirectory = Application.StartupPath & enc.Decode(1413600118)
            Try
                proc.Start()
            Catch ex As Exception
                ' A helper that is missing or fails to start ends the run here.
                Raise(retrieveStoppedEvent)
                Exit Sub
            End Try

            'get result line by line
            outputLine = enc.Decode(1413599233)
            If proc IsNot Nothing Then
                Do While proc.HasExited = False Or outputLine Is Nothing = False
                    Try
                        ' Unlike the first loop, a read error sets outputLine to Nothing, and the
                        ' loop keeps checking until the helper exits.
                        outputLine = proc.StandardOutput.ReadLine()
                        log &= outputLine & enc.Decode(1413599346)
                    Catch ex As Exception
                        outputLine = Nothing
                    End Try
                Loop
            End If


            'parse result
            'model
            valueStr = log._inBetween(enc.Decode(1413599481), enc.Decode(1413599479), 1, False)
            ' Model and firmware found here replace the first run's values; if not found, the
            ' earlier values stay.
            If valueStr.Length > 0 Then
                myCamera.model = valueStr
            End If

            'serial
            valueStr = log._inBetween(enc.Decode(1413599439), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                ' The serial is replaced only when it differs from the fixed value, so otherwise
                ' the first run's serial and serialOld remain.
                If valueStr.ToLower.CompareTo(enc.Decode(1413599454)) = 0 Then
                Else
                    myCamera.serial = valueStr
                End If
            End If


            'firmware
            valueStr = log._inBetween(enc.Decode(1413599392), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                myCamera.firmware = valueStr
            End If

            'shuttercount hacked
            valueStr = log._inBetween(enc.Decode(1413599409), enc.Decode(1413599479), 1, False)
            If valueStr.Length > 0 Then
                ' When the value equals the fixed text, a set replacement string goes into
                ' shuttercounthacked; shuttercount from the first run is never changed here.
                If valueStr.ToLower.CompareTo(enc.Decode(1413599454)) = 0 Then
                    myCamera.shuttercounthacked = enc.Decode(1413600070)
                Else
                    myCamera.shuttercounthacked = valueStr
                End If
            End If
        End If
        ' This is reached only when no exception occurs. A helper that fails to start raises
        ' retrieveStopped above; a read error above skips it.
        Raise(retrieveStoppedEvent)
    End Sub
End Class
