<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class THT_FindEulerPole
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
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text5 As System.Windows.Forms.TextBox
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
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Text = "Plate Id"
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(90, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.Label2.Text = "Age (Ma)"
		Me.Label2.Location = New System.Drawing.Point(116, 16)
		Me.Label2.Size = New System.Drawing.Size(90, 17)
		Me.Label2.TabIndex = 1
		Me.Label2.Name = "Label2"
		Me.Text1.Location = New System.Drawing.Point(16, 34)
		Me.Text1.Size = New System.Drawing.Size(90, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 2
		Me.Text1.Name = "Text1"
		Me.Text2.Location = New System.Drawing.Point(116, 34)
		Me.Text2.Size = New System.Drawing.Size(90, 20)
		Me.Text2.Text = ""
		Me.Text2.TabIndex = 3
		Me.Text2.Name = "Text2"
		Me.Label3.Text = "Relative to plate 0"
		Me.Label3.Location = New System.Drawing.Point(16, 70)
		Me.Label3.Size = New System.Drawing.Size(300, 17)
		Me.Label3.TabIndex = 4
		Me.Label3.Name = "Label3"
		Me.Label4.Text = "Latitude"
		Me.Label4.Location = New System.Drawing.Point(16, 96)
		Me.Label4.Size = New System.Drawing.Size(90, 17)
		Me.Label4.TabIndex = 5
		Me.Label4.Name = "Label4"
		Me.Label5.Text = "Longitude"
		Me.Label5.Location = New System.Drawing.Point(116, 96)
		Me.Label5.Size = New System.Drawing.Size(90, 17)
		Me.Label5.TabIndex = 6
		Me.Label5.Name = "Label5"
		Me.Label6.Text = "Angle"
		Me.Label6.Location = New System.Drawing.Point(216, 96)
		Me.Label6.Size = New System.Drawing.Size(90, 17)
		Me.Label6.TabIndex = 7
		Me.Label6.Name = "Label6"
		Me.Text3.Location = New System.Drawing.Point(16, 114)
		Me.Text3.Size = New System.Drawing.Size(90, 20)
		Me.Text3.BackColor = System.Drawing.Color.Yellow
		Me.Text3.ForeColor = System.Drawing.Color.Blue
		Me.Text3.ReadOnly = True
		Me.Text3.Text = ""
		Me.Text3.TabIndex = 8
		Me.Text3.Name = "Text3"
		Me.Text4.Location = New System.Drawing.Point(116, 114)
		Me.Text4.Size = New System.Drawing.Size(90, 20)
		Me.Text4.BackColor = System.Drawing.Color.Yellow
		Me.Text4.ForeColor = System.Drawing.Color.Blue
		Me.Text4.ReadOnly = True
		Me.Text4.Text = ""
		Me.Text4.TabIndex = 9
		Me.Text4.Name = "Text4"
		Me.Text5.Location = New System.Drawing.Point(216, 114)
		Me.Text5.Size = New System.Drawing.Size(90, 20)
		Me.Text5.BackColor = System.Drawing.Color.Yellow
		Me.Text5.ForeColor = System.Drawing.Color.Blue
		Me.Text5.ReadOnly = True
		Me.Text5.Text = ""
		Me.Text5.TabIndex = 10
		Me.Text5.Name = "Text5"
		Me.Command1.Text = "&Find"
		Me.Command1.Location = New System.Drawing.Point(336, 30)
		Me.Command1.Size = New System.Drawing.Size(89, 41)
		Me.Command1.TabIndex = 11
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "&Exit"
		Me.Command2.Location = New System.Drawing.Point(336, 108)
		Me.Command2.Size = New System.Drawing.Size(89, 41)
		Me.Command2.TabIndex = 12
		Me.Command2.Name = "Command2"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(444, 170)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "THT_FindEulerPole"
		Me.Text = "Find Euler Rotation"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
