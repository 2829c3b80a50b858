' Shows the rows of parallel 1-based arrays in OPENSAVE (anicon, ANILAT, ANILONG, ANIANG, anicom,
' counted by lenani) in a grid, and changes them from menu commands. load_ani rebuilds the grid
' from the arrays. updateaniarray copies the grid back into the arrays after an edit, a row
' removal or a sort. Most menu handlers change the arrays first and then call load_ani. Others
' combine each row's three angles with dialog values through EULSUB.ROFN3, interpolate, sort, or
' write the rows to text files. A row-header click records the picked block in OPENSAVE.Gridx,
' Erow and Gridy, and the selection-based commands read those values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms
Friend Class frmAni
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set only in updateaniarray, from the grid's DataSource. load_ani declares its own local
    ''' DataView, so this field is not filled until the first updateaniarray call.
    ''' </summary>
    Dim DV As DataView
    ''' <summary>
    ''' The 1-based array index of the last picked row, set by both row-header handlers.
    ''' </summary>
    Public RowSelected As Integer
    ''' <summary>
    ''' The number of grid rows selected at the last row-header pick.
    ''' </summary>
    Public RowNumbers As Integer

    ''' <summary>
    ''' Shell-style sort in ascending order of Val(anicom). The gap starts at lenani and is halved
    ''' each round. At each gap, passes repeat until one pass makes no swap. With lenani 0 or 1 the
    ''' outer loop never runs.
    ''' </summary>
    Private Sub sortaniup()
        '----sorts ages in FRAME.ARRAY
        Dim ktemp As String
        Dim ktemp2 As Short
        Dim ktemp3 As Short
        Dim kswap As Short
        Dim kcomp, kcomp2 As Short
        kcomp = OPENSAVE.lenani
        Do While kcomp > 1
            ' Dividing a Short gives a Double, which is rounded back with banker's rounding. For
            ' lenani 5 the gaps are 2 (from 2.5) and then 1. For lenani 3 the gaps are 2 (from
            ' 1.5) and then 1.
            kcomp = kcomp / 2
            ' kswap stays 1 only when a whole pass makes no exchange, so the final gap-1 passes
            ' leave the rows fully ordered.
            Do
                kswap = 1
                For ktemp2 = 1 To OPENSAVE.lenani - kcomp
                    ktemp3 = ktemp2 + kcomp
                    ' Compares numbers, not text, so "10" sorts after "9". A non-numeric comment
                    ' reads as 0 and moves to the front.
                    If Val(OPENSAVE.anicom(ktemp2)) > Val(OPENSAVE.anicom(ktemp3)) Then
                        ' All five arrays are swapped together so that each row's continent,
                        ' angles and age stay aligned.
                        ktemp = OPENSAVE.anicon(ktemp3)
                        OPENSAVE.anicon(ktemp3) = OPENSAVE.anicon(ktemp2)
                        OPENSAVE.anicon(ktemp2) = ktemp
                        ktemp = OPENSAVE.ANILAT(ktemp3)
                        OPENSAVE.ANILAT(ktemp3) = OPENSAVE.ANILAT(ktemp2)
                        OPENSAVE.ANILAT(ktemp2) = ktemp
                        ktemp = OPENSAVE.ANILONG(ktemp3)
                        OPENSAVE.ANILONG(ktemp3) = OPENSAVE.ANILONG(ktemp2)
                        OPENSAVE.ANILONG(ktemp2) = ktemp
                        ktemp = OPENSAVE.ANIANG(ktemp3)
                        OPENSAVE.ANIANG(ktemp3) = OPENSAVE.ANIANG(ktemp2)
                        OPENSAVE.ANIANG(ktemp2) = ktemp
                        ktemp = OPENSAVE.anicom(ktemp3)
                        OPENSAVE.anicom(ktemp3) = OPENSAVE.anicom(ktemp2)
                        OPENSAVE.anicom(ktemp2) = ktemp
                        kswap = 0
                    End If
                Next ktemp2
            Loop Until kswap = 1
        Loop
    End Sub
    Private Sub frmAni_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Converts the screen and form sizes to twips, halves the difference and converts back,
        ' which centres the form on the primary screen.
        Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) / 2 - VB6.PixelsToTwipsY(Me.Height) / 2)
        Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) / 2 - VB6.PixelsToTwipsX(Me.Width) / 2)
        load_ani()
    End Sub
    ''' <summary>
    ''' Creates a fresh table on every call, so the grid always shows the current arrays. It is
    ''' called after each command that changes them.
    ''' </summary>
    Private Sub load_ani()
        ' Declare a DataTable and DataView.
        Dim Table As New DataTable
        ' Column order matters: Columns(0) is the one widened below, and updateaniarray reads the
        ' columns back by these exact names.
        Table.Columns.Add("Continent", GetType(String))
        Table.Columns.Add("EulerLat", GetType(Single))
        Table.Columns.Add("EulerLong", GetType(Single))
        Table.Columns.Add("EulerAngle", GetType(Single))
        Table.Columns.Add("AGE/Comment", GetType(Single))
        ' Array slot 0 is not used. Grid row r shows array index r+1. With lenani 0 the table is
        ' empty.
        For i = 1 To OPENSAVE.lenani
            Dim row As DataRow = Table.NewRow
            row("Continent") = OPENSAVE.anicon(i)
            row("EulerLat") = OPENSAVE.ANILAT(i)
            row("EulerLong") = OPENSAVE.ANILONG(i)
            row("EulerAngle") = OPENSAVE.ANIANG(i)
            row("AGE/Comment") = OPENSAVE.anicom(i)
            Table.Rows.Add(row)
        Next i
        ' Bind the DataGridView to the DataView.
        Dim DV As New DataView(Table)
        ' Binding a DataView rather than the table lets a column-header sort reorder the view.
        ' updateaniarray then copies rows back in the displayed order.
        DataGridView1.DataSource = DV
        DataGridView1.Columns(0).Width = 400
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shows frmAddEul, then sends every row's three values plus OPENSAVE.addlat, addlong and
    ''' addang through ROFN3. The three results replace the row. Nothing changes unless Tcancel is 0
    ''' after the dialog closes.
    ''' </summary>
    Public Sub mnuAddEul_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddEul.Click
        Dim vlat, vlong, vang As Double
        Dim vlat2, vlong2, vang2 As Double
        Dim eulerlat2, eulerlong2, eulerang2 As Double
        Dim i As Integer
        frmAddEul.ShowDialog()
        If OPENSAVE.Tcancel = 0 Then
            For i = 1 To OPENSAVE.lenani
                vlat = Val(OPENSAVE.ANILAT(i))
                vlong = Val(OPENSAVE.ANILONG(i))
                vang = Val(OPENSAVE.ANIANG(i))
                vlat2 = OPENSAVE.addlat
                vlong2 = OPENSAVE.addlong
                vang2 = OPENSAVE.addang
                Call EULSUB.ROFN3(vlat, vlong, vang, vlat2, vlong2, vang2, eulerlat2, eulerlong2, eulerang2)
                ' Wraps a negative longitude into 0 to 360. For example, -30 becomes 330.
                If eulerlong2 < 0 Then
                    eulerlong2 = 360 + eulerlong2
                End If
                ' Rounds to one decimal through Format. Str adds a leading space for positive
                ' numbers, and Trim removes it. For example, 12.345 gives "12.3".
                OPENSAVE.ANILAT(i) = Trim(Str(CDbl(VB6.Format(eulerlat2, "0.0"))))
                OPENSAVE.ANILONG(i) = Trim(Str(CDbl(VB6.Format(eulerlong2, "0.0"))))
                OPENSAVE.ANIANG(i) = Trim(Str(CDbl(VB6.Format(eulerang2, "0.0"))))
                ' Builds a fixed-column text line. The continent takes columns 1 to 9. Each later
                ' Left call cuts the line to 14, 20 and 28 characters, so latitude ends by column
                ' 14, longitude by 20 and angle by 28. The comment starts at column 29.
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anicon(i) & Space(15), 9)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILAT(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 14)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILONG(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 20)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANIANG(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 28)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.anicom(i)
                ' Caps the line at 60 characters. With a short comment, the 15 padding spaces
                ' leave the line shorter than 60.
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 60)
            Next i
            ' Reloads the grid so it shows the rotated values.
            Call load_ani()
        End If
    End Sub
    Private Sub mnuAF_Click()

    End Sub
    Public Sub mnuAniItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuaniitem.Click


    End Sub
    ''' <summary>
    ''' Copies the rows into the vgp table. Indexes 4 and 6 get latitude, 5 and 7 get longitude, and
    ''' 10 gets the numeric comment. lenvgp becomes lenani, and other vgp entries are left as they
    ''' are.
    ''' </summary>
    Public Sub mnuCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCopy.Click
        Dim i As Integer
        OPENSAVE.lenvgp = OPENSAVE.lenani
        For i = 1 To OPENSAVE.lenvgp
            OPENSAVE.vgp(4, i) = OPENSAVE.ANILAT(i)
            OPENSAVE.vgp(5, i) = OPENSAVE.ANILONG(i)
            OPENSAVE.vgp(6, i) = OPENSAVE.ANILAT(i)
            OPENSAVE.vgp(7, i) = OPENSAVE.ANILONG(i)
            OPENSAVE.vgp(10, i) = Val(OPENSAVE.anicom(i))
        Next i
    End Sub
    ''' <summary>
    ''' Works like mnuAddEul_Click but only on the picked rows Gridx to Erow. It needs a prior
    ''' row-header pick.
    ''' </summary>
    Public Sub mnuEulAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEulAdd.Click
        Dim vlat, vlong, vang As Double
        Dim vlat2, vlong2, vang2 As Double
        Dim eulerlat2, eulerlong2, eulerang2 As Double
        Dim Erow, Gridy, Gridx As Integer
        Dim i As Integer
        Dim Mesg As String

        ' Gridy is set to 1 only by the row-header handlers, so before any pick the command shows
        ' the message instead.
        If OPENSAVE.Gridx > 0 And OPENSAVE.Gridy = 1 Then
            frmAddEul.ShowDialog()
            If OPENSAVE.Tcancel = 0 Then
                Gridx = OPENSAVE.Gridx
                Erow = OPENSAVE.Erow
                ' Walks the contiguous block recorded at the last pick. If rows were added or
                ' removed since then, the indexes may point to different rows.
                For i = Gridx To Erow
                    vlat = Val(OPENSAVE.ANILAT(i))
                    vlong = Val(OPENSAVE.ANILONG(i))
                    vang = Val(OPENSAVE.ANIANG(i))
                    vlat2 = OPENSAVE.addlat
                    vlong2 = OPENSAVE.addlong
                    vang2 = OPENSAVE.addang
                    Call EULSUB.ROFN3(vlat, vlong, vang, vlat2, vlong2, vang2, eulerlat2, eulerlong2, eulerang2)
                    If eulerlong2 < 0 Then
                        eulerlong2 = 360 + eulerlong2
                    End If
                    OPENSAVE.ANILAT(i) = Trim(Str(CDbl(VB6.Format(eulerlat2, "0.0"))))
                    OPENSAVE.ANILONG(i) = Trim(Str(CDbl(VB6.Format(eulerlong2, "0.0"))))
                    OPENSAVE.ANIANG(i) = Trim(Str(CDbl(VB6.Format(eulerang2, "0.0"))))
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anicon(i) & Space(15), 9)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILAT(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 14)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILONG(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 20)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANIANG(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 28)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.anicom(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 60)
                Next i
                Call load_ani()
            End If
        Else
            Mesg = "Select (highlight) an Animation line first"
            MsgBox(Mesg, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
        End If
    End Sub

    ''' <summary>
    ''' Writes one tab-separated line per row, with five fields each followed by a tab. The default
    ''' file name ends in .xls, but the content is plain text.
    ''' </summary>
    Public Sub mnuExcel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExcel.Click
        Dim filewrite As String
        Dim jvar As Object
        Dim i As Integer
        ' InputBox returns an empty string on Cancel, so nothing is opened or written.
        filewrite = InputBox("Enter Path\FileName to write to:", "Write to Text File", OPENSAVE.gm_pat & "\animat.xls")
        If filewrite = "" Then
            Exit Sub
        Else
            FileOpen(1, filewrite, OpenMode.Output)
            For i = 1 To OPENSAVE.lenani
                jvar = ""
                ' Every operand is a string, so + and & both just concatenate here.
                jvar = OPENSAVE.anicon(i) + Chr(9) & OPENSAVE.ANILAT(i) + Chr(9) & OPENSAVE.ANILONG(i) + Chr(9) & OPENSAVE.ANIANG(i) & Chr(9) & OPENSAVE.anicom(i) & Chr(9)
                PrintLine(1, jvar)
            Next i
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' Before closing, shortens lenani to just before the first row whose continent is the empty
    ''' string. For example, lenani 5 with anicon(3) = "" gives 2. Placeholder rows hold a space,
    ''' and null grid cells become "0", so neither ends the list.
    ''' </summary>
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Dim PP As Object
        For PP = 1 To OPENSAVE.lenani
            If OPENSAVE.anicon(PP) = "" Then
                OPENSAVE.lenani = PP - 1
                Exit For
            End If
        Next PP
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes a numbered-segment text file. For each row it loads that row's continent file,
    ''' rotates the points when the row's angle is nonzero, and writes them as "long lat" lines. A
    ''' point with a second value above 90 closes the current segment with "end" and starts the next
    ''' segment number. Two final "end" lines close the file.
    ''' </summary>
    Public Sub mnugen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim filewrite As String
        Dim direc As String
        Dim N, m As Object
        Dim K As Object
        Dim kount As Object = Nothing
        Dim RECCON As OPENSAVE.CONNEW = Nothing
        Dim ic, vgp_lat, vgp_long, lenrec As Object
        Dim guk As Object

        Dim RowsToCopy As Object
        Dim colrec As Short
        Dim rowit As Short
        Dim ja As Integer
        Dim vlat, vlong As Object
        Dim rottext As String
        Dim loopv As Object
        Dim endhc As Object
        ' Cancel or an empty entry exits before the file is opened.
        filewrite = InputBox("Enter Path\FileName to write to:", "Write to Text File", "c:\eplates\cobs.gen")
        If filewrite = "" Then
            Exit Sub
        Else
            FileOpen(1, filewrite, OpenMode.Output)
            ' Segment numbers start at 1. Each "end" written mid-file is followed by the next
            ' number.
            lenrec = 1
            PrintLine(1, lenrec)
            For m = 1 To OPENSAVE.lenani
                OPENSAVE.filecon = RTrim(OPENSAVE.anicon(m))
                OPENSAVE.filename = OPENSAVE.filecon & ".c97"
                ' The name is the row's continent plus ".c97", relative to the current directory
                ' unless anicon holds a path, as the double-click handler stores. If Dir finds no
                ' file, the row contributes no points.
                direc = Dir(OPENSAVE.filename)

                If direc <> "" Then
                    ic = FreeFile()
                    kount = 1
                    ' Random mode with 8-byte records, so LOF/8 is the record count. For example,
                    ' an 800-byte file gives 100 records.
                    FileOpen(ic, OPENSAVE.filename, OpenMode.Random, , , 8)
                    RowsToCopy = LOF(ic)
                    RowsToCopy = RowsToCopy / 8
                    For rowit = 1 To RowsToCopy
                        ' Reads into the module-level OPENSAVE.RECCON, not the local RECCON
                        ' declared above. CNLONG goes to h and CNLAT goes to v.
                        FileGet(ic, OPENSAVE.RECCON, rowit)
                        OPENSAVE.h(kount) = OPENSAVE.RECCON.CNLONG
                        OPENSAVE.v(kount) = OPENSAVE.RECCON.CNLAT
                        kount = kount + 1
                    Next rowit
                    FileClose(ic)


                    ' BUILT ARRAY kount LONG LAT OF SELECTED CONTINENT
                    OPENSAVE.lencon = kount - 1

                    ' lencon now holds the number of records read. The row's three values are put
                    ' in the shared fields before the mode 1 call below.
                    OPENSAVE.LAT = Val(OPENSAVE.ANILAT(m))
                    OPENSAVE.LO = Val(OPENSAVE.ANILONG(m))
                    OPENSAVE.V9 = Val(OPENSAVE.ANIANG(m))
                    ' An angle of 0 skips rotation, and the points are written as read.
                    If OPENSAVE.V9 <> 0 Then
                        ' Called once with mode 1 after LAT, LO and V9 are set, and before the
                        ' per-point mode 2 calls.
                        Call euler_rotate(1, vlat, vlong, rottext, K)

                        For K = 1 To OPENSAVE.lencon
                            vlong = OPENSAVE.h(K)
                            vlat = OPENSAVE.v(K)
                            ' Points with a first value of 500 or more, or a second value of 90 or
                            ' more, are not rotated. This keeps markers above 90 unchanged, so the
                            ' writer below still treats them as segment breaks.
                            If vlong < 500 And Math.Abs(vlat) < 90 Then
                                ' guk starts at -1 (rotate) and is flipped to 1 only for a point
                                ' at exactly (0, 0), which is then left unrotated.
                                guk = -1
                                If vlat = 0 Then
                                    If vlong = 0 Then
                                        guk = guk * -1
                                    End If 'vlong = 0
                                End If 'vlat = 0
                                If guk = -1 Then
                                    Call euler_rotate(2, vlat, vlong, rottext, K)
                                End If 'guk
                            End If   '500 90
                            ' Stores vlat and vlong back, so any change euler_rotate makes to them
                            ' lands in h and v. Skipped points are written back unchanged.
                            OPENSAVE.h(K) = vlong
                            OPENSAVE.v(K) = vlat
                        Next K
                    End If   'v9 <> 0
                Else
                    OPENSAVE.lencon = 0
                End If
                For N = 1 To OPENSAVE.lencon
                    If OPENSAVE.v(N) <= 90 Then
                        ' Shifts values above 180 into -180 to 180 before writing. For example,
                        ' 350 becomes -10.
                        If OPENSAVE.h(N) > 180 Then OPENSAVE.h(N) = OPENSAVE.h(N) - 360

                        PrintLine(1, VB6.Format(OPENSAVE.h(N), "0.000000"), VB6.Format(OPENSAVE.v(N), "0.000000"))
                        endhc = 0
                    Else
                        ' endhc is -1 right after an "end", so consecutive markers produce a
                        ' single "end" and a single new number, not one per marker.
                        If endhc = 0 Then
                            PrintLine(1, "end")
                            lenrec = lenrec + 1
                            PrintLine(1, lenrec)
                            endhc = -1
                        End If   'endhc
                    End If   'if v(n)<=
                Next N

                ' Closes a segment still open at the end of a continent, so every continent's
                ' points finish with "end" and the next number.
                If endhc = 0 Then
                    PrintLine(1, "end")
                    lenrec = lenrec + 1
                    PrintLine(1, lenrec)
                    endhc = -1
                End If
            Next m

            ' Two extra "end" lines finish the file after the last row.
            PrintLine(1, "end")
            PrintLine(1, "end")

            FileClose(1)
        End If
    End Sub
    ''' <summary>
    ''' Reads and rotates each row's continent points exactly as mnugen_Click does. It writes them
    ''' to a .yx file with "&gt;" lines between segments, as GMT's multisegment text format uses.
    ''' Longitudes are written without wrapping to -180 to 180.
    ''' </summary>
    Public Sub mnuGMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGMP.Click
        Dim filewrite As String
        Dim direc As String
        Dim m As Integer
        Dim N As Object
        Dim K As Object
        Dim kount As Integer
        Dim RECCON As OPENSAVE.CONNEW
        Dim guk As Object
        Dim ic As Integer
        Dim vgp_lat, vgp_long, lenrec As Object
        Dim RowsToCopy As Object
        Dim colrec As Short
        Dim rowit As Short
        Dim ja As Integer
        Dim vlat, vlong As Double
        Dim rottext As String
        Dim loopv As Object
        Dim endhc As Object
        filewrite = InputBox("Enter Path\FileName to write to:", "Write to GMT Text File (.yx)", OPENSAVE.gm_pat & "\gmap_gmt.yx")
        If filewrite = "" Then
            Exit Sub
        Else
            FileOpen(1, filewrite, OpenMode.Output)
            For m = 1 To OPENSAVE.lenani
                OPENSAVE.filecon = RTrim(OPENSAVE.anicon(m))
                OPENSAVE.filename = OPENSAVE.filecon & ".c97"
                direc = Dir(OPENSAVE.filename)
                ' A missing continent file still leaves the ">" line written after the row,
                ' because lencon is set to 0.
                If direc <> "" Then
                    ic = FreeFile()
                    kount = 1
                    FileOpen(ic, OPENSAVE.filename, OpenMode.Random, , , 8)
                    RowsToCopy = LOF(ic)
                    RowsToCopy = RowsToCopy / 8
                    For rowit = 1 To RowsToCopy
                        FileGet(ic, OPENSAVE.RECCON, rowit)
                        OPENSAVE.h(kount) = OPENSAVE.RECCON.CNLONG
                        OPENSAVE.v(kount) = OPENSAVE.RECCON.CNLAT
                        kount = kount + 1
                    Next rowit
                    FileClose(ic)

                    ' BUILT ARRAY kount LONG LAT OF SELECTED CONTINENT
                    OPENSAVE.lencon = kount - 1

                    OPENSAVE.LAT = Val(OPENSAVE.ANILAT(m))
                    OPENSAVE.LO = Val(OPENSAVE.ANILONG(m))
                    OPENSAVE.V9 = Val(OPENSAVE.ANIANG(m))
                    If OPENSAVE.V9 <> 0 Then
                        Call euler_rotate(1, vlat, vlong, rottext, K)

                        For K = 1 To OPENSAVE.lencon
                            vlong = OPENSAVE.h(K)
                            vlat = OPENSAVE.v(K)
                            If vlong < 500 And Math.Abs(vlat) < 90 Then
                                guk = -1
                                If vlat = 0 Then
                                    If vlong = 0 Then
                                        guk = guk * -1
                                    End If 'vlong = 0
                                End If 'vlat = 0
                                If guk = -1 Then
                                    Call euler_rotate(2, vlat, vlong, rottext, K)
                                End If 'guk
                            End If   '500 90
                            OPENSAVE.h(K) = vlong
                            OPENSAVE.v(K) = vlat
                        Next K
                    End If   'v9 <> 0
                Else
                    OPENSAVE.lencon = 0
                End If
                For N = 1 To OPENSAVE.lencon
                    ' Unlike mnugen_Click, every marker above 90 writes its own ">", so
                    ' consecutive markers give consecutive separator lines.
                    If OPENSAVE.v(N) <= 90 Then
                        PrintLine(1, VB6.Format(OPENSAVE.h(N), "0.000000"), VB6.Format(OPENSAVE.v(N), "0.000000"))
                    Else
                        PrintLine(1, ">")
                    End If   'if v(n)<=
                Next N

                ' Closes each row's points with a separator line.
                PrintLine(1, ">")
            Next m
            FileClose(1)
        End If

    End Sub
    Private Sub mnuhspm_Click()

    End Sub
    ''' <summary>
    ''' Interpolates between consecutive rows one age unit at a time, collecting the results in the
    ''' s arrays. It then keeps only entries whose age differs by at least the chosen step from the
    ''' last kept one, and replaces the animation rows with them. Ages are expected to fall from one
    ''' row to the next. A falling age gives a positive y, so the inner loop runs.
    ''' </summary>
    Public Sub mnuInter1ma_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim N As Object
        Dim m As Object
        Dim B As Object
        Dim C As Object
        Dim i As Object
        Dim D As Object
        Dim l As Object
        Dim P As Object
        Dim Q As Object
        Dim R As Object
        Dim u As Short
        Dim cb As Object
        Dim f As Object
        Dim y As Object
        Dim vlat, vlong As Object
        Dim rottext As String
        Dim int_val As Object
        Dim stitle As String
        Dim gettext As Object
        Try
            Dim s1(700), s2(700), s3(700), s4(700) As Object

            stitle = "Interpolation"
            gettext = 5
            ' The step is read with Val further down. Cancel or an empty entry gives 0, and then
            ' every interpolated entry is kept.
            m = InputBox("Select STEP in Ma", stitle, gettext)
            u = 0

            ' Works on pairs (l, l+1). With fewer than 2 rows, u stays 0 and the write-back below
            ' still runs with only entry 1.
            For l = 1 To OPENSAVE.lenani - 1
                OPENSAVE.alat = Val(OPENSAVE.ANILAT(l))
                OPENSAVE.along = Val(OPENSAVE.ANILONG(l))
                i = Val(OPENSAVE.ANILAT(l + 1))
                f = Val(OPENSAVE.ANILONG(l + 1))
                ' y is the age gap of the pair. For ages 10 and 6 it is 4.
                y = Val(OPENSAVE.anicom(l)) - Val(OPENSAVE.anicom(l + 1))
                ' Divides OPENSAVE.eulerv9 by the age gap, so each of the y mode 2 calls below
                ' advances one age unit. LAT and LO come from the shared eulerlat and eulerlo, not
                ' from the row.
                OPENSAVE.V9 = Val(OPENSAVE.eulerv9) / y
                OPENSAVE.LAT = Val(OPENSAVE.eulerlat)
                OPENSAVE.LO = Val(OPENSAVE.eulerlo)
                Call euler_rotate(1, vlat, vlong, rottext, int_val)
                vlat = Val(OPENSAVE.ANILAT(l))
                vlong = Val(OPENSAVE.ANILONG(l))
                ' R is the angle change per age unit. For angles 20 and 12 over y = 4, R is 2.
                R = Val(CStr(OPENSAVE.ANIANG(l) - OPENSAVE.ANIANG(l + 1)))
                R = R / y
                u = u + 1
                s4(u) = Val(OPENSAVE.anicom(l))
                s1(u) = vlat
                s2(u) = vlong
                s3(u) = Val(OPENSAVE.ANIANG(l))

                ' Adds one entry per whole age unit. With ages 10 and 6 and angles 20 and 12, it
                ' adds ages 9, 8, 7, 6 with angles 18, 16, 14, 12. A fractional gap drops its
                ' remainder.
                For P = 1 To Int(CDbl(y))
                    Call euler_rotate(2, vlat, vlong, rottext, int_val)
                    Q = Val(OPENSAVE.ANIANG(l)) - (R * P)
                    u = u + 1
                    ' Each step's age is the pair's first age minus P. Latitude and longitude come
                    ' from the stepped euler_rotate call.
                    s4(u) = Val(Str(Val(OPENSAVE.anicom(l)) - P))
                    s1(u) = vlat
                    s2(u) = vlong
                    s3(u) = Q
                Next P
            Next l

            ' Writes the kept entries back from index 1. Entry 1 is always kept, and every kept
            ' row takes row 1's continent.
            C = 0
            C = C + 1
            OPENSAVE.anicom(C) = CStr(s4(1))
            OPENSAVE.anicon(C) = OPENSAVE.anicon(1)
            OPENSAVE.ANILAT(C) = s1(1)
            OPENSAVE.ANILONG(C) = s2(1)
            OPENSAVE.ANIANG(C) = s3(1)
            For D = 2 To u
                N = Val(CStr(Math.Abs(Val(OPENSAVE.anicom(C)) - s4(D))))
                ' Keeps an entry only when it is at least the step away from the last kept age.
                ' For example, step 5 over ages 10, 9, ... 0 keeps 10, 5 and 0.
                If N >= Val(m) Then
                    C = C + 1
                    OPENSAVE.anicom(C) = VB6.Format(s4(D), "0.00")
                    OPENSAVE.anicon(C) = OPENSAVE.anicon(1)
                    OPENSAVE.ANILAT(C) = VB6.Format(s1(D), "0.00")
                    OPENSAVE.ANILONG(C) = VB6.Format(s2(D), "0.00")
                    OPENSAVE.ANIANG(C) = VB6.Format(s3(D), "0.00")
                End If
            Next D
            ' lenani becomes the number of kept entries. Any exception is caught by the empty
            ' Catch, and then the grid is not reloaded.
            OPENSAVE.lenani = C
            Call load_ani()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like mnuAddEul_Click but takes its values from frmADDEUL2 and computes in Single
    ''' precision.
    ''' </summary>
    Public Sub mnuNegative_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNegative.Click
        Dim vlat, vlong, vang As Single
        Dim vlat2, vlong2, vang2 As Single
        Dim eulerlat2, eulerlong2, eulerang2 As Single
        Dim i As Object
        ' Only a Tcancel of 0 after the dialog lets the rows change.
        frmADDEUL2.ShowDialog()
        If OPENSAVE.Tcancel = 0 Then
            For i = 1 To OPENSAVE.lenani
                vlat = Val(OPENSAVE.ANILAT(i))
                vlong = Val(OPENSAVE.ANILONG(i))
                vang = Val(OPENSAVE.ANIANG(i))
                vlat2 = OPENSAVE.addlat
                vlong2 = OPENSAVE.addlong
                vang2 = OPENSAVE.addang
                Call EULSUB.ROFN3(vlat, vlong, vang, vlat2, vlong2, vang2, eulerlat2, eulerlong2, eulerang2)

                If eulerlong2 < 0 Then
                    eulerlong2 = 360 + eulerlong2
                End If
                OPENSAVE.ANILAT(i) = Trim(Str(CDbl(VB6.Format(eulerlat2, "0.0"))))
                OPENSAVE.ANILONG(i) = Trim(Str(CDbl(VB6.Format(eulerlong2, "0.0"))))
                OPENSAVE.ANIANG(i) = Trim(Str(CDbl(VB6.Format(eulerang2, "0.0"))))
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anicon(i) & Space(15), 9)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILAT(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 14)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILONG(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 20)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANIANG(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 28)
                OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.anicom(i)
                OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 60)
            Next i

            Call load_ani()

        End If

    End Sub
    ''' <summary>
    ''' Clears all five arrays to Nothing, then creates five placeholder rows. Each has a
    ''' single-space continent and "0" in the other fields.
    ''' </summary>
    Public Sub mnunew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
        Dim k As Integer
        OPENSAVE.lenani = 0
        System.Array.Clear(OPENSAVE.anicon, 0, OPENSAVE.anicon.Length)
        System.Array.Clear(OPENSAVE.ANILAT, 0, OPENSAVE.ANILAT.Length)
        System.Array.Clear(OPENSAVE.ANILONG, 0, OPENSAVE.ANILONG.Length)
        System.Array.Clear(OPENSAVE.ANIANG, 0, OPENSAVE.ANIANG.Length)
        System.Array.Clear(OPENSAVE.anicom, 0, OPENSAVE.anicom.Length)
        OPENSAVE.lenani = 5
        For i = 1 To 5
            OPENSAVE.anicon(i) = " "
            OPENSAVE.ANILAT(i) = CStr(0)
            OPENSAVE.ANILONG(i) = CStr(0)
            OPENSAVE.ANIANG(i) = CStr(0)
            OPENSAVE.anicom(i) = CStr(0)
        Next
        Call load_ani()
    End Sub
    ''' <summary>
    ''' Opens frmAniToGplates modally. It does not touch this form's arrays.
    ''' </summary>
    Public Sub mnuPlatess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPlatess.Click
        frmAniToGplates.ShowDialog()
        Exit Sub

    End Sub
    ''' <summary>
    ''' Writes comma-separated lines of age, latitude, longitude and angle. A fixed "0,0,0,0" line
    ''' comes first.
    ''' </summary>
    Public Sub mnusdv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim m As Object
        Dim filewrite As String
        '* POSSIBLE ANIMATION PARAMETER CAN WRITE SDV-FILE
        filewrite = InputBox("Enter Path\FileName to write to:", "Write to Text File", OPENSAVE.gm_pat & "\SDVLibrary\" & OPENSAVE.fileani & ".sdv")
        If filewrite = "" Then
            Exit Sub
        Else

            FileOpen(1, filewrite, OpenMode.Output)
            PrintLine(1, "0,0,0,0")
            ' Rows are written in reverse, from lenani-1 down to 1, so row lenani is not written.
            ' With lenani 0 or 1 only the first line is written.
            For m = OPENSAVE.lenani - 1 To 1 Step -1
                PrintLine(1, OPENSAVE.anicom(m) & "," & OPENSAVE.ANILAT(m) & "," & OPENSAVE.ANILONG(m) & "," & OPENSAVE.ANIANG(m))
            Next m
            FileClose(1)
        End If
    End Sub
    ''' <summary>
    ''' Reorders only the arrays. The grid shows the new order after the next load_ani call.
    ''' </summary>
    Public Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call sortaniup()



    End Sub
    ''' <summary>
    ''' Shows frmSouth and calls vgp_rotate. It then combines every row, through ROFN3, with the
    ''' shared eulerlat, eulerlo and eulerv9, and shows the first two in frmEditor.
    ''' </summary>
    Public Sub mnuvgpRot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuvgpRot.Click
        Dim n As Object
        Dim m2 As Integer
        Dim vlat, vlong, vang As Single
        Dim eulerlat, mess As String
        Dim reflat, reflong, eulerv9 As Single
        Dim eulerlat2, eulerlong2, eulerang2 As Single

        frmSouth.ShowDialog()
        ' Tcancel is reset to 0 on cancel, because other handlers here act only when it is 0.
        If OPENSAVE.Tcancel = -1 Then
            OPENSAVE.Tcancel = 0
            Exit Sub
        End If
        ' Saves alat and along in huskalat and huskalong before vgp_rotate is given the shared
        ' alat and along.
        OPENSAVE.huskalat = OPENSAVE.alat
        OPENSAVE.huskalong = OPENSAVE.along
        Call vgp_rotate(2, eulerlat, OPENSAVE.alat, OPENSAVE.along)
        frmEditor.latbox.Text = VB6.Format(OPENSAVE.eulerlat, "0.00")
        frmEditor.Longbox.Text = VB6.Format(OPENSAVE.eulerlo, "0.00")
        For n = 1 To OPENSAVE.lenani
            vlat = Val(OPENSAVE.ANILAT(n))
            vlong = Val(OPENSAVE.ANILONG(n))
            vang = Val(OPENSAVE.ANIANG(n))
            ' These are read after vgp_rotate returns, so the loop uses whatever values the shared
            ' fields hold at that point.
            reflat = OPENSAVE.eulerlat
            reflong = OPENSAVE.eulerlo
            eulerv9 = OPENSAVE.eulerv9
            Call EULSUB.ROFN3(vlat, vlong, vang, reflat, reflong, eulerv9, eulerlat2, eulerlong2, eulerang2)
            If eulerlong2 < 0 Then
                eulerlong2 = 360 + eulerlong2
            End If
            OPENSAVE.ANILAT(n) = Trim(Str(CDbl(VB6.Format(eulerlat2, "0.0"))))
            OPENSAVE.ANILONG(n) = Trim(Str(CDbl(VB6.Format(eulerlong2, "0.0"))))
            OPENSAVE.ANIANG(n) = Trim(Str(CDbl(VB6.Format(eulerang2, "0.0"))))
            OPENSAVE.anitext(n) = VB.Left(OPENSAVE.anicon(n) & Space(15), 9)
            OPENSAVE.anitext(n) = OPENSAVE.anitext(n) & OPENSAVE.ANILAT(n)
            OPENSAVE.anitext(n) = VB.Left(OPENSAVE.anitext(n) & Space(15), 14)
            OPENSAVE.anitext(n) = OPENSAVE.anitext(n) & OPENSAVE.ANILONG(n)
            OPENSAVE.anitext(n) = VB.Left(OPENSAVE.anitext(n) & Space(15), 20)
            OPENSAVE.anitext(n) = OPENSAVE.anitext(n) & OPENSAVE.ANIANG(n)
            OPENSAVE.anitext(n) = VB.Left(OPENSAVE.anitext(n) & Space(15), 28)
            OPENSAVE.anitext(n) = OPENSAVE.anitext(n) & OPENSAVE.anicom(n)
            OPENSAVE.anitext(n) = VB.Left(OPENSAVE.anitext(n) & Space(15), 60)
        Next n

        Call load_ani()
    End Sub
    Public Sub mnuWE_Click(ByVal EVENTSENDER As System.Object, ByVal EVENTARGS As System.EventArgs) Handles mnuWE.Click

        '----ROTATE EULER ANGLE AROUND 90N 0E ON REFERENCE PLATE (ANIMATION ARRAY)
        '#########################ROTATES EULER POLE ABOUT ANGLE ZERO ON DEG 0 LONG (Prime Meridian) ON REFERENCE CONTINENT


        Dim Erow, Gridy, Gridx As Integer
        Dim vlat, vlong, vang As Double
        Dim eulerlatA, eulerlongA, eulerangA As Double
        Dim vlat2, vlong2, vang2 As Double
        Dim eulerlat2, eulerlong2, eulerang2 As Double
        Dim i As Integer
        Dim Mesg As String

        If OPENSAVE.Gridx > 0 And OPENSAVE.Gridy = 1 Then
            Dim bestend As String
            bestend = "Move Continent(s) West (- value) or Eastward (+ value)"
            Dim wang As Single = 0
            Dim wetext As String
            wetext = InputBox("Select W(-) or  E(+) Translation in degrees", bestend, wang)
            ' An empty entry or Cancel counts as 0, and 0 changes nothing. Val reads a non-numeric
            ' entry as 0 too.
            If wetext = "" Then wetext = "0"
            OPENSAVE.addang = Val(wetext)
            ' An amount of 0 leaves the rows and the grid unchanged.
            If OPENSAVE.addang <> 0 Then
                Gridx = OPENSAVE.Gridx
                Erow = OPENSAVE.Erow
                For i = Gridx To Erow
                    vlat = Val(OPENSAVE.ANILAT(i))
                    vlong = Val(OPENSAVE.ANILONG(i))
                    vang = Val(OPENSAVE.ANIANG(i))
                    ' The second rotation is fixed at a pole of latitude 90, longitude 0, with the
                    ' entered amount as its angle.
                    vlat2 = 90
                    vlong2 = 0
                    vang2 = OPENSAVE.addang
                    Call EULSUB.ROFN3(vlat, vlong, vang, vlat2, vlong2, vang2, eulerlat2, eulerlong2, eulerang2)
                    If eulerlong2 < 0 Then
                        eulerlong2 = 360 + eulerlong2
                    End If
                    OPENSAVE.ANILAT(i) = Trim(Str(CDbl(VB6.Format(eulerlat2, "0.0"))))
                    OPENSAVE.ANILONG(i) = Trim(Str(CDbl(VB6.Format(eulerlong2, "0.0"))))
                    OPENSAVE.ANIANG(i) = Trim(Str(CDbl(VB6.Format(eulerang2, "0.0"))))
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anicon(i) & Space(15), 9)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILAT(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 14)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANILONG(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 20)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.ANIANG(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 28)
                    OPENSAVE.anitext(i) = OPENSAVE.anitext(i) & OPENSAVE.anicom(i)
                    OPENSAVE.anitext(i) = VB.Left(OPENSAVE.anitext(i) & Space(15), 60)
                Next i
                Call load_ani()
            End If
        Else
            Mesg = "Select (highlight) an Animation line first"
            MsgBox(Mesg, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
        End If
    End Sub
    Private Sub mnuworld2004_Click()

    End Sub
    Private Sub _mnuList_0_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub mnuFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub _mnuList_1_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick


    End Sub
    ''' <summary>
    ''' Every cell edit copies the whole grid back into the arrays.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Call updateaniarray()

    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick

        ' Adding 1 turns the picked grid index into the 1-based array index used by the OPENSAVE
        ' arrays.
        RowSelected = LastPickedRow(DataGridView1)
        RowSelected = RowSelected + 1
        RowNumbers = DataGridView1.SelectedRows.Count
        OPENSAVE.Erow = RowSelected

        If RowNumbers = 1 Then
            OPENSAVE.Gridx = RowSelected
        Else
            ' The highest picked row is taken as the last row of a contiguous block of
            ' RowNumbers rows. For example, a click on grid index 6 with 3 rows selected gives
            ' Erow 7 and Gridx 5 (1-based).
            OPENSAVE.Gridx = RowSelected - RowNumbers + 1
        End If
        ' Gridy = 1 records that a pick has been made. mnuEulAdd_Click and mnuWE_Click check for
        ' it.
        OPENSAVE.Gridy = 1
    End Sub
    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        RowHeaderClick(DataGridView1, e, AddressOf DataGridView1_RowHeaderMouseClick)
    End Sub
    Private Sub DataGridView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDoubleClick
        RowHeaderClick(DataGridView1, e, AddressOf DataGridView1_RowHeaderMouseDoubleClick)
    End Sub
    ''' <summary>
    ''' Any rows this removes from the grid raise RowsRemoved, whose handler copies the grid back
    ''' into the arrays.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        DeletePickedRows(DataGridView1, e)
    End Sub
    ''' <summary>
    ''' Lets the user pick a .c97 file for the first picked row. The selection is recorded exactly
    ''' as on a single click.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        CMDialog1Open.Filter = "Continent Files (*.c97)|*.c97"
        CMDialog1Open.FilterIndex = 1
        CMDialog1Open.FileName = "*.c97"
        If CMDialog1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            OPENSAVE.filename = CMDialog1Open.FileName
        Else
            OPENSAVE.filename = ""
        End If

        ' The selection is recorded even when the file dialog is cancelled.
        RowSelected = LastPickedRow(DataGridView1)
        RowSelected = RowSelected + 1
        RowNumbers = DataGridView1.SelectedRows.Count
        OPENSAVE.Erow = RowSelected

        If RowNumbers = 1 Then
            OPENSAVE.Gridx = RowSelected
        Else
            OPENSAVE.Gridx = RowSelected - RowNumbers + 1
        End If
        OPENSAVE.Gridy = 1

        ' A cancelled dialog leaves OPENSAVE.filename empty, so anicon is not changed.
        If OPENSAVE.filename <> "" Then
            OPENSAVE.anicon(OPENSAVE.Gridx) = Trim(OPENSAVE.filename)
            ' Drops the last four characters (".c97") and keeps the path. For example,
            ' "C:\data\afr.c97" becomes "C:\data\afr", and the export commands add ".c97" back
            ' when reading.
            OPENSAVE.anicon(OPENSAVE.Gridx) = VB.Left(OPENSAVE.anicon(OPENSAVE.Gridx), Len(OPENSAVE.anicon(OPENSAVE.Gridx)) - 4)
            Call load_ani()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Copies every row of the bound DataView back into the arrays in displayed order, then sets
    ''' lenani to the view's row count. Array entries past the new count keep their old values.
    ''' </summary>
    Public Sub updateaniarray()
        Dim RowData As Object

        ' The DataSource is the DataView set by load_ani, so rows come back in the view's current
        ' sort order.
        DV = DataGridView1.DataSource

        ' View row r goes to array index r+1, the same mapping load_ani uses.
        For Row As Integer = 0 To DV.Count - 1
            RowData = DV(Row)("Continent")
            ' An empty cell (DBNull) becomes "0" in every column, including the continent name.
            If Not System.DBNull.Value.Equals(RowData) Then OPENSAVE.anicon(Row + 1) = CStr(RowData) Else OPENSAVE.anicon(Row + 1) = "0"


            RowData = DV(Row)("EulerLat")
            If Not System.DBNull.Value.Equals(RowData) Then OPENSAVE.ANILAT(Row + 1) = CStr(RowData) Else OPENSAVE.ANILAT(Row + 1) = CStr(0)

            RowData = DV(Row)("EulerLong")
            If Not System.DBNull.Value.Equals(RowData) Then OPENSAVE.ANILONG(Row + 1) = CStr(RowData) Else OPENSAVE.ANILONG(Row + 1) = CStr(0)

            RowData = DV(Row)("EulerAngle")
            If Not System.DBNull.Value.Equals(RowData) Then OPENSAVE.ANIANG(Row + 1) = CStr(RowData) Else OPENSAVE.ANIANG(Row + 1) = CStr(0)

            RowData = DV(Row)("AGE/Comment")
            If Not System.DBNull.Value.Equals(RowData) Then OPENSAVE.anicom(Row + 1) = CStr(RowData) Else OPENSAVE.anicom(Row + 1) = "0"
        Next
        OPENSAVE.lenani = DV.Count
    End Sub

    ''' <summary>
    ''' Appends one placeholder row after the current last row and rebuilds the grid.
    ''' </summary>
    Private Sub AddARowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddARowToolStripMenuItem.Click
        OPENSAVE.lenani = OPENSAVE.lenani + 1
        OPENSAVE.anicon(OPENSAVE.lenani) = " "
        OPENSAVE.ANILAT(OPENSAVE.lenani) = CStr(0)
        OPENSAVE.ANILONG(OPENSAVE.lenani) = CStr(0)
        OPENSAVE.ANIANG(OPENSAVE.lenani) = CStr(0)
        OPENSAVE.anicom(OPENSAVE.lenani) = CStr(0)
        Call load_ani()
    End Sub

    Private Sub mnuexport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexport.Click

    End Sub

    ''' <summary>
    ''' Keeps lenani and the arrays in step with the grid after rows are deleted.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Call updateaniarray()

    End Sub

    ''' <summary>
    ''' A column-header sort reorders the DataView, and this copies the new order into the arrays.
    ''' </summary>
    Private Sub DataGridView1_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        Call updateaniarray()

    End Sub
End Class
