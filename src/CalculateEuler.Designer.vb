<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class CalculateEuler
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
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Text = "Point 1 Latitude"
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(110, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.Label2.Text = "Point 1 Longitude"
		Me.Label2.Location = New System.Drawing.Point(136, 16)
		Me.Label2.Size = New System.Drawing.Size(110, 17)
		Me.Label2.TabIndex = 1
		Me.Label2.Name = "Label2"
		Me.Text1.Location = New System.Drawing.Point(16, 34)
		Me.Text1.Size = New System.Drawing.Size(105, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 2
		Me.Text1.Name = "Text1"
		Me.Text2.Location = New System.Drawing.Point(136, 34)
		Me.Text2.Size = New System.Drawing.Size(105, 20)
		Me.Text2.Text = ""
		Me.Text2.TabIndex = 3
		Me.Text2.Name = "Text2"
		Me.Label3.Text = "Point 2 Latitude"
		Me.Label3.Location = New System.Drawing.Point(16, 66)
		Me.Label3.Size = New System.Drawing.Size(110, 17)
		Me.Label3.TabIndex = 4
		Me.Label3.Name = "Label3"
		Me.Label4.Text = "Point 2 Longitude"
		Me.Label4.Location = New System.Drawing.Point(136, 66)
		Me.Label4.Size = New System.Drawing.Size(110, 17)
		Me.Label4.TabIndex = 5
		Me.Label4.Name = "Label4"
		Me.Text3.Location = New System.Drawing.Point(16, 84)
		Me.Text3.Size = New System.Drawing.Size(105, 20)
		Me.Text3.Text = ""
		Me.Text3.TabIndex = 6
		Me.Text3.Name = "Text3"
		Me.Text4.Location = New System.Drawing.Point(136, 84)
		Me.Text4.Size = New System.Drawing.Size(105, 20)
		Me.Text4.Text = ""
		Me.Text4.TabIndex = 7
		Me.Text4.Name = "Text4"
		Me.Label5.Text = "Euler Pole Latitude"
		Me.Label5.Location = New System.Drawing.Point(16, 126)
		Me.Label5.Size = New System.Drawing.Size(110, 17)
		Me.Label5.TabIndex = 8
		Me.Label5.Name = "Label5"
		Me.Label6.Text = "Euler Pole Longitude"
		Me.Label6.Location = New System.Drawing.Point(136, 126)
		Me.Label6.Size = New System.Drawing.Size(120, 17)
		Me.Label6.TabIndex = 9
		Me.Label6.Name = "Label6"
		Me.Label7.Text = "Angle"
		Me.Label7.Location = New System.Drawing.Point(256, 126)
		Me.Label7.Size = New System.Drawing.Size(60, 17)
		Me.Label7.TabIndex = 10
		Me.Label7.Name = "Label7"
		Me.Text5.Location = New System.Drawing.Point(16, 144)
		Me.Text5.Size = New System.Drawing.Size(105, 20)
		Me.Text5.BackColor = System.Drawing.Color.Yellow
		Me.Text5.ForeColor = System.Drawing.Color.Blue
		Me.Text5.ReadOnly = True
		Me.Text5.Text = ""
		Me.Text5.TabIndex = 11
		Me.Text5.Name = "Text5"
		Me.Text6.Location = New System.Drawing.Point(136, 144)
		Me.Text6.Size = New System.Drawing.Size(105, 20)
		Me.Text6.BackColor = System.Drawing.Color.Yellow
		Me.Text6.ForeColor = System.Drawing.Color.Blue
		Me.Text6.ReadOnly = True
		Me.Text6.Text = ""
		Me.Text6.TabIndex = 12
		Me.Text6.Name = "Text6"
		Me.Text7.Location = New System.Drawing.Point(256, 144)
		Me.Text7.Size = New System.Drawing.Size(60, 20)
		Me.Text7.BackColor = System.Drawing.Color.Yellow
		Me.Text7.ForeColor = System.Drawing.Color.Blue
		Me.Text7.ReadOnly = True
		Me.Text7.Text = ""
		Me.Text7.TabIndex = 13
		Me.Text7.Name = "Text7"
		Me.Command1.Text = "&Calculate"
		Me.Command1.Location = New System.Drawing.Point(336, 30)
		Me.Command1.Size = New System.Drawing.Size(89, 41)
		Me.Command1.TabIndex = 14
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "&Exit"
		Me.Command2.Location = New System.Drawing.Point(336, 136)
		Me.Command2.Size = New System.Drawing.Size(89, 41)
		Me.Command2.TabIndex = 15
		Me.Command2.Name = "Command2"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(444, 200)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me.Text6)
		Me.Controls.Add(Me.Text7)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "CalculateEuler"
		Me.Text = "Calculate Euler Pole"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
