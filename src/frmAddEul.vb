Option Strict Off
Option Explicit On
Friend Class frmAddEul
	Inherits frmADDEUL2
	
	' Runs after frmADDEUL2's OK (handlers run in the order they were added): the angle stays positive.
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		addang = Val(Text3.Text)
		
	End Sub
	
	Private Sub frmAddEul_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Text = "Add Euler Rotation"
		
	End Sub
End Class
