''' <summary>
''' A form that lets the user search a table of paleomagnetic pole records, narrow it with several
''' criteria, and copy the matching rows into the vgp and gp arrays. The load handler fills the
''' pmout table and the choice lists. Each combo box handler writes its choice into a text box, or
''' into strSQL, which filter then reads. Button2 runs filter, which sets BindingSource1.Filter and
''' Sort. The copy menu walks the filtered, sorted rows and sets lenvgp and Tcancel before closing,
''' while Exit only sets Tcancel to -1 and closes.
''' </summary>
Public Class GlobalPMDbase

    Dim DV As DataView

    Private Sub GlobalPMDbase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The whole table is loaded once here, and every later filter works on these rows in
        ' memory rather than querying again.
        Me.PmoutTableAdapter.Fill(Me.Gobal2003_OneTableDataSet.pmout)
        ' The grid stretches to 98.5% of the form width less its left offset, so a form 1000 wide
        ' with the grid at Left 12 gives a grid 973 wide.
        DataGridView1.Width = Me.Width * 0.985 - DataGridView1.Left
        DataGridView1.Height = Me.Height * 0.95 - DataGridView1.Top
        GroupBox1.Width = DataGridView1.Width
        ComboBox1.Items.Clear()
        ' Item order matters because the selected index, not the text, becomes the Demagcode
        ' minimum. Picking the fourth entry gives index 3, so filter keeps rows with Demagcode >=
        ' 3.
        ComboBox1.Items.Add("All Data (0)")
        ComboBox1.Items.Add("Pilot demagnetization or more (1)")
        ComboBox1.Items.Add("All samples blanket treatment or more (2)")
        ComboBox1.Items.Add("Stereoplots and vector plots and more (3)")
        ComboBox1.Items.Add("Principal component analysis or more (4)")
        ComboBox1.Items.Add("Multiple demagnetization methods (5)")
        ComboBox1.Text = "Select from..."
        ' Indexes 0, 1 and 2 here are turned into the strSQL clauses in
        ' ComboBox4_SelectedIndexChanged, so adding or reordering items changes which clause is
        ' used.
        ComboBox4.Items.Clear()
        ComboBox4.Items.Add("All")
        ComboBox4.Items.Add("Primary")
        ComboBox4.Items.Add("Secondary")
        ComboBox4.Text = "Select from..."
        ' The chosen continent is copied into TextBox3 and matched against CONTINENT as a
        ' substring; "All" is turned into an empty box.
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add("All")
        ComboBox2.Items.Add("Africa")
        ComboBox2.Items.Add("Antarctica")
        ComboBox2.Items.Add("Asia")
        ComboBox2.Items.Add("Atlantic Ocean")
        ComboBox2.Items.Add("Australia")
        ComboBox2.Items.Add("Europe")
        ComboBox2.Items.Add("Greenland")
        ComboBox2.Items.Add("Indian Ocean")
        ComboBox2.Items.Add("Middle East")
        ComboBox2.Items.Add("North America")
        ComboBox2.Items.Add("Pacific Ocean")
        ComboBox2.Items.Add("South America")
        ComboBox2.Text = "Select from..."
        ' The chosen country goes into TextBox4 and is matched against PLACE with LIKE '%...%'.
        ' Any place containing the text passes, so "Niger" also matches "Nigeria".
        ComboBox3.Items.Clear()
        ComboBox3.Items.Add("All")
        ComboBox3.Items.Add("Afghanistan")
        ComboBox3.Items.Add("Algeria")
        ComboBox3.Items.Add("American Somoa")
        ComboBox3.Items.Add("Angola")
        ComboBox3.Items.Add("Antarctica")
        ComboBox3.Items.Add("Antigua")
        ComboBox3.Items.Add("Argentina")
        ComboBox3.Items.Add("Armenia")
        ComboBox3.Items.Add("Australia")
        ComboBox3.Items.Add("Austria")
        ComboBox3.Items.Add("Azerbaijan")
        ComboBox3.Items.Add("Belgium")
        ComboBox3.Items.Add("Bolivia")
        ComboBox3.Items.Add("Bosnia -Herzegovina")
        ComboBox3.Items.Add("Botswana")
        ComboBox3.Items.Add("Brazil")
        ComboBox3.Items.Add("Bulgaria")
        ComboBox3.Items.Add("Burundi")
        ComboBox3.Items.Add("Cambodia")
        ComboBox3.Items.Add("Cameroon")
        ComboBox3.Items.Add("Canada")
        ComboBox3.Items.Add("Cape Verde")
        ComboBox3.Items.Add("Chile")
        ComboBox3.Items.Add("China")
        ComboBox3.Items.Add("Colombia")
        ComboBox3.Items.Add("Comores")
        ComboBox3.Items.Add("Costa Rica")
        ComboBox3.Items.Add("Costa Rica")
        ComboBox3.Items.Add("Croatia")
        ComboBox3.Items.Add("Cuba")
        ComboBox3.Items.Add("Cyprus")
        ComboBox3.Items.Add("Czech Republic")
        ComboBox3.Items.Add("Denmark")
        ComboBox3.Items.Add("Djibouti")
        ComboBox3.Items.Add("Dominican Republic")
        ComboBox3.Items.Add("Ecuador")
        ComboBox3.Items.Add("Egypt")
        ComboBox3.Items.Add("Equatorial Guinea")
        ComboBox3.Items.Add("Ethiopia")
        ComboBox3.Items.Add("Fiji")
        ComboBox3.Items.Add("Finland")
        ComboBox3.Items.Add("France")
        ComboBox3.Items.Add("Gabon")
        ComboBox3.Items.Add("Georgia")
        ComboBox3.Items.Add("Germany")
        ComboBox3.Items.Add("Ghana")
        ComboBox3.Items.Add("Greece")
        ComboBox3.Items.Add("Grenada")
        ComboBox3.Items.Add("Guatemala")
        ComboBox3.Items.Add("Guyana")
        ComboBox3.Items.Add("Haiti")
        ComboBox3.Items.Add("Honduras")
        ComboBox3.Items.Add("Hungary")
        ComboBox3.Items.Add("Iceland")
        ComboBox3.Items.Add("India")
        ComboBox3.Items.Add("Indonesia")
        ComboBox3.Items.Add("Iran")
        ComboBox3.Items.Add("Ireland")
        ComboBox3.Items.Add("Israel")
        ComboBox3.Items.Add("Italy")
        ComboBox3.Items.Add("Ivory Coast")
        ComboBox3.Items.Add("Jamaica")
        ComboBox3.Items.Add("Japan")
        ComboBox3.Items.Add("Jordan")
        ComboBox3.Items.Add("Kazakhstan")
        ComboBox3.Items.Add("Kenya")
        ComboBox3.Items.Add("Kyrgystan")
        ComboBox3.Items.Add("Latvia")
        ComboBox3.Items.Add("Lebanon")
        ComboBox3.Items.Add("Lesotho")
        ComboBox3.Items.Add("Liberia")
        ComboBox3.Items.Add("Libya")
        ComboBox3.Items.Add("Madagascar")
        ComboBox3.Items.Add("Malawi")
        ComboBox3.Items.Add("Malaysia")
        ComboBox3.Items.Add("Mali")
        ComboBox3.Items.Add("Mauritania")
        ComboBox3.Items.Add("Mauritius")
        ComboBox3.Items.Add("Mexico")
        ComboBox3.Items.Add("Moldova")
        ComboBox3.Items.Add("Mongolia")
        ComboBox3.Items.Add("Morocco")
        ComboBox3.Items.Add("Mozambique")
        ComboBox3.Items.Add("Namibia")
        ComboBox3.Items.Add("Nepal")
        ComboBox3.Items.Add("Netherlands")
        ComboBox3.Items.Add("New Zealand")
        ComboBox3.Items.Add("Nicaragua")
        ComboBox3.Items.Add("Niger")
        ComboBox3.Items.Add("Nigeria")
        ComboBox3.Items.Add("North Korea")
        ComboBox3.Items.Add("Norway")
        ComboBox3.Items.Add("Oman")
        ComboBox3.Items.Add("Pakistan")
        ComboBox3.Items.Add("Panama")
        ComboBox3.Items.Add("Papua New Guinea")
        ComboBox3.Items.Add("Peru")
        ComboBox3.Items.Add("Philippines")
        ComboBox3.Items.Add("Poland")
        ComboBox3.Items.Add("Portugal")
        ComboBox3.Items.Add("Portugal")
        ComboBox3.Items.Add("Romania")
        ComboBox3.Items.Add("Russia")
        ComboBox3.Items.Add("Russia")
        ComboBox3.Items.Add("Sao Tome & Principe")
        ComboBox3.Items.Add("Saudi Arabia")
        ComboBox3.Items.Add("Seychelles")
        ComboBox3.Items.Add("Sierra Leone")
        ComboBox3.Items.Add("Singapore")
        ComboBox3.Items.Add("Slovakia")
        ComboBox3.Items.Add("Solomon Islands")
        ComboBox3.Items.Add("South Africa")
        ComboBox3.Items.Add("South Korea")
        ComboBox3.Items.Add("Spain")
        ComboBox3.Items.Add("Spain")
        ComboBox3.Items.Add("Sudan")
        ComboBox3.Items.Add("Suriname")
        ComboBox3.Items.Add("Swaziland")
        ComboBox3.Items.Add("Sweden")
        ComboBox3.Items.Add("Switzerland")
        ComboBox3.Items.Add("Syria")
        ComboBox3.Items.Add("Taiwan")
        ComboBox3.Items.Add("Tajikistan")
        ComboBox3.Items.Add("Tanzania")
        ComboBox3.Items.Add("Thailand")
        ComboBox3.Items.Add("Tonga")
        ComboBox3.Items.Add("Trinidad and Tobago")
        ComboBox3.Items.Add("Tunisia")
        ComboBox3.Items.Add("Turkey")
        ComboBox3.Items.Add("Turkmenistan")
        ComboBox3.Items.Add("U.K.")
        ComboBox3.Items.Add("U.S.A.")
        ComboBox3.Items.Add("Uganda")
        ComboBox3.Items.Add("Ukraine")
        ComboBox3.Items.Add("Uruguay")
        ComboBox3.Items.Add("Uzbekistan")
        ComboBox3.Items.Add("Vanuatu")
        ComboBox3.Items.Add("Venezuela")
        ComboBox3.Items.Add("Vietnam")
        ComboBox3.Items.Add("Western Somoa")
        ComboBox3.Items.Add("Yemen")
        ComboBox3.Items.Add("Zambia")
        ComboBox3.Items.Add("Zimbabwe")
        ComboBox3.Text = "Select from..."
    End Sub
    ''' <summary>
    ''' Holds an extra clause that starts with " AND" and is appended as-is to the end of the filter
    ''' expression. It stays empty until ComboBox4 sets it.
    ''' </summary>
    Dim strSQL As String
    ''' <summary>
    ''' Builds a row filter expression from the text boxes and strSQL, then applies it with an
    ''' ascending LOMAGAGE sort.
    ''' </summary>
    Public Sub filter()

        Dim keystring As String
        Dim Author As String
        Dim Place As String

        ' Each text is trimmed, its single quotes are doubled and it is wrapped in '%...%'.
        ' O'Brien becomes '%O''Brien%' and stays one literal, while an empty box gives '%%'.
        Author = "'%" + Replace(Trim(TextBox2.Text), "'", "''") + "%'"
        keystring = "'%" + Replace(Trim(TextBox3.Text), "'", "''") + "%'"
        Place = "'%" + Replace(Trim(TextBox4.Text), "'", "''") + "%'"
        Dim Demagcode As Integer
        Dim LOMAGAGE As Double
        Dim HiMAGAGE As Double
        ' Val reads only a leading number, so empty or non-numeric text gives 0. With 0 the lower
        ' bounds keep every non-negative Demagcode and LOMAGAGE, but the HIMAGAGE <= bound then
        ' passes only rows at or below 0.
        Demagcode = Val(TextBox1.Text)
        LOMAGAGE = Val(TextBox5.Text)
        HiMAGAGE = Val(TextBox6.Text)

        ' The ages are written with the invariant culture so the expression always has '.' as its
        ' decimal point. With 12.5 this gives "LOMAGAGE >=12.5" even where the locale would print
        ' "12,5". The Year bound comes from TextBox8, and strSQL is appended last.
        BindingSource1.Filter = "Demagcode >=" & Demagcode & " AND LOMAGAGE >=" & LOMAGAGE.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND HIMAGAGE <=" & HiMAGAGE.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND CONTINENT LIKE" & keystring & _
        " AND PLACE LIKE" & Place & " AND Authors LIKE" & Author & " AND Year >=" & Val(TextBox8.Text) & strSQL
        ' Sorting by LOMAGAGE also sets the order in which the copy menu writes rows into vgp.
        BindingSource1.Sort = "LOMAGAGE ASC"
        DataGridView1.DataSource = BindingSource1
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        filter()
    End Sub

    ''' <summary>
    ''' Copies the rows currently passing the filter, in their sorted order, into vgp and gp.
    ''' </summary>
    Private Sub CopyToGPFormatToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToGPFormatToolStripMenuItem1.Click
        Dim reccount As Integer

        ' reccount is the last index to copy, capped at 4999, so at most 5000 rows are copied.
        ' With no rows it is -1, the loop is skipped and lenvgp becomes 0.
        reccount = BindingSource1.Count - 1
        If reccount > 4999 Then
            reccount = 4999
            Dim ty As String
            ty = "Only first 5000 poles copied to VGP array"
            MsgBox(ty, MsgBoxStyle.Critical, "Warning")
        End If

        Dim lomagage As Double
        Dim himagage As Double
        Dim ED95 As Object
        Dim i As Integer
        ' The arrays are filled from position 1, so grid row i goes to column i + 1.
        For i = 0 To reccount
            vgp(1, i + 1) = BindingSource1.Item(i)("DEC")
            vgp(2, i + 1) = BindingSource1.Item(i)("INC")
            ED95 = BindingSource1.Item(i)("ED95")
            ' A null ED95 is stored as 0 rather than copied as DBNull.
            If Not DBNull.Value.Equals(ED95) Then
                vgp(3, i + 1) = ED95
            Else
                vgp(3, i + 1) = 0
            End If
            vgp(4, i + 1) = BindingSource1.Item(i)("SLAT")
            vgp(5, i + 1) = BindingSource1.Item(i)("SLONG")
            vgp(6, i + 1) = BindingSource1.Item(i)("PLAT")
            vgp(7, i + 1) = BindingSource1.Item(i)("PLONG")
            ' Slots 8 and 9 are always set to zero for every copied pole.
            vgp(8, i + 1) = 0.0
            vgp(9, i + 1) = 0.0
            lomagage = BindingSource1.Item(i)("LOMAGAGE")
            himagage = BindingSource1.Item(i)("HIMAGAGE")
            ' Slot 10 holds the midpoint of the magnetic age range, so 10 and 30 give 20.
            vgp(10, i + 1) = (lomagage + himagage) / 2.0
            ' The label joins Demagcode, continent, place, rock type and both ages, and Mid keeps
            ' only the first 25 characters of Authors.
            gp(i + 1) = BindingSource1.Item(i)("Demagcode") & "  " & BindingSource1.Item(i)("Continent") & " [Place: " & BindingSource1.Item(i)("Place") & "]" & " [Rocktype: " & BindingSource1.Item(i)("Rocktype") & "]" & " [LOW/HIGH MAG AGE: " & lomagage & "/" & himagage & "]" & " [Authors: " & Microsoft.VisualBasic.Mid(BindingSource1.Item(i)("Authors"), 1, 25) & "]"
        Next i

        ' lenvgp is set to the number of rows copied, one more than the last index.
        lenvgp = reccount + 1
        ' Tcancel is 0 after a copy and -1 after Exit, so the two ways of closing the form can be
        ' told apart once it is gone.
        Tcancel = 0
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Tcancel = -1
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
    End Sub

    ''' <summary>
    ''' The index itself becomes the minimum Demagcode in TextBox1, and filter reads it from there.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Integer
        i = ComboBox1.SelectedIndex
        TextBox1.Text = i.ToString
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Choosing "All" clears the box, so filter builds LIKE '%%' for CONTINENT, which matches
        ' any non-null value.
        TextBox3.Text = ComboBox2.SelectedItem.ToString
        If TextBox3.Text = "All" Then
            TextBox3.Text = ""
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        TextBox4.Text = ComboBox3.SelectedItem.ToString
        If TextBox4.Text = "All" Then
            TextBox4.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Index 0 clears the clause. Index 1 keeps rows whose LOWAGE and HIGHAGE equal the magnetic
    ''' ages, and index 2 keeps rows whose LOWAGE differs from LOMAGAGE. Any other index leaves
    ''' strSQL as it was, and the change only takes effect on the next filter call.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Dim i As Integer

        i = ComboBox4.SelectedIndex
        TextBox7.Text = i.ToString
        If i = 0 Then
            strSQL = ""
        End If
        If i = 1 Then
            strSQL = " AND LOWAGE = LOMAGAGE AND HIGHAGE = HIMAGAGE "
        End If
        If i = 2 Then
            strSQL = " AND LOWAGE <> LOMAGAGE "
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
