' Stand-in for gm_pat\Interpolate2015.exe, the outside program that SPLINE.pascal runs with Shell
' when the spline path is to be resampled (frmApwp.CheckBox1).
'
' Reads spline.dat in the working directory, as pascal writes it: the point count, the interval
' (Ma), then per point of the path "age lat lon" in path order. Writes spline_resampled.dat:
' lines "age,lat,lon" from the first age on, every interval up to the last age, each point on the
' great circle between the two path points around its age, at the fraction of their age gap.
Module Interpolate2015
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Const Rad As Double = Math.PI / 180.0

    Function Main() As Integer
        Try
            Dim parts = File.ReadAllText("spline.dat").Split({" "c, vbTab(0), ","c, """"c, vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
            Dim t = Array.ConvertAll(parts, Function(p) Double.Parse(p, NumberStyles.Float, Inv))
            Dim n = CInt(t(0)), interval = t(1)
            If interval <= 0 Then interval = 1
            Dim age(n - 1), lat(n - 1), lon(n - 1) As Double
            For i = 0 To n - 1
                age(i) = t(2 + 3 * i) : lat(i) = t(3 + 3 * i) : lon(i) = t(4 + 3 * i)
            Next
            Using out As New StreamWriter("spline_resampled.dat")
                If n = 0 Then Return 0
                Dim k = 0
                Dim seg = 0
                Do
                    Dim a = age(0) + k * interval
                    If a > age(n - 1) + interval * 0.000001 Then Exit Do
                    While seg < n - 2 AndAlso a > age(seg + 1)
                        seg += 1
                    End While
                    Dim la = lat(seg), lo = lon(seg)
                    If n > 1 AndAlso age(seg + 1) > age(seg) Then
                        Dim f = Math.Min(1, Math.Max(0, (a - age(seg)) / (age(seg + 1) - age(seg))))
                        Slerp(lat(seg), lon(seg), lat(seg + 1), lon(seg + 1), f, la, lo)
                    End If
                    If lo < 0 Then lo += 360
                    out.WriteLine(a.ToString("0.0####", Inv) & "," & la.ToString("0.0####", Inv) & "," & lo.ToString("0.0####", Inv))
                    k += 1
                Loop
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("Interpolate2015: " & ex.Message)
            Return 1
        End Try
    End Function

    ' The point at fraction f of the great-circle arc from (lat1, lon1) to (lat2, lon2), degrees.
    Sub Slerp(lat1 As Double, lon1 As Double, lat2 As Double, lon2 As Double, f As Double, ByRef lat As Double, ByRef lon As Double)
        Dim a = {Math.Cos(lat1 * Rad) * Math.Cos(lon1 * Rad), Math.Cos(lat1 * Rad) * Math.Sin(lon1 * Rad), Math.Sin(lat1 * Rad)}
        Dim b = {Math.Cos(lat2 * Rad) * Math.Cos(lon2 * Rad), Math.Cos(lat2 * Rad) * Math.Sin(lon2 * Rad), Math.Sin(lat2 * Rad)}
        Dim om = Math.Acos(Math.Max(-1, Math.Min(1, a(0) * b(0) + a(1) * b(1) + a(2) * b(2))))
        Dim wa = 1 - f, wb = f
        If om > 0.000000001 Then
            wa = Math.Sin((1 - f) * om) / Math.Sin(om)
            wb = Math.Sin(f * om) / Math.Sin(om)
        End If
        Dim p(2) As Double
        For c = 0 To 2
            p(c) = wa * a(c) + wb * b(c)
        Next
        lat = Math.Atan2(p(2), Math.Sqrt(p(0) * p(0) + p(1) * p(1))) / Rad
        lon = Math.Atan2(p(1), p(0)) / Rad
    End Sub
End Module
