Option Strict Off
Option Explicit On

' Reads an ESRI shapefile (the .shp main file of polygons or polylines in geographic coordinates,
' and its .dbf attribute table) into rsShapes, one record per shape: the .dbf fields first, then
' SHAPETYPE, PARTS, BOX (left empty), POINTS, LatArray2 and LongArray2. The parts of a multi-part
' shape follow one another in LatArray2/LongArray2 with a pen-up point (lat 99, lon 501) between
' them, and POINTS counts those too. A missing .dbf throws, and rsShapes keeps what it held.
Module ShapeModule
    Public rsShapes As ADODB.Recordset
    ' Loop counters of the "Read Shapefile" handler (frmEditor).
    Public i, j As Integer
    ' Filled by that handler: shape count, highest point index of each shape, points [shape, point].
    Public POLYS As Integer
    Public PolyInfo() As Integer
    Public LatA(,), LongA(,) As Single

    Public Sub Read_ShapeFile(ByVal FileName As String)
        Dim rs As New ADODB.Recordset
        Dim ns, nd, nf, nRec, nParts, nPoints, shapeType, maxPoints As Integer
        Dim p, q, k, part, first, last, n As Integer
        Dim headLen, recLen As Short
        Dim b As Byte
        Dim fname(), ftype() As String
        Dim flen() As Integer
        Dim s As String
        Dim lat(), lon() As Double

        ' Both files are read with FileGet at 1-based byte positions, little-endian.
        nd = FreeFile()
        FileOpen(nd, IO.Path.ChangeExtension(FileName, ".dbf"), OpenMode.Binary, OpenAccess.Read)
        ns = FreeFile()
        FileOpen(ns, FileName, OpenMode.Binary, OpenAccess.Read)

        ' dBASE III header: header length, record length, then 32-byte field descriptors up to the
        ' 0x0D terminator (name, type letter, width).
        FileGet(nd, headLen, 9)
        FileGet(nd, recLen, 11)
        nf = 0
        ReDim fname(0), ftype(0), flen(0)
        p = 33
        FileGet(nd, b, p)
        Do While b <> &HD
            ReDim Preserve fname(nf), ftype(nf), flen(nf)
            s = Space(11)
            FileGet(nd, s, p)
            If InStr(s, Chr(0)) > 0 Then s = Left(s, InStr(s, Chr(0)) - 1)
            fname(nf) = s
            FileGet(nd, b, p + 11)
            ftype(nf) = Chr(b)
            FileGet(nd, b, p + 16)
            flen(nf) = b
            If ftype(nf) = "N" Or ftype(nf) = "F" Then
                rs.Fields.Append(fname(nf), ADODB.DataTypeEnum.adDouble)
            Else
                rs.Fields.Append(fname(nf), ADODB.DataTypeEnum.adVarWChar)
            End If
            nf = nf + 1
            p = p + 32
            FileGet(nd, b, p)
        Loop
        ' Six fields of its own (the import lists every field but the last six); the first three
        ' stay empty.
        rs.Fields.Append("SHAPETYPE", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("PARTS", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("BOX", ADODB.DataTypeEnum.adVariant)
        rs.Fields.Append("POINTS", ADODB.DataTypeEnum.adInteger)
        rs.Fields.Append("LatArray2", ADODB.DataTypeEnum.adVariant)
        rs.Fields.Append("LongArray2", ADODB.DataTypeEnum.adVariant)

        ' Records from byte 100: an 8-byte header (number, then the content length in 16-bit words,
        ' both big-endian), then the content: shape type, box, parts, points, each part's first
        ' point, the points (x, y). A null shape (type 0) has no parts. Z and M values follow the
        ' points and are skipped by the content length.
        nRec = 0
        maxPoints = 0
        p = 101
        Do While p + 7 <= LOF(ns)
            q = p + 8
            rs.AddNew()
            ReDim lat(-1), lon(-1)
            FileGet(ns, shapeType, q)
            If shapeType <> 0 Then
                FileGet(ns, nParts, q + 36)
                FileGet(ns, nPoints, q + 40)
                n = nPoints
                If nParts > 1 Then n = n + nParts - 1
                ReDim lat(n - 1), lon(n - 1)
                n = 0
                For part = 0 To nParts - 1
                    If part > 0 Then
                        lat(n) = 99
                        lon(n) = 501
                        n = n + 1
                    End If
                    FileGet(ns, first, q + 44 + 4 * part)
                    last = nPoints
                    If part < nParts - 1 Then FileGet(ns, last, q + 48 + 4 * part)
                    For k = first To last - 1
                        FileGet(ns, lon(n), q + 44 + 4 * nParts + 16 * k)
                        FileGet(ns, lat(n), q + 52 + 4 * nParts + 16 * k)
                        n = n + 1
                    Next
                Next
            End If

            ' The attribute record of the same position: a deletion flag byte, then the fields'
            ' fixed-width text.
            q = headLen + nRec * recLen + 2
            For k = 0 To nf - 1
                s = Space(flen(k))
                FileGet(nd, s, q)
                If ftype(k) = "N" Or ftype(k) = "F" Then
                    rs.Fields(k).Value = Val(s)
                Else
                    rs.Fields(k).Value = Trim(s)
                End If
                q = q + flen(k)
            Next
            rs.Fields("POINTS").Value = UBound(lat) + 1
            rs.Fields("LatArray2").Value = lat
            rs.Fields("LongArray2").Value = lon
            If UBound(lat) + 1 > maxPoints Then maxPoints = UBound(lat) + 1

            nRec = nRec + 1
            ' The next record, past this one's content (its length read byte by byte).
            n = 0
            For k = 4 To 7
                FileGet(ns, b, p + k)
                n = n * 256 + b
            Next
            p = p + 8 + 2 * n
        Loop
        FileClose(ns, nd)

        ' Room for the handler, which fills PolyInfo(1..n) and LatA/LongA(1..n, 0..POINTS - 1).
        ReDim PolyInfo(nRec)
        ReDim LatA(nRec, maxPoints), LongA(nRec, maxPoints)
        rsShapes = rs
    End Sub
End Module
