' Works out where the program keeps its data folders and settings file, then reads and writes that
' INI file through the Windows profile-string functions and opens files through the shell.
' EnsureAppDataFolder must run first: it is the only code here that sets settingsFile, and
' KillSavedFile, the write and delete helpers, GetIniSectionNames and ReadIniValue with an empty
' file name all depend on it. It also fills the public AppDataFolder and DataFolder paths from
' segments resolved by number through ResourceStrings.
Imports System.IO
Imports System.Text

Friend Module AppDataStorage

    ''' <summary>
    ''' Full path of the INI file, assigned only at the end of EnsureAppDataFolder.
    ''' </summary>
    Private settingsFile As String
    Public AppDataFolder As String
    Public DataFolder As String

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetDesktopWindow Lib "user32" () As Long
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSectionNames Lib "kernel32.dll" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As Byte(), ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Sub KillSavedFile()
        Kill(settingsFile)
    End Sub

    Public Function DirectoryExists(ByVal path As String) As Boolean
        Dim info As New DirectoryInfo(path)
        Return info.Exists
    End Function

    Public Function EnsureAppDataFolder() As String
        ' A failure below, such as a refused MkDir, is skipped and the next statement runs, so a
        ' path is still returned even if folders were not created.
        On Error Resume Next
        EnsureAppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' The separator is appended only when the last character differs, so the base ends with
        ' exactly one before segments are added.
        If EnsureAppDataFolder.Substring(EnsureAppDataFolder.Length - 1, 1) <> ResourceStrings.ResolveString(-638214973) Then
            EnsureAppDataFolder &= ResourceStrings.ResolveString(-638214973)
        End If
        If DirectoryExists(EnsureAppDataFolder) Then
            AppDataFolder = EnsureAppDataFolder
            AppDataFolder &= ResourceStrings.ResolveString(-638214965)
            If Not DirectoryExists(AppDataFolder) Then
                MkDir(AppDataFolder)
            End If
            DataFolder = AppDataFolder
            If Not DirectoryExists(DataFolder) Then
                MkDir(DataFolder)
            End If
            DataFolder &= ResourceStrings.ResolveString(-638214941)
            If Not DirectoryExists(DataFolder) Then
                MkDir(DataFolder)
            End If
            ' The returned path repeats the AppDataFolder segment on the base and adds the file
            ' name, so the INI file sits directly inside AppDataFolder while DataFolder is a
            ' subfolder beside it.
            EnsureAppDataFolder &= ResourceStrings.ResolveString(-638214965)
            If Not DirectoryExists(EnsureAppDataFolder) Then
                MkDir(EnsureAppDataFolder)
            End If
            EnsureAppDataFolder &= ResourceStrings.ResolveString(-638214924)
        Else
            ' Without a user application-data folder, both data paths fall back to the program
            ' folder, and the settings file is named relative to it.
            AppDataFolder = Application.StartupPath
            If AppDataFolder.Substring(AppDataFolder.Length - 1, 1) <> ResourceStrings.ResolveString(-638214973) Then
                AppDataFolder &= ResourceStrings.ResolveString(-638214973)
            End If
            DataFolder = AppDataFolder
            EnsureAppDataFolder = Application.StartupPath & ResourceStrings.ResolveString(-638215033)
        End If
        settingsFile = EnsureAppDataFolder
    End Function

    ''' <summary>
    ''' A missing key and any exception both yield the empty default; the API return code is not
    ''' consulted, and values longer than the 32768-character buffer are cut.
    ''' </summary>
    Public Function ReadIniValue(ByVal section As String, ByVal key As String, ByVal fileName As String) As String
        Dim defaultValue As String = String.Empty
        Dim result As String
        Try
            Dim iniPath As String
            Dim returnCode As Integer
            Dim buffer As New StringBuilder(32768)
            If fileName = String.Empty Then
                iniPath = settingsFile
            Else
                iniPath = fileName
            End If
            returnCode = GetPrivateProfileString(section, key, defaultValue, buffer, 32768, iniPath)
            result = buffer.ToString()
        Catch ex As Exception
            result = defaultValue
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Writes value under section and key in settingsFile; the Win32 result, nonzero on success, is
    ''' returned boxed.
    ''' </summary>
    Public Function ReadIniValueObject(ByVal section As String, ByVal key As String, ByVal value As String) As Object
        Return WritePrivateProfileString(section, key, value, settingsFile)
    End Function

    Public Function DeleteIniValue(ByVal section As String, ByVal key As String) As Object
        ' A Nothing string passed to WritePrivateProfileString removes the key from its section.
        Dim value As String = Nothing
        Return WritePrivateProfileString(section, key, value, settingsFile)
    End Function

    ''' <summary>
    ''' Passes no owner window and no parameters; show command 1 opens the window normally, and
    ''' ShellExecute reports success with a value above 32.
    ''' </summary>
    Public Function OpenWithShell(ByVal fileName As String, ByVal workingDirectory As String, ByVal value As String) As Long
        Dim handle As Integer = 0
        Dim operation As String = ResourceStrings.ResolveString(-638215023)
        Dim parameters As String = String.Empty
        Return ShellExecute(handle, operation, fileName, parameters, workingDirectory, 1)
    End Function

    Public Function GetIniSectionNames() As ArrayList
        Dim encoding As ASCIIEncoding
        Dim buffer As Byte()
        Dim text As String
        Dim position, previous As Integer
        Dim names As New ArrayList()
        buffer = New Byte(32768) {}
        previous = 0
        Try
            position = GetPrivateProfileSectionNames(buffer, 32768, settingsFile)
        Catch ex As Exception
            Return names
        End Try
        encoding = New ASCIIEncoding()
        ' The API returns the number of characters copied, so zero, when there is no file or no
        ' section, gives an empty list.
        If position > 0 Then
            text = encoding.GetString(buffer)
            position = 0
            previous = -1
            ' Names are null-terminated and the list ends with two nulls. For "A\0BC\0\0": from
            ' previous -1 the null at 1 adds "A", from 1 the null at 4 adds "BC", from 4 the null
            ' at 5 is adjacent and the loop stops.
            Do
                position = text.IndexOf(ControlChars.NullChar, previous + 1)
                If position - previous = 1 OrElse position = -1 Then
                    Exit Do
                End If
                Try
                    names.Add(text.Substring(previous + 1, position - previous - 1))
                Catch ex As Exception
                End Try
                previous = position
            Loop
        End If
        Return names
    End Function

End Module
