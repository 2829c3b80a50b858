' Holds the editor form's projection routine and its menu handlers for choosing a projection,
' loading and saving settings, and reading and writing data files. Projection menu items only
' store a code in the shared cnet field and call redraw; line5000 reads cnet to choose the formula
' for each point. load_default must run before any projection work, because it computes PI and the
' degree-to-radian factor pie that line5000 uses. Settings persist through load_default and
' save_defaults, which must keep the same field order. Data files are written by CloseFile_GMAP
' from the shared h, v, gp and vgp arrays.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Projects one point and returns plot coordinates through the ByRef X, Y and Z. The "m",
    ''' "mSanson" and "moll" codes use A and O in degrees; the other codes use RPITCH and RDIP. In
    ''' the moll branch A itself is reassigned, and because it is ByRef the caller sees the new
    ''' value.
    ''' </summary>
    Public Sub line5000(ByRef RPITCH As Double, ByRef RDIP As Double, ByRef X As Double, ByRef Y As Double, _
                        ByRef Z As Double, ByRef zo As Double, ByRef A As Single, ByRef O As Single)

        Dim deltamerc As Double = 0
        Dim circum As Double = 0
        Dim xfac As Double = 0
        Dim yfac As Double = 0
        Dim yflp As Double = 0
        Dim lambda As Double = 0
        Dim phi As Double = 0
        Dim xnew As Double = 0
        Dim deltaz As Double = 0

        If (cnet = "m") Then

            ' xfac is circ * pie * cos 45°, so Y is linear in O. circum uses sin A / (1 + cos A) =
            ' tan(A/2): for A = 90 and circ = 80 it gives 80 * 1.7071 = 136.6, so X = 68.3.
            xfac = 2 * PI * circ * Math.Cos(45 * pie) / 360
            circum = circ * Math.Sin(A * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(A * pie))
            Y = -1 * xfac * O / 2
            X = circum / 2
        ElseIf (cnet = "mSanson") Then
            ' X is linear in A, and Y shrinks with cos A, so every O maps to Y = 0 at A = ±90.
            ' With circ = 80, A = 0 and O = 90, Y = -0.4 * 80 * pi/2 ≈ -50.3.
            Y = 0.4 * circ * O * pie * Math.Cos(A * pie) * -1
            X = 0.4 * circ * A * pie

        ElseIf (cnet = "moll") Then

            ' A = 0 already satisfies the equation below. At ±90 the solution puts theta0 at ±180,
            ' where 1 + cos(theta0) is zero. These cases therefore skip the iteration and keep A.
            If A = 0 Or A = 90 Or A = -90 Then

            Else
                ' Newton iteration in degrees for theta0 + sin theta0 = pi sin A, with the trig
                ' taken in radians, starting from theta0 = A. deltaz is each step converted back
                ' to degrees, and the loop stops once a step is under 1e-7. Halving theta0 gives
                ' the angle that replaces A.
                Dim theta0 As Double = 0
                theta0 = A
                deltaz = 100
                Do While Math.Abs(deltaz) > 1.0E-07
                    deltaz = -(theta0 * pie + Math.Sin(theta0 * pie) - PI * Math.Sin(A * pie)) / (1 + Math.Cos(theta0 * pie))
                    deltaz = deltaz / pie
                    theta0 = theta0 + deltaz
                Loop
                A = theta0 / 2
            End If

            ' At A = 0 and O = 180 with circ = 80, O * pie / PI is 1. That gives Y = -0.45 * 80 *
            ' 2 * sqrt2 ≈ -101.8 and X = 0.
            Y = 0.45 * circ * 2 * Math.Sqrt(2) * Math.Cos(A * pie) * (O * pie / PI) * -1
            X = 0.45 * circ * Math.Sqrt(2) * Math.Sin(A * pie)
        Else
            ' Builds a unit vector from RPITCH and RDIP. X is the cosine of RPITCH and the other
            ' two share its sine, so X*X + Y*Y + Z*Z = 1.
            X = Math.Cos(RPITCH * pie)
            Y = Math.Sin(RPITCH * pie) * Math.Cos(RDIP * pie) * -1
            Z = Math.Sin(RPITCH * pie) * Math.Sin(RDIP * pie) * -1

            ' The "o" code falls through and only scales X and Y by circ below. Every other code
            ' takes the azimuthal path and leaves through Exit Sub.
            If (cnet = "o") Then

            Else
                ' lambda is the azimuth of (X, Y). Math.Atan alone covers only -90 to 90 degrees,
                ' so for X <= 0 pi is subtracted to reach the opposite half-plane. X = 0 is nudged
                ' to 0.0001 to avoid dividing by zero. Example: X = -1, Y = 0 gives lambda = -pi,
                ' which plots on the negative X side.
                If X > 0 Then
                    lambda = Math.Atan(Y / X)
                Else
                    xnew = X
                    If X = 0 Then
                        xnew = 0.0001
                    End If
                    lambda = Math.Atan(Y / xnew) - PI
                End If

                ' Clamping Z keeps 1 - Z*Z above zero, so the arcsine formula below never divides
                ' by zero.
                If Z = 1 Then
                    Z = 0.9999
                End If

                If Z = -1 Then
                    Z = -0.9999
                End If
                ' phi is the arcsine of Z written with Atan. Taking its absolute value folds
                ' negative-Z points onto the same side, so both hemispheres plot inside one
                ' circle.
                phi = Math.Atan(Z / Math.Sqrt(-Z * Z + 1))
                phi = Math.Abs(phi)

                ' yflp is the distance from the centre. All three formulas give circ at phi = 0
                ' and 0 at phi = 90 degrees. At phi = 30 degrees with circ = 80, "w" gives 80 *
                ' tan 30° ≈ 46.2, "s" gives 80 * sqrt2 * sin 30° ≈ 56.6, and the linear default
                ' gives 80 * 120/180 ≈ 53.3.
                If cnet = "w" Then
                    yflp = circ * Math.Tan(PI / 4 - phi / 2)
                ElseIf cnet = "s" Then
                    yflp = circ * Math.Sqrt(2) * Math.Sin(PI / 4 - phi / 2)
                Else
                    yflp = circ * (PI - 2 * phi) / PI
                End If

                Y = yflp * Math.Sin(lambda)
                X = yflp * Math.Cos(lambda)
                Exit Sub
            End If
            X = circ * X
            Y = circ * Y

            If Z <= 0 And zo <= 0 Then

            End If
        End If

    End Sub

    ''' <summary>
    ''' Like the other projection items, this only stores its code in cnet and redraws.
    ''' </summary>
    Private Sub OrthogonalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrthogonalToolStripMenuItem.Click
        cnet = "o"
        Call redraw()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MollweideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MollweideToolStripMenuItem.Click
        cnet = "moll"
        Call redraw()
    End Sub

    Private Sub SansonFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SansonFToolStripMenuItem.Click
        cnet = "mSanson"
        Call redraw()
    End Sub

    Private Sub GallsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GallsToolStripMenuItem.Click
        cnet = "m"
        Call redraw()
    End Sub

    Private Sub WulfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WulfToolStripMenuItem.Click
        cnet = "w"
        Call redraw()
    End Sub

    Private Sub ScmidthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScmidthToolStripMenuItem.Click
        cnet = "s"
        Call redraw()
    End Sub

    ''' <summary>
    ''' Val parses the leading number and yields 0 when the text starts with none, so clearing the
    ''' box sets clon to 0. The value is only stored; nothing is redrawn.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        clon = Val(TextBox1.Text)

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        CLAT = Val(TextBox2.Text)

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        sinc = Val(TextBox4.Text)

    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves the preset "*.c97", which CloseFile_GMAP returns on, so nothing is
    ''' written. Exceptions are silently ignored.
    ''' </summary>
    Private Sub _mnuOpen_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuOpen_1.Click
        Try
            CMDialog1Save.Filter = "CON files (*.c97)|*.c97"
            CMDialog1Save.FilterIndex = 1
            CMDialog1Save.FileName = "*.c97"
            CMDialog1Save.ShowDialog()
            filename = CMDialog1Save.FileName
            Call CloseFile_GMAP(filename)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Settings are saved first because End terminates the application at once.
    ''' </summary>
    Private Sub _mnufileitem_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnufileitem_10.Click
        save_defaults()
        End
    End Sub

    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

    End Sub

    ''' <summary>
    ''' Resets every setting to its built-in value, then overrides a subset from the settings file
    ''' under gm_pat. Fields not in the file, such as sinc, circ, clon, CLAT and shade95col, always
    ''' start from these values.
    ''' </summary>
    Public Sub load_default()
        Dim ifile As Integer

        mo = "CON"
        nettest = "on"
        cnet = "moll"
        sinc = 30
        ' Atan(1) is pi/4, so PI is pi and pie converts degrees to radians.
        PI = Math.Atan(1) * 4
        pie = PI / 180
        circ = 80
        cr = 350
        ct = 200
        cf = 1
        clon = 0
        CLAT = 0
        md_zoom = 1
        vecred = 0.0
        nred = 0
        cred = 255
        vred = vbBlue

        draw_study = "n"
        draw_a95 = "y"
        draw_dpdm = "n"
        draw_symbol = "y"
        draw_age = "y"
        draw_connect = "y"
        draw_dec = "n"
        draw_select = ""
        symbol_select = 1
        maxalfa = 30
        splineselect = "q"
        splinename = "spline"
        intervalue = 1
        smooth = "200"
        ANGDIV = 5
        ANGACC = 5
        shade95 = "y"
        shade95col = Color.LightBlue

        ' Reads values in exactly the order save_defaults writes them; changing one list without
        ' the other shifts every later value into the wrong variable. A missing file keeps all
        ' defaults. A short or malformed file stops at the failing field because the Catch
        ' swallows the error, so earlier fields keep file values and later ones keep defaults.
        Dim filnam As String
        Try
            filnam = Dir(gm_pat & "\data\system\gmapwin2012.set")
            If filnam <> "" Then
                ifile = FreeFile()
                FileOpen(ifile, gm_pat & "\data\system\gmapwin2012.set", OpenMode.Input)
                Input(ifile, draw_study)
                Input(ifile, draw_dpdm)
                Input(ifile, draw_a95)
                Input(ifile, draw_symbol)
                Input(ifile, draw_dec)
                Input(ifile, draw_age)
                Input(ifile, draw_connect)


                Input(ifile, draw_select)

                Input(ifile, symbol_select)

                Input(ifile, cnet)
                Input(ifile, splineselect)

                Input(ifile, smooth)

                Input(ifile, splinename)

                Input(ifile, vecred)
                Input(ifile, nred)
                Input(ifile, cred)
                Input(ifile, vred)
                Input(ifile, maxalfa)
                Input(ifile, shade95)

            End If
        Catch
        End Try
        ' FileClose with no arguments closes every file opened through FileOpen, so the settings
        ' file is closed whether or not reading failed.
        FileClose()

    End Sub

    ''' <summary>
    ''' Output mode truncates the file, and WriteLine quotes strings so Input reads them back. The
    ''' order must match load_default. There is no error handling here, so a failing open raises to
    ''' the caller.
    ''' </summary>
    Public Sub save_defaults()
        Dim ifile As Integer
        ifile = FreeFile()

        FileOpen(ifile, gm_pat & "\data\system\gmapwin2012.set", OpenMode.Output)
        WriteLine(ifile, draw_study)
        WriteLine(ifile, draw_dpdm)
        WriteLine(ifile, draw_a95)
        WriteLine(ifile, draw_symbol)
        WriteLine(ifile, draw_dec)
        WriteLine(ifile, draw_age)
        WriteLine(ifile, draw_connect)
        WriteLine(ifile, draw_select)
        WriteLine(ifile, symbol_select)
        WriteLine(ifile, cnet)
        WriteLine(ifile, splineselect)
        WriteLine(ifile, smooth)
        WriteLine(ifile, splinename)
        WriteLine(ifile, vecred)
        WriteLine(ifile, nred)
        WriteLine(ifile, cred)
        WriteLine(ifile, vred)
        WriteLine(ifile, maxalfa)
        WriteLine(ifile, shade95)
        FileClose()

    End Sub

    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Dim Flag As Integer = 0


        ' The value 16 is passed to MDraw.CopyToClipboard unchanged. A positive return code is
        ' answered only with a beep.
        Flag += 16
        Dim retcode As Short
        retcode = MDraw.CopyToClipboard(Flag, Nothing)
        If retcode > 0 Then
            Beep()
        End If
    End Sub

    Private Sub SaveAsWMFFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsWMFFileToolStripMenuItem.Click
        Dim cdlg As SaveFileDialog
        cdlg = New SaveFileDialog
        cdlg.Title = "Save Picture to Vector File"
        cdlg.Filter = "Supported Formats|*.wmf|Picture File (*.wmf)|*.wmf"
        cdlg.CheckFileExists = False
        cdlg.FileName = "*.wmf"
        ' Display the common dialog.

        Dim szFile As Object
        ' A cancelled dialog yields an empty name, and the method returns without saving.
        szFile = IIf(cdlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK, cdlg.FileName, "")
        cdlg.Dispose()
        If szFile.ToString = "" Then Exit Sub
        MDraw.SavePicture(szFile, 0)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes the shared data to filename, choosing the format by the last three characters
    ''' upper-cased, so "x.c97" and "x.C97" behave alike. Other extensions write nothing. The
    ''' placeholders "*.vgp" and "*.c97" from a cancelled dialog return at once. On any error a
    ''' message is shown and ifile is closed.
    ''' </summary>
    Public Sub CloseFile_GMAP(ByRef filename As String)
        Dim lev As Integer
        Dim ifile As Short

        Dim ilev As Object
        Dim i As Integer
        Dim Length1 As Integer
        Dim ext As String

        Dim root As String
        Dim lene As Integer
        'Error Handler
        Try
            If filename = "*.vgp" Then Exit Sub
            If filename = "*.c97" Then Exit Sub

            ext = UCase(Microsoft.VisualBasic.Strings.Right(filename, 3))
            lene = Len(filename)
            For i = 1 To lene
                If Mid(filename, i, 1) = "\" Then
                    lev = i
                    root = Mid(filename, i + 1, lene - 4 - i)
                End If
            Next

            ' An existing file is deleted first because Random mode does not truncate. Without
            ' this, writing fewer records over a longer file would leave old records after lencon.
            If ext = "C97" Then
                Dim check_file As String = Dir(filename)
                If check_file <> "" Then Kill(filename)
                'Open encoded file
                ifile = FreeFile()

                ' Each 8-byte record lev holds h(lev) and v(lev) through RECCON. Records are
                ' numbered 1 to lencon to match the arrays.
                FileOpen(ifile, filename, OpenMode.Random, , , 8)
                For lev = 1 To lencon
                    RECCON.CNLONG = h(lev)
                    RECCON.CNLAT = v(lev)
                    FilePut(ifile, RECCON, lev)
                Next lev
                FileClose(ifile)
            End If

            ' For each of the lenvgp entries, writes the gp line and then ten vgp values with two
            ' decimals, so 3.14159 becomes "3.14". WriteLine wraps each value in quotes.
            If ext = "VGP" Then
                ifile = FreeFile()
                FileOpen(ifile, filename, OpenMode.Output)
                For lev = 1 To lenvgp
                    PrintLine(ifile, gp(lev))
                    For ilev = 1 To 10
                        WriteLine(ifile, VB6.Format(vgp(ilev, lev), "0.00"))
                    Next ilev

                Next lev
                FileClose(ifile)
            End If

            Exit Sub

        Catch
            MsgBox("Error occurred trying to close file", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            FileClose(ifile)
        End Try
    End Sub

    Private Sub _mnuConItem_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuConItem_0.Click
        mo = "CON"
        Call redraw()
    End Sub

    Private Sub MDraw_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDraw.Scroll

    End Sub

    Private Sub DrawToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' DefaultRotFile is set before MRotFile.Open, so it changes even if opening fails. The
    ''' rotation-engine menu is enabled only when Open returns without throwing; errors are ignored.
    ''' </summary>
    Private Sub ReadGPlatesRotationFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CMDialog3Open.Filter = "GPlates Rotation File (*.rot)|*.rot"
            CMDialog3Open.FilterIndex = 1
            CMDialog3Open.FileName = "*.rot"
            CMDialog3Open.ShowDialog()
            [Global].DefaultRotFile = CMDialog3Open.FileName
            MRotFile.Open([Global].DefaultRotFile, MRotFile.Parlen)
            Me.RotationEngineToolsToolStripMenuItem.Enabled = True
        Catch
        End Try
    End Sub

    Private Sub RotationFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reads a shapefile through ShapeModule and lists the shape count and field names in ListBox1.
    ''' It then copies every shape's points into the shared arrays and redraws in CON mode.
    ''' </summary>
    Private Sub ReadArcGISShapefileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadArcGISShapefileToolStripMenuItem.Click, ImportShapeFilesToolStripMenuItem.Click
        Dim lat As Single
        Dim lon As Single
        Dim m As Integer
        Dim u As Integer
        Dim THIS_RECORD As String
        Try
            With CMDialog3Open
                .FileName = ""
                .Title = "Open Shapefile"
                .Filter = "ShapeFiles (*.shp)|*.shp"
                .ShowDialog()
                If Len(.FileName) = 0 Then Exit Sub

                THIS_RECORD = .FileName
            End With

            ShapeModule.Read_ShapeFile((THIS_RECORD))
            [Global].PLATESfileName = THIS_RECORD

            u = rsShapes.RecordCount
            ListBox1.Items.Clear()
            ListBox1.Items.Add(Str(u) & " shapes")
            ListBox1.Items.Add("")

            With rsShapes

                ' Lists fields 0 through Count-7, so the last six fields of rsShapes are not
                ' shown.
                For ShapeModule.i = 0 To .Fields.Count - 7

                    ListBox1.Items.Add(.Fields(ShapeModule.i).Name)

                Next

            End With

            ListBox1.Refresh()
            rsShapes.MoveFirst()

            With rsShapes

                ' Points are packed into h (LongArray2) and v (LatArray2) from index 1, and the
                ' pair 501/99 is appended after every shape. Example: shapes of 3 and 2 points
                ' fill 1-3, the pair at 4, 5-6, and the pair at 7. lencon ends at 8, and the
                ' decrement below leaves 7.
                lencon = 1

                ' ShapeModule.i and j are shared module fields, not locals, so they keep their
                ' final values after these loops.
                For ShapeModule.i = 1 To u
                    ' POINTS is a count, so m is the last zero-based index, and PolyInfo stores
                    ' that index rather than the count.
                    m = .Fields("POINTS").Value - 1
                    PolyInfo(ShapeModule.i) = m
                    For ShapeModule.j = 0 To m

                        lat = .Fields("LatArray2").Value(ShapeModule.j)
                        lon = .Fields("LongArray2").Value(ShapeModule.j)
                        h(lencon) = lon
                        v(lencon) = lat
                        lencon = lencon + 1
                        LatA(ShapeModule.i, ShapeModule.j) = lat
                        LongA(ShapeModule.i, ShapeModule.j) = lon
                    Next


                    h(lencon) = 501
                    v(lencon) = 99
                    lencon = lencon + 1
                    rsShapes.MoveNext()

                Next

            End With

            lencon = lencon - 1

            POLYS = u

            FileClose()


            ViewShapefileInfoToolStripMenuItem.Enabled = True
            mo = "CON"
            Call redraw()
        Catch ex As Exception
            MsgBox("Error occurred trying to read shapefile: " & ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ShapeFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PlateVelocitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlateVelocitiesToolStripMenuItem.Click
        ' Shown modally; the handler waits until the dialog closes.
        Dim o As New Speed
        o.ShowDialog()
    End Sub

    Private Sub FindOrCalculateRotationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindOrCalculateRotationsToolStripMenuItem.Click
        Dim o As New THT_FindEulerPole
        o.ShowDialog()
    End Sub

    Private Sub RotationEngineToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationEngineToolsToolStripMenuItem.Click

    End Sub

    Private Sub CalculateEulerPolesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateEulerPolesToolStripMenuItem.Click
        Dim o As New CalculateEuler
        o.ShowDialog()
    End Sub

    Private Sub AddEulerPolesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEulerPolesToolStripMenuItem.Click
        Dim o As New Add_Euler
        o.ShowDialog()
    End Sub

    ''' <summary>
    ''' The save dialog is also set to continent files, so a later save starts with the same filter.
    ''' Dir returns an empty string when no file matches, which shows the warning instead of
    ''' opening.
    ''' </summary>
    Private Sub _mnuOpen_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuOpen_0.Click
        Dim filname As String
        Try
            CMDialog1Open.Filter = "Continent Files (*.c97)|*.c97"
            CMDialog1Save.Filter = "Continent Files (*.c97)|*.c97"
            CMDialog1Open.FilterIndex = 1
            CMDialog1Save.FilterIndex = 1

            CMDialog1Open.FileName = "*.c97"
            CMDialog1Save.FileName = "*.c97"
            CMDialog1Open.ShowDialog()
            filename = CMDialog1Open.FileName
            filname = Dir(filename)
            If filname <> "" Then
                OpenFile(filename)
            Else
                Dim mymsg = "Continent file not found"
                MsgBox(mymsg, MsgBoxStyle.Critical, "Warning")
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            CMDialog1Open.Filter = "VGP Files (*.vgp)|*.vgp"
            CMDialog1Open.FilterIndex = 1
            CMDialog1Open.FileName = "*.vgp"
            ' Unlike the c97 handlers, cancelling here returns before anything is read. merge is
            ' cleared before calling open_vgp.
            If CMDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            filevgp = CMDialog1Open.FileName
            merge = ""
            OPENSAVE.open_vgp(filevgp, merge)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' frmgrid is modal. If the table set do_redraw, one redraw happens here and the flag is
    ''' cleared.
    ''' </summary>
    Private Sub TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripMenuItem.Click
        Dim gridform As New frmgrid
        gridform.ShowDialog()
        If do_redraw = True Then
            do_redraw = False
            Call redraw()
        End If

    End Sub

End Class
