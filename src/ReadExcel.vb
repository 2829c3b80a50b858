Option Strict Off
Option Explicit On
Imports ExcelDataReader
Friend Class ReadExcel
	Inherits System.Windows.Forms.Form

	' Import > Excel File: reads the first sheet of a spreadsheet (.xls, .xlsx, or delimited text
	' such as the tab-separated list.xls that Export > Excel writes) into gp/vgp/lenvgp, one row
	' per VGP in the export's column order: name, then vgp(1..10). A row with text in any of the
	' ten value columns (a header) or with all ten empty is skipped. The rows replace the table.
	Private Sub ReadExcel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim dlg As New OpenFileDialog
		dlg.Filter = "Spreadsheets (*.xls;*.xlsx;*.csv;*.txt)|*.xls;*.xlsx;*.csv;*.txt|All files (*.*)|*.*"
		dlg.InitialDirectory = gm_pat
		If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Text1.Text = dlg.FileName
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim rows As List(Of Object())
		Try
			rows = read_sheet(Text1.Text)
		Catch ex As Exception
			MsgBox("Could not read " & Text1.Text & ": " & ex.Message, MsgBoxStyle.Exclamation, "Import Excel File")
			Exit Sub
		End Try
		Dim k, j As Integer
		Dim vals(10) As Double
		Dim ok, filled As Boolean
		k = 1
		For Each row As Object() In rows
			If k > UBound(gp) Then Exit For
			ok = True
			filled = False
			For j = 1 To 10
				If Not cell_value(row, j, vals(j)) Then ok = False
				If Not cell_empty(row, j) Then filled = True
			Next j
			If ok And filled Then
				gp(k) = If(cell_empty(row, 0), "", Trim(CStr(row(0))))
				For j = 1 To 10
					vgp(j, k) = vals(j)
				Next j
				k = k + 1
			End If
		Next
		lenvgp = k - 1
		Tcancel = 0
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub

	' The cells of the first sheet, row by row. A file that is not an Excel workbook is read as
	' delimited text (comma, semicolon, tab ... detected from its first lines).
	Private Function read_sheet(ByVal fileName As String) As List(Of Object())
		Dim rows As New List(Of Object())
		Dim reader As IExcelDataReader
		Using stream As IO.Stream = IO.File.OpenRead(fileName)
			Try
				reader = ExcelReaderFactory.CreateReader(stream)
			Catch ex As ExcelDataReader.Exceptions.HeaderException
				stream.Position = 0
				reader = ExcelReaderFactory.CreateCsvReader(stream)
			End Try
			Using reader
				While reader.Read()
					Dim row(reader.FieldCount - 1) As Object
					For j As Integer = 0 To reader.FieldCount - 1
						row(j) = reader.GetValue(j)
					Next j
					rows.Add(row)
				End While
			End Using
		End Using
		Return rows
	End Function

	Private Function cell_empty(ByVal row As Object(), ByVal j As Integer) As Boolean
		Return j > UBound(row) OrElse row(j) Is Nothing OrElse IsDBNull(row(j)) OrElse Trim(CStr(row(j))) = ""
	End Function

	' A number cell, or a text cell holding a number written with a decimal point; an empty cell
	' gives 0. False for other text.
	Private Function cell_value(ByVal row As Object(), ByVal j As Integer, ByRef value As Double) As Boolean
		value = 0
		If cell_empty(row, j) Then Return True
		If TypeOf row(j) Is String Then
			Return Double.TryParse(Trim(row(j)), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value)
		End If
		value = Convert.ToDouble(row(j), Globalization.CultureInfo.InvariantCulture)
		Return True
	End Function
End Class
