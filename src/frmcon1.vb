' Lets the user pick a continent file from gm_pat\data\continents and opens it through
' OPENSAVE.OpenFile. Fixed buttons and two filtered file lists all go through Con_Library, which
' builds the path, opens the file only if it exists, and then closes the form. Cancel sets
' OPENSAVE.Tcancel instead.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmcon1
	Inherits System.Windows.Forms.Form


	Private Sub Con_Library(ByRef SelectedCon As Object)
		' For example, "Acadia" would become gm_pat\data\continents\Acadia.
		OPENSAVE.filename = OPENSAVE.gm_pat & "\data\continents\" + SelectedCon
		' Dir returns an empty string when no file matches, so a missing file is skipped silently.
		If Dir(OPENSAVE.filename) <> "" Then
			OPENSAVE.OpenFile(OPENSAVE.filename)
		End If
		' The form closes whether or not a file was opened.
		Me.Close()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Con_Library("North_America_Today.c97")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Con_Library("South_America_Today.c97")
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Con_Library("Laurentia_NAM_Frame.c97")
	End Sub

	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		' Only this button sets Tcancel.
		OPENSAVE.Tcancel = True
		Me.Close()

	End Sub

	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Con_Library("101_North American craton_1100.c97")
	End Sub

	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		Con_Library("108_Acadia_600.C97")
	End Sub

	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		Con_Library("102_Greenland_1100.C97")
	End Sub

	Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
		' Choosing an entry loads it at once. The extra parentheses pass a copy of FileName to the
		' ByRef parameter.
		Con_Library((File1.FileName))
	End Sub

	Private Sub File2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File2.SelectedIndexChanged
		Con_Library((File2.FileName))
	End Sub

	Private Sub frmcon1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' This centres the form as half the screen size minus half the form size, worked in twips
		' and converted back to pixels.
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.PixelsToTwipsY(Me.Height) / 2))
		Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.PixelsToTwipsX(Me.Width) / 2))

		File1.Path = OPENSAVE.gm_pat & "\data\continents\"
		' File1 shows files starting with 1 and File2 files starting with 2, both from
		' Con_Library's folder.
		File1.Pattern = "1*.c97"

		File2.Path = OPENSAVE.gm_pat & "\data\continents\"
		File2.Pattern = "2*.c97"
	End Sub

End Class
