''' <summary>
''' Converts between field directions at a site (declination, inclination) and pole positions,
''' averages poles with a Fisher-style cone, and turns points about Euler poles. Most routines share
''' the table vgp for rows 1 to lenvgp. In it, columns 1–2 hold declination and inclination, 3 a
''' per-row angle, 4–5 site latitude and longitude, and 6–7 pole latitude and longitude. Angles are
''' kept in degrees, multiplied by PIE before trigonometry and divided by it after. ref_pole relies
''' on dec_inc_calc, and vgp_rotate calls euler_rotate with 1 to store a pole before calling it with
''' 2 for each point.
''' </summary>
Module EULSUB

    ''' <summary>
    ''' Returns arccos(w) in radians. The polynomial in |w| times sqrt(1 − |w|) gives arcsin(|w|),
    ''' the sign of w is restored, and the result is subtracted from π/2. For w = 0, X ≈ 0 and the
    ''' result is π/2. Any |w| ≥ 1 counts as 1, so 1 gives 0 and −1 gives π.
    ''' </summary>
    Public Function ARCOS(ByRef w As Single)

        Dim J, X, A1, A2, a3, a4, A5, A6, A7, A8

        If w < 0 Then J = -w Else J = w
        If 1 - J <= 0 Then
            X = PI / 2
        Else
            X = Math.Sqrt(1 - J)
            A1 = -X * 1.570796
            A2 = X * 0.214599 * J
            a3 = -X * 0.088979 * J ^ 2
            a4 = X * 0.050174 * J ^ 3
            A5 = -X * 0.030892 * J ^ 4
            A6 = X * 0.017088 * J ^ 5
            A7 = -X * 0.00667 * J ^ 6
            A8 = X * 0.001262 * J ^ 7
            X = A8 + A7 + A6 + A5 + a4 + a3 + A2 + A1 + PI / 2
        End If
        If w < 0 Then
            ARCOS = -X
        Else
            ARCOS = X
        End If
        ARCOS = PI / 2 - ARCOS

    End Function
    ''' <summary>
    ''' Turns a length and two angles in degrees into x, y, z, with inc measured from the xy plane.
    ''' fak is π/180. For example, dec = 90 and inc = 0 give about (0, Radius, 0).
    ''' </summary>
    Public Sub CARTESIAN(ByVal Radius As Double, ByVal dec As Double, ByVal inc As Double, ByRef x As Double, ByRef y As Double, ByRef z As Double)

        Dim fak As Double

        fak = 0.017453292519943295
        x = Radius * Math.Cos(dec * fak) * Math.Cos(inc * fak)
        y = Radius * Math.Sin(dec * fak) * Math.Cos(inc * fak)
        z = Radius * Math.Sin(inc * fak)


    End Sub
    ''' <summary>
    ''' Because of On Error Resume Next, a failing step keeps its old value and the loop goes on.
    ''' LAT, Plat and Plon are left holding the last row's values in degrees.
    ''' </summary>
    Public Sub dec_inc_calc()
        On Error Resume Next

        Dim i As Integer
        Dim a1, a2, A3, z1, t, t1, p, vx, vy, vz, wx, wy, vl_frac, vl_vektor

        For i = 1 To lenvgp
            LAT = vgp(4, i) * PIE
            vl_frac = vgp(5, i) * PIE
            Plat = vgp(6, i) * PIE
            Plon = vgp(7, i) * PIE
            a1 = Math.Cos(vl_frac) * Math.Cos(LAT) * Math.Cos(Plon) * Math.Cos(Plat)
            a2 = Math.Sin(vl_frac) * Math.Cos(LAT) * Math.Sin(Plon) * Math.Cos(Plat)
            A3 = Math.Sin(LAT) * Math.Sin(Plat)
            ' vx is cos p, where p is the angular distance between site and pole, by the spherical
            ' law of cosines.
            vx = a1 + a2 + A3
            z1 = 2 * vx
            If z1 = 0 Then
                z1 = 0.000001
            End If

            ' t1 = sin p, so t = atan(2·cot p). The 0.000001 guard stops a division by zero when
            ' the site sits on the pole or its antipode.
            t1 = Math.Sqrt(1 - vx * vx)

            If t1 = 0 Then
                t1 = 0.000001
            End If
            t = Math.Atan(z1 / t1)

            vy = Math.Sin(vl_frac) * Math.Cos(LAT) * Math.Sin(Plat)
            vz = Math.Sin(Plon) * Math.Cos(Plat) * Math.Sin(LAT)
            wx = Math.Cos(vl_frac) * Math.Cos(LAT) * Math.Sin(Plat)
            wy = Math.Cos(Plon) * Math.Cos(Plat) * Math.Sin(LAT)
            ' vl_vektor is the cosine of the declination. It is clamped inside ±1 so the root
            ' stays real, and PI/2 − atan(x/√(1−x²)) is arccos(x), which lies in 0–180°.
            vl_vektor = (((vy - vz) * Math.Sin(vl_frac)) + ((wx - wy) * Math.Cos(vl_frac))) / t1

            If vl_vektor >= 1 Then vl_vektor = 0.9999
            If vl_vektor <= -1 Then vl_vektor = -0.9999
            vl_vektor = PI / 2 - Math.Atan(vl_vektor / Math.Sqrt((-vl_vektor * vl_vektor) + 1))

            t = t / PIE
            vl_vektor = vl_vektor / PIE
            p = vl_vektor
            Plat = Plat / PIE
            Plon = Plon / PIE
            LAT = LAT / PIE
            vl_frac = vl_frac / PIE

            ' The arccosine cannot tell east from west, so a pole lying west by the shorter way
            ' gets 360 − D. Example: site at 20, pole at 350, D = 30; since 330 > 180, the result
            ' is 330.
            If Plon > vl_frac And Plon - vl_frac > 180 Then vl_vektor = 360 - vl_vektor
            If vl_frac > Plon And vl_frac - Plon < 180 Then vl_vektor = 360 - vl_vektor

            If vl_vektor > 360 Then vl_vektor = vl_vektor - 360
            vgp(1, i) = vl_vektor
            vgp(2, i) = t
        Next
    End Sub
    ' The pole kept by euler_rotate with logisk = 1.
    Private eu_lat, eu_lon, eu_ang As Double
    ''' <summary>
    ''' logisk = 1 keeps the pole LAT, LO, V9; logisk = 2 turns the point X (latitude), Y
    ''' (longitude) about that pole in place, as rotate does. d and JJ carry nothing.
    ''' </summary>
    Public Sub euler_rotate(ByRef logisk As Object, ByRef X As Object, ByRef Y As Object, ByRef d As String, ByRef JJ As Object)
        ' Calls with 2 made before any call with 1 rotate about the fields' default of zero.
        If logisk = 1 Then
            eu_lat = LAT : eu_lon = LO : eu_ang = V9
        ElseIf logisk = 2 Then
            rotate(eu_lat, eu_lon, eu_ang, X, Y)
        End If
    End Sub
    Public Sub fisher()
        On Error Resume Next

        Dim A1, A2, A4, J, k, c
        Dim i As Integer
        Dim DEL, A3, DD, KK, r1

        k = 0 : J = 0
        c = 0

        For i = 1 To lenvgp
            ' k, J and c sum the x, y and z parts of each pole's unit vector. A4 is the resultant
            ' length R and A1 the count N.
            k = k + Math.Cos(vgp(7, i) * pie) * Math.Cos(vgp(6, i) * pie)
            J = J + Math.Sin(vgp(7, i) * pie) * Math.Cos(vgp(6, i) * pie)
            c = c + Math.Sin(vgp(6, i) * pie)
        Next

        A1 = lenvgp
        A4 = Math.Sqrt(k * k + J * J + c * c)

        A2 = (A1 - 1) / (A1 - A4 + 0.0001)
        KK = 0.05
        ' When R = N all poles coincide and the cone is 0. Otherwise cos a95 = 1 − (N −
        ' R)/R·((1/KK)^(1/(N−1)) − 1), with 180 used outside ±1, and the arccosine is converted to
        ' degrees by 90/1.570796.
        If A4 = A1 Then
            A3 = 0
        Else
            r1 = 1 - ((A1 - A4) / A4) * ((1 / KK) ^ (1 / (A1 - 1)) - 1)
            If Math.Abs(r1) > 1 Then
                A3 = 180
            Else
                A3 = 1.570796 - Math.Atan(r1 / Math.Sqrt(1 - r1 * r1))
                A3 = A3 * 90 / 1.570796
            End If
        End If

