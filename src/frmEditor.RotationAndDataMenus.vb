' Handlers for the editor form's menus, buttons, check boxes and text boxes. They load and save
' rotation, continent (.c97), VGP and animation files, set or compute an Euler pole, rotate the
' loaded points with it, and redraw. The handlers share state through form and module fields: mo
' picks what redraw plots ("VGP", "CON" or "ANI"); Tcancel is -1 after a modal dialog was
' cancelled and each handler that checks it resets it to 0; eulerlat, eulerlo and eulerv9 hold the
' current pole for every rotate handler. The usual order is: open data, set or compute a pole,
' rotate, redraw.
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception from the dialog or from MRotFile.Open is caught and reported as a file-format
    ''' problem. The rotation-engine menu is enabled only when Open returns without throwing.
    ''' </summary>
    Private Sub OpenGPlatesRotationFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenGPlatesRotationFileToolStripMenuItem.Click
        Try
            CMDialog3Open.Filter = "GPlates Rotation File (*.rot)|*.rot"
            CMDialog3Open.FilterIndex = 1

            CMDialog3Open.FileName = "*.rot"
            CMDialog3Open.ShowDialog()
            DefaultRotFile = CMDialog3Open.FileName
            MRotFile.Open(DefaultRotFile, MRotFile.Parlen)
            RotationEngineToolsToolStripMenuItem.Enabled = True

        Catch
            Dim Mymess As String
            Mymess = "Something went wrong reading the file"
            MsgBox(Mymess, MsgBoxStyle.Critical, "Check File Format")
        End Try

    End Sub

    ''' <summary>
    ''' Writing happens only after the user confirms with OK, so cancelling the dialog writes
    ''' nothing.
    ''' </summary>
    Private Sub SaveGPlatesRotationFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGPlatesRotationFileToolStripMenuItem.Click
        Try
            CMDialog3Save.Filter = "GPlates Rotation File (*.rot)|*.rot"
            CMDialog3Save.FilterIndex = 1
            CMDialog3Save.FileName = "*.rot"
            If CMDialog3Save.ShowDialog() <> DialogResult.OK Then Exit Sub
            MRotFile.WriteRotFile(CMDialog3Save.FileName)
        Catch
            MsgBox("Something went wrong writing the file", MsgBoxStyle.Critical, "Save Rotation File")
        End Try
    End Sub

    Private Sub RecalculateAllPlateCircuitsTo701ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecalculateAllPlateCircuitsTo701ToolStripMenuItem.Click
        ' Every plate of the loaded model becomes relative to the GPlates Ref_Id (Selected_Plate).
        MRotFile.RecalculateToPlate(Selected_Plate)
    End Sub

    ''' <summary>
    ''' PlatesId is modal, so Selected_Plate is read only after it closes. Setting TextBox6.Text
    ''' then raises TextBox6_TextChanged, which writes the numeric value back into Selected_Plate.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Thinkform As PlatesId

        Thinkform = New PlatesId
        Thinkform.ShowDialog()
        TextBox6.Text = Selected_Plate
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' Only numeric text updates Selected_Plate, so a blank or half-typed entry keeps the
        ' previous plate id. The string is converted implicitly on assignment.
        If IsNumeric(TextBox6.Text) Then Selected_Plate = TextBox6.Text
    End Sub

    ''' <summary>
    ''' Maps a point to drawing coordinates. When cnet begins with "m" the point is used as is.
    ''' Otherwise it is turned by the angle kal*pie, giving b = X·cos + Y·sin and d = Y·cos − X·sin.
    ''' The result is scaled by 2 and offset from (cr, ct), then shifted by the zy/zx pan. Note that
    ''' d (from Y) drives x1 and b (from X) drives y1. Example: angle 0, X=10, Y=5, cr=ct=100,
    ''' zx=zy=0 gives b=10, d=5, x1=110, y1=80.
    ''' </summary>
    Public Sub convert2(ByRef X As Object, ByRef Y As Object, ByRef x1 As Object, ByRef y1 As Object)
        Dim a, b, c, d As Object

        ' The inputs are copied into locals first, so the ByRef X and Y are never changed even
        ' though they share the Object signature with the outputs.
        a = X
        c = Y
        If Strings.Left(cnet, 1) = "m" Then
            b = a
            d = c
        Else
            b = a * Math.Cos(kal * pie) + c * Math.Sin(kal * pie)
            d = c * Math.Cos(kal * pie) - a * Math.Sin(kal * pie)
        End If

        x1 = cr + d * 2
        y1 = ct - b * 2
        x1 = x1 - (zy * 2)
        y1 = y1 + (zx * 2)
    End Sub
    Private Sub DrawToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawToolStripMenuItem.Click
        ' Switches the plot to VGP mode before redrawing, so redraw reads the VGP arrays.
        mo = "VGP"

        redraw()
    End Sub

    Private Sub PlotSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmOption.ShowDialog()
    End Sub

    Private Sub SetEulerPoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEulerPoleToolStripMenuItem.Click
        Dim inputform As Form2

        ' After the modal Form2 closes, the shared pole values are copied into the three display
        ' boxes.
        inputform = New Form2
        inputform.ShowDialog()
        latbox.Text = eulerlat
        Longbox.Text = eulerlo
        Anglebox.Text = eulerv9
    End Sub
    Private Sub RotateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateToolStripMenuItem.Click
        Dim i As Integer
        ' A zero angle means no rotation, so the loop and the redraw are both skipped.
        If eulerv9 = 0 Then
            ' do nothing
        Else
            For i = 1 To lenvgp
                ' Rows 6 and 7 of vgp are the latitude and longitude rows;
                ' CalculateGPlatesRotationFileFromVGPs reads them the same way. Indexing runs from
                ' 1 to lenvgp.
                Call rotate(eulerlat, eulerlo, eulerv9, vgp(6, i), vgp(7, i))


            Next i
            mo = "VGP"
            redraw()

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The mapping is inverted: checked stores 0 and unchecked stores 1.
        If CheckBox1.Checked = True Then
            blank = 0
        Else
            blank = 1
        End If
    End Sub

    ''' <summary>
    ''' Computes the Euler pole that moves the current pole (alat, along) onto a geographic pole,
    ''' shows it, and applies it to every loaded continent point. frmSouth picks the target
    ''' hemisphere through south and can cancel through Tcancel.
    ''' </summary>
    Private Sub VGPReconstructToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VGPReconstructToolStripMenuItem.Click
        Dim s, s2, mymess As String
        Dim alat1, xlo, dum3 As Double
        Dim i, j As Integer
        Dim v9 As Double
        Dim k, m As Integer
        Dim clat, clo As Double

        ' A continent must be loaded, since only continent points are rotated below.
        If lencon = 0 Then
            mymess = "Open a Continent First"
            MsgBox(mymess, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If
        frmSouth.ShowDialog()
        If Tcancel = -1 Then
            Tcancel = 0
            Exit Sub
        End If
        ' get pole
        huskalat = alat
        huskalong = along
        ' If the pole lies in the hemisphere opposite the target (xlo = 90 for north, -90
        ' otherwise), it is replaced by its antipode and s is set to "y". Example: south="n",
        ' alat=-60, along=300 becomes alat=60, along=480, which wraps to 120.
        If south = "n" Then
            xlo = 90
            If alat < 0 Then
                s = "y"
                alat = alat * -1
                along = along + 180
                If along > 360 Then
                    along = along - 360
                End If
            End If
        Else
            xlo = -90
            If alat > 0 Then
                s = "y"
                alat = alat * -1
                along = along + 180
                If along > 360 Then
                    along = along - 360
                End If
            End If
        End If

        dum3 = 0
        ' GET ROTATION POLE
        Call calc_vgprot(alat, along, xlo, dum3, eulerlat, eulerlo, eulerv9)
        ' When the antipode was used, the angle becomes -(180 − v9). For example, 30 becomes -150.
        ' s is cleared so no later use sees a stale flag.
        If s = "y" Then
            eulerv9 = ((90 - Val(eulerv9)) + 90) * -1
            s = ""
        End If
        ' The boxes show the pole rounded to two decimals; the full values stay in
        ' eulerlat/eulerlo/eulerv9.
        latbox.Text = VB6.Format(eulerlat, "0.00")
        Longbox.Text = VB6.Format(eulerlo, "0.00")
        Anglebox.Text = VB6.Format(eulerv9, "0.00")
        mo = "CON"
        LAT = Val(eulerlat)
        LO = Val(eulerlo)
        V9 = Val(eulerv9)


        For j = 1 To lencon
            ' Only points with h below 500 and |v| below 90 are rotated. k flips to 1 only when
            ' both v and h are exactly 0, so points at (0,0) are also left in place.
            If h(j) < 500 And Math.Abs(v(j)) < 90 Then
                k = -1
                If v(j) = 0 Then If h(j) = 0 Then k = k * -1
                If k = -1 Then Call rotate(eulerlat, eulerlo, eulerv9, v(j), h(j))
            End If

        Next j
        ' mo was set to "CON" above, so the redraw plots the rotated continent.
        redraw()

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub LIbraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LIbraryToolStripMenuItem.Click
        Dim frmconobj As frmCon

        frmconobj = New frmCon
        ' frmCon is modal. A cancel (Tcancel = -1) skips the redraw and resets the flag; otherwise
        ' the plot switches to continent mode.
        frmconobj.ShowDialog()
        If Tcancel <> -1 Then
            mo = "CON" 'get coastline from the library
            redraw()
        Else
            Tcancel = 0
        End If

    End Sub

    Private Sub RotateAPointToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateAPointToolStripMenuItem.Click
        Dim frob As FRMEULERROTATE
        ' The rotate-a-point dialog runs on its own; nothing is read back from it here.
        frob = New FRMEULERROTATE
        frob.ShowDialog()

    End Sub

    Private Sub MergeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeToolStripMenuItem.Click

        Try
            CMDialog1Open.Filter = "Continent Files (*.vgp)|*.vgp"
            CMDialog1Open.FilterIndex = 1

            CMDialog1Open.FileName = "*.vgp"
            ' Cancelling the dialog exits before filevgp or merge is touched.
            If CMDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            filevgp = CMDialog1Open.FileName
            ' merge is "y" only for the duration of the open_vgp call. It is cleared afterwards
            ' only if open_vgp returns normally, because the empty Catch swallows any exception
            ' without a message.
            merge = "y"
            open_vgp(filevgp, merge)
            merge = ""
        Catch
        End Try
    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Redraws in whatever mode mo currently holds.
        redraw()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            CMDialog1Save.Filter = "VGP files (*.vgp)|*.vgp"
            CMDialog1Save.FilterIndex = 1

            CMDialog1Save.FileName = "*.vgp"
            ' A cancelled dialog leaves filevgp unchanged.
            If CMDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            filevgp = CMDialog1Save.FileName
            ' The chosen path goes to CloseFile, the same routine the animation Save As uses with
            ' fileani.
            CloseFile(filevgp)
        Catch
        End Try
    End Sub

    Private Sub MergeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeToolStripMenuItem1.Click
        Dim b As String

        Try
            ' The save dialog's filter and name are also set to .c97, so a later save through
            ' CMDialog1Save starts on the continent type.
            CMDialog1Open.Filter = "Continent Files (*.c97)|*.c97"
            CMDialog1Save.Filter = "Continent Files (*.c97)|*.c97"
            CMDialog1Open.FilterIndex = 1
            CMDialog1Save.FilterIndex = 1
            CMDialog1Open.FileName = "*.c97"
            CMDialog1Save.FileName = "*.c97"
            CMDialog1Open.ShowDialog()
            filename = CMDialog1Open.FileName
            ' Dir returns an empty string when nothing matches the path, which leads to the
            ' warning instead of OpenFile.
            b = Dir(filename, FileAttribute.Normal)
            If b <> "" Then
                merge = "y"
                OpenFile(filename)
            Else
                Dim Mymess As Object
                Mymess = "Continent file not found"
                MsgBox(Mymess, MsgBoxStyle.Critical, "Warning")
            End If
        Catch
        End Try
    End Sub

    Private Sub RotateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateToolStripMenuItem1.Click
        Dim i, j, k As Integer
        Dim mymess As String
        Dim alat1, xlo As Double
        Dim chk As Integer
        Dim dum3 As Double
        ' Rotates every loaded continent point by the current pole. It does nothing when no
        ' continent is loaded or the angle is zero.
        If lencon = 0 Then
            mymess = "Open a Continent First"
            MsgBox(mymess, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If
        If eulerv9 = 0 Then
            Exit Sub ' do nothing
        End If
        mo = "CON" ' a set of cartesian points

        For j = 1 To lencon
            alat1 = h(j)
            xlo = v(j)

            ' Uses the same range test as VGPReconstruct (h below 500, |v| below 90). Unlike that
            ' loop, points at (0,0) are rotated too.
            If alat1 < 500 And Math.Abs(xlo) < 90 Then
                chk = -1 ' the point lies within a plate
                If chk = -1 Then Call rotate(eulerlat, eulerlo, eulerv9, v(j), h(j))
            End If

        Next j

        redraw()
    End Sub

    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Try
            ' The open dialog accepts both .a97 and .ani. The save dialog gets the same filter so
            ' the two stay matched.
            CMDialog1Open.Filter = "Animation Files (*.a97;*.ani)|*.a97;*.ani"
            CMDialog1Save.Filter = "Animation Files (*.a97;*.ani)|*.a97;*.ani"
            CMDialog1Open.FilterIndex = 1
            CMDialog1Save.FilterIndex = 1
            CMDialog1Open.FileName = ""
            CMDialog1Save.FileName = ""
            CMDialog1Open.ShowDialog()
            fileani = CMDialog1Open.FileName
            ' An empty second argument opens the animation fresh; the Merge handler passes "y"
            ' instead.
            open_ani(fileani, "")
        Catch

        End Try
    End Sub

    Private Sub DrawToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawToolStripMenuItem1.Click
        ' Switches the plot to animation mode before redrawing.
        mo = "ANI"
        redraw()
    End Sub

    Private Sub TableToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripMenuItem1.Click
        Dim a As frmAni
        ' Shows the animation table dialog modally.
        a = New frmAni
        a.ShowDialog()
    End Sub

    Private Sub MergeToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeToolStripMenuItem2.Click
        Try
            CMDialog1Open.Filter = "Animation Files (*.a97)|*.a97"
            CMDialog1Save.Filter = "Animation Files (*.a97)|*.a97"
            CMDialog1Open.FilterIndex = 1
            CMDialog1Save.FilterIndex = 1
            CMDialog1Open.FileName = ""
            CMDialog1Save.FileName = ""
            CMDialog1Open.ShowDialog()
            fileani = CMDialog1Open.FileName
            ' Same dialog setup as the open handler, but only .a97 is offered and "y" is passed so
            ' open_ani merges.
            open_ani(fileani, "y")
        Catch

        End Try
    End Sub

    Private Sub SaveAsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem1.Click
        Try
            CMDialog1Save.Filter = "Animation files (*.A97)|*.A97"
            CMDialog1Save.FilterIndex = 1
            CMDialog1Save.FileName = "*.A97"
            ' A cancelled dialog leaves fileani unchanged.
            If CMDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            fileani = CMDialog1Save.FileName
            CloseFile(fileani)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the continent file name, the point count, then one "h  v" line per
    ''' point, indexed 1 to lencon.
    ''' </summary>
    Private Sub TableToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        ListBox1.Items.Clear()

        ListBox1.Items.Add(filecon)
        ListBox1.Items.Add(lencon.ToString)
        For i = 1 To lencon
            ListBox1.Items.Add(h(i).ToString + "  " + (v(i)).ToString)
        Next i

    End Sub

    Private Sub LibraryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Loads the animation for the age typed in TextBox3, but only if it is a non-negative multiple
    ''' of 5. Example: "35" gives 35/5 = 7 = Int(7), so the path ends in \Data\Animations\35.A97.
    ''' "37" gives 7.4, so nothing is loaded. Non-numeric text reads as 0 through Val.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim chkNum As Integer

        chkNum = (Val(TextBox3.Text))
        If chkNum >= 0 And chkNum / 5 = Int(chkNum / 5) Then
            ' Str puts a leading space before non-negative numbers, which is why the path below
            ' trims the box text.
            TextBox3.Text = Str(chkNum)
            filename = gm_pat + "\Data\Animations\" + Trim(TextBox3.Text) + ".A97"
            open_ani_filter(filename)
            mo = "ANI"
            redraw()
        Else

        End If
    End Sub


    ''' <summary>
    ''' Steps the age forward by 5, up to 550. Example: 545 becomes 550 and loads; 550 would become
    ''' 555 and is rejected. PictureBox1_Click has the same logic.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim chkNum As Integer

        chkNum = Val(TextBox3.Text) + 5
        If chkNum <= 550 And chkNum / 5 = Int(chkNum / 5) Then
            TextBox3.Text = Str(chkNum)
            filename = gm_pat + "\Data\Animations\" + Trim(TextBox3.Text) + ".A97"
            open_ani_filter(filename)
            mo = "ANI"
            redraw()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Steps the age back by 5, never below 0. Example: 5 becomes 0 and loads; 0 would become -5
    ''' and is rejected. PictureBox3_Click has the same logic.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim chkNum As Integer

        chkNum = Val(TextBox3.Text) - 5
        If chkNum >= 0 And chkNum / 5 = Int(chkNum / 5) Then
            TextBox3.Text = Str(chkNum)
            filename = gm_pat + "\Data\Animations\" + Trim(TextBox3.Text) + ".A97"
            open_ani_filter(filename)
            mo = "ANI"
            redraw()
        Else

        End If
    End Sub

    ''' <summary>
    ''' For each VGP, computes the Euler pole that moves it onto the chosen geographic pole. Each
    ''' pole is stored as an animation row in anicon/ANILAT/ANILONG/ANIANG/anicom, and the rows are
    ''' then handed to frmAniToGplates.
    ''' </summary>
    Private Sub CalculateGPlatesRotationFileFromVGPsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.Click
        Dim alat1, xlo, dum3 As Double
        Dim mymess As Object
        Dim s As String
        Dim i, j As Object

        ' VGPs must be loaded, because row 1 of vgp is read right away.
        If lenvgp = 0 Then
            mymess = "Open VGP file First"
            MsgBox(mymess, MsgBoxStyle.Critical, "Warning")
            Exit Sub
        End If


        ' get first VGP from data structure
        alat = vgp(6, 1)
        along = vgp(7, 1)
        huskalat = alat
        huskalong = along

        frmNS.ShowDialog()

        ' A cancel in frmNS stops before any animation row is written.
        If Tcancel = -1 Then
            Tcancel = 0
            Exit Sub
        End If
        j = 1
        For i = 1 To lenvgp
            alat = vgp(6, i)
            ' A latitude of exactly 0 matches neither sign test below. It is nudged to 0.1 so it
            ' counts as northern, which means it is flipped when the southern target is chosen.
            If alat = 0 Then
                alat = 0.1
            End If
            along = vgp(7, i)
            If Tcancel = -1 Then
                Tcancel = 0
                Continue For
            End If

            huskalat = alat
            huskalong = along
            ' Same antipode flip as VGPReconstruct. When a pole lies in the hemisphere opposite
            ' the target, its latitude is negated, 180 is added to its longitude (wrapping above
            ' 360), and s is set to "y".
            If south = "n" Then
                xlo = 90
                If alat < 0 Then
                    s = "y"
                    alat = alat * -1
                    along = along + 180
                    If along > 360 Then
                        along = along - 360
                    End If
                End If
            Else
                xlo = -90
                If alat > 0 Then
                    s = "y"
                    alat = alat * -1
                    along = along + 180
                    If along > 360 Then
                        along = along - 360
                    End If
                End If
            End If

            dum3 = 0
            ' GET ROTATION POLE
            Call calc_vgprot(alat, along, xlo, dum3, eulerlat, eulerlo, eulerv9)
            ' When the antipode was used, the angle becomes -(180 − v9). Clearing s keeps the flag
            ' from carrying into the next VGP.
            If s = "y" Then
                eulerv9 = ((90 - Val(eulerv9)) + 90) * -1

                s = ""
            End If
            ' j advances in step with i, so animation row j matches VGP i. Each row is tagged with
            ' the current continent file name, and the pole values are stored as two-decimal
            ' strings.
            anicon(j) = filecon
            ANILAT(j) = VB6.Format(eulerlat, "0.00")
            ANILONG(j) = VB6.Format(eulerlo, "0.00")
            ANIANG(j) = VB6.Format(eulerv9, "0.00")
            ' Row 10 of the VGP becomes the comment field, as a trimmed string.
            anicom(j) = Trim(Str(vgp(10, i)))
            j = j + 1
        Next i
        ' The animation length is set to the VGP count, so every VGP produces exactly one row.
        lenani = lenvgp
        frmAniToGplates.ShowDialog()


    End Sub


    Private Sub SpinningGlobeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinningGlobeToolStripMenuItem.Click
        ' Any cnet value not starting with "m" makes convert2 apply its rotation branch.
        cnet = "globe"
        redraw()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim chkNum As Integer


        ' Same backward step as Button4_Click: minus 5, never below 0, multiples of 5 only.
        chkNum = Val(TextBox3.Text) - 5
        If chkNum >= 0 And chkNum / 5 = Int(chkNum / 5) Then
            TextBox3.Text = Str(chkNum)
            filename = gm_pat + "\Data\Animations\" + Trim(TextBox3.Text) + ".A97"
            open_ani_filter(filename)
            mo = "ANI"
            redraw()
        Else

        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim chkNum As Integer

        ' Same forward step as Button3_Click_1: plus 5, up to 550, multiples of 5 only.
        chkNum = Val(TextBox3.Text) + 5
        If chkNum <= 550 And chkNum / 5 = Int(chkNum / 5) Then
            TextBox3.Text = Str(chkNum)
            filename = gm_pat + "\Data\Animations\" + Trim(TextBox3.Text) + ".A97"
            open_ani_filter(filename)
            mo = "ANI"
            redraw()
        Else

        End If

    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        ' The filter group and the afilteron flag are always switched together, so the group's
        ' controls are editable only while filtering is on.
        If CheckBox10.Checked = True Then
            GroupBox4.Enabled = True
            afilteron = True
        Else
            GroupBox4.Enabled = False
            afilteron = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Slots 1 to 8 of afilter each hold their own digit while their box is checked and ""
        ' while unchecked. CheckBox2 through CheckBox9 fill slots 1 through 8 in order.
        If CheckBox2.Checked = True Then
            afilter(1) = "1"
        Else
            afilter(1) = ""
        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            afilter(2) = "2"
        Else
            afilter(2) = ""
        End If

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            afilter(3) = "3"
        Else
            afilter(3) = ""
        End If

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            afilter(4) = "4"
        Else
            afilter(4) = ""
        End If

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            afilter(5) = "5"
        Else
            afilter(5) = ""
        End If

    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            afilter(6) = "6"
        Else
            afilter(6) = ""
        End If

    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            afilter(7) = "7"
        Else
            afilter(7) = ""
        End If

    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            afilter(8) = "8"
        Else
            afilter(8) = ""
        End If

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' Slot 0 of afilter holds the free text from TextBox5, apart from the checkbox slots 1 to
        ' 8.
        afilter(0) = TextBox5.Text

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub PlotSettingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotSettingToolStripMenuItem1.Click
        ' This is the plot-settings handler actually wired to a menu item.
        frmOption.ShowDialog()
    End Sub

    Private Sub LibraryToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LibraryToolStripMenuItem1.Click
        Dim MyFrmObj As frmVGPLibrary

        MyFrmObj = New frmVGPLibrary
        ' After the modal library dialog, a cancel resets Tcancel and stops. Otherwise filevgp is
        ' opened with merge cleared, unlike the Merge handler, which passes "y".
        MyFrmObj.ShowDialog()
        If Tcancel = -1 Then
            Tcancel = 0
            Exit Sub
        End If
        merge = ""
        open_vgp(filevgp, merge) 'get vgps from library
        mo = "VGP"
        redraw()

    End Sub

    Private Sub AnimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimationToolStripMenuItem.Click

    End Sub

    Private Sub ViewShapefileInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewShapefileInfoToolStripMenuItem.Click

    End Sub

    Private Sub Anglebox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anglebox.TextChanged

    End Sub

    Private Sub Longbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Longbox.TextChanged

    End Sub
End Class
