' String helpers for cleaning, replacing and extracting text, choosing a free file name,
' formatting durations and querying a web address. Most constants, such as separators and removed
' characters, come from ResourceStrings by number, so the same number denotes the same text across
' modules. Several helpers take arguments ByRef: ExtractSegment and ExtractNthSegment lower-case
' the caller's variables when not case sensitive, and EnsureTrailingBackslash changes the caller's
' path. NormalizeText is built on ReplaceAll.
Imports System.IO
Imports System.Net

Friend Module TextUtilities

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer

    Public ConfigFlag As Object = False

    ''' <summary>
    ''' Each of the 15 strings is removed once, in array order, so a removal that joins text into a
    ''' new match of an entry already processed leaves that match in place. The first entry is the
    ''' separator used by the path helpers.
    ''' </summary>
    Public Function StripInvalidChars(ByVal text As String) As String
        Dim cleaned As String = text
        Dim invalid As String() = {
            ResourceStrings.ResolveString(-638214973),
            ResourceStrings.ResolveString(-638220081),
            ResourceStrings.ResolveString(-638215014),
            ResourceStrings.ResolveString(-638215006),
            ResourceStrings.ResolveString(-638219899),
            ResourceStrings.ResolveString(-638219628),
            ResourceStrings.ResolveString(-638214998),
            ResourceStrings.ResolveString(-638214990),
            ResourceStrings.ResolveString(-638219620),
            ResourceStrings.ResolveString(-638214982),
            ResourceStrings.ResolveString(-638215102),
            ResourceStrings.ResolveString(-638215094),
            ResourceStrings.ResolveString(-638215086),
            ResourceStrings.ResolveString(-638215078),
            ResourceStrings.ResolveString(-638215070)}
        For i As Integer = 0 To invalid.GetUpperBound(0)
            cleaned = cleaned.Replace(invalid(i), String.Empty)
        Next
        Return cleaned
    End Function

    ''' <summary>
    ''' Case-sensitive, left to right and non-overlapping; searched text is cut off, so inserted
    ''' replacements are never searched again. For "aXbXc", "X", "--": the result grows to "a--",
    ''' then "a--b--", and the leftover "c" gives "a--b--c". An empty find returns the text
    ''' unchanged.
    ''' </summary>
    Public Function ReplaceAll(ByVal text As String, ByRef find As String, ByRef replacement As String) As String
        Dim result As String = Nothing
        If Len(find) > 0 Then
            Dim position As Integer
            Do
                position = InStr(text, find, CompareMethod.Binary)
                If position > 0 Then
                    result = result & Left(text, position - 1) & replacement
                    text = Mid(text, position + Len(find))
                End If
            Loop While position > 0
        End If
        result &= text
        Return result
    End Function

    ''' <summary>
    ''' Assumes a three-character extension: it drops the last four characters, then appends a
    ''' resolved string, the counter, another resolved string and the last three characters, trying
    ''' 1, 2, 3 until no file exists. Names shorter than four characters make Substring throw.
    ''' </summary>
    Public Function NextAvailablePath(ByVal fileName As String) As String
        If File.Exists(fileName) Then
            Dim counter As Integer = 1
            Dim original As String
            Dim exists As Boolean = True
            original = fileName
            Do While exists
                fileName = original.Substring(0, original.Length - 4) & ResourceStrings.ResolveString(-638215062) & counter.ToString() & ResourceStrings.ResolveString(-638215054) & Right(original, 3)
                counter += 1
                exists = File.Exists(fileName)
            Loop
        End If
        Return fileName
    End Function

    ''' <summary>
    ''' InStr returns 0 when nothing is found, so position equals Len(startMarker) exactly in that
    ''' case. For "a[b]c[d]", "[", "]" and occurrence 2: position is 3, then 7, and the "]" at 8
    ''' gives length 1 and "d". A missing end marker or an empty segment gives an empty string.
    ''' </summary>
    Public Function ExtractSegment(ByRef text As String, ByRef startMarker As String, ByRef endMarker As String, ByRef occurrence As Short, ByRef caseSensitive As Boolean) As String
        If Not caseSensitive Then
            text = LCase(text)
            startMarker = LCase(startMarker)
            endMarker = LCase(endMarker)
        End If
        If occurrence >= 1 Then
            Dim endPosition, length As Integer
            Dim count As Short
            Dim position As Integer = InStr(1, text, startMarker, CompareMethod.Binary) + Len(startMarker)
            If position <> Len(startMarker) Then
                If occurrence > 1 Then
                    For count = 1 To CShort(occurrence - 1)
                        position = InStr(position, text, startMarker, CompareMethod.Binary) + Len(startMarker)
                        If position = Len(startMarker) Then
                            Return String.Empty
                        End If
                    Next
                End If
                endPosition = InStr(position, text, endMarker, CompareMethod.Binary)
                length = endPosition - position
                If length >= 1 Then
                    Return Mid(text, position, length)
                End If
            End If
        End If
        Return String.Empty
    End Function

    Public Sub EnsureTrailingBackslash(ByRef path As String)
        ' Right of an empty path is empty, so an empty path becomes just the separator.
        If Right(path, 1) <> ResourceStrings.ResolveString(-638214973) Then
            path = path & ResourceStrings.ResolveString(-638214973)
        End If
    End Sub

    Public Function CheckRemoteStatus(ByVal first As String, ByVal second As String) As Boolean
        Dim result As Boolean
        Try
            ' Or evaluates both lengths, so a Nothing in either argument throws inside the Try and
            ' ends as False.
            If first.Length = 0 Or second.Length = 0 Then
                Return False
            End If
            Dim stage As String = ResourceStrings.ResolveString(-638215046)
            result = False
            stage = ResourceStrings.ResolveString(-638215123)
            Dim reader As StreamReader
            ' The address is three resolved strings around first and second; only the first
            ' response line is read, and the result is True only when it equals one resolved
            ' string, while any network or read error gives False.
            Dim url As String = ResourceStrings.ResolveString(-638214707) & first & ResourceStrings.ResolveString(-638214744) & second
            Dim line As String
            Dim request As WebRequest = WebRequest.Create(url)
            Dim response As WebResponse = request.GetResponse()
            stage = ResourceStrings.ResolveString(-638214724)
            reader = New StreamReader(response.GetResponseStream())
            line = reader.ReadLine()
            If line = ResourceStrings.ResolveString(-638214872) Then
                result = True
            End If
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    Public Function FormatSeconds(ByVal seconds As Integer) As String
        Dim hours, minutes, secs As Integer
        Dim remainder As Double
        Dim totalSeconds As Double = seconds
        ' Integer division splits the count: 3725 seconds gives 1 hour with 125 left, then 2
        ' minutes and 5 seconds. Hours do not wrap at 24, and every part uses the same resolved
        ' format pattern and separator.
        hours = CInt(totalSeconds \ 60 \ 60)
        remainder = seconds - hours * 60 * 60
        minutes = CInt(remainder \ 60)
        remainder -= minutes * 60
        secs = CInt(remainder)
        Return Format(hours, ResourceStrings.ResolveString(-638214864)) & ResourceStrings.ResolveString(-638215014) & Format(minutes, ResourceStrings.ResolveString(-638214864)) & ResourceStrings.ResolveString(-638215014) & Format(secs, ResourceStrings.ResolveString(-638214864))
    End Function

    ''' <summary>
    ''' With a one-character separator, the pieces between separators are joined and the separators
    ''' dropped: "a,,b" with "," gives "a", an empty piece, then the tail "b", so "ab". position is
    ''' a Short, so text over 32767 characters overflows.
    ''' </summary>
    Public Function CollapseDuplicates(ByRef text As String, ByRef separator As String) As String
        Dim position As Short = 1
        Dim result As String = Nothing
        Do While position < Len(text) And Not InStr(position, text, separator, CompareMethod.Binary) = 0
            result &= Mid(text, position, InStr(InStr(position, text, separator, CompareMethod.Binary), text, separator, CompareMethod.Binary) - position)
            position = CShort(InStr(position, text, separator, CompareMethod.Binary) + 1)
        Loop
        result &= Right(text, Len(text) - position + 1)
        Return result
    End Function

    ''' <summary>
    ''' Same search and ByRef lower-casing as ExtractSegment, giving the same result for the same
    ''' arguments.
    ''' </summary>
    Public Function ExtractNthSegment(ByRef text As String, ByRef startMarker As String, ByRef endMarker As String, ByRef occurrence As Short, ByRef caseSensitive As Boolean) As String
        If Not caseSensitive Then
            text = LCase(text)
            startMarker = LCase(startMarker)
            endMarker = LCase(endMarker)
        End If
        If occurrence >= 1 Then
            Dim endPosition, length As Integer
            Dim count As Short
            Dim position As Integer = InStr(1, text, startMarker, CompareMethod.Binary) + Len(startMarker)
            If position <> Len(startMarker) Then
                If occurrence > 1 Then
                    For count = 1 To CShort(occurrence - 1)
                        position = InStr(position, text, startMarker, CompareMethod.Binary) + Len(startMarker)
                        If position = Len(startMarker) Then
                            Return String.Empty
                        End If
                    Next
                End If
                endPosition = InStr(position, text, endMarker, CompareMethod.Binary)
                length = endPosition - position
                If length >= 1 Then
                    Return Mid(text, position, length)
                End If
            End If
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' The eleven replacements run in order, each on the previous result, so one replacement's
    ''' output can be matched by a later find. Most replacement strings are also in the
    ''' StripInvalidChars list.
    ''' </summary>
    Public Function NormalizeText(ByRef text As String) As String
        Dim result As String
        result = ReplaceAll(text, ResourceStrings.ResolveString(-638214459), ResourceStrings.ResolveString(-638215070))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214455), ResourceStrings.ResolveString(-638215014))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214445), ResourceStrings.ResolveString(-638220081))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214427), ResourceStrings.ResolveString(-638219899))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214417), ResourceStrings.ResolveString(-638214415))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214407), ResourceStrings.ResolveString(-638215070))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214525), ResourceStrings.ResolveString(-638215086))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214507), ResourceStrings.ResolveString(-638215014))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214497), ResourceStrings.ResolveString(-638220081))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214495), ResourceStrings.ResolveString(-638219899))
        result = ReplaceAll(result, ResourceStrings.ResolveString(-638214485), ResourceStrings.ResolveString(-638214415))
        Return result
    End Function

End Module
