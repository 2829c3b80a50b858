Module RotArray

    ' The rotations rotfnd finds (1..n): plate id, and its pole latitude, longitude and angle.
    Public PlateA() As Integer
    Public RotLat(), RotLong(), RotAng() As Double

End Module
