Imports System.IO

''' <summary>
''' Writes the current result to the text file chosen with "Save as...".
''' </summary>
Public NotInheritable Class Exporter

    ''' <summary>
    ''' One captioned line for each value. Unless the premium flag is set, the shutter count is
    ''' written as the results panel shows it to a free user: its last three digits, the rest '#'.
    ''' </summary>
    Public Sub write(ByVal fileName As String, ByVal session As SessionData)
        Dim counter As String = session.cameraCounter
        If CBool(TextUtilities.ConfigFlag) = False Then
            If counter.Length > 3 Then
                counter = New String("#"c, counter.Length - 3) & counter.Substring(counter.Length - 3, 3)
            Else
                counter = "###"
            End If
        End If
        File.WriteAllText(fileName, String.Concat("Camera Model:", session.cameraName, vbNewLine,
                                                  "Manufacturer:", session.exifMake, vbNewLine,
                                                  "Owner:", session.exifModel, vbNewLine,
                                                  "Serial Number:", session.exifSN, vbNewLine,
                                                  "Firmware:", session.exifDateTime, vbNewLine,
                                                  "shutter count:", counter, vbNewLine))
    End Sub

End Class
