''' <summary>
''' UC_FreeMode
''' </summary>
Public NotInheritable Class AboutPanel

#Region "Private variables & object"

#End Region

#Region "Constructor"

    ''' <summary>
    ''' constructor
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

#End Region

End Class
