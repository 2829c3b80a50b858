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

    ' The loaded model: RotRecs(1..Parlen) in file order; its moving plates in ascending order,
    ' PlateId(1..Nplates); the indexes of plate k's lines, in file order, in
    ' PlateRec(PlateFirst(k) .. PlateFirst(k + 1) - 1) (read by rotfnd and PlatesId).
    Public Parlen As Integer
    Public RotRecs() As ROTREC
    Public Nplates As Integer
    Public PlateId(), PlateFirst(), PlateRec() As Integer

    ''' <summary>
    ''' Loads a rotation file and sets nrec (the callers pass Parlen) to its number of lines kept.
    ''' Blank lines and moving plate 999 (comment lines in these files) are skipped. A line with
    ''' fewer than six numbers, or a file with no rotation, throws, and the model loaded before
    ''' stays.
    ''' </summary>
    Public Sub Open(ByVal fileName As String, ByRef nrec As Integer)
        Dim recs() As ROTREC
        Dim rec As ROTREC
        Dim nf, n, k, m As Integer
        Dim tline As String
        Dim part() As String
        Dim x(6) As Double

        ReDim recs(0)
        n = 0
        nf = FreeFile()
        FileOpen(nf, fileName, OpenMode.Input)
        Try
            Do While Not EOF(nf)
                tline = LineInput(nf)
                rec.Comment = ""
                k = InStr(tline, "!")
                If k > 0 Then
                    rec.Comment = Trim(Mid(tline, k + 1))
                    tline = Left(tline, k - 1)
                End If
                part = Split(Replace(tline, vbTab, " "), " ")
                m = 0
                For k = 0 To UBound(part)
                    If part(k) <> "" Then
                        m = m + 1
                        If m <= 6 Then
                            If Not IsNumeric(part(k)) Then Throw New FormatException()
                            x(m) = Val(part(k))
                        End If
                    End If
                Next
                If m > 0 And m < 6 Then Throw New FormatException()
                If m > 0 Then
                    rec.Moving = x(1) : rec.Age = x(2) : rec.Lat = x(3)
                    rec.Lon = x(4) : rec.Ang = x(5) : rec.Fixed = x(6)
                    If rec.Moving <> 999 Then
                        n = n + 1
                        ReDim Preserve recs(n)
                        recs(n) = rec
                    End If
                End If
            Loop
        Finally
            FileClose(nf)
        End Try
        If n = 0 Then Throw New FormatException(fileName & ": no rotation lines")
        keep_model(recs, n)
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
    ''' Each new line keeps the comment of the plate's line at that age, or at an age where the
    ''' plate has no line of its own, the plate's name (plate_name, which PlatesId lists).
    ''' </summary>
    Public Sub RecalculateToPlate(ByVal refPlate As Integer)
        Dim recs() As ROTREC
        Dim i, n, m As Integer
        Dim age, nxt As Double
        Dim found, more As Boolean

        If Parlen = 0 Then Exit Sub
        ReDim recs(0)
        m = 0
        ' The model's ages, from the youngest up.
        age = RotRecs(1).Age
        For i = 1 To Parlen
            If RotRecs(i).Age < age Then age = RotRecs(i).Age
        Next
        more = True
        Do While more
            rotfnd(age, n)
            found = (refPlate = 0)
            For i = 1 To n
                If PlateA(i) = refPlate Then found = True
            Next
            If found Then
                If refPlate <> 0 Then NewRef(refPlate, n)
                ReDim Preserve recs(m + n)
                For i = 1 To n
                    m = m + 1
                    With recs(m)
                        .Moving = PlateA(i) : .Age = age : .Fixed = refPlate
                        .Lat = RotLat(i) : .Lon = RotLong(i) : .Ang = RotAng(i)
                        .Comment = plate_comment(PlateA(i), age)
                        If PlateA(i) = refPlate Then .Lat = 90 : .Lon = 0 : .Ang = 0 : .Fixed = 0
                    End With
                Next
            End If
            more = False
            For i = 1 To Parlen
                If RotRecs(i).Age > age And (Not more Or RotRecs(i).Age < nxt) Then nxt = RotRecs(i).Age : more = True
            Next
            age = nxt
        Loop
        If m = 0 Then Exit Sub
        ' The new lines plate by plate, each plate's in age order.
        keep_model(recs, m)
        ReDim recs(m)
        For i = 1 To m
            recs(i) = RotRecs(PlateRec(i))
        Next
        keep_model(recs, m)
    End Sub

    ' The index k of plate in PlateId(1..Nplates), 0 when no line moves it.
    Public Function plate_index(ByVal plate As Integer) As Integer
        Dim k As Integer

        plate_index = 0
        For k = 1 To Nplates
            If PlateId(k) = plate Then plate_index = k : Exit For
        Next
    End Function

    ' The first comment of plate k's lines (the plate's name in most models).
    Public Function plate_name(ByVal k As Integer) As String
        Dim i As Integer

        plate_name = ""
        For i = PlateFirst(k) To PlateFirst(k + 1) - 1
            If plate_name = "" Then plate_name = RotRecs(PlateRec(i)).Comment
        Next
    End Function

    ' The comment of plate's first line at age, or its name when it has no line there.
    Private Function plate_comment(ByVal plate As Integer, ByVal age As Double) As String
        Dim k, p As Integer

        p = plate_index(plate)
        plate_comment = plate_name(p)
        For k = PlateFirst(p + 1) - 1 To PlateFirst(p) Step -1
            If RotRecs(PlateRec(k)).Age = age Then plate_comment = RotRecs(PlateRec(k)).Comment
        Next
    End Function

    ' Makes recs(1..n) the loaded model, and lists its moving plates from the lowest id up.
    Private Sub keep_model(ByVal recs() As ROTREC, ByVal n As Integer)
        Dim i, k, m, plate As Integer
        Dim more As Boolean

        RotRecs = recs
        Parlen = n
        ReDim PlateId(n), PlateFirst(n + 1), PlateRec(n)
        Nplates = 0
        m = 0
        more = True
        Do While more
            ' The next higher plate id.
            more = False
            For i = 1 To n
                If (Nplates = 0 Or RotRecs(i).Moving > PlateId(Nplates)) And (Not more Or RotRecs(i).Moving < plate) Then plate = RotRecs(i).Moving : more = True
            Next
            If more Then
                Nplates = Nplates + 1
                PlateId(Nplates) = plate
                PlateFirst(Nplates) = m + 1
                For i = 1 To n
                    If RotRecs(i).Moving = plate Then
                        m = m + 1
                        PlateRec(m) = i
                    End If
                Next
            End If
        Loop
        PlateFirst(Nplates + 1) = m + 1
    End Sub

    ' x written by pattern with a '.' decimal point, as Open reads it back.
    Public Function num(ByVal x As Double, ByVal pattern As String) As String
        num = Replace(VB6.Format(x, pattern), ",", ".")
    End Function

End Module
