' Plots virtual geomagnetic poles (VGPs) on the MDraw canvas: each pole goes through convert1
' (recentring and rotation), line5000 and convert2 to get drawing coordinates, and hidden poles
' are flagged with -999 in XFLAT. Confidence circles and dp/dm ovals are traced as rings of points
' 3 degrees apart. Symbols, labels and an optional connecting line are added after them. Point
' rings are collected in the shared OPENSAVE.pts buffer, with OPENSAVE.md_count holding the number
' of coordinates, not points. The add_object helpers turn that buffer into one drawing object and
' reset md_count to zero. Global OPENSAVE.LAT, LO and V9 are set before each rotate call.
Option Strict Off
Option Explicit On
Imports MetaDrawLib
Partial Public Class frmEditor
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Uses two passes over the poles. The first stores the projected positions and draws the
	''' circles and ovals. The second projects again and adds symbols and labels. The connecting
	''' line is built last, from the stored positions.
	''' </summary>
	Private Sub vgp_screen()
		
		Dim V9 As Double
		Dim LATdMIN As Double
		Dim LONdMIN As Double
		
		Dim ab9x As Double
		Dim ab9y As Double
        Dim ab9xpole As Double
		Dim ab9ypole As Double
		Dim x1pole As Double
		Dim y1pole As Double
		
		Dim x2pole As Double
		Dim y2pole As Double
		Dim LO9x As Double
		Dim LAT9x As Double
		Dim AGE9 As String
		Dim TG As Integer
		Dim pla As Double
		Dim plo As Double
		Dim SCALEt As Double
		Dim CLAt As Double
		Dim CLONt As Double
		Dim AGE9t As Single
		Dim A95t As Single
		Dim VGPlo_prime As Double
		Dim VGPla_prime As Double
		Dim dpt As Double
		Dim DMt As Double
        Dim symbol As Object
        Dim Dmin As Double
        Dim md_count_hold As Integer
        Dim xfmin As Double
        Dim yfmin As Double
		' With no poles there is nothing to project, and the loops below would not run anyway.
		If OPENSAVE.lenvgp = 0 Then Exit Sub
        ' In study mode each point comes from columns 4 and 5; otherwise the pole latitude is
        ' column 6 and its longitude column 7.
        For TG = 1 To OPENSAVE.lenvgp
            If OPENSAVE.draw_study = "y" Then
                VGPla_prime = OPENSAVE.vgp(4, TG)
                VGPlo_prime = OPENSAVE.vgp(5, TG)
            Else
                VGPlo_prime = OPENSAVE.vgp(7, TG)
                VGPla_prime = OPENSAVE.vgp(6, TG)
            End If
            convert1(VGPla_prime, VGPlo_prime)
            'make flat values for great circles
            OPENSAVE.LO = 90 - VGPla_prime
            OPENSAVE.LAT = 90 - VGPlo_prime
            LO9x = OPENSAVE.LO
            LAT9x = OPENSAVE.LAT
            ' On nets not starting with "m", convert1 leaves the rotated longitude outside -90..90
            ' for points on the far hemisphere. These get the -999 sentinel, which every later
            ' loop tests before drawing.
            If Strings.Left(OPENSAVE.cnet, 1) <> "m" And VGPlo_prime > 90 Then
                OPENSAVE.XFLAT(TG) = -999
            ElseIf Strings.Left(OPENSAVE.cnet, 1) <> "m" And VGPlo_prime < -90 Then
                OPENSAVE.XFLAT(TG) = -999
            Else
                ' line5000 and then convert2 turn the converted position into drawing coordinates;
                ' xfmin and yfmin are what gets stored and drawn.
                line5000(LO9x, LAT9x, ab9x, ab9y, x1pole, y1pole, VGPla_prime, VGPlo_prime)
                convert2(ab9x, ab9y, xfmin, yfmin)
                OPENSAVE.XFLAT(TG) = xfmin
                OPENSAVE.YFLAT(TG) = yfmin
            End If
        Next TG
        ' Circles are drawn only for poles that passed the visibility test in the first pass.
        If OPENSAVE.draw_a95 = "y" Then
            For TG = 1 To OPENSAVE.lenvgp
                If OPENSAVE.XFLAT(TG) <> -999 Then A95_Single(TG)
            Next TG
        End If
        ' Dp/dm ovals are skipped in study mode, since they are built from the mean direction
        ' columns of each row.
        If OPENSAVE.draw_study <> "y" Then
            If OPENSAVE.draw_dpdm = "y" Then
                For TG = 1 To OPENSAVE.lenvgp
                    If OPENSAVE.XFLAT(TG) <> -999 Then dpdm_SINGLE(TG)
                Next TG
            End If
        End If
        ' The projection is repeated so that symbols and labels are added to the drawing after the
        ' circles and ovals.
        For TG = 1 To OPENSAVE.lenvgp
            If OPENSAVE.draw_study = "y" Then
                VGPla_prime = OPENSAVE.vgp(4, TG)
                VGPlo_prime = OPENSAVE.vgp(5, TG)
            Else
                VGPlo_prime = OPENSAVE.vgp(7, TG)
                VGPla_prime = OPENSAVE.vgp(6, TG)
            End If
            convert1(VGPla_prime, VGPlo_prime)
            'make flat values for great circles
            OPENSAVE.LO = 90 - VGPla_prime
            OPENSAVE.LAT = 90 - VGPlo_prime
            LO9x = OPENSAVE.LO
            LAT9x = OPENSAVE.LAT
            If Strings.Left(OPENSAVE.cnet, 1) <> "m" And VGPlo_prime > 90 Then
                OPENSAVE.XFLAT(TG) = -999
            ElseIf Strings.Left(OPENSAVE.cnet, 1) <> "m" And VGPlo_prime < -90 Then
                OPENSAVE.XFLAT(TG) = -999
            Else
                line5000(LO9x, LAT9x, ab9x, ab9y, x1pole, y1pole, VGPla_prime, VGPlo_prime)
                convert2(ab9x, ab9y, xfmin, yfmin)
                OPENSAVE.XFLAT(TG) = xfmin
                OPENSAVE.YFLAT(TG) = yfmin

                'symbol_select = 0 none, 1 = white-filled circle, 2 = red. filled circle, 3 = red- star , 4  red - triangle
                AGE9 = Strings.Left(OPENSAVE.gp(TG), 1)
                AGE9 = LCase(AGE9)
                ' Half the side of the star and triangle boxes, so each box is 60 units wide
                ' around the point.
                symbol = 30
                If OPENSAVE.draw_symbol <> "" Then

                    If OPENSAVE.symbol_select = 1 Then '    white -filled circle
                        ' Option 1 draws a 100-unit square filled with white. MDraw.LineColor is
                        ' set after each AddObject, as elsewhere here, to style the object just
                        ' added.
                        Call Add_Object_Square(xfmin, yfmin, System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White))
                        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vred)

                    ElseIf OPENSAVE.symbol_select = 2 Then '   red  filled circle
                        Call Add_Object_Square(xfmin, yfmin, OPENSAVE.vred)
                        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vred)


                    ElseIf OPENSAVE.symbol_select = 3 Then '   star
                        ' Options 3 and 4 both use object type 4 in the same box; option 4 differs
                        ' only in also setting the fill colour.
                        MDraw.AddObject(4, (xfmin - symbol), (yfmin - symbol), CInt(xfmin + symbol), CInt(yfmin + symbol))
                        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vred)


                    ElseIf OPENSAVE.symbol_select = 4 Then '   triangle
                        MDraw.AddObject(4, (xfmin - symbol), (yfmin - symbol), CInt(xfmin + symbol), CInt(yfmin + symbol))
                        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vred)
                        MDraw.FillColor = ColorTranslator.FromOle(OPENSAVE.vred)

                    End If
                End If
                'Use study points
                If OPENSAVE.draw_age = "y" Then
                    ' Comparing with False matches a zero value in column 10, so poles without a
                    ' value there get no label.
                    If OPENSAVE.vgp(10, TG) = False Then GoTo 1415
                    ' The label is placed at the point in a 150-unit box and shows the integer
                    ' part of column 10.
                    MDraw.AddObject(10, xfmin, yfmin, CInt(xfmin + 150), CInt(yfmin + 150))
                    MDraw.CtlText = Trim(Str(Int(OPENSAVE.vgp(10, TG))))
                ElseIf OPENSAVE.draw_age = "s" Then
                    'Use PCA numbers
                    MDraw.AddObject(10, xfmin, yfmin, CInt(xfmin + 150), CInt(yfmin + 150))
                    ' With "s" the label is the pole's position in the list instead.
                    MDraw.CtlText = Trim(Str(TG))
                End If
            End If
1415:
        Next TG
        ' Study points are never connected, so the method ends here in that mode.
        If OPENSAVE.draw_study = "y" Then Exit Sub 'no need to draw these elements again.
        If OPENSAVE.draw_connect = "y" Then 'connect study points
            For TG = 1 To OPENSAVE.lenvgp - 1
                If OPENSAVE.XFLAT(TG) <> -999 Then
                    If OPENSAVE.XFLAT(TG + 1) <> -999 Then
                    End If
                End If
            Next TG
            ' md_count is cleared first because Add_Object_Square leaves it at 10, which would
            ' otherwise offset the coordinates written below.
            OPENSAVE.md_count = 0
            For TG = 1 To OPENSAVE.lenvgp
                If OPENSAVE.XFLAT(TG) <> -999 Then
                    OPENSAVE.pts(OPENSAVE.md_count) = OPENSAVE.XFLAT(TG)
                    OPENSAVE.pts(OPENSAVE.md_count + 1) = OPENSAVE.YFLAT(TG)
                    OPENSAVE.md_count = OPENSAVE.md_count + 2
                End If
            Next TG
            ' Visible poles are joined in list order into one polyline, and hidden ones are
            ' skipped without breaking the line.
            Call add_object()
            MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vred)
        End If
	End Sub
	
	''' <summary>
	''' Traces the confidence circle of pole TG into pts. The start point is vgp(3) degrees from the
	''' pole centre in latitude, and it is rotated about the centre in 3-degree steps. Each position
	''' is projected like the poles themselves, and the ring is finished with add_object_Poly.
	''' </summary>
	Private Sub A95_Single(ByRef TG As Integer)
		
		
		Dim angledeg As Double
		Dim V9 As Double
		Dim LATd As Double
		Dim LONd As Double
		Dim lp As Object
		Dim ab9x As Double
		Dim ab9y As Double
		Dim ab9xpole As Double
		Dim ab9ypole As Double
		Dim x1pole As Double
		Dim y1pole As Double
        Dim choord As Double
        Dim choordsq As Double
        Dim choordchord As Double
        Dim choordA As Double
        Dim radA As Double
        Dim xa As Double
        Dim ya As Double
        Dim SideA As Double
		
		Dim calf As Integer
		Dim lintersect As Integer
		Dim ldump As Integer
		Dim ldump2 As Integer
		
        Dim vgp95 As Double
		Dim KQ As Integer
		Dim cLat As Double
        Dim cLon As Double
		Dim lad As Integer
        Dim lao As Integer
        Dim AGE9 As String 'anf
		Dim LO_save As Double
        Dim symbol As Double
        Dim lalfa_length As Double
		Dim CLAT_save As Double
		Dim CLONT_save As Double
        Dim sclatmin As Double
        Dim sclonmin As Double
        Dim sclat As Double
        Dim sclon As Double
        Dim LO9x As Double
		Dim LAT9x As Double
        Dim Dmin As Double
        Dim cLATmin As Double
		Dim cLONmin As Double
        Dim X1min As Single
		Dim x2min As Single
		Dim y1min As Single
		Dim y2min As Single
        Dim xfmin As Double
        Dim yfmin As Double
		
		OPENSAVE.md_count = 0
		
		AGE9 = Strings.Left(OPENSAVE.gp(TG), 1)
		AGE9 = LCase(AGE9)
		' A zero radius or one above maxalfa jumps straight to add_object_Poly, which does nothing
		' while md_count is still 0.
		If OPENSAVE.vgp(3, TG) = 0 Or OPENSAVE.vgp(3, TG) > OPENSAVE.maxalfa Then GoTo 1430 'don't draw 180 A95 or some other circle.
		sclonmin = 0 : sclatmin = 0
        AGE9 = ""

        ' 0 to 363 in steps of 3 gives 122 positions; 360 and 363 repeat the first points, so the
        ' ring closes on itself.
        For calf = 0 To 363 Step 3
            OPENSAVE.LAT = OPENSAVE.vgp(6, TG) : OPENSAVE.LO = OPENSAVE.vgp(7, TG) : OPENSAVE.V9 = calf
            ' Keeps an exact 180 from reaching rotate.
            If OPENSAVE.V9 = 180 Then OPENSAVE.V9 = 180.01
            ' The start point is offset in latitude only; rotate then turns it by V9 degrees about
            ' the pole centre held in LAT and LO.
            cLat = OPENSAVE.vgp(6, TG) + OPENSAVE.vgp(3, TG)
            cLon = OPENSAVE.vgp(7, TG)
            rotate(OPENSAVE.LAT, OPENSAVE.LO, OPENSAVE.V9, cLat, cLon) 'this is a true ab.

            'again flat projection when on equator
            sclat = cLat
            sclon = cLon
            convert1(sclat, sclon)  'converts any point to a flat value within a circle.
            LO9x = 90 - sclat
            LAT9x = 90 - sclon
            line5000(LO9x, LAT9x, cLat, cLon, x1pole, y1pole, sclat, sclon)
            convert2(cLat, cLon, xfmin, yfmin)
            ' Hidden points are simply dropped, so a circle that crosses the edge is drawn from
            ' its visible part only.
            If Strings.Left(OPENSAVE.cnet, 1) <> "m" AndAlso (sclon > 90 Or sclon < -90) Then
            Else

                cLat = xfmin
                cLon = yfmin
                sclonmin = xfmin
                sclatmin = yfmin
                OPENSAVE.pts(OPENSAVE.md_count) = xfmin
                OPENSAVE.pts(OPENSAVE.md_count + 1) = yfmin
                OPENSAVE.md_count = OPENSAVE.md_count + 2
            End If
        Next
