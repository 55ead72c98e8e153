''' <summary>
''' Names used by the update download in NewVersion.
''' </summary>
Public Module AppServices

    ''' <summary>
    ''' The name the new setup is saved under in AppDataStorage.AppDataFolder.
    ''' </summary>
    Public Const ManifestFilename As String = "FreeShutterCountSetup.exe"
    ''' <summary>
    ''' Where the new setup is downloaded from: the update host of MainForm's checkUpdate.
    ''' </summary>
    Public Const ManifestFileName_Updater As String = "http://updates.example/FreeShutterCountSetup.exe"
    Public Const EN_US As String = "en-US"

End Module
