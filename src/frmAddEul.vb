Option Strict Off
Option Explicit On
Friend Class frmAddEul
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Tcancel = -1
		Me.Close()
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		addlat = Val(Text1.Text)
		addlong = Val(Text2.Text)
		addang = Val(Text3.Text)
		Tcancel = 0
		Me.Close()
		
	End Sub
	
	
	Private Sub frmAddEul_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Closing from the title bar counts as Cancel.
		Tcancel = -1
		' As frmADDEUL2: starts from the rotation of row Gridx (the first selected row).
		Text4.Text = anicon(Gridx)
		Text1.Text = ANILAT(Gridx)
		Text2.Text = ANILONG(Gridx)
		Text3.Text = ANIANG(Gridx)
		
	End Sub
End Class
