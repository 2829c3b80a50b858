''' <summary>
''' A form that fills a table adapter's data set on load, then lets the user narrow and sort the
''' rows through BindingSource1 with criteria typed into six text boxes. filter() turns those boxes
''' into a filter string and a sort, and the grid shows the result. The copy menu item reads the
''' same BindingSource1, so it copies only the rows that survived the last filter, in Age then
''' Craton order. It writes them into vgp, gp and lenvgp, sets Tcancel and closes the form.
''' </summary>
Public Class PrecambrianDBASE
    Dim DV As DataView
   

    Private Sub PrecambrianDBASE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
        Me._2014_08_05_20_20TableAdapter1.Fill(Me.PrecambrianDB_Aug2014DataSet1.__2014_08_05_20_20)
        
        ' The grid fills 98.5% of the form width minus its left offset, e.g. form width 1000 and
        ' Left 12 give 973.
        DataGridView1.Width = Width * 0.985 - DataGridView1.Left
        DataGridView1.Height = Height * 0.95 - DataGridView1.Top
        GroupBox1.Width = DataGridView1.Width
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        filter() ' filters data entrances according to criteria
    End Sub
    Sub filter()


        Dim Authname As String
        Dim Cratonname As String
        Dim CountryName As String
        Dim AVN As Integer
        Dim LMA As Double
        Dim HMA As Double

        ' Trimmed text is wrapped in % wildcards for LIKE, and single quotes are doubled so a name
        ' such as O'Neil keeps the quoted literal intact; an empty box gives '%%', which matches
        ' any non-null value.
        Authname = "'%" & Replace(Trim(TextBox2.Text), "'", "''") & "%'"

        Cratonname = "'%" & Replace(Trim(TextBox3.Text), "'", "''") & "%'"
        CountryName = "'%" & Replace(Trim(TextBox4.Text), "'", "''") & "%'"
        ' Val returns 0 for empty or non-numeric text, so a blank minimum AV box admits AV >= 0.
        AVN = Val(TextBox1.Text)
        LMA = Val(TextBox5.Text)
        HMA = Val(TextBox6.Text) 'high isoage: only those at least up to isoage

        ' Kept rows need LMA at or above box 5 and HMA at or below box 6. Invariant culture keeps
        ' a '.' decimal separator, which the filter syntax expects, e.g. 2.5 stays "2.5" rather
        ' than "2,5".
        BindingSource1.Filter = "AV >=" & AVN & " AND Authors LIKE" & Authname & " AND Craton LIKE" & Cratonname & " AND C LIKE" & CountryName & " AND LMA>=" & LMA.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND HMA<=" & HMA.ToString(System.Globalization.CultureInfo.InvariantCulture)
        BindingSource1.Sort = "Age ASC, Craton ASC"

        DataGridView1.DataSource = BindingSource1  ' bindingsource2 with without filtering gives direct data including also empty recalculation and field47


    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox2.Text = "" ' writes filteringcriteria
        TextBox3.Text = ""
        TextBox4.Text = ""
        ' The reset values are AV of at least 1 and ages 0 to 4000; the grid is then refiltered.
        TextBox1.Text = "1"
        TextBox5.Text = "0"
        TextBox6.Text = "4000"
        filter()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CopyToVGPFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToVGPFormatToolStripMenuItem.Click
        Dim A95Value As Object
        ' To allow for DBNull Values cast value as Object to get the value:
        Dim i As Integer
        Dim rowcount As String


        Dim highrow As Integer

        highrow = BindingSource1.Count - 1

        ' When highrow exceeds 5000 it becomes 4999, so indexes 0 to 4999 (5000 rows) are copied.
        If highrow > 5000 Then
            highrow = 4999
            rowcount = "Only first 5000 poles copied to VGP array"
            MsgBox(rowcount, MsgBoxStyle.Critical, "Warning")

           
        End If

        ' Row i of the binding source goes to column i+1, so vgp and gp are filled from index 1.
        For i = 0 To highrow
            vgp(1, i + 1) = BindingSource1.Item(i)("D")
            vgp(2, i + 1) = BindingSource1.Item(i)("I")
            A95Value = BindingSource1.Item(i)("A95")
            ' A null A95 is stored as 0.
            If Not System.DBNull.Value.Equals(A95Value) Then
                vgp(3, i + 1) = A95Value
            Else
                vgp(3, i + 1) = 0
            End If
            vgp(4, i + 1) = BindingSource1.Item(i)("Slat")
            vgp(5, i + 1) = BindingSource1.Item(i)("Slon")
            vgp(6, i + 1) = BindingSource1.Item(i)("Plat")
            vgp(7, i + 1) = BindingSource1.Item(i)("PLon")
            vgp(8, i + 1) = 0
            vgp(9, i + 1) = 0
            vgp(10, i + 1) = BindingSource1.Item(i)("Age")
           
            ' The label keeps only the first 25 characters of Authors.
            gp(i + 1) = BindingSource1.Item(i)("AV") & "  " & BindingSource1.Item(i)("Rock unit") & " [Craton: " & BindingSource1.Item(i)("Craton") & "]" & " [LOW/HIGH MAG AGE: " & BindingSource1.Item(i)("LMA") & "/" & BindingSource1.Item(i)("HMA") & " [IsoAge: " & BindingSource1.Item(i)("Isoage") & "]" & " [Authors: " & Mid(BindingSource1.Item(i)("Authors"), 1, 25) & "]"

        Next i
        ' lenvgp is the number of rows copied.
        lenvgp = highrow + 1
        Tcancel = 0 ' So that closing form will not activate the dialog box
        Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
