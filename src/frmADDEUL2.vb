' Shows the entry at index Gridx and copies the edited latitude, longitude and angle into shared
' variables, setting Tcancel to 0 on accept or -1 on cancel.
Option Strict Off
Option Explicit On
Friend Class frmADDEUL2
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Tcancel = - 1
		Me.Close()
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		addlat = Val(Text1.Text)
		addlong = Val(Text2.Text)
		' The angle's sign is flipped, so entering 30 stores -30; Val turns non-numeric text into
		' 0.
		addang = Val(Text3.Text) * - 1
		Tcancel = 0
		Me.Close()
		
	End Sub
	
	
	Private Sub frmADDEUL2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text4.Text = anicon(Gridx)
		Text1.Text = ANILAT(Gridx)
		Text2.Text = ANILONG(Gridx)
		Text3.Text = ANIANG(Gridx)
		
	End Sub
End Class
