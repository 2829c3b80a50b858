Option Strict Off
Option Explicit On
Friend Class frmNewFrame
    Inherits System.Windows.Forms.Form

    Private Sub frmNewFrame_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Reference plate: " & CStr(Selected_Plate)
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Tcancel = -1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns every pole (columns 6-7) in place by the plate's rotation at the row's age (column
    ''' 10) from the loaded model, relative to Selected_Plate when that is set (calculate_point:
    ''' rotfnd, NewRef, rotate). A row whose age the model does not reach for the plate keeps its
    ''' pole.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim i As Integer

        If MRotFile.Parlen = 0 Then
            MsgBox("Open a rotation file first", MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If
        For i = 1 To lenvgp
            calculate_point(vgp(10, i), Val(Text1.Text), vgp(6, i), vgp(7, i))
        Next i
        Tcancel = 0
        Me.Close()
    End Sub
End Class
