''' <summary>
''' Closes the form when Command1 is clicked.
''' </summary>
Friend Class frmVoo
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub
End Class
