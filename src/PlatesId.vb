Option Strict Off
Option Explicit On
Friend Class PlatesId

	' Lists the moving plates of the loaded rotation model, each with its name (plate_name).
	Private Sub PlatesId_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim k As Integer

		List1.Items.Clear()
		For k = 1 To MRotFile.Nplates
			List1.Items.Add(Format(MRotFile.PlateId(k), "000") & "  " & MRotFile.plate_name(k))
		Next
		Text1.Text = Selected_Plate
	End Sub

	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		If List1.SelectedIndex >= 0 Then Text1.Text = Val(List1.Text)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Cancel leaves Selected_Plate as it was.
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Selected_Plate = Val(Text1.Text)
		Me.Close()
	End Sub
End Class
