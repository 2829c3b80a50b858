' Draws an interactive globe into the MDraw drawing control: an outline, a graticule of parallels
' and meridians, and, depending on mo, either pole positions with optional error circles and a
' connecting path or a sequence of h/v points. GlobeDisplay builds unit-sphere points in the
' shared Xc, Yc and Zc arrays and hands them to TiltNDraw. TiltNDraw tilts them in place by the
' two view angles and projects them into the shared pts buffer, flushing runs of points through
' add_object_globe. The module-level vvgp must be set before each TiltNDraw call, since it picks
' lines or markers and the start index. Dragging with the left button changes the tilt angles and
' redraws everything.
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility
Imports dotnetCHARTING
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing

Partial Public Class frmEditor
  Inherits System.Windows.Forms.Form

#Region "pol3d"

  ' Globe view angles in degrees, turned by dragging on the globe.
  Private TiltEast, TiltSouth As Double
  Private Const vbBlue As Integer = &HFF0000

  Private Sub GlobeDisplay()
    ' Colours are passed around as OLE colour integers, sometimes converted to text, and are
    ' turned back into Color values only when MDraw properties are set.
    Dim Circle(1000, 3) As Object
    Dim a, RadAngle, Latitude, Longitude, dip, l5, l6, l7 As Double
    Dim i, j, k As Integer
    Dim Angle, Meridian As Integer
    Dim farge As Integer
    Dim fargeStr As String
    Dim RedCol, BlueCol, WhiteCol, BlackCol As String
    WhiteCol = ColorTranslator.ToOle(Color.White).ToString
    BlackCol = ColorTranslator.ToOle(Color.Black).ToString
    BlueCol = ColorTranslator.ToOle(Color.Blue).ToString
    RedCol = ColorTranslator.ToOle(Color.Red).ToString
    MDraw.Clear()
    md_count = 0
    farge = ColorTranslator.ToOle(Color.Black)
    vvgp = 9

    ' The outline is never tilted: 73 points at 5° steps from 0° to 360° close the circle in the
    ' screen plane, so it always frames the sphere.
    For j = 0 To 72
      PolToRec(1, j * 5, Xc(j), Yc(j))
    Next j
    For j = 0 To 72
      pts(md_count) = cr + Int(Xc(j) * circ * 2)
      pts(md_count + 1) = ct - Int(Yc(j) * circ * 2)
      md_count = md_count + 2
    Next j
    add_object_globe(farge)
    ' Parallels lie in the X–Z plane at height Y = sin(latitude), so Y is the polar axis; the
    ' equator (Angle 0) is drawn red.
    For Angle = -90 To 90 Step 30
      RadAngle = Angle * PI / 180
      For i = 0 To 72
        PolToRec(Cos(RadAngle), i * 5, Xc(i), Zc(i))
        Yc(i) = Sin(RadAngle)
      Next i
      If Angle <> 0 Then
        farge = ColorTranslator.ToOle(Color.Black)
      Else
        farge = ColorTranslator.ToOle(Color.Red)
      End If
      TiltNDraw(Xc, Yc, Zc, 72, TiltSouth, TiltEast, farge, WhiteCol)
    Next Angle
    ' Each meridian starts as a circle in the X–Y plane and is turned about the polar Y axis, so
    ' six steps of 30° cover all twelve half-meridians; the 90° one is red.
    For Meridian = 0 To 150 Step 30
      a = 0
      While a <= 72
        PolToRec(1, a * 5, Xc(a), Yc(a))
        Zc(a) = 0
        a = a + 1
      End While
      For j = 0 To 72
        RotateY(Xc(j), Yc(j), Zc(j), Meridian)
      Next j

      If Meridian <> 90 Then
        farge = ColorTranslator.ToOle(Color.Black)
      Else
        farge = ColorTranslator.ToOle(Color.Red)
      End If
      TiltNDraw(Xc, Yc, Zc, 72, TiltSouth, TiltEast, farge, WhiteCol)
    Next Meridian

    ' For data, TiltNDraw starts at index 1, tests the h cutoff, and is given TiltSouth - 90,
    ' which turns the Z-up data frame into this Y-up globe frame.
    vvgp = 0
    If mo = "VGP" Then
      If draw_a95 = "y" Then
        For i = 1 To lenvgp
          If (vgp(3, i) = 0) Or (vgp(3, i) > maxalfa) Then
            GoTo 5
          End If
          k = 0
          ' Angles 0, 3, …, 363 give 122 points, so k ends at 122 and k - 1 is the last index
          ' filled.
          For j = 0 To 363 Step 3
            Dim lambda1 = vgp(6, i), O1 = vgp(7, i)
            V9 = j
            Dim rot = vgp(6, i) + vgp(3, i), narot = vgp(7, i)
            rotate(lambda1, O1, V9, rot, narot)
            a = narot - 90
            Latitude = rot
            ' Spherical to Cartesian with longitude shifted by 90°: for example longitude 90 and
            ' latitude 0 give a = 0, so X = 1, Y = 0 and Z = 0.
            Xc(k) = Cos(a * PI / 180) * Cos(Latitude * PI / 180)
            Yc(k) = Sin(a * PI / 180) * Cos(Latitude * PI / 180)
            Zc(k) = Sin(Latitude * PI / 180)
            k += 1
          Next j
          vvgp = 2
          fargeStr = ColorTranslator.ToOle(Color.Black).ToString
          TiltNDraw(Xc, Yc, Zc, k - 1, TiltSouth - 90, TiltEast, fargeStr, WhiteCol)
