Friend Class AFRMVEL_velwin

    Inherits System.Windows.Forms.Form

    Private Sub frmVel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Chart1.Application = "YOUR_DOTNETCHARTING_LICENSE_KEY"

        Call velwin_defaults()
        'formating chart
        Chart1.Width = Me.Width * 0.99 - Chart1.Left
        Chart1.Height = Me.Height * 0.95 - Chart1.Top
        'load variables form SET-file
        Text1.Text = hp(1)
        Text2.Text = hp(2)
        Text4.Text = hp(4)
        Text7.Text = hp(7)
        ' "y" selects Yes, and any other value selects No.
        If hp(3) = "y" Then
            Option5.Checked = True
        Else
            Option6.Checked = True
        End If
        Call Calculate_Draw()
    End Sub

    Sub Calculate_Draw()
        ' The VGP file is read again on every redraw, so edits in the text boxes always start from
        ' the file data.
        merge = "" : Call open_vgp(filevgp, merge)
        av = lenvgp 'needed by calculate
        Call calculate()
        ' Calculate_Draw runs on every edit. Clearing here stops series and extra chart areas from
        ' piling up.
        Chart1.SeriesCollection.Clear()
        Chart1.RefreshChart()
        Chart1.ExtraChartAreas.Clear()
        Chart1.Type = dotnetCHARTING.WinForms.ChartType.Combo
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Spline
        Chart1.Title = filevgp
        Chart1.ChartAreaLayout.Mode = dotnetCHARTING.WinForms.ChartAreaLayoutMode.Horizontal
        Chart1.TitleBox.Position = dotnetCHARTING.WinForms.TitleBoxPosition.TopMiddle
        Chart1.XAxis.Label.Text = "Age"
        Chart1.YAxis.Label.Text = "Paleolatitude"
        ' The axis is symmetric around zero, so "30" gives -30 to 30. Val turns empty or
        ' non-numeric text into 0, which collapses the axis.
        Chart1.YAxis.Maximum = Val(hp(7))
        Chart1.YAxis.Minimum = Val(hp(7)) * (-1)

        Chart1.XAxis.MinorInterval = 10
        ' All three areas use this same age range, so their X axes line up.
        Chart1.XAxis.Maximum = vgp(10, lenvgp)
        Chart1.XAxis.Minimum = vgp(10, 1)

        Dim SC1 As dotnetCHARTING.WinForms.SeriesCollection = PlotLatitude() 'latitudes
        Dim SC2 As dotnetCHARTING.WinForms.SeriesCollection = PlotVelocity() 'Velocities
        Dim SC3 As dotnetCHARTING.WinForms.SeriesCollection = PlotRotation() 'Rotations

        Dim CA2 As dotnetCHARTING.WinForms.ChartArea
        CA2 = New dotnetCHARTING.WinForms.ChartArea("N-S Velocity (cm/yr)")
        CA2.SeriesCollection.Clear()
        CA2.XAxis = New dotnetCHARTING.WinForms.Axis
        CA2.TitleBox.Position = dotnetCHARTING.WinForms.TitleBoxPosition.TopMiddle
        CA2.YAxis.Label.Text = "(S)  Velocity  (N)"
        CA2.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Spline
        CA2.SeriesCollection.Add(SC2)
        CA2.XAxis.MinorInterval = 10
        CA2.XAxis.Maximum = vgp(10, lenvgp)
        CA2.XAxis.Minimum = vgp(10, 1)
        ' Add the ChartArea to the chart
        Chart1.ExtraChartAreas.Add(CA2)

        Dim CA3 As dotnetCHARTING.WinForms.ChartArea
        CA3 = New dotnetCHARTING.WinForms.ChartArea("Angular Rotation (Deg.Ma)")
        CA3.SeriesCollection.Clear()
        CA3.XAxis = New dotnetCHARTING.WinForms.Axis
        CA3.TitleBox.Position = dotnetCHARTING.WinForms.TitleBoxPosition.TopMiddle
        CA3.YAxis.Label.Text = "(CW)  Rotation  (CCW)"
        CA3.SeriesCollection.Add(SC3)
        CA3.XAxis.MinorInterval = 10
        CA3.XAxis.Maximum = vgp(10, lenvgp)
        CA3.XAxis.Minimum = vgp(10, 1)
        ' Add the ChartArea to the chart
        Chart1.ExtraChartAreas.Add(CA3)

        Chart1.Visible = True

        Chart1.SeriesCollection.Add(SC1)
    End Sub
    Function PlotLatitude() As dotnetCHARTING.WinForms.SeriesCollection
        'Purpose:To add a series and elements and return a SeriesCollection
        'Notes:
        '1) create the SeriesCollection
        '2) create the series
        '3) create the elements
        '4) add the elements to the series
        '5) add the series to the SeriesCollection
        '6) return the SeriesCollection

        'Create a new SeriesCollection
        Dim SC As dotnetCHARTING.WinForms.SeriesCollection = New dotnetCHARTING.WinForms.SeriesCollection

        'Create a new series
        Dim S As dotnetCHARTING.WinForms.Series = New dotnetCHARTING.WinForms.Series

        'Create elements
        Dim i As Integer

        ' Ages come from row 10 of vgp, starting at index 1. When lenvgp is 0 the series is empty.
        For i = 1 To lenvgp
            Dim E As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
            E.XValue = (vgp(10, i))
            E.YValue = (BLATt(i))
            S.Elements.Add(E)
        Next 'i

        'Add series to the SeriesCollection
        SC.Add(S)

        'Set the color to blue to confirm the difference in plots
        SC(0).DefaultElement.Color = System.Drawing.Color.Blue


        Return SC
    End Function
    Function PlotVelocity() As dotnetCHARTING.WinForms.SeriesCollection
        'Purpose:To add a series and elements and return a SeriesCollection
        'Notes:
        '1) create the SeriesCollection
        '2) create the series
        '3) create the elements
        '4) add the elements to the series
        '5) add the series to the SeriesCollection
        '6) return the SeriesCollection

        'Create a new SeriesCollection
        Dim SC As dotnetCHARTING.WinForms.SeriesCollection = New dotnetCHARTING.WinForms.SeriesCollection

        'Create a new series
        Dim S As dotnetCHARTING.WinForms.Series = New dotnetCHARTING.WinForms.Series

        'Create elements
        Dim m, i As Integer
        ' Both arrays hold indexes 0 to 1000 and index 0 is never used. Each interval fills two
        ' slots, so HISTO_NO must not exceed 500.
        Dim Time11(1000), drift1(1000) As Single
        m = 1
        ' Each interval i becomes two points with the same value, one at Time1(i) and one at
        ' Time2(i), so the velocity is drawn as flat steps.
        For i = 1 To HISTO_NO
            Time11(m) = Time1(i) : drift1(m) = huskdrift(i)
            Time11(m + 1) = Time2(i) : drift1(m + 1) = huskdrift(i)
            m = m + 2
        Next 'i
        ' With HISTO_NO = 3, m ends at 7, i becomes 5, and points 1 to 4 are plotted. With
        ' HISTO_NO = 0, the loop below does not run and the series is empty.
        i = m - 2
        For m = 1 To i - 1
            Dim E As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
            E.XValue = (Time11(m))
            E.YValue = (drift1(m))
            S.Elements.Add(E)
        Next 'm

        'Add series to the SeriesCollection
        SC.Add(S)

        'Set the color to blue to confirm the difference in plots
        SC(0).DefaultElement.Color = System.Drawing.Color.Blue

        Return SC
    End Function
    Function PlotRotation() As dotnetCHARTING.WinForms.SeriesCollection
        'Purpose:To add a series and elements and return a SeriesCollection
        'Notes:
        '1) create the SeriesCollection
        '2) create the series
        '3) create the elements
        '4) add the elements to the series
        '5) add the series to the SeriesCollection
        '6) return the SeriesCollection

        'Create a new SeriesCollection
        Dim SC As dotnetCHARTING.WinForms.SeriesCollection = New dotnetCHARTING.WinForms.SeriesCollection

        'Create a new series
        Dim S As dotnetCHARTING.WinForms.Series = New dotnetCHARTING.WinForms.Series

        'Create elements
        Dim m, i As Integer
        Dim Time11(1000), drift1(1000) As Single
        m = 1
        ' This builds the same stepped layout as PlotVelocity, but from drift instead of
        ' huskdrift.
        For i = 1 To HISTO_NO
            Time11(m) = Time1(i) : drift1(m) = drift(i)
            Time11(m + 1) = Time2(i) : drift1(m + 1) = drift(i)
            m = m + 2
        Next 'i
        i = m - 2
        For m = 1 To i - 1
            Dim E As dotnetCHARTING.WinForms.Element = New dotnetCHARTING.WinForms.Element
            E.XValue = (Time11(m))
            E.YValue = (drift1(m))
            S.Elements.Add(E)
        Next 'm

        'Add series to the SeriesCollection
        SC.Add(S)

        'Set the color to blue to confirm the difference in plots
        SC(0).DefaultElement.Color = System.Drawing.Color.Blue

        Return SC
    End Function

    Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click

    End Sub
    Sub mnuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            Dim i As Integer
            FileOpen(1, gm_pat & "\VTIME2014.set", OpenMode.Output)
            ' tid(0) to tid(12) are saved. For hp below, only 1 to 19 are written.
            For i = 0 To 12
                WriteLine(1, tid(i))
            Next 'i

            FileClose(1)
            FileOpen(1, gm_pat & "\Velwin2014.set", OpenMode.Output)
            For i = 1 To 19
                WriteLine(1, hp(i))
            Next 'i
            FileClose(1)

        Catch
            ' FileClose with no arguments closes every FileOpen file number, so handle 1 is not
            ' left open when a write fails. The form still closes, and the settings may be only
            ' partly written.
            FileClose()
        End Try
        Me.Close()

    End Sub

    Private Sub mnuAPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OpenVGPFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToClibboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClibboardToolStripMenuItem.Click
        SaveDotNetcharting(Chart1, "VelocityPlot")
    End Sub

    Private Sub Chart1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Load
    End Sub

    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        hp(1) = RTrim(Text1.Text)
        Call Calculate_Draw()
    End Sub
    Private Sub Text2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text2.TextChanged
        hp(2) = RTrim(Text2.Text)
        Call Calculate_Draw()
    End Sub
    Private Sub Text4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text4.TextChanged
        hp(4) = RTrim(Text4.Text)
        ' Redraws only when the window is above 4. Typing "100" therefore skips recomputing at "1"
        ' and "10". Values of 4 or less are stored in hp(4) and saved on exit, but they are not
        ' drawn here.
        If Val(hp(4)) > 4 Then Call Calculate_Draw()
    End Sub
    Private Sub Text7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text7.TextChanged
        hp(7) = RTrim(Text7.Text)
        Call Calculate_Draw()
    End Sub
    Private Sub Option5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option5.CheckedChanged
        ' CheckedChanged also fires on the radio button being cleared. Testing Checked keeps a
        ' switch to one redraw.
        If sender.Checked Then
            hp(3) = "y" : Call Calculate_Draw()
        End If
    End Sub
    Private Sub Option6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option6.CheckedChanged
        If sender.Checked Then
            hp(3) = "n" : Call Calculate_Draw()
        End If
    End Sub
End Class
