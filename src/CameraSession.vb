Imports MetadataExtractor
Imports MetadataExtractor.Formats.Exif
Imports MetadataExtractor.Formats.Exif.Makernotes

Public NotInheritable Class CameraSession

    ''' <summary>
    ''' Each session creates its own Process and SDK info object when it is constructed, and all
    ''' state flags start False.
    ''' </summary>
    Private _process As New Process()
    Public _outputText As String = String.Empty
    Public _session As New SessionData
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

    Public Event analyseStarted()
    Public Event fetched()

    ''' <summary>
    ''' Connect: the helper programs that read a camera (see retriever.vb) are not in the build, so
    ''' no camera is reached. Every value stays empty and every flag False, which MainForm shows as
    ''' "No camera connected".
    ''' </summary>
    Public Sub addStart()
        startFetch(False)
        RaiseEvent fetched()
    End Sub

    ''' <summary>
    ''' From EXIF: reads the file's metadata into the session. Values from a file are not a
    ''' connected camera, so _isDirty is set and _isConnected stays False. A value the file lacks,
    ''' or a file with no readable metadata, gives an empty string.
    ''' </summary>
    Public Sub addAUSfromEXIF(ByVal fileName As String)
        startFetch(True)
        Try
            Dim directories As IReadOnlyList(Of Directory) = ImageMetadataReader.ReadMetadata(fileName)
            _session.exifMake = readTag(Of ExifIfd0Directory)(directories, ExifDirectoryBase.TagMake)
            _session.exifModel = readTag(Of ExifIfd0Directory)(directories, ExifDirectoryBase.TagModel)
            _session.cameraName = _session.exifModel
            _session.exifDateTime = readTag(Of ExifSubIfdDirectory)(directories, ExifDirectoryBase.TagDateTimeOriginal)
            _session.exifSN = readTag(Of ExifSubIfdDirectory)(directories, ExifDirectoryBase.TagBodySerialNumber)
            If _session.exifSN.Length = 0 Then
                _session.exifSN = readTag(Of NikonType2MakernoteDirectory)(directories, NikonType2MakernoteDirectory.TagCameraSerialNumber)
            End If
            _session.cameraCounter = readTag(Of NikonType2MakernoteDirectory)(directories, NikonType2MakernoteDirectory.TagExposureSequenceNumber)
        Catch ex As Exception
            _lastError = ex.Message
        End Try
        RaiseEvent fetched()
    End Sub

    ''' <summary>
    ''' Raises analyseStarted, empties every value and clears every flag; only values read from a
    ''' file set _isDirty.
    ''' </summary>
    Private Sub startFetch(ByVal fromFile As Boolean)
        RaiseEvent analyseStarted()
        _session = New SessionData With {.exifSN = String.Empty, .cameraName = String.Empty, .exifDateTime = String.Empty, .cameraCounter = String.Empty, .exifMake = String.Empty, .exifModel = String.Empty}
        _isConnected = False
        _isBusy = False
        _isRecording = False
        _isDirty = fromFile
    End Sub

    Private Shared Function readTag(Of T As Directory)(ByVal directories As IReadOnlyList(Of Directory), ByVal tag As Integer) As String
        For Each found As T In directories.OfType(Of T)()
            Dim value As String = found.GetString(tag)
            If Not String.IsNullOrEmpty(value) Then
                Return value.Trim()
            End If
        Next
        Return String.Empty
    End Function

End Class
