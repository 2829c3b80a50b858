<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmcon2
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
	Public WithEvents File4 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents File3 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents File2 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Command12 As System.Windows.Forms.Button
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command11 As System.Windows.Forms.Button
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmcon2))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.File4 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.File3 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.File2 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Command12 = New System.Windows.Forms.Button
        Me.Command10 = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command11 = New System.Windows.Forms.Button
        Me.Command9 = New System.Windows.Forms.Button
        Me.Command8 = New System.Windows.Forms.Button
        Me.Command7 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmcon2
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Text = "Europe, Russia, India(Middle East and South East Asia"
        Me.ClientSize = New System.Drawing.Size(1000, 614)
        Me.Location = New System.Drawing.Point(123, 131)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("frmcon2.Icon"), System.Drawing.Icon)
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
        Me.Name = "frmcon2"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Size = New System.Drawing.Size(961, 601)
        Me.Picture1.Location = New System.Drawing.Point(8, 8)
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
        '
        'File4
        '
        Me.File4.Size = New System.Drawing.Size(321, 201)
        Me.File4.Location = New System.Drawing.Point(360, 352)
        Me.File4.TabIndex = 15
        Me.File4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.File4.Archive = True
        Me.File4.BackColor = System.Drawing.SystemColors.Window
        Me.File4.CausesValidation = True
        Me.File4.Enabled = True
        Me.File4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File4.Hidden = False
        Me.File4.Cursor = System.Windows.Forms.Cursors.Default
        Me.File4.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.File4.Normal = True
        Me.File4.Pattern = "*.*"
        Me.File4.ReadOnly = True
        Me.File4.System = False
        Me.File4.TabStop = True
        Me.File4.TopIndex = 0
        Me.File4.Visible = True
        Me.File4.Name = "File4"
        '
        'File3
        '
        Me.File3.Size = New System.Drawing.Size(257, 318)
        Me.File3.Location = New System.Drawing.Point(8, 232)
        Me.File3.TabIndex = 14
        Me.File3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.File3.Archive = True
        Me.File3.BackColor = System.Drawing.SystemColors.Window
        Me.File3.CausesValidation = True
        Me.File3.Enabled = True
        Me.File3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File3.Hidden = False
        Me.File3.Cursor = System.Windows.Forms.Cursors.Default
        Me.File3.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.File3.Normal = True
        Me.File3.Pattern = "*.*"
        Me.File3.ReadOnly = True
        Me.File3.System = False
        Me.File3.TabStop = True
        Me.File3.TopIndex = 0
        Me.File3.Visible = True
        Me.File3.Name = "File3"
        '
        'File2
        '
        Me.File2.Size = New System.Drawing.Size(257, 266)
        Me.File2.Location = New System.Drawing.Point(704, 288)
        Me.File2.TabIndex = 13
        Me.File2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.File2.Archive = True
        Me.File2.BackColor = System.Drawing.SystemColors.Window
        Me.File2.CausesValidation = True
        Me.File2.Enabled = True
        Me.File2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File2.Hidden = False
        Me.File2.Cursor = System.Windows.Forms.Cursors.Default
        Me.File2.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.File2.Normal = True
        Me.File2.Pattern = "*.*"
        Me.File2.ReadOnly = True
        Me.File2.System = False
        Me.File2.TabStop = True
        Me.File2.TopIndex = 0
        Me.File2.Visible = True
        Me.File2.Name = "File2"
        '
        'File1
        '
        Me.File1.Size = New System.Drawing.Size(241, 214)
        Me.File1.Location = New System.Drawing.Point(712, 32)
        Me.File1.TabIndex = 12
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
        '
        'Command12
        '
        Me.Command12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command12.Text = "Avalonia"
        Me.Command12.Size = New System.Drawing.Size(73, 17)
        Me.Command12.Location = New System.Drawing.Point(8, 144)
        Me.Command12.TabIndex = 11
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.CausesValidation = True
        Me.Command12.Enabled = True
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.TabStop = True
        Me.Command12.Name = "Command12"
        '
        'Command10
        '
        Me.Command10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command10.Text = "Annamia"
        Me.Command10.Size = New System.Drawing.Size(65, 17)
        Me.Command10.Location = New System.Drawing.Point(464, 232)
        Me.Command10.TabIndex = 10
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.CausesValidation = True
        Me.Command10.Enabled = True
        Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10.TabStop = True
        Me.Command10.Name = "Command10"
        '
        'Command6
        '
        Me.Command6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command6.Text = "South China"
        Me.Command6.Size = New System.Drawing.Size(73, 17)
        Me.Command6.Location = New System.Drawing.Point(488, 192)
        Me.Command6.TabIndex = 9
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.CausesValidation = True
        Me.Command6.Enabled = True
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.TabStop = True
        Me.Command6.Name = "Command6"
        '
        'Command3
        '
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command3.Text = "North China"
        Me.Command3.Size = New System.Drawing.Size(73, 21)
        Me.Command3.Location = New System.Drawing.Point(512, 144)
        Me.Command3.TabIndex = 8
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.CausesValidation = True
        Me.Command3.Enabled = True
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.TabStop = True
        Me.Command3.Name = "Command3"
        '
        'Command11
        '
        Me.Command11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command11.Text = "Kara"
        Me.Command11.Size = New System.Drawing.Size(33, 21)
        Me.Command11.Location = New System.Drawing.Point(368, 24)
        Me.Command11.TabIndex = 7
        Me.Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Command11.CausesValidation = True
        Me.Command11.Enabled = True
        Me.Command11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11.TabStop = True
        Me.Command11.Name = "Command11"
        '
        'Command9
        '
        Me.Command9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command9.Text = "Svalbard "
        Me.Command9.Size = New System.Drawing.Size(65, 17)
        Me.Command9.Location = New System.Drawing.Point(160, 8)
        Me.Command9.TabIndex = 6
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.CausesValidation = True
        Me.Command9.Enabled = True
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.TabStop = True
        Me.Command9.Name = "Command9"
        '
        'Command8
        '
        Me.Command8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command8.Text = "Siberian Craton"
        Me.Command8.Size = New System.Drawing.Size(97, 17)
        Me.Command8.Location = New System.Drawing.Point(408, 80)
        Me.Command8.TabIndex = 5
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.CausesValidation = True
        Me.Command8.Enabled = True
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.TabStop = True
        Me.Command8.Name = "Command8"
        '
        'Command7
        '
        Me.Command7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Text = "India_Craton"
        Me.Command7.Size = New System.Drawing.Size(81, 17)
        Me.Command7.Location = New System.Drawing.Point(296, 216)
        Me.Command7.TabIndex = 4
        Me.Command7.CausesValidation = True
        Me.Command7.Enabled = True
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.TabStop = True
        Me.Command7.Name = "Command7"
        '
        'Command5
        '
        Me.Command5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Text = "&Herceu"
        Me.Command5.Size = New System.Drawing.Size(49, 17)
        Me.Command5.Location = New System.Drawing.Point(0, 176)
        Me.Command5.TabIndex = 3
        Me.Command5.CausesValidation = True
        Me.Command5.Enabled = True
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.TabStop = True
        Me.Command5.Name = "Command5"
        '
        'Command4
        '
        Me.Command4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Text = "Baltica"
        Me.Command4.Size = New System.Drawing.Size(65, 25)
        Me.Command4.Location = New System.Drawing.Point(232, 104)
        Me.Command4.TabIndex = 2
        Me.Command4.CausesValidation = True
        Me.Command4.Enabled = True
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.TabStop = True
        Me.Command4.Name = "Command4"
        '
        'Command2
        '
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Text = "&Cancel"
        Me.Command2.Size = New System.Drawing.Size(73, 33)
        Me.Command2.Location = New System.Drawing.Point(872, 560)
        Me.Command2.TabIndex = 1
        Me.Command2.CausesValidation = True
        Me.Command2.Enabled = True
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.TabStop = True
        Me.Command2.Name = "Command2"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Text = "South East Asia (PlateId=6xx)"
        Me.Label4.Size = New System.Drawing.Size(225, 25)
        Me.Label4.Location = New System.Drawing.Point(712, 264)
        Me.Label4.TabIndex = 19
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Text = "India and Middle East (PlateIf=5xx)"
        Me.Label3.Size = New System.Drawing.Size(329, 25)
        Me.Label3.Location = New System.Drawing.Point(360, 328)
        Me.Label3.TabIndex = 18
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Text = "Russia (PlateId=4xx)"
        Me.Label2.Size = New System.Drawing.Size(201, 25)
        Me.Label2.Location = New System.Drawing.Point(720, 8)
        Me.Label2.TabIndex = 17
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Text = "Europe (PlateId=3xx)"
        Me.Label1.Size = New System.Drawing.Size(217, 33)
        Me.Label1.Location = New System.Drawing.Point(8, 208)
        Me.Label1.TabIndex = 16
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
        '
        'frmcon2
        '
        Me.Controls.Add(Picture1)
        Picture1.Controls.Add(File4)
        Picture1.Controls.Add(File3)
        Picture1.Controls.Add(File2)
        Picture1.Controls.Add(File1)
        Picture1.Controls.Add(Command12)
        Picture1.Controls.Add(Command10)
        Picture1.Controls.Add(Command6)
        Picture1.Controls.Add(Command3)
        Picture1.Controls.Add(Command11)
        Picture1.Controls.Add(Command9)
        Picture1.Controls.Add(Command8)
        Picture1.Controls.Add(Command7)
        Picture1.Controls.Add(Command5)
        Picture1.Controls.Add(Command4)
        Picture1.Controls.Add(Command2)
        Picture1.Controls.Add(Label4)
        Picture1.Controls.Add(Label3)
        Picture1.Controls.Add(Label2)
        Picture1.Controls.Add(Label1)
        Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
