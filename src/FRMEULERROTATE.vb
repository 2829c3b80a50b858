' Passes the typed lat and lon with eulerlat, eulerlo and eulerv9 to rotate, then shows lat and
' lon to two decimals.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class FRMEULERROTATE
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim lat, lon As Object
		' Val reads only leading numeric characters, so "12.5x" gives 12.5 and empty text gives 0.
		lat = Val(Me.Text1.Text) : lon = Val(Me.Text2.Text)
		rotate(eulerlat, eulerlo, eulerv9, lat, lon)

		Me.Text3.Text = VB6.Format(lat, "0.00")
		Me.Text4.Text = VB6.Format(lon, "0.00")

	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
	Private Sub frmMER_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'all text boxes emptied
		Me.Text1.Text = ""
		Me.Text2.Text = ""
		Me.Text3.Text = ""
		Me.Text4.Text = ""
		' Lists the same three values Command1 passes to rotate.
		Me.Label5.Text = "Euler Data: " & eulerlat & " , " & eulerlo & " , " & (eulerv9)
	End Sub

End Class
