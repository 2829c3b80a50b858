' Builds pole files for a set of plates: a preset button or the form's load fills List1 with input
' file names, sets the folder in Source and the two split indices, and Command1 then processes
' every listed file. For each file it reads the records into the shared arrays gp and vgp,
' optionally corrects them through g2g3 and vgp_calc, and passes them through calculate_point. It
' then writes the records to a file of their own, appends them to the combined Laurussia, Gondwana
' and World files, and adds rows to a tab-separated table. Command1 refuses to run until
' mnuGlob_Click or some earlier step has set DefaultRotFile. When it finishes it passes the World
' file to open_vgp and closes the form.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmGlobalAPW
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' List index that ends the Laurussia group: items with index below it are appended to the
    ''' Laurussia file.
    ''' </summary>
    Dim Laurussia As Integer
    ''' <summary>
    ''' List index that ends the Gondwana group: items from Laurussia up to one below this go to the
    ''' Gondwana file, and items at or above it get only their own per-item file.
    ''' </summary>
    Dim Gondwana As Integer
    Dim Terrane As Integer

    ''' <summary>
    ''' Folder prefix, ending in a backslash, that is joined to each list item's file name to build
    ''' the input path.
    ''' </summary>
    Dim Source As String

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Index 0 is never filled because records are counted from 1. g1 and g2 keep vgp(6) and
        ' vgp(7) as read. g22 and g12 keep the same two values after g2g3 (g22 from vgp(6), g12
        ' from vgp(7)). g4 to g6 keep Plat, Plon and Omeg.
        Dim g1(1000) As Double
        Dim g2(1000) As Double
        Dim g12(1000) As Double
        Dim g22(1000) As Double
        Dim g4(1000) As Double
        Dim g5(1000) As Double
        Dim g6(1000) As Double

        Dim i As Integer

        Dim plotFN As String
        Dim line_name As String
        Dim filen As Integer

        Dim xlat As Double
        Dim tolon As Double
        Dim bearing1 As Double
        Dim pole_age As Integer
        Dim n1 As Integer
        Dim n2 As Integer

        Dim g20 As Double
        Dim g30 As Double
        Dim f As Double

        Dim res_string As String
        Dim inputValue As Object

        Dim tda() As Integer

        ' Only checks that some rotation file path has been set, not that it loaded.
        If DefaultRotFile = "" Then
            Dim filename As String
            filename = "Open Rotation File First"
            MsgBox(filename, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        Selected_Plate = Val(Trim(Text5.Text))
        ' With Text5 holding "101", plotFN is "_vs_101.vgp", so the combined files become
        ' Laurussia_vs_101.vgp, Gondwana_vs_101.vgp and World_vs_101.vgp.
        plotFN = "_vs_" + Trim(Text5.Text) + ".vgp"
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Opening each combined file for Output and closing it at once leaves it empty. This must
        ' happen before the loop, because the loop only appends to these files.
        filen = FreeFile()
        FileOpen(filen, gm_pat + "\system\APW\Laurussia" + plotFN, OpenMode.Output)
        tda = New Integer() {filen}
        FileClose(tda)

        FileOpen(filen, gm_pat + "\system\APW\Gondwana" + plotFN, OpenMode.Output)
        tda = New Integer() {filen}
        FileClose(tda)

        FileOpen(filen, gm_pat + "\system\APW\World" + plotFN, OpenMode.Output)
        tda = New Integer() {filen}
        FileClose(tda)

        ' Uses the fixed file number 101, so the table stays open through the whole loop while
        ' other files take numbers from FreeFile. With Text5 "101" the table is World101.xls.
        FileOpen(101, gm_pat + "\system\APW\World" + Trim(Text5.Text) + ".xls", OpenMode.Output)
        Try

        Dim txt As String

        txt = ""
        ' The header has thirteen columns. Each data row below writes twelve cells, ending with
        ' the list item's numeric prefix and vgp(10).
        txt = "Q" & Chr(9) & "a95" & Chr(9) & "Formation" & Chr(9) & "Lat" & Chr(9) & "Lon" & Chr(9)

        txt = txt & "CLat" & Chr(9) & "CLon" & Chr(9) & "RLat" & Chr(9)
        txt = txt & "RLon" & Chr(9) & "EULER" & Chr(9)

        txt = txt & "PLATE" & Chr(9) & "Age" & Chr(9) & "Ref" & Chr(9)

        PrintLine(101, txt)

        For n1 = 0 To (List1.Items.Count - 1)
            ' Skips the three-character numeric prefix: "714NWAfrica2010.vgp" gives the file name
            ' "NWAfrica2010.vgp".
            line_name = Trim(Mid((VB6.GetItemString(List1, n1)), 4, 50))

            Dim InputFile As String

            InputFile = Source + line_name

            filen = FreeFile()

            FileOpen(filen, InputFile, OpenMode.Input)
            i = 1
            ' Each record is one name line followed by ten values read with Input. A name line of
            ' exactly "0" is stored as empty.
            Do While Not EOF(filen)

                gp(i) = LineInput(filen)
                gp(i) = Trim(gp(i))

                If gp(i) = "0" Then
                    gp(i) = ""
                End If
                Dim y As Integer
                For y = 1 To 10
                    Input(filen, inputValue)
                    vgp(y, i) = inputValue
                Next y

                g1(i) = vgp(6, i)
                g2(i) = vgp(7, i)

                ' Re-read for every record because g2g3 takes these ByRef and may overwrite FLAT.
                ' That would otherwise change f for later records and for the Check3 test.
                g20 = Val(Text2.Text)
                g30 = Val(Text3.Text)
                f = Val(Text4.Text)


                ' Or evaluates both boxes. When neither is ticked, g22 and g12 stay at zero, and
                ' the table tests below depend on that.
                If (Check2.Checked Or Check4.Checked) Then

                    g2g3(i, g20, g30, f)

                    g22(i) = vgp(6, i)
                    g12(i) = vgp(7, i)
                End If


                ' The first three characters of the item, so "714NWAfrica2010.vgp" gives 714. The
                ' same number names the per-item file and fills the PLATE cell.
                pole_age = Val(Strings.Left(VB6.GetItemString(List1, n1), 3))

                xlat = vgp(6, i)

                tolon = vgp(7, i)

                bearing1 = vgp(10, i)

                calculate_point(bearing1, pole_age, vgp(6, i), vgp(7, i))


                ' Plat, Plon and Omeg are read right after the first calculate_point call, before
                ' the second call with vgp(4) and vgp(5) runs.
                g4(i) = Plat
                g5(i) = Plon
                g6(i) = Omeg

                calculate_point(bearing1, pole_age, vgp(4, i), vgp(5, i))


                ' Dropping a record here comes after all calculations. Decrementing i cancels the
                ' increment below, so the next record overwrites this slot. For example, |vgp(8)|
                ' = 0.6 is dropped, while 1.0 is kept.
                If Check3.Checked = True Then

                    f = Math.Abs(vgp(8, i))

                    If f < 1 Then
                        i = (i - 1)
                    End If
                End If
                i = (i + 1)
            Loop

            FileClose(filen)
            ' Number of kept records, since i always points one past the last filled slot.
            lenvgp = (i - 1)

            filen = FreeFile()

            ' Str adds a leading space to non-negative numbers, hence the Trim. pole_age 714 with
            ' plotFN "_vs_101.vgp" gives "714_vs_101.vgp".
            FileOpen(filen, gm_pat + "\system\APW\" + Trim(Str(pole_age)) + plotFN, OpenMode.Output)
            For n2 = 1 To lenvgp
                PrintLine(filen, gp(n2))
                For i = 1 To 10
                    ' Writes back the same layout the reading loop expects: the name line, then
                    ' ten values each rounded to two decimals.
                    WriteLine(filen, VB6.Format(vgp(i, n2), "0.00"))
                Next i
            Next n2
            tda = New Integer() {filen}
            FileClose(tda)


            ' With Laurussia 3 and Gondwana 17, items 0 to 2 go to Laurussia, items 3 to 16 go to
            ' Gondwana, and from 17 on no combined file is opened.
            If n1 < Laurussia Then
                FileOpen(filen, gm_pat + "\system\APW\Laurussia" + plotFN, OpenMode.Append)
            ElseIf n1 < Gondwana Then
                FileOpen(filen, gm_pat + "\system\APW\Gondwana" + plotFN, OpenMode.Append)
            End If

            ' The write is guarded by the same bound as the opens above, so it only runs when one
            ' of them opened filen.
            If n1 < Gondwana Then

                For n2 = 1 To lenvgp

                    PrintLine(filen, gp(n2))

                    For i = 1 To 10
                        WriteLine(filen, VB6.Format(vgp(i, n2), "0.00"))
                    Next i

                Next n2
                tda = New Integer() {filen}
                FileClose(tda)
            End If

            If n1 < Gondwana Then
                FileOpen(filen, gm_pat + "\system\APW\World" + plotFN, OpenMode.Append)


                For n2 = 1 To lenvgp

                    PrintLine(filen, gp(n2))

                    For i = 1 To 10
                        WriteLine(filen, VB6.Format(vgp(i, n2), "0.00"))
                    Next i

                Next n2
                tda = New Integer() {filen}
                FileClose(tda)

                For n2 = 1 To lenvgp
                    res_string = ""

                    ' Q is the first character of the name line.
                    res_string = Strings.Left(gp(n2), 1) & Chr(9)

                    ' The a95 cell comes from vgp(3).
                    res_string = res_string + VB6.Format(vgp(3, n2), "0.0") & Chr(9)

                    ' A name line shorter than three characters gives an empty Formation.
                    ' A name line "4 ABC" gives Q = "4" and Formation = "ABC".
                    res_string = res_string + Mid(gp(n2), 3) & Chr(9)
                    res_string = res_string + VB6.Format(g1(n2), "0.0") & Chr(9)

                    res_string = res_string + VB6.Format(g2(n2), "0.0") & Chr(9)

                    ' CLat and CLon are filled only when a correction ran and changed both values.
                    ' If only Check4 is ticked and |vgp(8)| is at least 1, g2g3 returns early,
                    ' both values match g1 and g2, and the cells stay blank.
                    If (Check2.Checked Or Check4.Checked) And g1(n2) <> g22(n2) And g2(n2) <> g12(n2) Then
                        res_string = res_string + VB6.Format(g22(n2), "0.0") & Chr(9)

                        res_string = res_string + VB6.Format(g12(n2), "0.0") & Chr(9)

                    Else
                        res_string = res_string & " " & Chr(9)

                        res_string = res_string & " " & Chr(9)

                    End If


                    ' Compares against the values saved right after g2g3. Without a correction g22
                    ' and g12 are zero, so this reduces to both vgp(6) and vgp(7) being non-zero.
                    If vgp(6, n2) <> g22(n2) And vgp(7, n2) <> g12(n2) Then
                        res_string = res_string + VB6.Format(vgp(6, n2), "0.0") & Chr(9)
                        res_string = res_string + VB6.Format(vgp(7, n2), "0.0") & Chr(9)

                        ' Rounds each part to one decimal. Str gives non-negative numbers a
                        ' leading space, so 12.345, -45.61 and 7.8 become "( 12.3/-45.6/ 7.8)".
                        res_string = res_string + "(" + Str(CDbl(VB6.Format(g4(n2), "0.0"))) + "/"
                        res_string = res_string + Str(CDbl(VB6.Format(g5(n2), "0.0"))) + "/"
                        res_string = res_string + Str(CDbl(VB6.Format(g6(n2), "0.0"))) + ")" & Chr(9)

                    Else
                        res_string = res_string & " " & Chr(9)

                        res_string = res_string & " " & Chr(9)

                        res_string = res_string & " " & Chr(9)
                    End If

                    res_string = res_string + Str(pole_age) & Chr(9)

                    res_string = res_string + VB6.Format(vgp(10, n2), "0.0") & Chr(9)

                    PrintLine(101, res_string)

                Next n2

            End If

        Next n1

        ' The Finally block closes 101 and filen again. If an exception occurs it still runs, and
        ' the exception then passes on, so open_vgp and Me.Close are skipped.
        tda = New Integer() {101}
        FileClose(tda)
        Finally
            FileClose(101, filen)
        End Try

        ' The combined World file, now complete, is the file handed to open_vgp.
        filevgp = gm_pat + "\system\APW\World" + plotFN
        merge = ""

        open_vgp(filevgp, merge)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
        Me.Close()

    End Sub

    Private Sub Command2_Click()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Works like Command1 but writes ROT_ND files under \output\. It writes no table, has no
    ''' Check3 filter, does not capture Plat, Plon or Omeg, and keeps at most 498 records per input
    ''' file.
    ''' </summary>
    Private Sub Command3_Click()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim n1, i, n2, n3, filen, g20, g30, f, g10
        Dim xlat, xlon, bearing1, inputValue, Check1

        filen = FreeFile()
        ' Only the Laurussia and Gondwana files are emptied here. WorldROT_ND.vgp is opened below
        ' only for Append, so it keeps whatever it held before.
        FileOpen(filen, gm_pat + "\output\LaurussiaROT_ND.vgp", OpenMode.Output)

        Dim tda() As Integer
        tda = New Integer() {filen}
        FileClose(tda)
        FileOpen(filen, gm_pat + "\output\GondwanaROT_ND.vgp", OpenMode.Output)
        tda = New Integer() {filen}
        FileClose(tda)
        For n1 = 0 To (List1.Items.Count - 1)

            Dim line_name

            line_name = Trim(Mid((VB6.GetItemString(List1, n1)), 4, 50))

            Dim InputFile

            InputFile = Source + line_name
            filen = FreeFile()

            FileOpen(filen, InputFile, OpenMode.Input)

            n2 = 1
            ' n2 starts at 1 and must stay below 499, so reading stops after record 498 even if
            ' the file holds more.
            Do While Not EOF(filen) And n2 < 499
                gp(n2) = LineInput(filen)
                gp(n2) = Trim(gp(n2))

                If gp(n2) = "0" Then
                    gp(n2) = ""
                End If

                For i = 1 To 10
                    Input(filen, inputValue)
                    vgp(i, n2) = inputValue
                Next i

                g20 = Val(Text2.Text)
                g30 = Val(Text3.Text)
                f = Val(Text4.Text)

                ' When this test fails, FileClose with no arguments closes every file opened
                ' through FileOpen, including the input, and the handler stops at the first
                ' record.
                If Check2.CheckState <> System.Windows.Forms.CheckState.Unchecked Or Check1.Value <> 0 Then
                    g2g3(n2, g20, g30, f)
                Else
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
                    FileClose()
                    Exit Sub
                End If

                g10 = Val(Strings.Left(VB6.GetItemString(List1, n1), 3))

                xlat = vgp(6, n2)
                xlon = vgp(7, n2)
                bearing1 = vgp(10, n2)

                calculate_point(bearing1, g10, vgp(6, n2), vgp(7, n2))

                calculate_point(bearing1, g10, vgp(4, n2), vgp(5, n2))

                n2 = n2 + 1
            Loop
            tda = New Integer() {filen}
            FileClose(tda)
            lenvgp = (n2 - 1)

            filen = FreeFile()

            ' g10 is the item's three-character prefix, so 714 gives "714ROT_ND.vgp".
            FileOpen(filen, gm_pat + "\output\" + Trim(Str(g10)) + "ROT_ND.vgp", OpenMode.Output)
            For n3 = 1 To lenvgp
                PrintLine(filen, gp(n3))
                For i = 1 To 10

                    WriteLine(filen, VB6.Format(vgp(i, n3), "0.00"))

                Next i
            Next n3

            tda = New Integer() {filen}
            FileClose(tda)


            ' Uses the same index split as Command1: below Laurussia, then below Gondwana, and
            ' nothing combined beyond that.
            If n1 < Laurussia Then
                FileOpen(filen, gm_pat + "\output\LaurussiaROT_ND.vgp", OpenMode.Append)

            ElseIf n1 < Gondwana Then
                FileOpen(filen, gm_pat + "\output\GondwanaROT_ND.vgp", OpenMode.Append)

            End If

            If n1 < Gondwana Then

                For n3 = 1 To lenvgp
                    PrintLine(filen, gp(n3))

                    For i = 1 To 10

                        WriteLine(filen, VB6.Format(vgp(i, n3), "0.00"))

                    Next i

                Next n3

                tda = New Integer() {filen}
                FileClose(tda)
            End If


            If n1 < Gondwana Then
                FileOpen(filen, gm_pat + "\output\WorldROT_ND.vgp", OpenMode.Append)

                For n3 = 1 To lenvgp
                    PrintLine(filen, gp(n3))

                    For i = 1 To 10

                        WriteLine(filen, VB6.Format(vgp(i, n3), "0.00"))

                    Next i
                Next n3

                tda = New Integer() {filen}
                FileClose(tda)
            End If


        Next n1

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click

        ' All thirteen items in this list fall below Gondwana = 13, so every file reaches a
        ' combined output: items 0 to 2 go to Laurussia and items 3 to 12 go to Gondwana.
        Laurussia = 3

        Gondwana = 13

        Source = gm_pat & "\system\ROG2008\"

        Text1.Text = Source

        List1.Items.Clear()

        List1.Items.Add("101NorthAmerica2004.vgp")
        List1.Items.Add("301Europe2004.vgp")

        'NE Greenland/Svalbard
        List1.Items.Add("102greenland2005.vgp")
        List1.Items.Add("714NWAfrica2004.vgp")

        List1.Items.Add("715NEAfrica2004.vgp")
        List1.Items.Add("801australia2004.vgp")
        List1.Items.Add("802EastAntarctica2004.vgp")
        List1.Items.Add("702Madag2004.vgp")

        List1.Items.Add("201SAM_North2004.vgp")
        List1.Items.Add("202SAM_MID2004.vgp")
        List1.Items.Add("290SAM_South2004.vgp")

        List1.Items.Add("501India_Pakistan2004.vgp")

        List1.Items.Add("701southafrica2004.vgp")

    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click

        Laurussia = 3

        ' This list has 26 items. Items 0 to 2 go to Laurussia and items 3 to 14 go to Gondwana;
        ' items 15 to 25, from Iberia on, get only their own files.
        Gondwana = 15

        Source = gm_pat & "\system\Lule\"

        Text1.Text = Source

        List1.Items.Clear()

        List1.Items.Add("101Laurentia_Fcorrected.vgp")
        List1.Items.Add("302Europe_Baltica_Fcorrected.vgp")

        'NE Greenland/Svalbard
        List1.Items.Add("102Greenland.vgp")
        List1.Items.Add("714NWAfrica_Fcorrected.vgp")

        List1.Items.Add("715NEAfrica_Fcorrected.vgp")
        List1.Items.Add("801Australia_Fcorrected.vgp")
        List1.Items.Add("802EastAntarctica.vgp")
        List1.Items.Add("702Madag_Fcorrected.vgp")
        List1.Items.Add("201SAM_Amazonia_Fcorrected.vgp")
        List1.Items.Add("202SAM_Parana_Fcorrected.vgp")
        List1.Items.Add("290SAM_Salado_290_2009.vgp")
        List1.Items.Add("291SAM_Patagonia_Fcorrected.vgp")

        List1.Items.Add("501India_Pakistan_Fcorrected.vgp")
        List1.Items.Add("701SouthAfrica_Fcorrected.vgp")
        List1.Items.Add("709SomaliBlock_Fcorrected.vgp")

        List1.Items.Add("304Iberia2009.vgp")
        List1.Items.Add("401Siberia_N_S(Rotated).vgp")

        List1.Items.Add("602South_China2009.vgp")
        List1.Items.Add("601North_China2009.vgp")


        'new flotilla
        '1. Armorica, never been analysed, single pole from late
        '300 Ma.

        List1.Items.Add("305Armorica_North_South_2008.vgp")
        '2. Eastern outboard Avalonia, no poles later that 480 Ma

        List1.Items.Add("315Avalonia2008_Sil_rotated_.vgp")
        '3. Kazakhstan and Kirgidzhstan, never been done before

        List1.Items.Add("374PERUNICA_2009.vgp")
        List1.Items.Add("375Saxothuringia2009.vgp")


        '4. Patagonia, it is always rotared with x-layers, drilled yet.  no
        '330-300 Ma poles. 60 degree anticlock, it chould not move alone!
        List1.Items.Add("288Falkland2009.vgp")

        '5. W Meseta of northern Spain. We need United Iberia.  No pole of
        '330 - 300 Ma

        List1.Items.Add("809EWM2009.vgp")

        List1.Items.Add("803AntarcticPeninsula2009.vgp")

    End Sub

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click

        Laurussia = 3

        ' Same split and item count as Command5, but with different input file names.
        Gondwana = 15

        Source = gm_pat & "\system\Lule\"

        Text1.Text = Source

        List1.Items.Clear()

        List1.Items.Add("101Laurentia_2009_updated.vgp")
        List1.Items.Add("302EUROPE_BALTICA_2009_updated.vgp")

        'NE Greenland/Svalbard
        List1.Items.Add("102Greenland2009_filtered.vgp")
        List1.Items.Add("714NWAfrica2009.vgp")

        List1.Items.Add("715NEAfrica2009.vgp")
        List1.Items.Add("801Australia2009_updated_FILT.vgp")
        List1.Items.Add("802EastAntarctica2009.vgp")
        List1.Items.Add("702Madag2009.vgp")
        List1.Items.Add("201SAM_Amazonia_201_2009.vgp")
        List1.Items.Add("202SAM_Parana_202_2009.vgp")
        List1.Items.Add("290SAM_Salado_290_2009.vgp")
        List1.Items.Add("291SAM_Patagonia_291_2009.vgp")
        List1.Items.Add("501India_Pakistan_2009.vgp")
        List1.Items.Add("701SouthAfrica_2009_updated.vgp")

        List1.Items.Add("709SomaliBlock_2009.vgp")

        List1.Items.Add("304Iberia2009.vgp")
        List1.Items.Add("401Siberia_N_S(Rotated).vgp")

        List1.Items.Add("602South_China2009.vgp")
        List1.Items.Add("601North_China2009.vgp")


        'new flotilla
        '1. Armorica, never been analysed, single pole from late
        '300 Ma.

        List1.Items.Add("305Armorica_North_South_2008.vgp")
        '2. Eastern outboard Avalonia, no poles later that 480 Ma

        List1.Items.Add("315Avalonia2008_Sil_rotated_.vgp")
        '3. Kazakhstan and Kirgidzhstan, never been done before

        List1.Items.Add("374PERUNICA_2009.vgp")
        List1.Items.Add("375Saxothuringia2009.vgp")


        '4. Patagonia, it is always rotared with x-layers, drilled yet.  no
        '330-300 Ma poles. 60 degree anticlock, it chould not move alone!
        List1.Items.Add("288Falkland2009.vgp")

        '5. W Meseta of northern Spain. We need United Iberia.  No pole of
        '330 - 300 Ma

        List1.Items.Add("809EWM2009.vgp")

        List1.Items.Add("803AntarcticPeninsula2009.vgp")

    End Sub

    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click

        Laurussia = 3

        ' 28 items: items 3 to 16 reach the Gondwana file, which adds Meseta and Arabia to the
        ' earlier group, and items 17 to 27 stay separate.
        Gondwana = 17

        Source = gm_pat & "\system\CAS2010\"

        Text1.Text = Source

        List1.Items.Clear()

        List1.Items.Add("101Laurentia_2009_updated.vgp")
        List1.Items.Add("302EUROPE_BALTICA_2009_updated.vgp")

        'NE Greenland/Svalbard
        List1.Items.Add("102Greenland2009_filtered.vgp")
        List1.Items.Add("714NWAfrica2010.vgp")

        List1.Items.Add("715NEAfrica2010.vgp")
        List1.Items.Add("801Australia2009_updated_FILT.vgp")
        List1.Items.Add("802EastAntarctica2009.vgp")
        List1.Items.Add("702Madag2009.vgp")
        List1.Items.Add("201SAM_Amazonia_201_2009.vgp")
        List1.Items.Add("202SAM_Parana_202_2009.vgp")
        List1.Items.Add("290SAM_Salado_290_2009.vgp")
        List1.Items.Add("291SAM_Patagonia_291_2009.vgp")
        List1.Items.Add("501India_Pakistan_2009.vgp")
        List1.Items.Add("701SouthAfrica2010.vgp")

        List1.Items.Add("709SomaliBlock2010.vgp")
        List1.Items.Add("707Meseta707_2010.vgp")
        List1.Items.Add("503Arabia2010.vgp")

        List1.Items.Add("304Iberia2010.vgp")
        List1.Items.Add("401Siberia_N_S(Rotated).vgp")

        List1.Items.Add("602South_China2009.vgp")
        List1.Items.Add("601North_China2009.vgp")


        'new flotilla
        '1. Armorica, never been analysed, single pole from late
        '300 Ma.

        List1.Items.Add("305Armorica_North_South_2008.vgp")
        '2. Eastern outboard Avalonia, no poles later that 480 Ma

        List1.Items.Add("315Avalonia2008_Sil_rotated_.vgp")
        '3. Kazakhstan and Kirgidzhstan, never been done before

        List1.Items.Add("374PERUNICA_2009.vgp")
        List1.Items.Add("375Saxothuringia2009.vgp")


        '4. Patagonia, it is always rotared with x-layers, drilled yet.  no
        '330-300 Ma poles. 60 degree anticlock, it chould not move alone!
        List1.Items.Add("288Falkland2009.vgp")

        '5. W Meseta of northern Spain. We need United Iberia.  No pole of
        '330 - 300 Ma

        List1.Items.Add("809EWM2009.vgp")

        List1.Items.Add("803AntarcticPeninsula2009.vgp")

    End Sub

    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
        ' Setting Text5 below raises Text5_TextChanged when the text actually changes, and that
        ' handler parses it back into Selected_Plate.
        PlatesId.ShowDialog()
        Text5.Text = CStr(Selected_Plate)
    End Sub

    Private Sub frmGlobalAPW_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Shows the current rotation file path in the title bar.
        Me.Text = "Ref Frame File:" + DefaultRotFile

        ' Starts with the same preset as Command7, so the form opens ready to run.
        Laurussia = 3

        Gondwana = 17

        Source = gm_pat & "\system\CAS2010\"

        Text1.Text = Source

        List1.Items.Clear()

        List1.Items.Add("101Laurentia_2009_updated.vgp")
        List1.Items.Add("302EUROPE_BALTICA_2009_updated.vgp")

        'NE Greenland/Svalbard
        List1.Items.Add("102Greenland2009_filtered.vgp")
        List1.Items.Add("714NWAfrica2010.vgp")

        List1.Items.Add("715NEAfrica2010.vgp")
        List1.Items.Add("801Australia2009_updated_FILT.vgp")
        List1.Items.Add("802EastAntarctica2009.vgp")
        List1.Items.Add("702Madag2009.vgp")
        List1.Items.Add("201SAM_Amazonia_201_2009.vgp")
        List1.Items.Add("202SAM_Parana_202_2009.vgp")
        List1.Items.Add("290SAM_Salado_290_2009.vgp")
        List1.Items.Add("291SAM_Patagonia_291_2009.vgp")
        List1.Items.Add("501India_Pakistan_2009.vgp")
        List1.Items.Add("701SouthAfrica2010.vgp")

        List1.Items.Add("709SomaliBlock2010.vgp")
        List1.Items.Add("707Meseta707_2010.vgp")
        List1.Items.Add("503Arabia2010.vgp")

        List1.Items.Add("304Iberia2010.vgp")
        List1.Items.Add("401Siberia_N_S(Rotated).vgp")

        List1.Items.Add("602South_China2009.vgp")
        List1.Items.Add("601North_China2009.vgp")


        'new flotilla
        '1. Armorica, never been analysed, single pole from late
        '300 Ma.

        List1.Items.Add("305Armorica_North_South_2008.vgp")
        '2. Eastern outboard Avalonia, no poles later that 480 Ma

        List1.Items.Add("315Avalonia2008_Sil_rotated_.vgp")
        '3. Kazakhstan and Kirgidzhstan, never been done before

        List1.Items.Add("374PERUNICA_2009.vgp")
        List1.Items.Add("375Saxothuringia2009.vgp")


        '4. Patagonia, it is always rotared with x-layers, drilled yet.  no
        '330-300 Ma poles. 60 degree anticlock, it chould not move alone!
        List1.Items.Add("288Falkland2009.vgp")

        '5. W Meseta of northern Spain. We need United Iberia.  No pole of
        '330 - 300 Ma

        List1.Items.Add("809EWM2009.vgp")

        List1.Items.Add("803AntarcticPeninsula2009.vgp")
    End Sub

    ''' <summary>
    ''' Corrects record j in place. With Check4 ticked, the function either flattens vgp(2) using
    ''' Text4 or leaves the record untouched. With Check2 ticked, vgp(2) is replaced using the g2
    ''' and g3 terms. Either way, vgp(6) and vgp(7) are then recomputed through vgp_calc from
    ''' vgp(1), the new vgp(2), vgp(4) and vgp(5), and flipped to the opposite point when ARC
    ''' returns more than 60.
    ''' </summary>
    Sub g2g3(ByRef j As Object, ByRef g2 As Object, ByRef g3 As Object, ByRef FLAT As Object)

        Dim x, y, ii, z
        Dim z2 As Single

        Dim rate As Single
        Dim a, g, GG3, M3, M As Single


        Dim temp As Object

        Dim K As Object
        Dim DIPANT As Object
        Dim thefile2 As Object
        Dim temp2 As Object
        Dim temp3 As Object
        Dim temp4 As Object
        Dim temp5 As Object
        Dim temp6 As Object


        If Check4.CheckState <> System.Windows.Forms.CheckState.Unchecked Then

            ' FLAT is ByRef, so the caller's variable also receives |vgp(8)| or the Text4 value.
            FLAT = System.Math.Abs(vgp(8, j))

            If (FLAT < 1) Then
                FLAT = Val(Text4.Text)
                ' Divides the tangent by FLAT. With FLAT 0.6, a value whose tangent is 0.3 becomes
                ' one whose tangent is 0.5.
                temp = Math.Tan(vgp(2, j) * pie) / FLAT
                temp = ((Math.Atan(temp)) / pie)
                vgp(2, j) = temp
                vgp(9, j) = -999
            Else
                ' Records with |vgp(8)| of 1 or more skip both the Check2 step and the
                ' recomputation, so vgp(6) and vgp(7) keep their read values.
                Exit Sub
            End If
        End If

        If Check2.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
            ' Scans y in steps of 0.1 for the first value whose g2/g3 expression gives an angle
            ' within 0.1 of vgp(2). If none is found, vgp(2) is left unchanged.
            For x = 0 To 180 Step 0.1
                y = x

                ' Keeps y away from the ends so that sin(y * pie) in temp5 is not zero.
                If y = 0 Then
                    y = 0.0001
                End If
                If y = 180 Then
                    y = 179.9999
                End If

                temp4 = 2 * Math.Cos(y * pie) + g2 * (4.5 * Math.Cos(y * pie) ^ 2 - 1.5) + (g3 * (10 * Math.Cos(y * pie) ^ 3 - 6 * Math.Cos(y * pie)))
                temp5 = Math.Sin(y * pie) + g2 * (3 * Math.Cos(y * pie) * Math.Sin(y * pie)) + g3 * (7.5 * Math.Cos(y * pie) ^ 2 * Math.Sin(y * pie) - 1.5 * Math.Sin(y * pie))

                temp6 = temp4 / temp5


                thefile2 = ((Math.Atan(temp6)) / pie)


                ' On a match, vgp(2) becomes the same expression with g2 and g3 dropped. When both
                ' are zero the two expressions agree, so vgp(2) moves by at most 0.1.
                If (Math.Abs((vgp(2, j) - thefile2))) <= 0.1 Then
                    temp4 = 2 * Math.Cos(y * pie)
                    temp5 = Math.Sin(y * pie)

                    temp6 = temp4 / temp5


                    thefile2 = ((Math.Atan(temp6)) / pie)
                    vgp(2, j) = thefile2
                    x = 180
                    Exit For
                End If


            Next
        End If


        rate = PI / 180

        temp = j

        ' Saves the values from before the recomputation so ARC can compare old against new.
        G = vgp(7, temp)
        M = vgp(6, temp)

        z = vgp(1, temp)
        ii = vgp(2, temp)

        ' Copies are passed because vgp_calc multiplies its third argument by pie in place.
        ' Passing vgp(4) directly would change the stored value.
        Dim a1 As Object = vgp(4, temp)
        Dim a2 As Object = vgp(5, temp)

        vgp_calc(z, ii, a1, a2, temp2, temp3)
        vgp(6, temp) = temp2
        vgp(7, temp) = temp3

        GG3 = temp3
        M3 = temp2
        If G <> 0 Or M <> 0 Or GG3 <> 0 Or M3 <> 0 Then
            Call ARC(G, M, GG3, M3, a)


            ' Replaces the result with the opposite point: latitude 40 at longitude 250 becomes
            ' -40 at 70.
            If (a > 60) Then
                vgp(6, temp) = vgp(6, temp) * -1
                vgp(7, temp) = vgp(7, temp) + 180
                If vgp(7, temp) > 360 Then vgp(7, temp) = vgp(7, temp) - 360

            End If


        End If

    End Sub
    ''' <summary>
    ''' Computes c and l from dd, ii, G and M. per is atan(2 / tan of ii). c is the arcsine of sin G
    ''' cos per + cos G sin per cos dd. l is M plus or minus the arcsine of sin per sin dd / cos c,
    ''' with the branch chosen by comparing cos per against sin G sin c. c is returned divided by
    ''' pie; l stays in the units of M.
    ''' </summary>
    Sub vgp_calc(ByRef dd, ByRef ii, ByRef G, ByRef M, ByRef c, ByRef l)
        Dim d, C2, l2, dd2, G2, M2, mc, ml, per, A2, i2, k, kd As Object
        Dim i, l3

        ' Any runtime error jumps to the next statement, so a failed step leaves c or l with
        ' whatever they held.
        On Error Resume Next
        d = dd * pie
        C2 = ii * pie
        ' G is ByRef, so the caller's variable is scaled too. This is why g2g3 passes copies.
        G = G * pie
        If (C2 = 0) Then C2 = 0.0001
        per = Math.Atan(2 / Math.Tan(C2))
50:
        k = (Math.Sin(G) * Math.Cos(per) + Math.Cos(G) * Math.Sin(per) * Math.Cos(d))
        ' The arcsine below is written as atan(k / sqrt(1 - k²)), which divides by zero at exactly
        ' ±1, so k is nudged inward.
        If k = 1 Then k = 0.9999
        If k = -1 Then k = -0.9999
        c = Math.Atan(k / Math.Sqrt(-k * k + 1))
        mc = Math.Cos(c)
        If mc = 0 Then mc = 0.0001

        ml = Math.Sin(per) * Math.Sin(d) / mc
        If ml = 1 Then ml = 0.9999
        If ml = -1 Then ml = -0.999

        l3 = Math.Atan(ml / Math.Sqrt(-ml * ml + 1))
        l3 = l3 / pie

        ' Chooses between the two longitudes that share the same sine: M + l3 or M + 180 - l3.
        If (Math.Cos(per) > Math.Sin(G) * Math.Sin(c)) Then
            l = M + l3
        Else
            l = M + 180 - l3
        End If


60:

        c = c / pie
        ' Wraps one turn only: M = 350 with l3 = 20 gives 10.
        If l > 360 Then l = l - 360


    End Sub

    ' Loads the rotation model the window rotates with, as the main window's start does.
    Private Sub mnuGlob_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGlob.Click
        Try
            CmDialog1Open.Filter = "GPlates Rotation File (*.rot)|*.rot"
            CmDialog1Open.FilterIndex = 1
            CmDialog1Open.FileName = "*.rot"
            ' Cancelling keeps the previous DefaultRotFile and title.
            If CmDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ' The path is stored before MRotFile.Open runs. If Open throws, DefaultRotFile still
            ' holds the new path while the title keeps the old one.
            DefaultRotFile = CmDialog1Open.FileName
            MRotFile.Open(DefaultRotFile, MRotFile.Parlen)
            Me.Text = "Ref Frame File:" + DefaultRotFile
        Catch
            MsgBox("Something went wrong reading the file", MsgBoxStyle.Critical, "Check File Format")
        End Try
    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuexit.Click
        Me.Close()
    End Sub

    Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
        ' Keeps Selected_Plate in step with typing. Val reads leading digits only, so "701abc"
        ' gives 701 and text with no leading digits gives 0.
        Selected_Plate = Val(Trim(Text5.Text))
    End Sub


End Class
