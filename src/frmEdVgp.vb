Option Strict Off
Option Explicit On
Friend Class frmEdVgp
	Inherits System.Windows.Forms.Form

	' Edits row Gridx of the VGP table: Text1 holds the name (gp), Text2..Text11 the ten values
	' vgp(1..10) (Dec, Inc, a95, site lat, site lon, pole lat, pole lon, dp, dm, age).
	Private Function Box(ByVal n As Integer) As TextBox
		Return CType(Me.Controls("Text" & n), TextBox)
	End Function

	Private Sub frmEdVgp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim j As Integer
		Text1.Text = gp(Gridx)
		For j = 1 To 10
			Box(j + 1).Text = VB6.Format(vgp(j, Gridx), "0.00")
		Next j
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim j As Integer
		gp(Gridx) = Trim(Text1.Text)
		For j = 1 To 10
			' Val gives 0 for an empty or non-numeric box.
			vgp(j, Gridx) = Val(Box(j + 1).Text)
		Next j
		Tcancel = 0
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
