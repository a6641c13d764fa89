Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The menu's images (My.Resources.Resources): the logo, the program buttons and the FNCIMG names of BSCMTBL.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WELDETIA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BSCMARK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BSCMARK"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dsp2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Dsp2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
