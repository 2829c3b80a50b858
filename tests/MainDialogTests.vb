''' <summary>
''' Tests the program's small modal dialogs: the start screen, setting, calculating, adding and
''' finding Euler poles, the continent library's cancel, and the plate list. Each dialog is opened
''' with ShowDialog, and an answer queued through Dialogs fills its boxes and clicks its buttons
''' once it shows. The results are then read back from the OPENSAVE globals, [Global].Selected_Plate
''' or the form's own boxes. The constructor writes a two-plate rotation model to a temporary file
''' and loads it, so the plate dialogs see plates 201 and 701; Dispose deletes that file.
''' </summary>
Public Class MainDialogTests
    Implements IDisposable

    ' Plate 201 moves relative to 701, 701 relative to the absolute frame.
    Private Const MODEL As String =
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  20.0   25.0   35.0  -10.0  000" & vbLf &
        "201   0.0   90.0    0.0    0.0  701 !South America" & vbLf &
        "201  20.0   60.0  -40.0   12.0  701" & vbLf

    Private ReadOnly tmp As String = Path.GetTempFileName()

    Public Sub New()
        Dialogs.Reset()
        ' As load_default sets them at start; ROFN3 (adder) reads them.
        OPENSAVE.PI = Math.Atan(1) * 4
        OPENSAVE.pie = OPENSAVE.PI / 180
        ' The model must be written and opened before any test runs, because PlatesId and
        ' THT_FindEulerPole read their plates from the loaded rotation file.
        IO.File.WriteAllText(tmp, MODEL)
        MRotFile.Open(tmp, MRotFile.Parlen)
        ' Starts each test with no plate selected, so the plate a test sets or expects is its own.
        [Global].Selected_Plate = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(tmp)
    End Sub

    <Fact>
    Public Sub StartScreen_ClosesByItself()
        ' giveUp bounds the wait, so a screen that never closes fails the test instead of hanging
        ' it.
        Dim f As New Form3, giveUp = Now.AddSeconds(10)
        f.Show()
        ' Its timer closes it after 3 s; a screen still open after 10 s fails the test.
        Do While f.Visible AndAlso Now < giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub SetEulerPole_OkSetsThePole_CancelKeepsIt()
        ' Known values go in first, so the test can check that the dialog shows the current pole
        ' and that Cancel keeps it.
        OPENSAVE.eulerlat = 1 : OPENSAVE.eulerlo = 2 : OPENSAVE.eulerv9 = 3
        Dim shown As String = ""
        Dialogs.Answer(Of Form2)(Sub(f)
                                     shown = f.Text1.Text & " " & f.Text2.Text & " " & f.Text3.Text
                                     f.Text1.Text = "10" : f.Text2.Text = "-20" : f.Text3.Text = "30.5"
                                     f.Command2.PerformClick()
                                 End Sub)
        ' ShowDialog blocks while the queued answer runs on the same thread from the Dialogs
        ' timer; Command2 stores the three boxes and closes the dialog.
        Call New Form2().ShowDialog()
        Assert.Equal("1 2 3", shown)
        Assert.Equal({10.0, -20.0, 30.5}, {OPENSAVE.eulerlat, OPENSAVE.eulerlo, OPENSAVE.eulerv9})

        ' Command1 closes without storing, so the 45 typed here must not reach eulerlat.
        Dialogs.Answer(Of Form2)(Sub(f)
                                     f.Text1.Text = "45"
                                     f.Command1.PerformClick()
                                 End Sub)
        Call New Form2().ShowDialog()
        Assert.Equal({10.0, -20.0, 30.5}, {OPENSAVE.eulerlat, OPENSAVE.eulerlo, OPENSAVE.eulerv9})
    End Sub

    <Fact>
    Public Sub CalculateEuler_PoleCarriesFirstPointOntoSecond()
        Dim elat, elon, eang As Double
        Dialogs.Answer(Of CalculateEuler)(Sub(f)
                                              f.Text1.Text = "10" : f.Text2.Text = "20" : f.Text3.Text = "-30" : f.Text4.Text = "100"
                                              f.Command1.PerformClick()
                                              ' The pole and angle are read back from the result
                                              ' boxes with Val, so the check below tests what the
                                              ' user sees.
                                              elat = Val(f.Text5.Text) : elon = Val(f.Text6.Text) : eang = Val(f.Text7.Text)
                                              f.Command2.PerformClick()
                                          End Sub)
        Call New CalculateEuler().ShowDialog()
        Dim lat As Double = 10, lon As Double = 20
        ' Rotating the first point (10N, 20E) by the found pole must land on the second point
        ' (30S, 100E) to within 0.05 degrees.
        RotationModule.rotate(elat, elon, eang, lat, lon)
        Assert.InRange(lat, -30.05, -29.95)
        Assert.InRange(lon, 99.95, 100.05)
    End Sub

    <Fact>
    Public Sub AddEuler_ShowsTheSumROFN3Gives()
        Dim shown() As String = Nothing
        Dialogs.Answer(Of Add_Euler)(Sub(f)
                                         f.Text1.Text = "20" : f.Text2.Text = "30" : f.Text3.Text = "15"
                                         f.Text4.Text = "-40" : f.Text5.Text = "100" : f.Text6.Text = "25"
                                         f.Command1.PerformClick()
                                         shown = {f.Text7.Text, f.Text8.Text, f.Text9.Text}
                                         f.Command2.PerformClick()
                                     End Sub)
        Call New Add_Euler().ShowDialog()
        Dim amt, phit, thett As Single
        ' ROFN3 is given the same six values, and its results are formatted to two decimals as the
        ' form shows them.
        EULSUB.ROFN3(20, 30, 15, -40, 100, 25, amt, phit, thett)
        Assert.Equal({Format(amt, "0.00"), Format(phit, "0.00"), Format(thett, "0.00")}, shown)
    End Sub

    <Fact>
    Public Sub FindEulerPole_ReportsModelRotationRelativeToSelectedPlate_OrSaysPlateIsMissing()
        ' The rotation is reported relative to 701, so plate 201 gives its own model line: 60,
        ' -40, 12.
        [Global].Selected_Plate = 701
        Dim found() As String = Nothing, missing() As String = Nothing
        Dialogs.Answer(Of THT_FindEulerPole)(Sub(f)
                                                 f.Text1.Text = "201" : f.Text2.Text = "20"
                                                 f.Command1.PerformClick()
                                                 found = {f.Text3.Text, f.Text4.Text, f.Text5.Text}
                                                 f.Text1.Text = "301"
                                                 Dialogs.AnswerMessage("OK")
                                                 ' Plate 301 is not in the model, so this click
                                                 ' brings up a message box, answered by the OK queued
                                                 ' just before it, and leaves the boxes blank.
                                                 f.BeginInvoke(Sub()
                                                                   f.Command1.PerformClick()
                                                                   missing = {f.Text3.Text, f.Text4.Text, f.Text5.Text}
                                                                   f.Command2.PerformClick()
                                                               End Sub)
                                             End Sub)
        Call New THT_FindEulerPole().ShowDialog()
        ' Relative to 701, plate 201 turns by its own line of the model.
        Assert.Equal({"60.00", "-40.00", "12.00"}, found)
        Assert.Equal({"", "", ""}, missing)
        Assert.Equal(0, Dialogs.Unanswered)
    End Sub

    <Fact>
    Public Sub ContinentLibrary_Cancel_LeavesTcancelMinusOne()
        OPENSAVE.Tcancel = 0
        ' Command4 acts as Cancel on frmCon.
        Dialogs.Answer(Of frmCon)(Sub(f) f.Command4.PerformClick())
        Call New frmCon().ShowDialog()
        Assert.Equal(-1S, OPENSAVE.Tcancel)
    End Sub

    <Fact>
    Public Sub PlatesId_ListsModelPlates_OkSetsSelectedPlate()
        Dim listed() As String = Nothing
        Dialogs.Answer(Of PlatesId)(Sub(f)
                                        listed = f.List1.Items.Cast(Of String).ToArray()
                                        f.List1.SelectedIndex = 0
                                        f.Command2.PerformClick()
                                    End Sub)
        Call New PlatesId().ShowDialog()
        ' Each plate appears once, named by the text after "!" on its 0 Ma line.
        Assert.Equal({"201  South America", "701  Africa"}, listed)
        Assert.Equal(201, [Global].Selected_Plate)
    End Sub
End Class
