''' <summary>
''' Drives the VGP reconstruct, VGP-to-GPlates and animation-table jobs (GPlates export, add Euler
''' pole) on OPENSAVE globals filled directly, with no main window started. Each dialog is answered
''' through Dialogs before the click that opens it. The constructor sets the globals load_default
''' would set, and Dispose deletes the temporary file and drops the default form instances. Results
''' are checked by reading the written rotation file back through MRotFile or by recomputing rows
''' with EULSUB.ROFN3.
''' </summary>
Public Class ReconstructionTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates the file empty; the cancel test deletes it first so that its
    ''' presence later would show a write.
    ''' </summary>
    Private ReadOnly tmp As String = Path.GetTempFileName()

    Public Sub New()
        Dialogs.Reset()
        ' As load_default sets them at start; ROFN3 reads them.
        OPENSAVE.PI = Math.Atan(1) * 4
        ' Degrees-to-radians factor: 180 × pie gives PI.
        OPENSAVE.pie = OPENSAVE.PI / 180
        ' Starts at 0, so the -1 the cancel test checks must come from the cancelled dialogs.
        OPENSAVE.Tcancel = 0
        ' Empty, so "s" afterwards shows the dialog's choice reached the global.
        OPENSAVE.south = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(tmp)
        ' A modal dialog's Close only hides it: drop the default instances, or the next test's
        ' answer would wait for a new form that never comes.
        With GMAP2015.My.MyProject.Forms
            .frmSouth = Nothing : .frmNS = Nothing : .frmAddEul = Nothing : .frmAniToGplates = Nothing
        End With
    End Sub

    ' Outline: the VGP's own place, another point and a pen-up point.
    Private Sub LoadOutline()
        OPENSAVE.lencon = 3
        ' Point 1 is lon 40, lat 30, the same place as the VGP typed into the dialog.
        OPENSAVE.h(1) = 40 : OPENSAVE.v(1) = 30
        OPENSAVE.h(2) = 100 : OPENSAVE.v(2) = -10
        ' The pen-up marker, which the reconstruct must leave as it is.
        OPENSAVE.h(3) = 501 : OPENSAVE.v(3) = 99
    End Sub

    ' A small animation table: continent, pole lat, lon, angle, age.
    Private Sub LoadAnimation()
        OPENSAVE.lenani = 2
        ' Numbers are strings with decimals and signs, so the checks test the Val parsing; row 1
        ' has a full path and row 2 a bare name.
        OPENSAVE.anicon(1) = "c:\gmap\data\continents\baltica" : OPENSAVE.ANILAT(1) = "12.5" : OPENSAVE.ANILONG(1) = "340"
        OPENSAVE.ANIANG(1) = "-20.25" : OPENSAVE.anicom(1) = "100"
        OPENSAVE.anicon(2) = "laurentia" : OPENSAVE.ANILAT(2) = "-5" : OPENSAVE.ANILONG(2) = "10.75"
        OPENSAVE.ANIANG(2) = "33" : OPENSAVE.anicom(2) = "250.5"
    End Sub

    Private Function Rows() As String()
        ' One space-joined line per row; since the names hold no spaces, splitting on spaces gives
        ' fields 1 to 3 as lat, lon, angle.
        Return Enumerable.Range(1, OPENSAVE.lenani).Select(Function(i) String.Join(" ", OPENSAVE.anicon(i), OPENSAVE.ANILAT(i), OPENSAVE.ANILONG(i), OPENSAVE.ANIANG(i), OPENSAVE.anicom(i))).ToArray()
    End Function

    ' Runs job on the animation table as the main window's Animation > Table opens it, then closes it.
    Private Shared Sub InAnimationTable(ByVal job As Action(Of frmAni))
        Dialogs.InForm(GMAP2015.My.MyProject.Forms.frmEditor.TableToolStripMenuItem1, job)
    End Sub

    <Fact>
    Public Sub VgpReconstruct_TakesTheVgpToTheChosenGeographicPole()
        LoadOutline()
        ' The VGP is typed in the dialog, as the main window's caller does not fill it. A northern
        ' VGP sent to the south pole: the handler flips it to its antipode.
        Dialogs.Answer(Of frmSouth)(Sub(f)
                                        f.Text1.Text = "30" : f.Text2.Text = "40" : f.Option2.Checked = True
                                        f.Command2.PerformClick()
                                    End Sub)
        Dim ed As New frmEditor
        ed.VGPReconstructToolStripMenuItem.PerformClick()

        Assert.Equal("s", OPENSAVE.south)
        ' The VGP's own place has become the south pole.
        Assert.Equal(-90, OPENSAVE.v(1), 3)
        Assert.Equal({501.0F, 99.0F}, {OPENSAVE.h(3), OPENSAVE.v(3)})
    End Sub

    <Fact>
    Public Sub GPlatesExport_WritesEveryRowAsARotLine()
        LoadAnimation()
        InAnimationTable(Sub(a)
                             Dialogs.Answer(Of frmAniToGplates)(Sub(f)
                                                                    f.Text1.Text = "701" : f.Text3.Text = tmp
                                                                    f.Command2.PerformClick()
                                                                End Sub)
                             a.mnuPlatess.PerformClick()
                         End Sub)

        MRotFile.Open(tmp, MRotFile.Parlen)
        Assert.Equal(2, MRotFile.Parlen)
        For i = 1 To 2
            With MRotFile.RotRecs(i)
                Assert.Equal({701, 0}, {.Moving, .Fixed})
                ' Each field is compared with Val of the table's string, such as 12.5 for "12.5".
                Assert.Equal({Val(OPENSAVE.anicom(i)), Val(OPENSAVE.ANILAT(i)), Val(OPENSAVE.ANILONG(i)), Val(OPENSAVE.ANIANG(i))}, {.Age, .Lat, .Lon, .Ang})
                Assert.Equal(OPENSAVE.anicon(i), .Comment)
            End With
        Next
    End Sub

    <Fact>
    Public Sub AddEulerToAllRows_ComposesEachRowWithTheRotation()
        LoadAnimation()
        Dim before = Rows()
        InAnimationTable(Sub(a)
                             Dialogs.Answer(Of frmAddEul)(Sub(f)
                                                              f.Text1.Text = "60" : f.Text2.Text = "-30" : f.Text3.Text = "15"
                                                              f.Command2.PerformClick()
                                                          End Sub)
                             a.mnuAddEul.PerformClick()
                         End Sub)

        Assert.Equal({60.0, -30.0, 15.0}, {OPENSAVE.addlat, OPENSAVE.addlong, OPENSAVE.addang})
        For i = 1 To 2
            Dim row = before(i - 1).Split(" "c)
            Dim rlat, rlon, rang As Single
            ' The expected row is this row's rotation composed with the added pole (60, -30, 15).
            EULSUB.ROFN3(Val(row(1)), Val(row(2)), Val(row(3)), 60, -30, 15, rlat, rlon, rang)
            Assert.Equal(rlat, Val(OPENSAVE.ANILAT(i)), 1)
            ' Longitude is compared in 0 to 360, so -20 becomes 340.
            Assert.Equal((rlon + 360) Mod 360, Val(OPENSAVE.ANILONG(i)), 1)
            Assert.Equal(rang, Val(OPENSAVE.ANIANG(i)), 1)
        Next
    End Sub

    <Fact>
    Public Sub CancelInEachDialog_LeavesTheDataAlone()
        LoadOutline()
        LoadAnimation()
        ' One VGP is loaded, so the VGP jobs have data and reach their dialogs.
        OPENSAVE.lenvgp = 1 : OPENSAVE.vgp(6, 1) = 30 : OPENSAVE.vgp(7, 1) = 40 : OPENSAVE.vgp(10, 1) = 50
        Dim rows0 = Rows(), outline0 = {OPENSAVE.h(1), OPENSAVE.v(1), OPENSAVE.h(2), OPENSAVE.v(2)}
        IO.File.Delete(tmp)
        Dim ed As New frmEditor, an As New frmAni

        Dialogs.Answer(Of frmSouth)(Sub(f) f.Command1.PerformClick())
        ed.VGPReconstructToolStripMenuItem.PerformClick()
        Dialogs.Answer(Of frmNS)(Sub(f) f.Command1.PerformClick())
        ed.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.PerformClick()
        Dialogs.Answer(Of frmAddEul)(Sub(f) f.Command1.PerformClick())
        an.mnuAddEul.PerformClick()
        ' The export is filled in and then cancelled with Command1, so the path alone must not
        ' cause a write.
        Dialogs.Answer(Of frmAniToGplates)(Sub(f)
                                               f.Text1.Text = "701" : f.Text3.Text = tmp
                                               f.Command1.PerformClick()
                                           End Sub)
        an.mnuPlatess.PerformClick()

        Assert.Equal(0, Dialogs.Unanswered)
        Assert.Equal(outline0, {OPENSAVE.h(1), OPENSAVE.v(1), OPENSAVE.h(2), OPENSAVE.v(2)})
        Assert.Equal(rows0, Rows())
        Assert.False(IO.File.Exists(tmp))
        ' The cancelled dialogs leave Tcancel at -1.
        Assert.Equal(-1, OPENSAVE.Tcancel)
    End Sub
End Class