5:      Next i
      End If
      If draw_dpdm = "y" Then
        For i = 1 To lenvgp

          If (vgp(3, i) = 0) Or (vgp(3, i) > maxalfa) Then
            GoTo 6
          End If
          k = 0
          For j = 0 To 363 Step 3

            Dim lambda1 = vgp(2, i), O1 = vgp(1, i)
            V9 = j
            Dim rot = vgp(2, i) + vgp(3, i), narot = vgp(1, i)
            rotate(lambda1, O1, V9, rot, narot)
            vgptest = "on"
            vgp_calc((narot), (rot), (vgp(4, i)), (vgp(5, i)), dip, Longitude)
            If Longitude < 0 Then
              Longitude = 360 + Longitude
            End If
            l5 = Longitude
            l6 = vgp(7, i)
            ' When the computed longitude lies more than 70° and less than 320° from the reference
            ' longitude vgp(7, i), the antipode is used instead. For example 250 against 40 gives
            ' 210, so the point becomes longitude 70 with its dip negated.
            l7 = Abs(l5 - l6)

            If l7 > 70 And l7 < 320 Then
              Longitude -= 180
              dip = dip * -1
              If Longitude < 0 Then
                Longitude = 360 + Longitude
              End If
            End If

            a = Longitude - 90
            Latitude = dip
            Xc(k) = Cos(a * PI / 180) * Cos(Latitude * PI / 180)
            Yc(k) = Sin(a * PI / 180) * Cos(Latitude * PI / 180)
            Zc(k) = Sin(Latitude * PI / 180)
            k += 1
          Next j
          vvgp = 2
          fargeStr = ColorTranslator.ToOle(Color.Black).ToString
          TiltNDraw(Xc, Yc, Zc, k - 1, TiltSouth - 90, TiltEast, fargeStr, WhiteCol)
