''' <summary>
''' UC_FreeMode
''' </summary>
Public NotInheritable Class AboutPanel

#Region "Private variables & object"

#End Region

    ''' <summary>
    ''' The panel's message label, which MainForm sets.
    ''' </summary>
    Public ReadOnly Property Information As Label
        Get
            Return Label1
        End Get
    End Property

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
