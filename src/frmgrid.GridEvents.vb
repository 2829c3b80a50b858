' Keeps a grid of VGP rows and the shared arrays vgp (ten numeric columns, rows 1 to lenvgp) and
' gp (one text value per row) in step, and runs the menu calculations over those arrays.
' UpdateVgpArray copies grid contents into the arrays after edits and header clicks. The
' calculation handlers change the arrays and then call load_grid so the grid shows the new values.
' The dialog handlers read the flag Tcancel, which their dialogs set, and reset it after a cancel.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmgrid
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Replaces whatever DV is passed with the grid's current DataSource, so the argument is never
	''' read; being ByVal, the caller's DV is left unchanged. Grid row irow goes to array row irow+1
	''' because the arrays start at 1. A DBNull numeric cell becomes 0.0 and a DBNull "Q Comment"
	''' becomes "3". For example, a first row with an empty Dec gives vgp(1,1) = 0.
	''' </summary>
	Public Sub UpdateVgpArray(ByVal DV As Object)
		DV = DataGridView1.DataSource

		Dim a95 As Object
		' Count and Item are resolved at run time, which Option Strict Off allows; an empty view
		' skips the loop and leaves lenvgp at 0.
		For irow As Integer = 0 To DV.Count - 1
			a95 = DV.Item(irow)("Dec")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(1, irow + 1) = a95
			Else
				vgp(1, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("Inc")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(2, irow + 1) = a95
			Else
				vgp(2, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("a95")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(3, irow + 1) = a95
			Else
				vgp(3, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("GLat")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(4, irow + 1) = a95
			Else
				vgp(4, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("GLon")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(5, irow + 1) = a95
			Else
				vgp(5, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("PLat")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(6, irow + 1) = a95
			Else
				vgp(6, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("PLon")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(7, irow + 1) = a95
			Else
				vgp(7, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("Dp")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(8, irow + 1) = a95
			Else
				vgp(8, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("Dm")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(9, irow + 1) = a95
			Else
				vgp(9, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("Age")
			If Not System.DBNull.Value.Equals(a95) Then
				vgp(10, irow + 1) = a95
			Else
				vgp(10, irow + 1) = 0.0#
			End If
			a95 = DV.Item(irow)("Q Comment")
			If Not System.DBNull.Value.Equals(a95) Then
				gp(irow + 1) = a95
			Else
				gp(irow + 1) = "3"
			End If
		Next irow
		' Later loops use lenvgp as their upper bound, so it must match the number of rows just
		' copied.
		lenvgp = DV.Count
	End Sub

    ''' <summary>
    ''' Cancelling the dialog exits before filevgp changes; otherwise the chosen path is stored
    ''' before CloseFile is called with it.
    ''' </summary>
    Public Sub mnuV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuV.Click
		' Any error from the dialog or from saving is shown in a message.
		Try
			frmEditor.CMDialog1Save.Filter = "VGP files (*.vgp)|*.vgp"
			frmEditor.CMDialog1Save.FilterIndex = 1
			frmEditor.CMDialog1Save.FileName = "*.vgp"
			If frmEditor.CMDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
			filevgp = frmEditor.CMDialog1Save.FileName
			CloseFile(filevgp)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
		End Try
	End Sub
	
	'Originally there was two shell_sort
	'here I just combined decwise and updownwise procedure.
	Private Sub shell_sort(ByRef scode As Integer)
        ' Sorts rows 1 to lenvgp in ascending order of column scode using a shrinking gap. Each
        ' swap moves all ten columns and the gp entry together, so every row stays whole. At each
        ' gap, passes repeat until one makes no swap, which leaves i at 1.
        Dim w1 As String
        Dim i, j, k As Integer
		Dim vgpi As Double
		k = lenvgp
		
		Do While k > 1
			' Integer division by / gives a Double that is rounded to even when stored in k. For
			' lenvgp = 5 the gaps are 2, then 1; for lenvgp = 3, 1.5 rounds to 2, then 1.
			k = k / 2
			Do 
				i = 1
				For j = 1 To lenvgp - k
					If vgp(scode, j) > vgp(scode, j + k) Then
                        For l As Integer = 1 To 10
                            vgpi = vgp(l, j + k)
                            vgp(l, j + k) = vgp(l, j)
                            vgp(l, j) = vgpi
                        Next
                        w1 = gp(j + k)
                        gp(j + k) = gp(j)
                        gp(j) = w1
                        i = 0
                    End If
                Next
			Loop Until i = 1
		Loop 
	End Sub

    Public Sub mnuVelocity_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
	End Sub
	
	Public Sub mnuVoo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		frmVoo.ShowDialog()
	End Sub
	
	Public Sub small_Clic()
	End Sub

	Private Sub frmgrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Makes the grid 98% of the screen width and 85% of its height, converting through twips
        ' and back to pixels.
        DataGridView1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 100 * 2)
        DataGridView1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 100 * 15)

        Text = "Table VGP for " & filevgp & "  Reference Plate (RefId) for rotations:   " & Selected_Plate
		Label1.Text = ""
        Dim w1 As String ' file search
        ' Dir returns the first normal file in the LIPS folder, or "" when there is none; in that
        ' case three menu entries are hidden.
        w1 = Dir(gm_pat & "\data_cylelio\LIPS\", FileAttribute.Normal)
        If w1 = "" Then
            mnuRotate.Visible = False
            C2CToolStripMenuItem.Visible = False
            FaciesLANNOBEXToolStripMenuItem.Visible = False
        End If
		load_grid()

	End Sub
	
    Private Sub _mnufileitem_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _mnufileitem_8.Click
        'UPGRADE_WARNING: Unload was upgraded to System.Windows.Forms.Form.Close and has a new behavior.
        Me.Close()
    End Sub
	
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub _mnuCalcItem_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuCalcItem_3.Click
        ' Runs the recalculation first, then reloads so the grid shows the new values.
        dec_inc_calc()
        load_grid()
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Every cell edit copies the whole grid back into vgp and gp.
        UpdateVgpArray(DV)
    End Sub

    Private Sub DataGridView1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        ' A click on a column header also copies the grid back into the arrays.
        UpdateVgpArray(DV)
    End Sub
    Private Sub DataGridView1_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DataSourceChanged

    End Sub


    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' The picked row is stored one higher than the value LastPickedRow returns.
        RowSelected = LastPickedRow(DataGridView1)
        RowSelected = RowSelected + 1
        RowNumbers = DataGridView1.SelectedRows.Count
        Erow = RowSelected
        If RowNumbers = 1 Then
            ' Gridx is the first row of the selected block, counted back from RowSelected. For
            ' example, RowSelected 7 with 3 rows selected gives Gridx 5.
            Gridx = RowSelected
        Else
            Gridx = RowSelected - (RowNumbers) + 1
        End If
        Gridy = 1
        ' Puts the picked row and the selection count in the form title.
        Text = RowSelected.ToString & "   " & RowNumbers.ToString
    End Sub

    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        ' Passes the row-header handler as a callback for RowHeaderClick to call.
        RowHeaderClick(DataGridView1, e, AddressOf DataGridView1_RowHeaderMouseClick)
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Key handling, including row deletion, is left to DeletePickedRows.
        DeletePickedRows(DataGridView1, e)
    End Sub


    Private Sub mnuInvert_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvert.Click
        

    End Sub


    Private Sub _mnuCalcItem_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuCalcItem_0.Click
        fisher()
        ' Each statistic is formatted to one decimal, converted back to a number, then passed to
        ' Str, which adds a leading space to positive numbers. For example, 12.345 becomes "12.3"
        ' and then " 12.3".
        Label1.Text = "VGP Statistics: Lat =" & Str(CDbl(VB6.Format(StatDec, "0.0"))) & " Long=" & Str(CDbl(VB6.Format(StatInc, "0.0"))) & " A95=" & Str(CDbl(VB6.Format(Stata95, "0.0"))) & " N=" & Str(CDbl(VB6.Format(StatN, "0.0")))

    End Sub
    Private Sub _mnuCalcItem_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuCalcItem_1.Click
        Dim elat As Double
        Dim elon As Double
        Dim ilat As Double
        Dim ilon As Double
        Dim vgpLongtmp As Double
        Dim vgpLattmp As Double
        Dim i As Integer
        ' For each row, columns 1, 2, 4 and 5 go to vgp_calc; its two outputs replace columns 6
        ' and 7.
        For i = 1 To lenvgp ' make cols to rows
            ilat = vgp(1, i)
            ilon = vgp(2, i)
            vgpLongtmp = vgp(4, i)
            vgpLattmp = vgp(5, i)
            vgp_calc(ilat, ilon, vgpLongtmp, vgpLattmp, elat, elon)
            vgp(6, i) = elat
            vgp(7, i) = elon
        Next i
        ' Reloads so the grid shows the updated columns 6 and 7.
        load_grid()
    End Sub
    Private Sub _mnufileitem_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'no longer in the menu
    End Sub

    Private Sub _mnufileitem_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'replaced by VGP RADIO
        Exit Sub
    End Sub
    Private Sub _mnuCalcItem_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuCalcItem_2.Click
        frmPolref.ShowDialog()
        'polerot.dat is not changed
        If (A95REF = 0) Then A95REF = 1
        ' Tcancel is -1 after a cancel; resetting it to 0 lets the next dialog start clear.
        If (Tcancel = -1) Then ' cancel polref selection
            Tcancel = 0
            Exit Sub
        End If
        Dim w1 As String
        ' gridmode is set before ref_pole runs and stays set after this handler ends.
        gridmode = "polref"
        ref_pole()
        w1 = "Note that VGP's & dec/inc has been recalculated"
        MsgBox(w1, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Information")
        load_grid()

    End Sub
    Private Sub _mnuCalcItem_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuCalcItem_4.Click
        Dim w1 As String
        frmPallat.ShowDialog()
        If (Tcancel = -1) Then ' cancel Pallat selection
            Tcancel = 0
            Exit Sub
        End If
        gridmode = "pallat"
        ' pal_lat runs before dec_inc_calc, so dec_inc_calc works on the arrays after pal_lat has
        ' changed them.
        pal_lat(rlat, rlon)
        dec_inc_calc()
        w1 = "Note that dec and inc has been recalculated to reference locality"
        MsgBox(w1, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Information")
        load_grid()
    End Sub
    Private Sub _mnufileitem_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnufileitem_0.Click
        Dim j As Integer
        ' Sets the row count to 20, while the loops below clear 50 rows. The arrays need at least
        ' 50 rows and 10 columns.
        lenvgp = 20
        'it is need to be handled only at initialization
        For i = 1 To 50 ' make cols to rows
            For j = 1 To 10
                vgp(j, i) = 0
            Next
        Next
        For i = 1 To 50
            gp(i) = ""
        Next i
        ' Reloads the grid from the cleared arrays.
        load_grid()
        Exit Sub
    End Sub
    Private Sub CopyToToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Copies only when some cells are selected and beeps on success. If the clipboard cannot
        ' be accessed, the exception is caught and nothing is shown.
        If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' Add the selection to the clipboard.
            Try
                ' Copy the selected cells to the Clipboard.
                Clipboard.SetDataObject(Me.DataGridView1.GetClipboardContent())
                Beep()
            Catch ex As System.Runtime.InteropServices.ExternalException
                'The Clipboard could not be accessed.
            End Try
        End If
    End Sub


    Private Sub CopySelectionToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySelectionToClipboardToolStripMenuItem.Click
        ' Same copy as above, but without the beep; a failed clipboard access is caught silently.
        If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' Add the selection to the clipboard.
            Try
                ' Copy the selected cells to the Clipboard.
                Clipboard.SetDataObject(Me.DataGridView1.GetClipboardContent())
            Catch ex As System.Runtime.InteropServices.ExternalException
                'The Clipboard could not be accessed.
            End Try
        End If
    End Sub

End Class
