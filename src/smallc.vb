' Fits a small circle to a set of points on a sphere. On load, the points are written to
' smalldata.dat and their orientation matrix is diagonalised by Jacobi rotations. The eigenvector
' directions go to Eigfile.dat. A trial pole is then swept through 180 one-degree steps, and the
' pole whose angular distances to the points vary least is kept. That winning pole and radius are
' staged one row past lenvgp, and Command1 commits them by raising lenvgp. The three subs must run
' in this order, because each one reads the file written by the one before.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class SmallC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when a fit has been staged at row lenvgp+1 and not yet committed, so Command1 can add it
    ''' only once.
    ''' </summary>
    Private fitDone As Boolean

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Raising lenvgp brings the staged row into the list, and clearing the flag stops a second
        ' click from adding a blank row.
        If fitDone Then
            lenvgp = lenvgp + 1
            fitDone = False
        End If

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub SmallC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With fewer than two points no fit is made, and the n-1 divisor in small_circles would
        ' also be zero for a single point.
        If lenvgp < 2 Then
            Exit Sub

        End If


        Call data()

        Call Bingham()
        Call small_circles()

    End Sub
    Private Sub data()

        Dim k As Integer
        Dim itmp As Integer


        FileOpen(3, gm_pat + "\smalldata.dat", OpenMode.Output)

        ' The count comes first, then one line per point with the vgp row 7 value before row 6,
        ' and both later readers rely on this layout.
        PrintLine(3, lenvgp)
        For k = 1 To lenvgp
            PrintLine(3, vgp(7, k), vgp(6, k))
        Next k

        FileClose(3)


    End Sub
    Private Sub Bingham()

        Dim N As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim idata As Integer

        Dim c As Double
        Dim s As Double
        Dim y As Double
        Dim costheta As Double
        Dim sintheta As Double
        Dim cos2theta As Double
        Dim sin2theta As Double
        Dim p As Double
        Dim del As Double
        Dim temp As Double
        Dim dec(3) As Double
        Dim v(3, 3) As Double
        Dim a(4, 4) As Double
        Dim z1(3) As Double
        Dim z2(3) As Double
        Dim z3(3) As Double
        Dim bot As Double
        Dim test As Double
        Dim dum As Double
        Dim damp As Double
        Dim sigalt As Double
        Dim xdata(500, 2) As Double


        Dim theta(500) As Double
        Dim phi(500) As Double


        Dim xc(500) As Double
        Dim yc(500) As Double
        Dim zc(500) As Double
        Dim x As Integer

        Dim t11, t12, t13, t21, t22, t23, t31, t32, t33 As Double

        ' Reads the count and then the pairs in degrees; the arrays are sized 500, so counts above
        ' 500 cannot be held.
        FileOpen(3, gm_pat + "\smalldata.dat", OpenMode.Input)

        Input(3, N)
        For idata = 1 To N


            Input(3, xdata(idata, 1))
            Input(3, xdata(idata, 2))

            ' Multiplying by pie turns degrees into radians, which is why the later divisions by
            ' pie give degrees back.
            phi(idata) = xdata(idata, 1) * pie
            theta(idata) = xdata(idata, 2) * pie


        Next idata

        FileClose(3)

        For idata = 1 To N
            ' Each point becomes a unit vector, with the first value as longitude and the second
            ' as latitude.
            xc(idata) = Math.Cos(theta(idata)) * Math.Cos(phi(idata))
            yc(idata) = Math.Cos(theta(idata)) * Math.Sin(phi(idata))
            zc(idata) = Math.Sin(theta(idata))
        Next idata

        For idata = 1 To N
            ' Sums the outer product of every unit vector with itself; the result is symmetric, so
            ' t21=t12, t31=t13 and t32=t23.
            t11 = t11 + xc(idata) * xc(idata)
            t12 = t12 + xc(idata) * yc(idata)
            t13 = t13 + xc(idata) * zc(idata)
            t21 = t21 + xc(idata) * yc(idata)
            t22 = t22 + yc(idata) * yc(idata)
            t23 = t23 + yc(idata) * zc(idata)
            t31 = t31 + xc(idata) * zc(idata)
            t32 = t32 + yc(idata) * zc(idata)
            t33 = t33 + zc(idata) * zc(idata)

        Next idata

        List1.Items.Add("Bingham matrix:")
        List1.Items.Add(t11 & "  " & t12 & "  " & t13)

        List1.Items.Add(t21 & "  " & t22 & "  " & t23)

        List1.Items.Add(t31 & "  " & t32 & "  " & t33)

        a(1, 1) = t11
        a(1, 2) = t12
        a(1, 3) = t13
        a(2, 1) = t21
        a(2, 2) = t22
        a(2, 3) = t23
        a(3, 1) = a(1, 3)
        a(3, 2) = a(2, 3)
        a(3, 3) = t33


        sigalt = 0
        ' Sets v to the identity, which later collects the rotations as eigenvector columns, and
        ' sums the squares of the off-diagonal elements.
        For i = 1 To 3

            For j = 1 To 3
                If (i - j) <> 0 Then GoTo 2
                v(i, j) = 1
                GoTo 3
