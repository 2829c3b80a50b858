' These are the grid form's menu handlers. They load geological datasets into the shared gp/vgp
' table and write that table back out. The fossil facies and kimberlite loaders read a
' comma-separated file on handle 70 and discard its header line. They keep each record whose age
' lies within two prompted bounds, fill gp(k) with a label and vgp(1..10, k) with numbers, then
' set lenvgp to the stored count, clear gridmode and call load_grid. The facies loader first
' rotates each site to its position at the record's age. The CSV and .gsl writers read vgp back
' for rows 1 to lenvgp.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Class frmgrid
    Inherits System.Windows.Forms.Form
#Region "Fossil Facies"
    ''' <summary>
    ''' sedtype picks the file: "e", "t" or "c". For any other code no file is opened, so the first
    ''' LineInput raises and the Catch reports it.
    ''' </summary>
    Private Sub facies(ByVal sedtype As String)
        Try
            Dim maxage As Double
            Dim minage As Double
            Dim ir As Integer
            Dim latx As Double
            Dim longx As Double
            Dim plang As Double
            ' A zero Selected_Plate only produces the warning about true polar wander; the
            ' reconstruction still runs unchanged.
            If Selected_Plate = 0 Then
                Dim warning = ("You should not correct for true polar wander when reconstructing climaticaly sensitive facies")
                MsgBox(warning, MsgBoxStyle.Critical, "Warning")
            End If
            ' Val turns a cancelled or non-numeric entry into 0. Cancelling both prompts therefore
            ' keeps only age-0 records.
            minage = Val(InputBox("Mimum Age", , 0))
            maxage = Val(InputBox("Maximum Age", , 320))
            If sedtype = "e" Then 'plot evaporites
                FileOpen(70, gm_pat & "\data_cylelio\facies\LANNOBEX_Evaporites_simple.csv", OpenMode.Input)
            End If
            If sedtype = "t" Then 'plot tillites
                FileOpen(70, gm_pat & "\data_cylelio\facies\LANNOBEX_Tillites_2014_Simple.csv", OpenMode.Input)
            End If
            If sedtype = "c" Then 'plot coal
                FileOpen(70, gm_pat & "\data_cylelio\facies\LANNOBEX_Coal_2014_Simple.csv", OpenMode.Input)
            End If
            Dim Tline As String
            Tline = LineInput(70)
            Dim dowhat As String
            Dim determ As String
            Dim site As String
            Dim plate As Double
            Dim strat As String
            Dim form As String
            Dim descr As String
            Dim glos As String
            Dim starage As Double
            Dim k As Integer = 1
            ' Each record holds nine fields in this order: plate, site, latitude, longitude, three
            ' text fields, a gloss and the age. Latitude and longitude land in dowhat and determ
            ' as strings, and the code relies on implicit conversion under Option Strict Off.
            Do
                Input(70, plate)
                Input(70, site)
                Input(70, dowhat)
                Input(70, determ)
                Input(70, strat)
                Input(70, form)
                Input(70, descr)
                Input(70, glos)
                Input(70, starage)
                ' The bounds are inclusive. With the defaults 0 and 320, a 320 Ma record is kept
                ' and a 321 Ma record is skipped.
                If starage >= minage And starage <= maxage Then
                    Dim curlat As Double
                    Dim curlong As Double
                    curlat = dowhat
                    curlong = determ
                    'reconstruct here
                    rotfnd(starage, ir)
                    If Selected_Plate > 0 And starage <> 0 Then NewRef(Selected_Plate, ir)
                    ' This is a linear search for the record's plate. The first match is used. A
                    ' record whose plate has no pole is dropped, and k does not advance for it.
                    For j = 1 To ir
                        If PlateA(j) = plate Then
                            latx = RotLat(j)
                            longx = RotLong(j)
                            plang = RotAng(j)
                            ' After rotate, dowhat and determ are read back as the reconstructed
                            ' latitude and longitude.
                            rotate(latx, longx, plang, dowhat, determ)
                            ' Negative longitudes are shifted into 0–360, so -30 becomes 330.
                            If determ < 0 Then determ = 360 + determ
                            ' Column layout: 1 is the plate, 4–5 the present position, 6–7 the
                            ' reconstructed position, and 10 the age. Columns 2, 3, 8 and 9 are
                            ' zero.
                            gp(k) = site & "  " & strat & " / " & form
                            vgp(1, k) = plate
                            vgp(2, k) = 0
                            vgp(3, k) = 0
                            vgp(4, k) = curlat
                            vgp(5, k) = curlong
                            vgp(6, k) = dowhat
                            vgp(7, k) = determ
                            vgp(8, k) = 0
                            vgp(9, k) = 0
                            vgp(10, k) = starage
                            ' If the rotation leaves the point exactly where it was, the row is
                            ' still stored. Its age is zeroed and its label flagged so it stands
                            ' out in the grid.
                            If curlat = dowhat And curlong = determ Then 'if they are equal ... i dont like this approach - this is a temporary fix...
                                vgp(10, k) = 0
                                gp(k) = "Warning - " & gp(k)
                            End If
                            k = k + 1
                            Exit For
                        End If
                    Next j
                End If
            Loop Until EOF(70)
            FileClose(70)
            ' k starts at 1 and advances once per stored row, so k - 1 is the count. Three stored
            ' rows leave k at 4 and lenvgp at 3.
            lenvgp = k - 1
            gridmode = ""
            load_grid()
        Catch ex As Exception
            ' FileClose with no argument closes every open file, including handle 70.
            FileClose()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ReconstructTillitesPhanerozoicToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReconstructTillitesPhanerozoicToolStripMenuItem.Click
        facies("t")
    End Sub

    Private Sub CoalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoalToolStripMenuItem.Click
        facies("c")
    End Sub
