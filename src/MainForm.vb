''' <summary>
''' Runs the main window. On load it runs a startup routine and an update check, reads two stored
''' values to set the premium flag, and stacks four panels in panelScreen. Views are switched by
''' toggling which panel is Visible. Toolbar clicks start a camera read or an EXIF read through the
''' CameraSession held in myRetiever, and its analyseStarted and fetched events bring control back
''' here to pick the panel and fill labels from myRetiever._session. TextUtilities.ConfigFlag
''' decides whether the shutter count is shown whole or masked to its last three digits, and each
''' displayed result is also appended to mycounter.txt in the app data folder.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' These fields are declared WithEvents so the Handles clauses below (analyseStarted, fetched)
    ''' are hooked up as soon as main_Load assigns myRetiever. The four panel fields are also filled
    ''' in main_Load, and all four share panelScreen.
    ''' </summary>
    Public WithEvents plugitCtl As plugit
    Public WithEvents resultsCtl As results
    Public WithEvents analyseCtl As analyse
    Public WithEvents newdriverCtl As AboutPanel
    Public WithEvents myRetiever As CameraSession


    Private nativeHandle As IntPtr

    Private stateFlag As Boolean

    ''' <summary>
    ''' Downloads a text file to tmp.txt in the app data folder. Its first line is taken as the
    ''' published version and every later line as release notes. The NewVersion dialog is shown when
    ''' that first line differs from Application.ProductVersion in any way; this is a plain string
    ''' comparison, so an empty file or a lower number also triggers it. Any exception from the
    ''' download, read or delete is swallowed and the method just returns.
    ''' </summary>
    Private Sub checkUpdate()
        Dim url = "http://updates.example/FreeShutterCountUpdate.txt"


        Try
            'first the file has to be deleted (maybe there where errors eralier)
            If System.IO.File.Exists(String.Concat(AppDataStorage.AppDataFolder, "tmp.txt")) Then
                System.IO.File.Delete(String.Concat(AppDataStorage.AppDataFolder, "tmp.txt"))
            End If
            ' DownloadFile blocks the caller, and checkUpdate is reached from main_Load, so the
            ' form waits for the download or its failure before it first appears.
            My.Computer.Network.DownloadFile(url, String.Concat(AppDataStorage.AppDataFolder, "tmp.txt"))

            Dim file As System.IO.StreamReader
            file = System.IO.File.OpenText(String.Concat(AppDataStorage.AppDataFolder, "tmp.txt"))
            Dim message = String.Empty
            Dim line As Integer = 0
            Dim readLine As String = String.Empty
            Dim tempWithVersion As String = String.Empty

            Do While file.EndOfStream = False
                readLine = file.ReadLine()
                If line = 0 Then
                    tempWithVersion = readLine
                Else
                    message = message + readLine + vbNewLine
                End If
                line = line + 1
            Loop
            ' The reader is closed before the delete because an open stream keeps the file locked
            ' on Windows.
            file.Close()
            System.IO.File.Delete(String.Concat(AppDataStorage.AppDataFolder, "tmp.txt"))
            'tempWithVersion is the version from the update file
            If tempWithVersion <> Application.ProductVersion Then
                'new update available
                NewVersion.Owner = Me
                NewVersion.NotesTextBox.Text = message
                NewVersion.ShowDialog(Me)
            End If


        Catch ex As Exception
            'nothing to do
        End Try

    End Sub

    ''' <summary>
    ''' Creates the app data folder first because checkUpdate and the report writer both write into
    ''' it. It then runs the first-use branch and finally the update check.
    ''' </summary>
    Private Sub prepareStartup()
        AppDataStorage.EnsureAppDataFolder()

        Dim result = AppDataStorage.ReadIniValue("hkey_current_user\software\freeshuttercount", "firstUse", String.Empty)
        ' This branch runs whenever the stored firstUse value is anything but "used", including
        ' the empty default returned when the value is missing.
        If result <> "used" Then
            AppDataStorage.ReadIniValueObject("hkey_current_user\software\freeshuttercount", "firstUse", "used")
            AppDataStorage.OpenWithShell("hkey_current_user\software\freeshuttercount", String.Empty, String.Empty)
        End If
        checkUpdate()
    End Sub


    ''' <summary>
    ''' The order of steps matters. prepareStartup and its update check run first, then the premium
    ''' flag is set before any result can be displayed, then the panels are built. myRetiever is
    ''' created last, so its events can only be handled once every panel exists.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prepareStartup()

        'check for premium
        Dim ampr As String = AppDataStorage.ReadIniValue("hkey_current_user\freeshuttercount", "ac2", String.Empty)
        Dim amfp As String = AppDataStorage.ReadIniValue("hkey_current_user\freeshuttercount", "af1", String.Empty)
        ' When the check passes, ConfigFlag is set here and later read by displayResults and
        ' showFetchResult to choose between a full and a masked count. The unlock button is also
        ' hidden.
        If TextUtilities.CheckRemoteStatus(ampr, amfp) Then
            TextUtilities.ConfigFlag = True
            Me.Text = "FreeShutterCount - PREMIUM VERSION"
            tsbUnlock.Visible = False
        End If

        ' Each panel is docked to fill panelScreen, so they overlap exactly. Only plugitCtl starts
        ' visible, and every later view change sets all four Visible flags explicitly.
        plugitCtl = New plugit()
        panelScreen.Controls.Add(plugitCtl)
        plugitCtl.Dock = DockStyle.Fill
        plugitCtl.Visible = True

        resultsCtl = New results
        panelScreen.Controls.Add(resultsCtl)
        resultsCtl.Dock = DockStyle.Fill
        resultsCtl.Visible = False

        analyseCtl = New analyse()
        panelScreen.Controls.Add(analyseCtl)
        analyseCtl.Dock = DockStyle.Fill
        analyseCtl.Visible = False

        newdriverCtl = New AboutPanel
        panelScreen.Controls.Add(newdriverCtl)
        newdriverCtl.Dock = DockStyle.Fill
        newdriverCtl.Visible = False

        ' Export stays off until displayResults finds a non-empty counter.
        tsbExport.Enabled = False

        myRetiever = New CameraSession
    End Sub

    Private Sub ToolStripStatusLabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the session raises analyseStarted and swaps to the analyse panel, with export
    ''' disabled while that panel is shown.
    ''' </summary>
    Private Sub displayAnalyseSiteSub() Handles myRetiever.analyseStarted
        plugitCtl.Visible = False
        resultsCtl.Visible = False
        newdriverCtl.Visible = False
        analyseCtl.Visible = True
        tsbExport.Enabled = False
    End Sub

    ''' <summary>
    ''' Replaces each empty session field with "n/a" so the labels and the report line never show
    ''' blank values. It reads .Length directly, so a field that is Nothing throws, and the Try in
    ''' showFetchResult catches that.
    ''' </summary>
    Private Sub plausibility()
        If myRetiever IsNot Nothing Then
            If myRetiever._session.exifSN.Length = 0 Then
                myRetiever._session.exifSN = "n/a"
            End If
            If myRetiever._session.cameraName.Length = 0 Then
                myRetiever._session.cameraName = "n/a"
            End If
            If myRetiever._session.exifMake.Length = 0 Then
                myRetiever._session.exifMake = "n/a"
            End If
            If myRetiever._session.exifDateTime.Length = 0 Then
                myRetiever._session.exifDateTime = "n/a"
            End If
            If myRetiever._session.exifModel.Length = 0 Then
                myRetiever._session.exifModel = "n/a"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the results panel, fills its labels from myRetiever._session, then appends one summary
    ''' line to mycounter.txt. showFetchResult runs plausibility before calling it, so the labels
    ''' receive "n/a" rather than empty text.
    ''' </summary>
    Private Sub displayResults()
        Dim tmpCounter As Integer
        Dim intCounter As Integer
        Dim counter As Integer

        plugitCtl.Visible = False
        resultsCtl.Visible = True
        analyseCtl.Visible = False
        newdriverCtl.Visible = False
        tsbExport.Enabled = True

        resultsCtl.GetModelLabel.Text = myRetiever._session.cameraName
        resultsCtl.GetManufacturerLabel.Text = myRetiever._session.exifMake
        resultsCtl.GetSerialLabel.Text = myRetiever._session.exifSN
        resultsCtl.GetOwnerLabel.Text = myRetiever._session.exifModel
        resultsCtl.GetOwnerLabel.Text = myRetiever._session.exifModel
        resultsCtl.GetFirmwareLabel.Text = myRetiever._session.exifDateTime

        'And now the shutter count!
        If TextUtilities.ConfigFlag = False Then
            'for none premium users only the last three digit is displayed
            resultsCtl.lblInfo.Visible = True
            resultsCtl.GetHelpTips.SetToolTip(resultsCtl.lblInfo, "is PREMIUM only")
            resultsCtl.GetHelpTips.SetToolTip(resultsCtl.GetShutterCountLabel, "is PREMIUM only")
            If myRetiever._session.cameraCounter.Length > 0 Then
                intCounter = (myRetiever._session.cameraCounter).Length
                ' tmpCounter is the number of leading characters replaced by '#', and the last
                ' three characters are kept. For example, "12345" has length 5 and tmpCounter 2,
                ' which gives "##" plus Substring(2, 3) = "345", so "##345". A counter of three
                ' characters or fewer shows just "###".
                tmpCounter = intCounter - 3
                If tmpCounter <= 0 Then
                    resultsCtl.GetShutterCountLabel.Text = "###"
                Else
                    Dim temp As String = String.Empty
                    For counter = 0 To tmpCounter - 1
                        temp = String.Concat(temp, "#")
                    Next
                    temp = String.Concat(temp, myRetiever._session.cameraCounter.Substring(tmpCounter, 3))
                    resultsCtl.GetShutterCountLabel.Text = temp
                End If
            Else
                'no counter
                resultsCtl.GetShutterCountLabel.Text = "###"
                ' An empty counter leaves nothing to export, so export is switched back off after
                ' being enabled above.
                tsbExport.Enabled = False
            End If


        Else
            If myRetiever._session.cameraCounter.Length > 0 Then
                resultsCtl.GetShutterCountLabel.Text = myRetiever._session.cameraCounter
            Else
                resultsCtl.GetShutterCountLabel.Text = "###"
                tsbExport.Enabled = False
            End If
            resultsCtl.lblInfo.Visible = False
            resultsCtl.GetHelpTips.SetToolTip(resultsCtl.lblInfo, String.Empty)
        End If


        'write the mine file

        Dim FileWriterL As New ReportWriter
        ' A line is appended on every display, so repeated reads of the same camera add repeated
        ' lines. The full counter is written even when the screen masks it, and the model name is
        ' upper-cased.
        FileWriterL.append(String.Concat("Camera Model:", myRetiever._session.cameraName.ToUpper, " - Serial Number:", myRetiever._session.exifSN, " - shutter count:", myRetiever._session.cameraCounter), AppDataStorage.AppDataFolder & "mycounter.txt")

    End Sub

    ''' <summary>
    ''' Handler for the session's fetched event. After re-enabling the toolbar and normalising
    ''' fields, it picks one of five views in this order: connected results, no camera, a new-driver
    ''' notice, a busy message, or results from the final branch. Any exception ends the handler
    ''' silently and leaves the panel that was last shown.
    ''' </summary>
    Private Sub showFetchResult() Handles myRetiever.fetched
        Try
            ' Re-enables the buttons that connectCamera disabled while the fetch was running.
            tsbConnect.Enabled = True
            tsbFromExif.Enabled = True
            plausibility()

            If myRetiever._session.cameraName IsNot Nothing Then
                ' Names longer than 32 characters are cut to their first 32, so a 40-character
                ' name keeps characters 0 to 31. The cut happens before both the driver message
                ' and the result labels use the name.
                If myRetiever._session.cameraName.Length > 32 Then
                    myRetiever._session.cameraName = myRetiever._session.cameraName.Substring(0, 32)
                End If
            End If

            If myRetiever._isConnected Then
                displayResults()
            Else
                'unknown camera or PTP message
                If myRetiever._isBusy = False And myRetiever._isDirty = False Then
                    'camera not connected
                    plugitCtl.Visible = True
                    resultsCtl.Visible = False
                    analyseCtl.Visible = False
                    newdriverCtl.Visible = False
                    tsbExport.Enabled = False
                    plugitCtl.myFreeText.Text = "No camera connected"
                ElseIf myRetiever._isBusy And Not myRetiever._isRecording And Not myRetiever._isDirty Then
                    newdriverCtl.Information.Text = "A new Generic driver is needed for " + myRetiever._session.cameraName
                    plugitCtl.Visible = False
                    resultsCtl.Visible = False
                    analyseCtl.Visible = False
                    newdriverCtl.Visible = True
                    tsbExport.Enabled = False
                ElseIf myRetiever._outputText.Contains("Device Busy") Then
                    'kamera busy
                    plugitCtl.Visible = True
                    resultsCtl.Visible = False
                    analyseCtl.Visible = False
                    newdriverCtl.Visible = False
                    plugitCtl.myFreeText.Text = "Camera busy, try to reconnect"
                    tsbExport.Enabled = False
                Else
                    ' This repeats the display logic of displayResults, including switching export
                    ' back off when the counter is empty.
                    plugitCtl.Visible = False
                    resultsCtl.Visible = True
                    analyseCtl.Visible = False
                    newdriverCtl.Visible = False
                    tsbExport.Enabled = True

                    resultsCtl.GetModelLabel.Text = myRetiever._session.cameraName
                    resultsCtl.GetManufacturerLabel.Text = myRetiever._session.exifMake
                    resultsCtl.GetSerialLabel.Text = myRetiever._session.exifSN
                    resultsCtl.GetOwnerLabel.Text = myRetiever._session.exifModel
                    resultsCtl.GetOwnerLabel.Text = myRetiever._session.exifModel
                    resultsCtl.GetFirmwareLabel.Text = myRetiever._session.exifDateTime

                    'And now the shutter count!
                    If TextUtilities.ConfigFlag = False Then
                        'for none premium users only the last three digit is displayed
                        resultsCtl.lblInfo.Visible = True
                        resultsCtl.GetHelpTips.SetToolTip(resultsCtl.lblInfo, "is PREMIUM only")
                        resultsCtl.GetHelpTips.SetToolTip(resultsCtl.GetShutterCountLabel, "is PREMIUM only")
                        If myRetiever._session.cameraCounter.Length > 0 Then
                            Dim intCounter = (myRetiever._session.cameraCounter).Length
                            Dim tmpCounter = intCounter - 3
                            If tmpCounter <= 0 Then
                                resultsCtl.GetShutterCountLabel.Text = "###"
                            Else
                                Dim temp As String = String.Empty
                                For i As Integer = 0 To tmpCounter - 1
                                    temp = String.Concat(temp, "#")
                                Next
                                temp = String.Concat(temp, myRetiever._session.cameraCounter.Substring(tmpCounter, 3))
                                resultsCtl.GetShutterCountLabel.Text = temp
                            End If
                        Else
                            'no counter
                            resultsCtl.GetShutterCountLabel.Text = "###"
                            tsbExport.Enabled = False
                        End If


                    Else
                        If myRetiever._session.cameraCounter.Length > 0 Then
                            resultsCtl.GetShutterCountLabel.Text = myRetiever._session.cameraCounter
                        Else
                            resultsCtl.GetShutterCountLabel.Text = "###"
                            tsbExport.Enabled = False
                        End If
                        resultsCtl.lblInfo.Visible = False
                        resultsCtl.GetHelpTips.SetToolTip(resultsCtl.lblInfo, String.Empty)
                    End If


                    'write the mine file

                    Dim FileWriterL As New ReportWriter
                    FileWriterL.append(String.Concat("Camera Model:", myRetiever._session.cameraName.ToUpper, " - Serial Number:", myRetiever._session.exifSN, " - shutter count:", myRetiever._session.cameraCounter), AppDataStorage.AppDataFolder & "mycounter.txt")
                End If
            End If
        Catch ex As Exception
            Exit Sub 'sth in main went wrong
        End Try
    End Sub

    ''' <summary>
    ''' Opens the NewVersion dialog on demand without downloading anything or setting NotesTextBox,
    ''' unlike checkUpdate.
    ''' </summary>
    Private Sub showNewVersion(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripStatusLabel17.Click
        Try
            NewVersion.Owner = Me
            NewVersion.ShowDialog(Me)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel17.Click

    End Sub

    ''' <summary>
    ''' Repeats the OpenWithShell call made on first use in prepareStartup and swallows any
    ''' exception.
    ''' </summary>
    Private Sub writeConfig(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AppDataStorage.OpenWithShell("hkey_current_user\software\freeshuttercount", String.Empty, String.Empty)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub connectCamera(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConnect.Click
        ' Disables the toolbar so no second fetch can start. showFetchResult re-enables the
        ' buttons when the fetched event arrives.
        tsbConnect.Enabled = False
        tsbExport.Enabled = False
        tsbFromExif.Enabled = False

        ' Nothing here waits for the read to finish. Results reach the form only through the
        ' fetched event, which showFetchResult handles.
        myRetiever.addStart()
    End Sub

    Private Sub showPurchase(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUnlock.Click
        purchase.Owner = Me
        purchase.ShowDialog(Me)
    End Sub


    Private Sub showAboutBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        about.Owner = Me
        about.ShowDialog(Me)
    End Sub

    Private Sub showHelp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        compatibility.Owner = Me
        compatibility.ShowDialog(Me)
    End Sub


    Private Sub main_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelScreen.Paint

    End Sub

    ''' <summary>
    ''' Writes the whole session object to the chosen path through Exporter.write, offering
    ''' mycounter.txt in Documents by default. The button is only enabled while a result with a
    ''' counter is displayed.
    ''' </summary>
    Private Sub exportThem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        SaveFileDialog1.Filter = "Text|*.txt"
        SaveFileDialog1.Title = "Export current Shuttercount to File"
        SaveFileDialog1.FileName = "mycounter.txt"
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim FileWriterL As New Exporter
            FileWriterL.write(SaveFileDialog1.FileName, myRetiever._session)
        End If
    End Sub

    ''' <summary>
    ''' Reads the counter from one image file instead of a live camera, and hands only the chosen
    ''' path to addAUSfromEXIF. Unlike connectCamera, it leaves the toolbar enabled while the read
    ''' runs.
    ''' </summary>
    Private Sub readFromExif(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFromExif.Click
        OpenFileDialog1.Filter = "RAW files|*.nef;*.dng;*.crw;*.cr2;*.jpg;*.jpeg;*.png"
        OpenFileDialog1.Title = "Let FreeShuttercount show the camera counter read from a RAW file"
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            OpenFileDialog1.RestoreDirectory = True

            myRetiever.addAUSfromEXIF(OpenFileDialog1.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Runs the same update check as startup on demand, so a failed download again ends silently.
    ''' </summary>
    Private Sub gotoScouty(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel6.Click
        checkUpdate()
    End Sub

End Class
