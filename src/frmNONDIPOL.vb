Option Strict Off
Option Explicit On
Friend Class frmNONDIPOL
	Inherits System.Windows.Forms.Form

	' Calculate > Non-dipole field corrections: G2 and G3 are the axial quadrupole and octupole
	' terms as fractions of the axial dipole. OK corrects the inclination vgp(2, i) of every row
	' as frmGlobalAPW's g2g3 does for its files; the caller then recalculates the poles.
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim g2, g3, x, y, temp4, temp5, incl As Double
		Dim i As Integer
		g2 = Val(Text1.Text)
		g3 = Val(Text2.Text)
		For i = 1 To lenvgp
			' Scans colatitude from 0 to 180 in 0.1 steps; the first colatitude whose zonal-field
			' inclination lies within 0.1 of the observed one gives the dipole inclination there.
			' If none does, the inclination is left as it is.
			For x = 0 To 1800
				y = x / 10
				' Every term of temp5 carries a sine factor, so the ends are nudged off 0 and 180.
				If y = 0 Then y = 0.0001
				If y = 180 Then y = 179.9999
				temp4 = 2 * Math.Cos(y * pie) + g2 * (4.5 * Math.Cos(y * pie) ^ 2 - 1.5) + g3 * (10 * Math.Cos(y * pie) ^ 3 - 6 * Math.Cos(y * pie))
				temp5 = Math.Sin(y * pie) + g2 * (3 * Math.Cos(y * pie) * Math.Sin(y * pie)) + g3 * (7.5 * Math.Cos(y * pie) ^ 2 * Math.Sin(y * pie) - 1.5 * Math.Sin(y * pie))
				incl = Math.Atan(temp4 / temp5) / pie
				If Math.Abs(vgp(2, i) - incl) <= 0.1 Then
					vgp(2, i) = Math.Atan(2 * Math.Cos(y * pie) / Math.Sin(y * pie)) / pie
					Exit For
				End If
			Next x
		Next i
		Tcancel = 0
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