2:
                v(i, j) = 0
                sigalt = sigalt + (a(i, j) * a(i, j))
3:
            Next j
        Next i


        sigalt = Math.Sqrt(sigalt)
        ' The threshold dum is cut to a third on every outer pass until it falls below p, which is
        ' 1e-8 of the initial off-diagonal size divided by 3.
        p = (sigalt * 0.00000001) / 3
        dum = sigalt
5:
        dum = dum / 3
4:
        ' idata is reused here as a flag recording whether any rotation happened in this sweep;
        ' label 4 repeats the sweep at the same threshold until none does.
        idata = 0
        For i = 2 To 3
            x = i - 1
            For j = 1 To x


                ' Only off-diagonal elements at or above the current threshold are rotated toward
                ' zero.
                If Math.Abs(a(j, i)) - dum < 0 Then GoTo 6
                idata = 1
                temp = -a(j, i)
                c = (a(j, j) - a(i, i)) / 2
                s = temp / Math.Sqrt(temp * temp + c * c)
                If c >= 0 Then GoTo 7
                s = -s
7:
                ' costheta ends up holding the rotation sine and cos2theta its cosine, while
                ' sintheta and sin2theta hold their squares.
                costheta = s / Math.Sqrt(2 * (1 + Math.Sqrt(1 - s * s)))
                sintheta = costheta * costheta
                cos2theta = Math.Sqrt(1 - sintheta)
                sin2theta = cos2theta * cos2theta
                For k = 1 To 3
                    ' Rows j and i are left out of this update because the 2x2 block is rewritten
                    ' explicitly below; the eigenvector columns are still rotated for every k.
                    If (k - j) = 0 Then GoTo 9
                    If (k - i) = 0 Then GoTo 9
                    y = a(k, j)
                    a(k, j) = y * cos2theta - a(k, i) * costheta
                    a(k, i) = y * costheta + a(k, i) * cos2theta
9:
                    z1(k) = v(k, j)
                    v(k, j) = z1(k) * cos2theta - v(k, i) * costheta
                    v(k, i) = z1(k) * costheta + v(k, i) * cos2theta
                Next k

                damp = 2 * a(j, i) * costheta * cos2theta

                y = a(j, j)
                z1(i) = a(i, i)
                a(j, j) = y * sin2theta + z1(i) * sintheta - damp

                a(i, i) = y * sintheta + z1(i) * sin2theta + damp

                a(j, i) = (y - z1(i)) * costheta * cos2theta + a(j, i) * (sin2theta - sintheta)
                a(i, j) = a(j, i)


                ' Copies rows from columns so the matrix stays symmetric after the rotation.
                For k = 1 To 3
                    a(j, k) = a(k, j)
                    a(i, k) = a(k, i)

                Next k
6:
            Next j
8:
        Next i
        If idata > 0 Then GoTo 4
        If dum - p > 0 Then GoTo 5

10:
        ' Insertion sort into descending eigenvalue order that swaps the eigenvector columns with
        ' the values, so index 1 is the largest axis and index 3 the smallest.
        For i = 2 To 3

            j = i

