Option Strict Off
Option Explicit On
Friend Class CalculateEuler

	''' <summary>
	''' Text1 and Text2 are point 1's latitude and longitude, and Text3 and Text4 are point 2's;
	''' blank text counts as 0.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim elat, elon, eang As Double
		' The rotation that carries point 1 onto point 2 along their great circle.
		calc_vgprot(Val(Text1.Text), Val(Text2.Text), Val(Text3.Text), Val(Text4.Text), elat, elon, eang)
		' The angle is the points' arc, 0 to 180. Equal points show 90, 0, 0, and antipodal points
		' show 180 about a pole 90 degrees from point 1.
		Text5.Text = VB6.Format(elat, "0.00")
		Text6.Text = VB6.Format(elon, "0.00")
		Text7.Text = VB6.Format(eang, "0.00")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
