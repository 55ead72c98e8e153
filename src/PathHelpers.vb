' Small path and file checks built on the separator string from ResourceStrings, plus fixed-layout
' structures.
Imports System.Runtime.InteropServices

Friend Module PathHelpers

    ''' <summary>
    ''' Scans backward for the last separator and returns everything up to and including it, or an
    ''' empty string when none exists; a match at position 8 keeps the first 8 characters.
    ''' </summary>
    Public Function StripFileName(ByVal Path As String) As String

        Dim TempPath As String = String.Empty
        Dim I As Integer = Path.Length
        Do While I >= 1
            If Mid(Path, I, 1) = ResourceStrings.ResolveString(-638214973) Then

                TempPath = Mid(Path, 1, I)

                Exit Do
            End If

            I -= 1

        Loop

        StripFileName = TempPath

    End Function


    Public Function CanReadFile(ByVal file As String) As Boolean
        ' True when FileLen raised no error, which shows the file exists and is reachable, not
        ' that its contents read.
        On Error Resume Next
        Dim l As Long
        l = FileLen(file)
        CanReadFile = (Err.Number <= 0)
        On Error GoTo 0
    End Function

    Public Structure HeaderEntry
        Public Kind As Byte
        Public Flags As Byte
        Public Index As UShort
        Public Level As Byte
        Public Channel As Byte
        Public Port As UShort
        Public Address As UInteger
        Public Mask As UInteger
    End Structure

    Public Structure HeaderEntrySet
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)>
        Public Entries As HeaderEntry()
    End Structure

End Module