11:         bot = a(j - 1, j - 1) - a(j, j)
            If bot >= 0 Then GoTo 12
            y = a(j - 1, j - 1)
            a(j - 1, j - 1) = a(j, j)
            a(j, j) = y

            For k = 1 To 3
                z1(k) = v(k, j - 1)
                v(k, j - 1) = v(k, j)
                v(k, j) = z1(k)
            Next k

            j = j - 1
            If (j - 1) > 0 Then GoTo 11

12:

        Next i

        For i = 1 To 3

            For j = 1 To 3
                If j <> i Then GoTo 14

                List1.Items.Add("Eigenvalue   " & i & "=" & a(i, j))

14:
            Next j
        Next i

        For j = 1 To 3

            ' Declination in degrees from the horizontal components; for example v=(-1,1,0) gives
            ' atan(-1)=-45, and the negative v1 adds 180 to give 135.
            If v(1, j) = 0 Then GoTo 21
            dec(j) = Math.Atan(v(2, j) / v(1, j))
            GoTo 15
21:
            ' When v1 is zero, the angle comes straight from the sign of v2.
            If v(2, j) < 0 Then dec(j) = (3 * PI) / 2
            If v(2, j) > 0 Then dec(j) = PI / 2
            If v(2, j) = 0 Then dec(j) = 0
15:
            dec(j) = dec(j) / pie
            If v(1, j) = 0 Then GoTo 17
            If v(1, j) > 0 Then GoTo 16
            dec(j) = 180 + dec(j)
            GoTo 17
16:
            ' A positive v1 with an angle of zero or below is wrapped by 360, so results fall in
            ' (0,360].
            If dec(j) > 0 Then GoTo 17
            dec(j) = 360 + dec(j)
17:
        Next j

        For j = 1 To 3

            ' z2 is the vertical component of the normalised eigenvector, and
            ' atan(sqrt(z2²/(1-z2²))) equals asin of its magnitude.
            z3(j) = Math.Sqrt(v(1, j) ^ 2 + v(2, j) ^ 2 + v(3, j) ^ 2)
            z2(j) = v(3, j) / z3(j)

            If z2(j) = 1 Then GoTo 18
            z1(j) = Math.Atan(Math.Sqrt((z2(j) ^ 2) / (1 - z2(j) ^ 2)))

            z1(j) = z1(j) / pie

            GoTo 19
18:
            z1(j) = 90

19:
            z1(j) = (z1(j))
            ' The inclination takes its sign from the vertical component.
            If v(3, j) < 0 Then z1(j) = -z1(j)

            z2(j) = dec(j) + 90
            z3(j) = 90 - z1(j)
            If z3(j) < 90 Then GoTo 20

            z3(j) = 180 - z3(j)
            z2(j) = z2(j) + 180
            If z2(j) > 360 Then z2(j) = z2(j) - 360
