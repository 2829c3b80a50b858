''' <summary>
''' Converts point lists between plotted plane coordinates and angular positions, and writes them
''' out for other programs to read. pascal reads dumm.out triples, converts each point through
''' trans, and writes ten-row records to the .vgp file named by OPENSAVE.splinename. When
''' frmApwp.CheckBox1 is ticked, it also hands the points to Interpolate2015.exe and rewrites the
''' same .vgp file from the resampled output. pja sorts the loaded vgp points by row 10 together
''' with the shared dy array, turns them into unit vectors, and writes pja.out.
''' </summary>
Module SPLINE
    Public dy(20000) As Double
    Sub pascal()

        Dim filename As String
        Dim fpout As Integer
        Dim i, row, col As Integer
        Dim v1, v2, v3, dummy As Double
        Dim v4 As Long
        ' Only rows 6, 7 and 10 are filled, so each record's other seven written rows stay 0.00.
        Dim p(10, 20000) As Single

        filename = Dir("dumm.out")
        col = 1
        If filename <> "" Then
            FileOpen(2, "dumm.out", OpenMode.Input)
            fpout = FreeFile()
            FileOpen(fpout, OPENSAVE.splinename & ".vgp", OpenMode.Output)
            Do While Not EOF(2)

                Input(2, dummy)
                Input(2, v1)
                Input(2, v2)
                ' trans replaces v1 with an azimuth and v2 with 90 minus an angular distance, so
                ' row 6 gets the second value and row 7 the first.
                trans(v1, v2)
                p(6, col) = v2
                p(7, col) = v1
                p(10, col) = dummy

                PrintLine(fpout, "spl")
                For row = 1 To 10
                    WriteLine(fpout, Format(p(row, col), "0.00"))
                Next row

                col = col + 1
            Loop
            FileClose(2)
            FileClose(fpout)
        End If

        ' col stops one past the last record, so this makes it the record count; it is 0 when
        ' dumm.out is missing.
        col = col - 1

        If frmApwp.CheckBox1.Checked = True Then
            FileOpen(3, "spline.dat", OpenMode.Output)
            PrintLine(3, col)
            ' A zero or negative interval is written as 1.
            If intervalue <= 0.0# Then intervalue = 1.0#
            PrintLine(3, intervalue)
            For i = 1 To col
                PrintLine(3, Format(p(10, i), "0.00"), Format(p(6, i), "0.00"), Format(p(7, i), "0.00"))
            Next i
            FileClose(3)
            FileClose(2)
            FileClose(fpout)
            ' Passing True waits for the external program to exit, and -1 sets no timeout, so
            ' spline_resampled.dat is read only after the program has finished.
            v4 = Shell(gm_pat & "\Interpolate2015.exe", AppWinStyle.MinimizedFocus, True, -1)

            filename = Dir("spline_resampled.dat")
            col = 1

            If filename <> "" Then
                FileOpen(2, "spline_resampled.dat", OpenMode.Input)
                fpout = FreeFile()
                FileOpen(fpout, OPENSAVE.splinename & ".vgp", OpenMode.Output)
                Do While Not EOF(2)

                    Input(2, dummy)
                    Input(2, v1)
                    Input(2, v2)
                    ' These values are stored without trans, and this pass reopens and overwrites
                    ' the .vgp file written above.
                    p(6, col) = v1
                    p(7, col) = v2
                    p(10, col) = dummy

                    PrintLine(fpout, "SPL-IntPol")
                    For row = 1 To 10
                        WriteLine(fpout, Format(p(row, col), "0.00"))
                    Next row

                    col = col + 1
                Loop
                FileClose(2)
                FileClose(fpout)
            End If
        End If
    End Sub

    Sub trans(ByRef one As Double, ByRef two As Double)
        Dim ein, aus, vie, meter As Double
        Dim radi, gamma As Double

        ' The angle comes from absolute values, and the signs of one and two then pick the
        ' quadrant. For example, one=1 and two=-1 gives vie=45 and gamma=315. When two=0, vie is
        ' 90 and gamma is 0 or 180.
        ein = Math.Sqrt(one * one)
        aus = Math.Sqrt(two * two)
        vie = ein / aus
        vie = Math.Atan(vie) * (180 / PI)
        If one >= 0.0 Then
            If two >= 0.0 Then
                gamma = 90.0# - vie
            Else
                gamma = 270.0# + vie
            End If
        Else
            If two >= 0.0 Then
                gamma = 90.0# + vie
            Else
                gamma = 270.0# - vie
            End If
        End If
        radi = Math.Sqrt(one * one + two * two)
        meter = radi / 2.0
        ' atan(m/sqrt(1-m²)) equals asin(m), so the distance is 2·asin(r/2). For r=√2 that is 90,
        ' and aus becomes 0. Radii above 2 give NaN.
        radi = 2 * (Math.Atan((meter / Math.Sqrt(1 - (meter * meter)))) * (180 / PI))
        aus = 90.0# - radi
        one = gamma
        two = aus

    End Sub

    Sub pja()
        Dim dummy, ang As Double
        Dim fpout, i, j, k As Integer
        Dim v(3, (OPENSAVE.lenvgp)) As Double


        Dim tmp((OPENSAVE.lenvgp)) As Double
        Dim [long]((OPENSAVE.lenvgp)) As Double
        Dim bre((OPENSAVE.lenvgp)) As Double


        For k = 1 To OPENSAVE.lenvgp
            tmp(k) = OPENSAVE.vgp(10, k)
            [long](k) = OPENSAVE.vgp(6, k)
            bre(k) = OPENSAVE.vgp(7, k)

            ' This reverses the 90-minus step in trans, so the value becomes an angular distance
            ' again.
            [long](k) = 90 - [long](k)
        Next k

        For i = 1 To OPENSAVE.lenvgp - 1
            For j = i + 1 To OPENSAVE.lenvgp
                ' The exchange sort orders by row 10 ascending and moves the other rows and dy
                ' with it, which keeps each point's values together.
                If tmp(i) > tmp(j) Then
                    dummy = tmp(i)
                    tmp(i) = tmp(j)
                    tmp(j) = dummy
                    dummy = [long](i)
                    [long](i) = [long](j)
                    [long](j) = dummy
                    dummy = bre(i)
                    bre(i) = bre(j)
                    bre(j) = dummy
                    dummy = dy(i)
                    dy(i) = dy(j)
                    dy(j) = dummy
                End If
            Next j
        Next i

        ang = PI / 180.0#
        For i = 1 To OPENSAVE.lenvgp
            v(1, i) = Math.Cos([long](i) * ang)
            dummy = Math.Sin([long](i) * ang)
            v(2, i) = dummy * Math.Cos(bre(i) * ang)
            v(3, i) = dummy * Math.Sin(bre(i) * ang)
        Next i

        fpout = FreeFile()
        FileOpen(fpout, "pja.out", OpenMode.Output)
        WriteLine(fpout, OPENSAVE.lenvgp)
        WriteLine(fpout, OPENSAVE.ANGDIV)
        WriteLine(fpout, OPENSAVE.ANGACC)
        ' smooth is converted with Val, so text that is not a number is written as 0.
        WriteLine(fpout, Val(OPENSAVE.smooth))
        For i = 1 To OPENSAVE.lenvgp
            PrintLine(fpout, v(1, i), v(2, i), v(3, i))
            PrintLine(fpout, tmp(i), dy(i))
        Next i
        FileClose(fpout)
    End Sub
End Module
