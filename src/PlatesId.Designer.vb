<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PlatesId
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Text = "Plates of the rotation model"
		Me.Label1.Location = New System.Drawing.Point(16, 10)
		Me.Label1.Size = New System.Drawing.Size(220, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.List1.Location = New System.Drawing.Point(16, 30)
		Me.List1.Size = New System.Drawing.Size(220, 220)
		Me.List1.IntegralHeight = False
		Me.List1.TabIndex = 1
		Me.List1.Name = "List1"
		Me.Label2.Text = "Plate Id"
		Me.Label2.Location = New System.Drawing.Point(16, 262)
		Me.Label2.Size = New System.Drawing.Size(60, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Name = "Label2"
		Me.Text1.Location = New System.Drawing.Point(80, 260)
		Me.Text1.Size = New System.Drawing.Size(80, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 3
		Me.Text1.Name = "Text1"
		Me.Command2.Text = "Ok"
		Me.Command2.Location = New System.Drawing.Point(250, 30)
		Me.Command2.Size = New System.Drawing.Size(66, 26)
		Me.Command2.TabIndex = 4
		Me.Command2.Name = "Command2"
		Me.Command1.Text = "Cancel"
		Me.Command1.Location = New System.Drawing.Point(250, 64)
		Me.Command1.Size = New System.Drawing.Size(66, 26)
		Me.Command1.TabIndex = 5
		Me.Command1.Name = "Command1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(330, 300)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "PlatesId"
		Me.Text = "Plate Id"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
