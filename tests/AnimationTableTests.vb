' The animation table (Animation > Table of the main window) and the Rotate a Point window, each
' job driven through the table's own menu with its dialogs answered as a user would.
Public Class AnimationTableTests
    Implements IDisposable

    Private Shared ed As frmEditor
    Private ReadOnly data As String = TestProgram.NewDataFolder()

    Public Sub New()
        Dialogs.Reset()
        ' One main window for these tests (started again when another test class replaced it).
        If ed Is Nothing OrElse ed.IsDisposed Then ed = TestProgram.StartMainWindow(data)
        OPENSAVE.gm_pat = data
        ' Under Mono the visible map repaints whenever a modal dialog opens or closes (about 0.1 s
        ' each); the jobs' drawing is read from its objects, so it is hidden while these tests run.
        ed.MDraw.Visible = False
        OPENSAVE.Tcancel = 0
        OPENSAVE.Gridx = 0 : OPENSAVE.Gridy = 0 : OPENSAVE.Erow = 0
        ' Continent (path without .c97), pole lat, lon, angle, age. Row 2 is no rotation.
        SetRow(1, Cont("1a"), "90", "0", "10", "10")
        SetRow(2, Cont("2b"), "0", "0", "0", "20")
        SetRow(3, Cont("3c"), "45", "30", "20", "30")
        OPENSAVE.lenani = 3
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ed.MDraw.Visible = True
        ' Closed modal dialogs are only hidden: drop the default instances so the next test's open
        ' runs their Load again.
        With GMAP2015.My.MyProject.Forms
            .frmAddEul = Nothing : .frmADDEUL2 = Nothing : .frmSouth = Nothing
        End With
    End Sub

    Private Function Cont(ByVal name As String) As String
        Return Path.Combine(data, "data/continents", name)
    End Function

    Private Shared Sub SetRow(ByVal i As Integer, ByVal con As String, ByVal lat As String, ByVal lon As String, ByVal ang As String, ByVal age As String)
        OPENSAVE.anicon(i) = con : OPENSAVE.ANILAT(i) = lat : OPENSAVE.ANILONG(i) = lon
        OPENSAVE.ANIANG(i) = ang : OPENSAVE.anicom(i) = age
    End Sub

    Private Shared Function Row(ByVal i As Integer) As String()
        Return {OPENSAVE.anicon(i), OPENSAVE.ANILAT(i), OPENSAVE.ANILONG(i), OPENSAVE.ANIANG(i), OPENSAVE.anicom(i)}
    End Function

    Private Shared Function GridRow(ByVal f As frmAni, ByVal i As Integer) As String()
        Return f.DataGridView1.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    ' Runs job on the table as the main window's Animation > Table opens it.
    Private Sub InTable(ByVal job As Action(Of frmAni))
        Dialogs.InForm(ed.TableToolStripMenuItem1, job)
        Assert.Equal(0, Dialogs.Unanswered)
    End Sub

    ' A click (or double click) on grid row index's header: the row selected, then the grid's
    ' mouse click (or double click) at the middle of its header.
    Private Shared Sub ClickRowHeader(ByVal f As frmAni, ByVal index As Integer, Optional ByVal twice As Boolean = False)
        Dim g = f.DataGridView1
        g.ClearSelection()
        g.Rows(index).Selected = True
        Dim box = g.GetRowDisplayRectangle(index, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, If(twice, 2, 1), g.RowHeadersWidth \ 2, box.Y + box.Height \ 2, 0)
        GetType(DataGridView).GetMethod(If(twice, "OnMouseDoubleClick", "OnMouseClick"),
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {e})
        ' A click that picks nothing fails here, not at the unanswered "Select ... first" box.
        Assert.Equal(index + 1, OPENSAVE.Gridx)
    End Sub

    Private Shared Sub Near(ByVal expected As Double, ByVal actual As String, Optional ByVal tol As Double = 0.051)
        Assert.InRange(Val(actual), expected - tol, expected + tol)
    End Sub

    <Fact>
    Public Sub Table_ShowsTheRows_AddARowAndNewGrowOrClearIt()
        Dim shown As String()() = Nothing, added As String()() = Nothing, cleared As String()() = Nothing
        Dim rows0 = {Row(1), Row(2), Row(3)}
        Dim all = Function(f As frmAni) Enumerable.Range(0, f.DataGridView1.Rows.Count).Select(Function(i) GridRow(f, i)).ToArray()
        InTable(Sub(f)
                    shown = all(f)
                    f.AddARowToolStripMenuItem.PerformClick()
                    added = all(f)
                    f.mnuNew.PerformClick()
                    cleared = all(f)
                End Sub)

        Assert.Equal(rows0, shown)
        Assert.Equal(4, added.Length)
        Assert.Equal({" ", "0", "0", "0", "0"}, added(3))
        Assert.Equal(5, cleared.Length)
        Assert.All(cleared, Sub(r) Assert.Equal({" ", "0", "0", "0", "0"}, r))
        Assert.Equal(5, OPENSAVE.lenani)
    End Sub

    <Fact>
    Public Sub AddEulerToSelectedRow_RotatesOnlyThatRow()
        Dim offered As String = Nothing, grid As String() = Nothing
        Dim r1 = Row(1), r3 = Row(3)
        InTable(Sub(f)
                    ClickRowHeader(f, 1)
                    Dialogs.Answer(Of frmAddEul)(Sub(d)
                                                     offered = d.Text4.Text
                                                     d.Text1.Text = "90" : d.Text2.Text = "0" : d.Text3.Text = "30"
                                                     d.Command2.PerformClick()
                                                 End Sub)
                    f.mnuEulAdd.PerformClick()
                    grid = GridRow(f, 1)
                End Sub)

        ' The dialog starts from the selected row; no rotation turned 30 about the north pole.
        Assert.Equal(Cont("2b"), offered)
        Assert.Equal({2, 2, 1}, {OPENSAVE.Gridx, OPENSAVE.Erow, OPENSAVE.Gridy})
        Near(90, OPENSAVE.ANILAT(2), 0.2) : Near(30, OPENSAVE.ANIANG(2))
        Assert.Equal("30", grid(3))
        Assert.Equal(r1, Row(1)) : Assert.Equal(r3, Row(3))
    End Sub

    <Fact>
    Public Sub SelectedRowJobs_WithoutASelection_AskForOne()
        Dim rows0 = {Row(1), Row(2), Row(3)}
        InTable(Sub(f)
                    Dialogs.AnswerMessage("OK")
                    f.mnuEulAdd.PerformClick()
                    Dialogs.AnswerMessage("OK")
                    f.mnuWE.PerformClick()
                End Sub)
        Assert.Equal(rows0, {Row(1), Row(2), Row(3)})
    End Sub

    <Fact>
    Public Sub CancelledDialogsOrNoShift_LeaveTheTableAlone()
        Dim rows0 = {Row(1), Row(2), Row(3)}
        InTable(Sub(f)
                    ClickRowHeader(f, 0)
                    Dialogs.Answer(Of frmADDEUL2)(Sub(d) d.Command1.PerformClick())
                    f.mnuNegative.PerformClick()
                    Dialogs.AnswerInput(Nothing)
                    f.mnuWE.PerformClick()
                    Dialogs.Answer(Of frmSouth)(Sub(d) d.Command1.PerformClick())
                    f.mnuvgpRot.PerformClick()
                End Sub)
        Assert.Equal(rows0, {Row(1), Row(2), Row(3)})
        ' The VGP rotation's cancel is cleared again for the handlers that read 0 as go on.
        Assert.Equal(0S, OPENSAVE.Tcancel)
    End Sub

    <Fact>
    Public Sub AddNegativeOfSelectedRow_UndoesThatRowEverywhere()
        Dim offered As String() = Nothing
        InTable(Sub(f)
                    ClickRowHeader(f, 2)
                    Dialogs.Answer(Of frmADDEUL2)(Sub(d)
                                                      offered = {d.Text4.Text, d.Text1.Text, d.Text2.Text, d.Text3.Text}
                                                      d.Command2.PerformClick()
                                                  End Sub)
                    f.mnuNegative.PerformClick()
                End Sub)

        Assert.Equal({Cont("3c"), "45", "30", "20"}, offered)
        Assert.Equal(-20.0, OPENSAVE.addang)
        ' Row 3 turned back by its own rotation; row 2 (none) takes the inverse of row 3.
        Near(0, OPENSAVE.ANIANG(3))
        Assert.Equal({"45", "30", "-20"}, Row(2).Skip(1).Take(3))
    End Sub

    <Fact>
    Public Sub CopyEulerPolesToVgps_FillsTheVgpTable()
        OPENSAVE.lenvgp = 0
        InTable(Sub(f) f.mnuCopy.PerformClick())
        Assert.Equal(3, OPENSAVE.lenvgp)
        Assert.Equal({45.0, 30.0, 45.0, 30.0, 30.0}, {OPENSAVE.vgp(4, 3), OPENSAVE.vgp(5, 3), OPENSAVE.vgp(6, 3), OPENSAVE.vgp(7, 3), OPENSAVE.vgp(10, 3)})
    End Sub

    <Fact>
    Public Sub ExportToExcel_WritesTabSeparatedRows()
        Dim xls = Path.Combine(data, "data/output/animat.xls")
        InTable(Sub(f)
                    Dialogs.AnswerInput(xls)
                    f.mnuExcel.PerformClick()
                End Sub)
        Assert.Equal({1, 2, 3}.Select(Function(i) String.Join(vbTab, Row(i)) & vbTab).ToArray(), IO.File.ReadAllLines(xls))
    End Sub

    <Fact>
    Public Sub Exit_EndsTheTableAtTheFirstEmptyContinent()
        OPENSAVE.anicon(2) = ""
        Dim stillOpen As Boolean = True
        InTable(Sub(f)
                    f.mnuExit.PerformClick()
                    stillOpen = f.Visible
                End Sub)
        Assert.False(stillOpen)
        Assert.Equal(1, OPENSAVE.lenani)
    End Sub

    <Fact>
    Public Sub ExportToGmt_WritesEachOutlineReconstructed()
        ' Row 1 turns 10 degrees about the north pole; row 2 is written as read, its pen-up
        ' record as a segment break; row 3's outline is missing, so it writes only its break.
        TestProgram.WriteC97(Cont("1a") & ".c97", {{20, 10}, {30, -5}})
        TestProgram.WriteC97(Cont("2b") & ".c97", {{40, 0}, {999, 99}, {50, 1}})
        Dim yx = Path.Combine(data, "data/output/gmap_gmt.yx")
        InTable(Sub(f)
                    Dialogs.AnswerInput(yx)
                    f.mnuGMP.PerformClick()
                End Sub)
        Dim lines = IO.File.ReadAllLines(yx).Select(Function(l) String.Join(" ", l.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries))).ToArray()
        Assert.Equal({"30.000000 10.000000", "40.000000 -5.000000", ">",
                      "40.000000 0.000000", ">", "50.000000 1.000000", ">", ">"}, lines)
    End Sub

    <Fact>
    Public Sub VgpRotateReferencePlate_ComposesEveryRowWithTheVgpRotation()
        OPENSAVE.lencon = 0
        OPENSAVE.south = "n"
        InTable(Sub(f)
                    Dialogs.Answer(Of frmSouth)(Sub(d)
                                                    d.Text1.Text = "60" : d.Text2.Text = "0"
                                                    d.Command2.PerformClick()
                                                End Sub)
                    f.mnuvgpRot.PerformClick()
                End Sub)

        ' The VGP at 60N 0E goes to the north pole: 30 degrees about 0N 90W, shown in the main
        ' window; row 2 (no rotation) becomes that rotation.
        Assert.Equal({"0.00", "-90.00"}, {ed.latbox.Text, ed.Longbox.Text})
        Assert.Equal({"0", "270", "30"}, Row(2).Skip(1).Take(3))
        Assert.Equal({60.0, 0.0}, {OPENSAVE.huskalat, OPENSAVE.huskalong})
    End Sub

    <Fact>
    Public Sub MoveEastOrWest_TurnsTheSelectedRowAboutTheNorthPole()
        Dim r1 = Row(1)
        InTable(Sub(f)
                    ClickRowHeader(f, 1)
                    Dialogs.AnswerInput("30")
                    f.mnuWE.PerformClick()
                End Sub)
        Near(90, OPENSAVE.ANILAT(2), 0.2) : Near(30, OPENSAVE.ANIANG(2))
        Assert.Equal(r1, Row(1))
    End Sub

    <Fact>
    Public Sub DoubleClickOnRowHeader_PutsTheChosenOutlineInThatRow()
        Dim c97 = Cont("9new.c97")
        TestProgram.WriteC97(c97, {{1, 2}})
        Dim grid As String() = Nothing
        InTable(Sub(f)
                    Dialogs.AnswerFile(c97)
                    ClickRowHeader(f, 2, twice:=True)
                    grid = GridRow(f, 2)
                End Sub)
        Assert.Equal(Cont("9new"), OPENSAVE.anicon(3))
        Assert.Equal(Cont("9new"), grid(0))
        Assert.Equal({3, 3}, {OPENSAVE.Gridx, OPENSAVE.Erow})
    End Sub

    <Fact>
    Public Sub EditingTheGrid_WritesBackToTheTable()
        SetRow(4, Cont("4d"), "0", "0", "0", "40")
        OPENSAVE.lenani = 4
        InTable(Sub(f)
                    Dim g = f.DataGridView1
                    g.Rows(0).Cells("EulerAngle").Value = 5.5F
                    g.Sort(g.Columns("AGE/Comment"), System.ComponentModel.ListSortDirection.Descending)
                    ' Row 3's age cell clicked, row 2's header clicked and row 3 shift-picked (ages 30,
                    ' 20), then DELETE as the key reaches the grid.
                    g.CurrentCell = g.Rows(2).Cells("AGE/Comment")
                    ClickRowHeader(f, 1)
                    g.Rows(2).Selected = True
                    GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New KeyEventArgs(Keys.Delete)})
                End Sub)
        ' Sorted by age downwards (40, 30, 20, 10), then the second and third rows deleted.
        Assert.Equal(2, OPENSAVE.lenani)
        Assert.Equal({Cont("4d"), Cont("1a")}, {OPENSAVE.anicon(1), OPENSAVE.anicon(2)})
        Assert.Equal("5.5", OPENSAVE.ANIANG(2))
    End Sub

    <Fact>
    Public Sub RotateAPoint_TurnsThePointByTheCurrentEulerPole()
        OPENSAVE.eulerlat = 90 : OPENSAVE.eulerlo = 0 : OPENSAVE.eulerv9 = 30
        Dim shown As String() = Nothing
        Dialogs.Answer(Of FRMEULERROTATE)(Sub(f)
                                              f.Text1.Text = "10" : f.Text2.Text = "20"
                                              f.Command1.PerformClick()
                                              shown = {f.Label5.Text, f.Text3.Text, f.Text4.Text}
                                              f.Command2.PerformClick()
                                          End Sub)
        ed.RotateAPointToolStripMenuItem.PerformClick()
        Assert.Equal({"Euler Data: 90 , 0 , 30", "10.00", "50.00"}, shown)
    End Sub
End Class
