<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRMEULERROTATE
	Inherits System.Windows.Forms.Form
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
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Text = "&Exit"
		Me.Command2.Size = New System.Drawing.Size(89, 41)
		Me.Command2.Location = New System.Drawing.Point(336, 108)
		Me.Command2.TabIndex = 10
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Name = "Command2"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Text = "&Calculate"
		Me.Command1.Size = New System.Drawing.Size(89, 41)
		Me.Command1.Location = New System.Drawing.Point(336, 49)
		Me.Command1.TabIndex = 9
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Name = "Command1"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Text4.BackColor = System.Drawing.Color.Yellow
		Me.Text4.ForeColor = System.Drawing.Color.Blue
		Me.Text4.Text = "Text4"
		Me.Text4.Size = New System.Drawing.Size(105, 20)
		Me.Text4.Location = New System.Drawing.Point(168, 132)
		Me.Text4.MaxLength = 0
		Me.Text4.AcceptsReturn = True
		Me.Text4.TabIndex = 5
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text4.Name = "Text4"
		Me.Text3.BackColor = System.Drawing.Color.Yellow
		Me.Text3.ForeColor = System.Drawing.Color.Blue
		Me.Text3.Text = "Text3"
		Me.Text3.Size = New System.Drawing.Size(113, 20)
		Me.Text3.Location = New System.Drawing.Point(16, 132)
		Me.Text3.MaxLength = 0
		Me.Text3.AcceptsReturn = True
		Me.Text3.TabIndex = 4
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text3.Name = "Text3"
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Text = "Text2"
		Me.Text2.Size = New System.Drawing.Size(105, 20)
		Me.Text2.Location = New System.Drawing.Point(168, 65)
		Me.Text2.MaxLength = 0
		Me.Text2.AcceptsReturn = True
		Me.Text2.TabIndex = 3
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text2.Name = "Text2"
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Text = "Text1"
		Me.Text1.Size = New System.Drawing.Size(113, 20)
		Me.Text1.Location = New System.Drawing.Point(16, 65)
		Me.Text1.MaxLength = 0
		Me.Text1.AcceptsReturn = True
		Me.Text1.TabIndex = 1
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text1.Name = "Text1"
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.Text = "EulerData:"
		Me.Label5.Size = New System.Drawing.Size(433, 17)
		Me.Label5.Location = New System.Drawing.Point(16, 24)
		Me.Label5.TabIndex = 8
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Name = "Label5"
		Me.Label4.BackColor = System.Drawing.SystemColors.Window
		Me.Label4.Text = "Rotated Longitude"
		Me.Label4.Size = New System.Drawing.Size(137, 17)
		Me.Label4.Location = New System.Drawing.Point(168, 116)
		Me.Label4.TabIndex = 7
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Name = "Label4"
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.Text = "Rotated Latitude"
		Me.Label3.Size = New System.Drawing.Size(121, 17)
		Me.Label3.Location = New System.Drawing.Point(16, 116)
		Me.Label3.TabIndex = 6
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Name = "Label3"
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.Text = "Longitude"
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.Location = New System.Drawing.Point(168, 49)
		Me.Label2.TabIndex = 2
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Name = "Label2"
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.Text = "Latitude"
		Me.Label1.Size = New System.Drawing.Size(57, 17)
		Me.Label1.Location = New System.Drawing.Point(16, 49)
		Me.Label1.TabIndex = 0
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Name = "Label1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.ClientSize = New System.Drawing.Size(444, 172)
		Me.Controls.Add(Command2)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Text4)
		Me.Controls.Add(Text3)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Location = New System.Drawing.Point(68, 95)
		Me.Name = "FRMEULERROTATE"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Euler Rotation"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
