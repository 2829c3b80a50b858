' The continent library (Continent > Library: frmCon, then a region's picker) and the VGP library
' (VGP > Library), opened from the main window as the user does, on outlines the test writes.
Public Class ContinentPickerTests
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
        OPENSAVE.Tcancel = 0 : OPENSAVE.lencon = 0 : OPENSAVE.merge = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ed.MDraw.Visible = True
    End Sub

    ' Writes an outline of n points at latitude n, under the data folder.
    Private Sub Outline(ByVal file As String, ByVal n As Integer)
        Dim pts(n - 1, 1) As Single
        For p As Integer = 0 To n - 1
            pts(p, 0) = 10 * p : pts(p, 1) = n
        Next
        TestProgram.WriteC97(Path.Combine(data, file), pts)
    End Sub

    ' Continent > Library, the region's button on frmCon, then pick on that region's picker.
    Private Sub Library(Of T As Form)(ByVal region As Func(Of frmCon, Button), ByVal pick As Action(Of T))
        OPENSAVE.lencon = 0
        Dialogs.Answer(Of frmCon)(Sub(f) region(f).PerformClick())
        Dialogs.Answer(Of T)(pick)
        ed.LIbraryToolStripMenuItem.PerformClick()
        Assert.Equal(0, Dialogs.Unanswered)
    End Sub

    ' The outline now loaded and drawn: its point count and latitude.
    Private Function Loaded() As Single()
        Assert.Contains(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 8 AndAlso o.Value.Length = OPENSAVE.lencon)
        Return {OPENSAVE.lencon, OPENSAVE.v(1)}
    End Function

    Private Shared Function Names(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub NorthAmericaPicker_ButtonOrListLoadsTheOutline()
        Outline("data/continents/North_America_Today.c97", 2)
        Outline("data/continents/101_North American craton_1100.c97", 3)
        Outline("data/continents/2x.c97", 4)
        Outline("data/continents/3y.c97", 5)
        Dim lists As String()() = Nothing
        Library(Of frmcon1)(Function(f) f.Command1, Sub(f)
                                                        lists = {Names(f.File1), Names(f.File2)}
                                                        f.Command1.PerformClick()
                                                    End Sub)
        Assert.Equal({"101_North American craton_1100.c97"}, lists(0))
        Assert.Equal({"2x.c97"}, lists(1))
        Assert.Equal({2.0F, 2.0F}, Loaded())
        Assert.Equal(0, OPENSAVE.Tcancel)

        Library(Of frmcon1)(Function(f) f.Command1, Sub(f) f.File2.SelectedIndex = 0)
        Assert.Equal({4.0F, 4.0F}, Loaded())
    End Sub

    <Fact>
    Public Sub EurasiaPicker_ButtonListOrRootFileLoadsTheOutline()
        Outline("data/continents/401_Siberia_1100.C97", 2)
        For Each n As String In {"4a", "6b", "5d", "1e"}
            Outline("data/continents/" & n & ".c97", 3)
        Next
        Outline("data/continents/3c.c97", 4)
        Outline("herceu.c97", 5)
        Dim lists As String()() = Nothing
        Library(Of frmcon2)(Function(f) f.Command2, Sub(f)
                                                        lists = {Names(f.File1), Names(f.File2), Names(f.File3), Names(f.File4)}
                                                        f.Command8.PerformClick()
                                                    End Sub)
        Assert.Equal({"401_Siberia_1100.C97", "4a.c97"}, lists(0))
        Assert.Equal({"6b.c97", "3c.c97", "5d.c97"}, lists.Skip(1).Select(Function(l) String.Join(" ", l)))
        Assert.Equal({2.0F, 2.0F}, Loaded())

        Library(Of frmcon2)(Function(f) f.Command2, Sub(f) f.File3.SelectedIndex = 0)
        Assert.Equal({4.0F, 4.0F}, Loaded())
        ' Hercynian Europe is read from the data folder itself.
        Library(Of frmcon2)(Function(f) f.Command2, Sub(f) f.Command5.PerformClick())
        Assert.Equal({5.0F, 5.0F}, Loaded())
    End Sub

    <Fact>
    Public Sub GondwanaPicker_ButtonListOrRootFileLoadsTheOutline()
        Outline("data/continents/Africa.C97", 2)
        Outline("data/continents/701_South Africa_1100.C97", 3)
        Outline("data/continents/1z.c97", 4)
        Outline("gondwana_PeriGondwana.c97", 5)
        Dim list As String() = Nothing
        Library(Of frmCon3)(Function(f) f.Command3, Sub(f)
                                                        list = Names(f.File1)
                                                        f.Command1.PerformClick()
                                                    End Sub)
        Assert.Equal({"701_South Africa_1100.C97"}, list)
        Assert.Equal({2.0F, 2.0F}, Loaded())

        Library(Of frmCon3)(Function(f) f.Command3, Sub(f) f.File1.SelectedIndex = 0)
        Assert.Equal({3.0F, 3.0F}, Loaded())
        ' Peri-Gondwana is read from the data folder itself.
        Library(Of frmCon3)(Function(f) f.Command3, Sub(f) f.Command9.PerformClick())
        Assert.Equal({5.0F, 5.0F}, Loaded())
    End Sub

    <Fact>
    Public Sub MissingOutlineOrCancel_LoadsNothing()
        ' A button whose outline is not there closes the picker and loads nothing.
        Library(Of frmCon3)(Function(f) f.Command3, Sub(f) f.Command11.PerformClick())
        Assert.Equal(0, OPENSAVE.lencon)
        Assert.Equal(0, Dialogs.Unanswered)
        ' Cancel in the picker: the main window draws nothing and clears Tcancel.
        ed.MDraw.Clear()
        Library(Of frmcon2)(Function(f) f.Command2, Sub(f) f.Command2.PerformClick())
        Assert.Empty(TestProgram.Drawn(ed.MDraw))
        Assert.Equal(0, OPENSAVE.Tcancel)
    End Sub

    <Fact>
    Public Sub VgpLibrary_ListsThePaths_CancelKeepsTheVgpsAChoiceLoadsIt()
        Dim lib1 = Path.Combine(data, "data/vgps/Library Paths ESR2012")
        Directory.CreateDirectory(lib1)
        IO.File.WriteAllLines(Path.Combine(lib1, "Baltica.vgp"), "B1 1 2 3 4 5 6 7 8 9 10".Split(" "c))
        IO.File.WriteAllLines(Path.Combine(lib1, "L_F6_Laurentia.vgp"), "L1 1 2 3 4 5 60 70 8 9 100 L2 1 2 3 4 5 65 75 8 9 200".Split(" "c))
        OPENSAVE.lenvgp = 1 : OPENSAVE.gp(1) = "kept"
        Dim lists As String()() = Nothing
        Dialogs.Answer(Of frmVGPLibrary)(Sub(f)
                                             lists = {Names(f.ListBox1), Names(f.ListBox2)}
                                             f.Button1.PerformClick()
                                         End Sub)
        ed.LibraryToolStripMenuItem1.PerformClick()
        Assert.Equal({"Baltica.vgp"}, lists(0))
        Assert.Equal({"L_F6_Laurentia.vgp"}, lists(1))
        Assert.Equal({"1", "kept", "0"}, {CStr(OPENSAVE.lenvgp), OPENSAVE.gp(1), CStr(OPENSAVE.Tcancel)})

        ed.MDraw.Clear()
        Dialogs.Answer(Of frmVGPLibrary)(Sub(f) f.ListBox2.SelectedIndex = 0)
        ed.LibraryToolStripMenuItem1.PerformClick()
        Assert.Equal(2, OPENSAVE.lenvgp)
        Assert.Equal({"L1", "L2"}, {OPENSAVE.gp(1), OPENSAVE.gp(2)})
        Assert.Equal({65.0, 75.0, 200.0}, {OPENSAVE.vgp(6, 2), OPENSAVE.vgp(7, 2), OPENSAVE.vgp(10, 2)})
        Assert.Equal("VGP", OPENSAVE.mo)
        Assert.Contains(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 9 AndAlso o.Value.Length = 5)
    End Sub
End Class
