' Shows a dialog that loads one continent data file, picked either from fixed buttons or from a
' file list, and then closes. Each button or list pick passes a file name to Con_Library.
' Con_Library builds the full path under OPENSAVE.gm_pat, stores it in OPENSAVE.filename, and
' calls OPENSAVE.OpenFile only if that file exists. Command6 instead sets OPENSAVE.Tcancel to -1
' and closes without loading.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmCon3
	Inherits System.Windows.Forms.Form

	Private Sub Con_Library(ByRef SelectedCon As Object)
		' OPENSAVE.filename is set before the existence check, so it holds the path even when the
		' file is absent.
		OPENSAVE.filename = OPENSAVE.gm_pat & "\data\continents\" + SelectedCon
		' Dir returns an empty string when nothing matches, so a missing file is skipped silently
		' and the form still closes.
		Dim test As String = Dir(OPENSAVE.filename)
		If test <> "" Then
			Call OPENSAVE.OpenFile(OPENSAVE.filename)
		End If
		Me.Close()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Call Con_Library("Africa.C97")
	End Sub
	
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
		Call Con_Library("201_Northern South America (Amalonia)_550.C97")
	End Sub
	
	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
		Call Con_Library("702_Madagascar_1100.C97")
	End Sub
	
	Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
		Call Con_Library("715_Northeast Africa_550.C97")
	End Sub
	
	Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
		Call Con_Library("701_South Africa_1100.C97")
	End Sub
	
	Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
		Call Con_Library("503_Arabia_600.C97")
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Call Con_Library("714_Northwest Africa_550.C97")
	End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Call Con_Library("Gondwana_SAF.C97")
	End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		' OPENSAVE.filename is left unchanged and no file is opened.
		OPENSAVE.Tcancel = -1
		Me.Close()
	End Sub
	
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Call Con_Library("501_India_1100.C97")
	End Sub
	
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		Call Con_Library("704_Seychelles-Mascarene_750.C97")
	End Sub
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		' Unlike Con_Library, this path sits directly under gm_pat rather than under
		' data\continents.
		OPENSAVE.filename = OPENSAVE.gm_pat & "\gondwana_PeriGondwana.c97"
		Dim test As String = Dir(OPENSAVE.filename)
		If test <> "" Then
			Call OPENSAVE.OpenFile(OPENSAVE.filename)
		End If
		Me.Close()
	End Sub
	
	Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
		' Any selection in the list loads that file at once and closes the dialog.
		Call Con_Library(File1.FileName)
	End Sub
	
	Private Sub frmCon3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Centers the form on the primary screen by converting to twips and back; for example, a
		' 1080-pixel-high screen and a 400-pixel form give a Top of 340.
		Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.PixelsToTwipsY(Height) / 2))
		Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.PixelsToTwipsX(Width) / 2))
		File1.Path = OPENSAVE.gm_pat & "\data\continents\"
		' The list shows only names that start with 7 and end in .c97, such as
		' "702_Madagascar_1100.C97".
		File1.Pattern = "7*.c97"
	End Sub
End Class
