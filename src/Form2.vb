Option Strict Off
Option Explicit On
Friend Class Form2

	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = eulerlat
		Text2.Text = eulerlo
		Text3.Text = eulerv9
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Cancel keeps the pole that was set before.
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Val gives 0 for blank or non-numeric text.
		eulerlat = Val(Text1.Text)
		eulerlo = Val(Text2.Text)
		eulerv9 = Val(Text3.Text)
		Me.Close()
	End Sub
End Class
