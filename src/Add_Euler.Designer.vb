<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Add_Euler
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
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label4.Text = "Latitude"
		Me.Label4.Location = New System.Drawing.Point(110, 10)
		Me.Label4.Size = New System.Drawing.Size(80, 17)
		Me.Label4.TabIndex = 0
		Me.Label4.Name = "Label4"
		Me.Label5.Text = "Longitude"
		Me.Label5.Location = New System.Drawing.Point(200, 10)
		Me.Label5.Size = New System.Drawing.Size(80, 17)
		Me.Label5.TabIndex = 1
		Me.Label5.Name = "Label5"
		Me.Label6.Text = "Angle"
		Me.Label6.Location = New System.Drawing.Point(290, 10)
		Me.Label6.Size = New System.Drawing.Size(60, 17)
		Me.Label6.TabIndex = 2
		Me.Label6.Name = "Label6"
		Me.Label1.Text = "Rotation 1"
		Me.Label1.Location = New System.Drawing.Point(16, 30)
		Me.Label1.Size = New System.Drawing.Size(90, 17)
		Me.Label1.TabIndex = 3
		Me.Label1.Name = "Label1"
		Me.Text1.Location = New System.Drawing.Point(110, 28)
		Me.Text1.Size = New System.Drawing.Size(80, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 4
		Me.Text1.Name = "Text1"
		Me.Text2.Location = New System.Drawing.Point(200, 28)
		Me.Text2.Size = New System.Drawing.Size(80, 20)
		Me.Text2.Text = ""
		Me.Text2.TabIndex = 5
		Me.Text2.Name = "Text2"
		Me.Text3.Location = New System.Drawing.Point(290, 28)
		Me.Text3.Size = New System.Drawing.Size(60, 20)
		Me.Text3.Text = ""
		Me.Text3.TabIndex = 6
		Me.Text3.Name = "Text3"
		Me.Label2.Text = "then Rotation 2"
		Me.Label2.Location = New System.Drawing.Point(16, 62)
		Me.Label2.Size = New System.Drawing.Size(90, 17)
		Me.Label2.TabIndex = 7
		Me.Label2.Name = "Label2"
		Me.Text4.Location = New System.Drawing.Point(110, 60)
		Me.Text4.Size = New System.Drawing.Size(80, 20)
		Me.Text4.Text = ""
		Me.Text4.TabIndex = 8
		Me.Text4.Name = "Text4"
		Me.Text5.Location = New System.Drawing.Point(200, 60)
		Me.Text5.Size = New System.Drawing.Size(80, 20)
		Me.Text5.Text = ""
		Me.Text5.TabIndex = 9
		Me.Text5.Name = "Text5"
		Me.Text6.Location = New System.Drawing.Point(290, 60)
		Me.Text6.Size = New System.Drawing.Size(60, 20)
		Me.Text6.Text = ""
		Me.Text6.TabIndex = 10
		Me.Text6.Name = "Text6"
		Me.Label3.Text = "Sum"
		Me.Label3.Location = New System.Drawing.Point(16, 110)
		Me.Label3.Size = New System.Drawing.Size(90, 17)
		Me.Label3.TabIndex = 11
		Me.Label3.Name = "Label3"
		Me.Text7.Location = New System.Drawing.Point(110, 108)
		Me.Text7.Size = New System.Drawing.Size(80, 20)
		Me.Text7.BackColor = System.Drawing.Color.Yellow
		Me.Text7.ForeColor = System.Drawing.Color.Blue
		Me.Text7.ReadOnly = True
		Me.Text7.Text = ""
		Me.Text7.TabIndex = 12
		Me.Text7.Name = "Text7"
		Me.Text8.Location = New System.Drawing.Point(200, 108)
		Me.Text8.Size = New System.Drawing.Size(80, 20)
		Me.Text8.BackColor = System.Drawing.Color.Yellow
		Me.Text8.ForeColor = System.Drawing.Color.Blue
		Me.Text8.ReadOnly = True
		Me.Text8.Text = ""
		Me.Text8.TabIndex = 13
		Me.Text8.Name = "Text8"
		Me.Text9.Location = New System.Drawing.Point(290, 108)
		Me.Text9.Size = New System.Drawing.Size(60, 20)
		Me.Text9.BackColor = System.Drawing.Color.Yellow
		Me.Text9.ForeColor = System.Drawing.Color.Blue
		Me.Text9.ReadOnly = True
		Me.Text9.Text = ""
		Me.Text9.TabIndex = 14
		Me.Text9.Name = "Text9"
		Me.Command1.Text = "&Add"
		Me.Command1.Location = New System.Drawing.Point(360, 26)
		Me.Command1.Size = New System.Drawing.Size(70, 41)
		Me.Command1.TabIndex = 15
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "&Exit"
		Me.Command2.Location = New System.Drawing.Point(360, 130)
		Me.Command2.Size = New System.Drawing.Size(70, 41)
		Me.Command2.TabIndex = 16
		Me.Command2.Name = "Command2"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(444, 190)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me.Text6)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Text7)
		Me.Controls.Add(Me.Text8)
		Me.Controls.Add(Me.Text9)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "Add_Euler"
		Me.Text = "Add Euler Poles"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
