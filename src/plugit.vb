''' <summary>
''' Connect prompt panel; its picture, text and layout are set in the designer file.
''' </summary>
Public Class plugit

End Class
