' A dialog that picks a continent file, opens it and closes itself. Fixed buttons and four file
' lists mostly pass a bare file name to Con_Library, which builds the full path in the shared
' OPENSAVE.filename, opens it with OPENSAVE.OpenFile when Dir finds it, then closes the form. A
' few buttons build their own path in the program folder instead. Cancel sets OPENSAVE.Tcancel to
' -1. Load centers the form and points the lists at the continents folder.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support

Friend Class frmcon2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' For "601_North China_1100.C97" the path becomes gm_pat &amp; "\data\continents\601_North
	''' China_1100.C97". Dir returns "" when nothing matches, so a missing file is skipped without
	''' an error, but the form closes either way.
	''' </summary>
	Private Sub Con_Library(ByRef SelectedCon As Object)
        OPENSAVE.filename = OPENSAVE.gm_pat & "\data\continents\" + SelectedCon
		Dim s As String = Dir(OPENSAVE.filename)
		If s <> "" Then
            OPENSAVE.OpenFile(OPENSAVE.filename)
		End If
		Me.Close()
	End Sub
	
	
    Private Sub Command1_Click()
    Dim ListControl As Object
    filename = CDbl(gm_pat & "\") + ListControl.List(ListControl.ListIndex) + CDbl(".c97")
    Dim s As String = Dir(filename)
    If s <> "" Then
        OpenFile(filename)
    End If
    Me.Close()
    End Sub

    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        Con_Library("604_Indonesia_550.C97")
	End Sub
	
	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
        Con_Library("417_Kara block_550.C97")
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' Only this handler sets Tcancel; OPENSAVE.filename is left as it was.
        OPENSAVE.Tcancel = - 1
        Me.Close()
	End Sub
	
	Private Sub Command3D1_Click()
        ' Reads from the program folder itself, not from data\continents.
        OPENSAVE.filename = OPENSAVE.gm_pat & "\kazahk.c97"
		Dim s As String = Dir(OPENSAVE.filename)
		If s <> "" Then
            OPENSAVE.OpenFile(OPENSAVE.filename)
		End If
        Me.Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Con_Library("601_North China_1100.C97")
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        Con_Library("302_Baltica_1100.C97")
	End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		' Also reads from the program folder and uses the unqualified filename and OpenFile.
		filename = gm_pat & "\herceu.c97"
		Dim s As String = Dir(filename)
		If s <> "" Then
			OpenFile(filename)
		End If
		Me.Close()
	End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        Con_Library("602_South China_550.C97")
	End Sub
	
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Con_Library("501_India_1100.C97")
	End Sub
	
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		Con_Library("401_Siberia_1100.C97")
	End Sub
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		Con_Library("Svalbard.C97")
	End Sub
	
	Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
        ' FileName is the bare name of the selected entry, and Con_Library prefixes the folder.
        ' Choosing an item opens it and closes the dialog at once.
        Dim SelectedFile As String = File1.FileName
        Con_Library(SelectedFile)
	End Sub
	
	Private Sub File2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File2.SelectedIndexChanged
		Dim SelectedFile As String = File2.FileName
		Con_Library(SelectedFile)
	End Sub
	
	Private Sub File3_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File3.SelectedIndexChanged
		Dim SelectedFile As String = File3.FileName
		Con_Library(SelectedFile)
	End Sub
	
	Private Sub File4_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File4.SelectedIndexChanged
		Dim SelectedFile As String = File4.FileName
		Con_Library(SelectedFile)
	End Sub
	
    Private Sub frmcon2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Centers on the primary screen. The twips conversions cancel out, so a 1080-pixel screen
        ' and a 400-pixel form give Top = 540 - 200 = 340.
        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 2 - VB6.PixelsToTwipsY(Me.Height) / 2)
        Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 2 - VB6.PixelsToTwipsX(Me.Width) / 2)
        ' Each list shows only .c97 files whose names start with one digit, matching prefixes such
        ' as 401, 601, 302 and 501 used by the buttons.
        File1.Path = OPENSAVE.gm_pat & "\data\continents\"
        File1.Pattern = "4*.c97"

        File2.Path = OPENSAVE.gm_pat & "\data\continents\"
        File2.Pattern = "6*.c97"

        File3.Path = OPENSAVE.gm_pat & "\data\continents\"
        File3.Pattern = "3*.c97"

        File4.Path = OPENSAVE.gm_pat & "\data\continents\"
        File4.Pattern = "5*.c97"
    End Sub
End Class
