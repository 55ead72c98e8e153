Option Strict On
Option Explicit On


Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to My/Resources.resx.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FreeShutterCount.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property patch1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("patch1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property patch4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("patch4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property current_buy_pro() As String
            Get
                Return ResourceManager.GetString("current_buy_pro")
            End Get
        End Property

        Friend ReadOnly Property current_keyfile() As String
            Get
                Return ResourceManager.GetString("current_keyfile")
            End Get
        End Property

        Friend ReadOnly Property current_skeyEmail() As String
            Get
                Return ResourceManager.GetString("current_skeyEmail")
            End Get
        End Property

        Friend ReadOnly Property current_skeyKey() As String
            Get
                Return ResourceManager.GetString("current_skeyKey")
            End Get
        End Property

        Friend ReadOnly Property current_value_pro() As String
            Get
                Return ResourceManager.GetString("current_value_pro")
            End Get
        End Property

    End Module

End Namespace
