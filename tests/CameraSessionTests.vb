''' <summary>
''' Checks what CameraSession leaves in _session and in its state flags after reading a photo's Exif
''' block or trying to connect. Each test gets a new session from Session, which logs every
''' analyseStarted and fetched event into raised, so the tests can check the order of the events as
''' well as the values. The test photos are built byte by byte by ExifFile in a temporary folder
''' that is new for each test class instance.
''' </summary>
Public Class CameraSessionTests

    ''' <summary>
    ''' The folder name is random, so photos written by one test instance cannot be picked up by
    ''' another.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly raised As New List(Of String)

    Private Function Session() As FreeShutterCount.CameraSession
        Dim result As New FreeShutterCount.CameraSession()
        ' Each handler adds its event's name, so raised lists the events in the order
        ' CameraSession raised them.
        AddHandler result.analyseStarted, Sub() raised.Add("analyseStarted")
        AddHandler result.fetched, Sub() raised.Add("fetched")
        Return result
    End Function

    <Fact>
    Public Sub FromExifReadsValuesAndNikonShutterCount()
        ' The maker note sits inside the Exif IFD and has its own two entries. The test expects
        ' the ASCII entry to come back as exifSN and the long entry as cameraCounter, written as a
        ' decimal string.
        Dim photo As String = ExifFile.Write(Path.Combine(folder, "DSC_0001.jpg"),
            {ExifFile.Ascii(&H10F, "NIKON CORPORATION"), ExifFile.Ascii(&H110, "NIKON D750")},
            {ExifFile.Ascii(&H9003, "2024:05:06 07:08:09"),
             ExifFile.NikonMakerNote(ExifFile.Ascii(&H1D, "6012345"), ExifFile.LongValue(&HA7, 48213))})
        Dim retriever = Session()

        retriever.addAUSfromEXIF(photo)

        ' analyseStarted must come before fetched, and each must be raised exactly once.
        Assert.Equal({"analyseStarted", "fetched"}, raised)
        Assert.Equal("NIKON CORPORATION", retriever._session.exifMake)
        Assert.Equal("NIKON D750", retriever._session.exifModel)
        ' cameraName is expected to be the model string alone, not the make and model joined.
        Assert.Equal("NIKON D750", retriever._session.cameraName)
        Assert.Equal("2024:05:06 07:08:09", retriever._session.exifDateTime)
        Assert.Equal("6012345", retriever._session.exifSN)
        Assert.Equal("48213", retriever._session.cameraCounter)
        ' Reading a file must leave _isConnected false but set _isDirty.
        Assert.False(retriever._isConnected)
        Assert.True(retriever._isDirty)
    End Sub

    <Fact>
    Public Sub FromExifWithoutMakerNoteTakesBodySerialAndLeavesCountEmpty()
        ' With no maker note, the serial comes from an entry of the Exif IFD itself, and no count
        ' can be read.
        Dim photo As String = ExifFile.Write(Path.Combine(folder, "IMG_0001.jpg"),
            {ExifFile.Ascii(&H10F, "Canon"), ExifFile.Ascii(&H110, "Canon EOS 6D")},
            {ExifFile.Ascii(&HA431, "052021001234")})
        Dim retriever = Session()

        retriever.addAUSfromEXIF(photo)

        Assert.Equal("052021001234", retriever._session.exifSN)
        ' Values that cannot be read are expected as empty strings, not Nothing.
        Assert.Equal(String.Empty, retriever._session.cameraCounter)
        Assert.Equal(String.Empty, retriever._session.exifDateTime)
    End Sub

    <Fact>
    Public Sub FromExifOnAFileThatIsNoImageGivesEmptyValues()
        Dim notes As String = Path.Combine(folder, "notes.jpg")
        ' A text file with a .jpg name: reading it must not throw, and both events must still be
        ' raised.
        File.WriteAllText(notes, "not a picture")
        Dim retriever = Session()

        retriever.addAUSfromEXIF(notes)

        Assert.Equal({"analyseStarted", "fetched"}, raised)
        For Each value In {retriever._session.exifMake, retriever._session.exifModel, retriever._session.cameraName, retriever._session.exifDateTime, retriever._session.exifSN, retriever._session.cameraCounter}
            Assert.Equal(String.Empty, value)
        Next
        Assert.True(retriever._isDirty)
    End Sub

    <Fact>
    Public Sub ConnectReachesNoCameraAndReportsNothingConnected()
        Dim retriever = Session()

        ' addStart reaches no camera here, yet it still raises both events. Unlike addAUSfromEXIF,
        ' it leaves _isDirty false along with the other three flags.
        retriever.addStart()

        Assert.Equal({"analyseStarted", "fetched"}, raised)
        Assert.Equal(String.Empty, retriever._session.cameraName)
        Assert.Equal(String.Empty, retriever._session.exifSN)
        Assert.False(retriever._isConnected Or retriever._isBusy Or retriever._isRecording Or retriever._isDirty)
    End Sub

End Class