#End Region
#Region "Kimberlites"
    ''' <summary>
    ''' Kimberlite records are stored without rotation, so columns 6–7 repeat the present position
    ''' in columns 4–5. The field order is site, plate, strata, latitude, longitude, unit and age.
    ''' </summary>
    Private Sub KimberlitesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KimberlitesToolStripMenuItem.Click
        Dim minage As Double
        Dim maxage As Double
        minage = Val(InputBox("Mimum Age", , 245))
        maxage = Val(InputBox("Maximum Age", , 545))
        ' The file is opened before the Try, so a missing file raises to the caller with nothing
        ' to close.
        FileOpen(70, gm_pat & "\data_cylelio\kimberlites\KIM_SIMPLE_SORT.csv", OpenMode.Input)
        Try
        Dim Tline As String
        Tline = LineInput(70)
        Dim site As String
        Dim plate As Double
        Dim strat As String
        Dim form As String
        Dim descr As String
        Dim unit As String
        Dim starage As Double
        Dim latx As Double
        Dim longx As Double
        Dim plang As Double
        Dim curlat As Double
        Dim curlong As Double
        Dim k As Integer = 1
        Do
            Input(70, site)
            Input(70, plate)
            Input(70, strat)
            Input(70, form)
            Input(70, descr)
            Input(70, unit)
            Input(70, starage)
            If starage >= minage And starage <= maxage Then
                curlat = form
                curlong = descr
                gp(k) = site & "  " & strat & " / " & unit
                vgp(1, k) = plate
                vgp(2, k) = 0
                vgp(3, k) = 0
                vgp(4, k) = curlat
                vgp(5, k) = curlong
                vgp(6, k) = form
                vgp(7, k) = descr
                vgp(8, k) = 0
                vgp(9, k) = 0
                vgp(10, k) = starage
                k = k + 1
            End If
        Loop Until EOF(70)
        FileClose(70)
        lenvgp = k - 1
        gridmode = ""
        load_grid()
        Catch
            FileClose(70)
            Throw
        End Try
    End Sub
#End Region

#Region "Plate Data Clean-Up"
    Private Sub ExcelFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelFileToolStripMenuItem.Click
        My.Forms.ReadExcel.ShowDialog()
        ' The rows read replace the table, which shows them as the other imports do.
        If Tcancel = 0 Then
            gridmode = ""
            load_grid()
        End If
    End Sub
#End Region
#Region "Age Density"
    ''' <summary>
    ''' Writes one line per table row: the age and a fixed percentage of it as the error. An age of
    ''' 300 with error 2 gives "300.00,6.00".
    ''' </summary>
    Private Sub AgeDensityPlotFilecsvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgeDensityPlotFilecsvToolStripMenuItem.Click
        Dim outlin As String
        Dim outlin1 As String
        Dim csvFILE As String
        Dim fixerror As String
        Dim agee As Double

        csvFILE = InputBox("Enter Path\FileName to write to:", "Write to CSV", gm_pat & "\age.csv")

        ' InputBox returns an empty string on Cancel, which ends the handler before any file is
        ' opened.
        If csvFILE = "" Then
            Exit Sub
        End If
        'Open Comma-Delimitated File
        fixerror = InputBox("Enter Fixed Error on Ages", "(in percentage)", "2")
        If fixerror = "" Then
            Exit Sub
        End If
        ' Output mode replaces any existing file at this path.
        FileOpen(1, csvFILE, OpenMode.Output)
        'copy data to CSV File for sorting
        outlin1 = "YR-1,O"
        PrintLine(1, outlin1)
        For i = 1 To lenvgp
            ' Val reads a non-numeric error entry as 0, giving an error column of zeros.
            agee = vgp(10, i) * Val(fixerror) / 100
            outlin1 = VB6.Format(vgp(10, i), "0.00") & "," & VB6.Format(agee, "0.00").ToString()
            PrintLine(1, outlin1)
        Next i
        FileClose(1)
    End Sub
#End Region

#Region "IAPD"
    ''' <summary>
    ''' Each table row becomes thirteen lines: the row index, three zeros, a fixed name, vgp columns
    ''' 1 to 3, then six zeros. For rows loaded by the facies or kimberlite handlers, columns 2 and
    ''' 3 are zero.
    ''' </summary>
    Private Sub IAPDToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IAPDToolStripMenuItem1.Click
        Dim i As Integer
        Dim outfile As String
        Dim sDir As String = "0"

        Dim svData As New SaveFileDialog
        svData.Title = "Save Dec and Inc to IAPD fisher file"
        svData.Filter = "Supported Formats|*.gsl|Datafile (*.gsl)|*.gsl" & _
                        ""
        svData.CheckFileExists = False
        svData.FileName = "*.gsl"
        If (svData.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            outfile = svData.FileName
        Else : outfile = ""
        End If
        ' Disposal happens before the empty-name check, so the dialog is released on both paths.
        svData.Dispose()
        If outfile = "" Then
            Exit Sub
        End If
        FileOpen(1, outfile, OpenMode.Output)

        'Save data (the result)
        For i = 1 To lenvgp
            PrintLine(1, i)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, "Garsario")
            '
            PrintLine(1, vgp(1, i))
            PrintLine(1, vgp(2, i))
            PrintLine(1, vgp(3, i))
            '
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
            PrintLine(1, sDir)
        Next
        FileClose(1)

        ' This closes every open file, not just handle 1.
        FileClose()


    End Sub
#End Region


End Class
