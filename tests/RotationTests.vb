Public Class RotationTests
    Implements IDisposable

    ' Plate 201 moves relative to 701, 701 relative to 000 (the absolute frame). The 999 line is a
    ' comment line of these files.
    Private Const MODEL As String =
        "701   0.0   90.0    0.0    0.0  000 !Africa" & vbLf &
        "701  10.0   20.0   30.0   -5.0  000 !" & vbLf &
        "701  20.0   25.0   35.0  -10.0  000" & vbLf &
        "999   0.0   90.0    0.0    0.0  999 !cross-over" & vbLf & vbLf &
        "201   0.0   90.0    0.0    0.0  701" & vbLf &
        "201  20.0   60.0  -40.0   12.0  701 !South America" & vbLf

    Private ReadOnly tmp As String = Path.GetTempFileName()

    Public Sub New()
        ' As load_default sets them at start; ROFN3 (adder) reads them.
        OPENSAVE.PI = Math.Atan(1) * 4
        OPENSAVE.pie = OPENSAVE.PI / 180
        [Global].Selected_Plate = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(tmp)
    End Sub

    Private Sub LoadModel(text As String)
        IO.File.WriteAllText(tmp, text)
        MRotFile.Open(tmp, MRotFile.Parlen)
    End Sub

    ' Where the RotArray entry of plate turns the point (lat, lon).
    Private Function ByPlate(plate As Integer, n As Integer, lat As Double, lon As Double) As Double()
        For i = 1 To n
            If RotArray.PlateA(i) = plate Then
                RotationModule.rotate(RotArray.RotLat(i), RotArray.RotLong(i), RotArray.RotAng(i), lat, lon)
                Return {lat, lon}
            End If
        Next
        Throw New Exception("plate " & plate & " not found")
    End Function

    Private Function Turned(pLat As Double, pLon As Double, ang As Double, lat As Double, lon As Double) As Double()
        RotationModule.rotate(pLat, pLon, ang, lat, lon)
        Return {lat, lon}
    End Function

    Private Shared Sub Near(expected As Double(), actual As Double(), Optional tol As Double = 0.001)
        Assert.InRange(actual(0), expected(0) - tol, expected(0) + tol)
        Dim dlon = ((actual(1) - expected(1)) Mod 360 + 540) Mod 360 - 180
        Assert.InRange(dlon, -tol, tol)
    End Sub

    <Fact>
    Public Sub Rotate_EquatorPointAboutNorthPole_AndEulerRotateAgrees()
        Near({0, 90}, Turned(90, 0, 90, 0, 0), 0.000000001)

        OPENSAVE.LAT = 30 : OPENSAVE.LO = 40 : OPENSAVE.V9 = 25
        Dim x As Object = 10, y As Object = -20
        EULSUB.euler_rotate(1, Nothing, Nothing, "r", Nothing)
        OPENSAVE.LAT = 0 ' the pole was kept by logisk 1
        EULSUB.euler_rotate(2, x, y, "r", 1)
        Near(Turned(30, 40, 25, 10, -20), {CDbl(x), CDbl(y)}, 0.000000001)
    End Sub

    <Fact>
    Public Sub CalcVgprot_CarriesPointOntoPoint_AndAntipodeRule()
        Dim eLat, eLon, ang As Double
        ' A southern pole (-30, 50) taken to the north pole: its antipode gives the pole, ang - 180
        ' turns the pole itself.
        RotationModule.calc_vgprot(30, 230, 90, 0, eLat, eLon, ang)
        Assert.Equal(90, Turned(eLat, eLon, ang - 180, -30, 50)(0), 9)
    End Sub

    <Fact>
    Public Sub Rotfnd_ComposesPlateCircuit_AtAndBetweenModelAges()
        Dim n As Integer
        LoadModel(MODEL)
        Assert.Equal(5, MRotFile.Parlen)

        ' At 20 Ma both lines are in the file: 201 turns about 701, then 701 about 000.
        RotationModule.rotfnd(20, n)
        Assert.Equal(2, n)
        Near(Turned(25, 35, -10, 5, 15), ByPlate(701, n, 5, 15))
        Dim onSA = Turned(60, -40, 12, -10, 300)
        Near(Turned(25, 35, -10, onSA(0), onSA(1)), ByPlate(201, n, -10, 300))

        ' At 10 Ma 201 is half-way along its 0-20 Ma stage; at 5 Ma 701 is half-way to its 10 Ma line.
        RotationModule.rotfnd(10, n)
        onSA = Turned(60, -40, 6, -10, 300)
        Near(Turned(20, 30, -5, onSA(0), onSA(1)), ByPlate(201, n, -10, 300))
        RotationModule.rotfnd(5, n)
        Near(Turned(20, 30, -2.5, 5, 15), ByPlate(701, n, 5, 15))

        ' Older than the model: no plate.
        RotationModule.rotfnd(25, n)
        Assert.Equal(0, n)
    End Sub
End Class
