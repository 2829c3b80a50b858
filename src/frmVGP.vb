Option Strict Off
Option Explicit On
Friend Class frmVGP
	Inherits System.Windows.Forms.Form

	' Calculate > Single VGP calculation: the pole of one direction at one site (vgp_calc) and its
	' confidence oval dp/dm. Nothing is handed back to the table.
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim dec, inc, a95, slat, slon, plat, plon, palat, dp, dm As Double
		dec = Val(Text1.Text)
		inc = Val(Text2.Text)
		a95 = Val(Text3.Text)
		slat = Val(Text4.Text)
		slon = Val(Text5.Text)
		' vgp_calc converts its site latitude in place, so it gets a copy.
		Dim glat As Double = slat
		vgp_calc(dec, inc, glat, slon, plat, plon)
		If plon < 0 Then plon = plon + 360
		' Palaeolatitude from tan(I) = 2 tan(palat); dp = a95 (1 + 3 sin^2 palat) / 2 and
		' dm = a95 cos(palat) / cos(I).
		palat = Math.Atan(Math.Tan(inc * pie) / 2)
		dp = a95 * (1 + 3 * Math.Sin(palat) ^ 2) / 2
		dm = a95 * Math.Cos(palat) / Math.Cos(inc * pie)
		Text6.Text = VB6.Format(plat, "0.00")
		Text7.Text = VB6.Format(plon, "0.00")
		Text8.Text = VB6.Format(dp, "0.00")
		Text9.Text = VB6.Format(dm, "0.00")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
