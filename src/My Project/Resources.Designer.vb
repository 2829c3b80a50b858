Option Strict On
Option Explicit On

Namespace My.Resources

    ' The program's own pictures (My Project/Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GMAP2015.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_add1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BuilderDialog_add1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BuilderDialog_remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ESR2012() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ESR2012"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