20:
        Next j
        For j = 1 To 3


            List1.Items.Add("dec/inc eigenvector= " & j & " are " & dec(j) & " " & (z1(j)))

        Next j

        ' Writes one dec/inc line per eigenvector in descending eigenvalue order, which
        ' small_circles reads back as the three axes.
        FileOpen(5, gm_pat + "\Eigfile.dat", OpenMode.Output)


        For j = 1 To 3

            PrintLine(5, dec(j), z1(j))
            List1.Items.Add(v(1, j) & "  " & v(2, j) & "  " & v(3, j))
        Next j
        List1.Items.Add(" ")
        ' Ratio of the middle eigenvalue to the smallest.
        List1.Items.Add("Elongation (E)=" & VB6.Format(a(2, 2) / a(3, 3), "#.###"))


        FileClose(5)


    End Sub

    Private Sub small_circles()

        ' These variables are declared as Object, so every operation on them is late bound.
        Dim i, theta3, phi3, k, N As Object
        Dim theta4, phi4 As Object
        Dim x As Object
        Dim y2 As Object
        Dim z As Object
        Dim st1, st2, st3, sp1, sp2, sp3, T1, T2, T3, U1, U2, U3, W1, W2, W3 As Object
        Dim gcr(5000) As Object
        Dim dum As Object
        Dim A As Object
        Dim sum As Object
        Dim sumsq As Object
        Dim j As Object
        Dim X2 As Object
        Dim xtemp As Object
        Dim razi(5000) As Object
        Dim rinc(5000) As Object
        Dim xsdel(5000) As Object
        Dim G(3) As Object
        Dim Gy(3) As Object
        Dim rx(500) As Object
        Dim rxsdel(500) As Object
        Dim rinclation(500) As Object
        Dim razimuth(5000) As Object

        Dim X3 As Object
        Dim Y3 As Object
        Dim Z3 As Object

        Dim idata As Object

        Dim xlat(500) As Object

        Dim xlong(500) As Object
        Dim theta1, theta2 As Object
        Dim phi1, phi2 As Object


        Dim t11, t12, t13, t22, t23, t33 As Object
        FileOpen(6, gm_pat + "\Eigfile.dat", OpenMode.Input)

        For k = 1 To 3

            Input(6, G(k))
            Input(6, Gy(k))
        Next k
        FileClose(6)

        ' Radians for the three axes, with G holding declinations and Gy holding inclinations in
        ' eigenvalue order.
        st1 = G(1) * pie
        sp1 = Gy(1) * pie

        st2 = G(2) * pie
        sp2 = Gy(2) * pie


        st3 = G(3) * pie
        sp3 = Gy(3) * pie


        FileOpen(3, gm_pat + "\smalldata.dat", OpenMode.Input)


        Input(3, idata)

        For k = 1 To idata

            Input(3, xlong(k))
            Input(3, xlat(k))

        Next k
        FileClose(3)

        ' T, U and W are the unit vectors of the largest, middle and smallest axes.
        T1 = Math.Cos(sp1) * Math.Cos(st1)
        T2 = Math.Cos(sp1) * Math.Sin(st1)
        T3 = Math.Sin(sp1)

        W1 = Math.Cos(sp3) * Math.Cos(st3)
        U1 = Math.Cos(sp2) * Math.Cos(st2)
        U2 = Math.Cos(sp2) * Math.Sin(st2)
        U3 = Math.Sin(sp2)

        W2 = Math.Cos(sp3) * Math.Sin(st3)
        W3 = Math.Sin(sp3)
        For k = 1 To idata
            rx(k) = Math.Cos(xlat(k) * pie) * Math.Cos(xlong(k) * pie)
            rxsdel(k) = Math.Cos(xlat(k) * pie) * Math.Sin(xlong(k) * pie)
            rinclation(k) = Math.Sin(xlat(k) * pie)

        Next k
        For i = 1 To 180

            dum = (i * pie)
            ' X3 is the triple product T·(U×W), which is ±1 for orthogonal unit axes; dividing by
            ' it below fixes the orientation of the trial pole.
            X3 = ((T1 * (U2 * W3 - U3 * W2)) - (T2 * (U1 * W3 - U3 * W1)) + (T3 * (U1 * W2 - U2 * W1)))
            ' The trial pole is sin(i)·(U×W)+cos(i)·(T×U); for orthogonal axes these terms lie
            ' along T and W, so the pole sweeps the plane of the first and third axes in
            ' one-degree steps.
            Y3 = ((Math.Sin(dum) * (U2 * W3 - U3 * W2)) + ((T2 * U3 * Math.Cos(dum))) - ((T3 * U2 * Math.Cos(dum))))

            z = ((-T1 * U3 * Math.Cos(dum)) - (Math.Sin(dum) * ((U1 * W3 - W1 * U3))) + ((T3 * U1 * Math.Cos(dum))))

            Z3 = ((T1 * U2 * Math.Cos(dum)) - (T2 * U1 * Math.Cos(dum)) + (Math.Sin(dum) * (U1 * W2 - U2 * W1)))

            y2 = Y3 / X3
            xtemp = z / X3
            X2 = Z3 / X3
            For k = 1 To idata

                ' The dot product with each point is clamped to [-1,1], and the atan form gives
                ' acos(|sum|); a negative sum flips the result to 180 minus it, giving the angular
                ' distance from 0 to 180 degrees.
                sum = ((y2 * rx(k)) + (xtemp * rxsdel(k)) + (X2 * rinclation(k)))
                If sum > 1 Then sum = 1

                If sum < -1 Then sum = -1
                gcr(k) = Math.Atan(Math.Sqrt((1 - sum ^ 2) / (sum ^ 2)))

                gcr(k) = gcr(k) / pie

                If sum < 0 Then gcr(k) = 180 - gcr(k)
                A = A + gcr(k)

            Next k
            ' The mean distance is the small circle radius for this pole, and A is reset so the
            ' next step starts from zero.
            razi(i) = A / idata


            A = 0

            For k = 1 To idata
                x = gcr(k) - razi(i)
                sumsq = sumsq + x ^ 2
            Next k

            ' Sample standard deviation of the distances about that radius, using an n-1 divisor.
            xsdel(i) = Math.Sqrt((1 / (idata - 1)) * sumsq)
            sumsq = 0
            ' Pole longitude in degrees: a non-positive y2 adds 180, and a positive y2 with
            ' non-positive xtemp adds 360.
            rinc(i) = Math.Atan(xtemp / y2) / pie

            If y2 > 0 Then GoTo 100
            rinc(i) = 180 + rinc(i)
            GoTo 200
