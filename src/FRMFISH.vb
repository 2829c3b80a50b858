' Draws a plot on the MDRAW control when the form loads, and offers menu commands to close the
' form, save the drawing as a WMF file or copy it to the clipboard. Load shows a wait cursor
' around MD3_Stereo. MD3_Stereo adds a circle, grid dots and tick marks, then a marker and
' sometimes a ring for each VGP entry from 1 to lenvgp. All geometry is in twips around the centre
' (2500, 2500) with radius DX = 2300, and every angle is multiplied by pie before Sin or Cos.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Friend Class Frmfish
	Inherits System.Windows.Forms.Form

    Private Sub Frmfish_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The cursor is restored only after MD3_Stereo returns, because all drawing happens during
        ' load.
        Cursor.Current = Cursors.WaitCursor
        MD3_Stereo()
        Cursor.Current = Cursors.Default
    End Sub
	Private Sub MD3_Stereo()
        Dim pslon As Single
        Dim LP(4) As Short
        Dim tmpx1, tpmx1, tpmy1 As Object
        Dim sx, sY As Object
        Dim x, y, hor, vert, MMM, RRR As Object
        Dim L1, X1, y1, x2, Y2, n1, DX, RADI As Object
        Dim r, Tmpmaxi, XC As Object
        Dim tpm1, tpm2 As Object
        Dim incdec, flip, eand, XR, X5, Y5, YR As Object
        MMM = 8000
        MDRAW.PicXSize = MMM
        MDRAW.PicYSize = MMM
        MDRAW.Width = VB6.TwipsToPixelsX(MMM)
        MDRAW.Height = VB6.TwipsToPixelsY(MMM)
        ' Add the object.
        x1 = 200
        y1 = 200
        x2 = 4800
        Y2 = 4800
        ' The circle spans 200 to 4800 on both axes, so it matches the centre X1, y1 and radius DX
        ' used for every later point.
        MDRAW.AddObject(MDRAW_TOOLTYPES.MD_ELLIPSE, x1, y1, x2, Y2)
        MDRAW.LineWidth = 0.75
        X1 = 2500
        y1 = 2500
        DX = 2300
        ' RADI = 2300 / 100 = 23, the half-size of each grid dot.
        RADI = DX / 100
        pslon = 30
        Do
            L1 = pslon * OPENSAVE.pie
            ' L1 rounds DX * (1 - Cos/(1 + Sin)) to the nearest integer, so DX - L1 is the dot's
            ' rounded offset from the centre; the loop runs for 30, 60, 90, 120 and 150.
            L1 = Int(DX * (1 - 1 / (1 + Math.Sin(L1)) * Math.Cos(L1)) + 0.5)
            n1 = L1
            x = X1 + DX - n1
            y = y1
            MDRAW.AddObject(MDRAW_TOOLTYPES.MD_ELLIPSE, x - RADI, y - RADI, x + RADI, y + RADI)
            MDRAW.FillColor = System.Drawing.Color.Black
            MDRAW.LineColor = System.Drawing.Color.Black
            MDRAW.LineWidth = 0.75
            ' now do the oposite for the other side (MIRROR REPLICATION)
            x = X1
            ' The same offset is reused on the vertical line through the centre, so each pass adds
            ' a matching pair of dots.
            y = y1 + DX - L1
            MDRAW.AddObject(MDRAW_TOOLTYPES.MD_ELLIPSE, x - RADI, y - RADI, x + RADI, y + RADI)
            MDRAW.FillColor = System.Drawing.Color.Black
            MDRAW.LineColor = System.Drawing.Color.Black
            MDRAW.LineWidth = 0.75
            pslon = pslon + 30

        Loop Until pslon > 150
        ' RRR = 69, so each tick runs from radius 2231 out to 2300; the loop runs thirteen times,
        ' for 0 through 360 in steps of 30.
        RRR = DX * 3 / 100
        pslon = 0
        Do
            x = (DX - RRR) * Math.Cos(pslon * OPENSAVE.pie) + X1
            y = (DX - RRR) * Math.Sin(pslon * OPENSAVE.pie) + y1
            hor = (DX * Math.Cos(pslon * OPENSAVE.pie)) + X1
            vert = (DX * Math.Sin(pslon * OPENSAVE.pie)) + y1

            LP(0) = Int(x)
            LP(1) = Int(y)
            LP(2) = Int(hor)
            LP(3) = Int(vert)
            MDRAW.SetParams(0, 2, LP, 0)
            MDRAW.AddObject(MDRAW_TOOLTYPES.MD_LINE, Int(x), Int(y), LP(0), LP(1))
            MDRAW.LineWidth = 0.75
            pslon = pslon + 30
        Loop Until pslon > 360
        'END OF GRID CREATION
        For pslon = 1 To lenvgp
            'get the coordinates of the line ( Pole COORDINATES) from its Dec and Inc
            XC = VGP(1, pslon) - 90
            If XC < 0 Then XC = XC + 360
            ' incdec = Cos/(1 + |Sin|) of VGP(2) is the fraction of DX at which the entry is
            ' plotted, so positive and negative VGP(2) land at the same distance.
            incdec = 1 / (1 + Abs(Sin(VGP(2, pslon) * pie))) * Cos(VGP(2, pslon) * pie)
            ' *****************************************************
            YR = Int(0.5 + incdec * DX * Cos(XC * pie))
            ' YR is the offset added to X and XR the offset added to Y.
            XR = Int(0.5 + incdec * DX * Sin(XC * pie))
            X5 = X1 + YR
            Y5 = y1 + XR
            hor = DX * 2 / 100
            ' Negative VGP(2) takes the branch that sets only a red line colour; zero or positive
            ' sets a red fill and a black line.
            If VGP(2, pslon) < 0 Then
                MDRAW.AddObject(MDRAW_TOOLTYPES.MD_ELLIPSE, X5 - hor, Y5 - hor, X5 + hor, Y5 + hor)
                MDRAW.LineColor = System.Drawing.Color.Red
                MDRAW.LineWidth = 0.75
            Else
                MDRAW.AddObject(MDRAW_TOOLTYPES.MD_ELLIPSE, X5 - hor, Y5 - hor, X5 + hor, Y5 + hor)
                MDRAW.FillColor = System.Drawing.Color.Red ' RED filled
                MDRAW.LineColor = System.Drawing.Color.Black
                MDRAW.LineWidth = 0.75

            End If
            'just to understand the A95 and use them as an error bars
            tpm1 = VGP(1, pslon) * pie
            tpm2 = VGP(2, pslon) * pie
            tpmx1 = VGP(3, pslon) * pie
            If tpm2 < 0 Then tpm2 = -tpm2
            sx = DX * Math.Sin(tpmx1) / (Math.Sin(tpm2) + Math.Cos(tpmx1))
            ' sx and sY are equal, so the ring traced below is a circle.
            sY = DX * Math.Sin(tpmx1) / (Math.Sin(tpm2) + Math.Cos(tpmx1))
            'calculate again the coordinates
            r = VGP(1, pslon) - 90
            If r < 0 Then r = r + 360
            ' Cos is even and the sine is already absolute, so r and incdec repeat XC and the
            ' first incdec, putting the ring on the marker's centre.
            incdec = 1 / (1 + Abs(Sin(tpm2))) * Cos(tpm2)
            ' *****************************************************
            YR = Int(0.5 + incdec * DX * Cos(r * pie))
            XR = Int(0.5 + incdec * DX * Sin(r * pie))
            X5 = X1 + YR
            Y5 = y1 + XR
            hor = DX * Cos(r * pie)
            vert = DX * Sin(r * pie)
            ' Tmpmaxi always equals DX, 2300, because hor and vert are DX times the cosine and
            ' sine of one angle.
            Tmpmaxi = Sqrt(hor * hor + vert * vert)
            ' Only VGP(3) strictly between 1 and 30 gets a ring.
            If (VGP(3, pslon) > 1) And (VGP(3, pslon) < 30) Then
                flip = -1
                ' There are 181 samples, 0 to 360 in steps of 2; flip starts at -1 so the first
                ' sample only sets the start point.
                For eand = 0 To 360 Step 2
                    XR = X5 + (sx * Math.Cos(eand * pie))
                    YR = Y5 + (sY * Math.Sin(eand * pie))
                    If eand = 0 Or flip = -1 Then
                        flip = 0
                        tmpx1 = XR
                        tpmy1 = YR
                    ElseIf (((XR - X1) ^ 2 + (YR - y1) ^ 2) > Tmpmaxi ^ 2) Then
                        ' A sample outside the 2300 circle draws nothing and sets flip, so the
                        ' next sample restarts the outline instead of joining across the gap.
                        flip = -1
                    Else
                        ' An inside sample adds a segment from the previous sample, then becomes
                        ' the previous sample.
                        LP(0) = Int(tmpx1)
                        LP(1) = Int(tpmy1)
                        LP(2) = Int(XR)
                        LP(3) = Int(YR)
                        MDRAW.SetParams(0, 2, LP, 0)
                        MDRAW.AddObject(MDRAW_TOOLTYPES.MD_LINE, Int(tmpx1), Int(tpmy1), LP(0), LP(1))
                        MDRAW.LineWidth = 0.5
                        tmpx1 = XR
                        tpmy1 = YR
                    End If
                Next eand

            End If
        Next pslon
    End Sub
	Public Sub  mnuExit_Click( _
		ByVal eventSender As System.Object, _
		ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub
	
	Public Sub  mnuWMF_Click( _
		ByVal eventSender As System.Object, _
		ByVal eventArgs As System.EventArgs) Handles mnuWMF.Click
		
		' Any error shows its message and ends the save.
		On Error GoTo mnuwmfsave_Click_err
		' frmEditor's save dialog is reused with a WMF-only filter; cancelling returns before
		' anything is written.
		frmEditor.CMDialog1Save.Filter = "Picture (*.wmf)|*.wmf"
		frmEditor.CMDialog1Save.FilterIndex = 1
		If frmEditor.CMDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		filename = frmEditor.CMDialog1Save.FileName
		MDRAW.SavePicture(filename, 0)
		Exit Sub 
mnuwmfsave_Click_err: 
		MsgBox(Err.Description)
	End Sub
	
	Public Sub  mnyclip_Click( _
		ByVal eventSender As System.Object, _
		ByVal eventArgs As System.EventArgs) Handles mnyclip.Click
		Dim ccode As Integer
		Dim res As Short
		Dim clipObj As Object
		'copy the temp picture to the clip board
		ccode = 0
		ccode = ccode + 16
		' A positive result from CopyToClipboard only sounds a beep.
		res = MDRAW.CopyToClipboard(ccode, clipObj)
		If res > 0 Then
			Beep()
		End If
	End Sub
	
	
End Class
