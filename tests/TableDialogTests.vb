' The VGP table's data and calculation dialogs, each driven through the table's menu with the
' dialog answered as a user would.
Public Class TableDialogTests
    Implements IDisposable
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "tabletest_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Saved for Dispose, since SplinePath moves the process's current directory into the data
    ''' folder.
    ''' </summary>
    Private ReadOnly oldDir As String = Environment.CurrentDirectory
    Private ReadOnly grid As frmgrid

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' The table's file jobs work under gm_pat, so they write into this test's own folder.
        OPENSAVE.gm_pat = dir
        ' The calculations turn degrees into radians with pie, so both values are set before any
        ' job runs: 180 * pie = PI.
        OPENSAVE.PI = Math.Atan(1) * 4
        OPENSAVE.pie = OPENSAVE.PI / 180
        ' gridmode and Tcancel are shared module state; clearing them keeps an earlier test's mode
        ' or cancel from reaching this one, and several tests check gridmode afterwards.
        OPENSAVE.gridmode = ""
        OPENSAVE.Tcancel = 0
        Dialogs.Reset()
        ' Built after the shared state is set; every test then drives this one grid through its
        ' menu items.
        grid = New frmgrid
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = oldDir
        Directory.Delete(dir, True)
    End Sub

    ' Rows as name, then the ten values (Dec, Inc, a95, site lat, site lon, pole lat, pole lon, dp, dm, age).
    Private Sub SetRows(ParamArray rows As Object()())
        ' The module arrays are 1-based and column-major: row i's name goes to gp(i) and its value
        ' j goes to vgp(j, i).
        For i = 1 To rows.Length
            OPENSAVE.gp(i) = CStr(rows(i - 1)(0))
            For j = 1 To 10
                OPENSAVE.vgp(j, i) = CDbl(rows(i - 1)(j))
            Next
        Next
        ' lenvgp is how many rows count; entries past it are left as they were.
        OPENSAVE.lenvgp = rows.Length
    End Sub

    Private Function Shown() As DataView
        Return DirectCast(grid.DataGridView1.DataSource, DataView)
    End Function

    Private Shared Sub Near(expected As Double, actual As Double, Optional tol As Double = 0.01)
        Assert.InRange(actual, expected - tol, expected + tol)
    End Sub

    <Fact>
    Public Sub AddARow_AddsTheEnteredRow()
        SetRows({"7 first", 10, 20, 3, 40, 50, 60, 70, 2, 4, 100})
        ' Answer must be queued before the menu click that opens the dialog; the handler fills the
        ' form and presses its OK.
        Dialogs.Answer(Of frmEdVgp)(Sub(f)
                                        f.Text1.Text = "5 added"
                                        For j = 1 To 10
                                            ' Text2 to Text11 take the ten values, value j being
                                            ' 1.5 j, so vgp(3, 2) = 4.5 and vgp(10, 2) = 15.
                                            f.Controls("Text" & (j + 1)).Text = CStr(j * 1.5)
                                        Next
                                        f.Command1.PerformClick()
                                    End Sub)
        grid.mnuAdd.PerformClick()

        Assert.Equal(2, OPENSAVE.lenvgp)
        Assert.Equal("5 added", OPENSAVE.gp(2))
        Assert.Equal(4.5, OPENSAVE.vgp(3, 2))
        Assert.Equal(15.0, OPENSAVE.vgp(10, 2))
        Assert.Equal(2, Shown().Count)
    End Sub

    <Fact>
    Public Sub PoleReference_ComparesEachDirectionWithTheReferencePole()
        ' The direction expected at the site from pole (80, 100) shows no rotation and no flattening.
        SetRows({"x", 0, 0, 5, 30, 20, 80, 100, 0, 0, 50})
        EULSUB.dec_inc_calc()
        Dialogs.Answer(Of frmPolref)(Sub(f)
                                         f.Text1.Text = "80" : f.Text2.Text = "100" : f.Text3.Text = "4"
                                         f.Command1.PerformClick()
                                     End Sub)
        Dialogs.AnswerMessage("OK")
        grid._mnuCalcItem_2.PerformClick()

        ' The dialog's entries land in the module's reference fields and switch the grid to polref
        ' mode, whose Rotation, Flattening and +/- R columns are read next.
        Assert.Equal(80.0, OPENSAVE.prlat)
        Assert.Equal(4.0, OPENSAVE.A95REF)
        Assert.Equal("polref", OPENSAVE.gridmode)
        Near(0, CDbl(Shown()(0)("Rotation")), 0.11)
        Near(0, CDbl(Shown()(0)("Flattening")), 0.11)
        ' Both in degrees: 0.8 * Sqrt(7.9 ^ 2 + 4 ^ 2), 7.9 being the a95 of 5 at the inclination 50.5.
        Assert.Equal(7.1, CDbl(Shown()(0)("+/- R")))
    End Sub

    <Fact>
    Public Sub PaleolatitudeReference_GivesThePaleolatitudeOfTheReferenceSite()
        ' With the pole at 90N, each site's palaeolatitude is its own latitude, so the reference
        ' site at 30N gets 30.
        SetRows({"x", 0, 0, 5, 10, 10, 90, 0, 0, 0, 50})
        Dialogs.Answer(Of frmPallat)(Sub(f)
                                         f.Text1.Text = "30" : f.Text2.Text = "20"
                                         f.Command1.PerformClick()
                                     End Sub)
        Dialogs.AnswerMessage("OK")
        grid._mnuCalcItem_4.PerformClick()

        ' 30.0F because rlat is compared as a Single.
        Assert.Equal(30.0F, OPENSAVE.rlat)
        Assert.Equal("pallat", OPENSAVE.gridmode)
        Near(30, CDbl(Shown()(0)("PalLat")), 0.05)
        ' tan(I) = 2 tan(30)
        Near(49.11, OPENSAVE.vgp(2, 1))
    End Sub

    <Fact>
    Public Sub SingleVgp_GivesThePoleOfADirection()
        ' Dec 0, Inc 45 at 45N 10E: the pole lies 63.43 degrees north along the meridian, over the
        ' geographic pole: 71.57N 190E; dp = 0.8 a95, dm = 1.265 a95.
        Dim pole As String() = Nothing
        Dialogs.Answer(Of frmVGP)(Sub(f)
                                      f.Text1.Text = "0" : f.Text2.Text = "45" : f.Text3.Text = "4"
                                      f.Text4.Text = "45" : f.Text5.Text = "10"
                                      f.Command1.PerformClick()
                                      pole = {f.Text6.Text, f.Text7.Text, f.Text8.Text, f.Text9.Text}
                                      f.Command2.PerformClick()
                                  End Sub)
        grid.mnuSingle.PerformClick()

        ' Read after Command1 and before Command2 closes the form. tan(45) = 2 cot p gives p =
        ' 63.43, and 45 + 63.43 = 108.43 passes 90, so the pole is 180 - 108.43 = 71.57 and 10 +
        ' 180 = 190; dp and dm are 0.8 * 4 = 3.20 and 1.265 * 4 = 5.06.
        Assert.Equal({"71.57", "190.00", "3.20", "5.06"}, pole)
    End Sub

    <Fact>
    Public Sub NonDipoleCorrection_GivesTheDipoleInclinationOfTheZonalField()
        ' At colatitude 60 a field with G3 = 0.1 has tan(I) = Z / H; the dipole's is 2 cot(60).
        Dim th = 60 * OPENSAVE.pie, g3 = 0.1
        ' At colatitude 60, Z = 1 + 0.1 * (1.25 - 3) = 0.825 and H = 0.866 + 0.1 * (1.624 - 1.299)
        ' = 0.898, so the row's inclination is atan(0.918) = 42.56 against the dipole's 49.11.
        Dim z = 2 * Math.Cos(th) + g3 * (10 * Math.Cos(th) ^ 3 - 6 * Math.Cos(th))
        Dim h = Math.Sin(th) + g3 * (7.5 * Math.Cos(th) ^ 2 * Math.Sin(th) - 1.5 * Math.Sin(th))
        ' The site is at 0N 0E with Dec 0, so the recalculated pole lies on the site's meridian.
        SetRows({"x", 0, Math.Atan(z / h) / OPENSAVE.pie, 5, 0, 0, 0, 0, 0, 0, 50})
        Dialogs.Answer(Of frmNONDIPOL)(Sub(f)
                                           f.Text1.Text = "0" : f.Text2.Text = "0.1"
                                           f.Command1.PerformClick()
                                       End Sub)
        grid.mnuG3.PerformClick()

        Near(Math.Atan(2 / Math.Tan(th)) / OPENSAVE.pie, OPENSAVE.vgp(2, 1), 0.2)
        ' The pole recalculated from it: 60 degrees along the meridian from the equatorial site.
        Near(60, OPENSAVE.vgp(6, 1), 0.2)
    End Sub

    <Fact>
    Public Sub ExcelImport_ReadsTheRowsOfTheTablesOwnExport()
        ' As Export > Excel writes it: tab-separated, a header line, a tab after every cell.
        Dim file = Path.Combine(dir, "list.xls")
        ' Every line ends in a tab, so splitting gives an empty last cell; the first line is the
        ' header, not a row.
        IO.File.WriteAllText(file,
            "CLPOL CODE" & vbTab & "Dec" & vbTab & "Inc" & vbTab & "a95" & vbTab & "GLat" & vbTab & "GLon" & vbTab & "Plat" & vbTab & "Plon" & vbTab & "Dp" & vbTab & "Dm" & vbTab & "Age" & vbTab & vbCrLf &
            "7 Baltica" & vbTab & "12.50" & vbTab & "-40.00" & vbTab & "5.00" & vbTab & "60.00" & vbTab & "15.00" & vbTab & "20.00" & vbTab & "170.00" & vbTab & "3.00" & vbTab & "6.00" & vbTab & "420.00" & vbTab & vbCrLf &
            "3 Laurentia" & vbTab & "200.00" & vbTab & "35.00" & vbTab & "8.00" & vbTab & "45.00" & vbTab & "-75.00" & vbTab & "-10.00" & vbTab & "150.00" & vbTab & "5.00" & vbTab & "9.00" & vbTab & "550.00" & vbTab & vbCrLf)
        Dialogs.Answer(Of ReadExcel)(Sub(f)
                                         f.Text1.Text = file
                                         f.Command1.PerformClick()
                                     End Sub)
        grid.ExcelFileToolStripMenuItem.PerformClick()

        Assert.Equal(2, OPENSAVE.lenvgp)
        Assert.Equal("3 Laurentia", OPENSAVE.gp(2))
        ' The ten cells after the name fill vgp(1..10, 1) in file order.
        Assert.Equal({12.5, -40, 5, 60, 15, 20, 170, 3, 6, 420}, Enumerable.Range(1, 10).Select(Function(j) OPENSAVE.vgp(j, 1)).ToArray())
        Assert.Equal(550.0, OPENSAVE.vgp(10, 2))
        Assert.Equal(2, Shown().Count)
    End Sub

    <Fact>
    Public Sub SplinePath_PassesNearThePoles()
        ' The two outside programs (stand-ins, built beside the program) go into the data folder;
        ' the job works in the current directory.
        Dim bin = AppDomain.CurrentDomain.BaseDirectory
        For Each exe In {"Spline2015.exe", "Interpolate2015.exe"}
            IO.File.Copy(Path.Combine(bin, exe), Path.Combine(dir, exe))
        Next
        Environment.CurrentDirectory = dir
        Dim poles As Double()() = {New Double() {10, 80, 0}, New Double() {20, 76, 25}, New Double() {30, 71, 42}, New Double() {40, 65, 60}, New Double() {50, 60, 75}}
        ' Five poles at ages 10 to 50 Ma: the age goes to column 10 and the pole's lat and lon go
        ' to columns 6 and 7.
        SetRows(poles.Select(Function(p) New Object() {"7 p", 0, 0, 5, 0, 0, p(1), p(2), 0, 0, p(0)}).ToArray())
        Dialogs.Answer(Of frmApwp)(Sub(f)
                                       f.Text1.Text = "5" : f.Option1.Checked = True : f.Text2.Text = "spline"
                                       f.Text3.Text = "5" : f.Text4.Text = "5" : f.Text5.Text = "5"
                                       f.CheckBox1.Checked = True
                                       f.Command1.PerformClick()
                                   End Sub)
        Dialogs.AnswerMessage("OK")
        grid.mnuSp.PerformClick()

        ' The resampled path, loaded as the table: every 5 Ma from 10 to 50.
        Assert.EndsWith("spline.vgp", OPENSAVE.filevgp)
        ' From 10 to 50 Ma every 5 Ma gives (50 - 10) / 5 + 1 = 9 rows.
        Assert.Equal(9, OPENSAVE.lenvgp)
        For Each p In poles
            ' The resampled row at the input pole's age: 30 Ma gives (30 - 10) / 5 + 1 = 5.
            Dim i = CInt((p(0) - 10) / 5) + 1
            Assert.Equal(p(0), OPENSAVE.vgp(10, i))
            Dim arc As Double
            ' ARC takes longitude before latitude for each pole and returns the arc between them
            ' in arc; within 2 degrees counts as passing near.
            OPENSAVE.ARC(p(2), p(1), OPENSAVE.vgp(7, i), OPENSAVE.vgp(6, i), arc)
            Assert.InRange(arc, 0, 2)
        Next
    End Sub
End Class
