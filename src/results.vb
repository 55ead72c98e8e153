''' <summary>
''' Each row pairs a caption, Label1 to Label4, with its value: serialLbl, Label5, Label6 and
''' Label7.
''' </summary>
Public Class results

    ''' <summary>
    ''' Hands callers the serialLbl control itself rather than its text, so they can both read and
    ''' change what the form shows.
    ''' </summary>
    Public ReadOnly Property GetSerialLabel As Label
        Get
            Return serialLbl
        End Get
    End Property

    ''' <summary>
    ''' Returns Label5, so code outside this form can set the shutter count without reaching into
    ''' the form's own controls.
    ''' </summary>
    Public ReadOnly Property GetShutterCountLabel As Label
        Get
            Return Label5
        End Get
    End Property

    ''' <summary>
    ''' Returns Label6 in the same way.
    ''' </summary>
    Public ReadOnly Property GetFirmwareLabel As Label
        Get
            Return Label6
        End Get
    End Property

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
