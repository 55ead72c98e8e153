''' <summary>
''' Connect prompt panel; its picture, text and layout are set in the designer file.
''' </summary>
Public Class plugit

    ''' <summary>
    ''' The panel's message label, which MainForm sets.
    ''' </summary>
    Public ReadOnly Property myFreeText As Label
        Get
            Return Label1
        End Get
    End Property

End Class
