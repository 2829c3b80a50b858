Module RotationModule

    ' Filled by the Speed window, one entry per step of its age loop (icount from 1).
    Public vel_speed(5000), vel_time(5000) As Double

    ''' <summary>
    ''' Turns the point (lat, lon) about the pole (poleLat, poleLon) by angle degrees, right-hand
    ''' rule, in place. The longitude comes back in -180 to 180. For example, the point 0,0 turned
    ''' 90 degrees about the north pole lands on 0,90. A zero angle leaves the point as it is.
    ''' </summary>
    Public Sub rotate(ByVal poleLat As Double, ByVal poleLon As Double, ByVal angle As Double, ByRef lat As Double, ByRef lon As Double)
        Dim kx, ky, kz, x, y, z, c, s, d, rx, ry, rz As Double
        Dim fak As Double = 0.017453292519943295

        If angle = 0 Then Exit Sub
        CARTESIAN(1, poleLon, poleLat, kx, ky, kz)
        CARTESIAN(1, lon, lat, x, y, z)
        c = Math.Cos(angle * fak) : s = Math.Sin(angle * fak)
        ' Rodrigues: v cos + (k x v) sin + k (k.v)(1 - cos).
        d = (kx * x + ky * y + kz * z) * (1 - c)
        rx = x * c + (ky * z - kz * y) * s + kx * d
        ry = y * c + (kz * x - kx * z) * s + ky * d
        rz = z * c + (kx * y - ky * x) * s + kz * d
        lat = Math.Atan2(rz, Math.Sqrt(rx * rx + ry * ry)) / fak
        lon = Math.Atan2(ry, rx) / fak
    End Sub

    ''' <summary>
    ''' The rotation that carries point 1 onto point 2 along their great circle: the pole is the
    ''' normalised cross product p1 x p2, the angle their arc (0 to 180). Equal points give angle 0
    ''' about the north pole; antipodal points give 180 about a pole 90 degrees from point 1 on its
    ''' meridian. Because the pole is 90 degrees from both points, turning the antipode of point 1
    ''' by ang - 180 also lands on point 2, which is the callers' antipode rule.
    ''' </summary>
    Public Sub calc_vgprot(ByVal lat1 As Double, ByVal lon1 As Double, ByVal lat2 As Double, ByVal lon2 As Double, ByRef eLat As Double, ByRef eLon As Double, ByRef ang As Double)
        Dim x1, y1, z1, x2, y2, z2, cx, cy, cz, r As Double
        Dim fak As Double = 0.017453292519943295

        CARTESIAN(1, lon1, lat1, x1, y1, z1)
        CARTESIAN(1, lon2, lat2, x2, y2, z2)
        cx = y1 * z2 - z1 * y2
        cy = z1 * x2 - x1 * z2
        cz = x1 * y2 - y1 * x2
        r = Math.Sqrt(cx * cx + cy * cy + cz * cz)
        ang = Math.Atan2(r, x1 * x2 + y1 * y2 + z1 * z2) / fak
        If r < 0.000000000001 Then
            If ang < 90 Then
                eLat = 90 : eLon = 0 : ang = 0
            Else
                If lat1 >= 0 Then eLat = lat1 - 90 Else eLat = lat1 + 90
                eLon = lon1 : ang = 180
            End If
            Exit Sub
        End If
        eLat = Math.Asin(cz / r) / fak
        eLon = Math.Atan2(cy, cx) / fak
    End Sub

    ''' <summary>
    ''' Rotation 1 followed by rotation 2, through EULSUB.ROFN3 (pole in the northern hemisphere,
    ''' the angle signed). A sum that turns nothing is given about the north pole, and a pole on a
    ''' geographic pole gets longitude 0, where ROFN3 leaves them undefined.
    ''' </summary>
    Public Sub adder(ByVal lat1 As Double, ByVal lon1 As Double, ByVal ang1 As Double, ByVal lat2 As Double, ByVal lon2 As Double, ByVal ang2 As Double, ByRef rlat As Double, ByRef rlon As Double, ByRef rang As Double)
        ROFN3(lat1, lon1, ang1, lat2, lon2, ang2, rlat, rlon, rang)
        If rang = 0 Or Double.IsNaN(rang) Then
            rlat = 90 : rlon = 0 : rang = 0
        ElseIf Double.IsNaN(rlon) Then
            rlon = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills RotArray 1..n with every plate's total rotation at age relative to plate 0, from the
    ''' model MRotFile holds. Plates the model does not reach at that age (older than its last
    ''' line, or whose plate circuit breaks) are left out.
    ''' </summary>
    Public Sub rotfnd(ByVal age As Double, ByRef n As Integer)
        Dim k As Integer
        Dim tlat, tlon, tang As Double

        n = 0
        ReDim PlateA(MRotFile.Nplates) : ReDim RotLat(MRotFile.Nplates) : ReDim RotLong(MRotFile.Nplates) : ReDim RotAng(MRotFile.Nplates)
        For k = 1 To MRotFile.Nplates
            If total_rot(MRotFile.PlateId(k), age, 0, tlat, tlon, tang) Then
                n = n + 1
                PlateA(n) = MRotFile.PlateId(k) : RotLat(n) = tlat : RotLong(n) = tlon : RotAng(n) = tang
            End If
        Next
    End Sub

    ' One plate's rotation at age relative to its fixed plate, from the line at that age or a part
    ' of the stage between two lines of the same moving/fixed pair, then added to the fixed
    ' plate's own total rotation. False when the model does not reach the plate.
    Private Function total_rot(ByVal plate As Integer, ByVal age As Double, ByVal depth As Integer, ByRef rlat As Double, ByRef rlon As Double, ByRef rang As Double) As Boolean
        Dim k, p, fixd As Integer
        Dim r1, r2 As MRotFile.ROTREC
        Dim slat, slon, sang, flat, flon, fang As Double

        If plate = 0 Then
            rlat = 90 : rlon = 0 : rang = 0
            Return True
        End If
        p = MRotFile.plate_index(plate)
        ' The depth limit stops a plate circuit that loops back on itself.
        If depth > 100 Or p = 0 Then Return False
        fixd = -1
        For k = MRotFile.PlateFirst(p) To MRotFile.PlateFirst(p + 1) - 1
            r1 = MRotFile.RotRecs(MRotFile.PlateRec(k))
            If r1.Age = age Then
                rlat = r1.Lat : rlon = r1.Lon : rang = r1.Ang : fixd = r1.Fixed
                Exit For
            End If
        Next
        If fixd = -1 Then
            For k = MRotFile.PlateFirst(p) To MRotFile.PlateFirst(p + 1) - 2
                r1 = MRotFile.RotRecs(MRotFile.PlateRec(k)) : r2 = MRotFile.RotRecs(MRotFile.PlateRec(k + 1))
                If r1.Fixed = r2.Fixed And (age - r1.Age) * (age - r2.Age) < 0 Then
                    ' Stage from line 1 to line 2, a fraction of it added to line 1.
                    adder(r1.Lat, r1.Lon, -r1.Ang, r2.Lat, r2.Lon, r2.Ang, slat, slon, sang)
                    sang = sang * (age - r1.Age) / (r2.Age - r1.Age)
                    adder(r1.Lat, r1.Lon, r1.Ang, slat, slon, sang, rlat, rlon, rang)
                    fixd = r1.Fixed
                    Exit For
                End If
            Next
        End If
        If fixd = -1 Then Return False
        If fixd = 0 Then Return True
        If Not total_rot(fixd, age, depth + 1, flat, flon, fang) Then Return False
        adder(rlat, rlon, rang, flat, flon, fang, rlat, rlon, rang)
        Return True
    End Function

    ''' <summary>
    ''' Re-expresses RotArray 1..n relative to plate refPlate: each rotation followed by the
    ''' inverse of refPlate's, so refPlate itself no longer moves. Nothing changes when refPlate is
    ''' not among the n entries.
    ''' </summary>
    Public Sub NewRef(ByVal refPlate As Integer, ByVal n As Integer)
        Dim i As Integer
        Dim flat, flon, fang As Double

        For i = 1 To n
            If PlateA(i) = refPlate Then Exit For
        Next
        If i > n Then Exit Sub
        flat = RotLat(i) : flon = RotLong(i) : fang = -RotAng(i)
        For i = 1 To n
            adder(RotLat(i), RotLong(i), RotAng(i), flat, flon, fang, RotLat(i), RotLong(i), RotAng(i))
        Next
    End Sub

    ''' <summary>
    ''' Moves the point (lat, lon) on plate to its place at age, relative to Selected_Plate when
    ''' that is set and age is not 0. The rotation used is left in Plat, Plon, Omeg (0 when the
    ''' plate is not in the model at that age; the point then stays where it is). The longitude
    ''' comes back in 0 to 360.
    ''' </summary>
    Public Sub calculate_point(ByVal age As Double, ByVal plate As Integer, ByRef lat As Double, ByRef lon As Double)
        Dim i, n As Integer

        rotfnd(age, n)
        If Selected_Plate > 0 And age <> 0 Then NewRef(Selected_Plate, n)
        Plat = 0 : Plon = 0 : Omeg = 0
        For i = 1 To n
            If PlateA(i) = plate Then
                Plat = RotLat(i) : Plon = RotLong(i) : Omeg = RotAng(i)
                rotate(Plat, Plon, Omeg, lat, lon)
                If lon < 0 Then lon = lon + 360
                Exit For
            End If
        Next
    End Sub

End Module
