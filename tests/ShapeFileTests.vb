''' <summary>
''' Builds a small polygon shapefile and its dBase attribute table byte by byte, then checks what
''' ShapeModule.Read_ShapeFile makes of them: names, plate numbers, point counts, and latitude and
''' longitude arrays with a pen-up point between parts. WritePair writes the pair, using Big for the
''' big-endian shapefile fields, and TwoPolygons gives it one one-part polygon and one two-part
''' polygon. The second test deletes the .dbf and checks that a failed read leaves the earlier
''' recordset in place.
''' </summary>
Public Class ShapeFileTests
    Implements IDisposable
    ''' <summary>
    ''' A new name per instance; xUnit builds an instance for each test, so no two tests share
    ''' files, and Dispose deletes the folder.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "shapetest_" & Guid.NewGuid().ToString("N"))

    ' Writes dir\t.shp (polygons; each part given as x0,y0,x1,y1,...) and dir\t.dbf (NAME C10,
    ' PLATE N5) with one row per shape; returns the .shp path.
    Private Function WritePair(ByVal shapes()()() As Double, ByVal names() As String, ByVal plates() As Integer) As String
        Directory.CreateDirectory(dir)
        Dim recs As New MemoryStream
        Dim w As New BinaryWriter(recs)
        For r = 0 To shapes.Length - 1
            Dim parts = shapes(r), n = parts.Sum(Function(pp) pp.Length \ 2)
            ' Record header: the record number counting from 1, then the content length in 16-bit
            ' words. Content is 44 bytes of type, box and counts, plus 4 per part and 16 per
            ' point, so sq1 gives 44 + 4 + 64 = 112 bytes, or 56 words.
            w.Write(Big(r + 1)) : w.Write(Big((44 + 4 * parts.Length + 16 * n) \ 2))
            w.Write(5) : w.Write(New Byte(31) {}) : w.Write(parts.Length) : w.Write(n)
            Dim start = 0
            ' Part starts are point indices, not coordinate indices, so the two-part shape gets 0
            ' and 4.
            For Each pp In parts : w.Write(start) : start += pp.Length \ 2 : Next
            For Each pp In parts : For Each c In pp : w.Write(c) : Next : Next
        Next
        Dim shp As New BinaryWriter(IO.File.Create(Path.Combine(dir, "t.shp")))
        ' The file length in words counts the 100-byte header as well as the records.
        shp.Write(Big(9994)) : shp.Write(New Byte(19) {}) : shp.Write(Big(CInt((100 + recs.Length) \ 2)))
        shp.Write(1000) : shp.Write(5) : shp.Write(New Byte(63) {}) : shp.Write(recs.ToArray()) : shp.Close()

        Dim dbf As New BinaryWriter(IO.File.Create(Path.Combine(dir, "t.dbf")))
        ' Header length 97 is the 32-byte header, two 32-byte field descriptors and the 0x0D
        ' terminator; record length 16 is the deletion flag plus 10 + 5.
        dbf.Write(New Byte() {3, 124, 1, 1}) : dbf.Write(names.Length) : dbf.Write(CShort(97)) : dbf.Write(CShort(16)) : dbf.Write(New Byte(19) {})
        For Each f In {Tuple.Create("NAME", "C"c, 10), Tuple.Create("PLATE", "N"c, 5)}
            dbf.Write(Text.Encoding.ASCII.GetBytes(f.Item1.PadRight(11, Chr(0)))) : dbf.Write(CByte(AscW(f.Item2)))
            dbf.Write(New Byte(3) {}) : dbf.Write(CByte(f.Item3)) : dbf.Write(New Byte(14) {})
        Next
        dbf.Write(CByte(&HD))
        For r = 0 To names.Length - 1
            ' The leading space marks the row as not deleted; a name over 10 characters or a plate
            ' over 5 digits would outgrow the 16 bytes declared.
            dbf.Write(Text.Encoding.ASCII.GetBytes(" " & names(r).PadRight(10) & plates(r).ToString().PadLeft(5)))
        Next
        dbf.Write(CByte(&H1A)) : dbf.Close()
        Return Path.Combine(dir, "t.shp")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' On a little-endian machine, reversing BitConverter's bytes gives the big-endian order the
    ''' shapefile's header fields need.
    ''' </summary>
    Private Shared Function Big(ByVal x As Integer) As Byte()
        Dim b = BitConverter.GetBytes(x) : Array.Reverse(b) : Return b
    End Function

    Friend Function TwoPolygons() As String
        Dim sq1 = New Double() {10, 50, 10, 60, 20, 60, 10, 50}
        Dim sq2a = New Double() {-30, -10, -30, 0, -20, -10, -30, -10}
        Dim sq2b = New Double() {100, 5, 110, 5, 100, 15, 100, 5}
        Return WritePair({New Double()() {sq1}, New Double()() {sq2a, sq2b}}, {"Baltica", "Two parts"}, {302, 701})
    End Function

    <Fact>
    Public Sub ReadsShapesAndAttributes()
        ShapeModule.Read_ShapeFile(TwoPolygons())
        Dim rs = ShapeModule.rsShapes
        Assert.Equal(2, rs.RecordCount)
        rs.MoveFirst()
        Assert.Equal("Baltica", rs.Fields("NAME").Value)
        Assert.Equal(302.0, rs.Fields("PLATE").Value)
        Assert.Equal(4, rs.Fields("POINTS").Value)
        Assert.Equal(New Double() {50, 60, 60, 50}, rs.Fields("LatArray2").Value)
        rs.MoveNext()
        ' Two parts of four points, with a pen-up point (lat 99, lon 501) between them.
        Assert.Equal(9, rs.Fields("POINTS").Value)
        Assert.Equal(New Double() {-10, 0, -10, -10, 99, 5, 5, 15, 5}, rs.Fields("LatArray2").Value)
        Assert.Equal(New Double() {-30, -30, -20, -30, 501, 100, 110, 100, 100}, rs.Fields("LongArray2").Value)
        Assert.True(ShapeModule.LatA.GetUpperBound(1) >= 8)
    End Sub

    <Fact>
    Public Sub MissingDbfThrowsAndKeepsThePreviousShapes()
        Dim shp = TwoPolygons()
        ShapeModule.Read_ShapeFile(shp)
        Dim before = ShapeModule.rsShapes
        IO.File.Delete(Path.ChangeExtension(shp, ".dbf"))
        Assert.ThrowsAny(Of IOException)(Sub() ShapeModule.Read_ShapeFile(shp))
        ' Same object: the failed read must not replace the recordset the previous read built.
        Assert.Same(before, ShapeModule.rsShapes)
    End Sub
End Class
