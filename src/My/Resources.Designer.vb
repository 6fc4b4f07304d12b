Option Strict On
Option Explicit On

Namespace My.Resources

    'The alert sounds, from Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property horn() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("horn")
            End Get
        End Property

        Friend ReadOnly Property morning() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("morning")
            End Get
        End Property

        Friend ReadOnly Property tinkle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("tinkle")
            End Get
        End Property
    End Module
End Namespace
