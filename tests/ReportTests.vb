''' <summary>
''' Checks the text files that ReportWriter and Exporter write. ReportWriter must add each line to
''' the end of the file rather than replace it. Exporter must mask the shutter count unless
''' TextUtilities.ConfigFlag is set.
''' </summary>
Public Class ReportTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    <Fact>
    Public Sub ReportLineIsAppendedToMyCounter()
        Dim report As String = Path.Combine(folder, "mycounter.txt")
        Dim writer As New FreeShutterCount.ReportWriter()

        ' The first append creates the file, and the second must keep the line the first one
        ' wrote.
        writer.append("Camera Model:NIKON D750 - Serial Number:6012345 - shutter count:48213", report)
        writer.append("Camera Model:NIKON D750 - Serial Number:6012345 - shutter count:48214", report)

        Assert.Equal({"Camera Model:NIKON D750 - Serial Number:6012345 - shutter count:48213",
                      "Camera Model:NIKON D750 - Serial Number:6012345 - shutter count:48214"}, File.ReadAllLines(report))
    End Sub

    <Fact>
    Public Sub ExportWritesTheFullCountOnlyForPremium()
        Dim session As New FreeShutterCount.SessionData With {.cameraName = "NIKON D750", .exifMake = "NIKON CORPORATION", .exifModel = "NIKON D750",
                                                             .exifSN = "6012345", .exifDateTime = "2024:05:06 07:08:09", .cameraCounter = "48213"}
        Dim exported As String = Path.Combine(folder, "export.txt")
        Dim exporter As New FreeShutterCount.Exporter()
        Try
            ' ConfigFlag is shared state, so the Finally block sets it back to False even if an
            ' assert fails.
            FreeShutterCount.TextUtilities.ConfigFlag = True
            exporter.write(exported, session)
            ' Each value follows its caption with no space between them. The Owner line carries
            ' exifModel and the Firmware line carries exifDateTime.
            Assert.Equal({"Camera Model:NIKON D750", "Manufacturer:NIKON CORPORATION", "Owner:NIKON D750", "Serial Number:6012345",
                          "Firmware:2024:05:06 07:08:09", "shutter count:48213"}, File.ReadAllLines(exported))

            FreeShutterCount.TextUtilities.ConfigFlag = False
            exporter.write(exported, session)
            ' 48213 has five digits, so the first two become # and the last three, 213, are kept.
            Assert.Equal("shutter count:##213", File.ReadAllLines(exported).Last())

            ' With exactly three digits the Length > 3 test fails, so the whole count is written
            ' as ###.
            session.cameraCounter = "213"
            exporter.write(exported, session)
            Assert.Equal("shutter count:###", File.ReadAllLines(exported).Last())
        Finally
            FreeShutterCount.TextUtilities.ConfigFlag = False
        End Try
    End Sub

End Class
