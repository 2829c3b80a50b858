<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmcon1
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
	Public WithEvents File2 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmcon1))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.File2 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
		Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
		Me.Command9 = New System.Windows.Forms.Button
		Me.Command8 = New System.Windows.Forms.Button
		Me.Command6 = New System.Windows.Forms.Button
		Me.Command5 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Picture1.SuspendLayout()
		Me.SuspendLayout()
		ToolTip1.Active = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.Text = "North and South America"
		Me.ClientSize = New System.Drawing.Size(831, 622)
		Me.Location = New System.Drawing.Point(68, 95)
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Icon = CType(resources.GetObject("frmcon1.Icon"), System.Drawing.Icon)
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
		Me.Name = "frmcon1"
		Picture1.BackColor = System.Drawing.SystemColors.Window
		Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Picture1.Size = New System.Drawing.Size(825, 625)
		Picture1.Location = New System.Drawing.Point(8, 0)
		Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
		Picture1.TabIndex = 0
		Picture1.Dock = System.Windows.Forms.DockStyle.None
		Picture1.CausesValidation = True
		Picture1.Enabled = True
		Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Picture1.TabStop = True
		Picture1.Visible = True
		Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Picture1.Name = "Picture1"
		File2.Size = New System.Drawing.Size(185, 292)
		File2.Location = New System.Drawing.Point(616, 320)
		File2.TabIndex = 9
		File2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		File2.Archive = True
		File2.BackColor = System.Drawing.SystemColors.Window
		File2.CausesValidation = True
		File2.Enabled = True
		File2.ForeColor = System.Drawing.SystemColors.WindowText
		File2.Hidden = False
		File2.Cursor = System.Windows.Forms.Cursors.Default
		File2.SelectionMode = System.Windows.Forms.SelectionMode.One
		File2.Normal = True
		File2.Pattern = "*.*"
		File2.ReadOnly = True
		File2.System = False
		File2.TabStop = True
		File2.TopIndex = 0
		File2.Visible = True
		File2.Name = "File2"
		File1.Size = New System.Drawing.Size(257, 292)
		File1.Location = New System.Drawing.Point(8, 320)
		File1.Pattern = "*.c97"
		File1.TabIndex = 8
		File1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		File1.Archive = True
		File1.BackColor = System.Drawing.SystemColors.Window
		File1.CausesValidation = True
		File1.Enabled = True
		File1.ForeColor = System.Drawing.SystemColors.WindowText
		File1.Hidden = False
		File1.Cursor = System.Windows.Forms.Cursors.Default
		File1.SelectionMode = System.Windows.Forms.SelectionMode.One
		File1.Normal = True
		File1.ReadOnly = True
		File1.System = False
		File1.TabStop = True
		File1.TopIndex = 0
		File1.Visible = True
		File1.Name = "File1"
		Command9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command9.Text = "Greenland"
		Command9.Size = New System.Drawing.Size(73, 25)
		Command9.Location = New System.Drawing.Point(520, 64)
		Command9.TabIndex = 7
		Command9.BackColor = System.Drawing.SystemColors.Control
		Command9.CausesValidation = True
		Command9.Enabled = True
		Command9.ForeColor = System.Drawing.SystemColors.ControlText
		Command9.Cursor = System.Windows.Forms.Cursors.Default
		Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command9.TabStop = True
		Command9.Name = "Command9"
		Command8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command8.Text = "Acadia"
		Command8.Size = New System.Drawing.Size(57, 25)
		Command8.Location = New System.Drawing.Point(464, 208)
		Command8.TabIndex = 6
		Command8.BackColor = System.Drawing.SystemColors.Control
		Command8.CausesValidation = True
		Command8.Enabled = True
		Command8.ForeColor = System.Drawing.SystemColors.ControlText
		Command8.Cursor = System.Windows.Forms.Cursors.Default
		Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command8.TabStop = True
		Command8.Name = "Command8"
		Command6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command6.Text = "NAM Palaeozoic"
		Command6.Size = New System.Drawing.Size(153, 33)
		Command6.Location = New System.Drawing.Point(256, 144)
		Command6.TabIndex = 5
		Command6.BackColor = System.Drawing.SystemColors.Control
		Command6.CausesValidation = True
		Command6.Enabled = True
		Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Command6.Cursor = System.Windows.Forms.Cursors.Default
		Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command6.TabStop = True
		Command6.Name = "Command6"
		Command5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command5.BackColor = System.Drawing.SystemColors.Control
		Command5.Text = "Cancel"
		Command5.Size = New System.Drawing.Size(73, 33)
		Command5.Location = New System.Drawing.Point(720, 16)
		Command5.TabIndex = 4
		Command5.CausesValidation = True
		Command5.Enabled = True
		Command5.ForeColor = System.Drawing.SystemColors.ControlText
		Command5.Cursor = System.Windows.Forms.Cursors.Default
		Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command5.TabStop = True
		Command5.Name = "Command5"
		Command4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command4.BackColor = System.Drawing.SystemColors.Control
		Command4.Text = "&Laurentia"
		Command4.Size = New System.Drawing.Size(73, 41)
		Command4.Location = New System.Drawing.Point(312, 72)
		Command4.TabIndex = 3
		Command4.CausesValidation = True
		Command4.Enabled = True
		Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Command4.Cursor = System.Windows.Forms.Cursors.Default
		Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command4.TabStop = True
		Command4.Name = "Command4"
		Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command2.BackColor = System.Drawing.SystemColors.Control
		Command2.Text = "SAM"
		Command2.Size = New System.Drawing.Size(41, 25)
		Command2.Location = New System.Drawing.Point(464, 408)
		Command2.TabIndex = 2
		Command2.CausesValidation = True
		Command2.Enabled = True
		Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Command2.Cursor = System.Windows.Forms.Cursors.Default
		Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command2.TabStop = True
		Command2.Name = "Command2"
		Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Command1.BackColor = System.Drawing.SystemColors.Control
		Command1.Text = "NAM"
		Command1.Size = New System.Drawing.Size(49, 25)
		Command1.Location = New System.Drawing.Point(328, 200)
		Command1.TabIndex = 1
		Command1.CausesValidation = True
		Command1.Enabled = True
		Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Command1.Cursor = System.Windows.Forms.Cursors.Default
		Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command1.TabStop = True
		Command1.Name = "Command1"
		Label2.BackColor = System.Drawing.Color.White
		Label2.Text = "South America (PlateId=2xx)"
		Label2.Size = New System.Drawing.Size(241, 17)
		Label2.Location = New System.Drawing.Point(568, 296)
		Label2.TabIndex = 11
		Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label2.Enabled = True
		Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Label2.Cursor = System.Windows.Forms.Cursors.Default
		Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label2.UseMnemonic = True
		Label2.Visible = True
		Label2.AutoSize = False
		Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label2.Name = "Label2"
		Label1.BackColor = System.Drawing.Color.White
		Label1.Text = "North America (PlateId=1xx)"
		Label1.Size = New System.Drawing.Size(225, 17)
		Label1.Location = New System.Drawing.Point(8, 296)
		Label1.TabIndex = 10
		Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Label1.Enabled = True
		Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Label1.Cursor = System.Windows.Forms.Cursors.Default
		Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label1.UseMnemonic = True
		Label1.Visible = True
		Label1.AutoSize = False
		Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label1.Name = "Label1"
		Me.Controls.Add(Picture1)
		Me.Picture1.Controls.Add(File2)
		Me.Picture1.Controls.Add(File1)
		Me.Picture1.Controls.Add(Command9)
		Me.Picture1.Controls.Add(Command8)
		Me.Picture1.Controls.Add(Command6)
		Me.Picture1.Controls.Add(Command5)
		Me.Picture1.Controls.Add(Command4)
		Me.Picture1.Controls.Add(Command2)
		Me.Picture1.Controls.Add(Command1)
		Me.Picture1.Controls.Add(Label2)
		Me.Picture1.Controls.Add(Label1)
		Me.Picture1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
