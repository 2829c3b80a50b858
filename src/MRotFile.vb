Module MRotFile

    ' One line of a PLATES/GPlates rotation file: movingPlate age poleLat poleLon angle fixedPlate
    ' !comment. The rotation carries movingPlate from today's place to its place at Age, relative
    ' to Fixed.
    Public Structure ROTREC
        Public Moving As Integer
        Public Age As Double
        Public Lat As Double
        Public Lon As Double
        Public Ang As Double
        Public Fixed As Integer
        Public Comment As String
    End Structure

    ' The loaded model: RotRecs(1..Parlen) in file order, and for each moving plate the indexes of
    ' its lines, in the same order (read by rotfnd).
    Public Parlen As Integer
    Public RotRecs() As ROTREC
    Public PlateRecs As New Dictionary(Of Integer, List(Of Integer))

    ''' <summary>
    ''' Loads a rotation file and sets nrec (the callers pass Parlen) to its number of lines kept.
    ''' Blank lines and moving plate 999 (comment lines in these files) are skipped. A line with
    ''' fewer than six numbers, or a file with no rotation, throws, and the model loaded before
    ''' stays.
    ''' </summary>
    Public Sub Open(ByVal fileName As String, ByRef nrec As Integer)
        Dim recs As New List(Of ROTREC)
        Dim rec As ROTREC
        Dim nf, k, lineno As Integer
        Dim tline As String
        Dim part() As String

        nf = FreeFile()
        FileOpen(nf, fileName, OpenMode.Input)
        Try
            Do While Not EOF(nf)
                tline = LineInput(nf)
                lineno = lineno + 1
                rec.Comment = ""
                k = InStr(tline, "!")
                If k > 0 Then
                    rec.Comment = Trim(Mid(tline, k + 1))
                    tline = Left(tline, k - 1)
                End If
                part = tline.Split(CType(Nothing, Char()), StringSplitOptions.RemoveEmptyEntries)
                If part.Length = 0 Then Continue Do
                If part.Length < 6 Then Throw New FormatException(fileName & ", line " & lineno & ": not a rotation line")
                For k = 0 To 5
                    If Not IsNumeric(part(k)) Then Throw New FormatException(fileName & ", line " & lineno & ": '" & part(k) & "' is not a number")
                Next
                rec.Moving = Val(part(0))
                rec.Age = Val(part(1))
                rec.Lat = Val(part(2))
                rec.Lon = Val(part(3))
                rec.Ang = Val(part(4))
                rec.Fixed = Val(part(5))
                If rec.Moving <> 999 Then recs.Add(rec)
            Loop
        Finally
            FileClose(nf)
        End Try
        If recs.Count = 0 Then Throw New FormatException(fileName & ": no rotation lines")
        keep_model(recs)
        nrec = Parlen
    End Sub

    ''' <summary>
    ''' Writes the loaded model as a .rot file, one line per rotation, numbers with a '.' decimal
    ''' point.
    ''' </summary>
    Public Sub WriteRotFile(ByVal fileName As String)
        Dim nf, i As Integer
        Dim tline As String

        nf = FreeFile()
        FileOpen(nf, fileName, OpenMode.Output)
        Try
            For i = 1 To Parlen
                With RotRecs(i)
                    tline = num(.Moving, "000") & "  " & num(.Age, "0.0###") & "  " & num(.Lat, "0.0000") & "  " & num(.Lon, "0.0000") & "  " & num(.Ang, "0.0000") & "  " & num(.Fixed, "000")
                    If .Comment <> "" Then tline = tline & "  !" & .Comment
                End With
                PrintLine(nf, tline)
            Next
        Finally
            FileClose(nf)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the loaded model by one in which every plate turns directly about refPlate (its
    ''' fixed plate), at each of the model's ages: rotfnd then NewRef. refPlate itself gets a zero
    ''' rotation relative to plate 0 at those ages, so it becomes the frame. Ages at which the model
    ''' does not reach refPlate are left out. refPlate 0 flattens every plate circuit onto plate 0.
    ''' </summary>
    Public Sub RecalculateToPlate(ByVal refPlate As Integer)
        Dim ages As New List(Of Double)
        Dim byplate As New SortedDictionary(Of Integer, List(Of ROTREC))
        Dim rec As ROTREC
        Dim i, n As Integer
        Dim found As Boolean

        If Parlen = 0 Then Exit Sub
        For i = 1 To Parlen
            If Not ages.Contains(RotRecs(i).Age) Then ages.Add(RotRecs(i).Age)
        Next
        ages.Sort()
        For Each age As Double In ages
            rotfnd(age, n)
            found = (refPlate = 0)
            For i = 1 To n
                If PlateA(i) = refPlate Then found = True
            Next
            If Not found Then Continue For
            If refPlate <> 0 Then NewRef(refPlate, n)
            For i = 1 To n
                rec.Moving = PlateA(i) : rec.Age = age : rec.Fixed = refPlate
                rec.Lat = RotLat(i) : rec.Lon = RotLong(i) : rec.Ang = RotAng(i)
                rec.Comment = "recalculated relative to " & refPlate
                If PlateA(i) = refPlate Then
                    rec.Lat = 90 : rec.Lon = 0 : rec.Ang = 0 : rec.Fixed = 0
                End If
                If Not byplate.ContainsKey(rec.Moving) Then byplate.Add(rec.Moving, New List(Of ROTREC))
                byplate(rec.Moving).Add(rec)
            Next
        Next
        If byplate.Count = 0 Then Exit Sub
        keep_model(byplate.Values.SelectMany(Function(l) l).ToList())
    End Sub

    ' Makes recs the loaded model.
    Private Sub keep_model(ByVal recs As List(Of ROTREC))
        Dim i As Integer

        ReDim RotRecs(recs.Count)
        PlateRecs = New Dictionary(Of Integer, List(Of Integer))
        For i = 1 To recs.Count
            RotRecs(i) = recs(i - 1)
            If Not PlateRecs.ContainsKey(RotRecs(i).Moving) Then PlateRecs.Add(RotRecs(i).Moving, New List(Of Integer))
            PlateRecs(RotRecs(i).Moving).Add(i)
        Next
        Parlen = recs.Count
    End Sub

    Private Function num(ByVal x As Double, ByVal pattern As String) As String
        num = x.ToString(pattern, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
