Option Strict Off
Option Explicit On
Friend Class frmCompare
    Inherits System.Windows.Forms.Form

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        OpenFileDialog1.Filter = "VGP Files (*.vgp)|*.vgp"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = "*.vgp"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Text1.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Reads the .vgp file named in Text1 and lists, for each of the table's poles, the other
    ''' path's pole nearest in age (the first of equals) and the arc between the two; Text2 gets
    ''' the mean arc. The table is left as it was.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim keepvgp(,) As Double = vgp
        Dim keepgp() As String = gp
        Dim keeplen As Integer = lenvgp
        Dim vgp2(,) As Double
        Dim len2, i, j, k As Integer
        Dim dist, sum As Double

        List1.Items.Clear()
        Text2.Text = ""
        If lenvgp = 0 Then
            MsgBox("Open VGP file first", MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        ' open_vgp reads into the table's globals, so it is handed fresh ones and the table's are
        ' put back.
        vgp = New Double(10, 5000) {}
        gp = New String(5000) {}
        lenvgp = 0
        Call open_vgp(Text1.Text, "")
        vgp2 = vgp : len2 = lenvgp
        vgp = keepvgp : gp = keepgp : lenvgp = keeplen
        If len2 = 0 Then
            MsgBox("No poles read from " & Text1.Text, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        For i = 1 To lenvgp
            j = 1
            For k = 2 To len2
                If Math.Abs(vgp2(10, k) - vgp(10, i)) < Math.Abs(vgp2(10, j) - vgp(10, i)) Then j = k
            Next k
            ARC(vgp(7, i), vgp(6, i), vgp2(7, j), vgp2(6, j), dist)
            sum = sum + dist
            List1.Items.Add(VB6.Format(vgp(10, i), "0.0") & vbTab & VB6.Format(vgp(6, i), "0.0") & vbTab & VB6.Format(vgp(7, i), "0.0") & vbTab & _
                VB6.Format(vgp2(10, j), "0.0") & vbTab & VB6.Format(vgp2(6, j), "0.0") & vbTab & VB6.Format(vgp2(7, j), "0.0") & vbTab & VB6.Format(dist, "0.00"))
        Next i
        Text2.Text = VB6.Format(sum / lenvgp, "0.00")
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Me.Close()
    End Sub
End Class
