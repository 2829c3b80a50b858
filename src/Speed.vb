' Works out how fast a chosen plate's point moves over time and shows the result as a list, a
' table, a chart and a tab-separated file. Each calculation handler steps through ages from Text1
' to Text2 in steps of Text3. At each age, rotfnd fills RotArray, NewRef may be called with
' Selected_Plate, and the first rotation whose plate equals Text4 is passed to rotate together
' with the point typed in Text5 and Text6. ARC and the 111.195 km-per-degree conversion turn
' consecutive points into speeds. Selected_Plate is shared: the plate boxes and dialogs write it,
' and the calculations read it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Imports dotnetCHARTING.WinForms

Partial Friend Class Speed
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Speed
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Lazily creates one shared form and creates a new one once the old one is disposed, so
	''' callers never get a closed form back.
	''' </summary>
	Public Shared Property DefInstance() As Speed
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is true only while the constructor called here is running.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Speed()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Speed)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) 
		
	End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Close()
    End Sub
	
    ''' <summary>
    ''' Reports, for each step, the speed between the point reconstructed at age and at age plus the
    ''' step, then stores the midpoint time and the speed for plotting.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) 
        Dim TempVar As Integer
        Dim starttime As Double
        Dim endtime As Double
        Dim lat(2) As Double
        Dim lng(2) As Double
        Dim apwspeed As Double
        Dim Line As String
        Dim icount As Integer
        Dim i As Integer
        Dim mage As Double
        Dim datapoints As Integer
        Dim index As Integer
        Dim maxage As Integer
        Dim age As Integer
        Dim m As Integer


        ReDim lat(2)
        ReDim lng(2)

        List2.Items.Clear()

        ' The vel_speed and vel_time slots start at 1, so after the loop icount - 1 is the number
        ' of stored samples.
        icount = 1

        starttime = Val(Text1.Text)
        endtime = Val(Text2.Text)


        ' age is an Integer, so the start, end and step are converted to whole numbers for the
        ' loop, while later uses of Val(Text3.Text) keep the fraction.
        For age = starttime To endtime Step (Val(Text3.Text))
            Dim myVel As Double
            Dim plateindex As Integer
            Dim LAT1 As Double
            Dim LONG1 As Double
            Dim ANGLE1 As Double
            Dim TSTPOLELAT As Double
            Dim TSTPOLELONG As Double
            Dim TSTPOLEANG As Double

            ' The point is reset from the text boxes before each rotation, because rotate receives
            ' myVel and apwspeed ByRef and the previous pass changed them.
            myVel = Val(Text5.Text)
            apwspeed = Val(Text6.Text)

            rotfnd(age, plateindex)

            ' NewRef is skipped at age 0 and whenever Selected_Plate is 1 or less.
            If (Selected_Plate > 1) And (age <> 0) Then NewRef(Selected_Plate, plateindex)

            ' Only the first rotation whose plate equals Text4 is applied; with no match the point
            ' keeps its typed values.
            For m = 1 To plateindex
                If RotArray.PlateA(m) = Val(Text4.Text) Then
                    TSTPOLELAT = RotArray.RotLat(m)
                    TSTPOLELONG = RotArray.RotLong(m)
                    TSTPOLEANG = RotArray.RotAng(m)
                    rotate(TSTPOLELAT, TSTPOLELONG, TSTPOLEANG, myVel, apwspeed)
                    Exit For
                End If
            Next m

            lng(0) = apwspeed
            lat(0) = myVel

            myVel = Val(Text5.Text)
            apwspeed = Val(Text6.Text)

            ' Second reconstruction, one step later, from the same typed starting point.
            rotfnd(age + Val(Text3.Text), plateindex)

            If (Selected_Plate > 1) And (age <> 0) Then NewRef(Selected_Plate, plateindex)

            For m = 1 To plateindex
                If RotArray.PlateA(m) = Val(Text4.Text) Then
                    TSTPOLELAT = RotArray.RotLat(m)
                    TSTPOLELONG = RotArray.RotLong(m)
                    TSTPOLEANG = RotArray.RotAng(m)
                    rotate(TSTPOLELAT, TSTPOLELONG, TSTPOLEANG, myVel, apwspeed)
                    Exit For
                End If
            Next m

            lng(1) = apwspeed
            lat(1) = myVel


            ' mage is passed but velocity replaces it with the step length, so only the two points
            ' matter here.
            velocity(lng(0), lat(0), lng(1), lat(1), mage, apwspeed)
            Line = "From " + Str(age) + " To " + Str(age + Val(Text3.Text)) + vbTab + Str(CDbl(Format(apwspeed, "0.00")))
            List2.Items.Add(Line)


            vel_speed(icount) = apwspeed
            ' Midpoint of the interval: age 10 with step 5 gives 12.5, since the division happens
            ' before the addition.
            vel_time(icount) = age + Val(Text3.Text) / 2

            icount = icount + 1


        Next age
     
        index = icount - 1

        draw_drift(index, "cm/yr")

    End Sub
	
    ''' <summary>
    ''' Converts the arc between two positions into cm/yr over the step in Text3, returning the
    ''' result through apwspeed.
    ''' </summary>
    Public Sub velocity(ByVal d1 As Double, ByVal i1 As Double, ByVal d2 As Double, ByVal i2 As Double, ByVal ti As Double, ByRef apwspeed As Double)

        Dim apwkm As Double

        ' When all four coordinates are zero, apwspeed keeps whatever value the caller passed in.
        If d1 <> 0 Or i1 <> 0 Or d2 <> 0 Or i2 <> 0 Then

            ARC(d1, i1, d2, i2, apwkm)
            ti = Abs(Val(Text3.Text))
            Dim speed As Double
            speed = apwkm / ti
            ' Degrees of arc to km (111.195 km per degree), then km to cm (times 100000), then
            ' divided by ti million years: 1 degree over 10 gives 111.195 * 100000 / 10000000 =
            ' 1.11195 cm/yr.
            apwspeed = apwkm * 111.195
            apwkm = apwspeed
            apwspeed = apwspeed * 100000.0#
            apwspeed = apwspeed / (ti * 1000000)
        End If
    End Sub

    Public Sub CARTESIAN(ByVal Radius As Double, ByVal dec As Double, ByVal inc As Double, ByRef X As Double, ByRef Y As Double, ByRef Z As Double)
        ' subroutine to convert polar to cartesian coordinates
        ' dec is the declination in degrees
        ' inc is the inclination in degrees
        ' Requires: PI/180 = .017453292519943295
        '
        '* Z component measured positive
        '* Y component measured 90 degrees from X
        '* dec measured positive from X
        '* inc measured positive from horizontal plane
        Const PI_180 As Double = 0.017453292519943295
        ' With Radius 1 this gives a unit vector; dec 90 and inc 0 give (0, 1, 0).
        X = Radius * Cos(dec * PI_180) * Cos(inc * PI_180)
        Y = Radius * Sin(dec * PI_180) * Cos(inc * PI_180)
        Z = Radius * Sin(inc * PI_180)
    End Sub

    Public Sub ARC(ByVal d1 As Double, ByVal i1 As Double, ByVal d2 As Double, ByVal i2 As Double, ByRef arcangle As Double)
        ' passed 2 positions and finds the minimum arc between them
        '* 20 Feb, 1996 - corrected for arctangent of a negative
        '*             If x = 1 then angle is 0.0, if x = -1 it is 180.0
        '* arcangle returned in degrees; declinations are passed in degrees
        Const PI_180 As Double = 0.017453292519943295
        Dim dp As Double, x1 As Double, y1 As Double, z1 As Double, x2 As Double, y2 As Double, z2 As Double
        ' Identical positions short-circuit to 0 without any trigonometry.
        If d1 = d2 And i1 = i2 Then arcangle = 0.0 : Exit Sub
        CARTESIAN(1, d1, i1, x1, y1, z1)
        CARTESIAN(1, d2, i2, x2, y2, z2)
        ' The dot product of two unit vectors is the cosine of the arc between them.
        dp = x1 * x2 + y1 * y2 + z1 * z2
        ' When abs(dp) = 1, the division below would be by zero. Coincident points (dp = 1)
        ' return 0 and antipodal points (dp = -1) return 180.
        If dp = 1 Then
            arcangle = 0.0
        ElseIf dp = -1 Then
            arcangle = 180.0
        Else
            ' This equals arccos(dp) in radians: dp = 0 gives pi/2, which becomes 90 degrees after
            ' the division.
            arcangle = -Atan(dp / Sqrt(-dp * dp + 1)) + 1.5707963267948966
            arcangle = arcangle / PI_180
        End If
    End Sub
	
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) 

        Dim Thinkform As PlatesId

        Thinkform = New PlatesId
        ' The modal dialog returns before Text4 is read, so Text4 takes whatever Selected_Plate
        ' holds after the dialog closes.
        Thinkform.ShowDialog()

        Text4.Text = Trim(Selected_Plate)
		
    End Sub
	
    ''' <summary>
    ''' For each age, reconstructs the typed point with the matching rotation and lists and stores
    ''' its latitude against time.
    ''' </summary>
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) 


        Dim plateindex As Integer
        Dim icount As Integer
        Dim myVel As Double
        Dim apwspeed As Double
        Dim Line As String = ""
        Dim age As Integer
        Dim m As Integer

        Dim datapoints As Integer


        List2.Items.Clear()  'Just in case we are re-running the code

        icount = 1

        Dim starttime As Double
        Dim endtime As Double

        starttime = Val(Text1.Text)
        endtime = Val(Text2.Text)


        For age = starttime To endtime Step (Val(Text3.Text))

            myVel = Val(Text5.Text)
            apwspeed = Val(Text6.Text)

            rotfnd(age, plateindex)


            ' As in Command3_Click, NewRef is skipped at age 0 and for Selected_Plate of 1 or
            ' less.
            If (Selected_Plate > 1) And (age <> 0) Then NewRef(Selected_Plate, plateindex)


            For m = 1 To plateindex

                If RotArray.PlateA(m) = Val(Text4.Text) Then

                    Dim TSTPOLELAT As Double
                    Dim TSTPOLELONG As Double
                    Dim TSTPOLEANG As Double
                    Dim LAT1 As Double
                    Dim LONG1 As Double
                    Dim ANGLE1 As Double
                    Dim NEWLAT As Double
                    Dim NEWLONG As Double

                    TSTPOLELAT = RotArray.RotLat(m)
                    TSTPOLELONG = RotArray.RotLong(m)

                    TSTPOLEANG = RotArray.RotAng(m)

                    rotate(TSTPOLELAT, TSTPOLELONG, TSTPOLEANG, myVel, apwspeed)

                    Line = "Time " + Str(age) + " Latitude:" + Str(myVel)
                    List2.Items.Add(Line)

                    Exit For

                End If
            Next m
            ' Written on every step even when no rotation matched, in which case the typed Text5
            ' value is stored.
            vel_speed(icount) = myVel
            vel_time(icount) = age

            icount = icount + 1
        Next age

        datapoints = icount - 1
        draw_drift(datapoints, "Latitude (deg.)")


    End Sub

    Private Sub frmSpeed_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The chart stays hidden until Draw_XY first adds a series.
        Chart1.Visible = False
        Chart1.Application = "YOUR_DOTNETCHARTING_LICENSE_KEY"

        ' Setting plate.Text and TextBox1.Text here also fires their TextChanged handlers, which
        ' write Selected_Plate back and update frmEditor when the text is numeric.
        plate.Text = Selected_Plate
        TextBox1.Text = Selected_Plate
        Me.Text = Me.Text + "   " + (CStr(Selected_Plate))
    End Sub
	
    Private Sub draw_drift(ByVal datapoints As Integer, ByVal verticaltext As String)

    End Sub
	
    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) 
		
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Thinkform As PlatesId
        Dim platesave As Integer

        Thinkform = New PlatesId
        ' Selected_Plate is saved and restored around the dialog, so picking the plate for Text4
        ' does not change the value later given to NewRef.
        platesave = Selected_Plate
        Thinkform.ShowDialog()

        Text4.Text = Trim(Selected_Plate)
        Selected_Plate = platesave
    End Sub

    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reconstructs the point at every step, turns each pair of neighbouring steps into a speed, a
    ''' bearing and a stage pole, fills the table and the vgp arrays, and charts the series chosen
    ''' by the radio buttons.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '5/1/2013 Do velocities versus points along VGP path

        DataGridView2.Visible = False

        Dim plateindex As Integer
        Dim starttime As Double
        Dim endtime As Double
        Dim plateid As Integer
        Dim datapoints As Integer
        Dim tlat As Double
        Dim tlon As Double
        Dim tang As Double
        Dim lat As Double
        Dim lon As Double
        Dim velocity As Double
        Dim apwkm As Double
        Dim apwspeed As Double
        Dim drift As Double
        Dim speed As Double
        Dim strtlon As Double
        Dim endlon As Double
        Dim strtlat As Double
        Dim endlat As Double
        Dim dir As Double
        Dim Line As String
        Dim index As Integer
        Dim ti As Double
        Dim modangle As Double
        Dim amindex As Integer
        Dim maxage As Double
        Dim mean As Double
        Dim i As Integer
        Dim onesigma As Double
        Dim variance As Double
        Dim kount As Integer
        Dim dt As DataTable
        Dim stagelat(750) As Double
        Dim stagelon(750) As Double
        Dim stageangle(750) As Double
        Dim TotalAngle(750) As Double
        Dim tempangle As Double
        Dim TotalAngle2 As Double
        Dim DiffLat As Double
        Dim DiffLon As Double
        Dim DiffAngle As Double
        Dim ralat As Double
        Dim ralon As Double
        Dim rlat2 As Double
        Dim rlon2 As Double
        Dim Angle_Diff As Double
        Dim temp As Double
        Dim plateA1() As Double
        Dim rlatA() As Double
        Dim rlonA() As Double
        Dim rangleA() As Double
        Dim latD() As Double
        Dim lonD() As Double
        Dim angleD() As Double
        Dim rlatAa() As Double
        Dim rlonAa() As Double
        Dim rangleAa() As Double
        Dim diffAa() As Double
        Dim min As Double
        Dim max As Double
        Dim j As Integer
        Dim m As Integer

        ReDim plateA1(750)
        ReDim rlatAa(750)
        Dim row As DataRow
        Dim dataV As DataView

        Dim datax(750) As Double
        Dim datay(750) As Double


        ' Unless CheckBox3 is ticked, each run adds another series next to the ones already on the
        ' chart.
        If (CheckBox3.Checked) Then
            Chart1.SeriesCollection.Clear()
        End If

        Chart1.RefreshChart()

        Chart1.Type = 9
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Line
        ' The chart is sized to 95% of the form and shortened by its own top offset so that it
        ' fits below the controls.
        Chart1.Width = CInt(Me.Width * 0.95)
        Chart1.Height = CInt(Me.Height * 0.95) - Chart1.Top
        ' ================================================================================
        Chart1.Debug = True
        Chart1.Title = "GPlates Utility:" & DefaultRotFile
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Marker
        ' ================================================================================
        Chart1.TitleBox.Position = dotnetCHARTING.WinForms.TitleBoxPosition.FullBottom
        Chart1.XAxis.MinorInterval = 10

        ' CDbl and CInt throw on non-numeric text, unlike Val, so an empty or invalid box stops
        ' the handler here.
        starttime = CDbl(Text1.Text)
        drift = CDbl(Text5.Text)
        apwspeed = CDbl(Text6.Text)
        plateid = CInt(Text4.Text)

        ReDim stagelat(750)
        ReDim stagelon(750)
        ReDim stageangle(750)
        ReDim latD(500)
        ReDim lonD(500)
        ReDim angleD(500)
        ReDim rlatA(500)
        ReDim rlonA(500)
        ReDim rangleA(500)
        ReDim diffAa(500)


        List2.Items.Clear()

        index = 0

        ' Here NewRef is called for any plate above 0, unlike the other handlers, which need a
        ' plate above 1.
        Selected_Plate = plate.Text

        ' Runs one step before the start and one after the end, so every reported time has a
        ' neighbour on each side: 0 to 100 in steps of 10 samples -10 through 110, thirteen ages.
        For tage As Double = CDbl(Text1.Text) - CDbl(Text3.Text) To CDbl(Text2.Text) + CDbl(Text3.Text) Step CDbl(Text3.Text)

            drift = CDbl(Text5.Text)
            apwspeed = CDbl(Text6.Text)


            rotfnd(tage, plateindex)


            If (Selected_Plate > 0) And (tage <> 0) Then NewRef(Selected_Plate, plateindex)


            For m = 1 To plateindex

                ' Only ages with a matching rotation fill a slot, so index counts matched ages and
                ' not loop passes.
                If RotArray.PlateA(m) = plateid Then
                    latD(index) = RotArray.RotLat(m)
                    lonD(index) = RotArray.RotLong(m)
                    angleD(index) = RotArray.RotAng(m)
                    rotate(latD(index), lonD(index), angleD(index), drift, apwspeed)
                    datax(index) = drift
                    ' The table later shows datax as latitude and datay as longitude.
                    datay(index) = apwspeed ' km. bec omeganow in rotate
                    plateA1(index) = tage
                    index = index + 1

                    Exit For
                End If
            Next m
        Next tage

        ' index becomes the last filled slot: 12 in the thirteen-age example.
        index = index - 1

        dt = New DataTable()


        dt.Columns.Add("Time", GetType(Double))
        dt.Columns.Add("RECONSTRUCTED Lat", GetType(Double))
        dt.Columns.Add("Long", GetType(Double))
        dt.Columns.Add("CALCULATED From-To", GetType(String))
        dt.Columns.Add("Velocity (cm/yr)", GetType(Double))
        dt.Columns.Add("Angle", GetType(Double))


        dt.Columns.Add("Stagepole Lat", GetType(Double))
        dt.Columns.Add("Stagepole Long", GetType(Double))
        dt.Columns.Add("Stagepole Angle", GetType(Double))
        dt.Columns.Add("Omega(Deg/Ma)", GetType(Double))



        ti = Abs(CDbl(Text3.Text))


        ' Each pass j compares sample j with sample j + 1 and stores the results at j + 1, so
        ' results for slot 0 are never filled.
        For j = 0 To index - 1

            '*********************************************************************************
            'Simple Angle Used

            'STAGE ANGLE (SIMPLE ANGLE)

            angle(datay(j), datax(j), datay(j + 1), datax(j + 1), TotalAngle(j + 1))

            '********************************************************************************

            lon = datay(j)
            ' The longitude goes into the declination argument and the latitude into the
            ' inclination argument, matching how CARTESIAN places them.
            lat = datax(j)
            tlon = datay(j + 1)
            tlat = datax(j + 1)

            '5/7/2013

            Dim flipflop As Double

            ' The sign is +1 unless a directional mode finds motion to the south or the west.
            flipflop = 1.0#

            If RadioButton4.Checked Then
                'North-South

                If tlat < lat Then
                    flipflop = -1.0#
                End If

                ' Both longitudes are set to their mean, so the arc measures only the latitude
                ' change: latitudes 10 and 12 at step 10 give 2 * 111.195 * 100000 / 10000000,
                ' about 2.22 cm/yr.
                temp = (tlon + lon) / 2
                lon = temp : tlon = temp ' Across Latitude; Velocity in N-S direction
            End If


            If RadioButton5.Checked Then
                'East-West

                If tlon < lon Then
                    flipflop = -1.0#
                End If

                '5/7/2013 Change lat and lon differencing for East-West sense
                temp = (tlat + lat) / 2
                lat = temp : tlat = temp 'Across longitude; Velocity; East-West direction
            End If

            Calc_Velocity(lon, lat, tlon, tlat, ti, apwkm, apwspeed)

            stageangle(j + 1) = apwspeed * flipflop
            ' The earlier rotation angle is negated before adder combines it with the next
            ' rotation; the resulting pole and angle become the stage pole columns.
            modangle = angleD(j) * -1

            adder(latD(j), lonD(j), modangle, latD(j + 1), lonD(j + 1), (angleD(j + 1)), rlat, rlon, Angle_Diff)


            rlon2 = rlon
            rlat2 = rlat

            ' Angular rate per unit of time; only its magnitude is kept for the Omega column.
            tempangle = Angle_Diff / ti

            rlatA(j + 1) = rlat2
            rlonA(j + 1) = rlon2

            rangleA(j + 1) = (Angle_Diff)


            diffAa(j + 1) = Abs(tempangle)


        Next j

        Dim r As DataTable

        ' Rows run from j = 1 to index - 1, so the extra samples before the start and after the
        ' end never get rows; in the example there are 11 rows for times 0 to 100, the last
        ' labelled 100-110.
        For j = 1 To index - 1

            r = dt
            row = dt.NewRow()
            row("Time") = plateA1(j)
            row("RECONSTRUCTED Lat") = Format(datax(j), "0.0")
            row("Long") = Format(datay(j), "0.0")
            ' Rows at time 0 show "---" and zero speed and angle, and their stage pole and omega
            ' cells stay empty.
            If (plateA1(j) <> 0) Then

                row("CALCULATED From-To") = (plateA1(j).ToString + "-" + plateA1(j + 1).ToString)
                ' Values pass through Format, so the table holds rounded numbers: 2.2239 is stored
                ' as 2.22.
                row("Velocity (cm/yr)") = Format(stageangle(j + 1), "0.00")
                row("Angle") = Format(TotalAngle(j + 1), "0.0")
                row("Stagepole Lat") = Format(rlatA(j + 1), "0.0")
                row("Stagepole Long") = Format(rlonA(j + 1), "0.0")
                row("Stagepole Angle") = Format(rangleA(j + 1), "0.0")
                row("Omega(Deg/Ma)") = Format(diffAa(j + 1), "0.00")

            Else
                row("CALCULATED From-To") = "---"
                row("Velocity (cm/yr)") = "0.0"
                row("Angle") = "0.0"
            End If

            r.Rows.Add(row)
            r = Nothing

            gp(j) = "Calculated " + plateA1(j).ToString + "-" + plateA1(j + 1).ToString

            ' Column j of vgp is filled row by row: rows 1 to 3 with fixed values, rows 4 and 5
            ' with the typed point, and rows 6 to 10 with this sample's results and time.
            vgp(1, j) = 0.0 'Counter
            vgp(2, j) = 0.0 'Dummy
            vgp(3, j) = 1.0 'markersize

            vgp(4, j) = Val(Text5.Text)
            vgp(5, j) = Val(Text6.Text)

            vgp(6, j) = datax(j)

            vgp(7, j) = datay(j)
            vgp(8, j) = stageangle(j + 1)
            vgp(9, j) = rlatAa(j + 1)

            vgp(10, j) = plateA1(j)

        Next j

        dataV = New DataView(dt)

        ' The DataView bound here is also what the Excel export reads, so the export has nothing
        ' to write until this has run.
        DataGridView1.DataSource = dataV

        filevgp = "Calculated path"
        ' Equals the number of table rows, 11 in the example.
        lenvgp = index - 1

        If (RadioButton1.Checked) Then

            Dim headlabel As String
            Dim rred As Integer
            Dim ggreen As Integer
            Dim bblue As Integer

            headlabel = "Latitude"
            rred = 0
            ggreen = 0
            bblue = 0

            ' The latitude plot uses all three colour values at 0; the speed plots use blue.
            Draw_XY(headlabel, index, plateA1, datax, rred, ggreen, bblue)
        End If


        If (RadioButton2.Checked) Or (RadioButton4.Checked) Or (RadioButton5.Checked) Then

            Dim headlabel As String
            Dim rred As Integer
            Dim ggreen As Integer
            Dim bblue As Integer

            rred = 0
            ggreen = 0
            bblue = 255

            If (RadioButton2.Checked) Then
                headlabel = "Velocity (cm/yr)"
            Else

                If (RadioButton4.Checked) Then
                    headlabel = "N-S Velocity (cm/yr)"
                Else
                    headlabel = "E-W Velocity (cm/yr)"
                End If
            End If

            Draw_XY(headlabel, index, plateA1, stageangle, rred, ggreen, bblue)

        End If

        If (RadioButton6.Checked) Then
            Dim headlabel As String
            Dim rred As Integer
            Dim ggreen As Integer
            Dim bblue As Integer

            headlabel = "Angular Velocity (omega, deg/Ma)"
            ' rred, ggreen and bblue are never assigned in this block, so they stay at 0 and the
            ' series is drawn in black.
            Draw_XY(headlabel, index, plateA1, diffAa, rred, ggreen, bblue)

        End If


    End Sub

    ''' <summary>
    ''' Builds one series from X_axis and Y_axis and adds it to Chart1 in the given colour; every
    ''' heading except "Latitude" is drawn as steps.
    ''' </summary>
    Private Sub Draw_XY(ByVal heading As String, ByVal numbers As Integer, ByVal X_axis() As Double, ByVal Y_axis() As Double, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer)


        Dim loop1 As Integer
        Dim rr As Integer
        Dim index As Integer
        Dim index2 As Integer


        Dim dataseries As SeriesCollection = New SeriesCollection()

        Dim DataS As Series

        Dim datafinal(1000) As Double
        Dim datafinal1(1000) As Double
        Dim e As Element
        Dim f As Element


        DataS = New Series

        Chart1.Visible = True


        DataS.Name = heading

        index = 1

        ' For speeds, each interval's value Y_axis(loop1 + 1) is drawn flat from X_axis(loop1) to
        ' X_axis(loop1 + 1): times 0 and 10 with value 3 give the points (0,3) and (10,3).
        If heading <> "Latitude" Then

            For loop1 = 1 To numbers

                datafinal(index) = X_axis(loop1)
                datafinal1(index) = Y_axis(loop1 + 1)

                datafinal(index + 1) = X_axis(loop1 + 1)
                datafinal1(index + 1) = Y_axis(loop1 + 1)

                index = index + 2

            Next loop1


            ' Only the first 2 * numbers - 3 points are added: with numbers 12, 21 points, which
            ' is ten full steps and the start of the eleventh.
            index2 = index - 2

            For loop1 = 1 To index2 - 2

                e = New Element

                e.XValue = datafinal(loop1)
                e.YValue = datafinal1(loop1)
                DataS.Elements.Add(e)
            Next loop1
        Else
            ' Latitude is plotted point by point from slot numbers - 1 back to slot 1, so slots 0
            ' and numbers are left out.
            For loop1 = numbers - 1 To 1 Step -1

                f = New Element

                f.XValue = X_axis(loop1)
                f.YValue = Y_axis(loop1)

                DataS.Elements.Add(f)

            Next loop1

        End If


        dataseries.Add(DataS)

        ' The colour goes on the default element of the one series just added.
        dataseries.Item(0).DefaultElement.Color = Color.FromArgb(red, green, blue)

        Chart1.SeriesCollection.Add(dataseries)


    End Sub
    ''' <summary>
    ''' Returns the arc between two positions in km and the speed over ti in cm/yr; 0.5 degree over
    ''' 5 gives 55.5975 km and 1.11195 cm/yr.
    ''' </summary>
    Public Sub Calc_Velocity(ByVal d1 As Double, ByVal i1 As Double, ByVal d2 As Double, ByVal i2 As Double, ByVal ti As Double, ByRef apwkm As Double, ByRef apwspeed As Double)

        Dim mysin As Double

        ' Both outputs are set to 0 when all four coordinates are zero or when the arc is zero.
        If d1 <> 0 Or i1 <> 0 Or d2 <> 0 Or i2 <> 0 Then

            ARC(d1, i1, d2, i2, mysin)

            If mysin = 0.0 Then
                apwkm = 0.0
                apwspeed = 0.0
                Exit Sub
            End If


            apwkm = mysin * 111.195

            apwspeed = apwkm * 100000.0#

            ' Double division does not throw, so a ti of zero produces an infinite speed here
            ' rather than an error.
            apwspeed = apwspeed / (ti * 1000000)

        Else

            apwkm = 0.0
            apwspeed = 0.0
        End If
    End Sub


    ''' <summary>
    ''' Returns the bearing from point 1 to point 2 in degrees, measured in the range 0 to 360.
    ''' </summary>
    Private Sub angle(ByVal lon1 As Double, ByVal lat1 As Double, ByVal lon2 As Double, ByVal lat2 As Double, ByRef psi As Double)
        Dim theta As Double

        ' OUTPUT: psi in degrees

        Const PI_180 As Double = 0.017453292519943295

        theta = lat2 - lat1
        Dim phi As Double
        phi = lon2 - lon1

        Dim bottom As Double
        Dim top As Double

        lon1 = lon1 * PI_180
        lat1 = lat1 * PI_180
        lon2 = lon2 * PI_180
        lat2 = lat2 * PI_180
        theta = theta * PI_180
        phi = phi * PI_180
        ' top and bottom are the east and north parts of the bearing; their signs choose the
        ' quadrant below instead of a single arctangent.
        top = Sin(lon2 - lon1) * Cos(lat2)
        bottom = Cos(lat1) * Sin(lat2) - Sin(lat1) * Cos(lat2) * Cos(lon2 - lon1)

        If top > 0 Then
            If bottom > 0 Then psi = Atan(top / bottom) / PI_180
            ' A positive top with a negative bottom lies between 90 and 180 degrees, so the angle
            ' is measured back from 180.
            If bottom < 0 Then psi = 180 - Atan(-top / bottom) / PI_180
            If bottom = 0 Then psi = 90
        End If

        If top < 0 Then
            If bottom > 0 Then psi = -Atan(-top / bottom) / PI_180
            If bottom < 0 Then psi = Atan(top / bottom) / PI_180 - 180
            If bottom = 0 Then psi = 270
        End If

        ' When top and bottom are both zero, psi is not assigned and keeps the value the caller
        ' passed in.
        If top = 0 Then
            If bottom > 0 Then psi = 0
            If bottom < 0 Then psi = 180
        End If

        ' Negative results wrap around: -30 becomes 330.
        If psi < 0 Then psi = 360 + psi
    End Sub

    Private Sub SimpleMean()

        Dim kount As Integer
        Dim loop1 As Integer
        Dim loop2 As Integer
        Dim st_set(11, 10000) As Double
        Dim st_set1(5000) As Double
        Dim st_set2(5000) As Double
        Dim j As Integer
        Dim i As Integer
        Dim mean As Double
        Dim delta As Double
        Dim m2 As Double
        Dim n As Double
        Dim onesigma As Double
        Dim average As Double

        i = 0

        For loop1 = 1 To kount

            If st_set(j, loop1) <> 0 Then st_set1(loop1) = st_set(j, loop1)

        Next loop1

        ' At least two values are needed, because the sample deviation divides by i - 1.
        If (i < 2) Then Exit Sub

        mean = 0.0
        m2 = 0.0
        n = 0.0#

        ' Running mean and sum of squared deviations in one pass: values 2 and 4 give a mean of 3
        ' and m2 of 2.
        For loop1 = 1 To i

            n = n + 1
            delta = st_set1(loop1) - mean
            mean = mean + delta / n
            m2 = m2 + delta * (st_set1(loop1) - mean)

        Next loop1

        ' Sample standard deviation: for 2 and 4, Sqrt(2 / 1) gives about 1.414.
        onesigma = Sqrt(m2 / (i - 1))
        average = mean
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' ==============================================================================
    End Sub

    Private Sub Chart1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Load

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub SaveAsWMFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsWMFToolStripMenuItem.Click
        Call SaveDotNetcharting(Chart1, "Velocity")
    End Sub

    Private Sub SaveAsExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsExcelToolStripMenuItem.Click
        '    Save DataGridview to Excel ; 7/2014

        Dim FileName As String = ""

        ' A file-open dialog is used with CheckFileExists off, so the user can type a new name to
        ' save under.
        Dim openWP As New OpenFileDialog
        With openWP
            .Title = "Save Graph to Excel file"

            .Filter = "Supported Formats|*.xls|Excel files (*.xls)|*.xls"
            .Multiselect = False
            .CheckFileExists = False
            ' The suggested file name starts with the plate from Text4.
            .FileName = Trim(Text4.Text) + "_" + "VS_"
            .FileName = .FileName + "_Point"


            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FileName = .FileName
            Else
                FileName = ""
            End If
        End With
        openWP.Dispose()

        If FileName = "" Then
            Exit Sub
        End If

        ' OpenMode.Output creates the file or overwrites an existing one, and file number 11 is
        ' fixed, so it must be closed before another export uses it.
        FileOpen(11, FileName, OpenMode.Output)

        Dim str As String


        ' Nine tab-separated fields; "Stagepole Angle" is not exported, and the rows below skip it
        ' in the same way so the columns stay aligned.
        str = "Time" & vbTab & "Lat" & vbTab & "Long" & vbTab & "From-To" & vbTab & "Velocity (cm/yr)" & vbTab & "Angle" & vbTab & "SP Lat" & vbTab & "SP LOng" & vbTab & "Omega (DEg/Ma)"

        PrintLine(11, str)

        Dim i1 As Integer

        Try
            ' DataSource is the DataView set in Button1_Click. Count and Item are late-bound, which
            ' needs Option Strict Off. Before any calculation DataSource is Nothing: the loop fails,
            ' the error is shown, and file 11 is closed all the same.
            For i1 = 0 To (DataGridView1.DataSource.Count - 1)
                str = ""

                str = DataGridView1.DataSource.Item(i1)("Time").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("RECONSTRUCTED Lat").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Long").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("CALCULATED From-To").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Velocity (cm/yr)").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Angle").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Stagepole Lat").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Stagepole Long").ToString
                str = str & vbTab & DataGridView1.DataSource.Item(i1)("Omega(Deg/Ma)").ToString

                PrintLine(11, str)

                'next row
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        Finally
            Dim insert_date(0) As Integer

            insert_date(0) = 11
            ' FileClose takes an array of file numbers; this one holds only 11.
            FileClose(insert_date)
        End Try

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        '2015 PLate ID change

        Dim Thinkform As PlatesId

        Thinkform = New PlatesId
        Thinkform.ShowDialog()

        ' Setting plate.Text fires TextBox1_TextChanged, which writes Selected_Plate and
        ' frmEditor.TextBox6 a second time when the text is numeric.
        plate.Text = Selected_Plate
        frmEditor.TextBox6.Text = Selected_Plate
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub

    Private Sub Frame2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame2.Enter

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plate.TextChanged
        ' Non-numeric text, including an empty box while typing, leaves Selected_Plate unchanged.
        If IsNumeric(plate.Text) Then
            Selected_Plate = plate.Text
            frmEditor.TextBox6.Text = Selected_Plate
        End If
    End Sub

    Private Sub Frame3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame3.Enter

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Unlike the plate box handler, this one does not update frmEditor.
        If IsNumeric(TextBox1.Text) Then
            Selected_Plate = TextBox1.Text
        End If
    End Sub

  
End Class
