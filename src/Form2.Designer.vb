<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form2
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
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Text = "Latitude"
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(70, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.Label2.Text = "Longitude"
		Me.Label2.Location = New System.Drawing.Point(96, 16)
		Me.Label2.Size = New System.Drawing.Size(70, 17)
		Me.Label2.TabIndex = 1
		Me.Label2.Name = "Label2"
		Me.Label3.Text = "Angle"
		Me.Label3.Location = New System.Drawing.Point(176, 16)
		Me.Label3.Size = New System.Drawing.Size(70, 17)
		Me.Label3.TabIndex = 2
		Me.Label3.Name = "Label3"
		Me.Text1.Location = New System.Drawing.Point(16, 34)
		Me.Text1.Size = New System.Drawing.Size(70, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 3
		Me.Text1.Name = "Text1"
		Me.Text2.Location = New System.Drawing.Point(96, 34)
		Me.Text2.Size = New System.Drawing.Size(70, 20)
		Me.Text2.Text = ""
		Me.Text2.TabIndex = 4
		Me.Text2.Name = "Text2"
		Me.Text3.Location = New System.Drawing.Point(176, 34)
		Me.Text3.Size = New System.Drawing.Size(70, 20)
		Me.Text3.Text = ""
		Me.Text3.TabIndex = 5
		Me.Text3.Name = "Text3"
		Me.Command2.Text = "Ok"
		Me.Command2.Location = New System.Drawing.Point(256, 14)
		Me.Command2.Size = New System.Drawing.Size(60, 26)
		Me.Command2.TabIndex = 6
		Me.Command2.Name = "Command2"
		Me.Command1.Text = "Cancel"
		Me.Command1.Location = New System.Drawing.Point(256, 46)
		Me.Command1.Size = New System.Drawing.Size(60, 26)
		Me.Command1.TabIndex = 7
		Me.Command1.Name = "Command1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(330, 90)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "Form2"
		Me.Text = "Set Euler Pole"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
