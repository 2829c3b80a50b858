Public Class MainWindowTests
    Private ReadOnly data As String = TestProgram.NewDataFolder()

    <Fact>
    Public Sub Start_ShowsTheWorldGrid()
        Dim ed = TestProgram.StartMainWindow(data)
        Assert.True(ed.Visible)
        Assert.Equal(data, OPENSAVE.gm_pat)
        Assert.Contains(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 8)
    End Sub

    <Fact>
    Public Sub OpenContinent_DrawsItsOutline()
        Dim c97 = Path.Combine(data, "data/continents/1test.c97")
        TestProgram.WriteC97(c97, {{10, 10}, {20, 10}, {20, 20}, {10, 20}})
        OPENSAVE.lencon = 0
        Dim ed = TestProgram.StartMainWindow(data)
        Dialogs.AnswerFile(c97)
        ed._mnuOpen_0.PerformClick()
        Assert.Equal(4, OPENSAVE.lencon)
        Assert.Equal({20.0F, 20.0F}, {OPENSAVE.h(3), OPENSAVE.v(3)})
        Assert.DoesNotContain(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 8 AndAlso o.Value.Length = 4)
        ed._mnuConItem_0.PerformClick()
        Assert.Contains(TestProgram.Drawn(ed.MDraw), Function(o) o.Key = 8 AndAlso o.Value.Length = 4)
    End Sub
End Class