1430:   Call add_object_Poly() 'poly circle
    End Sub
	
	''' <summary>
	''' Builds the dp/dm oval of pole TG. Each direction on the confidence cone around the mean
	''' direction (columns 1 and 2, widened by vgp(3)) is turned into a pole with vgp_calc, using
	''' the site position in columns 4 and 5. The resulting ring is projected and drawn with
	''' add_object_Poly.
	''' </summary>
	Private Sub dpdm_SINGLE(ByRef TG As Integer)
		
		
		Dim angledeg As Double
		Dim V9 As Double
		Dim LATd As Double
		Dim LONd As Double
		Dim lp As Object
		Dim CLONt As Double
        Dim ab9x As Double
		Dim ab9y As Double
		Dim ab9xpole As Double
		Dim ab9ypole As Double
		Dim x1pole As Double
		Dim y1pole As Double
        Dim choord As Double
		Dim choordsq As Double
		Dim choordchord As Double
		Dim choordA As Double
		Dim radA As Double
		Dim xa As Double
		Dim ya As Double
		Dim SideA As Double
		
		Dim np As Double
		Dim calf As Integer
		Dim ldump As Integer
		
        Dim vgp95 As Double
		Dim dp As Double
		Dim dm As Double
		Dim KQ As Integer
		Dim cLat As Double
		Dim cLon As Double
        Dim lad As Integer
		Dim lao As Integer
		Dim AGE9 As String
		Dim LO_save As Double
		Dim symbol As Double
        Dim lalfa_length As Double
		Dim CLATt_save As Double
		Dim CLONt_save As Double
		Dim sclatmin As Double
		Dim sclonmin As Double
		Dim sclat As Double
		Dim sclon As Double
		Dim lo9XXmin As Double
		
		Dim LO9x As Double
		Dim LAT9x As Double
		Dim Dmin As Double
		Dim cLATmin As Double
		Dim cLONmin As Double
        Dim sclatsave As Double
        Dim sclonsave As Double
        Dim Declsave As Double
        Dim Inclsave As Double
        Dim sitelat As Double
        Dim sitelon As Double
        Dim md_count_hold As Integer
        Dim diffdec As Double
		Dim diffincl As Double
		Dim md_inter As String
		Dim X1min As Double
		Dim x2min As Double
		Dim y1min As Double
		Dim y2min As Double
		OPENSAVE.md_count = 0
		
		AGE9 = Strings.Left(OPENSAVE.gp(TG), 1)
		AGE9 = LCase(AGE9)
        For calf = 0 To 363 Step 3

            OPENSAVE.LAT = OPENSAVE.vgp(2, TG) : OPENSAVE.LO = OPENSAVE.vgp(1, TG) : OPENSAVE.V9 = calf
            ' A mean direction of exactly 0, 0 is treated as absent, and no oval is drawn.
            If OPENSAVE.LAT = 0 And OPENSAVE.LO = 0 Then Exit For
            sclat = OPENSAVE.vgp(2, TG) + OPENSAVE.vgp(3, TG) 'include the a95 here
            sclon = OPENSAVE.vgp(1, TG)
            rotate(OPENSAVE.LAT, OPENSAVE.LO, OPENSAVE.V9, sclat, sclon) 'this is a true ab.
            ' The "on" flag stays set for the whole loop and is cleared once the oval is finished.
            OPENSAVE.vgptest = "on"
            Declsave = sclon
            Inclsave = sclat
            Dim tf = OPENSAVE.vgp(3, TG)
            sitelat = OPENSAVE.vgp(4, TG)
            sitelon = OPENSAVE.vgp(5, TG)
            If tf = 0 Or tf > OPENSAVE.maxalfa Then Exit For
            ' np and dp come back as the latitude and longitude of the pole for this cone
            ' direction; dp is then brought into 0..360.
            Call vgp_calc(Declsave, Inclsave, sitelat, sitelon, np, dp)
            If dp < 0 Then dp = 360 + dp
            dm = OPENSAVE.vgp(7, TG)
            Dmin = Math.Abs(dp - dm)
            ' Poles far in longitude from the mean pole are flipped to their antipode. For dp 250
            ' and dm 60 the difference is 190, so dp becomes 70 and np changes sign. For dp 350
            ' and dm 20 the difference is 330, which counts as near because of the wrap, so no
            ' flip is made.
            If Dmin > 70 And Dmin < 320 Then
                dp = dp - 180 : np = np * -1
                If dp < 0 Then dp = 360 + dp
            End If
            cLat = np
            cLon = dp
            convert1(cLat, cLon) 'converts any point to a flat value within a circle.
            'need to get cLON and cLat flat
            LO9x = 90 - cLat
            LAT9x = 90 - cLon
            line5000(LO9x, LAT9x, sclat, sclon, x1pole, y1pole, cLat, cLon)
            convert2(sclat, sclon, X1min, y1min)

            ' A jump of more than 500 units from the previous point is taken as a wrap across the
            ' plot. The point is not stored, and the next stored point first flushes the ring
            ' collected so far as its own object.
            If Math.Abs(X1min - x2min) > 500 Or Math.Abs(y1min - y2min) > 500 Then
                md_inter = "on"
            Else
                If calf <> 0 Then
                    If Strings.Left(OPENSAVE.cnet, 1) <> "m" Then
                        ' Skipping here also skips the previous-point update, so the next jump
                        ' test compares against the last point kept.
                        If cLon > 90 Or cLon < -90 Then GoTo 1415
                    End If
                    If md_inter = "on" Then
                        Call add_object_Poly()
                        md_inter = ""
                    End If
                End If
                OPENSAVE.pts(OPENSAVE.md_count) = X1min
                OPENSAVE.pts(OPENSAVE.md_count + 1) = y1min
                OPENSAVE.md_count = OPENSAVE.md_count + 2
            End If
            x2min = X1min : y2min = y1min
