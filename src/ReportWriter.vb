Imports System.IO

''' <summary>
''' Writes the report line that MainForm adds on every result.
''' </summary>
Public NotInheritable Class ReportWriter

    ''' <summary>
    ''' Appends the text and a line break to the file, creating the file when it is missing.
    ''' </summary>
    Public Sub append(ByVal text As String, ByVal fileName As String)
        File.AppendAllText(fileName, text & vbNewLine)
    End Sub

End Class
