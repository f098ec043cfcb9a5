Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's pictures: the logos and the low-inductance circuit drawing (blank
    ''' placeholders).
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("IxriVel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FENVINIXLogo1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FENVINIXLogo1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FENVINIXLogo2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FENVINIXLogo2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LowIndCircuit2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LowIndCircuit2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
