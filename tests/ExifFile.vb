''' <summary>
''' Writes a small JPEG whose only content is an Exif block, in big-endian TIFF order.
''' </summary>
Friend Module ExifFile

    Friend Function Ascii(ByVal tag As Integer, ByVal text As String) As Object()
        Return {tag, 2, Encoding.ASCII.GetBytes(text & ChrW(0))}
    End Function

    Friend Function LongValue(ByVal tag As Integer, ByVal value As Integer) As Object()
        Return {tag, 4, BigEndian(value)}
    End Function

    ''' <summary>
    ''' An IFD that starts at offset start of its TIFF header, its long values after the entries.
    ''' </summary>
    Friend Function Ifd(ByVal start As Integer, ByVal ParamArray entries As Object()()) As Byte()
        Dim head As New List(Of Byte)(BigEndian(entries.Length).Skip(2))
        Dim data As New List(Of Byte)
        Dim dataStart As Integer = start + 2 + 12 * entries.Length + 4
        For Each entry In entries
            Dim value As Byte() = CType(entry(2), Byte())
            head.AddRange(BigEndian(CInt(entry(0))).Skip(2))
            head.AddRange(BigEndian(CInt(entry(1))).Skip(2))
            head.AddRange(BigEndian(If(CInt(entry(1)) = 4, value.Length \ 4, value.Length)))
            If value.Length <= 4 Then
                head.AddRange(value.Concat(New Byte(3 - value.Length) {}))
            Else
                head.AddRange(BigEndian(dataStart + data.Count))
                data.AddRange(value)
            End If
        Next
        head.AddRange(New Byte(3) {})
        Return head.Concat(data).ToArray()
    End Function

    ''' <summary>
    ''' A Nikon type 2 maker note: its own TIFF header, ten bytes in, and one IFD.
    ''' </summary>
    Friend Function NikonMakerNote(ByVal ParamArray entries As Object()()) As Object()
        Dim header As Byte() = {&H4E, &H69, &H6B, &H6F, &H6E, 0, 2, &H10, 0, 0, &H4D, &H4D, 0, &H2A, 0, 0, 0, 8}
        Return {&H927C, 7, header.Concat(Ifd(8, entries)).ToArray()}
    End Function

    ''' <summary>
    ''' IFD0 holds ifd0 and a pointer to the Exif IFD, which holds exif.
    ''' </summary>
    Friend Function Write(ByVal fileName As String, ByVal ifd0 As Object()(), ByVal exif As Object()()) As String
        Dim first As Object()() = ifd0.Concat({LongValue(&H8769, 0)}).ToArray()
        Dim exifStart As Integer = 8 + Ifd(8, first).Length
        first(first.Length - 1) = LongValue(&H8769, exifStart)
        Dim tiff As Byte() = New Byte() {&H4D, &H4D, 0, &H2A, 0, 0, 0, 8}.Concat(Ifd(8, first)).Concat(Ifd(exifStart, exif)).ToArray()
        Dim jpeg As New List(Of Byte) From {&HFF, &HD8, &HFF, &HE1}
        jpeg.AddRange(BigEndian(tiff.Length + 8).Skip(2))
        jpeg.AddRange(Encoding.ASCII.GetBytes("Exif" & ChrW(0) & ChrW(0)))
        jpeg.AddRange(tiff)
        jpeg.AddRange({&HFF, &HD9})
        File.WriteAllBytes(fileName, jpeg.ToArray())
        Return fileName
    End Function

    Private Function BigEndian(ByVal value As Integer) As Byte()
        Return {CByte((value >> 24) And &HFF), CByte((value >> 16) And &HFF), CByte((value >> 8) And &HFF), CByte(value And &HFF)}
    End Function

End Module
