<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoving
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
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command3 = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(8, 135)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(193, 45)
		Me.Command3.TabIndex = 8
		Me.Command3.Text = "Assign PATH to VGP variables (will loose original VGP data in memory)"
		Me.Command3.UseVisualStyleBackColor = False
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.Location = New System.Drawing.Point(216, 8)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(297, 160)
		Me.List1.TabIndex = 7
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(120, 48)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(73, 20)
		Me.Text2.TabIndex = 5
		Me.Text2.Text = "Text2"
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(120, 24)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(73, 20)
		Me.Text1.TabIndex = 3
		Me.Text1.Text = "Text1"
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(8, 102)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(193, 27)
		Me.Command2.TabIndex = 1
		Me.Command2.Text = "Calculate PATH"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(456, 176)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(57, 25)
		Me.Command1.TabIndex = 0
		Me.Command1.Text = "Exit"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.Color.Red
		Me.Label3.Location = New System.Drawing.Point(8, 80)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(201, 25)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "AGES MUST BE SORTED"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(105, 17)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Incerement (Ma)"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(105, 17)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Window Length (Ma)"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(518, 213)
		Me.Controls.Add(Command3)
		Me.Controls.Add(List1)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Command2)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmMoving"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "APW Path construction: Moving average"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
