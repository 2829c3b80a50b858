' Stand-in for the MSFlexGrid ActiveX wrapper (AxMSGrid): only the event-args type the VGP table names.
Namespace AxMSGrid
    Public Class GridEvents_KeyPressEvent
    End Class
End Namespace
