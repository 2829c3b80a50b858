' Builds a moving-window summary of the shared vgp table. Command2 lays windows of a set width and
' step over the values in row 10 and calls fish for each window. fish averages the entries inside
' a window as unit vectors, then lists the result in List1 and buffers it in vgpimage and qimage.
' Shared data changes only in Command3, which clears vgp, copies the buffered rows into vgp and
' gp, resets lenvgp and calls dec_inc_calc. Run before Command2, Command3 leaves vgp empty with
' lenvgp at 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMoving
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Summary rows built by fish, indexed 1 to vgplen with the same row layout as vgp; index 0 is
    ''' never written.
    ''' </summary>
    Dim vgpimage(10, 500) As Object
    Dim vgplen As Short
    Dim qimage(500) As String
    Dim NHusk(500) As Object

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim tinc As Object
        Dim i As Object
        Dim incer As Object
        List1.Items.Clear()
        vgplen = 0

        ' Val returns 0 for blank or non-numeric text, so a missing step stops here instead of
        ' looping without advancing. Example: width 20, step 10 and a last row-10 value of 100
        ' give windows -10 to 10, 0 to 20, up to 90 to 110, which is eleven calls.
        incer = Val(Text2.Text)
        If incer = 0 Then Exit Sub
        tinc = Val(Text1.Text)
        For i = 0 - tinc / 2 To vgp(10, lenvgp) - tinc / 2 Step incer
            fish(i, i + Val(Text1.Text))
        Next i

    End Sub


    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim n As Integer
        ' Clearing first stops rows past the new vgplen from keeping old values; only rows 3 to 10
        ' are copied back, so rows 1 and 2 stay cleared.
        Array.Clear(vgp, 0, vgp.Length)

        For n = 1 To vgplen
            vgp(3, n) = vgpimage(3, n)
            vgp(6, n) = vgpimage(6, n)
            vgp(7, n) = vgpimage(7, n)
            vgp(8, n) = vgpimage(8, n)
            vgp(9, n) = vgpimage(9, n)
            vgp(10, n) = vgpimage(10, n)
            gp(n) = qimage(n)
            vgp(4, n) = vgpimage(4, n)
            vgp(5, n) = vgpimage(5, n)
        Next n
        lenvgp = vgplen
        dec_inc_calc()
        Me.Close()
    End Sub

    Private Sub frmMoving_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Converts to twips and back to center the form on the primary screen.
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.PixelsToTwipsY(Me.Height) / 2))
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.PixelsToTwipsX(Me.Width) / 2))
        Text1.Text = CStr(20)
        Text2.Text = CStr(10)


    End Sub

    ''' <summary>
    ''' Bounds are inclusive, so an entry on a shared edge counts in both neighbouring windows.
    ''' </summary>
    Sub fish(ByRef Wistart As Object, ByRef Wiend As Object)
        Dim Mlat As Object
        Dim INN As Object
        Dim a95 As Object
        Dim rlat As Object
        Dim rlon As Object
        Dim n As Object
        Dim a As Object
        Dim Vct As Object
        Dim Rt As Object
        Dim V1 As Object
        Dim V2 As Object
        Dim V3 As Object
        Dim V1S As Object
        Dim V2S As Object
        Dim V3S As Object
        Dim nCount As Object
        Dim V4 As Object
        Dim V5S As Object
        Dim V4S As Object
        Dim V6S As Object
        Dim res As Object
        Const Thresh As Integer = 1
        Dim Hmax As Object
        Dim Hmin As Object
        Dim k As Integer
        Dim prob As Object
        Dim PoleAge As Object
        V1S = 0
        V2S = 0
        V3S = 0
        nCount = 0
        V4S = 0
        V6S = 0
        V5S = 0
        ' Hmin starts at -90 and keeps the largest row-4 value, and Hmax starts at 90 and keeps
        ' the smallest, so the label prints the range from high to low.
        Hmin = -90
        Hmax = 90


        'cycle through poles
        For k = 1 To lenvgp
            If (vgp(10, k) <= Wiend) And (vgp(10, k) >= Wistart) Then
                nCount = nCount + 1
                INN = (vgp(7, k) * pie)
                Mlat = (vgp(6, k) * pie)
                V1S = V1S + (System.Math.Cos(INN) * System.Math.Cos(Mlat))
                V2S = V2S + (System.Math.Sin(INN) * System.Math.Cos(Mlat))
                V3S = V3S + (System.Math.Sin(Mlat))
                PoleAge = vgp(10, k)
                a95 = vgp(3, k)
                rlon = (vgp(5, k) * pie)
                rlat = (vgp(4, k) * pie)
                V4S = V4S + (System.Math.Cos(rlon) * System.Math.Cos(rlat))
                V5S = V5S + (System.Math.Sin(rlon) * System.Math.Cos(rlat))
                V6S = V6S + (System.Math.Sin(rlat))
                If vgp(4, k) > Hmin Then Hmin = vgp(4, k) 'pos N/S = pos min and max
                If vgp(4, k) < Hmax Then Hmax = vgp(4, k)
            End If

        Next k

        ' An empty window adds no list line and no buffered row.
        If nCount < 1 Then Exit Sub
        n = nCount ' aantal van input pten om beide poles te berekenen
        Vct = System.Math.Sqrt(V1S * V1S + V2S * V2S + V3S * V3S)

        If (n = 1) Then
            a = a95 ' or something !
        Else
            ' The 0.0001 keeps the divisor nonzero when all vectors align and Vct equals n.
            Rt = (n - 1) / (n - Vct + 0.0001)
            prob = 0.05
            If (Vct = n) Then
                a = 0
            Else
                ' res is the cosine of the 95 percent cone at prob 0.05, and outside -1 to 1 the
                ' cone is set to 180. Example: n=2 and Vct=1.9 give 0.1/1.9*19=1, so res=0 and a
                ' ends as 90.
                res = 1 - (n - Vct) / Vct * ((1 / prob) ^ (1 / (n - 1)) - 1)
                If (System.Math.Abs(res) > Thresh) Then
                    a = 180
                Else
                    ' pi/2 minus atan(res/sqrt(1-res*res)) equals arccos(res); the next line turns
                    ' radians into degrees by scaling pi/2 to 90.
                    a = 1.570796 - System.Math.Atan(res / System.Math.Sqrt(1 - res * res))
                    a = (a * 90) / 1.570796
                End If
            End If
        End If
        ' Atan gives only -90 to 90, so the sign checks below move the angle into 0 to 360; for
        ' example V1S=-1 and V2S=-1 give 45+180=225.
        V1 = System.Math.Atan(V2S / V1S) / Pie


        If (V1S < 0) And (V2S < 0) Then
            V1 = V1 + 180
        End If
        If (V1S < 0) And (V2S > 0) Then
            V1 = V1 + 180
        End If
        If (V1S > 0) And (V2S < 0) Then
            V1 = V1 + 360
        End If
        ' The 0.0001 avoids a zero divisor when the horizontal sum is zero.
        V2 = System.Math.Atan(V3S / System.Math.Sqrt(V1S * V1S + V2S * V2S + 0.0001)) / Pie

        ' These shared Stat values hold the mean of rows 6 and 7, and the list line prints them.
        StatDec = V2
        StatInc = V1
        Stata95 = a

        ' Same quadrant handling for the vector from rows 5 and 4.
        V3 = System.Math.Atan(V5S / V4S) / Pie


        If (V4S < 0) And (V5S < 0) Then
            V3 = V3 + 180
        End If
        If (V4S < 0) And (V5S > 0) Then
            V3 = V3 + 180
        End If
        If (V4S > 0) And (V5S < 0) Then
            V3 = V3 + 360
        End If
        V4 = System.Math.Atan(V6S / System.Math.Sqrt(V4S * V4S + V5S * V5S + 0.0001)) / Pie
        ' Caps the buffer at 500 rows, and later windows are neither listed nor stored.
        If vgplen >= UBound(qimage) Then Exit Sub
        List1.Items.Add(Wistart & " to " & Wiend & ": Lat=" & VB6.Format(StatDec, "0.0") & " Long=" & VB6.Format(StatInc, "0.0") & " A95=" & VB6.Format(Stata95, "0.0") & " N=" & nCount)
        ' The list line above still shows 0.0; only the stored row gets 20.
        If Stata95 = 0 Then Stata95 = 20 ' sorts stops-crashes when SeqGoodness double checks for logic

        vgplen = vgplen + 1
        vgpimage(5, vgplen) = V3
        vgpimage(4, vgplen) = V4
        vgpimage(3, vgplen) = Stata95
        vgpimage(6, vgplen) = (StatDec)
        vgpimage(7, vgplen) = (StatInc)
        ' Row 10 gets the window midpoint, so stored rows sit on the same axis the windows were
        ' laid over.
        vgpimage(10, vgplen) = (Wistart + Wiend) / 2
        If (n > 1) Then
            qimage(vgplen) = "4RM:" & Str(Wistart) & " - " & Str(Wiend) & "Ma N=" & Str(n) & " (Dp col.)" & " Lat Range:" & Str(Hmin) & " to " & Str(Hmax) & " (Dm col.)"
        Else
            qimage(vgplen) = "4RM WARNING ONLY pole age is:" & PoleAge & Str(Wistart) & " - " & Str(Wiend) & "Ma N=" & Str(n) & " (Dp col.)" & " Lat Range:" & Str(Hmin) & " to " & Str(Hmax) & " (Dm col.)"

        End If
        vgpimage(8, vgplen) = n

        ' Rt is computed only when n > 1, so a single-entry window stores it unassigned.
        vgpimage(9, vgplen) = Rt
    End Sub


End Class
