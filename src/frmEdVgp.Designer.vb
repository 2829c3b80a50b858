<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdVgp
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Text10 As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Text10 = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(81, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Q Comment"
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(96, 8)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(257, 20)
		Me.Text1.TabIndex = 1
		Me.Text1.Text = ""
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 36)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Dec"
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(96, 32)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(73, 20)
		Me.Text2.TabIndex = 3
		Me.Text2.Text = ""
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 60)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(81, 17)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Inc"
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(96, 56)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(73, 20)
		Me.Text3.TabIndex = 5
		Me.Text3.Text = ""
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 84)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "a95"
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(96, 80)
		Me.Text4.MaxLength = 0
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(73, 20)
		Me.Text4.TabIndex = 7
		Me.Text4.Text = ""
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 108)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(81, 17)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Site Lat"
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(96, 104)
		Me.Text5.MaxLength = 0
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(73, 20)
		Me.Text5.TabIndex = 9
		Me.Text5.Text = ""
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 132)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(81, 17)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Site Lon"
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(96, 128)
		Me.Text6.MaxLength = 0
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(73, 20)
		Me.Text6.TabIndex = 11
		Me.Text6.Text = ""
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 156)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(81, 17)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "Pole Lat"
		Me.Text7.AcceptsReturn = True
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text7.Location = New System.Drawing.Point(96, 152)
		Me.Text7.MaxLength = 0
		Me.Text7.Name = "Text7"
		Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text7.Size = New System.Drawing.Size(73, 20)
		Me.Text7.TabIndex = 13
		Me.Text7.Text = ""
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 180)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(81, 17)
		Me.Label8.TabIndex = 14
		Me.Label8.Text = "Pole Lon"
		Me.Text8.AcceptsReturn = True
		Me.Text8.BackColor = System.Drawing.SystemColors.Window
		Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text8.Location = New System.Drawing.Point(96, 176)
		Me.Text8.MaxLength = 0
		Me.Text8.Name = "Text8"
		Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text8.Size = New System.Drawing.Size(73, 20)
		Me.Text8.TabIndex = 15
		Me.Text8.Text = ""
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 204)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(81, 17)
		Me.Label9.TabIndex = 16
		Me.Label9.Text = "dp"
		Me.Text9.AcceptsReturn = True
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text9.Location = New System.Drawing.Point(96, 200)
		Me.Text9.MaxLength = 0
		Me.Text9.Name = "Text9"
		Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text9.Size = New System.Drawing.Size(73, 20)
		Me.Text9.TabIndex = 17
		Me.Text9.Text = ""
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(8, 228)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(81, 17)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "dm"
		Me.Text10.AcceptsReturn = True
		Me.Text10.BackColor = System.Drawing.SystemColors.Window
		Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text10.Location = New System.Drawing.Point(96, 224)
		Me.Text10.MaxLength = 0
		Me.Text10.Name = "Text10"
		Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text10.Size = New System.Drawing.Size(73, 20)
		Me.Text10.TabIndex = 19
		Me.Text10.Text = ""
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(8, 252)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(81, 17)
		Me.Label11.TabIndex = 20
		Me.Label11.Text = "Age"
		Me.Text11.AcceptsReturn = True
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text11.Location = New System.Drawing.Point(96, 248)
		Me.Text11.MaxLength = 0
		Me.Text11.Name = "Text11"
		Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text11.Size = New System.Drawing.Size(73, 20)
		Me.Text11.TabIndex = 21
		Me.Text11.Text = ""
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(216, 276)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(65, 25)
		Me.Command1.TabIndex = 22
		Me.Command1.Text = "Ok"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(288, 276)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(65, 25)
		Me.Command2.TabIndex = 23
		Me.Command2.Text = "Cancel"
		Me.Command2.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(362, 309)
		Me.Controls.Add(Label1)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Text3)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Text4)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Text5)
		Me.Controls.Add(Label6)
		Me.Controls.Add(Text6)
		Me.Controls.Add(Label7)
		Me.Controls.Add(Text7)
		Me.Controls.Add(Label8)
		Me.Controls.Add(Text8)
		Me.Controls.Add(Label9)
		Me.Controls.Add(Text9)
		Me.Controls.Add(Label10)
		Me.Controls.Add(Text10)
		Me.Controls.Add(Label11)
		Me.Controls.Add(Text11)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Command2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEdVgp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Edit VGP row"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
