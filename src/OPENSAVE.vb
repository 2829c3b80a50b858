' Holds the program's shared state in module-level arrays and counters, and moves it to and from
' disk. Outline points live in h and v with count lencon, VGP records in gp and vgp with count
' lenvgp, and animation records in the ani arrays with count lenani. Each reader fills its arrays
' from index 1, or after the current count when merging, and then sets the count. CloseFile writes
' the arrays back out, picking the format from the file's three-letter extension. ARC and
' SaveDotNetcharting are standalone helpers for angular distance and PDF export of a chart.
Imports Microsoft.VisualBasic.Compatibility

Module OPENSAVE
    ''' <summary>
    ''' One outline point as stored on disk: two 4-byte Singles, which is why C97 files are opened
    ''' with a record length of 8.
    ''' </summary>
    Public Structure CONNEW
        Public CNLONG As Single
        Public CNLAT As Single
    End Structure
    ''' <summary>
    ''' Single shared buffer that every C97 record passes through on both FilePut and FileGet.
    ''' </summary>
    Public RECCON As CONNEW
    Public cgreen, cred, cblue, ngreen, nred, nblue, vgreen, vred, vblue, bgreen, bred, bblue As Object
    Public filename As String
    Public pts(30000) As Integer
    Public Xc(5000), Yc(5000), Zc(5000), vgp(10, 5000) As Double
    Public XFLAT(5000), YFLAT(5000) As Single
    Public EROT(5000), KM(5000), EKM(5000), EFLAT(5000) As Double
    Public pallat(5000) As Single
    Public shade95 As String
    Public shade95col As Object
    Public md_count As Integer
    Public gp(5000), glb(10) As String
    Public PoleDiff(5000) As Double
    Public lineW, vecred As Single
    Public md_zoom As Single
    Public screencorrection As Single
    Public Gridx As Integer
    Public Gridy As Integer
    Public Erow As Integer
    Public gridmode As String
    Public do_redraw As Boolean
    Public Plat As Double
    Public Plon As Double
    Public Omeg As Double
    Public vvgp As Integer
    Public sngX1 As Double
    Public sngY1 As Double
    Public splinename As String
    Public splineselect As String
    Public smooth As String
    Public ANGDIV As Double
    Public ANGACC As Double
    Public intervalue As Double
    Public prlat As Double
    Public prlong As Double
    Public A95REF As Double
    Public huskalat As Double
    Public huskalong As Double
    Public anitext(3000), anicon(3000), ANILAT(3000), ANILONG(3000), ANIANG(3000), anicom(3000), anicol(3000), tableani(6) As String
    Public fileani As String
    Public lenani As Integer
    ''' <summary>
    ''' Outline longitudes (h) and latitudes (v), used from index 1 up to lencon.
    ''' </summary>
    Public h(30000), v(30000) As Single
    Public addlat, addlong, addang As Double
    Public lenvgp As Integer
    Public filevgp As String
    ''' <summary>
    ''' Set to "y" to make the next OpenFile append instead of replace.
    ''' </summary>
    Public merge As String
    Public mo As String
    Public rlat, rlon As Single
    Public gm_pat As String
    Public lencon As Integer
    Public filecon As String
    Public sinc As Integer
    Public EA(4, 1), AL(4), BL(4) As Double
    Public PI, pie, circ As Double
    Public ct, cr, cf, CLAT, clon, maxalfa As Single
    Public cnet As String
    Public draw_study As String
    Public draw_a95 As String
    Public draw_dpdm As String
    Public draw_symbol As String
    Public draw_age As String
    Public draw_connect As String
    Public draw_dec As String
    Public vgptest As String
    Public draw_select As String
    Public symbol_select As Integer
    Public zx As Double
    Public zy As Double
    Public StatDec As Double
    Public StatInc As Double
    Public Stata95 As Double
    Public StatN As Double
    Public afilteron As Boolean
    Public afilter(10) As String
    Public kal As Double = 0
    Public ANG As Single
    Public nettest As String
    Public blank As Short
    Public LO As Double
    Public LAT As Double
    Public V9 As Double
    Public eulerlat As Double
    Public eulerlo As Double
    Public eulerv9 As Double
    Public south As String = ""
    Public alat As Double
    Public along As Double

    Public Tcancel As Short
    Const MB_YESNO As Short = 4, MB_ICONQUESTION As Short = 32, IDNO As Short = 7, MB_DEFBUTTON2 As Short = 256

    ''' <summary>
    ''' Saves the data set that matches the extension of filename, after asking before overwriting;
    ''' despite the name, it writes rather than closes.
    ''' </summary>
    Public Sub CloseFile(ByRef filename As String)
        Try

            Dim strtest As String
            Dim p1, filenam, fileext As String
            Dim fnum As Integer
            Dim i, p2 As Integer
            ' This local hides the module-level Tcancel, so the answer is not kept.
            Dim Tcancel As Short
            If Dir(filename, FileAttribute.Normal) <> "" Then
                Tcancel = MsgBox("Overwrite existing file?", MsgBoxStyle.YesNo _
                      + MsgBoxStyle.DefaultButton2)
                ' MsgBox returns 7 for No, and DefaultButton2 makes No the default, so pressing
                ' Enter does not overwrite.
                If Tcancel = IDNO Then Exit Sub
            End If
            fileext = UCase(Microsoft.VisualBasic.Right(filename, 3))
            p2 = Len(filename)

            ' Keeps the text after the last backslash, minus a 4-character extension: for
            ' "C:\d\afr.C97", p2 = 12, the last "\" is at i = 4, and Mid(filename, 5, 12 - 4 - 4)
            ' gives "afr".
            For i = 1 To p2
                If Mid(filename, i, 1) = "\" Then
                    p1 = i
                    filenam = Mid(filename, i + 1, p2 - 4 - i)
                End If
            Next i

            If fileext = "C97" Then
                filecon = filenam
                strtest = Dir(filename, FileAttribute.Normal)
                ' Random mode does not truncate, so a shorter outline written over a longer file
                ' would leave old records behind; OpenFile would then read them back, because it
                ' counts records as LOF / 8.
                If strtest <> "" Then
                    Kill(filename)
                End If
                fnum = FreeFile()
                FileOpen(fnum, filename, OpenMode.Random, , , 8)
                Dim icon As Integer
                For icon = 1 To lencon
                    RECCON.CNLONG = h(icon)
                    RECCON.CNLAT = v(icon)
                    ' Record numbers match the array index, so point icon becomes record icon.
                    FilePut(fnum, RECCON, icon)
                Next icon
                FileClose(fnum)

            End If
            Dim vgptall As Integer

            If fileext = "VGP" Then

                fnum = FreeFile()
                FileOpen(fnum, filename, OpenMode.Output, , , -1)

                ' Each VGP record is its name on one line, followed by ten values written as
                ' quoted "0.00" strings, the layout open_vgp reads back.
                For vgptall = 1 To lenvgp
                    PrintLine(fnum, gp(vgptall))
                    For i = 1 To 10
                        WriteLine(fnum, VB6.Format(vgp(i, vgptall), "0.00"))
                    Next i
                Next vgptall
                FileClose(fnum)
            End If
            If fileext = "A97" Then
                fnum = FreeFile()
                FileOpen(fnum, filename, OpenMode.Output, , , -1)
                Dim iani As Integer
                ' Writes five lines per record, in the same field order that open_ani and
                ' open_ani_filter read.
                For iani = 1 To lenani
                    PrintLine(fnum, anicon(iani))
                    PrintLine(fnum, ANILAT(iani))
                    PrintLine(fnum, ANILONG(iani))
                    PrintLine(fnum, ANIANG(iani))
                    PrintLine(fnum, anicom(iani))
                Next iani
                FileClose(fnum)
            End If
        Catch
            ' FileClose with no argument closes every open file, so whichever handle failed is
            ' released.
            FileClose()
            MsgBox("Error occurred trying to close file, please retry.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Loads a C97 outline into h and v, either replacing the current one or appending to it, and
    ''' records the file name in filecon.
    ''' </summary>
    Public Sub OpenFile(ByRef filename As String)

        Dim fnum As Integer
        Dim Lenrec, i As Integer
        Dim Lengthfile As Integer
        Try

            fnum = FreeFile()

            ' merge = "y" (Continent > Merge) appends after the loaded outline, as open_vgp does,
            ' behind a pen-up point (h = 501, v = 99); it holds for this one read.
            If merge = "y" Then h(lencon + 1) = 501 : v(lencon + 1) = 99 : Lenrec = lencon + 2 Else Lenrec = 1
            ' Cleared before the file is opened, so even a failed read does not leave merge set.
            merge = ""

            FileOpen(fnum, filename, OpenMode.Random, , , 8)

            Lengthfile = LOF(fnum)
            ' Number of 8-byte records. For example, with merge on and lencon = 100, the marker
            ' goes to index 101, a 50-record file fills 102 to 151, and lencon becomes 151.
            Lengthfile = CInt(Lengthfile / 8)

            For i = 1 To Lengthfile
                FileGet(fnum, RECCON, i)
                h(Lenrec) = RECCON.CNLONG
                v(Lenrec) = RECCON.CNLAT
                Lenrec = Lenrec + 1
            Next
            FileClose(fnum)
            ' Points are stored from index 1, so lencon equals the number of points held.
            lencon = Lenrec - 1
            filecon = filename
            Exit Sub

        Catch
            ' On failure lencon keeps its old value, though some of h and v may already be
            ' overwritten.
            MsgBox("Error encountered while trying to open file, please retry.", MsgBoxStyle.Exclamation, "Text Editor")
            FileClose(fnum)
        End Try
    End Sub
    ''' <summary>
    ''' Reads a VGP text file into gp and vgp. The parameters hide the module fields of the same
    ''' names, and any non-empty merge appends after lenvgp.
    ''' </summary>
    Public Sub open_vgp(ByVal filevgp As String, ByVal merge As String)
        Dim cc As Object
        Dim co, i, p As Integer
        If merge = "" Then p = 1 Else p = lenvgp + 1
        Try
            co = FreeFile()
            FileOpen(co, filevgp, OpenMode.Input, , , -1)

            ' Reading stops once slot 1998 is filled, whatever the file still holds.
            While Not EOF(co) And p < 1999
                gp(p) = LineInput(co)
                gp(p) = Trim(gp(p))
                ' A name of "0" is stored as an empty name.
                If gp(p) = "0" Then gp(p) = ""
                For i = 1 To 10
                    ' Input reads into an Object, and assigning it to the Double array converts
                    ' each field.
                    Input(co, cc)
                    vgp(i, p) = cc

                Next i
                p = p + 1
            End While
            FileClose(co)
            lenvgp = p - 1
        Catch
            FileClose(co)
            ' p only advances after a full record, so a record cut short by the error is not
            ' counted; if nothing was read and merge was off, lenvgp is left unchanged.
            If p > 1 Then lenvgp = p - 1
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Reads five-field animation records into the ani arrays. Merge works as in open_vgp. There is
    ''' no error handler here, so a failure reaches the caller with the file still open.
    ''' </summary>
    Public Sub open_ani(ByVal fileani As String, ByVal merge As String)
        Dim co, p As Integer
        If merge = "" Then
            p = 1
        Else
            p = lenani + 1
        End If
        co = FreeFile()

        FileOpen(co, fileani, OpenMode.Input, , , -1)

        While Not EOF(co)
            Input(co, anicon(p))
            Input(co, ANILAT(p))
            Input(co, ANILONG(p))
            Input(co, ANIANG(p))
            Input(co, anicom(p))
            p = p + 1
        End While

        FileClose(co)
        lenani = p - 1

    End Sub
    ''' <summary>
    ''' Reads animation records, always from slot 1, keeping only those that pass the filter. Each
    ''' record is read into slot p, and p advances only when the record is kept, so a rejected
    ''' record is overwritten by the next one.
    ''' </summary>
    Public Sub open_ani_filter(ByVal fileani As String)
        Dim p As Integer = 1
        Dim p1, leng As Integer
        Dim co As Integer
        co = FreeFile()

        Dim aok As Boolean
        FileOpen(co, fileani, OpenMode.Input, , , -1)

        While Not EOF(co)
            aok = True
            Input(co, anicon(p))
            Input(co, ANILAT(p))
            Input(co, ANILONG(p))
            Input(co, ANIANG(p))
            Input(co, anicom(p))
            leng = Len(anicon(p))
            ' Takes the name between the last backslash of anicon(p) and its 4-character
            ' extension, as CloseFile does.
            For i = 1 To leng
                If Mid(anicon(p), i, 1) = "\" Then
                    p1 = i
                    FILE = Mid(anicon(p), i + 1, leng - 4 - i)
                End If
            Next
            If afilteron Then
                ' afilter(0) is matched against the first three characters of the name, and
                ' afilter(1) to afilter(8) against its first character.
                If afilter(0) <> "" Then
                    If Trim(afilter(0)) = Microsoft.VisualBasic.Left(FILE, 3) Then
                        p = p + 1
                        ' Jumps to the end of the loop body, so a record matched by afilter(0) is
                        ' not counted again by the letter checks.
                        GoTo 100
                    End If
                End If

                For i = 1 To 8
                    If Trim(afilter(i)) <> "" Then
                        If Trim(afilter(i)) = Microsoft.VisualBasic.Left(FILE, 1) Then
                            p = p + 1
                            Exit For
                        End If
                    End If
                Next i

            Else
                p = p + 1
            End If
