Option Strict Off
Option Explicit On

' Reads an ESRI shapefile (the .shp main file of polygons or polylines in geographic coordinates,
' and its .dbf attribute table) into rsShapes, one record per shape: the .dbf fields first, then
' SHAPETYPE, PARTS, BOX (xmin, ymin, xmax, ymax), POINTS, LatArray2 and LongArray2. The parts of a
' multi-part shape follow one another in LatArray2/LongArray2 with a pen-up point (lat 99, lon 501)
' between them, and POINTS counts those too. A missing .dbf or a file that is not a polygon or
' polyline shapefile throws, and rsShapes keeps what it held.
Module ShapeModule
    Public rsShapes As ADODB.Recordset
    ' Loop counters of the "Read Shapefile" handler (frmEditor).
    Public i, j As Integer
    ' Filled by that handler: shape count, highest point index of each shape, points [shape, point].
    Public POLYS As Integer
    Public PolyInfo() As Integer
    Public LatA(,), LongA(,) As Single

    Public Sub Read_ShapeFile(ByVal FileName As String)
        Dim shp() As Byte
        Dim dbf() As Byte
        Dim rs As New ADODB.Recordset
        Dim shapeType, nParts, nPoints, nRec, nDbf, headLen, recLen As Integer
        Dim p, q, start, part, maxPoints, n, k, pt As Integer
        Dim fname(), ftype() As String
        Dim flen() As Integer
        Dim nf As Integer
        Dim s As String
        Dim lat(), lon() As Double
        Dim box(3) As Double

        shp = IO.File.ReadAllBytes(FileName)
        dbf = IO.File.ReadAllBytes(IO.Path.ChangeExtension(FileName, ".dbf"))

        ' Main file header: file code 9994 (big-endian), shape type (little-endian) at byte 32.
        If shp.Length < 100 OrElse BigInt(shp, 0) <> 9994 Then Throw New IO.InvalidDataException("Not a shapefile: " & FileName)
        shapeType = BitConverter.ToInt32(shp, 32)
        Select Case shapeType
            Case 3, 5, 13, 15, 23, 25
            Case Else
                Throw New IO.InvalidDataException("Not a polygon or polyline shapefile: " & FileName)
        End Select

        ' dBASE III header: record count, header length, record length, then 32-byte field
        ' descriptors up to the 0x0D terminator (name, type letter, width).
        nDbf = BitConverter.ToInt32(dbf, 4)
        headLen = BitConverter.ToInt16(dbf, 8)
        recLen = BitConverter.ToInt16(dbf, 10)
        nf = 0
        ReDim fname(0), ftype(0), flen(0)
        p = 32
        Do While dbf(p) <> &HD
            ReDim Preserve fname(nf), ftype(nf), flen(nf)
            fname(nf) = System.Text.Encoding.ASCII.GetString(dbf, p, 11).Split(Chr(0))(0)
            ftype(nf) = Chr(dbf(p + 11))
            flen(nf) = dbf(p + 16)
            If ftype(nf) = "N" Or ftype(nf) = "F" Then
                rs.Fields.Append(fname(nf), ADODB.DataTypeEnum.adDouble)
            Else
                rs.Fields.Append(fname(nf), ADODB.DataTypeEnum.adVarWChar)
            End If
            nf = nf + 1
            p = p + 32
        Loop
        rs.Fields.Append("SHAPETYPE", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("PARTS", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("BOX", ADODB.DataTypeEnum.adVariant)
        rs.Fields.Append("POINTS", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("LatArray2", ADODB.DataTypeEnum.adVariant)
        rs.Fields.Append("LongArray2", ADODB.DataTypeEnum.adVariant)

        ' Records: 8-byte big-endian header (number, content length in 16-bit words), then the
        ' content; a null shape (type 0) has no parts. Z and M values follow the points and are
        ' skipped by the content length.
        nRec = 0
        maxPoints = 0
        p = 100
        Do While p + 8 <= shp.Length
            q = p + 8
            rs.AddNew()
            nParts = 0
            nPoints = 0
            ReDim lat(-1), lon(-1)
            ReDim box(3)
            If BitConverter.ToInt32(shp, q) <> 0 Then
                For k = 0 To 3
                    box(k) = BitConverter.ToDouble(shp, q + 4 + 8 * k)
                Next
                nParts = BitConverter.ToInt32(shp, q + 36)
                nPoints = BitConverter.ToInt32(shp, q + 40)
                ReDim lat(nPoints + Math.Max(nParts - 1, 0) - 1), lon(nPoints + Math.Max(nParts - 1, 0) - 1)
                start = q + 44 + 4 * nParts
                n = 0
                For part = 0 To nParts - 1
                    If part > 0 Then
                        lat(n) = 99
                        lon(n) = 501
                        n = n + 1
                    End If
                    For pt = BitConverter.ToInt32(shp, q + 44 + 4 * part) To If(part = nParts - 1, nPoints, BitConverter.ToInt32(shp, q + 48 + 4 * part)) - 1
                        lon(n) = BitConverter.ToDouble(shp, start + 16 * pt)
                        lat(n) = BitConverter.ToDouble(shp, start + 16 * pt + 8)
                        n = n + 1
                    Next
                Next
            End If

            ' The attribute record of the same position: a deletion flag byte, then the fields'
            ' fixed-width text.
            If nRec >= nDbf Then Throw New IO.InvalidDataException("The .dbf has fewer records than the .shp has shapes.")
            start = headLen + nRec * recLen + 1
            For k = 0 To nf - 1
                s = Trim(System.Text.Encoding.Default.GetString(dbf, start, flen(k)))
                If ftype(k) = "N" Or ftype(k) = "F" Then
                    rs.Fields(k).Value = Val(s)
                Else
                    rs.Fields(k).Value = s
                End If
                start = start + flen(k)
            Next
            rs.Fields("SHAPETYPE").Value = shapeType
            rs.Fields("PARTS").Value = nParts
            rs.Fields("BOX").Value = box
            rs.Fields("POINTS").Value = lat.Length
            rs.Fields("LatArray2").Value = lat
            rs.Fields("LongArray2").Value = lon
            If lat.Length > maxPoints Then maxPoints = lat.Length

            nRec = nRec + 1
            p = q + 2 * BigInt(shp, p + 4)
        Loop

        ' Room for the handler, which fills PolyInfo(1..n) and LatA/LongA(1..n, 0..POINTS - 1).
        ReDim PolyInfo(nRec)
        ReDim LatA(nRec, maxPoints), LongA(nRec, maxPoints)
        rsShapes = rs
    End Sub

    ' A 4-byte big-endian integer (the file code and the record headers).
    Private Function BigInt(ByVal b() As Byte, ByVal p As Integer) As Integer
        Return (CInt(b(p)) << 24) Or (CInt(b(p + 1)) << 16) Or (CInt(b(p + 2)) << 8) Or b(p + 3)
    End Function
End Module
