Public Class frmGreatNet
    Private Sub frmGreatNet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Str puts a leading space before positive numbers.
        Text4.Text = Trim(Str(1))  'set to first pole
        Text5.Text = Trim(Str(lenvgp))  'set to last pole
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim decmad, incmad, madpar As Double
        Dim start, stp As Integer
        start = Val(Text4.Text)
        stp = Val(Text5.Text)
        ' Only the upper bound is clamped to the table length.
        If stp > lenvgp Then stp = lenvgp
        pca(start, stp, decmad, incmad, madpar)

        Text1.Text = Format(incmad, "0.0")
        Text2.Text = Format(decmad, "0.0")
        Text3.Text = Format(madpar, "0.0")
    End Sub
    ''' <summary>
    ''' Fits a great circle through poles start..stopp. It centres their unit vectors on the mean,
    ''' takes the 3x3 scatter matrix's eigenvectors, and returns the circle's pole (gcdec, gcinc)
    ''' and MAD (madp), all in degrees.
    ''' </summary>
    Sub pca(ByRef start, ByRef stopp, ByRef gcdec, ByRef gcinc, ByRef madp)
        Dim a, b, reciprecrad, radius, meandec, meaninc, madpar As Double
        Dim dec, inc, vx, vy, vz, r1, r2, r3, x1, x2, x3 As Double
        Dim dec1, inc1, dec2, inc2, a1, g2, g3, t, b1, b2 As Double
        Dim alpha, alpha2, alpha3, equadurl, l1, l2, saver, hold, sizer As Double
        Dim s(), eigenvalue(), v3x3(), dcoa(), dd(), ddd() As Double
        Dim pmcpx(), pmcpy(), pmcpz(), decvgp(), incvgp(), pmagdown() As Double
        Dim eigen(,), v3z3(,), storee(,), oldeigen(,) As Double
        Dim arraylastvgp, i, iter, j1, k As Integer

        ' A reversed range returns at once, so the caller's outputs keep their prior values (0.0
        ' from Button1).
        If stopp < start Then Exit Sub
        ReDim s(6), eigenvalue(3), eigen(3, 3), v3z3(3, 3), v3x3(3), dcoa(3)
        ' These arrays are indexed by pole number, not position, so they are sized to stopp.
        ReDim pmcpx(stopp), pmcpy(stopp), pmcpz(stopp), dd(3), ddd(3), storee(3, 3), oldeigen(3, 3)
        ReDim decvgp(stopp), incvgp(stopp), pmagdown(stopp)

        'degrees to radians
        reciprecrad = 180 / (Math.Atan(1) * 4)
        radius = reciprecrad
        meandec = 0
        meaninc = 0
        madpar = 0

        arraylastvgp = stopp - start + 1  'number of poles for the great circle
        For i = start To stopp
            ' vgp(7) is longitude and vgp(6) latitude; each pole becomes a unit vector (cos lon
            ' cos lat, sin lon cos lat, sin lat).
            dec = vgp(7, i) / reciprecrad
            inc = vgp(6, i) / reciprecrad
            decvgp(i) = Math.Cos(dec) * Math.Cos(inc)
            incvgp(i) = Math.Sin(dec) * Math.Cos(inc)
            pmagdown(i) = Math.Sin(inc)
        Next i
        'mean vector
        For i = start To stopp
            vx = decvgp(i)
            vy = incvgp(i)
            vz = pmagdown(i)
            ' meandec, meaninc and madpar hold the x, y and z of the mean vector, not a
            ' declination, inclination or MAD.
            meandec = meandec + vx / arraylastvgp
            meaninc = meaninc + vy / arraylastvgp
            madpar = madpar + vz / arraylastvgp
        Next i

        r1 = decvgp(start) - decvgp(stopp)   'pole vector
        r2 = incvgp(start) - incvgp(stopp)   'pole vector
        r3 = pmagdown(start) - pmagdown(stopp)    'pole vector

        'pole vector direction (dec, inc)
        x1 = r1
        x2 = r2
        x3 = r3
        CD_Compute(x1, x2, x3, inc2, dec2)
        dec1 = dec2
        inc1 = inc2

        For i = start To stopp
            vx = decvgp(i)
            vy = incvgp(i)
            vz = pmagdown(i)
            pmcpx(i) = vx - meandec    'translate to mean center at origin
            pmcpy(i) = vy - meaninc
            pmcpz(i) = vz - madpar
        Next i


        For i = 1 To 6  'initialize vars
            s(i) = 0
        Next i

        For i = start To stopp    'sum
            s(1) = s(1) + pmcpx(i) * pmcpx(i)    'x,x
            s(2) = s(2) + pmcpx(i) * pmcpy(i)    'x,y
            s(3) = s(3) + pmcpx(i) * pmcpz(i)    'x,z
            s(4) = s(4) + pmcpy(i) * pmcpy(i)    'y,y
            s(5) = s(5) + pmcpy(i) * pmcpz(i)    'y,z
            s(6) = s(6) + pmcpz(i) * pmcpz(i)    'z,z
        Next i

        ' These are the coefficients of the characteristic cubic L^3 + a1 L^2 + g2 L + g3 = 0:
        ' minus the trace, the sum of principal 2x2 minors, and minus the determinant.
        a1 = -s(1) - s(4) - s(6)

        g2 = s(1) * s(4) + s(1) * s(6) + s(4) * s(6) - s(3) ^ 2 - s(2) ^ 2 - s(5) ^ 2

        g3 = s(6) * s(2) ^ 2 + s(1) * s(5) ^ 2 + s(4) * s(3) ^ 2 - 2 * s(2) * s(3) * s(5) - s(1) * s(4) * s(6)

        'find eigenvalues by root solve
        'see Davis CA pg 12-13, also McElhinny pg 237 and Press et al pg 227-229
        a = (3 * g2 - a1 * a1) / 3
        'see McElhinny pg 237
        b = (2 * a1 ^ 3 - 9 * a1 * g2 + 27 * g3) / 27
        t = 2 * Math.Sqrt(-a / 3)
        b1 = 3 * b / (a * t)
        b2 = 1 - b1 * b1

        ' Rounding can push b1 just past +/-1; clamping keeps the square root real.
        If b2 < 0 Then b2 = 0
        x1 = Math.Sqrt(b2)
        x2 = b1

        ' This avoids a zero divisor when b1 is +/-1, giving an angle near +/-90 degrees.
        If x1 = 0 Then x1 = 0.00001
        alpha = Math.Atan(x2 / x1)  'see page 13 of Davis
        alpha = (-alpha / 3) + (30 / reciprecrad)  'see page 13 of Davis
        ' The three roots are spaced 120 degrees apart on the same cosine.
        alpha2 = alpha + (120 / reciprecrad)
        alpha3 = alpha + (240 / reciprecrad)
        eigenvalue(1) = t * Math.Cos(alpha) - a1 / 3
        eigenvalue(2) = t * Math.Cos(alpha2) - a1 / 3
        eigenvalue(3) = t * Math.Cos(alpha3) - a1 / 3
        ' The eigenvalues sum to the trace, which later normalises them.
        equadurl = eigenvalue(1) + eigenvalue(2) + eigenvalue(3) 'initialize

        'sort eigenvalues smallest==>largest
        For j = 1 To 3
            For i = 1 To 2
                l1 = eigenvalue(i)
                l2 = eigenvalue(i + 1)
                If l1 <= l2 Then
                Else
                    eigenvalue(i) = l2
                    eigenvalue(i + 1) = l1
                End If
            Next i
        Next j

        'starting vectors for the eigenvector iteration
        eigen(1, 1) = 0.64638
        eigen(2, 1) = 0.16349
        eigen(3, 1) = 0.46921
        eigen(1, 2) = 0.27336
        eigen(2, 2) = -0.88332
        eigen(3, 2) = 0.36313
        eigen(1, 3) = -0.99843
        eigen(2, 3) = -0.26391
        eigen(3, 3) = 0.72759

        For j1 = 1 To 3
            ' Each row of v3z3 is a cofactor of (S - saver*I), and its columns lie along the
            ' eigenvector. The 1.000001 factor keeps the shift off the exact root so the cofactors
            ' are not all zero.
            saver = 1.000001 * eigenvalue(j1)
            v3z3(1, 1) = (s(4) - saver) * (s(6) - saver) - s(5) ^ 2
            v3z3(2, 2) = (s(1) - saver) * (s(6) - saver) - s(3) ^ 2
            v3z3(3, 3) = (s(1) - saver) * (s(4) - saver) - s(2) ^ 2
            v3z3(1, 2) = s(3) * s(5) - (s(6) - saver) * s(2)
            v3z3(1, 3) = s(2) * s(5) - (s(4) - saver) * s(3)
            v3z3(2, 3) = s(2) * s(3) - (s(1) - saver) * s(5)
            v3z3(2, 1) = v3z3(1, 2)
            v3z3(3, 1) = v3z3(1, 3)
            v3z3(3, 2) = v3z3(2, 3)
            For iter = 1 To 3
                For k = 1 To 3
                    hold = 0.0
                    For j = 1 To 3
                        hold = hold + v3z3(k, j) * eigen(j, j1)
                    Next j
                    v3x3(k) = hold
                Next k

                For k = 1 To 3
                    eigen(k, j1) = v3x3(k)
                Next k

                hold = 0.0
                For k = 1 To 3
                    sizer = Math.Abs(eigen(k, j1))
                    If sizer > hold Then hold = sizer
                Next k

                ' An all-zero vector is left unscaled rather than divided by zero.
                If hold = 0 Then hold = 1
                For k = 1 To 3
                    eigen(k, j1) = eigen(k, j1) / hold
                Next k

            Next iter

            hold = 0.0
            For k = 1 To 3
                hold = hold + eigen(k, j1) ^ 2
            Next k

            hold = Math.Sqrt(hold)

            If hold = 0 Then hold = 1
            For k = 1 To 3
                eigen(k, j1) = eigen(k, j1) / hold
            Next k

        Next j1

        ' Rounding can make the smallest eigenvalue slightly negative, which would break the
        ' square root below.
        If eigenvalue(1) < 0 Then eigenvalue(1) = 0
        'see Cheeney, R. F. 1983 Statistical Methods in Geologyy, Fig. 8.17, page 78, George Allen & Unwin, London
        madp = (Math.Atan(Math.Sqrt((eigenvalue(1) / eigenvalue(2)) + (eigenvalue(1) / eigenvalue(3))))) * reciprecrad

        g2 = eigenvalue(1) * eigenvalue(1) / (eigenvalue(2) * eigenvalue(3))
        For i = 1 To 3
            eigenvalue(i) = eigenvalue(i) / equadurl
            x1 = eigen(1, i)
            x2 = eigen(2, i)
            x3 = eigen(3, i)
            dcoa(1) = x1
            dd(1) = x2
            ddd(1) = x3

            For j = 1 To 3

                x1 = dcoa(j)
                x2 = dd(j)
                x3 = ddd(j)

                CD_Compute(x1, x2, x3, inc2, dec2)

                storee(j, i) = dec2 * reciprecrad
                oldeigen(j, i) = inc2 * reciprecrad
            Next j
        Next i

        'cross product
        dcoa(1) = madpar * eigen(2, 3) - meaninc * eigen(3, 3)
        dd(1) = meandec * eigen(3, 3) - madpar * eigen(1, 3)
        ddd(1) = meaninc * eigen(1, 3) - meandec * eigen(2, 3)
        x1 = dcoa(1)
        x2 = dd(1)
        x3 = ddd(1)
        CD_Compute(x1, x2, x3, inc2, dec2)
        gcdec = dec2 * reciprecrad
        gcinc = inc2 * reciprecrad

    End Sub

    ''' <summary>
    ''' Returns CD in 0..2*PI and CI in -PI/2..PI/2, both in radians. A vertical vector keeps CD =
    ''' PI/2.
    ''' </summary>
    Sub CD_Compute(ByRef CX As Double, ByRef CY As Double, ByRef CZ As Double, ByRef CI As Double, ByRef CD As Double)
        If CX <> 0 Then
            CD = Math.Atan(CY / CX)
        Else
            CD = 3 * PI / 2
            If CY >= 0 Then CD = CD / 3
            If CY <> 0 Then GoTo 12211
            CI = -PI / 2
            If CZ > 0 Then CI = -CI
            Exit Sub
        End If
12211:
        CI = Math.Atan(CZ / Math.Sqrt(CX ^ 2 + CY ^ 2))
        If CX < 0 Then
            CD = CD + PI
        ElseIf CX = 0 And CY < 0 Then
        ElseIf CY < 0 Then
            CD = CD + 2 * PI
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        lenvgp = lenvgp + 1
        vgp(1, lenvgp) = 0 'dp
        vgp(2, lenvgp) = 0 'dm
        vgp(3, lenvgp) = Val(Text3.Text)  'a95
        vgp(4, lenvgp) = 0  'plateid
        vgp(5, lenvgp) = 0 'vgpops
        vgp(6, lenvgp) = Val(Text1.Text)  'polelat
        vgp(7, lenvgp) = Val(Text2.Text)  'poleLong
        vgp(8, lenvgp) = 0 'k
        vgp(9, lenvgp) = 0 'pole radius of 95 confidence limit
        vgp(10, lenvgp) = 0 'age
        ' The label takes the age column of the To and then the From pole.
        gp(lenvgp) = "Great Circle Calculation:" & CStr(vgp(10, Val(Text5.Text))) & " " & vgp(10, Val(Text4.Text))

        Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

End Class
