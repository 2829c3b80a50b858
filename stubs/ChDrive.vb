' Stand-in for the Visual Basic runtime's ChDrive under Mono: a Linux path has no drive letter,
' and the runtime's ChDrive throws on it. Name lookup finds this module (global namespace)
' before Microsoft.VisualBasic.FileSystem.
Public Module DriveStandIn
    Public Sub ChDrive(ByVal drive As String)
        If drive IsNot Nothing AndAlso drive.Length >= 2 AndAlso drive(1) = ":"c AndAlso IO.Path.DirectorySeparatorChar = "\"c Then
            Microsoft.VisualBasic.FileSystem.ChDrive(drive)
        End If
    End Sub
End Module