40110:  DEL = Math.Atan(J / k) / PIE
        ' atan(J/k) spans only ±90°, so the quadrant is restored: k = J = −1 gives 45 + 180 = 225,
        ' and k = 1, J = −1 gives −45 + 360 = 315.
        If k < 0 And J < 0 Then DEL = DEL + 180
        If k < 0 And J > 0 Then DEL = DEL + 180
        If k > 0 And J < 0 Then DEL = DEL + 360
        DD = Math.Atan(c / Math.Sqrt(k * k + J * J + 0.0001)) / PIE

        ' StatDec receives the mean latitude DD and StatInc the mean longitude DEL.
        StatDec = DD
        StatInc = DEL
        Stata95 = A3
        StatN = A1


    End Sub
    '//////////////////////////////////////////////////////////////////////////////////
    Public Sub pal_lat(ByRef rlat, ByRef rlon)
        ' NEW ROUTINE 31.07
        Dim RL, x1, y1, rr, P2, vl_frac, i
        On Error Resume Next
        ' For each row, pallat gets 90° minus the distance from the reference pole (rlat, rlon) to
        ' the row's pole. Columns 4–5 are then overwritten with rlat and rlon, so a later
        ' dec_inc_calc treats that pole as the site. The ±0.99999 clamp means coincident poles
        ' give about 89.74, not 90.
        For i = 1 To lenvgp
            Plat = rlat * pie
            Plon = rlon * pie

            LAT = vgp(6, i) * pie
            vl_frac = vgp(7, i) * pie
            x1 = Math.Cos(vl_frac) * Math.Cos(LAT) * Math.Cos(Plon) * Math.Cos(Plat)
            y1 = Math.Sin(vl_frac) * Math.Cos(LAT) * Math.Sin(Plon) * Math.Cos(Plat)
            rr = Math.Sin(LAT) * Math.Sin(Plat)
            P2 = x1 + y1 + rr
            If P2 >= 1 Then P2 = 0.99999
            If P2 <= -1 Then P2 = -0.99999
            P2 = PI / 2 - Math.Atan(P2 / Math.Sqrt(1 - (P2 * P2)))
            RL = (PI / 2) - P2
            pallat(i) = (RL) / PIE
            vgp(4, i) = rlat
            vgp(5, i) = rlon

        Next
    End Sub
    '//////////////////////////////////////////////////////////////////////////////////
    Public Sub ref_pole()
        ' The arrays hold rows up to 1000 and nothing here traps errors, so more rows throw. On
        ' return, columns 6–7 hold prlat and prlong for every row.
        Dim ioldlat(1000) As Double, ioldlong(1000) As Double
        Dim iolddec(1000) As Double, oldinc(1000) As Double
        Dim A(1000) As Double, B(1000) As Double, i As Integer, p1 As Double, p2 As Double
        Dim diff2 As Double, Diff3 As Double
        Dim altalfa_old, altalfa_new, rot_old, rot_new, p_a As Double

        For i = 1 To lenvgp
            ioldlat(i) = vgp(6, i)
            ioldlong(i) = vgp(7, i)
            vgp(6, i) = prlat
            vgp(7, i) = prlong
        Next i
        For i = 1 To lenvgp
            A(i) = vgp(1, i)
            B(i) = vgp(2, i)
        Next i
        ' Recomputes columns 1–2 from the reference pole. A and B keep the observed values, and
        ' iolddec and oldinc receive the expected ones.
        dec_inc_calc()
        For i = 1 To lenvgp
            iolddec(i) = vgp(1, i)
            oldinc(i) = vgp(2, i)
        Next i
        For i = 1 To lenvgp
            ' p1 is the smaller of the declination gap and the gap to the reversed direction A +
            ' 180. XFLAT is replaced further down.
            diff2 = Math.Abs(A(i) - iolddec(i))
            If diff2 > 270 Then diff2 = 360 - diff2
            A(i) = A(i) + 180
            If A(i) > 360 Then A(i) = A(i) - 360
            diff3 = Math.Abs(A(i) - iolddec(i))
            If diff3 < diff2 Then p1 = diff3 Else p1 = diff2
            A(i) = A(i) - 180
            If A(i) < 0 Then A(i) = 360 + A(i)

            XFLAT(i) = CSng(p1)
            ' Every branch yields |B − oldinc|.
            If B(i) > 0 And oldinc(i) < 0 Then
                p2 = B(i) - oldinc(i)
            Else
                If B(i) < 0 And oldinc(i) > 0 Then
                    p2 = oldinc(i) - B(i)
                Else
                    p2 = Math.Abs(B(i) - oldinc(i))
                End If
            End If

            YFLAT(i) = CSng(p2)
        Next i
        For i = 1 To lenvgp
            altalfa_new = Math.Atan(0.5 * Math.Tan(B(i) * pie))
            altalfa_new = PI / 2 - altalfa_new
            rot_new = Math.Atan(0.5 * Math.Tan(oldinc(i) * pie))
            rot_new = (PI / 2) - rot_new
            If rot_new > PI / 2 Then
                rot_new = PI - rot_new
            End If
            If altalfa_new = 0 Then altalfa_new = 0.0001
            If rot_new = 0 Then rot_new = 0.0001
            p1 = 0 : p2 = 0
            altalfa_old = vgp(3, i)
            rot_old = A95REF
            ' EFLAT combines the column-3 angle with A95REF, scaled by 0.8. EROT does the same
            ' after widening that angle by 1/cos of the observed inclination through an arcsine.
            EFLAT(i) = 0.8 * Math.Sqrt(altalfa_old * altalfa_old + rot_old * rot_old)
            altalfa_old = altalfa_old * pie
            rot_old = rot_old * pie

            p1 = Math.Sin(altalfa_old) / Math.Cos(B(i) * pie)
            If p1 >= 1 Then p1 = 0.9999
            If p1 <= -1 Then p1 = -0.999
            p1 = Math.Atan(p1 / Math.Sqrt(1 - (p1 * p1))) / PIE
            p2 = rot_old / PIE
            EROT(i) = 0.8 * Math.Sqrt(p1 * p1 + p2 * p2)
            p1 = altalfa_old / PIE
            p2 = 2 * rot_old / (1 + 3 * Math.Cos(p_a) * Math.Cos(p_a))
            p2 = p2 / PIE
            ' KM and EKM scale the inclination gap and EFLAT by 111.195 per degree.
            KM(i) = YFLAT(i) * 111.195
            EKM(i) = EFLAT(i) * 111.195
            ' Signed declination gap folded into −180…180: A = 10 with expected 350 gives −340 +
            ' 360 = 20, and A = 350 with expected 10 gives −20.
            XFLAT(i) = A(i) + 360 - (iolddec(i) + 360)
            If XFLAT(i) < 0 Then XFLAT(i) = XFLAT(i) + 360
            If XFLAT(i) > 180 Then XFLAT(i) = XFLAT(i) - 360
        Next i
    End Sub
    '//////////////////////////////////////////////////////////////////////////////////
    Public Sub ROFN3(ByRef a1 As Single, ByRef P1 As Single, ByRef t1 As Single, ByRef a2 As Single, ByRef p2 As Single, ByRef t2 As Single, ByRef amt As Single, ByRef phit As Single, ByRef thett As Single)
        On Error Resume Next ' TRÆRFRA GAMLE SLUTT PROGRAMMER 30.01
        Dim t As Single, alf1 As Single, alf2 As Single, alf11, tu2, at, tv1, tv2, tw1 As Object
        Dim tw2, tx2, ty2 As Object, s3 As Single, lambd As Single, u3, v3 As Object, w3 As Object, cosg1 As Object, cosb1 As Object, b2 As Object

        ' Composes two rotations, each given as pole latitude, longitude and angle in degrees,
        ' into one rotation (amt, phit, thett) using unit quaternions. Turns of 30 and 40 about
        ' latitude 90 give about 70 about latitude 90.
        alf1 = a1 * pie : alf2 = P1 * pie : t = t1 * pie
        ' A negative angle, or one over 180°, is rewritten as a turn of at most 180° about the
        ' antipodal pole, with latitude negated and longitude plus 180.
        If t < 0 Then
            t = -t : alf1 = -alf1 : alf2 = alf2 + PI
        ElseIf PI - t < 0 Then
            t = 2 * PI - t : alf1 = -alf1 : alf2 = alf2 + PI
        End If
        alf11 = a2 * pie

        b2 = p2 * pie
        at = t2 * pie
        If at < 0 Then
            at = -at : alf11 = -alf11 : b2 = b2 + PI
        ElseIf PI - at < 0 Then
            at = 2 * PI - at : alf11 = -alf11 : b2 = b2 + PI
        End If
        ' cosg1 and cosb1 are colatitudes, so each quaternion is (cos θ/2, sin θ/2 times the axis
        ' unit vector).
        cosg1 = PI / 2 - alf1 : cosb1 = PI / 2 - alf11

        u3 = Math.Cos(t / 2)
        tv1 = Math.Sin(t / 2) * Math.Sin(cosg1) * Math.Cos(alf2)
        v3 = Math.Sin(t / 2) * Math.Sin(cosg1) * Math.Sin(alf2)
        w3 = Math.Sin(t / 2) * Math.Cos(cosg1)
        tw2 = Math.Cos(at / 2)
        tx2 = Math.Sin(at / 2) * Math.Sin(cosb1) * Math.Cos(b2)
        ty2 = Math.Sin(at / 2) * Math.Sin(cosb1) * Math.Sin(b2)
        tw1 = Math.Sin(at / 2) * Math.Cos(cosb1)
        ' These four lines form the product of the second quaternion by the first. Flipping all
        ' signs when the scalar is negative keeps the same rotation but holds thett within 0–180°.
        lambd = CSng(u3 * tw2 - tv1 * tx2 - v3 * ty2 - w3 * tw1)
        tu2 = u3 * tx2 + tv1 * tw2 - v3 * tw1 + w3 * ty2
        tv2 = u3 * ty2 + tv1 * tw1 + v3 * tw2 - w3 * tx2
        s3 = CSng(u3 * tw1 - tv1 * ty2 + v3 * tx2 + w3 * tw2)
        If lambd < 0 Then
            lambd = -lambd : tu2 = -tu2 : tv2 = -tv2 : s3 = -s3
        End If
        ' The z component divided by sin(θ/2) is the sine of the pole latitude, and atan(tv2/tu2)
        ' corrected by ±π gives the longitude.
        thett = 2 * ARCOS(lambd)
        t = s3 / Math.Sin(thett / 2)
        amt = PI / 2 - ARCOS(t)
        phit = Math.Atan(tv2 / tu2)
        If tu2 < 0 Then
            If tv2 < 0 Then phit = phit - PI Else phit = phit + PI
        End If
        amt = amt / PIE
        thett = thett / PIE
        phit = phit / PIE
        ' A southern pole is reported as its northern antipode, with the angle negated and the
        ' longitude moved by 180.
        If amt < 0 Then
            amt = -amt : thett = -thett
            If phit <= 0 Then phit = phit + 180 Else phit = phit - 180
        End If
    End Sub
    '//////////////////////////////////////////////////////////////////////////////////
    Public Sub vgp_calc(ByRef dd As Double, ByRef ii As Double, ByRef G As Double, ByRef M As Double, ByRef vgplat As Double, ByRef vgplong As Double)
        On Error Resume Next ' LIKNINGER STEMMER
        Dim B1 As Double, t1 As Double, C1 As Double, t2 As Double
        Dim D1 As Double
        Dim d As Double, I1 As Double

        ' Turns declination dd and inclination ii at site latitude G, longitude M into a pole. G
        ' is ByRef and stays scaled by PIE on return.
        B1 = dd * PIE : d = ii * PIE : G = G * PIE
        If d = 0 Then d = 0.0001
        ' I1 is the site-to-pole distance p, from tan p = 2/tan I. A zero inclination is nudged so
        ' tan is not zero.
        I1 = Math.Atan(2 / Math.Tan(d))

