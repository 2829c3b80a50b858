' These handlers serve the grid form's Edit and Calculate menus and all work on the shared pole
' table in OPENSAVE: vgp(column, row) holds ten numeric columns per pole, gp(row) holds its name,
' lenvgp counts the rows in use, and Gridx, Erow and Gridy describe the current grid selection.
' Most handlers either change rows of that table in place or open a modal dialog that changes it.
' Each then calls load_grid, which must come after the table is changed, so the grid shows the new
' values. The recalculation handlers rebuild columns 6 and 7 from columns 1, 2, 4 and 5 through
' EULSUB.vgp_calc. They then use ARC against the old columns 6 and 7 to keep each pole's polarity.
' The file items clear, load or trim the table.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
#End Region

Partial Friend Class frmgrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces every pole in use by its antipode: column 6 changes sign and column 7 moves by 180,
    ''' wrapped back into 0 to 360.
    ''' </summary>
    Public Sub mnuAllRows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAllRows.Click

        Dim ps, qs As Integer

        For ps = 1 To OPENSAVE.lenvgp
            OPENSAVE.vgp(6, ps) = OPENSAVE.vgp(6, ps) * -1

            ' For example, 30 becomes -150 and then 210, while 200 simply becomes 20.
            OPENSAVE.vgp(7, ps) = OPENSAVE.vgp(7, ps) - 180
            If OPENSAVE.vgp(7, ps) < 0 Then
                OPENSAVE.vgp(7, ps) = 360 + OPENSAVE.vgp(7, ps)
            End If
        Next ps
        load_grid()

    End Sub
    Public Sub mnuAve_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAve.Click

        frmMoving.ShowDialog()

        load_grid()

    End Sub

    Public Sub mnuCalcItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCalcItem.Click

    End Sub

    Public Sub mnuCompare_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Public Sub mnuDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDel.Click

        Dim i, j, k, x, ij As Object
        x = "Select VGP poles first: Click Leftmost column in a row"
        ' Deletion needs a row range chosen by clicking the first column, which leaves Gridy at 1;
        ' any other selection only shows the message.
        If OPENSAVE.Gridx > 0 And OPENSAVE.Gridy = 1 Then
            For i = OPENSAVE.Gridx To OPENSAVE.Erow
                ' j stays at Gridx on every pass, because each pass shifts the rows below up by
                ' one. With Gridx = 3 and Erow = 4, the first pass removes row 3 and the second
                ' removes what was row 4.
                j = OPENSAVE.Gridx
                For k = 1 To OPENSAVE.lenvgp
                    ' When the row to delete is the last one in use, nothing is shifted; lowering
                    ' lenvgp alone drops it.
                    If k = j And k = OPENSAVE.lenvgp Then
                    Else
                        If k >= j Then
                            OPENSAVE.gp(k) = OPENSAVE.gp(k + 1)

                            For ij = 1 To 10
                                OPENSAVE.vgp(ij, k) = OPENSAVE.vgp(ij, k + 1)
                            Next ij
                        End If
                    End If
                Next k
                ' The row count shrinks once per deleted row, so the inner loop of the next pass
                ' covers one row fewer.
                OPENSAVE.lenvgp = OPENSAVE.lenvgp - 1
            Next i
            ' Clearing Gridy forces a fresh click in the first column before another deletion.
            OPENSAVE.Gridy = 0
            load_grid()
        Else
            MsgBox(x, MsgBoxStyle.Information, "Information")
        End If
    End Sub
    Public Sub mnudist_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub
    Public Sub mnuEdRow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Public Sub mnuerrorinc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuerrorinc.Click


        Dim bnew, plat, anew, dgreat, pdi As Double
        Dim dec, inc, p, xs, xpd As Double
        Dim i As Integer

        Dim RADD, pdec As Double
        Dim l As Double
        RADD = OPENSAVE.PI / 180
        Dim flat As String

        ' The prompt offers 0.6 by default. Cancelling returns an empty string and leaves the
        ' table untouched.
        flat = InputBox("Type flattening factor", "", 0.6)
        If flat = "" Then Exit Sub
        p = Val(flat)
        ' Only factors below 1 are applied; 1 or more skips both loops and the grid reload.
        If p < 1 Then
            For i = 1 To OPENSAVE.lenvgp

                'change plat to arctan(tan(xplat)/flat)
                xpd = Math.Tan(OPENSAVE.vgp(2, i) * OPENSAVE.pie) / p
                ' Column 2 is scaled through Tan and Atan, so its sign is kept and its magnitude
                ' grows. With p = 0.6, a value whose tangent is 1 comes out with a tangent of
                ' about 1.667.
                xs = Math.Atan(xpd) / OPENSAVE.pie
                OPENSAVE.vgp(2, i) = xs

                ' Column 9 of every pole is overwritten with the marker -999.
                OPENSAVE.vgp(9, i) = -999
            Next i

            'redo VGP with same error as before
            For i = 1 To OPENSAVE.lenvgp
                dec = OPENSAVE.vgp(7, i)
                inc = OPENSAVE.vgp(6, i)
                anew = OPENSAVE.vgp(1, i)
                bnew = OPENSAVE.vgp(2, i)
                pdi = OPENSAVE.vgp(4, i)
                pdec = OPENSAVE.vgp(5, i)

                ' The pole is rebuilt from columns 1, 2, 4 and 5; the last two arguments receive
                ' the new column 6 and 7 values.
                EULSUB.vgp_calc(anew, bnew, pdi, pdec, plat, l)
                OPENSAVE.vgp(6, i) = plat : OPENSAVE.vgp(7, i) = l

                pdec = l
                pdi = plat
                ' ARC is skipped when both the old and the new pair are all zero, as for blank
                ' rows.
                If dec <> 0 Or inc <> 0 Or pdec <> 0 Or pdi <> 0 Then
                    ARC(dec, inc, pdec, pdi, dgreat)

                    ' If the new pole lies more than 60 away from the old one by ARC's measure, it
                    ' is replaced by its antipode, so it keeps the old polarity.
                    If dgreat > 60 Then
                        OPENSAVE.vgp(6, i) = OPENSAVE.vgp(6, i) * -1
                        OPENSAVE.vgp(7, i) = OPENSAVE.vgp(7, i) + 180
                        ' For example, 250 plus 180 gives 430, which wraps to 70.
                        If OPENSAVE.vgp(7, i) > 360 Then OPENSAVE.vgp(7, i) = OPENSAVE.vgp(7, i) - 360
                    End If
                End If
            Next i
            load_grid()
        End If


    End Sub

    Public Sub mnuFileItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnufileitem.Click
        ' An exception in any case below ends the handler with a message.
        Dim i, a, fline, ps As Object
        ' The control-array index of the clicked item selects the case below; indexes without a
        ' case do nothing.
        Dim index As Short = mnufileitem.GetIndex(eventSender)
        Dim fnum As String

        Dim pfile As String
        Dim xc As String
        Dim qs As Object
        Dim ups As Short
        Dim t, void As Object
        Try

            Select Case index
                'clear
                Case 0
                    ' Clearing zeroes and unnames the first 50 rows, then leaves four empty rows
                    ' in use.
                    OPENSAVE.lenvgp = 4
                    For ps = 1 To 50
                        For qs = 1 To 10
                            OPENSAVE.vgp(qs, ps) = 0
                        Next qs
                    Next ps
                    For ps = 1 To 50
                        OPENSAVE.gp(ps) = ""
                    Next ps
                    load_grid()

                Case 1

                Case 2

                Case 4

                    'open spreadsheet
                Case 5
                    ' The spreadsheet is started only if Dir finds the program at that fixed path;
                    ' Shell style 3 opens it maximized with focus.
                    If Dir("\MSOffice\Excel\EXCEL.EXE") <> "" Then
                        t = Shell("\MSOffice\Excel\EXCEL.EXE " & pfile, 3)
                    End If

                    'open file and append
                Case 6
                    frmEditor.CMDialog1Open.FilterIndex = 1
                    frmEditor.CMDialog1Save.FilterIndex = 1
                    frmEditor.CMDialog1Open.FileName = "*.gsl"
                    frmEditor.CMDialog1Save.FileName = "*.gsl"
                    frmEditor.CMDialog1Open.ShowDialog()
                    pfile = frmEditor.CMDialog1Open.FileName
                    pfile = Trim(pfile)
                    ' If FileOpen throws, the outer Catch reports it and lenvgp is left unchanged.
                    FileOpen(1, pfile, OpenMode.Input)
                    a = 1
                    Try
                    ' Each record has fourteen fields. Only field 2 (the name) and fields 6 to 8
                    ' (columns 1 to 3) are kept, and the rest are read into fnum and discarded.
                    ' Loading starts at row 1, and columns 4 to 10 of each loaded row keep their
                    ' earlier values.
                    Do While Not EOF(1)
                        Input(1, fnum)
                        Input(1, OPENSAVE.gp(a))
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, OPENSAVE.vgp(1, a))
                        Input(1, OPENSAVE.vgp(2, a))
                        Input(1, OPENSAVE.vgp(3, a))
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, fnum)
                        Input(1, fnum)
                        a = a + 1
                    Loop
                    Finally
                    ' The Finally block runs even when a record is cut short, so the count covers
                    ' only the rows read completely. Three full records leave a at 4 and lenvgp at
                    ' 3.
                    OPENSAVE.lenvgp = a - 1
                    FileClose(1)
                    End Try

                    'drop trailing empty poles and close
                Case 8
                    ' The scan stops at the first row whose ten columns are all zero, so every row
                    ' after it is dropped as well. With lenvgp = 6 and row 4 empty, lenvgp becomes
                    ' 3. Names are not checked.
                    For ps = 1 To OPENSAVE.lenvgp
                        ups = 0
                        For i = 1 To 10
                            If OPENSAVE.vgp(i, ps) <> 0 Then ups = -1
                        Next i
                        If ups = 0 Then
                            OPENSAVE.lenvgp = ps - 1
                            Exit For
                        End If
                    Next ps
                    ' After trimming, the form itself closes.
                    Close()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Public Sub mnuG3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuG3.Click

        'non-dipole calculation
        Dim PATH As String
        Dim i, X1, X2, X3, X4, Y2, Y3 As Object
        Dim XI, lat, LATR, DANG, DIR As Single
        Dim RADD As Single
        RADD = OPENSAVE.PI / 180

        ' The dialog runs first, and then every pole is recomputed with the same polarity check as
        ' the flattening handler.
        frmNONDIPOL.ShowDialog()

        For i = 1 To OPENSAVE.lenvgp

            DANG = OPENSAVE.vgp(7, i)
            LATR = OPENSAVE.vgp(6, i)

            X1 = OPENSAVE.vgp(1, i)
            Y2 = OPENSAVE.vgp(2, i)
            X2 = OPENSAVE.vgp(4, i)
            Y3 = OPENSAVE.vgp(5, i)
            ' X3 and X4 receive the new column 6 and 7 values, which are also copied into lat and
            ' DIR for ARC.
            EULSUB.vgp_calc(X1, Y2, X2, Y3, X3, X4)
            OPENSAVE.vgp(6, i) = X3
            OPENSAVE.vgp(7, i) = X4
            DIR = X4
            lat = X3
            If DANG <> 0 Or LATR <> 0 Or DIR <> 0 Or lat <> 0 Then
                ARC(DANG, LATR, DIR, lat, XI)

                ' A distance over 60 flips the new pole to its antipode, wrapping column 7 above
                ' 360.
                If XI > 60 Then
                    OPENSAVE.vgp(6, i) = OPENSAVE.vgp(6, i) * -1
                    OPENSAVE.vgp(7, i) = OPENSAVE.vgp(7, i) + 180
                    If OPENSAVE.vgp(7, i) > 360 Then OPENSAVE.vgp(7, i) = OPENSAVE.vgp(7, i) - 360
                End If
            End If
        Next i

        load_grid()

    End Sub

    Public Sub mnuGlobalAPW_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuGlobalAPW.Click

        Dim MyModalDialogForm As New frmGlobalAPW

        MyModalDialogForm.ShowDialog()

        ' Gridy is set to 11 so the sort receives 10. The sort runs before dec_inc_calc and the
        ' grid reload.
        Gridy = 11
        shell_sort(Gridy - 1)
        dec_inc_calc()
        gridmode = ""
        load_grid()

    End Sub

    Public Sub mnuINC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Works like the all-rows inversion but only on the highlighted rows from Gridx to Erow, and
    ''' it does not require Gridy to be 1.
    ''' </summary>
    Public Sub mnuinvert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInvert.Click

        Dim x As Object
        Dim i, j As Object
        Dim k As Object

        x = "Select (highlight) a VGP first"
        If Gridx > 0 Then
            For i = Gridx To Erow

                vgp(6, i) = vgp(6, i) * -1
                vgp(7, i) = vgp(7, i) - 180
                If vgp(7, i) < 0 Then
                    vgp(7, i) = 360 + vgp(7, i)
                End If
            Next i
            load_grid()
        Else
            MsgBox(x, MsgBoxStyle.Information, "Information")
        End If

    End Sub

    Public Sub mnuplalat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuplalat.Click
        ' ******************************* PLAT VS LATITUDE PLOT

        GraphicsLatitude.ShowDialog()

    End Sub

    Public Sub mnuScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScale.Click


    End Sub

    Public Sub mnuSingle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSingle.Click

        frmVGP.ShowDialog()
    End Sub

    Public Sub mnuSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Public Sub mnuSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSp.Click

        Dim fnum As String

        frmApwp.ShowDialog()

        ' A Tcancel of -1 from the dialog means cancel. It is reset to 0 so the next run is not
        ' treated as cancelled.
        If Tcancel = -1 Then
            Tcancel = 0
            Exit Sub
        Else
            apw()
            Dim re = MsgBox("APW spline Success - now loading Spline File (this erases original file in Memory)", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, ".")
            ' A reply of 2 is Cancel, which keeps the data already in memory.
            If re = 2 Then Exit Sub
            ' pascal writes the spline file in the working directory, with a lower-case extension.
            filevgp = CurDir() & "\" & splinename & ".vgp"
            fnum = Dir(filevgp)
            ' If the spline file is not found, nothing is loaded and the form stays open.
            If fnum <> "" Then

                merge = ""
                open_vgp(filevgp, merge)
                mo = "VGP"
                load_grid()
                do_redraw = True
                ' The file is loaded with an empty merge flag, so the table is replaced. The mode
                ' is set to VGP, do_redraw is raised, and the form closes.
                Me.Close()
            End If
        End If
    End Sub

    Public Sub mnuStereoplot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStereoplot.Click

        Frmfish.ShowDialog()
    End Sub

End Class
