Option Strict Off
Option Explicit On
Friend Class frmAniToGplates
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Writes the animation rows 1..lenani as a GPlates rotation file, one line per row:
	''' movingPlate age lat lon angle fixedPlate !continent (the age is the row's comment column).
	''' Numbers are written with a '.' decimal point, as MRotFile reads them. A file that cannot
	''' be written is reported and the form stays open.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim nf, i As Integer
		Dim tline As String
		
		nf = FreeFile()
		Try
			FileOpen(nf, Text3.Text, OpenMode.Output)
			For i = 1 To lenani
				tline = num(Val(Text1.Text), "000") & "  " & num(Val(anicom(i)), "0.0###") & "  " & num(Val(ANILAT(i)), "0.00##") & "  " & num(Val(ANILONG(i)), "0.00##") & "  " & num(Val(ANIANG(i)), "0.00##") & "  " & num(Val(Text2.Text), "000")
				If Trim(anicon(i)) <> "" Then tline = tline & "  !" & Trim(anicon(i))
				PrintLine(nf, tline)
			Next i
			FileClose(nf)
		Catch
			FileClose(nf)
			MsgBox("Error occurred trying to write the file, please retry.", MsgBoxStyle.Critical, "Warning")
			Exit Sub
		End Try
		Me.Close()
		
	End Sub
	
	Private Sub frmAniToGplates_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text3.Text = gm_pat & "\output\gplates.rot"
		
	End Sub
End Class