41250:
        C1 = (Math.Sin(G) * Math.Cos(I1) + Math.Cos(G) * Math.Sin(I1) * Math.Cos(B1))
        If C1 = 1 Then C1 = 0.9999
        If C1 = -1 Then C1 = -0.9999
        ' vgplat is the arcsine of sin λ·cos p + cos λ·sin p·cos D. Exact ±1 is nudged so the root
        ' is not zero.
        vgplat = Math.Atan(C1 / Math.Sqrt(-C1 * C1 + 1))
        D1 = Math.Cos(vgplat)
        If D1 = 0 Then D1 = 0.0001
        t2 = (Math.Sin(I1) * Math.Sin(B1)) / D1
        If t2 = 1 Then t2 = 0.9999
        If t2 = -1 Then t2 = -0.999
        t1 = Math.Atan(t2 / Math.Sqrt(-t2 * t2 + 1))
        t1 = t1 / PIE
        ' t1 only reaches ±90°, so the pole takes M + 180 − t1 when cos p is not above sin
        ' λ·sin(vgplat). With D = 0, t1 = 0 and the result is M or M + 180.
        If Math.Cos(I1) > Math.Sin(G) * Math.Sin(vgplat) Then
            vgplong = M + t1
        Else
            vgplong = M + 180 - t1
        End If

