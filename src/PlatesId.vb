Option Strict Off
Option Explicit On
Friend Class PlatesId

	' Lists the moving plates of the loaded rotation model, each with the first comment its lines
	' give (the plate's name in most models).
	Private Sub PlatesId_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim plates As List(Of Integer)
		Dim plname As String

		List1.Items.Clear()
		plates = MRotFile.PlateRecs.Keys.ToList()
		plates.Sort()
		For Each plate As Integer In plates
			plname = ""
			For Each k As Integer In MRotFile.PlateRecs(plate)
				If MRotFile.RotRecs(k).Comment <> "" Then plname = MRotFile.RotRecs(k).Comment : Exit For
			Next
			List1.Items.Add(Format(plate, "000") & "  " & plname)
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
