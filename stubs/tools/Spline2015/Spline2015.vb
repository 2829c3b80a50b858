' Stand-in for gm_pat\Spline2015.exe, the outside program that the VGP table's spline job (frmgrid
' apw(), SPLINE.pja and SPLINE.pascal) runs with Shell. It fits a smooth apparent polar wander path
' through the weighted poles and writes it for SPLINE.pascal.
'
' Reads pja.out in the working directory, as SPLINE.pja writes it: the pole count, ANGDIV, ANGACC,
' the smoothing value S, then per pole (sorted by age) a line "x y z" (unit vector, x = sin(lat),
' y = cos(lat) cos(lon), z = cos(lat) sin(lon)) and a line "age dy" (dy = the pole's standard
' error: 7/Q, a95 or 1, as apw() chooses). gmap.out, which apw() writes beside it, holds the same
' poles unsorted and is not needed.
'
' Fit: a cubic smoothing spline in age through each of the three vector components (in degrees of
' arc), all three with one smoothing weight, chosen so that the weighted misfit
' sum(|pole - path|^2 / dy^2) equals S (Reinsch's criterion; S = 0 interpolates, a large S gives
' the straight line of least squares). The path is put back on the sphere by normalising.
' Poles of equal age are combined first.
'
' Writes dumm.out: lines "age,x,y", the path in the north-polar equal-area projection that
' SPLINE.trans inverts (x = r cos(lon), y = r sin(lon), r = 2 sin(colatitude / 2)), at every pole
' age and in between, so that neighbouring points are at most ANGDIV degrees apart (ANGDIV <= 0:
' the pole ages only). ANGACC, the accuracy goal of an iterative fit, is not needed here: this
' fit is solved directly.
Module Spline2015
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Const Deg As Double = 180.0 / Math.PI

    Function Main() As Integer
        Try
            Dim t = Tokens("pja.out")
            Dim n = CInt(t(0)), angdiv = t(1), s = t(3)
            Dim age(n - 1), dy(n - 1) As Double
            Dim v(n - 1)() As Double
            For i = 0 To n - 1
                Dim k = 4 + 5 * i
                v(i) = {t(k) * Deg, t(k + 1) * Deg, t(k + 2) * Deg}
                age(i) = t(k + 3)
                dy(i) = If(t(k + 4) > 0, t(k + 4), 1.0)
            Next
            ' pja writes the poles sorted by age; sorted again here, with their errors.
            Dim order(n - 1) As Integer
            For i = 0 To n - 1
                order(i) = i
            Next
            Array.Sort(CType(age.Clone(), Double()), order)
            age = Array.ConvertAll(order, Function(i) age(i))
            dy = Array.ConvertAll(order, Function(i) dy(i))
            v = Array.ConvertAll(order, Function(i) v(i))

            ' Combine equal ages: weight w = sum 1/dy^2, weighted mean; their spread around the
            ' mean is misfit that no path can remove.
            Dim xs As New List(Of Double), ws As New List(Of Double)
            Dim ys As New List(Of Double())
            Dim spread As Double = 0
            Dim i0 = 0
            While i0 < n
                Dim i1 = i0
                While i1 + 1 < n AndAlso age(i1 + 1) = age(i0)
                    i1 += 1
                End While
                Dim w As Double = 0
                Dim m(2) As Double
                For i = i0 To i1
                    Dim wi = 1 / (dy(i) * dy(i))
                    w += wi
                    For c = 0 To 2
                        m(c) += wi * v(i)(c)
                    Next
                Next
                For c = 0 To 2
                    m(c) /= w
                Next
                For i = i0 To i1
                    For c = 0 To 2
                        spread += (v(i)(c) - m(c)) ^ 2 / (dy(i) * dy(i))
                    Next
                Next
                xs.Add(age(i0)) : ws.Add(w) : ys.Add(m)
                i0 = i1 + 1
            End While

            Dim fit As New SmoothingFit(xs.ToArray(), ws.ToArray(), ys.ToArray(), s - spread)
            Using out As New StreamWriter("dumm.out")
                Dim last = xs.Count - 1
                For i = 0 To last
                    Dim parts = 1
                    If i < last AndAlso angdiv > 0 Then
                        parts = Math.Max(1, CInt(Math.Ceiling(Arc(fit.At(xs(i)), fit.At(xs(i + 1))) / angdiv)))
                    End If
                    For j = 0 To If(i < last, parts - 1, 0)
                        Dim a = If(i < last, xs(i) + (xs(i + 1) - xs(i)) * j / parts, xs(i))
                        Dim p = fit.At(a)
                        Dim colat = Math.Acos(Math.Max(-1, Math.Min(1, p(0) / Math.Sqrt(p(0) ^ 2 + p(1) ^ 2 + p(2) ^ 2))))
                        Dim r = 2 * Math.Sin(colat / 2)
                        Dim lon = Math.Atan2(p(2), p(1))
                        Dim x = r * Math.Cos(lon), y = r * Math.Sin(lon)
                        ' At the pole itself the azimuth is undefined (SPLINE.trans divides 0 by 0).
                        If Math.Abs(x) < 0.000000001 AndAlso Math.Abs(y) < 0.000000001 Then x = 0.000000001
                        out.WriteLine(a.ToString("0.0####", Inv) & "," & x.ToString("0.#########", Inv) & "," & y.ToString("0.#########", Inv))
                    Next
                Next
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("Spline2015: " & ex.Message)
            Return 1
        End Try
    End Function

    ' The numbers of a file written by VB's WriteLine/PrintLine (spaces, tabs, commas, quotes).
    Function Tokens(fileName As String) As Double()
        Dim parts = File.ReadAllText(fileName).Split({" "c, vbTab(0), ","c, """"c, vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
        Return Array.ConvertAll(parts, Function(p) Double.Parse(p, NumberStyles.Float, Inv))
    End Function

    ' Angle in degrees between two directions.
    Function Arc(a As Double(), b As Double()) As Double
        Dim d = (a(0) * b(0) + a(1) * b(1) + a(2) * b(2)) / Math.Sqrt((a(0) ^ 2 + a(1) ^ 2 + a(2) ^ 2) * (b(0) ^ 2 + b(1) ^ 2 + b(2) ^ 2))
        Return Math.Acos(Math.Max(-1, Math.Min(1, d))) * Deg
    End Function
End Module

' Cubic smoothing spline of three components over the knots x (strictly increasing) with weights w:
' minimises sum w_i |y_i - g(x_i)|^2 + lambda * integral |g''|^2, lambda chosen so that the misfit
' equals target (Green and Silverman's form of Reinsch's algorithm: (R + lambda Q'W^-1 Q) gamma = Q'y,
' g = y - lambda W^-1 Q gamma).
Class SmoothingFit
    ReadOnly x, w As Double()
    ReadOnly n As Integer
    ReadOnly g(2)(), gam(2)() As Double ' knot values and second derivatives per component
    ReadOnly linear As Boolean
    ReadOnly slope(2), icept(2) As Double

    Sub New(x As Double(), w As Double(), y As Double()(), target As Double)
        Me.x = x : Me.w = w : n = x.Length
        If n <= 2 Then
            ' One pole is the path; two poles are joined by the line (no curvature, no misfit).
            For c = 0 To 2
                Dim cc = c
                g(c) = Array.ConvertAll(y, Function(p) p(cc))
                gam(c) = New Double(n - 1) {}
            Next
            Return
        End If
        If target <= 0 Then
            Solve(y, 0)
            Return
        End If
        ' The straight line of weighted least squares is the limit of large lambda.
        Dim sw, sx, sxx As Double
        For i = 0 To n - 1
            sw += w(i) : sx += w(i) * x(i) : sxx += w(i) * x(i) * x(i)
        Next
        Dim lineMisfit As Double
        For c = 0 To 2
            Dim sy As Double = 0, sxy As Double = 0
            For i = 0 To n - 1
                sy += w(i) * y(i)(c) : sxy += w(i) * x(i) * y(i)(c)
            Next
            slope(c) = (sw * sxy - sx * sy) / (sw * sxx - sx * sx)
            icept(c) = (sy - slope(c) * sx) / sw
            For i = 0 To n - 1
                lineMisfit += w(i) * (y(i)(c) - icept(c) - slope(c) * x(i)) ^ 2
            Next
        Next
        If target >= lineMisfit Then
            linear = True
            Return
        End If
        ' The misfit grows with lambda: bisection on log(lambda).
        Dim lo = -40.0, hi = 40.0
        For it = 1 To 200
            Dim mid = (lo + hi) / 2
            If Solve(y, Math.Exp(mid)) < target Then lo = mid Else hi = mid
        Next
        Solve(y, Math.Exp((lo + hi) / 2))
    End Sub

    ' Fills g and gam for this lambda; returns the misfit.
    Function Solve(y As Double()(), lambda As Double) As Double
        Dim m = n - 2
        Dim h(n - 2) As Double
        For i = 0 To n - 2
            h(i) = x(i + 1) - x(i)
        Next
        ' Q is n x m: column j (interior knot j + 1) has q(j) = 1/h(j), q(j+1) = -1/h(j) - 1/h(j+1),
        ' q(j+2) = 1/h(j+1). A = R + lambda Q' W^-1 Q is symmetric with band width 2.
        Dim q = Function(i As Integer, j As Integer) As Double
                    If i = j Then Return 1 / h(j)
                    If i = j + 1 Then Return -1 / h(j) - 1 / h(j + 1)
                    If i = j + 2 Then Return 1 / h(j + 1)
                    Return 0
                End Function
        Dim a(m - 1, 2) As Double ' a(j, d) = A(j, j + d)
        For j = 0 To m - 1
            a(j, 0) = (h(j) + h(j + 1)) / 3
            If j + 1 < m Then a(j, 1) = h(j + 1) / 6
            For d = 0 To 2
                If j + d >= m Then Exit For
                Dim sum As Double = 0
                For i = j + d To j + 2
                    sum += q(i, j) * q(i, j + d) / w(i)
                Next
                a(j, d) += lambda * sum
            Next
        Next
        ' Band Cholesky A = L L' (L(j, j - d) kept in l(j, d)).
        Dim l(m - 1, 2) As Double
        For j = 0 To m - 1
            If j >= 2 Then l(j, 2) = a(j - 2, 2) / l(j - 2, 0)
            If j >= 1 Then l(j, 1) = (a(j - 1, 1) - l(j, 2) * l(j - 1, 1)) / l(j - 1, 0)
            l(j, 0) = Math.Sqrt(a(j, 0) - l(j, 1) ^ 2 - l(j, 2) ^ 2)
        Next
        Dim misfit As Double = 0
        For c = 0 To 2
            ' Right side Q'y, then forward and back substitution.
            Dim z(m - 1) As Double
            For j = 0 To m - 1
                Dim sum As Double = 0
                For i = j To j + 2
                    sum += q(i, j) * y(i)(c)
                Next
                If j >= 1 Then sum -= l(j, 1) * z(j - 1)
                If j >= 2 Then sum -= l(j, 2) * z(j - 2)
                z(j) = sum / l(j, 0)
            Next
            Dim gm(n - 1) As Double
            For j = m - 1 To 0 Step -1
                Dim sum = z(j)
                If j + 1 < m Then sum -= l(j + 1, 1) * gm(j + 2)
                If j + 2 < m Then sum -= l(j + 2, 2) * gm(j + 3)
                gm(j + 1) = sum / l(j, 0)
            Next
            Dim gc(n - 1) As Double
            For i = 0 To n - 1
                Dim qg As Double = 0
                For j = Math.Max(0, i - 2) To Math.Min(m - 1, i)
                    qg += q(i, j) * gm(j + 1)
                Next
                Dim r = lambda * qg / w(i)
                gc(i) = y(i)(c) - r
                misfit += w(i) * r * r
            Next
            g(c) = gc : gam(c) = gm
        Next
        Return misfit
    End Function

    ' The path's (unnormalised) vector at age t, inside the knots' range.
    Function At(t As Double) As Double()
        Dim p(2) As Double
        If linear Then
            For c = 0 To 2
                p(c) = icept(c) + slope(c) * t
            Next
            Return p
        End If
        If n = 1 Then Return {g(0)(0), g(1)(0), g(2)(0)}
        Dim i = 0
        While i < n - 2 AndAlso t > x(i + 1)
            i += 1
        End While
        Dim h = x(i + 1) - x(i)
        Dim u = (t - x(i)) / h, v = (x(i + 1) - t) / h
        For c = 0 To 2
            p(c) = u * g(c)(i + 1) + v * g(c)(i) -
                (t - x(i)) * (x(i + 1) - t) / 6 * ((1 + u) * gam(c)(i + 1) + (1 + v) * gam(c)(i))
        Next
        Return p
    End Function
End Class
