Option Strict Off
Option Explicit On
Friend Class THT_FindEulerPole

	Private Sub THT_FindEulerPole_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Label3.Text = "Relative to plate " & Selected_Plate
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim plate, i, n As Integer
		Dim age As Double

		plate = Val(Text1.Text)
		age = Val(Text2.Text)
		Label3.Text = "Relative to plate " & Selected_Plate
		' All plates' rotations at age from the loaded model, then made relative to the reference
		' plate, as the other callers of rotfnd do.
		rotfnd(age, n)
		If Selected_Plate <> 0 And age <> 0 Then NewRef(Selected_Plate, n)
		For i = 1 To n
			If PlateA(i) = plate Then
				Text3.Text = VB6.Format(RotLat(i), "0.00")
				Text4.Text = VB6.Format(RotLong(i), "0.00")
				Text5.Text = VB6.Format(RotAng(i), "0.00")
				Exit Sub
			End If
		Next
		Text3.Text = "" : Text4.Text = "" : Text5.Text = ""
		MsgBox("Plate " & plate & " is not in the rotation model at " & age & " Ma.", MsgBoxStyle.Exclamation, "Find Euler Rotation")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