100:
            If xtemp > 0 Then GoTo 200
            rinc(i) = 360 + rinc(i)

200:
            sum = X2
            ' Clamping keeps 1-sum² nonzero; the latitude is asin(|X2|), signed by X2.
            If sum >= 1 Then sum = 0.99999
            If sum <= -1 Then sum = -0.99999
            razimuth(i) = Math.Atan(Math.Sqrt((sum ^ 2) / (1 - sum ^ 2))) / pie

            If X2 < 0 Then razimuth(i) = razimuth(i) * (-1)

        Next i

        ' write out data file for plotting

        FileOpen(5, gm_pat + "\circstuff.dat", OpenMode.Output)


        ' This file holds all 180 trial poles in sweep order, before any reordering.
        For i = 1 To 180
            PrintLine(5, xsdel(i), razi(i), rinc(i), razimuth(i))

        Next i
        FileClose(5)
        ' A single bubble pass that swaps whenever the next spread is not smaller, which carries
        ' the smallest spread to index 180. For example, spreads 3,1,2 become 3,2,1.
        For i = 1 To 179

            If xsdel(i + 1) < xsdel(i) Then GoTo 500
            theta3 = xsdel(i + 1)
            xsdel(i + 1) = xsdel(i)
            xsdel(i) = theta3

            theta3 = rinc(i + 1)
            rinc(i + 1) = rinc(i)
            rinc(i) = theta3

            theta3 = razimuth(i + 1)
            razimuth(i + 1) = razimuth(i)
            razimuth(i) = theta3

            theta3 = razi(i + 1)
            razi(i + 1) = razi(i)
            razi(i) = theta3

500:
        Next i
        ' Only indices 1 to 179 are written, so the chosen best pole at 180 is left out.
        FileOpen(2, gm_pat + "\circstuff2.dat", OpenMode.Output)
        For i = 1 To 179
            PrintLine(2, xsdel(i), rinc(i), razimuth(i), razi(i))
        Next i
        FileClose(2)

        List1.Items.Add(" ")
        List1.Items.Add("Variance (rms)=" & VB6.Format(xsdel(180), "#.###"))
        List1.Items.Add("Pole LONGITUDE=" & VB6.Format(rinc(180), "#.###"))
        List1.Items.Add("Pole LATITUDE =" & VB6.Format(razimuth(180), "#.###"))
        List1.Items.Add("Small circle Radius=" & VB6.Format(razi(180), "#.###"))

        ' Stages the best fit one row past the current count; it joins the list only when Command1
        ' raises lenvgp.
        vgp(3, lenvgp + 1) = razi(180)
        vgp(6, lenvgp + 1) = razimuth(180)
        vgp(7, lenvgp + 1) = rinc(180)

        gp(lenvgp + 1) = "Smallcircle Fit: Variance(rms) = " & Str(Format(xsdel(180), "#.###"))
        fitDone = True


    End Sub
End Class
