Option Strict Off
Option Explicit On
Friend Class frmPolref
	Inherits System.Windows.Forms.Form

	' The reference pole for Calculate > Pole Reference: prlat, prlong and its A95 (A95REF).
	Private Sub frmPolref_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The boxes show values rounded to two decimals, and OK reads the boxes back, so even
		' unedited values return rounded.
		Text1.Text = VB6.Format(prlat, "0.00")
		Text2.Text = VB6.Format(prlong, "0.00")
		Text3.Text = VB6.Format(A95REF, "0.00")
	End Sub

	''' <summary>
	''' Val turns blank or non-numeric boxes into 0. Tcancel 0 marks the values as accepted.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		prlat = Val(Text1.Text)
		prlong = Val(Text2.Text)
		A95REF = Val(Text3.Text)
		Tcancel = 0
		Me.Close()
	End Sub

	''' <summary>
	''' Cancel keeps prlat, prlong and A95REF as they were and sets Tcancel to -1.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
