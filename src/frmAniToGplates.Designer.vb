<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAniToGplates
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
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.Text = "Export to GPlates Rotation File"
		Me.ClientSize = New System.Drawing.Size(457, 107)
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
		Me.Name = "frmAniToGplates"
		Me.Label1.Text = "Moving plate id"
		Me.Label1.Size = New System.Drawing.Size(89, 17)
		Me.Label1.Location = New System.Drawing.Point(16, 10)
		Me.Label1.TabIndex = 6
		Me.Label1.Name = "Label1"
		Me.Text1.Size = New System.Drawing.Size(57, 20)
		Me.Text1.Location = New System.Drawing.Point(16, 26)
		Me.Text1.TabIndex = 0
		Me.Text1.Name = "Text1"
		Me.Label2.Text = "Fixed plate id"
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.Location = New System.Drawing.Point(112, 10)
		Me.Label2.TabIndex = 7
		Me.Label2.Name = "Label2"
		Me.Text2.Text = "000"
		Me.Text2.Size = New System.Drawing.Size(57, 20)
		Me.Text2.Location = New System.Drawing.Point(112, 26)
		Me.Text2.TabIndex = 1
		Me.Text2.Name = "Text2"
		Me.Label3.Text = "File name"
		Me.Label3.Size = New System.Drawing.Size(89, 17)
		Me.Label3.Location = New System.Drawing.Point(16, 54)
		Me.Label3.TabIndex = 8
		Me.Label3.Name = "Label3"
		Me.Text3.Size = New System.Drawing.Size(305, 20)
		Me.Text3.Location = New System.Drawing.Point(16, 72)
		Me.Text3.TabIndex = 2
		Me.Text3.Name = "Text3"
		Me.Command1.Text = "Cancel"
		Me.Command1.Size = New System.Drawing.Size(49, 25)
		Me.Command1.Location = New System.Drawing.Point(336, 70)
		Me.Command1.TabIndex = 4
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "Write"
		Me.Command2.Size = New System.Drawing.Size(49, 25)
		Me.Command2.Location = New System.Drawing.Point(392, 70)
		Me.Command2.TabIndex = 3
		Me.Command2.Name = "Command2"
		Me.Controls.Add(Label1)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Text3)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Command2)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
