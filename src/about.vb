' Window that shows either registration details or a promotional panel, chosen on load by a
' configuration flag. In the registered layout, the stored email and key are read through
' AppDataStorage.ReadIniValue and shown in labels. In the other layout, the promotional panel
' shows and the registration box is hidden. The picture and both links open targets through the
' shell, and OK closes the window.
Imports System
Imports System.Windows.Forms

Public Class about

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Any exception from starting the process is caught and ignored, so the window stays open.
        Try
            Process.Start("https://www.pro-edition.example/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            AppDataStorage.OpenWithShell("Credit for Canon interface", String.Empty, String.Empty)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub about_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CBool turns the flag into the choice between the two layouts; the captions and the
        ' Label9 text change with it.
        If CBool(TextUtilities.ConfigFlag) Then
            Label3.Visible = True
            Label5.Visible = True
            lblEmail.Visible = True
            lblLicense.Visible = True
            ' Both values come from the Registration section, with String.Empty passed as the
            ' third argument.
            lblEmail.Text = AppDataStorage.ReadIniValue("Registration", "Email", String.Empty)
            lblLicense.Text = AppDataStorage.ReadIniValue("Registration", "Key", String.Empty)
            RegistrationBox.Visible = True
            PanelPromo.Visible = False
            Me.Text = "Registration - FreeShutterCount"
            Label9.Text = "PRO"
        Else
            PanelPromo.Visible = True
            RegistrationBox.Visible = False
            RegistrationBox.Text = "Please register software"
            Me.Text = "About - FreeShutterCount"
            Label9.Text = "Wife's camera helper"
        End If

    End Sub

    Private Sub LinkLabel2_LinkClicked1(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            AppDataStorage.OpenWithShell("https://www.interface-credits.example/", String.Empty, String.Empty)
        Catch ex As Exception

        End Try
    End Sub
End Class
