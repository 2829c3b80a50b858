' This partial form shows and processes pole records held in the shared OPENSAVE arrays: vgp holds
' ten numeric rows per record, gp holds a text label per record, and lenvgp counts the records.
' load_grid rebuilds a DataTable from these arrays and binds it to DataGridView1, adding extra
' columns according to gridmode. sortup reorders the records in place. apw writes them to
' gmap.out, then calls pja, runs Spline2015.exe and waits for it, then calls pascal. mnuAdd_Click
' raises lenvgp after the edit dialog and reloads the grid.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileSystem
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmgrid
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Sorts the records into descending order of vgp row scode using a gap sort. The gap starts at
	''' lenvgp and is halved. At each gap, passes repeat until one pass makes no swap. All ten rows
	''' and the gp label move together, so each record stays whole. With one record or none, nothing
	''' happens.
	''' </summary>
	Private Sub sortup(ByRef scode As Object)
		Dim i As Integer
		Dim j As Integer
		Dim n As Integer
		Dim hh As String
		Dim flag As Integer
        Dim d1 As Double
		Dim nmax As Integer
        nmax = OPENSAVE.lenvgp
        Do While nmax > 1
            ' CInt rounds halves to even, so 5 gives 2 and 3 gives 2. From any start above 1 the
            ' gap still reaches 1, so the final pass compares neighbours and leaves the order
            ' fully sorted.
            nmax = CInt(nmax / 2)
            Do
                flag = 1
                For i = 1 To (OPENSAVE.lenvgp - nmax)
                    j = i + nmax
                    ' The comparison is strict, so equal keys are never swapped.
                    If OPENSAVE.vgp(scode, i) < OPENSAVE.vgp(scode, j) Then
                        For n = 1 To 10
                            d1 = OPENSAVE.vgp(n, j)
                            OPENSAVE.vgp(n, j) = OPENSAVE.vgp(n, i)
                            OPENSAVE.vgp(n, i) = d1
                        Next n
                        hh = OPENSAVE.gp(j)
                        OPENSAVE.gp(j) = OPENSAVE.gp(i)
                        OPENSAVE.gp(i) = hh
                        flag = 0
                    End If
                Next i
            Loop Until flag = 1
        Loop
		
	End Sub
	''' <summary>
	''' Exports the records to gmap.out. The file holds the smooth value, the record count, one line
	''' per record (row 10, row 6, row 7, weight), and finally the spline name.
	''' </summary>
	Private Sub apw()
		Dim frm As String
        Dim visc As Double
		Dim j As Integer
        Dim msg As String
        Dim visc1 As Object
        Dim I As Long

		' FileClose with no argument closes every open file, so unit 2 is free to reuse.
		FileClose()
		FileOpen(2, "gmap.out", OpenMode.Output)
		
		PrintLine(2, OPENSAVE.smooth)
		PrintLine(2, OPENSAVE.lenvgp)
		For j = 1 To OPENSAVE.lenvgp
            frm = VB.Left(OPENSAVE.gp(j), 1)
            frm = UCase(frm)
            If OPENSAVE.splineselect = "q" Then
                ' Val reads the label's first character. For example, "5" gives a weight of 7/5 =
                ' 1.4, while a non-digit gives 0 and so the default of 14.
                visc1 = Val(frm)
                If visc1 <> 0 Then
                    visc = 7 / visc1
                Else
                    visc = 14 'ave q-factor
                End If
            ElseIf OPENSAVE.splineselect = "a" Then
                visc = OPENSAVE.vgp(3, j)
                If visc = 0 Then visc = 30.0#
            Else
                visc = 1.0#
            End If
            ' A zero in row 10 stops the export. The partial file is closed, TCANCEL is set to -1,
            ' and the external program is never run.
            If visc <> 0 And OPENSAVE.vgp(10, j) <> 0 Then
                WriteLine(2, OPENSAVE.vgp(10, j), OPENSAVE.vgp(6, j), OPENSAVE.vgp(7, j), visc)
                dy(j) = visc
            Else ' termination rule
                FileClose(2)
                TCANCEL = -1
                msg = "One or several poles are listed without Q-factor or alfa95"
                MsgBox(msg, MsgBoxStyle.Critical, "Warning")
                Exit Sub
            End If
        Next j
        OPENSAVE.splinename = RTrim(OPENSAVE.splinename)
        ' A blank name falls back to "spline" and is stored back into OPENSAVE.
        If OPENSAVE.splinename = "" Then OPENSAVE.splinename = "spline"
        PrintLine(2, OPENSAVE.splinename)
        FileClose(2)
        pja()
        ' Shell is called with Wait set to True, so pascal runs only after Spline2015.exe has
        ' exited.
        I = Shell(gm_pat + "\Spline2015.exe", AppWinStyle.MinimizedFocus, True)
		pascal()
	End Sub
	Private Sub Command1_Click()
	End Sub
	Public Sub bestND_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub
	Private Sub frmgrid_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
		
	End Sub
	
	
	Private Sub Grid1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

	End Sub
	
	
	Private Sub Grid1_KeyPressEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxMSGrid.GridEvents_KeyPressEvent)
    End Sub
	Private Sub load_grid()
        Dim DT As System.Data.DataTable = New System.Data.DataTable()
        Dim dv As DataView
        Dim i, j As Integer
        Dim k As Double
        Dim DataR As DataRow
        Dim DT1 As DataTable
        DT.Columns.Add("No", GetType(Int32))
        DT.Columns.Add("Q Comment", GetType(String))
        DT.Columns.Add("Dec", GetType(Double))
        DT.Columns.Add("Inc", GetType(Double))
        DT.Columns.Add("a95", GetType(Double))
        DT.Columns.Add("GLat", GetType(Double))
        DT.Columns.Add("GLon", GetType(Double))
        DT.Columns.Add("PLat", GetType(Double))
        DT.Columns.Add("PLon", GetType(Double))
        DT.Columns.Add("Dp", GetType(Double))
        DT.Columns.Add("Dm", GetType(Double))
        DT.Columns.Add("Age", GetType(Double))
        If OPENSAVE.gridmode = "pallat" Then
            DT.Columns.Add("PalLat", GetType(Double))
        End If
        If OPENSAVE.gridmode = "PoleDiff" Then
            DT.Columns.Add("Diff", GetType(Double))
        End If
        If OPENSAVE.gridmode = "polref" Then
            DT.Columns.Add("Rotation", GetType(Double))
            DT.Columns.Add("+/- R", GetType(Double))
            DT.Columns.Add("Flattening", GetType(Double))
            DT.Columns.Add("Fl(km)", GetType(Double))
            DT.Columns.Add("+/- FL", GetType(Double))
        End If
        ' DT1 refers to the same table as DT, so rows added through DT1 appear in the view built
        ' from DT.
        DT1 = DT
        ' An exception ends the row loop silently, and rows added before it stay in the table.
        Try
            For i = 1 To OPENSAVE.lenvgp
                DataR = DT.NewRow()
                DataR.Item("No") = i
                DataR.Item("Q Comment") = OPENSAVE.gp(i)
                For j = 1 To 10
                    k = OPENSAVE.vgp(j, i)
                    ' The formatted text is converted back to Double by the typed column, so
                    ' stored values are rounded. For example, 12.345 becomes 12.3.
                    If j = 1 Then DataR.Item("Dec") = VB6.Format(k, "0.0")
                    If j = 2 Then DataR.Item("Inc") = VB6.Format(k, "0.0")
                    If j = 3 Then DataR.Item("a95") = VB6.Format(k, "0.0")
                    If j = 4 Then DataR.Item("GLat") = VB6.Format(k, "0.00")
                    If j = 5 Then DataR.Item("GLon") = VB6.Format(k, "0.00")
                    If j = 6 Then DataR.Item("PLat") = VB6.Format(k, "0.00")
                    If j = 7 Then DataR.Item("PLon") = VB6.Format(k, "0.00")
                    If j = 8 Then DataR.Item("Dp") = VB6.Format(k, "0.00")
                    If j = 9 Then DataR.Item("Dm") = VB6.Format(k, "0.00")
                    If j = 10 Then DataR.Item("Age") = VB6.Format(k, "0.0")
                Next j
                If OPENSAVE.gridmode = "pallat" Then DataR.Item("PalLat") = VB6.Format(OPENSAVE.pallat(i), "0.0")
                If OPENSAVE.gridmode = "PoleDiff" Then DataR.Item("Diff") = VB6.Format(OPENSAVE.PoleDiff(i), "0.0")
                If OPENSAVE.gridmode = "polref" Then
                    ' This changes the shared XFLAT array itself, so 350 becomes -10 and stays so.
                    If OPENSAVE.XFLAT(i) > 180 Then OPENSAVE.XFLAT(i) = OPENSAVE.XFLAT(i) - 360
                    DataR.Item("Rotation") = VB6.Format(OPENSAVE.XFLAT(i), "0.0")
                    DataR.Item("+/- R") = VB6.Format(OPENSAVE.EROT(i), "0.0")
                    DataR.Item("Flattening") = VB6.Format(OPENSAVE.YFLAT(i), "0.0")
                    DataR.Item("Fl(km)") = VB6.Format(OPENSAVE.KM(i), "0.0")
                    DataR.Item("+/- FL") = VB6.Format(OPENSAVE.EKM(i), "0.0")
                End If
                DT1.Rows.Add(DataR)
            Next i
        Catch
        End Try
        DT1 = Nothing
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan
        dv = New DataView(DT)
        DataGridView1.DataSource = dv
        Me.Text = "Table VGP for " + OPENSAVE.filevgp + "  Reference Plate (RefId) for rotations:   " + CStr(Selected_Plate)
    End Sub

    Public Sub lipsandcmb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Public Sub mnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAdd.Click
        ' Gridx is set one past the last record before the dialog opens. The count is raised and
        ' the grid rebuilt only when TCANCEL is 0 afterwards.
        OPENSAVE.Gridx = OPENSAVE.lenvgp + 1
        frmEdVgp.ShowDialog()
        If OPENSAVE.TCANCEL = 0 Then
            OPENSAVE.lenvgp = OPENSAVE.lenvgp + 1
            load_grid()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Opens the histogram form without blocking this form.
    ''' </summary>
    Public Sub mnuAge_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAge.Click
        Dim A As New GraphHistograms
        A.Show()
    End Sub

End Class
