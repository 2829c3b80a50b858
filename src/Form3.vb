Option Strict Off
Option Explicit On
Friend Class Form3

	' The start-up screen: OK closes it, and so does the timer, so a start with nobody at the
	' screen goes on by itself.
	Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = True
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Timer1.Enabled = False
		Me.Close()
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Timer1.Enabled = False
		Me.Close()
	End Sub
End Class