1415:
        Next calf
        ' Draws whatever is left in the buffer as the last piece of the oval.
        Call add_object_Poly() 'close circle

        OPENSAVE.vgptest = ""

    End Sub
	
	''' <summary>
	''' Turns the buffered pts into one polyline (object type 8) coloured cred. SetParams receives
	''' md_count / 2 points, so 6 buffered values give 3 points. The buffer is emptied afterwards.
	''' </summary>
	Public Sub add_object_con()
		
		If OPENSAVE.md_count = 0 Then Exit Sub
		' A single point (md_count 2) cannot make a line, so the buffer is discarded instead.
		If OPENSAVE.md_count / 2 <= 1 Then
			OPENSAVE.md_count = 0
			Exit Sub
		End If
		MDraw.AddObject(8, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
		MDraw.LineWidth = OPENSAVE.lineW
        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.cred)
        OPENSAVE.md_count = 0
		
	End Sub
	''' <summary>
	''' Same as add_object_con, but coloured vecred.
	''' </summary>
	Public Sub add_object_vector()


        If OPENSAVE.md_count = 0 Then Exit Sub
        If OPENSAVE.md_count / 2 <= 1 Then
            OPENSAVE.md_count = 0
            Exit Sub
        End If
        MDraw.AddObject(8, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
        MDraw.LineWidth = OPENSAVE.lineW
        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.vecred)
        OPENSAVE.md_count = 0

    End Sub
    ''' <summary>
    ''' Same as add_object_con, but coloured nred.
    ''' </summary>
    Public Sub add_object_net()


        If OPENSAVE.md_count = 0 Then Exit Sub
        If OPENSAVE.md_count / 2 <= 1 Then
            OPENSAVE.md_count = 0
            Exit Sub
        End If
        MDraw.AddObject(8, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
        MDraw.LineWidth = OPENSAVE.lineW
        MDraw.LineColor = ColorTranslator.FromOle(OPENSAVE.nred)
        OPENSAVE.md_count = 0

    End Sub
    ''' <summary>
    ''' Same polyline pattern with no colour set, so the caller sets LineColor afterwards, as
    ''' vgp_screen does.
    ''' </summary>
    Public Sub add_object()
		
		If OPENSAVE.md_count = 0 Then Exit Sub
		If OPENSAVE.md_count / 2 <= 1 Then
			OPENSAVE.md_count = 0
			Exit Sub
		End If
		MDraw.AddObject(8, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
		MDraw.LineWidth = OPENSAVE.lineW
		OPENSAVE.md_count = 0
		
	End Sub
    ''' <summary>
    ''' Adds a filled square 100 units wide centred on X, Y. It uses its own five-point array and
    ''' does not touch pts. For 1000, 2000 the corners are 950,1950, 1050,1950, 1050,2050 and
    ''' 950,2050, and the fifth point repeats the first to close the outline.
    ''' </summary>
    Public Sub Add_Object_Square(ByRef X As Object, ByRef Y As Object, ByRef FillColor As Object)

        Dim PTS2(10) As Object
        Dim delta, d_x As Object, d_y As Object
        Dim delta1, xtemp, ytemp As Object
        delta = 50

        ' md_count is set to 10 only to pass 5 points to SetParams, and it is left at 10
        ' afterwards.
        OPENSAVE.md_count = 10
        PTS2(0) = X - delta : PTS2(1) = Y - delta
        PTS2(2) = X + delta : PTS2(3) = Y - delta
        PTS2(4) = X + delta : PTS2(5) = Y + delta
        PTS2(6) = X - delta : PTS2(7) = Y + delta
        PTS2(8) = X - delta : PTS2(9) = Y - delta

        MDraw.AddObject(9, 0, 0, 0, 0)
        MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), PTS2, 0)
        MDraw.FillColor = ColorTranslator.FromOle(FillColor)
        MDraw.LineWidth = 0.25

    End Sub

    ''' <summary>
    ''' Closes a buffered ring as a filled polygon (type 9) in shade95col when shading is on,
    ''' otherwise as a black polyline. In both cases it resets md_count.
    ''' </summary>
    Public Sub add_object_Poly()

		' An empty buffer leaves md_count untouched and adds nothing.
		If OPENSAVE.md_count = 0 Then GoTo 1422
		If OPENSAVE.md_count / 2 <= 1 Then
			OPENSAVE.md_count = 0
			Exit Sub
		End If
		If OPENSAVE.shade95 = "y" Then
			MDraw.AddObject(9, 0, 0, 0, 0)
            MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
			MDraw.LineColor = System.Drawing.Color.Black
			MDraw.LineWidth = OPENSAVE.lineW
            MDraw.FillColor = OPENSAVE.shade95col
        Else
            MDraw.AddObject(8, 0, 0, 0, 0)
            MDraw.SetParams(0, CInt(OPENSAVE.md_count / 2), OPENSAVE.pts, 0)
			MDraw.LineColor = System.Drawing.Color.Black
			MDraw.LineWidth = OPENSAVE.lineW
		End If
		
		OPENSAVE.md_count = 0
1422:

    End Sub
	
	''' <summary>
	''' Only the end of a scroll is passed on, so dragging the thumb does not redraw at every step.
	''' </summary>
	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				HScroll1_Change(eventArgs.NewValue)
		End Select
	End Sub
	
	''' <summary>
	''' Asks MDraw to copy the drawing to the clipboard in picture format and beeps when the call
	''' returns a positive value.
	''' </summary>
	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim a, b As Object
		Dim c As Short
		a = a + C_ClipBoardMask.C_CLIPBOARDPICT
		c = MDraw.CopyToClipboard(a, b)
		If c > 0 Then
			Beep()
		End If
	End Sub
	
	''' <summary>
	''' Moves a point into the frame of the plot centre. The longitude is shifted by clon and
	''' wrapped into -180..180; for O 10 and clon 200 it becomes -190, then 170. On nets not
	''' starting with "m", g30000 then rotates the point by the centre latitude.
	''' </summary>
	Public Sub convert1(ByRef A As Single, ByRef O As Single)
		
		O = O - OPENSAVE.clon
		If O > 180 Then
			O = -(360 - O)
		End If
		If O < -180 Then O = 360 + O
		' Latitudes of exactly 0 and 180 are nudged slightly inside that range before any
		' rotation.
		If A = 0 Then A = 0.001
		If A = 180 Then A = 179.999
		If Mid(OPENSAVE.cnet, 1, 1) <> "m" Then Call g30000(A, O)
		
		' Far-side points keep their sign and return early; callers test only whether the
		' longitude lies beyond ±90, so the sign does not matter there. All other points have
		' their longitude negated.
		If Math.Abs(O) > 90 And Mid(OPENSAVE.cnet, 1, 1) <> "m" Then Exit Sub
		O = O * -1
		
	End Sub
	
	''' <summary>
	''' Rotates a latitude and longitude so that the point at latitude CLAT and longitude 0 lands on
	''' 0, 0. The point becomes a unit vector and is turned about the y axis by 90 - CLAT degrees;
	''' the new vector is then read back as angles.
	''' </summary>
	Public Sub g30000(ByRef A As Single, ByRef O As Single) 'remember to reverse sign of O when done!!!
		Dim B2 As Double
		Dim CO As Double
		Dim C As Double
		Dim B As Double
		Dim A1 As Double
		Dim X1 As Double
		Dim Y1 As Double
		Dim Z1 As Double
		Dim X2 As Double
		Dim Y2 As Double
        Dim Z2 As Double
        Dim ua As Integer
			
		If Mid(OPENSAVE.cnet, 1, 1) = "m" Then Exit Sub
		' With both centre values at zero no rotation is needed, and A and O are returned
		' unchanged.
		If OPENSAVE.clon = 0 And OPENSAVE.CLAT = 0 Then GoTo 1925
		'this follows Wessel and Smith, Geophysics, p. 2533, note that O is the long and A is the lat.
		CO = O
		B = A
		If CO < 0 Then CO = 360 + CO
		CO = CO * OPENSAVE.pie
		B = B * OPENSAVE.pie
		' pie is used as the degree-to-radian factor, the inverse of the 180 / PI applied when
		' converting back.
		X1 = Math.Cos(CO) * Math.Cos(B)
		Y1 = Math.Sin(CO) * Math.Cos(B)
		Z1 = Math.Sin(B)
		'lat of moving pole =  B (-90,90) -ve in southern hem.
		'long of moving pole = CO (-180,180) -ve to west.
		'find projection of vector onto the rotation axis
		'negative angles?
		'longitude of rotation pole = 0 (set axis in the equator)
		'latitude of rotation pole = 90 - clat (rotate about the north pole)
        B2 = 90 - OPENSAVE.CLAT
        CO = 0
		B2 = B2 * OPENSAVE.pie
		' For a point at latitude CLAT and longitude 0, X2 = cos²(CLAT) + sin²(CLAT) = 1 and Z2 =
		' 0, which is the centre at 0, 0. With CLAT 0 the angle is 90 and the vector is unchanged.
		X2 = X1 * Math.Sin(B2) + Z1 * Math.Cos(B2)
		Y2 = Y1
		Z2 = Z1 * Math.Sin(B2) - X1 * Math.Cos(B2)
		' Prevents a division by zero in the arctangent.
		If X2 = 0 Then X2 = 0.00001
		C = Math.Atan(Y2 / X2) * (180 / OPENSAVE.PI)
		' Atan gives only -90..90, so the signs of X2 and Y2 pick the quadrant and give a
		' longitude in 0..360.
		If X2 >= 0 And Y2 <= 0 Then
			C = C + 360
		ElseIf X2 >= 0 And Y2 >= 0 Then
		ElseIf X2 < 0 Then 
			C = C + 180
		Else
			C = C + 360
		End If
		B = Math.Sqrt((X2 * X2 + Y2 * Y2))
		If B = 0 Then B = 0.00001
		' Latitude is the angle of the vector above the xy plane; B is kept off zero so the
		' division is defined at the poles.
		A1 = Math.Atan(Z2 / B) * (180 / OPENSAVE.PI)
		O = C
		' Longitudes above 180 are returned as negative values, so O stays within -180..180.
		If C > 180 Then O = C - 360
		A = A1
		
1925: 
	End Sub
End Class
