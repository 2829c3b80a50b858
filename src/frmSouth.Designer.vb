<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSouth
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
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.Text = "VGP Reconstruct"
		Me.ClientSize = New System.Drawing.Size(313, 137)
		Me.Location = New System.Drawing.Point(8, 30)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.AcceptButton = Me.Command2
		Me.CancelButton = Me.Command1
		Me.Name = "frmSouth"
		Me.Label2.Text = "Pole latitude"
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.Location = New System.Drawing.Point(16, 16)
		Me.Label2.TabIndex = 7
		Me.Label2.Name = "Label2"
		Me.Text1.Size = New System.Drawing.Size(57, 20)
		Me.Text1.Location = New System.Drawing.Point(16, 32)
		Me.Text1.TabIndex = 0
		Me.Text1.Name = "Text1"
		Me.Label1.Text = "Pole longitude"
		Me.Label1.Size = New System.Drawing.Size(81, 17)
		Me.Label1.Location = New System.Drawing.Point(96, 16)
		Me.Label1.TabIndex = 8
		Me.Label1.Name = "Label1"
		Me.Text2.Size = New System.Drawing.Size(57, 20)
		Me.Text2.Location = New System.Drawing.Point(96, 32)
		Me.Text2.TabIndex = 1
		Me.Text2.Name = "Text2"
		Me.Frame1.Text = "Rotate the pole to the"
		Me.Frame1.Size = New System.Drawing.Size(169, 65)
		Me.Frame1.Location = New System.Drawing.Point(16, 64)
		Me.Frame1.TabIndex = 2
		Me.Frame1.Name = "Frame1"
		Me.Option1.Text = "North geographic pole"
		Me.Option1.Size = New System.Drawing.Size(155, 17)
		Me.Option1.Location = New System.Drawing.Point(12, 18)
		Me.Option1.TabIndex = 3
		Me.Option1.Name = "Option1"
		Me.Option2.Text = "South geographic pole"
		Me.Option2.Size = New System.Drawing.Size(155, 17)
		Me.Option2.Location = New System.Drawing.Point(12, 40)
		Me.Option2.TabIndex = 4
		Me.Option2.Name = "Option2"
		Me.Command1.Text = "Cancel"
		Me.Command1.Size = New System.Drawing.Size(49, 25)
		Me.Command1.Location = New System.Drawing.Point(200, 104)
		Me.Command1.TabIndex = 6
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "Ok"
		Me.Command2.Size = New System.Drawing.Size(49, 25)
		Me.Command2.Location = New System.Drawing.Point(256, 104)
		Me.Command2.TabIndex = 5
		Me.Command2.Name = "Command2"
		Me.Frame1.Controls.Add(Option1)
		Me.Frame1.Controls.Add(Option2)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Label1)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Frame1)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Command2)
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
