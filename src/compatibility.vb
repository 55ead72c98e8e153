''' <summary>
''' Closes itself when Button1 is clicked; no other behavior is defined.
''' </summary>
Public Class compatibility

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