41320:
        vgplat = vgplat / PIE

        ' Only values above 360 wrap; negative longitudes stay as they are.
        If vgplong > 360 Then vgplong = vgplong - 360
    End Sub
    Public Sub vgp_rotate(ByRef logisk As Object, ByRef d As String, ByRef alat As Object, ByRef along As Object)

        Dim JJ, lat1, lon1, n0
        Dim vinkel3 As String
        Dim k As Integer, i
        Dim Technical As Double, rot0 As Double

        ' A pole in the hemisphere opposite the one chosen by the first letter of south is
        ' replaced by its antipode. The pole is then passed with Technical to calc_vgprot, and the
        ' returned pole and angle are applied to points h(k), v(k).
        If logisk = 1 Then alat = vgp(6, i) : along = vgp(7, i)
        vinkel3 = ""
        If LCase(Left(south, 1)) = "n" Then
            Technical = 90
            If alat < 0 Then
                vinkel3 = "y"
                alat = alat * -1 : along = along + 180
                If along > 360 Then along = along - 360
            End If
        Else
            Technical = -90
            If alat > 0 Then
                vinkel3 = "y"
                alat = alat * -1 : along = along + 180
                If along > 360 Then along = along - 360

            End If
        End If
        rot0 = 0
        mo = "VGP"

        calc_vgprot(alat, along, Technical, rot0, eulerlat, eulerlo, eulerv9)
        d = "r"
        LAT = Val(eulerlat) : LO = Val(eulerlo) : V9 = Val(eulerv9)
        If vinkel3 = "y" Then
            ' After an antipode flip the angle becomes eulerv9 − 180, so 30 gives −150.
            V9 = ((90 - Val(eulerv9)) + 90) * -1
            eulerv9 = Str(V9)
            vinkel3 = ""
        End If

        JJ = 1
        euler_rotate(JJ, lon1, lat1, d, n0)
        d = "r"
        For k = 1 To lencon

            ' Points with h over 500, v over 90, or both zero, are left untouched.
            If h(k) > 500 Or v(k) > 90 Then GoTo bypass
            If h(k) = 0 Then If v(k) = 0 Then GoTo bypass

            lat1 = h(k)
            lon1 = v(k)
            JJ = 2
            ' v(k) enters as X, the latitude, and h(k) as Y, the longitude. Both are written back
            ' rotated.
            euler_rotate(JJ, lon1, lat1, d, k)
            h(k) = lat1
            v(k) = lon1

bypass:
        Next k
        d = ""
    End Sub

End Module
