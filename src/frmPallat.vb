Option Strict Off
Option Explicit On
Friend Class frmPallat
	Inherits System.Windows.Forms.Form

	' The reference locality for Calculate > Paleolatitude Reference: rlat, rlon.
	Private Sub frmPallat_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = VB6.Format(rlat, "0.00")
		Text2.Text = VB6.Format(rlon, "0.00")
	End Sub

	''' <summary>
	''' Val reads only the leading number of each box, so blank or non-numeric text stores 0.
	''' Tcancel 0 marks the values as accepted.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		rlat = Val(Text1.Text)
		rlon = Val(Text2.Text)
		Tcancel = 0
		Me.Close()
	End Sub

	''' <summary>
	''' Cancel leaves rlat and rlon unchanged and sets Tcancel to -1.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
