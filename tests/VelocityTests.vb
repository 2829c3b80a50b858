' The plate-velocity window (GPlates Utilities > Plate Velocities of the main window) and the
' velocity window of the VGP table (Analyze Velocity), each driven as the program opens it.
Public Class VelocityTests
    ' Plate 302 turns about the pole 0N 100E: a point at 0N 10E lies 1, 3 and 4 degrees north at
    ' 10, 20 and 40 Ma. Plate 701 stays (the reference plate the window opens with).
    Private Const MODEL As String =
        "302   0.0    0.0  100.0    0.0  000 !Baltica" & vbLf &
        "302  10.0    0.0  100.0   -1.0  000" & vbLf &
        "302  20.0    0.0  100.0   -3.0  000" & vbLf &
        "302  40.0    0.0  100.0   -4.0  000" & vbLf &
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  40.0   90.0    0.0    0.0  000" & vbLf

    Private ReadOnly data As String = TestProgram.NewDataFolder()

    ' Loads the model as the main window does, opens the Speed window from the main window's menu
    ' and hands it to act.
    Private Sub InSpeed(ByVal act As Action(Of Speed))
        [Global].DefaultRotFile = Path.Combine(data, "model.rot")
        IO.File.WriteAllText([Global].DefaultRotFile, MODEL)
        MRotFile.Open([Global].DefaultRotFile, MRotFile.Parlen)
        Dim ed = GMAP2015.My.MyProject.Forms.frmEditor
        [Global].Selected_Plate = 701
        Dialogs.Reset()
        Dialogs.Answer(Of Speed)(Sub(f)
                                     f.Text1.Text = "20" : f.Text2.Text = "0" : f.Text3.Text = "-10"
                                     f.Text4.Text = "302" : f.Text5.Text = "0" : f.Text6.Text = "10"
                                     act(f)
                                 End Sub)
        ed.PlateVelocitiesToolStripMenuItem.PerformClick()
    End Sub

    ' A series' points as x1, y1, x2, y2, ... rounded to 2 decimals.
    Private Shared Function Points(ByVal s As dotnetCHARTING.WinForms.Series) As Double()
        Return s.Elements.SelectMany(Function(e) {Math.Round(e.XValue, 2), Math.Round(e.YValue, 2)}).ToArray()
    End Function

    ' The table's rows as their cells joined by spaces.
    Private Shared Function Rows(ByVal f As Speed) As String()
        Return DirectCast(f.DataGridView1.DataSource, DataView).Cast(Of DataRowView)().Select(Function(r) String.Join(" ", r.Row.ItemArray)).ToArray()
    End Function

    ' Answers the next plate list by picking its index-th plate (OK).
    Private Shared Sub PickPlate(ByVal index As Integer)
        Dialogs.Answer(Of PlatesId)(Sub(p)
                                        p.List1.SelectedIndex = index
                                        p.Command2.PerformClick()
                                    End Sub)
    End Sub

    ' Clicks a link label as the user does (raises its LinkClicked).
    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub Speed_Calculate_TableAndLatitudeChartFromTheModel()
        Dim shown() As String = Nothing, pts() As Double = Nothing, title As String = ""
        InSpeed(Sub(f)
                    title = f.Text & "|" & f.plate.Text
                    f.Button1.PerformClick()
                    shown = Rows(f)
                    pts = Points(f.Chart1.SeriesCollection(0))
                    f.Button2.PerformClick()
                End Sub)
        Assert.EndsWith("   701|701", title)
        ' Time, lat, long, interval, cm/yr, azimuth, stage pole lat, long, angle, deg/Ma.
        Assert.Equal({"20 3 10 20-10 2.22 180 0 -80 -2 0.2", "10 1 10 10-0 1.11 180 0 -80 -1 0.1"}, shown)
        Assert.Equal({10.0, 1, 20, 3}, pts)
        Assert.Equal({"Calculated path", "2", "3"}, {OPENSAVE.filevgp, OPENSAVE.lenvgp.ToString(), Math.Round(OPENSAVE.vgp(6, 1), 2).ToString()})
    End Sub

    <Fact>
    Public Sub Speed_ChangeLinks_MovingPlateAndReferencePlate()
        Dim shown() As String = Nothing, moving As String = ""
        InSpeed(Sub(f)
                    ' The reference plate: 302 (first in the list), kept and shown in the main window.
                    PickPlate(0)
                    ClickLink(f.LinkLabel2)
                    ' The moving plate: 701; the reference stays.
                    PickPlate(1)
                    ClickLink(f.LinkLabel1)
                    moving = f.Text4.Text
                    f.Button1.PerformClick()
                    shown = Rows(f)
                    f.ExitToolStripMenuItem.PerformClick()
                End Sub)
        Assert.Equal("701", moving)
        Assert.Equal({302, "302"}, {[Global].Selected_Plate, GMAP2015.My.MyProject.Forms.frmEditor.TextBox6.Text})
        ' Africa relative to Baltica moves the other way.
        Assert.Equal({"20 -3 10 20-10 2.22 360 0 100 -2 0.2", "10 -1 10 10-0 1.11 360 0 100 -1 0.1"}, shown)
    End Sub

    <Fact>
    Public Sub Speed_SavesChartAsPdfAndTableAsText()
        Dim pdf = Path.Combine(data, "v.pdf"), xls = Path.Combine(data, "v.xls"), early, late As Exception
        InSpeed(Sub(f)
                    ' An export before any calculation says it failed, and leaves the next export free to write.
                    Dialogs.AnswerFile(xls)
                    Dialogs.AnswerMessage("OK")
                    early = Record.Exception(Sub() f.SaveAsExcelToolStripMenuItem.PerformClick())
                    f.Button1.PerformClick()
                    Dialogs.AnswerFile(pdf)
                    f.SaveAsWMFToolStripMenuItem.PerformClick()
                    Dialogs.AnswerFile(xls)
                    late = Record.Exception(Sub() f.SaveAsExcelToolStripMenuItem.PerformClick())
                    f.Button2.PerformClick()
                End Sub)
        Assert.Null(early)
        Assert.Equal(0, Dialogs.Unanswered)
        Assert.Null(late)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf))
        Dim lines = IO.File.ReadAllLines(xls)
        Assert.Equal(3, lines.Length)
        Assert.Equal("20" & vbTab & "3" & vbTab & "10" & vbTab & "20-10" & vbTab & "2.22" & vbTab & "180" & vbTab & "0" & vbTab & "-80" & vbTab & "0.2", lines(1))
    End Sub

    <Fact>
    Public Sub Speed_VelocityIsSteppedAndOverlaidWhenRefreshIsOff()
        Dim names() As String = Nothing, pts() As Double = Nothing, ns() As Double = Nothing
        InSpeed(Sub(f)
                    f.Button1.PerformClick()
                    f.CheckBox3.Checked = False
                    f.RadioButton2.Checked = True
                    f.Button1.PerformClick()
                    names = f.Chart1.SeriesCollection.Select(Function(x) x.Name).ToArray()
                    pts = Points(f.Chart1.SeriesCollection(1))
                    f.RadioButton4.Checked = True
                    f.Button1.PerformClick()
                    ns = Points(f.Chart1.SeriesCollection(2))
                    f.Button2.PerformClick()
                End Sub)
        Assert.Equal({"Latitude", "Velocity (cm/yr)"}, names)
        ' Each interval's speed held from its older to its younger age.
        Assert.Equal({20.0, 2.22, 10, 2.22, 10, 1.11}, pts)
        ' North-South: the point moves south as it gets younger, so the velocity is negative.
        Assert.Equal({20.0, -2.22, 10, -2.22, 10, -1.11}, ns)
    End Sub

    ' Poles seen from the window's reference site 0N 15E at 90 - age/10 degrees, in the direction
    ' age/10 - 2.5 east of north: the site's palaeolatitude is age/10 (shown inverted by default) and
    ' the site turns 1 degree each 10 Ma, across north between 20 and 30 Ma.
    Private Function WriteVgp() As String
        Dim vgp = Path.Combine(data, "path.vgp"), sb As New Text.StringBuilder, r = Math.PI / 180
        For age = 0 To 40 Step 10
            Dim c = (90 - age / 10) * r, d = (age / 10 - 2.5) * r
            sb.AppendLine("4 pole" & age)
            For Each x As Double In {0, 0, 5, 0, 0, Math.Asin(Math.Sin(c) * Math.Cos(d)) / r, 15 + Math.Atan2(Math.Sin(d) * Math.Sin(c), Math.Cos(c)) / r, 1, 1, age}
                sb.AppendLine(x.ToString("R", Globalization.CultureInfo.InvariantCulture))
            Next
        Next
        IO.File.WriteAllText(vgp, sb.ToString().TrimEnd())
        Return vgp
    End Function

    ' Opens the vgp file as the main window's VGP > Open does, then the velocity window from the
    ' VGP table's menu, and hands it to act.
    Private Sub InVelocityWindow(ByVal act As Action(Of AFRMVEL_velwin))
        Dialogs.Reset()
        OPENSAVE.gm_pat = data
        OPENSAVE.filevgp = WriteVgp()
        OPENSAVE.open_vgp(OPENSAVE.filevgp, "")
        Dialogs.Answer(Of AFRMVEL_velwin)(act)
        Call New frmgrid().AnalyzeVelocityToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub VelocityWindow_LoadDrawsLatitudeVelocityAndRotation_SavesPdf()
        Dim lat(), vel(), rot() As Double, pdf = Path.Combine(data, "w.pdf")
        InVelocityWindow(Sub(v)
                             lat = Points(v.Chart1.SeriesCollection(0))
                             vel = Points(v.Chart1.ExtraChartAreas(0).SeriesCollection(0))
                             rot = Points(v.Chart1.ExtraChartAreas(1).SeriesCollection(0))
                             Dialogs.AnswerFile(pdf)
                             v.CopyToClibboardToolStripMenuItem.PerformClick()
                             v.ExitToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.Equal({0.0, 0, 10, -1, 20, -2, 30, -3, 40, -4}, lat)
        Assert.Equal({0.0, 1.11, 10, 1.11, 10, 1.11, 20, 1.11, 20, 1.11, 30, 1.11, 30, 1.11, 40, 1.11}, vel)
        Assert.Equal({0.0, -0.1, 10, -0.1, 10, -0.1, 20, -0.1, 20, -0.1, 30, -0.1, 30, -0.1, 40, -0.1}, rot)
        ' The drift table: from, to, latitude velocity (cm/yr), rotation (deg/Ma).
        Dim drift = IO.File.ReadAllLines(Path.Combine(data, "data/output/Drift_Rotation.txt"))
        Assert.Equal({"0", "10", "1.1", "-0.1"}, drift(2).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf))
    End Sub

    <Fact>
    Public Sub VelocityWindow_ExitSavesTheSettings_NextLoadReadsThem()
        Dim window As String = "", invert As Boolean = True, vel() As Double = Nothing
        InVelocityWindow(Sub(v)
                             v.Text4.Text = "20"
                             v.Option6.Checked = True
                             v.ExitToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.Equal(13, IO.File.ReadAllLines(Path.Combine(data, "VTIME2014.set")).Length)
        VELWIN1.hp(4) = "10" : VELWIN1.hp(3) = "y"
        InVelocityWindow(Sub(v)
                             window = v.Text4.Text
                             invert = v.Option5.Checked
                             vel = Points(v.Chart1.ExtraChartAreas(0).SeriesCollection(0))
                             v.ExitToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.Equal({"20", "False"}, {window, invert.ToString()})
        ' 20 Ma windows; the latitudes no longer inverted, the site moves south as it gets younger.
        Assert.Equal({0.0, -1.11, 20, -1.11, 20, -1.11, 40, -1.11}, vel)
    End Sub
End Class
