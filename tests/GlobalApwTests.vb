' The VGP table's Generate Global DataSet window (frmGlobalAPW), opened from the table's menu.
Public Class GlobalApwTests
    ' Plate 101 turns 10 degrees about 0N 110E relative to 701 by 50 Ma, which carries points on
    ' the 20E meridian 10 degrees south. Plate 701 stays.
    Private Const MODEL As String =
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  50.0   90.0    0.0    0.0  000" & vbLf &
        "101   0.0   90.0    0.0    0.0  701 !Laurentia" & vbLf &
        "101  50.0    0.0  110.0   10.0  701" & vbLf

    Private ReadOnly data As String = TestProgram.NewDataFolder()
    Private ReadOnly apw As String

    Public Sub New()
        apw = Path.Combine(data, "system/APW")
        Directory.CreateDirectory(apw)
        Directory.CreateDirectory(Path.Combine(data, "system/ROG2008"))
        OPENSAVE.gm_pat = data
        OPENSAVE.PI = Math.Atan(1) * 4
        OPENSAVE.pie = OPENSAVE.PI / 180
        OPENSAVE.lenvgp = 0
        [Global].DefaultRotFile = Path.Combine(data, "model.rot")
        IO.File.WriteAllText([Global].DefaultRotFile, MODEL)
        MRotFile.Open([Global].DefaultRotFile, MRotFile.Parlen)
        [Global].Selected_Plate = 0
        Dialogs.Reset()
    End Sub

    ' Opens the window from the VGP table's menu and hands it to act; returns the table.
    Private Function InGlobalApw(ByVal act As Action(Of frmGlobalAPW)) As frmgrid
        Dim g As New frmgrid
        Dialogs.Answer(Of frmGlobalAPW)(act)
        g.mnuGlobalAPW.PerformClick()
        Return g
    End Function

    ' Writes one pole (site 0N 20E, pole 60N 20E, 10 Ma, dp 1) in each file of the window's list;
    ' plate 101's file gets first101 (records of ten values, from Dec) in front.
    Private Shared Sub WriteSources(ByVal f As frmGlobalAPW, ParamArray first101 As Double()())
        For Each item As String In f.List1.Items
            Dim recs As New List(Of Double())
            If item.StartsWith("101") Then recs.AddRange(first101)
            recs.Add({0, 0, 5, 0, 20, 60, 20, 1, 1, 10})
            Dim sb As New Text.StringBuilder
            For Each r In recs
                sb.AppendLine("4 p" & Left(item, 3))
                For Each x In r
                    sb.AppendLine(x.ToString(Globalization.CultureInfo.InvariantCulture))
                Next
            Next
            IO.File.WriteAllText(f.Text1.Text & Mid(item, 4), sb.ToString().TrimEnd())
        Next
    End Sub

    ' A .vgp file's records (a name line and ten values each).
    Private Function Records(ByVal name As String) As Integer
        Return IO.File.ReadAllLines(Path.Combine(apw, name)).Length \ 11
    End Function

    ' Runs Calculate on the ROG2008 set (first101 in front in plate 101's file) with the boxes set by
    ' setUp; returns plate 101's output file, a value a line, unquoted.
    Private Function Plate101(ByVal setUp As Action(Of frmGlobalAPW), ParamArray first101 As Double()()) As String()
        InGlobalApw(Sub(f)
                        f.Command4.PerformClick()
                        WriteSources(f, first101)
                        setUp(f)
                        f.Command1.PerformClick()
                    End Sub)
        Return IO.File.ReadAllLines(Path.Combine(apw, "101_vs_701.vgp")).Select(Function(l) l.Trim(""""c)).ToArray()
    End Function

    <Fact>
    Public Sub LoadRotationFile_ThenCalculate_RotatesEachSourceFile_WritesPlateCombinedFilesAndTable()
        ' A model that turns nothing is loaded; File > Load Rotation File brings back the test's model.
        Dim model = [Global].DefaultRotFile
        [Global].DefaultRotFile = Path.Combine(data, "still.rot")
        IO.File.WriteAllText([Global].DefaultRotFile, "101 0.0 90.0 0.0 0.0 701" & vbLf & "101 50.0 90.0 0.0 0.0 701")
        MRotFile.Open([Global].DefaultRotFile, MRotFile.Parlen)
        Dim caption As String = ""
        Dim g = InGlobalApw(Sub(f)
                                Dialogs.AnswerFile(model)
                                f.mnuGlob.PerformClick()
                                caption = f.Text
                                f.Command4.PerformClick()
                                WriteSources(f, {0, 0, 5, 0, 20, 60, 20, 1, 1, 50})
                                f.Command1.PerformClick()
                            End Sub)
        Assert.Equal(0, Dialogs.Unanswered)
        Assert.Equal("Ref Frame File:" & model, caption)
        ' ROG2008: 3 Laurussian plates (101 with two poles), 10 Gondwanan; all in the world file.
        Assert.Equal({4, 10, 14, 2}, {Records("Laurussia_vs_701.vgp"), Records("Gondwana_vs_701.vgp"), Records("World_vs_701.vgp"), Records("101_vs_701.vgp")})
        Assert.Equal(data & "\system\APW\World_vs_701.vgp", OPENSAVE.filevgp)
        Assert.Equal(14, OPENSAVE.lenvgp)
        Assert.Equal(14, DirectCast(g.DataGridView1.DataSource, DataView).Count)
        ' The 50 Ma pole of plate 101 turned 10 degrees south; the table: Q, a95, name, pole, corrected
        ' pole (blank when no correction is made), rotated pole, rotation, plate, age.
        Dim row = IO.File.ReadAllLines(Path.Combine(apw, "World701.xls"))(1).Split(CChar(vbTab))
        Assert.Equal({"4", "5.0", "p101", "60.0", "20.0", " ", " ", "50.0", "20.0", "( 0/ 110/ 10)", " 101", "50.0", ""}, row)
    End Sub

    <Fact>
    Public Sub SourceSetsAndPlate_WithNoRotationFileCalculateWarns_NothingWritten()
        Dim shown As New List(Of String), plate As String = ""
        Dim see = Sub(f As frmGlobalAPW) shown.Add(Mid(f.Text1.Text, Len(data) + 1) & " " & f.List1.Items.Count & " " & CStr(f.List1.Items(12)))
        [Global].DefaultRotFile = ""
        InGlobalApw(Sub(f)
                        ' No rotation file: a warning, and the window stays.
                        Dialogs.AnswerMessage("OK")
                        f.Command1.PerformClick()
                        ' The source sets (Load's is CAS2010): folder, number of files, the 13th file.
                        see(f)
                        For Each b In {f.Command4, f.Command5, f.Command6, f.Command7}
                            b.PerformClick()
                            see(f)
                        Next
                        Dialogs.Answer(Of PlatesId)(Sub(p)
                                                        p.List1.SelectedIndex = 0
                                                        p.Command2.PerformClick()
                                                    End Sub)
                        f.Command8.PerformClick()
                        plate = f.Text5.Text
                        f.mnuexit.PerformClick()
                    End Sub)
        Assert.Equal({"\system\CAS2010\ 28 501India_Pakistan_2009.vgp", "\system\ROG2008\ 13 701southafrica2004.vgp",
                      "\system\Lule\ 26 501India_Pakistan_Fcorrected.vgp", "\system\Lule\ 26 501India_Pakistan_2009.vgp",
                      "\system\CAS2010\ 28 501India_Pakistan_2009.vgp"}, shown)
        Assert.Equal({"101", "101"}, {plate, CStr([Global].Selected_Plate)})
        Assert.Equal(0, Dialogs.Unanswered)
        Assert.Empty(Directory.GetFiles(apw))
    End Sub

    <Fact>
    Public Sub Sediments_FlatteningCorrectedByTheirDpColumn()
        ' A sediment (dp 0.5, inclination 30) in front of plate 101's lava pole (dp 1), unflattened
        ' with f = 0.60: tan I' = tan 30 / 0.6; dm marks the corrected pole. The lava pole stays.
        Dim recs = Plate101(Sub(f) f.Check4.Checked = True, {0, 30, 5, 0, 20, 60, 20, 0.5, 1, 50})
        Assert.Equal({"43.90", "-999.00", "0.00", "1.00"}, {recs(2), recs(9), recs(13), recs(20)})
    End Sub

    <Fact>
    Public Sub NonDipole_G2CorrectsTheInclinationAndRecomputesThePole_SedimentsExcluded()
        ' With G2 = G3 = 0.1 an inclination of 30 is found at colatitude 65.5, where a dipole gives
        ' 42.35; the pole 65.5 degrees north of the site, then turned 10 degrees south. The sediment
        ' in front of it (dp 0.5) is left out.
        Dim recs = Plate101(Sub(f)
                                f.Check2.Checked = True
                                f.Check3.Checked = True
                                f.Text2.Text = "0.1"
                            End Sub, {0, 30, 5, 0, 20, 60, 20, 0.5, 1, 50}, {0, 30, 5, 0, 20, 60, 20, 1, 1, 50})
        Assert.Equal(22, recs.Length)
        Assert.Equal({"42.35", "55.50", "20.00"}, {recs(2), recs(6), recs(7)})
    End Sub
End Class
