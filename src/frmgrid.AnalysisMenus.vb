' Menu handlers on the grid form that fill, transform and analyse the shared pole table and then
' redisplay it. Each one works on the form-wide `vgp` array (columns by row), the `gp` label array
' and the row count `lenvgp`. Results come from input files, dialogs and the shared routines
' `rotfnd`, `rotate`, `ARC`, `vgp_calc` and the sort routines. They are written into fixed `vgp`
' columns before `load_grid` redraws the table. Most analyses stop early when `lenvgp` is 0, and
' deleting or sorting grid rows writes the grid back into `vgp`.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data
Imports System.IO
Imports System.IO.StreamWriter
Imports Microsoft.VisualBasic.Compatibility

Imports Microsoft.Office.Interop
Partial Class frmgrid
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the grouped kimberlite CSV, keeps records whose age falls in a user range, and rotates
    ''' each site by its plate's finite rotation at that age. The output goes into `vgp` rows:
    ''' column 1 plate, 2 age StDev, 3 stage bucket, 4/5 unrotated site, 6/7 rotated site, 8 stage,
    ''' 9 MAD, 10 age.
    ''' </summary>
    Private Sub ReconstructGroupedKiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconstructGroupedKiToolStripMenuItem.Click

        Dim nploops As Integer
        Dim flinelat, flinelon, plat, plon As Double
        Dim linename As String
        Dim ivgp, paleoplate As Integer

        Dim dlatp, dlongp, pkap, dpp As Object
        Dim plateA, paleolat, paleolon, pkap1, dpp1, sage, nstage, vage As Object
        Dim page, dp, minage As Object

        ' `Val` of a cancelled `InputBox` is 0, so cancelling gives a bound of 0.
        minage = Val(InputBox("Mimum Age", , 245))
        vage = Val(InputBox("Maximum Age", , 545))

        ' File number 70 is fixed. The `LineInput` just below consumes the header line before the
        ' record loop.
        FileOpen(70, gm_pat & "\data_cylelio\kimberlites\KIMS_SIMPLE_SORT_GROUPED.csv", OpenMode.Input)
        linename = LineInput(70)
        ivgp = 1
        Do While Not EOF(70)
            ' Each record is read as eight comma-separated fields in this order.
            Input(70, linename)
            Input(70, plateA)
            Input(70, dlatp)
            Input(70, dlongp)
            Input(70, page)
            Input(70, nstage)
            Input(70, dpp)
            Input(70, dp)

            ' Both bounds are inclusive: with the defaults, age 245 is kept and 200 is skipped.
            If page >= minage And page <= vage Then
                ' Saves the present-day coordinates, because `rotate` below overwrites
                ' `dlatp`/`dlongp` in place.
                paleolat = dlatp
                paleolon = dlongp

                ' `rotfnd` loads the rotation table for this age into `RotArray` and returns its
                ' row count in `paleoplate`. When a plate is selected, `NewRef` re-expresses the
                ' table relative to it.
                Call rotfnd(page, paleoplate)
                If Selected_Plate > 0 And page <> 0 Then Call NewRef(Selected_Plate, paleoplate)

                ' Uses the first table row whose plate matches. A record whose plate has no row is
                ' not stored, and `ivgp` does not advance.
                For j = 1 To paleoplate
                    If RotArray.PlateA(j) = plateA Then
                        flinelat = RotArray.RotLat(j)
                        flinelon = RotArray.RotLong(j)
                        plat = RotArray.RotAng(j)


                        Call rotate(flinelat, flinelon, plat, dlatp, dlongp)
                        ' Brings longitude into 0–360, e.g. -20 becomes 340.
                        If dlongp < 0 Then dlongp = 360 + dlongp


                        gp(ivgp) = linename & " StDev age=" & Str(dpp) & " MAD=" & Str(dp)
                        vgp(1, ivgp) = plateA
                        vgp(2, ivgp) = dpp
                        ' Buckets the stage count: 20 gives 15, 12 gives 10, 7 gives 5. For 5 or
                        ' less no branch assigns, so `sage` keeps the value from an earlier
                        ' record.
                        If nstage > 15 Then
                            sage = 15
                        ElseIf nstage > 10 Then
                            sage = 10
                        ElseIf nstage > 5 Then
                            sage = 5
                        End If
                        vgp(3, ivgp) = sage
                        vgp(4, ivgp) = paleolat
                        vgp(5, ivgp) = paleolon
                        vgp(6, ivgp) = CDbl(dlatp)
                        vgp(7, ivgp) = CDbl(dlongp)
                        vgp(8, ivgp) = CDbl(nstage)
                        vgp(9, ivgp) = CDbl(dp)
                        vgp(10, ivgp) = CDbl(page)
                        ivgp = ivgp + 1
                        Exit For

                    End If
                Next
            End If

        Loop
        FileClose(70)
        ' `ivgp` points one past the last stored row, so this is the stored count.
        lenvgp = ivgp - 1
        gridmode = ""
        Call load_grid()



    End Sub

    ''' <summary>
    ''' Keeps `vgp` in step with the grid after rows are deleted or re-sorted by the user.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Call UpdateVgpArray(DV)
    End Sub

    Private Sub DataGridView1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        Call UpdateVgpArray(DV)
    End Sub

    ''' <summary>
    ''' For each pole, finds the smallest `ARC` distance from its reconstructed position (column 6
    ''' lat, 7 long) to any loaded contour point (`h` long, `v` lat). Stores it in column 9.
    ''' </summary>
    Private Sub LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Click
        Dim alat, along, cang, vlat, vlong, dang, mang As Double
        Dim ivgp, ilips, nvgp, nlips As Integer
        Dim saver As String


        If lenvgp = 0 Then Exit Sub

        If lencon = 0 Then
            saver = "Open Continent (Contour) First"
            MsgBox(saver, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        nvgp = lenvgp
        nlips = lencon

        For ivgp = 1 To nvgp


            ' 1000 is the starting minimum, and it is what column 9 receives when no contour point
            ' passes the filter.
            mang = 1000
            For ilips = 1 To nlips
                vlong = h(ilips)
                vlat = v(ilips)

                ' Points with longitude of 500 or more, or |lat| of 90 or more, are skipped.
                If vlong < 500 And Abs(vlat) < 90 Then
                    along = vlong
                    alat = vlat

                    If along < 0 Then along = 360 + along

                    ' `ARC` takes long, lat, long, lat, so `vlong` is reused here to carry the
                    ' pole's latitude.
                    cang = vgp(7, ivgp)
                    vlong = vgp(6, ivgp)

                    ' When all four values are 0, `ARC` is not called and `dang` keeps its
                    ' previous value.
                    If along <> 0 Or alat <> 0 Or cang <> 0 Or vlong <> 0 Then
                        Call ARC(along, alat, cang, vlong, dang)
                    End If

                    If dang < mang Then mang = dang

                End If
            Next
            vgp(9, ivgp) = mang
        Next
        gridmode = ""
        Call load_grid()

    End Sub

    ''' <summary>
    ''' Same search as the handler above, but measured from columns 4 (lat) and 5 (long). The
    ''' kimberlite reconstruction fills those columns with the unrotated site coordinates.
    ''' </summary>
    Private Sub InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Click
        Dim alat, along, cang, vlat, vlong, dang, mang As Double
        Dim ivgp, ilips, nvgp, nlips As Integer
        Dim saver As String


        If lenvgp = 0 Then Exit Sub

        If lencon = 0 Then
            saver = "Open Continent (Contour) First"
            MsgBox(saver, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        nvgp = lenvgp
        nlips = lencon

        For ivgp = 1 To nvgp


            mang = 1000
            For ilips = 1 To nlips
                vlong = h(ilips)
                vlat = v(ilips)

                If vlong < 500 And Abs(vlat) < 90 Then
                    along = vlong
                    alat = vlat

                    If along < 0 Then along = 360 + along

                    cang = vgp(5, ivgp)
                    vlong = vgp(4, ivgp)

                    If along <> 0 Or alat <> 0 Or cang <> 0 Or vlong <> 0 Then
                        Call ARC(along, alat, cang, vlong, dang)
                    End If

                    If dang < mang Then mang = dang

                End If
            Next
            vgp(9, ivgp) = mang
        Next
        gridmode = ""
        Call load_grid()

    End Sub

    ''' <summary>
    ''' For each pole, scans the lon/lat/value grid in smean_2800.xyz for the node nearest columns
    ''' 6/7 and stores that node's value in column 8. The file is reopened and read once per pole.
    ''' </summary>
    Private Sub CompareLIPSAndSmeanCMBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareLIPSAndSmeanCMBToolStripMenuItem.Click
        Dim ilip, mlip As Integer

        Dim along, alat, vlat, vlong, cang, dang, mang, mcore As Double
        Dim vgp_fil As String
        Dim ivgp, nvgp As Integer
        Dim linename As String
        Dim core(10, 300) As Object
        Dim lipcore As Object
        Dim pirad As Double
        Dim v9age As Single

        If lenvgp = 0 Then Exit Sub

        pirad = PI / 180


        nvgp = lenvgp

        For ivgp = 1 To nvgp

            ' `FreeFile` supplies an unused file number for each reopen.
            mlip = FreeFile()
            mang = 1000
            FileOpen(mlip, gm_pat & "\tomography\smean_2800.xyz", OpenMode.Input)
            Do While Not EOF(mlip)

                Input(mlip, vlong)
                Input(mlip, vlat)
                Input(mlip, mcore)

                along = vlong
                If along < 0 Then along = 360 + along
                alat = vlat
                cang = vgp(7, ivgp)
                ' Column 6 (latitude) passes through a `Single` here, so it is carried at single
                ' precision.
                v9age = vgp(6, ivgp)


                If along <> 0 Or alat <> 0 Or cang <> 0 Or v9age <> 0 Then
                    Call ARC(along, alat, cang, v9age, dang)
                End If



                ' The strict comparison keeps the first node on ties. `lipcore` holds the third
                ' field of the nearest node.
                If dang < mang Then
                    mang = dang
                    lipcore = mcore
                End If


            Loop
            FileClose(mlip)
            vgp(8, ivgp) = lipcore

        Next





        Call load_grid()

    End Sub

    Private Sub ComparePolescalculateGCDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub VooGradingQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmVoo.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        frmPhanerozoicTimeScale.ShowDialog()


    End Sub


    Private Sub AnalyzeVelocityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyzeVelocityToolStripMenuItem.Click

        Dim sfrmwin As New AFRMVEL_velwin
        Dim saver As Object

        If lenvgp = 0 Then
            saver = "Open VGP file first"
            MsgBox(saver, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        sfrmwin.ShowDialog()

    End Sub


    ''' <summary>
    ''' Both sort entries pass column 10, the age column, and then reload the grid.
    ''' </summary>
    Private Sub SortAgesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortAgesToolStripMenuItem.Click
        Dim sort As Integer
        sort = 10
        Call sortup(sort)
        Call load_grid()
    End Sub

    Private Sub SortAgesIncreasingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortAgesIncreasingToolStripMenuItem.Click
        Dim sort As Integer
        sort = 10

        Call shell_sort(sort)
        Call load_grid()
    End Sub


    Private Sub CompareAPWPathsOrPolesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareAPWPathsOrPolesToolStripMenuItem.Click
        frmCompare.ShowDialog()

    End Sub


    ''' <summary>
    ''' Sorts by age, then builds a 1-Ma path between consecutive poles by rotating about the Euler
    ''' pole joining them. It then resamples that path at the user step and overwrites `vgp` from
    ''' row 1.
    ''' </summary>
    Private Sub InterpolatePolesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InterpolatePolesToolStripMenuItem1.Click
        Dim plat(700), plong(700), rlat(700), page(700) As Double
        Dim paleo_age As Object
        Dim step1 As Single
        Dim elat, elong As Double
        Dim euler_v9, euler_lat, euler_lo, dage, rlo, stp2, lenola As Double
        Dim title1, tmp As String
        Dim ilast, pce As Integer
        Dim pio, csum As Double
        Dim vgp_fil As String
        Dim core, pcent As Object

        Dim ilinecount As Integer
        Dim iageout, j As Integer
        Dim plate_dummy, I_dummy As Object
        Dim alat2, along2, segang, segrot As Double
        Dim fplate As Double

        title1 = "Interpolation"
        step1 = 5.0
        ' `Val` of a cancelled or empty reply is 0. The resample test below then keeps every
        ' generated point.
        tmp = InputBox("Select STEP in Ma", title1, step1)
        Call sortup(10)

        pce = 0

        For ilinecount = 1 To lenvgp - 1
            alat = vgp(6, ilinecount)
            along = vgp(7, ilinecount)
            elat = vgp(6, ilinecount + 1)
            elong = vgp(7, ilinecount + 1)

            Call calc_vgprot(alat, along, elat, elong, euler_lat, euler_lo, euler_v9)
            ' Copies the Euler pole and the per-Ma angle into form-level variables that other code
            ' can read.
            eulerv9 = euler_v9
            eulerlat = euler_lat
            eulerlo = euler_lo


            ' Older age minus younger relies on `sortup` leaving ages decreasing. Example: 100 and
            ' 90 give `dage` 10, so `V9` is one tenth of the angle and the loop rotates 10 times,
            ' yielding ages 99 to 90.
            dage = vgp(10, ilinecount) - vgp(10, ilinecount + 1)
            V9 = euler_v9 / dage
            LAT = euler_lat
            LO = euler_lo
            alat2 = vgp(6, ilinecount)
            along2 = vgp(7, ilinecount)
            pce = pce + 1
            page(pce) = vgp(10, ilinecount)
            plat(pce) = alat2
            plong(pce) = along2

            ' `Int` truncates, so `dage` 7.5 yields 7 steps. The next pair restarts from its exact
            ' pole, which also re-adds the age just reached by the last step.
            For j = 1 To CInt(Int(dage))
                Call rotate(euler_lat, euler_lo, V9, alat2, along2)
                pce = pce + 1
                page(pce) = vgp(10, ilinecount) - j
                plat(pce) = alat2
                plong(pce) = along2

            Next j

        Next ilinecount
        ' Only columns 6, 7, 10 and `gp` are rewritten; other columns keep the values of the old
        ' row at that index. `plat`/`page` hold 700 entries, which bounds the total number of 1-Ma
        ' points.
        ilast = 0
        ilast = ilast + 1
        vgp(10, ilast) = page(1)
        vgp(6, ilast) = plat(1)
        vgp(7, ilast) = plong(1)
        gp(ilast) = "Interpolated"
        For i = 2 To pce
            dage = vgp(10, ilast) - page(i)
            ' With step 5 and points 100, 99, 98…, rows 100, 95, 90… are kept. Duplicated ages
            ' give `dage` 0 and are dropped whenever the step is above 0.
            If dage >= Val(tmp) Then

                ilast = ilast + 1
                ' `Format` rounds to two decimals before conversion to `Single`.
                vgp(10, ilast) = CSng(VB6.Format(page(i), "0.00"))
                vgp(6, ilast) = CSng(VB6.Format(plat(i), "0.00"))
                vgp(7, ilast) = CSng(VB6.Format(plong(i), "0.00"))
                gp(ilast) = "Interpolated"

            End If

        Next i

        lenvgp = ilast
        Call shell_sort(10)
        Call load_grid()

    End Sub

    Private Sub FitGreatcirclesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FitGreatcirclesToolStripMenuItem.Click
        frmGreatNet.ShowDialog()

        load_grid()

    End Sub

    Private Sub VooQfactorGradingOfVGPsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VooQfactorGradingOfVGPsToolStripMenuItem.Click
        frmVoo.ShowDialog()


    End Sub


    Private Sub mnuRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotate.Click

    End Sub

    Private Sub C2CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2CToolStripMenuItem.Click

    End Sub

    Private Sub ToolsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsToolStripMenuItem1.Click

    End Sub

    Private Sub FaciesCEEDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaciesLANNOBEXToolStripMenuItem.Click

    End Sub

    Private Sub RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.Click
        frmNewFrame.ShowDialog()
        Call load_grid()

    End Sub

    Private Sub DatingAPaleomagneticPoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Loads a .vgp file through `open_vgp` with an empty `merge` value. Any exception is
    ''' swallowed, and the grid is then not refreshed.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            OpenFileDialog1.Filter = "VGP Files (*.vgp)|*.vgp"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.FileName = "*.vgp"
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            filevgp = OpenFileDialog1.FileName
            merge = ""
            Call open_vgp(filevgp, merge)
            Call load_grid()
        Catch
        End Try
    End Sub

    Private Sub DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.Click
        Dim saver As String
        Dim sfrmwin As New frmDatePole

        If lenvgp = 0 Then
            saver = "Open VGP file first"
            MsgBox(saver, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        Else

            sfrmwin.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Applies a flattening correction, tan(I') = tan(I)/f, to column 2 of rows whose |column 8| is
    ''' below 1. It then recomputes the pole into columns 6/7 and marks column 9 as -999. Example: f
    ''' = 0.6 and 30° give tan 0.577/0.6 = 0.962, about 43.9°.
    ''' </summary>
    Private Sub InclinationErrorCorrectionFromDmColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InclinationErrorCorrectionFromDmColumnToolStripMenuItem.Click
        Dim ilat1, ilong1, avan1, ddd As Double
        Dim francelat, francelong, parlat, parlon, vppd, dmag_corr As Double
        Dim euler_v9, eulerlat, eulerlo, v9, pio As Double
        Dim linename, saver As String
        Dim VGP_fil As String
        Dim dummy As String
        Dim i, j, imergeage As Integer
        Dim parage As Double
        Dim fdummy As Single
        Dim ldummy As Integer
        Dim f1 As Double
        Dim lat1, long1 As Double
        Dim l As Double

        pio = PI / 180
        ' An empty reply exits, and a factor of 1 or more exits without changes.
        dummy = InputBox("Use this flattening factor for all rows where f (dp column) is less than 1", "", 0.6)
        If dummy = "" Then Exit Sub

        f1 = Val(dummy)
        If f1 >= 1 Then Exit Sub

        For i = 1 To lenvgp
            dmag_corr = Abs(vgp(8, i))

            If dmag_corr < 1 Then

                lat1 = Atan(Tan(vgp(2, i) * pie) / f1)
                lat1 = lat1 / pie
                vgp(2, i) = lat1
                vgp(9, i) = -999.0
                ilong1 = vgp(7, i)
                ilat1 = vgp(6, i)
                avan1 = vgp(1, i)
                lat1 = vgp(2, i)
                long1 = vgp(4, i)
                vppd = vgp(5, i)

                ' `vgp_calc` derives the new pole from column 1, the corrected column 2, and
                ' columns 4 and 5.
                Call vgp_calc(avan1, lat1, long1, vppd, parlat, l)
                vgp(6, i) = parlat
                vgp(7, i) = l


                parlon = l

                ' If the new pole lies more than 60 from the old one, it is moved to its antipode.
                ' Latitude is negated and longitude gains 180, wrapped past 360, e.g. 250 becomes
                ' 70.
                If ilong1 <> 0 Or ilat1 <> 0 Or parlon <> 0 Or parlat <> 0 Then
                    Call ARC(ilong1, ilat1, parlon, parlat, ddd)
                    If ddd > 60 Then
                        vgp(6, i) = vgp(6, i) * -1.0
                        vgp(7, i) = vgp(7, i) + 180
                        If vgp(7, i) > 360 Then vgp(7, i) = vgp(7, i) - 360
                    End If
                End If

            End If
        Next i

        Call load_grid()

    End Sub

    Private Sub ReconstructEvaporitesPharerozoicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconstructEvaporitesPharerozoicToolStripMenuItem.Click
        Call facies("e")
    End Sub
End Class