6: Next i
      End If
      ' The coordinates are rebuilt before each call because TiltNDraw rotates the arrays in
      ' place; reusing them would tilt the points twice.
      For i = 1 To lenvgp
        a = vgp(7, i) - 90
        Latitude = vgp(6, i)
        Xc(i) = Cos(a * PI / 180) * Cos(Latitude * PI / 180)
        Yc(i) = Sin(a * PI / 180) * Cos(Latitude * PI / 180)
        Zc(i) = Sin(Latitude * PI / 180)
      Next
      vvgp = -7
      fargeStr = ColorTranslator.ToOle(Color.Red).ToString
      TiltNDraw(Xc, Yc, Zc, lenvgp, TiltSouth - 90, TiltEast, fargeStr, WhiteCol)
      If draw_connect = "y" Then
        For i = 1 To lenvgp
          a = vgp(7, i) - 90
          Latitude = vgp(6, i)
          Xc(i) = Cos(a * PI / 180) * Cos(Latitude * PI / 180)
          Yc(i) = Sin(a * PI / 180) * Cos(Latitude * PI / 180)
          Zc(i) = Sin(Latitude * PI / 180)
        Next
        vvgp = 1
        fargeStr = ColorTranslator.ToOle(Color.Red).ToString
        TiltNDraw(Xc, Yc, Zc, lenvgp, TiltSouth - 90, TiltEast, fargeStr, WhiteCol)

      End If
    ElseIf mo = "CON" Then
      vvgp = 1
      For i = 1 To lencon
        a = h(i) - 90
        Latitude = v(i)
        Xc(i) = Cos(a * PI / 180) * Cos(Latitude * PI / 180)
        Yc(i) = Sin(a * PI / 180) * Cos(Latitude * PI / 180)
        Zc(i) = Sin(Latitude * PI / 180)
      Next
      fargeStr = ColorTranslator.ToOle(Color.Black).ToString
      TiltNDraw(Xc, Yc, Zc, lencon, TiltSouth - 90, TiltEast, fargeStr, WhiteCol)
    End If
    ' Only one turn is subtracted, and CShort fits the angle into the text boxes.
    If TiltEast > 360 Then TiltEast = TiltEast - 360
    If TiltSouth > 360 Then TiltSouth = TiltSouth - 360
    Me.TextBox1.Text = CStr(CShort(TiltEast))
    Me.TextBox2.Text = CStr(CShort(TiltSouth))
    md_zoomer(0)
  End Sub

  ''' <summary>
  ''' X, Y and Z are changed in place. When vvgp is greater than 0, visible runs are drawn as
  ''' polylines; otherwise each front-facing point from index 1 becomes a filled marker.
  ''' </summary>
  Private Sub TiltNDraw(ByVal X() As Double, ByVal Y() As Double, ByVal Z() As Double, ByRef N As Integer, ByVal TiltX As Double, ByVal TiltY As Double, ByRef strNearColor As String, ByRef strFarColor As String)
    Dim psize As Integer
    Dim pcolor As Object

    Dim i, j As Integer
    Dim x1, y1 As Double
    Dim minus As Integer
    If vvgp = 9 Then
      j = 0
    Else
      j = 1
    End If
    ' Tilt is applied about X first and then about Y; the order matters because rotations do not
    ' commute.
    For i = j To N
      RotateX(X(i), Y(i), Z(i), TiltX)
      RotateY(X(i), Y(i), Z(i), TiltY)
    Next i
    If vvgp > 0 Then
      md_count = 0
      For i = j To N
        minus = 0
        ' Outside the graticule pass, an h value above 400 counts like a hidden point and ends the
        ' current line segment.
        If h(i) > 400 Then minus = -1
        If (vvgp = 9) Then minus = 0
        ' Only the front hemisphere (Z ≥ 0) is drawn. Screen Y is flipped because screen
        ' coordinates grow downward, and circ * 2 scales the unit sphere about the centre (cr,
        ' ct).
        If Z(i) >= 0 And minus = 0 Then
          pts(md_count) = cr + Int(X(i) * circ * 2)
          pts(md_count + 1) = ct - Int(Y(i) * circ * 2)

          md_count = md_count + 2

        Else
          ' A hidden point closes the run collected so far, so lines that pass behind the globe
          ' are split instead of jumping across the face.
          If md_count <> 0 Then
            add_object_globe(strNearColor)
          End If
          md_count = 0

        End If
      Next
      If md_count <> 0 Then
        add_object_globe(strNearColor)
      End If
    Else
      psize = 40
      pcolor = ColorTranslator.ToOle(Color.Blue)


      ' The marker size is a half-width around the point. Case -7 also places a text object
      ' showing vgp(10, i) for each marker.
      Select Case vvgp
        Case -7
          psize = 50
          pcolor = ColorTranslator.ToOle(Color.Blue)
          MDraw.TextColor = Color.Lime
        Case -11
          psize = 50
          pcolor = ColorTranslator.ToOle(Color.Red)
          MDraw.TextColor = Color.Red
        Case -12
          psize = 25
          pcolor = ColorTranslator.ToOle(Color.Black)
      End Select
      For i = 1 To N
        If Z(i) >= 0 Then
          x1 = cr + Int(X(i) * circ * 2)
          y1 = ct - Int(Y(i) * circ * 2)
          MDraw.AddObject(4, x1 - psize, y1 - psize, x1 + psize, y1 + psize)
          MDraw.LineColor = ColorTranslator.FromOle(pcolor)
          MDraw.FillColor = ColorTranslator.FromOle(pcolor)
          If vvgp = -7 Then
            MDraw.AddObject(10, x1, y1, x1, y1)
            MDraw.CtlText = vgp(10, i).ToString
          End If

        End If
      Next i

    End If

  End Sub


  ''' <summary>
  ''' Rotates about the X axis by Angle in degrees, leaving X unchanged; for example Y = 1, Z = 0 at
  ''' 90° gives Y ≈ 0, Z = 1.
  ''' </summary>
  Public Sub RotateX(ByRef X As Double, ByRef Y As Double, ByRef Z As Double, ByRef Angle As Double)
    Dim rAngle, CosAngle, SinAngle As Double, NewY, NewZ As Double
    rAngle = Angle * PI / 180
    CosAngle = Cos(rAngle)
    SinAngle = Sin(rAngle)
    NewY = Y * CosAngle - Z * SinAngle
    NewZ = Z * CosAngle + Y * SinAngle
    Y = NewY
    Z = NewZ
  End Sub
  ''' <summary>
  ''' Rotates about the Y axis, leaving Y unchanged; X = 1 at 90° moves to Z ≈ -1.
  ''' </summary>
  Public Sub RotateY(ByRef X As Double, ByRef Y As Double, ByRef Z As Double, ByRef Angle As Double)
    Dim rAngle, CosAngle, SinAngle As Double, NewX, NewZ As Double
    rAngle = Angle * PI / 180
    CosAngle = Cos(rAngle)
    SinAngle = Sin(rAngle)
    NewX = X * CosAngle + Z * SinAngle
    NewZ = Z * CosAngle - X * SinAngle
    X = NewX
    Z = NewZ
  End Sub
  Public Sub RotateZ(ByRef X As Double, ByRef Y As Double, ByRef Z As Double, ByRef Angle As Double)
    Dim rAngle, CosAngle, SinAngle As Double, NewX, NewY As Double
    rAngle = Angle * PI / 180
    CosAngle = Cos(rAngle)
    SinAngle = Sin(rAngle)
    NewX = X * CosAngle - Y * SinAngle
    NewY = Y * CosAngle + X * SinAngle
    X = NewX
    Y = NewY
  End Sub

  ''' <summary>
  ''' Angle is in degrees; radius 1 at 90° gives X ≈ 0 and Y = 1.
  ''' </summary>
  Public Sub PolToRec(ByRef Radius As Double, ByRef Angle As Double, ByRef X As Double, ByRef Y As Double)
    Dim rAngle As Double
    rAngle = Angle * PI / 180
    X = Radius * Cos(rAngle)
    Y = Radius * Sin(rAngle)
  End Sub

  Private Sub MDraw_MouseDownEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxMetaDrawLib._DMetaDrawEvents_MouseDownEvent) Handles MDraw.MouseDownEvent
    ' Only in globe mode and only with the left button (bit 1 of button) is the drag anchor
    ' stored, so later moves have a start point to measure from.
    If Not (cnet = "globe") Then Exit Sub

    If Not CBool(eventArgs.button And 1) Then Exit Sub
    sngX1 = eventArgs.x
    sngY1 = eventArgs.y
  End Sub
  ''' <summary>
  ''' Emits the points in pts as one polyline, or as a filled shape when shading is on for vvgp 2. A
  ''' single point (md_count 2) is not drawn, and md_count is always reset so the next run starts
  ''' empty.
  ''' </summary>
  Public Sub add_object_globe(ByRef farge As Object)
    If md_count = 0 Then Exit Sub
    If CDbl(md_count) / 2 > 1 Then
      If vvgp = 2 And shade95 = "y" Then

        MDraw.AddObject(9, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(CDbl(md_count) / 2), pts, 0)
        MDraw.LineColor = ColorTranslator.FromOle(farge)
        MDraw.LineWidth = lineW
        MDraw.FillColor = CType(shade95col, Color)
      Else
        MDraw.AddObject(8, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(CDbl(md_count) / 2), pts, 0)
        MDraw.LineWidth = lineW
        MDraw.LineColor = ColorTranslator.FromOle(farge)
      End If
    End If
    md_count = 0
  End Sub

  Private Sub mdraw_MouseMoveEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxMetaDrawLib._DMetaDrawEvents_MouseMoveEvent) Handles MDraw.MouseMoveEvent
    If Not (cnet = "globe") Then Exit Sub
    If Not CBool(eventArgs.button And 1) Then Exit Sub
    ' Every 5 units of drag turn the view 1°; for example moving 50 to the right adds 10 to
    ' TiltEast, and moving 50 down adds 10 to TiltSouth.
    TiltSouth -= (-eventArgs.y + sngY1) / 5
    TiltEast += (eventArgs.x - sngX1) / 5

    GlobeDisplay()
    ' The anchor is moved to the current position so each event applies only the new movement.
    sngX1 = eventArgs.x
    sngY1 = eventArgs.y
  End Sub
  Private Sub md_zoomer(ByVal aaa As Object)
    ' The picture is scaled by 1.2 × md_zoom, and its offsets are half the picture minus half the
    ' control size in twips, which centres it. Redraw is off while the four values change and is
    ' turned back on at the end.
    MDraw.Redraw = False
    MDraw.PicXSize = 1.2 * md_zoom * MDraw.OrigWidth * screencorrection
    MDraw.PicYSize = 1.2 * md_zoom * MDraw.OrigHeight
    MDraw.PicXOfs = MDraw.PicXSize / 2 - (VB6.Support.PixelsToTwipsX(MDraw.Width) - VB6.Support.TwipsPerPixelX) / 2
    MDraw.PicYOfs = MDraw.PicYSize / 2 - (VB6.Support.PixelsToTwipsY(MDraw.Height) - VB6.Support.TwipsPerPixelY) / 2
    MDraw.Redraw = True

  End Sub


#End Region

End Class
