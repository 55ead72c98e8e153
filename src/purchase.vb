''' <summary>
''' A purchase and registration form: one button and one picture each open the purchase target held
''' in a resource, and the register button validates an email and key. Registration trims both
''' inputs, stops if both are empty or if the email is a listed placeholder, then asks
''' TextUtilities.CheckRemoteStatus to approve the pair. Only on approval are the values passed to
''' AppDataStorage under the key-file resource names, TextUtilities.ConfigFlag set, MainForm's title
''' and status label changed, and the form closed.
''' </summary>
Public Class purchase

    ''' <summary>
    ''' Any exception from launching the resource target is swallowed, so a failed launch leaves the
    ''' form open with no message.
    ''' </summary>
    Private Sub BtnBuy_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuy.Click
        Try
            Process.Start(My.Resources.current_buy_pro)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same launch as the buy button, so the picture works as a second buy link.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Try
            Process.Start(My.Resources.current_buy_pro)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Compares the whole string against each listed placeholder; every check runs, and a match
    ''' shows the warning before returning True.
    ''' </summary>
    Private Function fakeEmail(ByVal email As String) As Boolean
        Dim result As Boolean = False

        If email = "mrfake@gmail.com" Then
            result = True
        End If
        If email = "yahoo@yahoo.com" Then
            result = True
        End If
        If email = "example@example.com" Then
            result = True
        End If
        If email = "hotmail@hotmail.com" Then
            result = True
        End If
        If email = "email@mail.com" Then
            result = True
        End If
        If email = "mail@live.com" Then
            result = True
        End If
        If email = "mail@outlook.com" Then
            result = True
        End If
        If email = "mail@mailinator.com" Then
            result = True
        End If
        If email = "mailwebsite.com" Then
            result = True
        End If
        If email = "mailemail.com" Then
            result = True
        End If
        If email = "e@webc.com" Then
            result = True
        End If
        If email = "gmail@gmail.com" Then
            result = True
        End If
        If email = "www.mail.com" Then
            result = True
        End If
        If result Then
            MsgBox("Provide a correct working email to send the license key.Entering incorrect email might result in ban.Incorrect information will result in termination of any money refund.", MsgBoxStyle.Critical)
        End If
        Return result
    End Function
    Private Sub btnRegister_Click(sender As System.Object, e As System.EventArgs) Handles btnRegister.Click
        Dim Email As String
        Dim Key As String

        Email = txtEmail.Text.Trim
        Key = txtKey.Text.Trim

        ' Exits only when both fields are empty; with one field empty the pair still goes on to
        ' the checks below.
        If Email.Length = 0 And Key.Length = 0 Then
            Exit Sub
        End If

        If (fakeEmail(Email)) Then
            Exit Sub
        End If

        ' On a failed check nothing changes and the form stays open without a message.
        If (TextUtilities.CheckRemoteStatus(Email, Key)) Then
            AppDataStorage.ReadIniValueObject(My.Resources.current_keyfile, My.Resources.current_skeyEmail, Email)
            AppDataStorage.ReadIniValueObject(My.Resources.current_keyfile, My.Resources.current_skeyKey, Key)
            btnRegister.Visible = False
            TextUtilities.ConfigFlag = True
            MainForm.Text = My.Resources.current_value_pro
            MainForm.ToolStripStatusLabel3.Visible = False

            Me.Close()
        End If

    End Sub
End Class
