' Menu handlers for the grid form that load, edit, reconstruct and export pole records held in the
' shared OPENSAVE store. Records sit in vgp(field, record) with names in gp, both counted from 1
' to lenvgp. Most handlers rewrite these arrays and then call load_grid so the grid shows the new
' data. Dialogs opened here report a cancel through OPENSAVE.Tcancel = -1, and each handler sets
' it back to 0 so the next dialog starts clean. Euler rotations come from RotationModule, and
' reconstructions use the rotation rows in RotArray.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmgrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rotates the loaded continent outline so the selected record's pole (vgp rows 6 and 7) moves
    ''' onto a geographic pole. It needs a loaded outline (lencon &gt; 0) and a selected cell in
    ''' column 1, where Gridx is the record index.
    ''' </summary>
    Private Sub _mnuTable_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuTable_1.Click
        Dim TCancel As Object
        Dim flip As String
        Dim toolat, tolong As Double
        Dim alp As Double
        Dim t As Integer
        Dim remess As String
        Dim xh, yh As Double
        Dim fl As Integer

        Dim i, j As Integer
        Dim euld As Double


        Dim fixlat, fixlo, fixv9 As Double
        If OPENSAVE.lencon = 0 Then
            remess = "Open Continent First"
            MsgBox(remess, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        If OPENSAVE.Gridx > 0 And OPENSAVE.Gridy = 1 Then
            OPENSAVE.alat = OPENSAVE.vgp(6, OPENSAVE.Gridx)
            OPENSAVE.along = OPENSAVE.vgp(7, OPENSAVE.Gridx)
            ' The pole is copied into huskalat/huskalong before frmSouth opens and again after it
            ' closes, so both copies hold the values in use when the rotation starts.
            OPENSAVE.huskalat = OPENSAVE.alat
            OPENSAVE.huskalong = OPENSAVE.along


            frmSouth.ShowDialog()
            If OPENSAVE.Tcancel = -1 Then
                OPENSAVE.Tcancel = 0
                Exit Sub
            End If

            OPENSAVE.huskalat = OPENSAVE.alat
            OPENSAVE.huskalong = OPENSAVE.along
            ' south = "n" targets the north pole (90), any other value the south pole (-90). A
            ' pole in the other hemisphere is replaced by its antipode. For example, with target
            ' north, (-70, 250) becomes (70, 430), which wraps to (70, 70).
            If OPENSAVE.south = "n" Then
                fixlat = 90
                If OPENSAVE.alat < 0 Then
                    flip = "y"
                    OPENSAVE.alat = OPENSAVE.alat * -1
                    OPENSAVE.along = OPENSAVE.along + 180
                    If OPENSAVE.along > 360 Then OPENSAVE.along = OPENSAVE.along - 360
                End If
            Else
                fixlat = -90
                If OPENSAVE.alat > 0 Then
                    flip = "y"
                    OPENSAVE.alat = OPENSAVE.alat * -1
                    OPENSAVE.along = OPENSAVE.along + 180
                    If OPENSAVE.along > 360 Then OPENSAVE.along = OPENSAVE.along - 360
                End If
            End If
            fixlo = 0

            ' After this call, eulerlat, eulerlo and eulerv9 are read as the rotation that carries
            ' (alat, along) to (fixlat, fixlo).
            RotationModule.calc_vgprot(OPENSAVE.alat, OPENSAVE.along, fixlat, fixlo, OPENSAVE.eulerlat, OPENSAVE.eulerlo, OPENSAVE.eulerv9)
            If flip = "y" Then
                ' Because the antipode was rotated, the angle becomes -(180 - v9). For example, v9
                ' = 30 gives (90 - 30 + 90) * -1 = -150.
                OPENSAVE.eulerv9 = (90 - Val(OPENSAVE.eulerv9) + 90) * -1
                flip = ""
            End If
            frmEditor.latbox.Text = VB6.Format(OPENSAVE.eulerlat, "0.00")
            frmEditor.Longbox.Text = VB6.Format(OPENSAVE.eulerlo, "0.00")
            frmEditor.Anglebox.Text = VB6.Format(OPENSAVE.eulerv9, "0.00")

            ' LAT, LO and V9 keep the same rotation as numbers, and mo stays "CON" to mark a
            ' continent rotation.
            OPENSAVE.mo = "CON"
            OPENSAVE.LAT = Val(OPENSAVE.eulerlat)
            OPENSAVE.LO = Val(OPENSAVE.eulerlo)
            OPENSAVE.V9 = Val(OPENSAVE.eulerv9)
            ' h and v are passed to rotate in longitude, latitude order, as in the reconstruction
            ' handlers. A point is left unrotated if h is 500 or more, if |v| is 90 or more, or if
            ' it is exactly (0, 0). In the (0, 0) case fl flips from -1 to 1.
            For j = 1 To OPENSAVE.lencon

                xh = OPENSAVE.h(j)
                yh = OPENSAVE.v(j)

                If xh < 500 And Math.Abs(yh) < 90 Then
                    fl = -1

                    If yh = 0 Then
                        If xh = 0 Then fl = fl * -1
                    End If

                    If fl = -1 Then
                        RotationModule.rotate(OPENSAVE.eulerlat, OPENSAVE.eulerlo, OPENSAVE.eulerv9, OPENSAVE.v(j), OPENSAVE.h(j))
                    End If
                End If

            Next

            OPENSAVE.mo = "CON"

            ' Raises do_redraw so the outline is drawn again in its new position once this form
            ' closes.
            OPENSAVE.do_redraw = True
            Me.Close()
            Me.Close()
        Else
            remess = "Select (highlight) a VGP first"
            MsgBox(remess, MsgBoxStyle.Information, "Information")
        End If

    End Sub

    ''' <summary>
    ''' Writes one plate id into vgp row 9 of every record. An empty reply or Cancel changes
    ''' nothing. Val turns non-numeric text into 0.
    ''' </summary>
    Private Sub InsertCommonPlateIdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertCommonPlateIdToolStripMenuItem.Click
        Dim txt As String
        Dim plateid_val As Integer
        Dim i As Integer
        txt = InputBox("Type GPlates PlateId", , 0)
        If txt = "" Then Exit Sub
        plateid_val = Val(txt)

        For i = 1 To OPENSAVE.lenvgp
            OPENSAVE.vgp(9, i) = plateid_val
        Next

        load_grid()


    End Sub

    ''' <summary>
    ''' Writes one flattening factor into vgp row 8 of every record. The prompt suggests 0.6, and
    ''' the value is stored without a range check. An empty reply leaves the records unchanged.
    ''' </summary>
    Private Sub InsertCommonFlatteningFaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertCommonFlatteningFaToolStripMenuItem.Click
        Dim txt As String
        Dim FLAT_FACTOR As Double
        Dim i As Integer
        txt = InputBox("Type f-factor (0 to 1)", , 0.6)
        If txt = "" Then Exit Sub
        FLAT_FACTOR = Val(txt)

        For i = 1 To OPENSAVE.lenvgp
            OPENSAVE.vgp(8, i) = FLAT_FACTOR
        Next

        load_grid()


    End Sub

    ''' <summary>
    ''' The grid is refreshed only when the dialog leaves Tcancel at 0. Otherwise the cancel flag is
    ''' cleared.
    ''' </summary>
    Private Sub PrecambrianDbaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecambrianDbaseToolStripMenuItem.Click
        Dim contour As New PrecambrianDBASE

        contour.ShowDialog()

        If OPENSAVE.Tcancel = 0 Then
            load_grid()
        Else
            OPENSAVE.Tcancel = 0
        End If


    End Sub


    ''' <summary>
    ''' Each .gsl record has 14 fields. Field 1 becomes the name, fields 6 to 8 fill vgp rows 1 to
    ''' 3, and the others are discarded. Records are stored from index 1.
    ''' </summary>
    Private Sub IAPDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IAPDToolStripMenuItem.Click
        Dim dummy As String
        Dim t As Integer
        Dim tfil As String

        ' Both editor dialogs are set to the first filter and a *.gsl name, so the save dialog
        ' matches the file type just opened.
        frmEditor.CMDialog1Open.FilterIndex = 1
        frmEditor.CMDialog1Save.FilterIndex = 1

        frmEditor.CMDialog1Open.FileName = "*.gsl"
        frmEditor.CMDialog1Save.FileName = "*.gsl"

        If frmEditor.CMDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        tfil = frmEditor.CMDialog1Open.FileName
        tfil = Trim(tfil)

        FileOpen(1, tfil, OpenMode.Input)

        ' t is the index of the next record to fill. It moves on only after all 14 fields of a
        ' record have been read.
        t = 1

        ' When a read fails, the records already finished are kept. If the fourth record fails, t
        ' is still 4, so lenvgp becomes 3, although fields of record 4 read before the failure
        ' stay in the arrays.
        Try
        Do While Not EOF(1)

            Input(1, OPENSAVE.gp(t))
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)
            Input(1, OPENSAVE.vgp(1, t))
            Input(1, OPENSAVE.vgp(2, t))
            Input(1, OPENSAVE.vgp(3, t))
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)
            Input(1, dummy)

            t = t + 1
        Loop
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        End Try

        OPENSAVE.lenvgp = t - 1
        FileClose(1)
        load_grid()

    End Sub

    ''' <summary>
    ''' Writes one line per record from vgp rows 6, 7 and 10, labelled Plat, Plon and Age in the
    ''' Excel header. An empty reply cancels, and the suggested path is gm_pat plus \pole.yx.
    ''' </summary>
    Private Sub GMTAsciiFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GMTAsciiFileToolStripMenuItem.Click
        Dim remess As String
        Dim dfile As String
        Dim j As Integer
        Dim gst As String

        remess = InputBox("Enter Path\FileName to write to:", "Write to GMT Text File (.yx)", OPENSAVE.gm_pat & "\pole.yx")
        If remess = "" Then Exit Sub
        dfile = remess

        FileOpen(1, dfile, OpenMode.Output)

        For i = 1 To OPENSAVE.lenvgp
            PrintLine(1, OPENSAVE.vgp(6, i), OPENSAVE.vgp(7, i), OPENSAVE.vgp(10, i))
        Next

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Writes tab-separated text despite the .xls default name. The header names the record column
    ''' followed by vgp rows 1 to 10 in order.
    ''' </summary>
    Private Sub ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelToolStripMenuItem.Click
        Dim remess As String
        Dim dfile As String
        Dim j As Integer
        Dim gst As String

        remess = InputBox("Enter Path\FileName to write to:", "Write to Text File", OPENSAVE.gm_pat & "\list.xls")
        If remess = "" Then Exit Sub
        dfile = remess

        FileOpen(1, dfile, OpenMode.Output)
        gst = ""
        gst = "CLPOL CODE" & Chr(9) & "Dec" & Chr(9) & "Inc" & Chr(9) & "a95" & Chr(9) & "GLat" & Chr(9)
        gst = gst & "GLon" & Chr(9) & "Plat" & Chr(9) & "Plon" & Chr(9)
        gst = gst & "Dp" & Chr(9) & "Dm" & Chr(9) & "Age" & Chr(9)
        PrintLine(1, gst)

        For i = 1 To OPENSAVE.lenvgp
            gst = ""
            ' Each row holds the name and then rows 1 to 10, each formatted with two decimals and
            ' followed by a tab, so every line ends with a tab, the same as the header.
            gst = OPENSAVE.gp(i) & Chr(9)
            For j = 1 To 10
                gst = gst & VB6.Format(OPENSAVE.vgp(j, i), "0.00") & Chr(9)
            Next
            PrintLine(1, gst)
        Next

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Sorts only when a column header is selected (Gridx = 0) in a column after the first.
    ''' shell_sort receives that column number.
    ''' </summary>
    Private Sub SortAColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OPENSAVE.Gridx = 0 And OPENSAVE.Gridy > 1 Then

            shell_sort(OPENSAVE.Gridy)

            load_grid()

        End If
    End Sub

    Private Sub small_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles small.Click

        ' The grid is reloaded after SmallC closes, whether or not it was cancelled.
        SmallC.ShowDialog()

        load_grid()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' The extra parentheses around filevgp make VB pass a copy of the value rather than the
        ' variable itself.
        Try
            ' Any exception from CloseFile is reported and the handler then returns.
            OPENSAVE.CloseFile((OPENSAVE.filevgp))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
            GoTo jabba
        End Try
        Exit Sub

jabba:

    End Sub


    Private Sub MainMenu1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub

    ''' <summary>
    ''' For each record, a pole is recomputed from vgp rows 1, 2, 4 and 5 through EULSUB.vgp_calc
    ''' and compared with the stored pole in rows 6 and 7. The distance goes into PoleDiff(i), and
    ''' gridmode "PoleDiff" makes load_grid show it.
    ''' </summary>
    Private Sub CheckPolesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPolesToolStripMenuItem.Click
        Dim lat1, mut, lon1, ref_lat, ref_lon, dp_dum, dm_dum, age_dum As Object
        Dim ref_pollat, ref_pollon As Object
        Dim lat_diff, lon_diff As Double
        Dim plon_cor, length As Object
        Dim i As Integer

        For i = 1 To OPENSAVE.lenvgp

            lat1 = OPENSAVE.vgp(1, i)
            mut = OPENSAVE.vgp(2, i)
            dm_dum = OPENSAVE.vgp(4, i)
            age_dum = OPENSAVE.vgp(5, i)

            EULSUB.vgp_calc(lat1, mut, dm_dum, age_dum, ref_pollat, ref_pollon)

            ' make sure longitude is always positive (between 0 and 360 degress)

            If ref_pollon < 0 Then ref_pollon = 360 + ref_pollon
            ' if  plon_cor is between 140 and 320 degress then solution must be switched to ensure lat dif is minimized
            plon_cor = ref_pollon
            ' The computed longitude is compared with vgp row 7, the stored longitude. A gap
            ' between 140 and 320 degrees switches to the antipode. For example, 200 against 10
            ' gives 190, so the pole becomes longitude 20 with its latitude negated.
            ref_lat = OPENSAVE.vgp(7, i)
            length = Math.Abs(plon_cor - ref_lat)

            If (length > 140) And (length < 320) Then
                ref_pollon = ref_pollon - 180
                ref_pollat = ref_pollat * -1
                If ref_pollon < 0 Then ref_pollon = 360 + ref_pollon

            End If


            ' The longitude gap is folded to at most 180 and combined with the latitude gap as a
            ' flat distance in degrees. For example, stored (60, 350) against computed (58, 10)
            ' gives 340 folded to 20, so the distance is sqrt(4 + 400) ≈ 20.1.
            lon_diff = Math.Abs(OPENSAVE.vgp(7, i) - ref_pollon)
            If lon_diff > 180 Then lon_diff = 360 - lon_diff
            lat_diff = Math.Sqrt((Math.Abs(OPENSAVE.vgp(6, i) - ref_pollat)) ^ 2 + lon_diff ^ 2)
            OPENSAVE.PoleDiff(i) = lat_diff

        Next

        OPENSAVE.gridmode = "PoleDiff"
        load_grid()

    End Sub

    ''' <summary>
    ''' Computes, for every record, the Euler rotation that moves its pole onto the chosen pole,
    ''' using the same steps as the continent rotation. The results go into the ani arrays for
    ''' frmAniToGplates. The first record's pole is loaded before frmNS opens.
    ''' </summary>
    Private Sub CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem.Click
        Dim remess As String

        Dim tvgp As Double
        Dim fixlat, fixlo As Double
        Dim flip As String
        Dim i, tt As Integer

        If OPENSAVE.lenvgp = 0 Then
            remess = "Open VGP file First"
            MsgBox(remess, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If

        OPENSAVE.alat = OPENSAVE.vgp(6, 1)
        OPENSAVE.along = OPENSAVE.vgp(7, 1)
        OPENSAVE.huskalat = OPENSAVE.alat
        OPENSAVE.huskalong = OPENSAVE.along


        frmNS.ShowDialog()
        If OPENSAVE.Tcancel = -1 Then
            OPENSAVE.Tcancel = 0
            Exit Sub
        End If


        tt = 1
        For i = 1 To OPENSAVE.lenvgp


            OPENSAVE.alat = OPENSAVE.vgp(6, i)
            ' A zero latitude becomes 0.1, so an equatorial pole counts as northern. With a
            ' southern target it is then flipped to its antipode.
            If OPENSAVE.alat = 0 Then OPENSAVE.alat = 0.1
            OPENSAVE.along = OPENSAVE.vgp(7, i)

            ' When Tcancel is -1, the current record is skipped and the flag is cleared.
            If OPENSAVE.Tcancel = -1 Then
                OPENSAVE.Tcancel = 0
                Continue For
            End If


            OPENSAVE.huskalat = OPENSAVE.alat
            OPENSAVE.huskalong = OPENSAVE.along
            If OPENSAVE.south = "n" Then
                fixlat = 90
                If OPENSAVE.alat < 0 Then
                    flip = "y"
                    OPENSAVE.alat = OPENSAVE.alat * -1
                    OPENSAVE.along = OPENSAVE.along + 180
                    If OPENSAVE.along > 360 Then OPENSAVE.along = OPENSAVE.along - 360
                End If
            Else
                fixlat = -90
                If OPENSAVE.alat > 0 Then
                    flip = "y"
                    OPENSAVE.alat = OPENSAVE.alat * -1
                    OPENSAVE.along = OPENSAVE.along + 180
                    If OPENSAVE.along > 360 Then OPENSAVE.along = OPENSAVE.along - 360
                End If
            End If
            fixlo = 0

            RotationModule.calc_vgprot(OPENSAVE.alat, OPENSAVE.along, fixlat, fixlo, OPENSAVE.eulerlat, OPENSAVE.eulerlo, OPENSAVE.eulerv9)
            ' flip is declared once outside the loop, so it has to be cleared here. Otherwise a
            ' flipped record would also change the angle of the next one.
            If flip = "y" Then
                OPENSAVE.eulerv9 = (90 - Val(OPENSAVE.eulerv9) + 90) * -1
                flip = ""
            End If

            ' Each entry stores the continent file name, the rotation as strings with two
            ' decimals, and the record's age (vgp row 10) as its comment. tt always equals i here.
            OPENSAVE.anicon(tt) = OPENSAVE.filecon
            OPENSAVE.ANILAT(tt) = VB6.Format(OPENSAVE.eulerlat, "0.00")
            OPENSAVE.ANILONG(tt) = VB6.Format(OPENSAVE.eulerlo, "0.00")
            OPENSAVE.ANIANG(tt) = VB6.Format(OPENSAVE.eulerv9, "0.00")
            OPENSAVE.anicom(tt) = Trim(Str(OPENSAVE.vgp(10, i)))

            tt = tt + 1

        Next

        ' The number of ani entries matches lenvgp, because the loop stores one entry per record
        ' except the skipped ones.
        OPENSAVE.lenani = OPENSAVE.lenvgp

        frmAniToGplates.ShowDialog()

    End Sub

    Private Sub ApparentPolarWanderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApparentPolarWanderToolStripMenuItem.Click
        frmCumAPW.ShowDialog()
    End Sub

    Private Sub GlobalPMDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlobalPMDatabaseToolStripMenuItem.Click


        Dim contour As New GlobalPMDbase

        contour.ShowDialog()

        If OPENSAVE.Tcancel = 0 Then
            load_grid()
        Else
            OPENSAVE.Tcancel = 0
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the record list from the LIP centre file, rotating each centre back to its age.
    ''' rotfnd gives the number of RotArray rows for that age. When a plate is selected and the age
    ''' is not zero, NewRef makes those rows relative to that plate.
    ''' </summary>
    Private Sub ReconstructLIPsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconstructLIPsToolStripMenuItem.Click
        Dim lat1, long1, ang1 As Double
        Dim center_age As Double
        Dim center_lat, center_lon As Double
        Dim cname As String
        Dim rot_lat, rot_long As Double
        Dim center_age2 As Double
        Dim center_lat2, center_lon2 As Double
        Dim age As Double
        Dim n As Integer
        Dim i As Integer
        Dim center_name As String
        Dim center_plateid As Integer
        Dim new_rot As Integer
        Dim line As String

        FileOpen(71, OPENSAVE.gm_pat & "\data_cylelio\LIPS\lipcenters.txt", OpenMode.Input)

        ' The first line is a header and is read past.
        line = LineInput(71)
        n = 1
        Do While Not EOF(71)

            Input(71, center_plateid)

            Input(71, center_lat)
            Input(71, center_lon)
            Input(71, center_age)
            Input(71, line)

            ' The unrotated position is kept as read, with its original sign, for vgp rows 4 and
            ' 5.
            center_lat2 = center_lat
            center_lon2 = center_lon

            ' Negative longitudes are moved into 0 to 360 before rotating. For example, -20
            ' becomes 340.
            If center_lon < 0 Then center_lon = 360 + center_lon

            RotationModule.rotfnd(center_age, new_rot)
            If Selected_Plate > 0 And center_age <> 0 Then
                RotationModule.NewRef(Selected_Plate, new_rot)
            End If
            ' Only the first RotArray row whose PlateA equals the centre's plate id is used. GoTo
            ' 100 ends the search there. Centres with no match are dropped, so n counts only
            ' rotated centres.
            For i = 1 To new_rot
                If RotArray.PlateA(i) = center_plateid Then
                    rot_lat = RotArray.RotLat(i)
                    rot_long = RotArray.RotLong(i)
                    ang1 = RotArray.RotAng(i)

                    RotationModule.rotate(rot_lat, rot_long, ang1, center_lat, center_lon)
                    If center_lon < 0 Then center_lon = 360 + center_lon

                    OPENSAVE.gp(n) = line
                    OPENSAVE.vgp(1, n) = 0
                    OPENSAVE.vgp(2, n) = 0
                    OPENSAVE.vgp(3, n) = 0
                    OPENSAVE.vgp(4, n) = center_lat2
                    OPENSAVE.vgp(5, n) = center_lon2
                    OPENSAVE.vgp(6, n) = center_lat
                    OPENSAVE.vgp(7, n) = center_lon
                    OPENSAVE.vgp(8, n) = 0
                    OPENSAVE.vgp(9, n) = center_plateid
                    OPENSAVE.vgp(10, n) = center_age

                    n = n + 1
                    GoTo 100

                End If
            Next
