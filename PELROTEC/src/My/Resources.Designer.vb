Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The library's images (My.Resources.Resources).</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PELROTEC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 福太郎文字() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("福太郎文字"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

    '''<summary>Printer-settings file name per program name (My.Resources.prtXml).</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Module prtXml

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PELROTEC.prtXml", GetType(prtXml).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
    End Module
End Namespace
