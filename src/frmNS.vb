Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' Shows the values in alat and along and preselects an option from south. Command2 stores the
''' choice in south as "s" or "n" and sets Tcancel to 0; Command1 sets Tcancel to -1 and leaves
''' south unchanged.
''' </summary>
Friend Class frmNS
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Tcancel = -1
		Me.Close()
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		If Option2.Checked Then
			south = "s"
		Else
			south = "n"
		End If
		Tcancel = 0
		Me.Close()
		
	End Sub
	
	Private Sub frmNS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' The callers put the first VGP of the table in alat/along.
		Label1.Text = "First VGP: " & VB6.Format(alat, "0.00") & "  " & VB6.Format(along, "0.00")
		Option2.Checked = (south = "s")
		' Any south value other than "s" shows as Option1 checked.
		Option1.Checked = Not Option2.Checked
		
	End Sub
End Class