100:
        End While

        FileClose(co)
        lenani = p - 1

    End Sub

    ''' <summary>
    ''' Returns in arcangle the angle in degrees between two directions, taken from the dot product
    ''' of the unit vectors EULSUB.CARTESIAN gives for each.
    ''' </summary>
    Public Sub ARC(ByVal d1 As Double, ByVal i1 As Double, ByVal d2 As Double, ByVal i2 As Double, ByRef arcangle As Double)
        Dim con As Double
        Dim cosalfa, x1, x2, y1, y2, z1, z2 As Double
        con = Math.PI / 180.0#
        If d1 = d2 And i1 = i2 Then arcangle = 0.0# : Exit Sub
        EULSUB.CARTESIAN(1.0#, d1, i1, x1, y1, z1)
        EULSUB.CARTESIAN(1.0#, d2, i2, x2, y2, z2)
        cosalfa = (x1 * x2) + (y1 * y2) + (z1 * z2)

        ' Exactly 1 or -1 would make the square root below zero and divide by it, so those cases
        ' return 0 or 180 directly.
        If cosalfa = 1 Then arcangle = 0.0# : Exit Sub
        If cosalfa = -1 Then arcangle = 180.0# : Exit Sub

        ' Arccos written as pi/2 - atan(c / sqrt(1 - c^2)). For c = 0.5 this gives atan(0.577) =
        ' 30 degrees, so the result is 90 - 30 = 60 degrees.
        arcangle = (-Math.Atan(cosalfa / Math.Sqrt(-cosalfa * cosalfa + 1))) + (Math.PI / 2)
        arcangle = arcangle / con


    End Sub
    ''' <summary>
    ''' Asks for a PDF path and writes the late-bound chart object there. dialogname is the
    ''' suggested file name.
    ''' </summary>
    Public Sub SaveDotNetcharting(ByRef chart As Object, ByVal dialogname As String)
        Dim fn As String
        Dim sf As New Windows.Forms.SaveFileDialog
        Dim saved As String
        ' The format is set before the dialog opens, so it stays Pdf even if the user cancels.
        chart.ImageFormat = dotnetCHARTING.WinForms.ImageFormat.Pdf
        sf.Title = "Save Graph to PDF file"

        sf.Filter = "Supported Formats|*.pdf|PDFfiles (*.pdf)|*.pdf"
        sf.CheckFileExists = False
        sf.FileName = dialogname

        If sf.ShowDialog = Windows.Forms.DialogResult.OK Then
            fn = sf.FileName
        Else
            fn = ""
        End If
        sf.Dispose()

        If fn = "" Then Exit Sub


        ' The chart's temporary directory is pointed at the target folder before the stream is
        ' generated and saved through its FileManager.
        chart.TempDirectory = System.IO.Path.GetDirectoryName(fn)
        chart.FileName = fn
        Dim imageStream As System.IO.MemoryStream = chart.GetChartStream
        saved = chart.FileManager.SaveImage(imageStream)


    End Sub
End Module
