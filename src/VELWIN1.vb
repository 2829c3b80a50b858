''' <summary>
''' Estimates latitude and rotation rates through time for a reference site from the pole records
''' held in the shared vgp table. velwin_defaults loads the time scale and the hp settings.
''' calculate then reloads the records and derives a latitude (PALEO_LAT) and an angle (DEC_INC) for
''' each one. It fits a natural cubic spline over the abscissa vgp(10,·) through SPLINEFITTING,
''' ZSPL3 and SPL3, samples it at unit steps into VERDI, thins that every window steps with
''' calc_drift, and differences successive samples into rates written to Drift_Rotation.txt. Module
''' arrays carry state between these steps; y5 first holds spline second derivatives and is then
''' overwritten by calc_drift, so calc_drift must run after the spline has been evaluated.
''' </summary>
Module VELWIN1

    ''' <summary>
    ''' BLATt holds each record's latitude in degrees from PALEO_LAT; Time1/Time2 hold each output
    ''' interval's bounds; lpluss/lminus are filled by DEC_INC only when hp(17) is "o".
    ''' </summary>
    Public BLATt(500), Time1(4000), Time2(4000), lpluss(500), lminus(500) As Single
    ''' <summary>
    ''' VERDI holds spline values at unit steps, with X5 as their abscissae; huskdrift keeps the
    ''' latitude rates from the first pass so the second pass can print them beside the rotation
    ''' rates.
    ''' </summary>
    Public VERDI(4000), X5(4000), y5(4000), drift(4000), huskdrift(4000), temp(4000) As Single
    ''' <summary>
    ''' av is the number of records loaded into vgp and bounds every per-record loop.
    ''' </summary>
    Public av As Integer, vgpmin, vgpmax As Short, FILE As String
    Public drift_or_apw As Short
    Public tid(12) As Single
    Public tidd(12) As String
    Public men(8) As String
    ''' <summary>
    ''' hp holds the settings: 1–2 reference latitude/longitude, 3 inversion flag, 4 window, 17 mode
    ''' (first letter "o" skips the latitude pass, "a" adds the rotation pass).
    ''' </summary>
    Public hp(20) As String
    Public HISTO_NO As Single

    ''' <summary>
    ''' Copies VERDI(1), VERDI(1+VINDU), and so on up to profnumber into y5 from index 1, and
    ''' returns the count in HISTO_NO. With profnumber 25 and VINDU 10 it takes indices 1, 11 and
    ''' 21, giving HISTO_NO 3. VINDU is converted to Integer for the step, so fractional windows are
    ''' rounded.
    ''' </summary>
    Public Sub calc_drift(ByRef VINDU As Double, ByRef profnumber As Integer, ByRef HISTO_NO As Integer)
        Dim i, akk As Integer, starten, slutten, steget As Integer
        akk = 1

        starten = 1 : slutten = profnumber : steget = VINDU
        For i = starten To slutten Step steget
            y5(akk) = VERDI(i)
            akk = akk + 1
        Next i
        HISTO_NO = akk - 1
    End Sub




    ''' <summary>
    ''' Runs a latitude pass, skipped when hp(17) starts with "o", and a rotation pass when it
    ''' starts with "a". The rotation pass writes to the handle opened in the latitude pass, which
    ''' is left open for it, and pairs its rows with huskdrift by index.
    ''' </summary>
    Public Sub calculate()

        Dim dr, invert As Integer
        Dim profnumber As Integer
        Dim VINDU, slutt, start As Object
        Dim rlat, rlon As Double
        Dim paleo_lat As Double
        Dim plat, xkoo, xkoo1 As Object
        Dim TT As Integer
        Dim iv, vel_ant As Object
        'CALC VELOCITY
        merge = ""
        open_vgp(filevgp, merge)
        av = lenvgp

        ' PALEO_LAT returns the window in paleo_lat. It must run before DEC_INC because it writes
        ' the reference site into vgp(4,·) and vgp(5,·), which DEC_INC reads.
        VELWIN1.PALEO_LAT(rlat, rlon, paleo_lat, invert)
        DEC_INC(rlat, rlon, paleo_lat, invert)  'får actual p bane

        If LCase(Left(hp(17), 1)) = "o" Then
        Else

            profnumber = 1
            ' Passing 1 makes SPLINEFITTING fit BLATt; dr comes back as the number of unit-step
            ' values in VERDI.
            SPLINEFITTING(dr, profnumber)
            PLOT_SPLINE_LAT(dr)
            calc_drift(paleo_lat, dr, HISTO_NO)
            VINDU = Val(hp(5))
            start = Val(hp(6))

            slutt = Val(hp(8))
            plat = Val(hp(8)) * -1

            TT = FreeFile()
            'Output file for drift
            FileOpen(TT, gm_pat & "\data\output\Drift_Rotation.txt", OpenMode.Output)

            PrintLine(TT, "Ref:", rlat & "/" & rlon, "(cm/yr)", "(cm/yr)")

            PrintLine(TT, "From", "To", "LatVel", "Rotation")

            vel_ant = 0


            For iv = 1 To HISTO_NO - 1

                'kommer tilbake med ang i drift
                drift(iv) = (y5(iv) - y5((iv) + 1))
                ' Converts a difference in degrees to cm/yr: ×111 km per degree, ×100000 cm per
                ' km, ÷ (window × 1000000) years. A 1° drop over a window of 10 gives
                ' 1×111×100000/(10×1000000) = 1.11.
                drift(iv) = drift(iv) * 111
                drift(iv) = drift(iv) * 100000
                drift(iv) = drift(iv) / (paleo_lat * 1000000)
                huskdrift(iv) = drift(iv)

                xkoo = X5(iv) + vel_ant
                xkoo1 = xkoo + paleo_lat
                vel_ant = vel_ant + (paleo_lat - 1)

            Next iv
            ' TT stays open when hp(17) starts with "a" because the rotation pass below writes its
            ' rows to it.
            If LCase(Left(hp(17), 1)) <> "a" Then FileClose(TT)
        End If
        If LCase(Left(hp(17), 1)) = "a" Then

            merge = ""
            ' The records are reloaded because the previous pass overwrote vgp: PALEO_LAT replaced
            ' columns 4–5, DEC_INC columns 1–2, and SPLINEFITTING compacted column 10.
            open_vgp(filevgp, merge)
            av = lenvgp
            VELWIN1.PALEO_LAT(rlat, rlon, paleo_lat, invert)
            DEC_INC(rlat, rlon, paleo_lat, invert)
            profnumber = -1
            ' Passing −1 makes SPLINEFITTING fit vgp(1,·), the angle DEC_INC stored, instead of
            ' BLATt.
            SPLINEFITTING(dr, profnumber)
            calc_drift(paleo_lat, dr, HISTO_NO)
            VINDU = Val(hp(5))
            start = Val(hp(6))

            slutt = Val(hp(9))

            plat = Val(hp(9)) * -1

            merge = ""
            open_vgp(filevgp, merge)
            av = lenvgp

            vel_ant = 0


            For iv = 1 To HISTO_NO - 1

                'kommer tilbake med ang i drift
                drift(iv) = (y5(iv) - (y5(iv + 1)))


                ' A difference beyond half a turn is folded by a whole turn: 350 becomes -10 and
                ' -350 becomes 10.
                If (drift(iv) < -180) Then drift(iv) = drift(iv) + 360
                If (drift(iv) > 180) Then drift(iv) = drift(iv) - 360

                ' Gives degrees per unit of window, so a 20° change over a window of 10 gives 2.
                drift(iv) = drift(iv) / paleo_lat

                ' vel_ant grows by window−1 per row, so X5(iv)+vel_ant = X5(1)+(iv−1)·window, the
                ' abscissa of the iv-th sample. With X5(1)=0 and window 10, the rows span 0–10,
                ' 10–20 and 20–30.
                xkoo = X5(iv) + vel_ant
                xkoo1 = xkoo + paleo_lat

                'NY stil
                Time1(iv) = xkoo
                Time2(iv) = xkoo1

                ' Each row holds the interval start and end, the latitude rate from the first pass
                ' and the rotation rate, both rates to one decimal.
                PrintLine(TT, xkoo, xkoo1, Format(huskdrift(iv), "0.0"), Format(drift(iv), "0.0"))

                vel_ant = vel_ant + (paleo_lat - 1)

            Next iv

            FileClose(TT)
        End If

    End Sub


    ''' <summary>
    ''' Compacts the records in place, keeping only the last of each run of equal consecutive
    ''' vgp(10,·) values, and copies each kept value into temp (BLATt when logikk is 1, otherwise
    ''' vgp(1,·)). It then evaluates the fitted spline at vgp(10,1) and at every whole step up to
    ''' the last knot. Knots at 0, 5 and 10 give 11 values in VERDI and profnumber 11 on return.
    ''' </summary>
    Public Sub SPLINEFITTING(ByRef profnumber As Integer, ByVal logikk As Integer)

        'this program fits the line to a spline function'

        Dim akk As Integer
        Dim spline, diff As Double
        Dim xtemp As Integer
        akk = 1

        For i = 1 To av
            ' NY
            If vgp(10, i) <> vgp(10, i + 1) Then
                vgp(10, akk) = vgp(10, i)
                If logikk = 1 Then
                    temp(akk) = BLATt(i)
                Else
                    temp(akk) = vgp(1, i)
                End If
                akk = akk + 1
            End If
        Next
        ' profnumber is the knot count here; it is reused below for the number of evaluated
        ' points.
        profnumber = akk - 1

        ' ZSPL3 writes the knot second derivatives into y5, which SPL3 then reads.
        ZSPL3(profnumber, temp, y5)
        xtemp = 1
        SPL3(profnumber, temp, y5, (vgp(10, 1)), spline)


        VERDI(1) = spline

        akk = 2
        For diff = vgp(10, 1) + xtemp To (vgp(10, profnumber)) Step xtemp
            SPL3(profnumber, temp, y5, diff, spline)

            VERDI(akk) = spline
            akk = akk + 1
        Next diff

        profnumber = akk - 1

        For i = 1 To profnumber
            X5(i) = vgp(10, 1) + ((xtemp) * (i - 1))
        Next i

    End Sub

    ''' <summary>
    ''' For each record, takes cos p as a dot product built from vgp(4,·), vgp(5,·), vgp(6,·) and
    ''' vgp(7,·) in degrees. It stores atan(2·cos p / sin p) in vgp(2,i) and an arccos-derived,
    ''' mirrored angle in vgp(1,i), both in degrees.
    ''' </summary>
    Public Sub DEC_INC(ByRef rlat, ByRef rlon, ByRef VINDU, ByRef invert)
        Dim i As Object
        Dim dec_l, inc_l, lat, lon As Object
        Dim retning As Object
        Dim delta_D, rakkjse As Object
        For i = 1 To av
            lat = vgp(4, i) * pie
            lon = vgp(5, i) * pie
            dec_l = vgp(6, i) * pie
            inc_l = vgp(7, i) * pie

            Dim XX As Object
            Dim YY As Object
            Dim ZZ As Object

            XX = Math.Cos(lon) * Math.Cos(lat) * Math.Cos(inc_l) * Math.Cos(dec_l)
            YY = Math.Sin(lon) * Math.Cos(lat) * Math.Sin(inc_l) * Math.Cos(dec_l)
            ZZ = Math.Sin(lat) * Math.Sin(dec_l)

            Dim cos_delta_P As Object
            cos_delta_P = XX + YY + ZZ
            Dim D1 As Object
            D1 = 2 * cos_delta_P
            If D1 = 0 Then D1 = 1 * 10 ^ -6

            Dim D2 As Object
            D2 = Math.Sqrt(1 - (cos_delta_P * cos_delta_P))
            ' A zero sine would make D1/D2 divide by zero, so a tiny floor keeps the arctangent
            ' defined.
            If D2 = 0 Then D2 = 1 * 10 ^ -6

            ' This equals atan(2·tan(90°−p)); for p = 60° it is atan(2·0.5/0.866) ≈ 49.1°.
            delta_D = Math.Atan(D1 / D2)
            Dim a As Object
            Dim b As Object
            Dim c As Object
            Dim d As Object

            a = Math.Sin(lon) * Math.Cos(lat) * Math.Sin(dec_l)
            b = Math.Sin(inc_l) * Math.Cos(dec_l) * Math.Sin(lat)
            c = Math.Cos(lon) * Math.Cos(lat) * Math.Sin(dec_l)
            d = Math.Cos(inc_l) * Math.Cos(dec_l) * Math.Sin(lat)

            rakkjse = ((a - b) * Math.Sin(lon) + (c - d) * Math.Cos(lon)) / D2

            ' The clamp keeps x just inside ±1 because pi/2 − atan(x/√(1−x²)), used as arccos,
            ' divides by zero at ±1.
            If rakkjse >= 1 Then rakkjse = .9999
            If rakkjse <= -1 Then rakkjse = -.9999
            rakkjse = (PI / 2) - Math.Atan(rakkjse / Math.Sqrt(-rakkjse * rakkjse + 1))

            'compute home and away dec
            If LCase(hp(17)) = "o" Then
                If vgp(3, i) = 0 Then
                    lpluss(i) = 0 : lminus(i) = 0
                Else
                    ' Offsets delta_D by ±vgp(3,i) degrees, halves the tangent and converts back
                    ' to degrees; a zero vgp(3,i) gives zeros instead.
                    lpluss(i) = Math.Atan(Math.Tan(delta_D + (vgp(3, i) * pie)) / 2) / pie
                    lminus(i) = Math.Atan(Math.Tan(delta_D - (vgp(3, i) * pie)) / 2) / pie
                End If
            End If
            delta_D = delta_D / pie
            rakkjse = rakkjse / pie

            retning = rakkjse

            dec_l = dec_l / pie
            inc_l = inc_l / pie
            lat = lat / pie
            lon = lon / pie

            'fliping
            If inc_l > lon And inc_l - lon > 180 Then rakkjse = 360 - rakkjse
            If lon > inc_l And (lon - inc_l) < 180 Then rakkjse = 360 - rakkjse
            If rakkjse > 360 Then rakkjse = rakkjse - 360

            vgp(1, i) = rakkjse
            vgp(2, i) = delta_D

        Next
    End Sub

    ''' <summary>
    ''' Must run before calculate. It sets PI and the factor pie used by every trigonometric step
    ''' and fills the time scale, which VTIME2014.set may override for tid(0) to tid(12) in order.
    ''' It reads hp from Velwin2014.set from index 1 until end of file, or uses fixed defaults when
    ''' that file is absent.
    ''' </summary>
    Public Sub velwin_defaults()
        Dim NO_file As String
        Dim i As Integer
        PI = Math.Atan(1) * 4
        pie = PI / 180

        HARLAND()

        NO_file = Dir(gm_pat & "\VTIME2014.set", vbNormal)
        If NO_file <> "" Then

            FileOpen(1, gm_pat & "\VTIME2014.set", OpenMode.Input)
            i = 0
            Do
                Input(1, tid(i))
                i = i + 1
            Loop While i <= 12
            FileClose(1)
        End If


        NO_file = Dir(gm_pat & "\Velwin2014.set", vbNormal)
        If NO_file <> "" Then
            FileOpen(1, gm_pat & "\Velwin2014.set", OpenMode.Input)
            i = 1
            Do While Not EOF(1)
                Input(1, hp(i))
                i = i + 1
            Loop
            FileClose(1)
        Else
            hp(1) = "0"
            hp(2) = "15"
            hp(3) = "y"
            hp(4) = "10"
            hp(5) = "0"
            hp(6) = "550"
            hp(7) = "90"
            hp(8) = "15"
            hp(9) = "5"
            hp(10) = "700"
            hp(11) = "30"
            hp(12) = ""
            hp(13) = ""
            hp(14) = ""
            hp(15) = ""
            hp(16) = ""
            hp(17) = "a"
            hp(18) = "d"
            hp(19) = "n"
        End If

    End Sub


    ''' <summary>
    ''' Pairs each boundary value tid(k) with the name tidd(k), descending from tid(0) to tid(12) =
    ''' 0.
    ''' </summary>
    Public Sub HARLAND()


        'TIMEscale

        tid(0) = 650 : tidd(0) = "Riphean"
        tid(1) = 542 : tidd(1) = "Ediacaran"
        tid(2) = 488 : tidd(2) = "Cambrian"
        tid(3) = 443 : tidd(3) = "Ordovician"
        tid(4) = 416 : tidd(4) = "Silurian"
        tid(5) = 359 : tidd(5) = "Devonian"
        tid(6) = 299 : tidd(6) = "Carboniferous"
        tid(7) = 251 : tidd(7) = "Permian"
        tid(8) = 200 : tidd(8) = "Triassic"
        tid(9) = 145.5 : tidd(9) = "Jurassic"
        tid(10) = 65.5 : tidd(10) = "Cretaceous"
        tid(11) = 2.59 : tidd(11) = "Tertiary"
        tid(12) = 0 : tidd(12) = "Quaternary"

    End Sub

    ''' <summary>
    ''' Reads the reference site from hp and returns the window in VINDU (10 when hp(4) is zero),
    ''' with invert −1 when hp(3) is "y" in any case. Each record's latitude is 90° minus the
    ''' angular distance between the site and the record's vgp(6,·)/vgp(7,·) position. A distance of
    ''' 60° gives BLATt 30, or −30 when inverted.
    ''' </summary>
    Public Sub PALEO_LAT(ByRef rlat As Object, ByRef rlon As Object, ByRef VINDU As Double, ByRef invert As Object)

        Dim i As Object
        Dim dec_l, inc_l, lat, lon As Object
        Dim delta_D As Object
        Dim pollong As String

        rlat = Val(hp(1))
        rlon = Val(hp(2))

        If Val(hp(4)) = 0 Then VINDU = 10 Else VINDU = Val(hp(4))
        pollong = hp(3)

        If LCase(pollong) = "y" Then invert = -1 Else invert = 1

        For i = 1 To av
            lat = rlat * pie
            lon = rlon * pie
            dec_l = vgp(6, i) * pie
            inc_l = vgp(7, i) * pie

            Dim XX As Object
            Dim YY As Object
            Dim ZZ As Object

            XX = Math.Cos(inc_l) * Math.Cos(dec_l) * Math.Cos(lon) * Math.Cos(lat)
            YY = Math.Sin(inc_l) * Math.Cos(dec_l) * Math.Sin(lon) * Math.Cos(lat)
            ZZ = Math.Sin(dec_l) * Math.Sin(lat)

            Dim cos_delta_P As Object
            cos_delta_P = XX + YY + ZZ
            If cos_delta_P >= 1 Then cos_delta_P = .99999
            If cos_delta_P <= -1 Then cos_delta_P = -.99999

            ' Same arccos identity as in DEC_INC, clamped the same way.
            cos_delta_P = (PI / 2) - Math.Atan(cos_delta_P / Math.Sqrt(1 - cos_delta_P * cos_delta_P))

            delta_D = (PI / 2) - cos_delta_P
            BLATt(i) = ((delta_D / pie) * invert)

            vgp(4, i) = rlat
            vgp(5, i) = rlon

        Next
    End Sub


    Public Sub PLOT_SPLINE_LAT(ByRef profnumber)

        Dim i As Object
        Dim X2, y2 As Object
        Dim MY_COLOR As Object

        For i = 1 To profnumber
            X2 = X5(i)
            y2 = VERDI(i)
            MY_COLOR = RGB(0, 0, 255)
            If i = 1 Then
            Else
            End If

        Next i

    End Sub


    Public Sub Quadrant(ByRef x, ByRef y, ByRef Z, ByRef MDEC)
        If (x < 0 And y < 0) Then MDEC = MDEC + 180
        If (x < 0 And y > 0) Then MDEC = MDEC + 180
        If (x > 0 And y < 0) Then MDEC = MDEC + 360
    End Sub

    ''' <summary>
    ''' Scans the intervals from the top down for the first knot vgp(10,i) ≤ x, falling back to
    ''' interval 1. It then evaluates the cubic in h = x − vgp(10,i) using knot values temp and
    ''' second derivatives y. Return exits the Sub.
    ''' </summary>
    Public Sub SPL3(ByRef N As Object, ByRef temp() As Single, ByRef y() As Single, ByRef x As Object, ByRef spline As Object)
        Dim i As Object
        Dim h As Object
        Dim B As Object
        Dim m As Object
        Dim a As Object

        For i = N - 1 To 2 Step -1
            h = x - vgp(10, i)
            If h >= 0 Then GoTo 2
        Next i
        i = 1
        h = x - vgp(10, 1)
2:
        m = vgp(10, i + 1) - vgp(10, i)
        a = (temp(i + 1) - temp(i)) / m - m * (y(i + 1) + 2 * y(i)) / 6
        B = 1 / 2 * y(i) + h * (y(i + 1) - y(i)) / (6 * m)
        B = a + h * B

        ' This is the Horner form temp(i) + h·(a + h·(y(i)/2 + h·(y(i+1)−y(i))/(6m))).
        spline = temp(i) + h * B
        Return

    End Sub
    ''' <summary>
    ''' Solves the tridiagonal system for the natural-spline second derivatives at knots
    ''' vgp(10,1..N). Forward elimination builds the diagonal z and right side d, then back
    ''' substitution fills y, with both ends fixed at 0.
    ''' </summary>
    Public Sub ZSPL3(ByRef N As Object, ByRef temp() As Single, ByRef y() As Single)
        Dim h(N) As Single
        Dim o As Object
        Dim m(N) As Single
        Dim z(N) As Single
        Dim d(N) As Single
        For o = 1 To N - 1
            ' SPLINEFITTING removes consecutive equal values first, since a zero h(o) would divide
            ' by zero here.
            h(o) = vgp(10, o + 1) - vgp(10, o)
            m(o) = (temp(o + 1) - temp(o)) / h(o)
        Next o
        'substitution
        z(2) = 2 * (h(1) + h(2))
        d(2) = 6 * (m(2) - m(1))
        For o = 3 To N - 1
            z(o) = 2 * (h(o) + h(o - 1)) - h(o - 1) * h(o - 1) / z(o - 1)
            d(o) = 6 * (m(o) - m(o - 1)) - h(o - 1) * d(o - 1) / z(o - 1)
        Next o
        'back - substitution
        y(N) = 0
        For o = N - 1 To 2 Step -1
            y(o) = (d(o) - h(o) * y(o + 1)) / z(o)
        Next o
        y(1) = 0


    End Sub

End Module
