<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCon3
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command17 As System.Windows.Forms.Button
	Public WithEvents Command16 As System.Windows.Forms.Button
	Public WithEvents Command15 As System.Windows.Forms.Button
	Public WithEvents Command14 As System.Windows.Forms.Button
	Public WithEvents Command13 As System.Windows.Forms.Button
	Public WithEvents Command12 As System.Windows.Forms.Button
	Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Command11 As System.Windows.Forms.Button
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCon3))
		Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Command17 = New System.Windows.Forms.Button
        Me.Command16 = New System.Windows.Forms.Button
        Me.Command15 = New System.Windows.Forms.Button
        Me.Command14 = New System.Windows.Forms.Button
        Me.Command13 = New System.Windows.Forms.Button
        Me.Command12 = New System.Windows.Forms.Button
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Command11 = New System.Windows.Forms.Button
        Me.Command10 = New System.Windows.Forms.Button
        Me.Command9 = New System.Windows.Forms.Button
        Me.Command8 = New System.Windows.Forms.Button
        Me.Command7 = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Text = "Africa and Gondwana"
        Dim tmpFormSize As System.Drawing.Size
        tmpFormSize = New System.Drawing.Size(782, 575)
        Me.ClientSize = tmpFormSize
        Dim tmppoint As System.Drawing.Point
        tmppoint = New System.Drawing.Point(78, 95)
        Me.Location = tmppoint
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("frmCon3.Icon"), System.Drawing.Icon)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmCon3"
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Dim tmpFormSize2 As System.Drawing.Size
        tmpFormSize2 = New System.Drawing.Size(785, 577)
        Me.Picture1.Size = tmpFormSize2
        Dim tmppoint2 As System.Drawing.Point
        tmppoint2 = New System.Drawing.Point(0, 0)
        Me.Picture1.Location = tmppoint2
        Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
        Me.Picture1.TabIndex = 0
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.None
        Me.Picture1.CausesValidation = True
        Me.Picture1.Enabled = True
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.TabStop = True
        Me.Picture1.Visible = True
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Name = "Picture1"
        Me.Command17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command17.Text = "E Australia"
        Dim tmpSize As System.Drawing.Size
        tmpSize = New System.Drawing.Size(73, 25)
        Me.Command17.Size = tmpSize
        Dim tmppoint3 As System.Drawing.Point
        tmppoint3 = New System.Drawing.Point(616, 416)
        Me.Command17.Location = tmppoint3
        Me.Command17.TabIndex = 17
        Me.Command17.BackColor = System.Drawing.SystemColors.Control
        Me.Command17.CausesValidation = True
        Me.Command17.Enabled = True
        Me.Command17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17.TabStop = True
        Me.Command17.Name = "Command17"
        Me.Command16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command16.Text = "W Australia"
        Dim tmpSize2 As System.Drawing.Size
        tmpSize2 = New System.Drawing.Size(73, 17)
        Me.Command16.Size = tmpSize2
        Dim tmppoint4 As System.Drawing.Point
        tmppoint4 = New System.Drawing.Point(544, 312)
        Me.Command16.Location = tmppoint4
        Me.Command16.TabIndex = 16
        Me.Command16.BackColor = System.Drawing.SystemColors.Control
        Me.Command16.CausesValidation = True
        Me.Command16.Enabled = True
        Me.Command16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16.TabStop = True
        Me.Command16.Name = "Command16"
        Me.Command15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command15.Text = "E Antarctica"
        Dim tmpSize3 As System.Drawing.Size
        tmpSize3 = New System.Drawing.Size(89, 25)
        Me.Command15.Size = tmpSize3
        Dim tmppoint5 As System.Drawing.Point
        tmppoint5 = New System.Drawing.Point(384, 360)
        Me.Command15.Location = tmppoint5
        Me.Command15.TabIndex = 15
        Me.Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Command15.CausesValidation = True
        Me.Command15.Enabled = True
        Me.Command15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15.TabStop = True
        Me.Command15.Name = "Command15"
        Me.Command14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command14.Text = "Arabia"
        Dim tmpSize4 As System.Drawing.Size
        tmpSize4 = New System.Drawing.Size(49, 25)
        Me.Command14.Size = tmpSize4
        Dim tmppoint6 As System.Drawing.Point
        tmppoint6 = New System.Drawing.Point(328, 56)
        Me.Command14.Location = tmppoint6
        Me.Command14.TabIndex = 14
        Me.Command14.BackColor = System.Drawing.SystemColors.Control
        Me.Command14.CausesValidation = True
        Me.Command14.Enabled = True
        Me.Command14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14.TabStop = True
        Me.Command14.Name = "Command14"
        Me.Command13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command13.Text = "S Africa"
        Dim tmpSize5 As System.Drawing.Size
        tmpSize5 = New System.Drawing.Size(65, 25)
        Me.Command13.Size = tmpSize5
        Dim tmppoint7 As System.Drawing.Point
        tmppoint7 = New System.Drawing.Point(232, 304)
        Me.Command13.Location = tmppoint7
        Me.Command13.TabIndex = 13
        Me.Command13.BackColor = System.Drawing.SystemColors.Control
        Me.Command13.CausesValidation = True
        Me.Command13.Enabled = True
        Me.Command13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command13.TabStop = True
        Me.Command13.Name = "Command13"
        Me.Command12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command12.Text = "NE Africa"
        Dim tmpSize6 As System.Drawing.Size
        tmpSize6 = New System.Drawing.Size(73, 25)
        Me.Command12.Size = tmpSize6
        Dim tmppoint8 As System.Drawing.Point
        tmppoint8 = New System.Drawing.Point(240, 104)
        Me.Command12.Location = tmppoint8
        Me.Command12.TabIndex = 12
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.CausesValidation = True
        Me.Command12.Enabled = True
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.TabStop = True
        Me.Command12.Name = "Command12"
        Dim tmpSize7 As System.Drawing.Size
        tmpSize7 = New System.Drawing.Size(281, 188)
        Me.File1.Size = tmpSize7
        Dim tmppoint9 As System.Drawing.Point
        tmppoint9 = New System.Drawing.Point(480, 40)
        Me.File1.Location = tmppoint9
        Me.File1.TabIndex = 10
        Me.File1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.File1.Archive = True
        Me.File1.BackColor = System.Drawing.SystemColors.Window
        Me.File1.CausesValidation = True
        Me.File1.Enabled = True
        Me.File1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File1.Hidden = False
        Me.File1.Cursor = System.Windows.Forms.Cursors.Default
        Me.File1.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.File1.Normal = True
        Me.File1.Pattern = "*.*"
        Me.File1.ReadOnly = True
        Me.File1.System = False
        Me.File1.TabStop = True
        Me.File1.TopIndex = 0
        Me.File1.Visible = True
        Me.File1.Name = "File1"
        Me.Command11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command11.Text = "Madag"
        Dim tmpSize8 As System.Drawing.Size
        tmpSize8 = New System.Drawing.Size(57, 17)
        Me.Command11.Size = tmpSize8
        Dim tmppoint10 As System.Drawing.Point
        tmppoint10 = New System.Drawing.Point(304, 240)
        Me.Command11.Location = tmppoint10
        Me.Command11.TabIndex = 9
        Me.Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Command11.CausesValidation = True
        Me.Command11.Enabled = True
        Me.Command11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11.TabStop = True
        Me.Command11.Name = "Command11"
        Me.Command10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command10.Text = "Amazonia"
        Dim tmpSize9 As System.Drawing.Size
        tmpSize9 = New System.Drawing.Size(57, 17)
        Me.Command10.Size = tmpSize9
        Dim tmppoint11 As System.Drawing.Point
        tmppoint11 = New System.Drawing.Point(64, 288)
        Me.Command10.Location = tmppoint11
        Me.Command10.TabIndex = 8
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.CausesValidation = True
        Me.Command10.Enabled = True
        Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10.TabStop = True
        Me.Command10.Name = "Command10"
        Me.Command9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command9.Text = "Gondwana_Margins"
        Dim tmpSize10 As System.Drawing.Size
        tmpSize10 = New System.Drawing.Size(129, 25)
        Me.Command9.Size = tmpSize10
        Dim tmppoint12 As System.Drawing.Point
        tmppoint12 = New System.Drawing.Point(400, 520)
        Me.Command9.Location = tmppoint12
        Me.Command9.TabIndex = 7
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.CausesValidation = True
        Me.Command9.Enabled = True
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.TabStop = True
        Me.Command9.Name = "Command9"
        Me.Command8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command8.Text = "Seychelles"
        Dim tmpSize11 As System.Drawing.Size
        tmpSize11 = New System.Drawing.Size(65, 17)
        Me.Command8.Size = tmpSize11
        Dim tmppoint13 As System.Drawing.Point
        tmppoint13 = New System.Drawing.Point(368, 176)
        Me.Command8.Location = tmppoint13
        Me.Command8.TabIndex = 6
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.CausesValidation = True
        Me.Command8.Enabled = True
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.TabStop = True
        Me.Command8.Name = "Command8"
        Me.Command7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command7.Text = "India"
        Dim tmpSize12 As System.Drawing.Size
        tmpSize12 = New System.Drawing.Size(33, 17)
        Me.Command7.Size = tmpSize12
        Dim tmppoint14 As System.Drawing.Point
        tmppoint14 = New System.Drawing.Point(408, 232)
        Me.Command7.Location = tmppoint14
        Me.Command7.TabIndex = 5
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.CausesValidation = True
        Me.Command7.Enabled = True
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.TabStop = True
        Me.Command7.Name = "Command7"
        Me.Command6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Text = "Cancel"
        Dim tmpSize13 As System.Drawing.Size
        tmpSize13 = New System.Drawing.Size(73, 33)
        Me.Command6.Size = tmpSize13
        Dim tmppoint15 As System.Drawing.Point
        tmppoint15 = New System.Drawing.Point(696, 528)
        Me.Command6.Location = tmppoint15
        Me.Command6.TabIndex = 4
        Me.Command6.CausesValidation = True
        Me.Command6.Enabled = True
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.TabStop = True
        Me.Command6.Name = "Command6"
        Me.Command5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Text = "&Gondwana Core"
        Dim tmpSize14 As System.Drawing.Size
        tmpSize14 = New System.Drawing.Size(97, 25)
        Me.Command5.Size = tmpSize14
        Dim tmppoint16 As System.Drawing.Point
        tmppoint16 = New System.Drawing.Point(408, 488)
        Me.Command5.Location = tmppoint16
        Me.Command5.TabIndex = 3
        Me.Command5.CausesValidation = True
        Me.Command5.Enabled = True
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.TabStop = True
        Me.Command5.Name = "Command5"
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Text = "NW Africa"
        Dim tmpSize15 As System.Drawing.Size
        tmpSize15 = New System.Drawing.Size(57, 25)
        Me.Command3.Size = tmpSize15
        Dim tmppoint17 As System.Drawing.Point
        tmppoint17 = New System.Drawing.Point(104, 120)
        Me.Command3.Location = tmppoint17
        Me.Command3.TabIndex = 2
        Me.Command3.CausesValidation = True
        Me.Command3.Enabled = True
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.TabStop = True
        Me.Command3.Name = "Command3"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Text = "Africa"
        Dim tmpSize16 As System.Drawing.Size
        tmpSize16 = New System.Drawing.Size(57, 25)
        Me.Command1.Size = tmpSize16
        Dim tmppoint18 As System.Drawing.Point
        tmppoint18 = New System.Drawing.Point(224, 200)
        Me.Command1.Location = tmppoint18
        Me.Command1.TabIndex = 1
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Text = "Africa (PlateId=7xx)"
        Dim tmpSize17 As System.Drawing.Size
        tmpSize17 = New System.Drawing.Size(257, 25)
        Me.Label1.Size = tmpSize17
        Dim tmppoint19 As System.Drawing.Point
        tmppoint19 = New System.Drawing.Point(480, 16)
        Me.Label1.Location = tmppoint19
        Me.Label1.TabIndex = 11
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(Picture1)
        Me.Picture1.Controls.Add(Command17)
        Me.Picture1.Controls.Add(Command16)
        Me.Picture1.Controls.Add(Command15)
        Me.Picture1.Controls.Add(Command14)
        Me.Picture1.Controls.Add(Command13)
        Me.Picture1.Controls.Add(Command12)
        Me.Picture1.Controls.Add(File1)
        Me.Picture1.Controls.Add(Command11)
        Me.Picture1.Controls.Add(Command10)
        Me.Picture1.Controls.Add(Command9)
        Me.Picture1.Controls.Add(Command8)
        Me.Picture1.Controls.Add(Command7)
        Me.Picture1.Controls.Add(Command6)
        Me.Picture1.Controls.Add(Command5)
        Me.Picture1.Controls.Add(Command3)
        Me.Picture1.Controls.Add(Command1)
        Me.Picture1.Controls.Add(Label1)
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
