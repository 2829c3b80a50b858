Option Strict Off
Option Explicit On
Friend Class frmCon

	' Tcancel stays -1 unless a region's picker is opened; the picker leaves it 0 when it loads an
	' outline and sets it -1 on its own Cancel. The caller draws the outline unless it is -1.
	Private Sub frmCon_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Tcancel = -1
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Tcancel = 0
		Dim picker As New frmcon1
		picker.ShowDialog()
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = 0
		Dim picker As New frmcon2
		picker.ShowDialog()
		Me.Close()
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Tcancel = 0
		Dim picker As New frmCon3
		picker.ShowDialog()
		Me.Close()
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
