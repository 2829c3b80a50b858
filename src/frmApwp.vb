Option Strict Off
Option Explicit On
Friend Class frmApwp
	Inherits System.Windows.Forms.Form

	' APW Paths > Build Spline Path: the settings of the spline job (apw, pja, pascal). CheckBox1
	' (resample at intervalue) is read by SPLINE.pascal after the form has closed.
	Private Sub frmApwp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = smooth
		Option1.Checked = (splineselect = "q")
		Option2.Checked = (splineselect = "a")
		Option3.Checked = Not (Option1.Checked Or Option2.Checked)
		Text2.Text = splinename
		Text3.Text = CStr(ANGDIV)
		Text4.Text = CStr(ANGACC)
		Text5.Text = CStr(intervalue)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		smooth = Trim(Text1.Text)
		If Option1.Checked Then
			splineselect = "q"
		ElseIf Option2.Checked Then
			splineselect = "a"
		Else
			splineselect = "n"
		End If
		splinename = Trim(Text2.Text)
		ANGDIV = Val(Text3.Text)
		ANGACC = Val(Text4.Text)
		intervalue = Val(Text5.Text)
		Tcancel = 0
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