100:
        Loop

        OPENSAVE.lenvgp = n - 1
        FileClose(71)
        ' Clearing gridmode switches the grid back from a view such as PoleDiff to the plain
        ' record view.
        OPENSAVE.gridmode = ""
        load_grid()

    End Sub

    ''' <summary>
    ''' Rebuilds the record list from the kimberlite file, keeping only rows whose age lies between
    ''' the two prompted values, both limits included. max_age2 is the lower limit (suggested 245)
    ''' and min_age2 is the upper limit (suggested 545).
    ''' </summary>
    Private Sub ReconstructIndividualKimberlitesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconstructIndividualKimberlitesToolStripMenuItem.Click
        Dim lat1, long1, ang1 As Double
        Dim max_age2, min_age2 As Double
        Dim center_age2 As Double
        Dim center_lat, center_lon As String
        Dim rot_lat, rot_long As Double

        Dim age As Double
        Dim n As Integer
        Dim center_name As String
        Dim center_plateid As Integer
        Dim new_rot As Integer
        Dim line As String
        Dim center_lat2, center_lon2 As Double
        Dim crater_id As Double
        Dim original_name, shortname As String
        max_age2 = Val(InputBox("Mimum Age", "", 245))
        min_age2 = Val(InputBox("Maximum Age", "", 545))

        FileOpen(70, OPENSAVE.gm_pat & "\data_cylelio\kimberlites\KIM_SIMPLE_SORT.csv", OpenMode.Input)

        line = LineInput(70)
        n = 1
        Do While Not EOF(70)

            ' Each row gives a label, an id, two names, latitude, longitude and age. The id is
            ' compared with PlateA and also stored in vgp row 1.
            Input(70, line)
            Input(70, crater_id)
            Input(70, original_name)
            Input(70, center_lat)
            Input(70, center_lon)
            Input(70, shortname)
            Input(70, center_age2)

            If (center_age2 >= max_age2) And (center_age2 <= min_age2) Then
                ' center_lat and center_lon are read as strings and converted to numbers wherever
                ' they are assigned or compared, since Option Strict is off.
                center_lat2 = center_lat
                center_lon2 = center_lon

                RotationModule.rotfnd(center_age2, new_rot)
                If Selected_Plate > 0 And center_age2 <> 0 Then
                    RotationModule.NewRef(Selected_Plate, new_rot)
                End If
                ' As with the LIPs, only the first matching rotation row is used, and unmatched
                ' rows are left out of the list.
                For j = 1 To new_rot
                    If RotArray.PlateA(j) = crater_id Then
                        rot_lat = RotArray.RotLat(j)
                        rot_long = RotArray.RotLong(j)
                        ang1 = RotArray.RotAng(j)

                        RotationModule.rotate(rot_lat, rot_long, ang1, center_lat, center_lon)
                        If center_lon < 0 Then center_lon = 360 + center_lon

                        ' The name joins the label and both names. Row 9 is set to 0 instead of a
                        ' plate id, and row 10 holds the age.
                        OPENSAVE.gp(n) = line & "  " & original_name & " / " & shortname
                        OPENSAVE.vgp(1, n) = crater_id
                        OPENSAVE.vgp(2, n) = 0
                        OPENSAVE.vgp(3, n) = 0
                        OPENSAVE.vgp(4, n) = center_lat2
                        OPENSAVE.vgp(5, n) = center_lon2
                        OPENSAVE.vgp(6, n) = center_lat
                        OPENSAVE.vgp(7, n) = center_lon
                        OPENSAVE.vgp(8, n) = 0
                        OPENSAVE.vgp(9, n) = 0
                        OPENSAVE.vgp(10, n) = center_age2

                        n = n + 1
                        GoTo 100

                    End If
                Next
            End If
100:
        Loop

        FileClose(70)
        OPENSAVE.lenvgp = n - 1
        OPENSAVE.gridmode = ""
        load_grid()

    End Sub

End Class
