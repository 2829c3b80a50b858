Imports System.Reflection

''' <summary>
''' Exercises the main editor window end to end through its menu items, buttons and raised control
''' events. Each test checks the shared OPENSAVE, Global and MRotFile state and what
''' TestProgram.Drawn reports on MDraw. Every test calls Start first, which resets the globals and
''' reuses one window shared by the class unless a fresh start is asked for. Data is then loaded
''' either through a menu click with the file answer queued in Dialogs beforehand, or by writing the
''' globals directly with SetOutline and SetVgps. Dialog answers are always queued before the click
''' that opens the dialog. Dispose drops the default form instances and the selected plate so they
''' do not reach the next test.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own data folder; Start
    ''' points the reused window back at it.
    ''' </summary>
    Private ReadOnly data As String = TestProgram.NewDataFolder()

    ' Plate 201 moves relative to 701, 701 relative to the absolute frame.
    Private Const MODEL As String =
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  20.0   25.0   35.0  -10.0  000" & vbLf &
        "201   0.0   90.0    0.0    0.0  701 !South America" & vbLf &
        "201  20.0   60.0  -40.0   12.0  701" & vbLf

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A modal dialog's Close only hides it: drop the default instances the jobs show.
        With GMAP2015.My.MyProject.Forms
            .frmOption = Nothing : .frmNS = Nothing : .frmAniToGplates = Nothing
        End With
        ' Global state outlives the test instance, so a plate chosen by a test would otherwise
        ' carry into whichever test runs next.
        [Global].Selected_Plate = 0
    End Sub

    ''' <summary>
    ''' Shared, so it survives the per-test instances; Start replaces it when it is missing or has
    ''' been disposed.
    ''' </summary>
    Private Shared window As frmEditor

    ' The main window on the test's data folder, with the globals a previous test may leave set.
    ' A start costs two modal windows under Mono, so the window an earlier test of this class
    ' started is set back as a start leaves it, unless the test needs a real start (fresh).
    Private Function Start(Optional ByVal fresh As Boolean = False) As frmEditor
        ' Zero lengths mark the outline, pole and animation tables as empty; the arrays keep their
        ' old entries, which later tests overwrite.
        OPENSAVE.lencon = 0 : OPENSAVE.lenvgp = 0 : OPENSAVE.lenani = 0 : OPENSAVE.merge = ""
        OPENSAVE.Tcancel = 0 : OPENSAVE.eulerlat = 0 : OPENSAVE.eulerlo = 0 : OPENSAVE.eulerv9 = 0
        OPENSAVE.afilteron = False : [Global].Selected_Plate = 0
        ' A real start happens when it is asked for, on the class's first test, or after the
        ' window was closed.
        If fresh OrElse window Is Nothing OrElse window.IsDisposed Then
            window = TestProgram.StartMainWindow(data)
            ' Checked before hiding, so the start itself is known to have shown the window.
            Assert.True(window.Visible)
            ' Hidden once started: under Mono each modal dialog disables and enables the main window,
            ' and each time the map repaints all it holds (some 0.15 s).
            window.Hide()
            Return window
        End If
        Dialogs.Reset()
        ' The setting and gm_pat send the reused window to this test's folder, which a fresh start
        ' gets from the data argument instead.
        GMAP2015.My.MySettings.Default("DataFolder") = data
        OPENSAVE.gm_pat = data
        ' load_default is the call a start makes, so the reused window reads its defaults again
        ' for this folder.
        window.load_default()
        With window
            ' Resets the screen panel: central meridian and tilt 0, reference plate 0, age 0,
            ' overlays blanked and library filter off. Redraw (Button1) then replaces whatever the
            ' previous test left drawn. Click is used because the window is hidden.
            .TextBox1.Text = "0" : .TextBox2.Text = "0" : .TextBox4.Text = "30" : .TextBox6.Text = "0" : .TextBox3.Text = "0"
            .CheckBox1.Checked = True : .CheckBox10.Checked = False : .CheckBox2.Checked = False
            Click(.Button1)
        End With
        Return window
    End Function

    Private Function C97(ByVal name As String, ByVal lonLat As Single(,)) As String
        ' The name without .c97 is what animation rows use to refer to this outline.
        Dim f = Path.Combine(data, "data/continents/" & name & ".c97")
        TestProgram.WriteC97(f, lonLat)
        Return f
    End Function

    ''' <summary>
    ''' Rows are (lon, lat): point 2 is lon 20, lat 10, which the rotate test turns by hand.
    ''' </summary>
    Private Shared ReadOnly SQUARE As Single(,) = {{10, 10}, {20, 10}, {20, 20}, {10, 20}}

    ' The outline as Continent > Open leaves it.
    Private Shared Sub SetOutline(ByVal lonLat As Single(,))
        ' h and v are filled from index 1, so row i-1 of the array lands in entry i.
        OPENSAVE.lencon = lonLat.GetLength(0)
        For i = 1 To OPENSAVE.lencon
            OPENSAVE.h(i) = lonLat(i - 1, 0) : OPENSAVE.v(i) = lonLat(i - 1, 1)
        Next
    End Sub

    ' The outlines drawn: polylines of n points.
    Private Function Outlines(ByVal ed As frmEditor, ByVal n As Integer) As PointF()()
        ' Only key 8 drawings count as outlines; the point count n separates the square (4) or the
        ' triangle (3) from other drawings.
        Return TestProgram.Drawn(ed.MDraw).Where(Function(o) o.Key = 8 AndAlso o.Value.Length = n).Select(Function(o) o.Value).ToArray()
    End Function

    ' Rows of Dec, Inc, a95, site lat, site lon, pole lat, pole lon, dp, dm, age, each under a name line.
    Private Function WriteVgp(ByVal name As String, ParamArray rows As Double()()) As String
        Dim f = Path.Combine(data, name)
        ' Each row becomes a name line, "Q site 0" for the first, followed by its ten values, one
        ' per line. Values are written with two decimals in the invariant culture, so 10 is
        ' written as "10.00" with a point whatever the machine's culture.
        IO.File.WriteAllLines(f, rows.SelectMany(Function(r, k) {"Q site " & k}.Concat(r.Select(Function(x) x.ToString("0.00", Globalization.CultureInfo.InvariantCulture)))))
        Return f
    End Function

    ' The poles as VGP > Open leaves them.
    Private Shared Sub SetVgps(ParamArray rows As Double()())
        OPENSAVE.lenvgp = rows.Length
        For i = 1 To rows.Length
            ' The same names WriteVgp gives, so poles set here and poles read from a file compare
            ' alike.
            OPENSAVE.gp(i) = "Q site " & (i - 1)
            For k = 1 To 10
                ' vgp(k, i) holds field k of pole i, both counted from 1: field 6 is pole lat, 7
                ' pole lon, 10 age.
                OPENSAVE.vgp(k, i) = rows(i - 1)(k - 1)
            Next
        Next
    End Sub

    ' Animation rows: outline path without .c97, pole lat, lon, angle, age.
    Private Function WriteAni(ByVal f As String, ParamArray rows As String()) As String
        ' Rows are joined with CRLF and no line ending follows the last row.
        IO.File.WriteAllText(f, String.Join(vbCrLf, rows))
        Return f
    End Function

    Private Sub LoadModel()
        Dim rot = Path.Combine(data, "model.rot")
        IO.File.WriteAllText(rot, MODEL)
        ' Opens the model directly through MRotFile, without the menu and its dialogs.
        MRotFile.Open(rot, MRotFile.Parlen)
    End Sub

    ' Raises a control's own event as the user's action does (its protected On... method).
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        ' Control declares most On... methods; OnScroll or OnLinkClicked are found on the target's
        ' own type instead. If neither has the method, m stays Nothing and the Invoke throws,
        ' which fails the test.
        Dim m = GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance)
        If m Is Nothing Then m = target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(target, {args})
    End Sub

    ' A click on a button or picture, as the user gives it (PerformClick does nothing on a hidden window).
    Private Shared Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ' Answers the next T: notes what read gives, then closes it.
    Private Shared Sub Closes(Of T As Form)(ByVal seen As List(Of String), ByVal read As Func(Of T, String))
        Dialogs.Answer(Of T)(Sub(f)
                                 seen.Add(read(f))
                                 ' Closing the form ends the modal show, so the menu click that
                                 ' opened it can return.
                                 f.Close()
                             End Sub)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheWorldGrid()
        Dim ed = Start(True)
        ' A fresh start must take its data path from the folder handed to it.
        Assert.Equal(data, OPENSAVE.gm_pat)
        ' Key 8 drawings are present even with nothing loaded, from the grid alone.
        Assert.Contains(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 8)
    End Sub

    <Fact>
    Public Sub OpenContinent_DrawsItsOutline()
        Dim c = C97("1test", SQUARE)
        Dim ed = Start()
        Dialogs.AnswerFile(c)
        ed._mnuOpen_0.PerformClick()
        ' Open only loads the points: the square is not drawn until Continent > Draw
        ' (_mnuConItem_0). Point 3 is the SQUARE row (20, 20).
        Assert.Equal(4, OPENSAVE.lencon)
        Assert.Equal({20.0F, 20.0F}, {OPENSAVE.h(3), OPENSAVE.v(3)})
        Assert.Empty(Outlines(ed, 4))
        ed._mnuConItem_0.PerformClick()
        Assert.Single(Outlines(ed, 4))
    End Sub

    <Fact>
    Public Sub MergeAndSaveContinent_AppendTheOutline_WriteWhatOpenReadsBack()
        Dim ed = Start()
        SetOutline(SQUARE)
        Dialogs.AnswerFile(C97("1b", {{-50, -5}, {501, 99}, {-40, 5.25}}))
        ed.MergeToolStripMenuItem1.PerformClick()
        ' A pen-up point between the two outlines, so no line joins them.
        Assert.Equal(8, OPENSAVE.lencon)
        Assert.Equal({10.0F, 10.0F, 501.0F, 99.0F, -50.0F, -5.0F}, {OPENSAVE.h(1), OPENSAVE.v(1), OPENSAVE.h(5), OPENSAVE.v(5), OPENSAVE.h(6), OPENSAVE.v(6)})

        Dim f = Path.Combine(data, "data/output/saved.c97")
        Dialogs.AnswerFile(f)
        ed._mnuOpen_1.PerformClick()
        ' lencon and h(8) are cleared so that only the reopen can set them again; leftover values
        ' would otherwise pass the checks.
        OPENSAVE.lencon = 0 : OPENSAVE.h(8) = 0
        OPENSAVE.OpenFile(f)
        Assert.Equal(8, OPENSAVE.lencon)
        ' h(7) = 501 is the merged file's own point, saved and read back; 5.25 shows the fraction
        ' survives the round trip.
        Assert.Equal({501.0F, -40.0F, 5.25F}, {OPENSAVE.h(7), OPENSAVE.h(8), OPENSAVE.v(8)})
    End Sub

    <Fact>
    Public Sub RotateContinent_TurnsTheOutlineByTheSetEulerPole()
        Dim ed = Start()
        SetOutline(SQUARE)
        ed._mnuConItem_0.PerformClick()
        Dim before = Assert.Single(Outlines(ed, 4))
        Dialogs.Answer(Of Form2)(Sub(f)
                                     ' Lat, lon and angle of the Euler pole, which the set-pole
                                     ' item copies into the panel boxes checked next.
                                     f.Text1.Text = "0" : f.Text2.Text = "0" : f.Text3.Text = "30"
                                     f.Command2.PerformClick()
                                 End Sub)
        ed.SetEulerPoleToolStripMenuItem.PerformClick()
        Assert.Equal({"0", "0", "30"}, {ed.latbox.Text, ed.Longbox.Text, ed.Anglebox.Text})
        ed.RotateToolStripMenuItem1.PerformClick()
        Dim lat As Double = 10, lon As Double = 20
        ' The expected place of point 2 (lat 10, lon 20), turned by hand about the same pole, to
        ' three decimals.
        RotationModule.rotate(0, 0, 30, lat, lon)
        Assert.Equal(lat, OPENSAVE.v(2), 3)
        Assert.Equal(lon, OPENSAVE.h(2), 3)
        ' The rotate job also redraws, so the single square drawn is now in a different place.
        Assert.NotEqual(before, Assert.Single(Outlines(ed, 4)))
    End Sub

    <Fact>
    Public Sub JobsWithNothingLoaded_SayWhatToOpenFirst()
        Dim ed = Start()
        ' An angle is set, so the messages come from the tables Start emptied.
        OPENSAVE.eulerv9 = 30
        Dialogs.AnswerMessage("OK")
        ed.RotateToolStripMenuItem1.PerformClick()
        Dialogs.AnswerMessage("OK")
        ed.VGPReconstructToolStripMenuItem.PerformClick()
        Dialogs.AnswerMessage("OK")
        ed.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.PerformClick()
        ' Every queued OK was used up, so each of the three jobs showed its message.
        Assert.Equal(0, Dialogs.Unanswered)
        Assert.Equal(0, OPENSAVE.lenani)
    End Sub

    <Fact>
    Public Sub ImportShapefile_LoadsTheShapesAsTheOutlineAndListsTheFields()
        Dim ed = Start()
        ' The count before the import, so the later check counts only the shapes it adds.
        Dim grid = TestProgram.Drawn(ed.MDraw).Count
        Using shapes As New ShapeFileTests
            Dialogs.AnswerFile(shapes.TwoPolygons())
            ed.ImportShapeFilesToolStripMenuItem.PerformClick()
        End Using
        ' Four points, a pen-up, then the nine of the two-part shape and another pen-up.
        Assert.Equal(15, OPENSAVE.lencon)
        Assert.Equal({501.0F, 99.0F}, {OPENSAVE.h(5), OPENSAVE.v(5)})
        ' The list shows the shape count, a blank line, then the field names.
        Assert.Equal({" 2 shapes", "", "NAME", "PLATE"}, ed.ListBox1.Items.Cast(Of String).ToArray())
        ' The square and the two parts of the second shape.
        Assert.Equal(grid + 3, TestProgram.Drawn(ed.MDraw).Count)
    End Sub

    <Fact>
    Public Sub ProjectionsAndZoom_DrawTheOutlineEachItsOwnWay()
        Dim ed = Start()
        SetOutline(SQUARE)
        Dim seen As New List(Of String)
        For Each item In {ed.OrthogonalToolStripMenuItem, ed.MollweideToolStripMenuItem, ed.SansonFToolStripMenuItem,
                          ed.GallsToolStripMenuItem, ed.WulfToolStripMenuItem, ed.ScmidthToolStripMenuItem}
            item.PerformClick()
            ' Each entry pairs the projection code in cnet with the square's drawn points, so both
            ' the code and the drawing are checked.
            seen.Add(OPENSAVE.cnet & ":" & String.Join(" ", Assert.Single(Outlines(ed, 4)).Select(Function(p) p.ToString())))
        Next
        ' The codes follow the menu order of the items clicked.
        Assert.Equal({"o", "moll", "mSanson", "m", "w", "s"}, seen.Select(Function(s) s.Split(":"c)(0)).ToArray())
        ' Six distinct entries: every projection draws the square at different points.
        Assert.Equal(6, seen.Distinct().Count())

        ' Only EndScroll is raised; at 150 the zoom box shows " 150%", with its leading space.
        Raise(ed.HScroll1, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 150))
        Assert.Equal(" 150%", ed.Text1.Text)
        ' Picture width is 1.2 × 1.5 × OrigWidth; for an OrigWidth of 500 that is 900 pixels,
        ' checked to one decimal.
        Assert.Equal(1.2 * 1.5 * ed.MDraw.OrigWidth, ed.MDraw.PicXSize, 1)
    End Sub

    <Fact>
    Public Sub ScreenPanel_RedrawUsesTheCentralMeridian_BlankOffOverlays()
        Dim ed = Start()
        SetOutline(SQUARE)
        Click(ed.Button1)
        Dim atZero = Assert.Single(Outlines(ed, 4))
        ed.TextBox1.Text = "15"
        Click(ed.Button1)
        Dim at15 = Assert.Single(Outlines(ed, 4))
        ' With meridian 15 the square (lon 10 to 20) sits further west on the map, so its first
        ' point moves left.
        Assert.True(at15(0).X < atZero(0).X)
        ed.CheckBox1.Checked = False
        Click(ed.Button1)
        ' With CheckBox1 cleared the map is not blanked before the redraw, so the new square is
        ' drawn over the one already there.
        Assert.Equal(2, Outlines(ed, 4).Length)
    End Sub

    <Fact>
    Public Sub SpinningGlobe_DrawsTheGlobe_DragTiltsIt()
        ' A new window: the globe's tilt starts at 0 only there.
        Dim ed = Start(True)
        ed.SpinningGlobeToolStripMenuItem.PerformClick()
        Assert.Equal("globe", OPENSAVE.cnet)
        ' Kept so the drawings after the drag can be compared point by point.
        Dim before = TestProgram.Drawn(ed.MDraw)
        Assert.Contains(before, Function(o) o.Key = 8 AndAlso o.Value.Length = 73)
        Raise(ed.MDraw, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Raise(ed.MDraw, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 150, 75, 0))
        Raise(ed.MDraw, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 150, 75, 0))
        ' 50 pixels right and 25 up: 10 degrees east, 5 degrees north.
        Assert.Equal({"10", "-5"}, {ed.TextBox1.Text, ed.TextBox2.Text})
        ' Comparing the first point of each drawing shows the globe was drawn again, turned.
        Assert.NotEqual(before.Select(Function(o) o.Value.FirstOrDefault()), TestProgram.Drawn(ed.MDraw).Select(Function(o) o.Value.FirstOrDefault()))
    End Sub

    <Fact>
    Public Sub PlotSettingAndProjection_ExitSavesThem_NextStartReadsThem()
        Dim ed = Start()
        Dialogs.Answer(Of frmOption)(Sub(f)
                                         ' The option dialog: 25 becomes maxalfa and Option2 gives
                                         ' draw_age "s", as the checks after the restart show.
                                         f.Text1.Text = "25" : f.Option2.Checked = True
                                         f.Command2.PerformClick()
                                     End Sub)
        ed.PlotSettingToolStripMenuItem1.PerformClick()
        ed.GallsToolStripMenuItem.PerformClick()
        ' Exit runs save_defaults and then End, which would end the test run: run what it runs first.
        ed.save_defaults()
        Assert.True(IO.File.Exists(Path.Combine(data, "data/system/gmapwin2012.set")))
        ' Cleared so that only reading the saved settings file can bring the values back.
        OPENSAVE.maxalfa = 0 : OPENSAVE.draw_age = "" : OPENSAVE.cnet = ""
        ' A real start reads the settings file in this test's data folder.
        Start(True)
        Assert.Equal(25.0F, OPENSAVE.maxalfa)
        Assert.Equal("s", OPENSAVE.draw_age)
        Assert.Equal("m", OPENSAVE.cnet)
    End Sub

    <Fact>
    Public Sub CopyToClipboardAndSaveAsWmf_GiveThePicture()
        Dim ed = Start()
        ' Cleared first, so ContainsImage can only be true from the copy.
        Clipboard.Clear()
        ed.CopyToClipboardToolStripMenuItem.PerformClick()
        Assert.True(Clipboard.ContainsImage())
        Dim f = Path.Combine(data, "data/output/map.wmf")
        Dialogs.AnswerFile(f)
        ed.SaveAsWMFFileToolStripMenuItem.PerformClick()
        ' Using releases the image, and with it the lock Image.FromFile keeps on the file.
        Using img = Image.FromFile(f)
            Assert.Equal(ed.MDraw.Size, img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub OpenVgp_DrawShowsEachPoleWithItsAge_RotateTurnsThePoles()
        ' Two poles: at (60, 30), age 100, with a95 5; and at (70, 40), age 200, with a95 0.
        Dim f = WriteVgp("poles.vgp", {10, 20, 5, 40, 10, 60, 30, 3, 4, 100}, {12, 25, 0, 40, 10, 70, 40, 3, 4, 200})
        Dim ed = Start()
        Dialogs.AnswerFile(f)
        ed.OpenToolStripMenuItem.PerformClick()
        Assert.Equal(2, OPENSAVE.lenvgp)
        ' WriteVgp numbers names from 0, so pole 2 is "Q site 1".
        Assert.Equal({"Q site 1", "70", "40", "200"}, {OPENSAVE.gp(2), CStr(OPENSAVE.vgp(6, 2)), CStr(OPENSAVE.vgp(7, 2)), CStr(OPENSAVE.vgp(10, 2))})
        ed.DrawToolStripMenuItem.PerformClick()
        Dim drawn = TestProgram.Drawn(ed.MDraw)
        ' A square per pole with its age, the a95 circle of the first (the second has none), the path joining them.
        Assert.Equal(2, drawn.Where(Function(o) o.Key = 9 AndAlso o.Value.Length = 5).Count())
        Assert.Equal(2, drawn.Where(Function(o) o.Key = 10).Count())
        Assert.Single(drawn, Function(o) o.Key = 9 AndAlso o.Value.Length > 100)
        Assert.Single(drawn, Function(o) o.Key = 8 AndAlso o.Value.Length = 2)

        ' An Euler pole at the geographic north pole turns only longitude: pole 1 goes from (60,
        ' 30) to (60, 50).
        OPENSAVE.eulerlat = 90 : OPENSAVE.eulerlo = 0 : OPENSAVE.eulerv9 = 20
        ' Cleared so the count of age labels comes only from the redraw the rotate job makes.
        ed.MDraw.Clear()
        ed.RotateToolStripMenuItem.PerformClick()
        ' Rounded to 6 places to drop floating-point error from the rotation.
        Assert.Equal({60.0, 50.0}, {Math.Round(OPENSAVE.vgp(6, 1), 6), Math.Round(OPENSAVE.vgp(7, 1), 6)})
        Assert.Equal(2, TestProgram.Drawn(ed.MDraw).Where(Function(o) o.Key = 10).Count())
    End Sub


    <Fact>
    Public Sub VgpTable_ShowsThePoles_RedrawsWhenItAsks()
        Dim ed = Start()
        SetVgps({10, 20, 5, 40, 10, 60, 30, 3, 4, 100}, {1, 2, 3, 4, 5, 6, 7, 8, 9, 10})
        ed.MDraw.Clear()
        Dim rows As Integer
        Dialogs.Answer(Of frmgrid)(Sub(f)
                                       ' Counts the table's rows, leaving out the new-row
                                       ' placeholder.
                                       rows = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                       ' The flag is set before the table's own menu item closes
                                       ' it; the main window must then redraw and clear the flag.
                                       OPENSAVE.do_redraw = True
                                       f._mnufileitem_8.PerformClick()
                                   End Sub)
        ed.TableToolStripMenuItem.PerformClick()
        Assert.Equal(2, rows)
        Assert.False(OPENSAVE.do_redraw)
        ' Empty after the Clear, so anything drawn now comes from that redraw.
        Assert.NotEmpty(TestProgram.Drawn(ed.MDraw))
    End Sub


    <Fact>
    Public Sub MergeAndSaveVgp_AppendThePoles_WriteWhatOpenReadsBack()
        Dim ed = Start()
        SetVgps({10, 20, 5, 40, 10, 60, 30, 3, 4, 100})
        Dialogs.AnswerFile(WriteVgp("b.vgp", {1, 2, 3, 4, 5, 6, 7, 8, 9, 10}, {1, 2, 3, 4, 5, -6, 7, 8, 9, 20}))
        ed.MergeToolStripMenuItem.PerformClick()
        Assert.Equal(3, OPENSAVE.lenvgp)
        ' The loaded pole stays first and the file's two follow it, in file order.
        Assert.Equal({60.0, 6.0, -6.0}, {OPENSAVE.vgp(6, 1), OPENSAVE.vgp(6, 2), OPENSAVE.vgp(6, 3)})
        ' The next Continent > Open replaces the loaded outline.
        SetOutline(SQUARE)
        Dialogs.AnswerFile(C97("1c", {{1, 2}, {3, 4}}))
        ed._mnuOpen_0.PerformClick()
        ' Two points rather than 4 + 1 + 2, so Open replaced the outline instead of merging.
        Assert.Equal(2, OPENSAVE.lencon)

        Dim f = Path.Combine(data, "data/output/saved.vgp")
        Dialogs.AnswerFile(f)
        ed.SaveAsToolStripMenuItem.PerformClick()
        ' Zeroed so the count that follows can only come from reading the saved file.
        OPENSAVE.lenvgp = 0
        OPENSAVE.open_vgp(f, "")
        Assert.Equal(3, OPENSAVE.lenvgp)
        ' Name, pole lon, age and the merged negative latitude all survive the save and reopen.
        Assert.Equal({"Q site 0", "30", "100", "-6"}, {OPENSAVE.gp(1), CStr(OPENSAVE.vgp(7, 1)), CStr(OPENSAVE.vgp(10, 1)), CStr(OPENSAVE.vgp(6, 3))})
        ' Cancel in Save As, Merge or Open keeps the file's name for the next save.
        Dialogs.AnswerFile(Nothing)
        ed.SaveAsToolStripMenuItem.PerformClick()
        Dialogs.AnswerFile(Nothing)
        ed.MergeToolStripMenuItem.PerformClick()
        Dialogs.AnswerFile(Nothing)
        ed.OpenToolStripMenuItem.PerformClick()
        ' filevgp still holds the path saved to before the three cancelled dialogs.
        Assert.Equal(f, OPENSAVE.filevgp)
    End Sub

    <Fact>
    Public Sub OpenAnimation_DrawShowsEachOutlineAtItsRotation()
        C97("1a", SQUARE)
        ' Each row is outline path, pole lat, lon, angle, age; the second row turns the square 40
        ' degrees about the north pole.
        Dim ani = WriteAni(Path.Combine(data, "move.A97"), data & "/data/continents/1a,0,0,0,100", data & "/data/continents/1a,90,0,40,100")
        Dim ed = Start()
        Dialogs.AnswerFile(ani)
        ed.OpenToolStripMenuItem1.PerformClick()
        Assert.Equal(2, OPENSAVE.lenani)
        ed.DrawToolStripMenuItem1.PerformClick()
        Dim drawn = Outlines(ed, 4)
        ' The same outline, as it is and turned 40 degrees east: the second lies to the right.
        Assert.Equal(2, drawn.Length)
        Assert.True(drawn(1)(0).X > drawn(0)(0).X)
        ' A turn about the geographic axis keeps latitude, so both squares' first points share
        ' their screen height.
        Assert.Equal(drawn(0)(0).Y, drawn(1)(0).Y, 0)
    End Sub

    <Fact>
    Public Sub MergeAndSaveAnimation_AppendRows_WriteWhatOpenReadsBack()
        Dim ed = Start()
        OPENSAVE.lenani = 1
        ' One row set directly as strings, the form the table keeps them in.
        OPENSAVE.anicon(1) = "x\1a" : OPENSAVE.ANILAT(1) = "1" : OPENSAVE.ANILONG(1) = "2" : OPENSAVE.ANIANG(1) = "3" : OPENSAVE.anicom(1) = "100"
        Dialogs.AnswerFile(WriteAni(Path.Combine(data, "b.A97"), "x\2b,4,5,6,200", "x\3c,7,8,9,300"))
        ed.MergeToolStripMenuItem2.PerformClick()
        ' The loaded row followed by the file's two.
        Assert.Equal(3, OPENSAVE.lenani)
        Dim f = Path.Combine(data, "data/output/saved.A97")
        Dialogs.AnswerFile(f)
        ed.SaveAsToolStripMenuItem1.PerformClick()
        OPENSAVE.lenani = 0
        OPENSAVE.open_ani(f, "")
        Assert.Equal(3, OPENSAVE.lenani)
        ' All fields are strings, so "5" and "300" are compared as the file wrote them.
        Assert.Equal({"x\1a", "x\2b", "5", "300"}, {OPENSAVE.anicon(1), OPENSAVE.anicon(2), OPENSAVE.ANILONG(2), OPENSAVE.anicom(3)})
        Dialogs.AnswerFile(Nothing)
        ed.SaveAsToolStripMenuItem1.PerformClick()
        ' A cancelled Save As keeps fileani at the last saved path.
        Assert.Equal(f, OPENSAVE.fileani)
    End Sub

    ' The library panel: the age box with Apply, the +5 and -5 buttons (0..550 Ma), the filter.
    <Fact>
    Public Sub AnimationLibrary_ApplyStepsAndFilterOpenTheAgesFile()
        C97("1_lau", SQUARE)
        C97("3_bal", {{30, 50}, {40, 50}, {40, 60}})
        ' The library reads Data/Animations/<age>.A97 from the data folder, so this file is found
        ' for age 40.
        WriteAni(Path.Combine(data, "Data/Animations/40.A97"), data & "\data\continents\1_lau,0,0,0,40", data & "\data\continents\3_bal,0,0,0,40")
        Dim ed = Start()
        ed.TextBox3.Text = "37"
        ' No 37.A97 file exists, so Apply (Button2) loads nothing.
        Click(ed.Button2)
        Assert.Equal(0, OPENSAVE.lenani)
        ed.TextBox3.Text = "40"
        Click(ed.Button2)
        Assert.Equal(2, OPENSAVE.lenani)
        Assert.Equal("ANI", OPENSAVE.mo)
        ' Both outlines from the ages file are drawn: the square, and the three-point 3_bal
        ' outline checked next.
        Assert.Single(Outlines(ed, 4))
        Assert.Single(Outlines(ed, 3))

        ' Only plates 1xx: their file names begin with 1.
        ed.CheckBox10.Checked = True : ed.CheckBox2.Checked = True
        ed.TextBox3.Text = "35"
        Click(ed.PictureBox1)
        ' +5 (PictureBox1) from 35 gives 40, written back with a leading space; that ages file is
        ' then opened again under the filter.
        Assert.Equal(" 40", ed.TextBox3.Text)
        Assert.Equal(1, OPENSAVE.lenani)
        Assert.EndsWith("1_lau", OPENSAVE.anicon(1))
        ed.TextBox3.Text = "45"
        Click(ed.PictureBox3)
        ' -5 (PictureBox3) from 45 gives 40.
        Assert.Equal(" 40", ed.TextBox3.Text)

        ed.TextBox3.Text = "550"
        Click(ed.PictureBox1)
        ' At the ends, 550 + 5 and 0 - 5 leave the text as typed, without the leading space, so
        ' the box was not rewritten.
        Assert.Equal("550", ed.TextBox3.Text)
        ed.TextBox3.Text = "0"
        Click(ed.PictureBox3)
        Assert.Equal("0", ed.TextBox3.Text)
        ed.CheckBox10.Checked = False
    End Sub

    <Fact>
    Public Sub EulerAndGPlatesItems_OpenTheirDialogs()
        Dim ed = Start()
        Dim opened As New List(Of String)
        ' Each handler records the form's Name and closes it, so the list shows which dialogs
        ' opened, in order.
        Closes(Of Add_Euler)(opened, Function(f) f.Name)
        ed.AddEulerPolesToolStripMenuItem.PerformClick()
        Closes(Of CalculateEuler)(opened, Function(f) f.Name)
        ed.CalculateEulerPolesToolStripMenuItem.PerformClick()
        Closes(Of THT_FindEulerPole)(opened, Function(f) f.Name)
        ed.FindOrCalculateRotationsToolStripMenuItem.PerformClick()
        Assert.Equal({"Add_Euler", "CalculateEuler", "THT_FindEulerPole"}, opened)
    End Sub

    <Fact>
    Public Sub OpenRotationFile_LoadsTheModel_ABadFileIsReportedAndTheModelKept()
        Dim ed = Start()
        Dim rot = Path.Combine(data, "model.rot")
        IO.File.WriteAllText(rot, MODEL)
        Dialogs.AnswerFile(rot)
        ed.OpenGPlatesRotationFileToolStripMenuItem.PerformClick()
        ' Four, one for each line of MODEL.
        Assert.Equal(4, MRotFile.Parlen)
        Assert.Equal(rot, [Global].DefaultRotFile)
        IO.File.WriteAllText(rot, "701 x")
        Dialogs.AnswerFile(rot)
        ' The bad file's message is answered with OK.
        Dialogs.AnswerMessage("OK")
        ed.OpenGPlatesRotationFileToolStripMenuItem.PerformClick()
        Assert.Equal(0, Dialogs.Unanswered)
        ' Parlen is still 4, so the model loaded before is kept.
        Assert.Equal(4, MRotFile.Parlen)
    End Sub

    <Fact>
    Public Sub RefIdBoxAndChangeLink_SetTheReferencePlate_RecalculateAndSaveTheModelRelativeToIt()
        Dim ed = Start()
        LoadModel()
        Dialogs.Answer(Of PlatesId)(Sub(f)
                                        ' Picks the list's second entry, which the following check
                                        ' shows sets plate 701.
                                        f.List1.SelectedIndex = 1
                                        f.Command2.PerformClick()
                                    End Sub)
        Raise(ed.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(ed.LinkLabel1.Links(0)))
        Assert.Equal({"701", "701"}, {ed.TextBox6.Text, CStr([Global].Selected_Plate)})
        ed.TextBox6.Text = "x"
        ' Text that is not a number leaves the selected plate as it was.
        Assert.Equal(701, [Global].Selected_Plate)
        ed.TextBox6.Text = "201"
        Assert.Equal(201, [Global].Selected_Plate)

        ' The item's name says 701, but the checks that follow expect the model recalculated
        ' relative to the selected plate, 201.
        ed.RecalculateAllPlateCircuitsTo701ToolStripMenuItem.PerformClick()
        Dim saved = Path.Combine(data, "data/output/relative.rot")
        Dialogs.AnswerFile(saved)
        ed.SaveGPlatesRotationFileToolStripMenuItem.PerformClick()
        MRotFile.Open(saved, MRotFile.Parlen)
        ' 701 now turns about 201, which is the frame; at 20 Ma that is the inverse of 201's line.
        Dim r = MRotFile.RotRecs.Skip(1).Single(Function(x) x.Moving = 701 AndAlso x.Age = 20)
        Assert.Equal(201, r.Fixed)
        ' At 20 Ma, 201 turns 12 degrees relative to 701, so 701 relative to 201 turns -12
        ' degrees.
        Assert.Equal(-12.0, r.Ang, 3)
        Assert.Equal({"South America", "", "Africa", ""}, MRotFile.RotRecs.Skip(1).Select(Function(x) x.Comment))
        ' 201 becomes the frame (fixed 0) and every 701 line is fixed to 201.
        Assert.True(MRotFile.RotRecs.Skip(1).All(Function(x) x.Fixed = If(x.Moving = 201, 0, 201)))
    End Sub

    <Fact>
    Public Sub GPlatesFileFromVgps_WritesARotationTakingEachVgpToThePole()
        Dim ed = Start()
        ' Two poles: at (60, 30), age 100, and a southern one at (-50, 200), age 150.
        SetVgps({10, 20, 5, 40, 10, 60, 30, 3, 4, 100}, {1, 2, 3, 4, 5, -50, 200, 8, 9, 150})
        Dim rot = Path.Combine(data, "data/output/vgps.rot")
        Dialogs.Answer(Of frmNS)(Sub(f)
                                     ' Option1 is the choice under which each pole must land at
                                     ' latitude 90, as the loop checks.
                                     f.Option1.Checked = True
                                     f.Command2.PerformClick()
                                 End Sub)
        Dialogs.Answer(Of frmAniToGplates)(Sub(f)
                                               ' Plate id 302 and the output rotation file.
                                               f.Text1.Text = "302" : f.Text2.Text = "0" : f.Text3.Text = rot
                                               f.Command2.PerformClick()
                                           End Sub)
        ed.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.PerformClick()
        MRotFile.Open(rot, MRotFile.Parlen)
        ' One rotation line per VGP.
        Assert.Equal(2, MRotFile.Parlen)
        For i = 1 To 2
            Dim lat As Double = OPENSAVE.vgp(6, i), lon As Double = OPENSAVE.vgp(7, i)
            With MRotFile.RotRecs(i)
                Assert.Equal(OPENSAVE.vgp(10, i), .Age)
                RotationModule.rotate(.Lat, .Lon, .Ang, lat, lon)
            End With
            ' Turned by its own record, each pole reaches latitude 90 to one decimal, the southern
            ' one included.
            Assert.Equal(90, lat, 1)
        Next
    End Sub
End Class
