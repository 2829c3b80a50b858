' Projects geographic points onto the editor's plot area and passes them to drawing calls.
' con_display turns the h/v arrays into polyline runs, and Point_display turns each polygon vertex
' in LongA/LatA into a small square. Both follow the same path: shift longitude by clon and wrap
' it to ±180, rotate the sphere so the point CLAT on that meridian becomes the view centre, pick a
' formula by cnet, and map to screen as cr + 2·horizontal, ct − 2·vertical. The rotation is
' skipped when clon and CLAT are both zero or the net name starts with "m". con_display collects
' each run in pts, with md_count as the write index, and calls add_object_con whenever a run ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form
#Region "Base Properties"

#End Region
    ''' <summary>
    ''' Walks points 1..lencon and builds runs of screen coordinates in pts. When ll is "on", the
    ''' next drawn point starts a new run, so the run collected so far is handed to add_object_con
    ''' first.
    ''' </summary>
    Private Sub con_display()
        Dim clr As Object
        Dim r, s, t, w, aa, z, ab, ac, ad, theta, matp20, matp21, matp22, matp23 As Double
        Dim px, py, lastx, lasty As Double
        Dim e1, e2, e3, dc1 As Double
        Dim i As Integer
        Dim rr As Object
        Dim e4, e5, covert As Double
        Dim ll As String
        clr = cred
        If lencon = 0 Then Exit Sub
        ll = ""
        md_count = 0
        For i = 1 To lencon
            ' A point with both h and v zero, or with h above 500, is a pen-up marker: it draws
            ' nothing and forces a break before the next point.
            If v(i) = 0 And h(i) = 0 Then
                ll = "on"
                GoTo 99
            ElseIf h(i) > 500 Then
                ll = "on"
                GoTo 99
            Else
                ' v above 90 drops only this point and leaves ll unchanged, so the run continues
                ' across it.
                If v(i) > 90 Then GoTo 99

                e4 = h(i)
                e5 = v(i)
                ' Longitude is made relative to clon and wrapped into -180..180; e.g. h = 350 and
                ' clon = 10 give 340, which becomes -(360 - 340) = -20.
                e4 = e4 - clon
                If e4 > 180 Then e4 = -(360 - e4)
                If e4 < -180 Then e4 = 360 + e4
                If e5 = 0 Then e5 = 0.001
                ' Keeps 1 + cos(e5) nonzero in the "m" formula below, which would divide by zero
                ' at 180.
                If e5 = 180 Then e5 = 179.999
                If VB.Left(cnet, 1) <> "m" Then
                    If ((clon = 0) And (CLAT = 0)) Then GoTo 44
                    matp21 = e4
                    covert = e5
                    If matp21 < 0 Then matp21 = 360 + matp21
                    matp21 = matp21 * pie
                    covert = covert * pie
                    ' (matp22, matp23, matp20) is the point as a Cartesian unit vector; angles are
                    ' scaled by pie before every trig call, and results come back to degrees
                    ' through 180/PI.
                    matp22 = Math.Cos(matp21) * Math.Cos(covert)
                    matp23 = Math.Sin(matp21) * Math.Cos(covert)
                    matp20 = Math.Sin(covert)
                    dc1 = 90 - CLAT
                    rr = 0
                    dc1 = dc1 * pie
                    ' Rotates by the colatitude 90 - CLAT so the point at latitude CLAT on the
                    ' central meridian lands on e1 = 1: cos²(CLAT) + sin²(CLAT).
                    e1 = matp22 * Math.Sin(dc1) + matp20 * Math.Cos(dc1)
                    e2 = matp23
                    e3 = matp20 * Math.Sin(dc1) - matp22 * Math.Cos(dc1)

                    If e1 = 0 Then e1 = 0.00001
                    ' Atan only returns -90..90, so the sign tests restore the quadrant: e1 < 0
                    ' adds 180, and e1 >= 0 with e2 <= 0 adds 360, leaving r in 0..360 before it
                    ' is folded back to -180..180 as e4.
                    r = Math.Atan(e2 / e1) * (180 / PI)
                    If (e1 >= 0) And (e2 <= 0) Then GoTo 47
                    If (e1 >= 0) And (e2 >= 0) Then GoTo 49
                    If e1 < 0 Then GoTo 48
                    Stop
47:                 r = r + 360
                    GoTo 49
48:                 r = r + 180
49:                 s = Math.Sqrt(e1 * e1 + e2 * e2)
                    If s = 0 Then s = 0.00001
                    ' e5 becomes the rotated latitude, the atan of the third component over the
                    ' horizontal length, with that length kept away from zero.
                    t = Math.Atan(e3 / s) * (180 / PI)
                    e4 = r
                    If r > 180 Then e4 = r - 360
                    e5 = t
44:
                End If
                ' For nets not starting with "m", a point more than 90 degrees from the centre
                ' longitude keeps its sign and is rejected by the range checks below, so only the
                ' near hemisphere is drawn; otherwise e4 is negated.
                If Math.Abs(e4) > 90 And VB.Left(cnet, 1) <> "m" Then GoTo 42
                e4 = e4 * -1.0#
42:             LO = 90.0# - e5
                LAT = 90.0# - e4
                s = LO
                w = LAT
                If VB.Left(cnet, 1) <> "m" And e4 > 90 Then GoTo 99
                If VB.Left(cnet, 1) <> "m" And e4 < -90 Then GoTo 99

                If cnet = "m" Then
                    ' t is the horizontal scale per degree, and the vertical is circ·sin φ·(1 +
                    ' cos 45°)/(1 + cos φ), which is 0 at φ = 0; both are halved.
                    t = 2 * PI * circ * Math.Cos(45 * pie) / 360
                    r = circ * Math.Sin(e5 * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(e5 * pie))
                    aa = -1 * t * e4 / 2
                    z = r / 2
                ElseIf cnet = "mSanson" Then
                    ' Horizontal scales longitude by the cosine of latitude, vertical is
                    ' proportional to latitude, both with factor 0.4·circ.
                    aa = 0.4 * circ * e4 * pie * Math.Cos(e5 * pie) * -1
                    z = 0.4 * circ * e5 * pie

                ElseIf cnet = "moll" Then
                    ' Newton iteration on θ + sin θ = π·sin φ, with θ in degrees, stopping when a
                    ' step falls below 1e-7. It is skipped at 0 and ±90, where θ/2 = φ already: at
                    ' 90, θ = 180 would make the divisor 1 + cos θ zero.
                    If (e5 = 0 Or e5 = 90 Or e5 = -90) Then GoTo 34
                    theta = e5
                    dc1 = 100
                    Do While Math.Abs(dc1) > 0.0000001
                        dc1 = -(theta * pie + Math.Sin(theta * pie) - PI * Math.Sin(e5 * pie)) / (1 + Math.Cos(theta * pie))
                        dc1 = dc1 / pie
                        theta = theta + dc1
                    Loop
                    e5 = theta / 2
34:                 aa = 0.45 * circ * 2 * Math.Sqrt(2) * Math.Cos(e5 * pie) * (e4 * pie / PI) * -1
                    z = 0.45 * circ * Math.Sqrt(2) * Math.Sin(e5 * pie)

                Else

                    ' (z, aa, ad) are direction cosines built from colatitude s and angle w; ad is
                    ' the component that gives the angular height r below.
                    z = Math.Cos(s * pie)
                    aa = Math.Sin(s * pie) * Math.Cos(w * pie) * -1
                    ad = Math.Sin(s * pie) * Math.Sin(w * pie) * -1
                    ' The "o" net uses z and aa scaled by circ directly and skips the radial
                    ' formulas.
                    If cnet <> "o" Then GoTo 36
                    z = circ * z
                    aa = circ * aa
                    If ad <= 0 And ac <= 0 Then GoTo 36
                    aa = -aa
                    z = -z

36:                 If cnet = "o" Then GoTo 39
                    ' t is the point's azimuth on the plot; when z <= 0, PI is subtracted to reach
                    ' the other half-plane, and z = 0 is replaced to avoid dividing by zero.
                    If (z > 0) Then
                        t = Math.Atan(aa / z)
                    Else
                        ab = z
                        If z = 0 Then ab = 0.0001
                        t = Math.Atan(aa / ab) - PI
                    End If
                    ' Clamping ad off ±1 keeps the square root nonzero, so the Atan form gives
                    ' asin(ad).
                    If ad = 1 Then ad = 0.9999
                    If ad = -1 Then ad = -0.9999
                    r = Math.Atan(ad / Math.Sqrt(-ad * ad + 1))
                    r = Math.Abs(r)
                    If cnet = "w" Then GoTo 37
                    If cnet = "s" Then GoTo 35

                    ' All three radial forms give circ at r = 0 and 0 at r = PI/2. The default
                    ' gives circ·(PI - PI)/PI = 0 at r = PI/2, "s" gives circ·√2·sin(PI/4) = circ
                    ' at r = 0, and "w" gives circ·tan(PI/4) = circ at r = 0.
                    dc1 = circ * (PI - 2 * r) / (PI)
                    GoTo 38

35:                 dc1 = circ * Math.Sqrt(2) * Math.Sin(PI / 4 - r / 2)
                    GoTo 38

37:                 dc1 = circ * Math.Tan(PI / 4 - r / 2)

38:                 aa = dc1 * Math.Sin(t)
                    z = dc1 * Math.Cos(t)
39:
                End If

                ' Each unit is doubled, and the vertical is subtracted from ct so larger z plots
                ' higher.
                px = cr + aa * 2
                py = ct - z * 2
                ' On the first point or after a break, any collected run is flushed, and this
                ' point starts a new one.
                If (i = 1 Or ll = "on") Then
                    If md_count <> 0 Then
                        add_object_con()
                    End If
                    ll = ""
                Else
                    ' A jump over 2000 in either direction from the previous point breaks the run
                    ' and skips this point; lastx/lasty still advance to it.
                    If Math.Abs(px - lastx) > 2000 Then
                        ll = "on"
                        GoTo 99
                    End If
                    If Math.Abs(py - lasty) > 2000 Then
                        ll = "on"
                        GoTo 99
                    End If
                End If
            End If 'h = 0 And v = 0
            ' pts holds x,y pairs, so md_count advances by 2 and stays even.
            pts(md_count) = px
            pts(md_count + 1) = py
            md_count = md_count + 2



99:         lastx = px
            lasty = py
        Next
        ' Flushes the final run.
        If md_count <> 0 Then
            add_object_con()
        End If
    End Sub

    ''' <summary>
    ''' Draws each vertex of every polygon (PolyInfo(i) vertices in LongA/LatA) as a square marker,
    ''' using the same projection steps as con_display without the run logic.
    ''' </summary>
    Private Sub Point_display()
        Dim t, u, v, w, y, aa, z, ab, ac, ad As Double
        Dim x As Double
        Dim e1, e2, e3, dc1, covert As Double
        Dim e4, e5 As Single
        Dim i As Integer
        Dim rr As Object
        Dim meters As Integer
        If POLYS = 0 Then Exit Sub
        For i = 1 To POLYS

            For j = 1 To PolyInfo(i)
                e4 = LongA(i, j)
                e5 = LatA(i, j)

                ' Same wrap as con_display; here e4 and e5 are Single.
                e4 = e4 - clon
                If e4 > 180 Then e4 = -(360 - e4)
                If e4 < -180 Then e4 = 360 + e4
                If e5 = 0 Then e5 = 0.001

                If VB.Left(cnet, 1) <> "m" Then
                    If ((clon = 0) And (CLAT = 0)) Then GoTo 4
                    u = e4
                    covert = e5
                    If u < 0 Then u = 360 + u
                    u = u * pie
                    covert = covert * pie
                    w = Math.Cos(u) * Math.Cos(covert)
                    z = Math.Sin(u) * Math.Cos(covert)
                    ac = Math.Sin(covert)
                    dc1 = 90 - CLAT
                    rr = 0
                    dc1 = dc1 * pie
                    e1 = w * Math.Sin(dc1) + ac * Math.Cos(dc1)
                    e2 = z
                    e3 = ac * Math.Sin(dc1) - w * Math.Cos(dc1)

                    If e1 = 0 Then e1 = 0.00001
                    u = Math.Atan(e2 / e1) * (180 / PI)
                    If (e1 >= 0) And (e2 <= 0) Then GoTo 7
                    If (e1 >= 0) And (e2 >= 0) Then GoTo 9
                    If e1 < 0 Then GoTo 8
7:                  u = u + 360
                    GoTo 9
8:                  u = u + 180
9:                  v = Math.Sqrt(e1 * e1 + e2 * e2)
                    If v = 0 Then v = 0.00001
                    w = Math.Atan(e3 / v) * (180 / PI)
                    e4 = u
                    If u > 180 Then e4 = u - 360
                    e5 = w
4:
                End If

                ' Points more than 90 degrees of longitude from the centre jump to 10 and draw
                ' nothing for nets not starting with "m".
                If Math.Abs(e4) > 90 And VB.Left(cnet, 1) <> "m" Then GoTo 6
                e4 = e4 * -1
6:              LO = 90 - e5
                LAT = 90 - e4
                v = LO
                u = LAT
                If VB.Left(cnet, 1) <> "m" And e4 > 90 Then GoTo 10
                If VB.Left(cnet, 1) <> "m" And e4 < -90 Then GoTo 10

                If cnet = "m" Then
                    w = 2 * PI * circ * Math.Cos(45 * pie) / 360
                    z = circ * Math.Sin(e5 * pie) * (1 + Math.Cos(45 * pie)) / (1 + Math.Cos(e5 * pie))
                    y = -1 * w * e4 / 2
                    x = z / 2
                ElseIf cnet = "mSanson" Then
                    y = 0.4 * circ * e4 * pie * Math.Cos(e5 * pie) * -1
                    x = 0.4 * circ * e5 * pie
                ElseIf cnet = "moll" Then
                    If Not (e5 = 0 Or e5 = 90 Or e5 = -90) Then
                        t = e5
                        dc1 = 100
                        Do While Math.Abs(dc1) > 0.0000001
                            dc1 = -(t * pie + Math.Sin(t * pie) - PI * Math.Sin(e5 * pie)) / (1 + Math.Cos(t * pie))
                            dc1 = dc1 / pie
                            t = t + dc1
                        Loop
                        e5 = t / 2
                    End If
                    y = 0.45 * circ * 2 * Math.Sqrt(2) * Math.Cos(e5 * pie) * (e4 * pie / PI) * -1
                    x = 0.45 * circ * Math.Sqrt(2) * Math.Sin(e5 * pie)
                Else

                    x = Math.Cos(v * pie)
                    y = Math.Sin(v * pie) * Math.Cos(u * pie) * -1
                    aa = Math.Sin(v * pie) * Math.Sin(u * pie) * -1

                    If cnet <> "o" Then GoTo 12
                    x = circ * x
                    y = circ * y
                    If aa <= 0 And ad <= 0 Then GoTo 12
                    y = -y
                    x = -x

12:                 If cnet = "o" Then GoTo 16
                    If (x > 0) Then
                        w = Math.Atan(y / x)
                    Else
                        ab = x
                        If x = 0 Then ab = 0.0001
                        w = Math.Atan(y / ab) - PI
                    End If
                    If aa = 1 Then aa = 0.9999
                    If aa = -1 Then aa = -0.9999
                    t = Math.Atan(aa / Math.Sqrt(-aa * aa + 1))
                    t = Math.Abs(t)
                    If cnet = "w" Then GoTo 13
                    If cnet = "s" Then GoTo 14

                    dc1 = circ * (PI - 2 * t) / (PI)
                    GoTo 15

14:                 dc1 = circ * Math.Sqrt(2) * Math.Sin(PI / 4 - t / 2)
                    GoTo 15

13:                 dc1 = circ * Math.Tan(PI / 4 - t / 2)

15:                 y = dc1 * Math.Sin(w)
                    x = dc1 * Math.Cos(w)
16:
                End If

                ' u and y are reused for the screen position, with the same doubling and inversion
                ' as con_display.
                u = cr + y * 2
                y = ct - x * 2
                ' A half-width of 30 each way makes each marker a 60 by 60 box centred on the
                ' point.
                meters = 30
                MDraw.AddObject(4, (u - meters), (y - meters), (u + meters), (y + meters))
                ' Both colours are set from vred after each AddObject call.
                MDraw.LineColor = ColorTranslator.FromOle(vred)
                MDraw.FillColor = ColorTranslator.FromOle(vred)
10:
            Next
        Next

    End Sub
End Class
