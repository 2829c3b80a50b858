Option Strict Off
Option Explicit On
Friend Class ReadExcel
	Inherits System.Windows.Forms.Form

	' Import > Excel File: reads the first sheet of a spreadsheet (.xls, .xlsx, or delimited text
	' such as the tab-separated list.xls that Export > Excel writes) into gp/vgp/lenvgp, one row
	' per VGP in the export's column order: name, then vgp(1..10). A row with text in any of the
	' ten value columns (a header) or with all ten empty is skipped. The rows replace the table.
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim dlg As New OpenFileDialog
		dlg.Filter = "Spreadsheets (*.xls;*.xlsx;*.csv;*.txt)|*.xls;*.xlsx;*.csv;*.txt|All files (*.*)|*.*"
		dlg.InitialDirectory = gm_pat
		If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Text1.Text = dlg.FileName
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim stream As IO.Stream
		Dim reader As ExcelDataReader.IExcelDataReader
		Dim rname(UBound(gp)) As String
		Dim rval(10, UBound(gp)) As Double
		Dim k, j As Integer
		Dim ok, filled As Boolean
		Dim cell As Object
		Dim s As String

		k = 1
		Try
			stream = New IO.MemoryStream(IO.File.ReadAllBytes(Text1.Text))
			Try
				reader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
			Catch ex As ExcelDataReader.Exceptions.HeaderException
				' Not an Excel workbook: read as delimited text (comma, semicolon, tab ... detected
				' from its first lines).
				stream.Position = 0
				reader = ExcelDataReader.ExcelReaderFactory.CreateCsvReader(stream)
			End Try
			' The cells of the first sheet, row by row, into row k. A number cell, or a text cell
			' holding a number, gives its value; an empty cell gives 0; other text skips the row.
			Do While reader.Read() And k <= UBound(gp)
				ok = True
				filled = False
				For j = 0 To 10
					cell = Nothing
					If j < reader.FieldCount Then cell = reader.GetValue(j)
					s = Trim(CStr(cell))
					rval(j, k) = 0
					If j = 0 Then
						rname(k) = s
					ElseIf s <> "" Then
						filled = True
						If Not TypeOf cell Is String Then
							rval(j, k) = CDbl(cell)
						ElseIf IsNumeric(s) Then
							rval(j, k) = Val(s)
						Else
							ok = False
						End If
					End If
				Next j
				If ok And filled Then k = k + 1
			Loop
			reader.Close()
		Catch
			MsgBox("Could not read " & Text1.Text, MsgBoxStyle.Exclamation, "Import Excel File")
			Exit Sub
		End Try
		lenvgp = k - 1
		For k = 1 To lenvgp
			gp(k) = rname(k)
			For j = 1 To 10
				vgp(j, k) = rval(j, k)
			Next j
		Next k
		Tcancel = 0
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Tcancel = -1
		Me.Close()
	End Sub
End Class
