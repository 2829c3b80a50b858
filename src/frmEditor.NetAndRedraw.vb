' Draws a latitude/longitude grid on the MetaDraw canvas for the current projection code, sets up
' the editor form when it loads, and repaints the canvas for the current display mode. redraw
' clears the canvas unless blank is non-zero, calls net_screen while nettest is "on", and then
' hands off to vgp_screen, con_display or an animation loop that reads .c97 record files.
' net_screen builds polylines in the shared pts array, counted by md_count, and add_object_net
' flushes them. The Load handler sets cr, ct, circ and nettest, so it has to run before the first
' redraw.
Option Strict Off
Option Explicit On

Imports MetaDrawLib
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' Returns at once unless nettest is "on". For codes s, w, o, k, mSanson and moll it projects
    ''' each grid point through g30000 and line5000. For "m" it computes straight lines directly.
    ''' Any other cnet value draws nothing.
    ''' </summary>
    Private Sub net_screen()
        If nettest <> "on" Then Exit Sub
        Dim rot_lat, aaa, CX, CY As Double
        Dim latVal As Double
        Dim angleStep As Integer
        Dim latSuffix As String
        Dim stepSize As Integer
        Dim rectBottom, rectLeft, rectRight, rectTop As Single
        Dim startNew As Integer
        Dim SL_TRACK_LO, SL_TRACK_LAT As Double
        Dim latLoop, lonLoop As Integer
        Dim lonVal, lonScale, latIn, lonIn, latOffset, topOffset, bottomOffset, lonCheck As Double
        Dim lonFirst, lonLast As Integer
        Dim startLon As Double
        Dim gridPos As Integer
        Dim xPos, xStart, yPos, yStart As Double

        ' Inner loops sample every ANG = 1 degree, and md_count is reset so the point buffer
        ' starts empty.
        angleStep = 1
        ANG = angleStep : md_count = 0

        Select Case cnet
            Case "s", "w", "o", "k", "mSanson", "moll" ' projection types
                ' Codes not starting with "m" first get a type 4 object spanning cr±2*circ by
                ' ct±2*circ. Its line and fill properties are set after it is added.
                If Strings.Left(cnet, 1) <> "m" Then
                    rectLeft = cr - circ * 2
                    rectTop = ct - circ * 2
                    rectRight = cr + circ * 2
                    rectBottom = ct + circ * 2
                    MDraw.AddObject(4, rectLeft, rectTop, rectRight, rectBottom)
                    MDraw.LineColor = System.Drawing.Color.Black
                    MDraw.FillColor = System.Drawing.Color.White
                    MDraw.LineWidth = 0.75

                End If
                ' now create the grid lines
                startLon = -clon : SL_TRACK_LO = cr : SL_TRACK_LAT = ct

                ' Parallels run from -(90-sinc) to 90-sinc, so the poles are skipped. With sinc =
                ' 30 the latitudes are -60, -30, 0, 30 and 60.
                For latLoop = -(90 - sinc) To 90 - sinc Step sinc
                    startNew = 1
                    For lonLoop = -180 To 180 Step ANG
                        ' Shifts by the central longitude and wraps into -180..180. With lonLoop =
                        ' 150 and clon = -60 the result is 210, which wraps to -150.
                        lonVal = lonLoop - clon
                        If lonVal > 180.0 Then lonVal = -(360 - lonVal)
                        If lonVal < -180.0 Then lonVal = 360 + lonVal
                        ' The equator is sampled at latitude 0.1 instead of 0.
                        latVal = latLoop : If latVal = 0 Then latVal = 0.1
                        g30000(latVal, lonVal)
                        ' For non-"m" codes, points more than 90 degrees from the centre longitude
                        ' are hidden. startNew = 1 makes the next visible point begin a new
                        ' polyline.
                        If Strings.Left(cnet, 1) <> "m" And Math.Abs(lonVal) > 90 Then
                            startNew = 1
                        Else
                            If lonVal = 90 Then lonVal = 89.9
                            If lonVal = -90 Then lonVal = -89.9
                            lonVal = -lonVal
                            ' With latitude 30 and lonVal 20 (negated to -20), LO = 60 and LAT =
                            ' 110.
                            LO = 90 - latVal : LAT = 90 - lonVal
                            lonIn = LO : latIn = LAT

                            ' aaa and rot_lat, as left by this call, become the horizontal and
                            ' vertical offsets.
                            line5000(lonIn, latIn, rot_lat, aaa, CX, CY, latVal, lonVal)

                            ' Offsets are doubled and y is flipped. With cr = 500, ct = 400, aaa =
                            ' 10 and rot_lat = 5 the point is (520, 390).
                            xPos = cr + aaa * 2
                            yPos = ct - rot_lat * 2
                            ' At a break, whatever is buffered is flushed as its own object. Here
                            ' the first point after the break is still stored below.
                            If startNew = 1 Then
                                If md_count <> 0 Then add_object_net()
                                startNew = 0
                            Else
                                ' lineW becomes 1 only along the equator. It is set on points
                                ' after the first of each run.
                                If Math.Abs(latLoop) < 0.1 Then lineW = 1 Else lineW = 0
                            End If
                            pts(md_count) = xPos
                            pts(md_count + 1) = yPos : md_count = md_count + 2
                        End If
                    Next
                    ' Flushes the last run of each parallel.
                    add_object_net()
                Next

                ' Meridians are drawn every sinc degrees and sampled each degree from pole to
                ' pole.
                stepSize = sinc
                For lonLoop = -180 To 180 Step stepSize
                    startNew = 1
                    For latLoop = -90 To 90 Step ANG
                        lonVal = lonLoop - clon
                        If lonVal > 180.0 Then lonVal = -(360 - lonVal)
                        If lonVal < -180.0 Then lonVal = 360 + lonVal
                        latVal = latLoop : If latVal = 0 Then latVal = 0.001
                        g30000(latVal, lonVal)
                        If Strings.Left(cnet, 1) <> "m" And Math.Abs(lonVal) > 90 Then
                            startNew = 1
                        Else
                            If lonVal = 90 Then lonVal = 89.9
                            lonVal = -lonVal
                            LO = 90 - latVal : LAT = 90 - lonVal
                            lonIn = LO : latIn = LAT

                            line5000(lonIn, latIn, rot_lat, aaa, CX, CY, latVal, lonVal)

                            xPos = cr + aaa * 2
                            yPos = ct - rot_lat * 2
                            ' In this loop the first point after a break is not stored. Later
                            ' points are truncated with Int.
                            If startNew = 1 Then
                                If md_count <> 0 Then add_object_net()
                                startNew = 0
                            Else
                                ' lineW becomes 1 only for the meridian with lonLoop = 0.
                                If Math.Abs(lonLoop) <= 0.1 Then lineW = 1 Else lineW = 0

                                pts(md_count) = Int(xPos)
                                pts(md_count + 1) = Int(yPos)
                                md_count = md_count + 2
                            End If
                        End If
                    Next
                    add_object_net()
                Next

            ' Meridians are vertical lines lonScale = 2π·circ·cos45°/360 apart per degree. Each
            ' runs from ct+1.707·circ to ct-1.707·circ, because topOffset and bottomOffset reduce
            ' to ±circ·(1+cos45°).
            Case "m"
                lonFirst = -180 : lonLast = 180 : stepSize = sinc
                For gridPos = lonFirst To lonLast Step stepSize
                    lonScale = 2 * PI * circ * Math.Cos(45 * pie) / 360
                    xStart = cr + lonScale * gridPos
                    xPos = xStart
                    topOffset = circ * Math.Sin(90 * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(90 * pie))
                    bottomOffset = circ * Math.Sin(-90 * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(-90 * pie))
                    yStart = ct + topOffset
                    yStart = yStart
                    yPos = ct + bottomOffset
                    yPos = yPos
                    ' Lines where gridPos+clon is zero also get LineWidth 1. Both branches colour
                    ' the line nred.
                    lonCheck = gridPos + clon
                    If lonCheck > 360 Then lonCheck = lonCheck - 360
                    If Math.Abs(lonCheck) < 0.1 Then
                        MDraw.AddObject(1, Int(xStart), Int(yStart), Int(xPos), Int(yPos))
                        MDraw.LineWidth = 1
                        MDraw.LineColor = System.Drawing.ColorTranslator.FromOle(nred)
                    Else
                        MDraw.AddObject(1, Int(xStart), Int(yStart), Int(xPos), Int(yPos))
                        MDraw.LineColor = System.Drawing.ColorTranslator.FromOle(nred)
                    End If
                Next

                ' Each parallel spans cr±π·circ·cos45°, which equals lonScale·180, so it meets the
                ' ±180 meridians. Its offset is circ·sinφ·(1+cos45°)/(1+cosφ). For φ = 30 that is
                ' about 0.457·circ, and at ±90 it is ±1.707·circ, matching the meridian ends.
                For gridPos = -90 To 90 Step sinc
                    xStart = cr - PI * circ * Math.Cos(45 * pie)
                    xPos = cr + PI * circ * Math.Cos(45 * pie)
                    latOffset = circ * Math.Sin(gridPos * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(gridPos * pie))
                    yStart = ct + latOffset
                    yStart = yStart
                    yPos = yStart
                    If Math.Abs(gridPos) < 0.1 Then
                        MDraw.AddObject(1, Int(xStart), Int(yStart), Int(xPos), Int(yPos))
                        MDraw.LineWidth = 1
                        MDraw.LineColor = System.Drawing.ColorTranslator.FromOle(nred)
                    Else
                        MDraw.AddObject(1, Int(xStart), Int(yStart), Int(xPos), Int(yPos))
                        MDraw.LineColor = System.Drawing.ColorTranslator.FromOle(nred)
                    End If
                    ' Positive gridPos lies below centre and is labelled " S", negative " N", and
                    ' zero is blank. gridPos = -30 yields the text " N30" in a type 10 object at
                    ' the line's right end.
                    If gridPos > 0 Then latSuffix = " S" Else latSuffix = " N"
                    If gridPos = 0 Then latSuffix = "  "
                    MDraw.AddObject(10, xPos, yPos, xPos + 150, yPos + 150)
                    MDraw.CtlText = latSuffix & Math.Abs(gridPos)
                Next
        End Select
    End Sub
#End Region

#Region "Events"

    ''' <summary>
    ''' Shows Form3 modally before anything else, then clears the clipboard and moves the current
    ''' directory and drive to the application folder.
    ''' </summary>
    Private Sub frmEditor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Form3.ShowDialog()
        My.Computer.Clipboard.Clear()
        ChDir(My.Application.Info.DirectoryPath)
        ChDrive(My.Application.Info.DirectoryPath)

        gm_pat = My.Settings.DataFolder
        screencorrection = 1
        Dim tester As Object
        ' Mid$ takes the second character of 0.5 formatted as text under the current culture. That
        ' is "." or ",", and anything but "." triggers the warning.
        tester = Mid$(0.5, 2, 1)
        If tester <> "." Then
            Dim a As Object
            a = "The decimal point should the dot '.', but for some countries it is set to ','.  Some functions in this program " & "may not work properly with your system setting.  You should change the REGIONAL SETTING in the CONTROL PANEL"
            MsgBox(a, MsgBoxStyle.Critical, "Warning")
        End If

        DefaultRotFile = gm_pat & "\Data\System\GMAP_2012.sys"

        Dim File As String
        ' The rotation file is opened only if Dir finds it.
        File = Dir(DefaultRotFile, FileAttribute.Normal)
        If File <> "" Then
            MRotFile.Open(DefaultRotFile, MRotFile.Parlen)
        End If

        ' Centres the form on the primary screen by converting to twips and back.
        Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 2 - VB6.PixelsToTwipsY(Height) / 2))
        Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 2 - VB6.PixelsToTwipsX(Width) / 2))

        load_default()
        ' nettest is forced on after load_default, so the first redraw always includes the grid.
        ' GroupBox3 is right-aligned at 98.5% of the form width.
        nettest = "on" : GroupBox3.Left = (Width * 0.985) - GroupBox3.Width : GroupBox3.Height = Height - GroupBox3.Top
        MDraw.Height = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) * 0.92)) : MDraw.Width = GroupBox3.Left - MDraw.Left
        MDraw.OrigWidth = VB6.PixelsToTwipsX(MDraw.Width) : MDraw.OrigHeight = VB6.PixelsToTwipsY(MDraw.Height)
        MDraw.PicHeight = CInt(MDraw.OrigHeight) : MDraw.PicWidth = CInt(MDraw.OrigWidth)
        ' cr and ct are the canvas centre in twips, and circ = ct/2.6 is the base radius for
        ' net_screen. An OrigHeight of 12000 gives ct = 6000 and circ ≈ 2308.
        cr = MDraw.OrigWidth / 2 : ct = MDraw.OrigHeight / 2 : circ = ct / 2.6
        TextBox2.Text = CLAT : TextBox1.Text = clon : TextBox4.Text = sinc : TextBox6.Text = Selected_Plate
        MDraw.Clear()
        redraw()
    End Sub

    Private Sub frmEditor_FormClosing(eventSender As Object, eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is written back unchanged, so closing is never blocked here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
        Text1.Text = newScrollValue
        ' The scroll value is read as a percentage. A value of 150 gives md_zoom = 1.5, and Str
        ' shows it as " 150%" with a leading space.
        md_zoom = newScrollValue / 100 : md_zoomer(0) ' divide '100' to produce a meaningful % zoom value
        Text1.Text = Str(CDbl(Trim(md_zoom * 100))) & "%"


    End Sub

    Private Sub MDraw_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxMetaDrawLib._DMetaDrawEvents_MouseUpEvent) Handles MDraw.MouseUpEvent
    End Sub

    Sub mnuCon_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCon.Click
    End Sub

    Sub mnuConItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConItem.Click
        Dim Index As Short = mnuConItem.GetIndex(eventSender)
        Dim I As Short
        I = Index
        ' Only index 0 is handled. It switches to CON mode and repaints.
        Select Case I
            Case 0
                mo = "CON"
                redraw()
        End Select
    End Sub

    Sub mnuFileArray_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileArray.Click
        Dim Index As Short = mnuFileArray.GetIndex(eventSender)
        ' A negative index is ignored. The menu item's caption is passed to OpenFile as the file
        ' name.
        If Index < 0 Then Exit Sub
        Dim File As String = Me.mnuFileArray(Index).Text
        OpenFile(File)


    End Sub

    Private Sub redraw()
        ' Globe mode skips the wait cursor, clearing and grid entirely.
        If cnet = "globe" Then GlobeDisplay() : Exit Sub
        Cursor.Current = Cursors.WaitCursor
        MDraw.MousePointer = MetaDrawLib.C_MousePointer.mdHourglass
        ' A non-zero blank keeps the current drawing and also suppresses the grid.
        If blank = 0 Then MDraw.Clear()

        If nettest = "on" Then If blank = 0 Then net_screen()
        If mo = "VGP" Then
            vgp_screen()
        ElseIf mo = "CON" Then
            con_display()
        ElseIf mo = "ANI" Then
            Dim a, i As Integer
            Dim y As String
            ' Each animation entry loads anicon(i)&".c97" as 8-byte records into h (longitude) and
            ' v (latitude) from index 1. A file of 800 bytes gives 100 records, and lencon holds
            ' that count.
            For i = 1 To lenani
                filecon = RTrim(anicon(i))
                filename = filecon & ".c97"
                y = Dir(filename, FileAttribute.Normal)
                If y <> "" Then
                    Dim nf As Integer
                    nf = FreeFile()
                    a = 1
                    FileOpen(nf, filename, OpenMode.Random, , , 8)
                    Dim flen As Integer
                    flen = LOF(nf)
                    flen = flen / 8

                    For Loop2 As Integer = 1 To flen
                        FileGet(nf, RECCON, Loop2)
                        h(a) = RECCON.CNLONG
                        v(a) = RECCON.CNLAT
                        a = a + 1
                    Next
                    FileClose(nf)
                    lencon = a - 1
                    LAT = Val(ANILAT(i))
                    LO = Val(ANILONG(i))
                    V9 = Val(ANIANG(i))
                    ' Rotation runs only for a non-zero angle. Even then it only moves points with
                    ' h < 500 and |v| < 90, and the others keep their stored values.
                    If V9 <> 0 Then
                        For Loop1 As Integer = 1 To lencon
                            If h(Loop1) < 500 And Math.Abs(v(Loop1)) < 90 Then
                                rotate(LAT, LO, V9, v(Loop1), h(Loop1))
                            End If
                        Next
                    End If
                End If
                ' mo is set to CON so con_display draws this entry. It runs even when the file was
                ' not found, using whatever h and v still hold.
                mo = "CON"
                con_display()
            Next
            ' Restoring ANI makes the next redraw replay the whole animation.
            mo = "ANI"
        End If
        Cursor.Current = Cursors.Arrow
        MDraw.MousePointer = MetaDrawLib.C_MousePointer.mdArrow
        ' The current zoom is re-applied after every repaint.
        md_zoomer(0)
    End Sub

#End Region

End Class
