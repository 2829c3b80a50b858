''' <summary>
''' Drives the VGP table's plotting, comparison, rotation and dating jobs from the main window's
''' menu, then checks the charts, dialog contents and module arrays they leave. SetTable fills the
''' shared OPENSAVE arrays, and WriteVgp writes a .vgp file for the jobs that read a second path.
''' InTable opens the table through the main window's Table menu item, runs a job on it, and then
''' checks that no queued dialog answer is left over. Dialog answers must be queued before the menu
''' click that opens their form. All tests of the class share one main window, which is started
''' again only when another default instance has replaced it.
''' </summary>
Public Class TablePlotTests
    Implements IDisposable

    ' Plate 701 relative to the absolute frame, the model reaching back to 20 Ma.
    Private Const MODEL As String =
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  20.0   25.0   35.0  -10.0  000" & vbLf

    ''' <summary>
    ''' GetTempFileName creates the file; each test reuses it for the .vgp or rotation-model text it
    ''' needs, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly tmp As String = Path.GetTempFileName()
    ''' <summary>
    ''' Shared so that one main window outlives the per-test instances of the class.
    ''' </summary>
    Private Shared editor As frmEditor

    Public Sub New()
        ' One main window for the class, started again when another class has started its own.
        If editor Is Nothing OrElse editor IsNot GMAP2015.My.MyProject.Forms.frmEditor Then
            editor = TestProgram.StartMainWindow(TestProgram.NewDataFolder())
            editor.Hide()
        End If
        Dialogs.Reset()
        ' As load_default sets them at start; ROFN3 (adder) reads them.
        OPENSAVE.PI = Math.Atan(1) * 4
        OPENSAVE.pie = OPENSAVE.PI / 180
        ' Cleared because other tests set a selected plate, 701 or 302 among them.
        [Global].Selected_Plate = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(tmp)
    End Sub

    ' The table: per row site lat, lon, pole lat, lon, age (the other columns 0).
    Private Shared Sub SetTable(ParamArray rows As Double()())
        OPENSAVE.lenvgp = rows.Length
        For i = 1 To rows.Length
            OPENSAVE.gp(i) = "row" & i
            ' All ten columns are zeroed first, so Dec, Inc, a95, dp and dm from an earlier test's
            ' table can't leak in.
            For j = 1 To 10
                OPENSAVE.vgp(j, i) = 0
            Next
            OPENSAVE.vgp(4, i) = rows(i - 1)(0) : OPENSAVE.vgp(5, i) = rows(i - 1)(1)
            OPENSAVE.vgp(6, i) = rows(i - 1)(2) : OPENSAVE.vgp(7, i) = rows(i - 1)(3)
            OPENSAVE.vgp(10, i) = rows(i - 1)(4)
        Next
    End Sub

    ' Runs job on the table as the main window's VGP > Table and Analysis opens it.
    Private Shared Sub InTable(ByVal job As Action(Of frmgrid))
        Dialogs.InForm(editor.TableToolStripMenuItem, job)
        ' Checked after the job, so an answer queued for a dialog that never opened fails the
        ' test.
        Assert.Equal(0, Dialogs.Unanswered)
    End Sub

    ' A .vgp file as the table's Save writes it: the name, then the ten values a line each.
    Private Sub WriteVgp(ParamArray rows As Double()())
        Dim sb As New Text.StringBuilder
        For Each r In rows
            sb.AppendLine("other")
            For Each x In {0, 0, 0, r(0), r(1), r(2), r(3), 0, 0, r(4)}
                ' InvariantCulture keeps a period as the decimal mark whatever the machine's
                ' culture.
                sb.AppendLine(x.ToString(Globalization.CultureInfo.InvariantCulture))
            Next
        Next
        IO.File.WriteAllText(tmp, sb.ToString())
    End Sub

    ' A series' points as x1, y1, x2, y2, ...
    Private Shared Function Points(s As dotnetCHARTING.WinForms.Series) As Double()
        ' Each element adds its X then its Y, so pts(0) and pts(1) are the first point.
        Return s.Elements.SelectMany(Function(e) {e.XValue, e.YValue}).ToArray()
    End Function

    <Fact>
    Public Sub Histogram_CountsTheAgesInTenMaBins()
        SetTable({0, 0, 80, 0, 5}, {0, 0, 80, 0, 12}, {0, 0, 80, 0, 18}, {0, 0, 80, 0, 25}, {0, 0, 80, 0, 10})
        Dim pts() As Double = Nothing
        InTable(Sub(g)
                    g.mnuAge.PerformClick()
                    ' The histogram is taken from the open forms after the click, as the last one
                    ' of its type, rather than answered through Dialogs.
                    Dim f = Application.OpenForms.OfType(Of GraphHistograms)().Last()
                    pts = Points(f.Chart1.SeriesCollection(0))
                    f.Close()
                End Sub)
        ' 5 | 10, 12, 18 | 25: each bin its two edges at its count.
        Assert.Equal({0.0, 1, 10, 1, 10, 3, 20, 3, 20, 1, 30, 1}, pts)
    End Sub

    <Fact>
    Public Sub Palaeolatitude_Is90LessTheSiteToPoleArc()
        ' Site 30N under the pole at 90N is 60 degrees away, giving 30; site 10S 0E and pole 45N
        ' 0E are 55 degrees apart, giving 35.
        SetTable({30, 20, 90, 0, 10}, {-10, 0, 45, 0, 50})
        Dim pts() As Double = Nothing
        InTable(Sub(g)
                    Dialogs.Answer(Of GraphicsLatitude)(Sub(f)
                                                            pts = Points(f.Chart1.SeriesCollection(0))
                                                            f.Close()
                                                        End Sub)
                    g.mnuplalat.PerformClick()
                End Sub)
        ' Even positions hold ages and odd ones palaeolatitudes, compared to six decimals.
        Assert.Equal({10.0, 50.0}, {pts(0), pts(2)})
        Assert.Equal(30.0, pts(1), 6) : Assert.Equal(35.0, pts(3), 6)
    End Sub

    <Fact>
    Public Sub Compare_ZeroAgainstItself_FiveForAPathFiveDegreesNorth_TableKept()
        SetTable({0, 0, 60, 30, 10}, {0, 0, 50, 40, 20}, {0, 0, 70, 100, 30})
        Dim mean As New List(Of String), lines As New List(Of String)
        InTable(Sub(g)
                    For Each shift In {0.0, 5.0}
                        ' The shifted copy is also 1 Ma older, so the nearest age is taken.
                        WriteVgp({0, 0, 60 + shift, 30, 10 + shift / 5}, {0, 0, 50 + shift, 40, 20 + shift / 5}, {0, 0, 70 + shift, 100, 30 + shift / 5})
                        Dialogs.Answer(Of frmCompare)(Sub(f)
                                                          f.Text1.Text = tmp
                                                          f.Command2.PerformClick()
                                                          ' Text2 holds the mean distance and List1 the
                                                          ' per-pole lines, both read before Command3 closes
                                                          ' the form.
                                                          mean.Add(f.Text2.Text)
                                                          lines.Add(CStr(f.List1.Items(2)))
                                                          f.Command3.PerformClick()
                                                      End Sub)
                        g.CompareAPWPathsOrPolesToolStripMenuItem.PerformClick()
                    Next
                End Sub)
        ' Each shifted pole lies 5 degrees north along its own meridian, so every pair is exactly
        ' 5 apart, and so is the mean.
        Assert.Equal({"0.00", "5.00"}, mean)
        Assert.EndsWith(vbTab & "31.0" & vbTab & "75.0" & vbTab & "100.0" & vbTab & "5.00", lines(1))
        Assert.Equal(3, OPENSAVE.lenvgp)
        ' Comparing reads the file without loading it, so the table keeps its rows, poles and
        ' names.
        Assert.Equal({60.0, 70.0, "row1"}, {OPENSAVE.vgp(6, 1), OPENSAVE.vgp(6, 3), OPENSAVE.gp(1)})
    End Sub

    <Fact>
    Public Sub NewFrame_TurnsEachPoleByThePlatesRotationAtItsAge()
        IO.File.WriteAllText(tmp, MODEL)
        ' The model must be open before the click, since the job turns the poles with it.
        MRotFile.Open(tmp, MRotFile.Parlen)
        ' The 30 Ma row is older than the model reaches, so its pole stays.
        SetTable({0, 0, 60, 30, 20}, {0, 0, 50, 40, 30})
        InTable(Sub(g)
                    Dialogs.Answer(Of frmNewFrame)(Sub(f)
                                                       f.Text1.Text = "701"
                                                       f.Command2.PerformClick()
                                                   End Sub)
                    g.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.PerformClick()
                End Sub)
        Dim lat As Double = 60, lon As Double = 30
        ' The expected pole is the model's 20 Ma rotation, about 25N 35E by -10 degrees, applied
        ' to row 1's 60N 30E.
        RotationModule.rotate(25, 35, -10, lat, lon)
        Assert.Equal(0, OPENSAVE.Tcancel)
        ' The table keeps the two decimals it shows.
        Assert.Equal(lat, OPENSAVE.vgp(6, 1), 2)
        ' The table stores longitudes from 0 to 360, while rotate may return a negative one.
        Assert.Equal((lon + 360) Mod 360, OPENSAVE.vgp(7, 1), 2)
        Assert.Equal({50.0, 40.0}, {OPENSAVE.vgp(6, 2), OPENSAVE.vgp(7, 2)})
    End Sub

    <Fact>
    Public Sub DatePole_GivesTheAgesOfThePathWithinA95_NoneForAFarPole()
        SetTable({0, 0, 80, 0, 10}, {0, 0, 70, 0, 20}, {0, 0, 50, 0, 30})
        Dim found As New List(Of String)
        InTable(Sub(g)
                    For Each pole In {({"75", "0", "6"}), ({"-30", "180", "10"})}
                        Dialogs.Answer(Of frmDatePole)(Sub(f)
                                                           f.Text1.Text = pole(0) : f.Text2.Text = pole(1) : f.Text3.Text = pole(2)
                                                           f.Command1.PerformClick()
                                                           found.Add(f.List1.Items.Count & ": " & f.Text4.Text)
                                                           f.Command2.PerformClick()
                                                       End Sub)
                        g.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.PerformClick()
                    Next
                End Sub)
        ' 75N 0E is 5 degrees from the 10 and 20 Ma poles, within the a95 of 6, and 25 degrees
        ' from the 30 Ma pole; 30S 180E is far from all three.
        Assert.Equal({"2: 10.0 - 20.0 Ma", "0: None"}, found)
    End Sub

    <Fact>
    Public Sub TimeScale_ListsTheCambrianFrom541To485_4()
        Dim cambrian As String = ""
        InTable(Sub(g)
                    Dialogs.Answer(Of frmPhanerozoicTimeScale)(Sub(f)
                                                                   For Each r As DataGridViewRow In f.DataGridView1.Rows
                                                                       If CStr(r.Cells(0).Value) = "Cambrian" Then cambrian = r.Cells(1).Value & " " & r.Cells(2).Value
                                                                   Next
                                                                   f.Command1.PerformClick()
                                                               End Sub)
                    g.ToolStripMenuItem3.PerformClick()
                End Sub)
        ' Cell 1 holds the period's younger age and cell 2 its older one, so 485.4 comes first.
        Assert.Equal("485.4 541.0", cambrian)
    End Sub
End Class
