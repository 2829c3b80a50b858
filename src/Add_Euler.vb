Option Strict Off
Option Explicit On
Friend Class Add_Euler

	''' <summary>
	''' Text1 to Text3 hold rotation 1 and Text4 to Text6 hold rotation 2, each as pole latitude,
	''' longitude and angle; blank text counts as 0.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim rlat, rlon, rang As Double
		' Rotation 1 followed by rotation 2 (EULSUB.ROFN3 through adder).
		adder(Val(Text1.Text), Val(Text2.Text), Val(Text3.Text), Val(Text4.Text), Val(Text5.Text), Val(Text6.Text), rlat, rlon, rang)
		' The pole comes back in the northern hemisphere with a signed angle; a sum that turns
		' nothing shows as 90, 0, 0.
		Text7.Text = VB6.Format(rlat, "0.00")
		Text8.Text = VB6.Format(rlon, "0.00")
		Text9.Text = VB6.Format(rang, "0.00")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
