' A dialog that, once confirmed, deletes any existing manifest file in the app data folder and
' downloads a fresh copy through a ProgressNotifier. The notifier's events drive the form:
' MaxValue sizes the progress bar, BytesRead advances it and the status text, Err reports failure,
' and Completed opens the file with the shell, exits the application and kills processes named
' UPDATER.
Imports System.IO
Imports System.Globalization

Public Class NewVersion

    Sub New()

        ' Dieser Aufruf ist erforderlich für den Windows Form-Designer.
        InitializeComponent()

    End Sub

    Private WithEvents mDownloader As ProgressNotifier

    Private Sub NewVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' mDownloader stays Nothing until OK starts a download, so cancelling earlier just closes
        ' the dialog.
        If Me.mDownloader IsNot Nothing Then
            Me.mDownloader.Abort()
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Try
            If PathHelpers.CanReadFile(AppDataStorage.AppDataFolder & AppServices.ManifestFilename) Then
                File.Delete(AppDataStorage.AppDataFolder & AppServices.ManifestFilename)
            End If
            ' OK is disabled so a second download cannot start over the same target file.
            Me.OkButton.Enabled = False
            Me.mDownloader = New ProgressNotifier()
            Me.mDownloader.DownloadFile(AppServices.ManifestFileName_Updater, AppDataStorage.AppDataFolder & AppServices.ManifestFilename)
        Catch ex As Exception
            MessageBox.Show("Update fehlgeschlagen: " & ex.Message)
        End Try
    End Sub

    Private Sub UpdateProgress(ByVal bytesRead As Long) Handles mDownloader.BytesRead
        ' CInt throws an OverflowException for counts above Integer.MaxValue.
        Me.ProgressIndicator.Value = CInt(bytesRead)
        Me.StatusLabel.Text = ProgressNotifier.getByteFormat(bytesRead) + "/" + ProgressNotifier.getByteFormat(Me.ProgressIndicator.Maximum)
        ' DoEvents lets the form repaint and handle input while events arrive.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub DownloadCompleted() Handles mDownloader.Completed
        Me.ProgressIndicator.Value = Me.ProgressIndicator.Maximum
        AppDataStorage.OpenWithShell(AppDataStorage.AppDataFolder & AppServices.ManifestFilename, String.Empty, String.Empty)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Application.Exit()
        Dim procList As Process() = Process.GetProcesses
        For i = 0 To UBound(procList)
            ' Names are upper-cased with the EN_US culture, so the match does not depend on the
            ' user's culture.
            If (procList(i).ProcessName.ToUpper(New CultureInfo(EN_US, False)) = "UPDATER") Then
                procList(i).Kill()
            End If
        Next
        Me.Close()
    End Sub
    Private Sub HandleError(ByVal ex As Exception) Handles mDownloader.Err
        MessageBox.Show("Update fehlgeschlagen: " & ex.Message)
        Me.Close()
    End Sub
    Private Sub SetMax(ByVal maxVal As Long) Handles mDownloader.MaxValue
        ' Value is reset first because a ProgressBar rejects a Value above its Maximum.
        Me.ProgressIndicator.Value = 0
        Me.ProgressIndicator.Maximum = CInt(maxVal)
    End Sub
End Class
