<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOption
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
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Check6 As System.Windows.Forms.CheckBox
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
	Public WithEvents Check4 As System.Windows.Forms.CheckBox
	Public WithEvents Check5 As System.Windows.Forms.CheckBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Option3 As System.Windows.Forms.RadioButton
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public ColorDialog1 As System.Windows.Forms.ColorDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Check2 = New System.Windows.Forms.CheckBox
		Me.Check6 = New System.Windows.Forms.CheckBox
		Me.Check3 = New System.Windows.Forms.CheckBox
		Me.Check4 = New System.Windows.Forms.CheckBox
		Me.Check5 = New System.Windows.Forms.CheckBox
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Option3 = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command5 = New System.Windows.Forms.Button
		Me.Command6 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.Text = "Draw"
		Me.Frame1.Location = New System.Drawing.Point(12, 8)
		Me.Frame1.Size = New System.Drawing.Size(220, 200)
		Me.Frame1.TabIndex = 0
		Me.Frame1.Name = "Frame1"
		Me.Check1.Text = "Sites instead of poles"
		Me.Check1.Location = New System.Drawing.Point(10, 20)
		Me.Check1.Size = New System.Drawing.Size(200, 20)
		Me.Check1.TabIndex = 1
		Me.Check1.Name = "Check1"
		Me.Check2.Text = "A95 circles"
		Me.Check2.Location = New System.Drawing.Point(10, 44)
		Me.Check2.Size = New System.Drawing.Size(200, 20)
		Me.Check2.TabIndex = 2
		Me.Check2.Name = "Check2"
		Me.Check6.Text = "Shade A95 circles"
		Me.Check6.Location = New System.Drawing.Point(26, 66)
		Me.Check6.Size = New System.Drawing.Size(180, 20)
		Me.Check6.TabIndex = 3
		Me.Check6.Name = "Check6"
		Me.Check3.Text = "dp/dm ovals"
		Me.Check3.Location = New System.Drawing.Point(10, 90)
		Me.Check3.Size = New System.Drawing.Size(200, 20)
		Me.Check3.TabIndex = 4
		Me.Check3.Name = "Check3"
		Me.Check4.Text = "Connect the poles (path)"
		Me.Check4.Location = New System.Drawing.Point(10, 114)
		Me.Check4.Size = New System.Drawing.Size(200, 20)
		Me.Check4.TabIndex = 5
		Me.Check4.Name = "Check4"
		Me.Check5.Text = "Symbols"
		Me.Check5.Location = New System.Drawing.Point(10, 138)
		Me.Check5.Size = New System.Drawing.Size(80, 20)
		Me.Check5.TabIndex = 6
		Me.Check5.Name = "Check5"
		Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo1.Location = New System.Drawing.Point(26, 162)
		Me.Combo1.Size = New System.Drawing.Size(180, 21)
		Me.Combo1.TabIndex = 7
		Me.Combo1.Name = "Combo1"
		Me.Frame2.Text = "Labels"
		Me.Frame2.Location = New System.Drawing.Point(244, 8)
		Me.Frame2.Size = New System.Drawing.Size(214, 100)
		Me.Frame2.TabIndex = 8
		Me.Frame2.Name = "Frame2"
		Me.Option1.Text = "Age"
		Me.Option1.Location = New System.Drawing.Point(10, 20)
		Me.Option1.Size = New System.Drawing.Size(180, 20)
		Me.Option1.TabIndex = 9
		Me.Option1.Name = "Option1"
		Me.Option2.Text = "Index number"
		Me.Option2.Location = New System.Drawing.Point(10, 44)
		Me.Option2.Size = New System.Drawing.Size(180, 20)
		Me.Option2.TabIndex = 10
		Me.Option2.Name = "Option2"
		Me.Option3.Text = "None"
		Me.Option3.Location = New System.Drawing.Point(10, 68)
		Me.Option3.Size = New System.Drawing.Size(180, 20)
		Me.Option3.TabIndex = 11
		Me.Option3.Name = "Option3"
		Me.Label1.Text = "Maximum A95"
		Me.Label1.Location = New System.Drawing.Point(244, 124)
		Me.Label1.Size = New System.Drawing.Size(100, 17)
		Me.Label1.TabIndex = 12
		Me.Label1.Name = "Label1"
		Me.Text1.Location = New System.Drawing.Point(350, 120)
		Me.Text1.Size = New System.Drawing.Size(60, 20)
		Me.Text1.Text = ""
		Me.Text1.TabIndex = 13
		Me.Text1.Name = "Text1"
		Me.Frame3.Text = "Colours (click to change)"
		Me.Frame3.Location = New System.Drawing.Point(12, 216)
		Me.Frame3.Size = New System.Drawing.Size(446, 74)
		Me.Frame3.TabIndex = 16
		Me.Frame3.Name = "Frame3"
		Me.Label3.Text = "Continents"
		Me.Label3.Location = New System.Drawing.Point(10, 20)
		Me.Label3.Size = New System.Drawing.Size(100, 17)
		Me.Label3.TabIndex = 17
		Me.Label3.Name = "Label3"
		Me.Label4.Text = "Grid"
		Me.Label4.Location = New System.Drawing.Point(118, 20)
		Me.Label4.Size = New System.Drawing.Size(100, 17)
		Me.Label4.TabIndex = 18
		Me.Label4.Name = "Label4"
		Me.Label5.Text = "Poles"
		Me.Label5.Location = New System.Drawing.Point(226, 20)
		Me.Label5.Size = New System.Drawing.Size(100, 17)
		Me.Label5.TabIndex = 19
		Me.Label5.Name = "Label5"
		Me.Label6.Text = "Vectors"
		Me.Label6.Location = New System.Drawing.Point(334, 20)
		Me.Label6.Size = New System.Drawing.Size(100, 17)
		Me.Label6.TabIndex = 20
		Me.Label6.Name = "Label6"
		Me.Command3.Text = ""
		Me.Command3.Location = New System.Drawing.Point(10, 38)
		Me.Command3.Size = New System.Drawing.Size(100, 26)
		Me.Command3.TabIndex = 21
		Me.Command3.Name = "Command3"
		Me.Command4.Text = ""
		Me.Command4.Location = New System.Drawing.Point(118, 38)
		Me.Command4.Size = New System.Drawing.Size(100, 26)
		Me.Command4.TabIndex = 22
		Me.Command4.Name = "Command4"
		Me.Command5.Text = ""
		Me.Command5.Location = New System.Drawing.Point(226, 38)
		Me.Command5.Size = New System.Drawing.Size(100, 26)
		Me.Command5.TabIndex = 23
		Me.Command5.Name = "Command5"
		Me.Command6.Text = ""
		Me.Command6.Location = New System.Drawing.Point(334, 38)
		Me.Command6.Size = New System.Drawing.Size(100, 26)
		Me.Command6.TabIndex = 24
		Me.Command6.Name = "Command6"
		Me.Command2.Text = "Ok"
		Me.Command2.Location = New System.Drawing.Point(290, 300)
		Me.Command2.Size = New System.Drawing.Size(80, 28)
		Me.Command2.TabIndex = 25
		Me.Command2.Name = "Command2"
		Me.Command1.Text = "Cancel"
		Me.Command1.Location = New System.Drawing.Point(378, 300)
		Me.Command1.Size = New System.Drawing.Size(80, 28)
		Me.Command1.TabIndex = 26
		Me.Command1.Name = "Command1"
		Me.Frame1.Controls.Add(Me.Check1)
		Me.Frame1.Controls.Add(Me.Check2)
		Me.Frame1.Controls.Add(Me.Check6)
		Me.Frame1.Controls.Add(Me.Check3)
		Me.Frame1.Controls.Add(Me.Check4)
		Me.Frame1.Controls.Add(Me.Check5)
		Me.Frame1.Controls.Add(Me.Combo1)
		Me.Frame2.Controls.Add(Me.Option1)
		Me.Frame2.Controls.Add(Me.Option2)
		Me.Frame2.Controls.Add(Me.Option3)
		Me.Frame3.Controls.Add(Me.Label3)
		Me.Frame3.Controls.Add(Me.Label4)
		Me.Frame3.Controls.Add(Me.Label5)
		Me.Frame3.Controls.Add(Me.Label6)
		Me.Frame3.Controls.Add(Me.Command3)
		Me.Frame3.Controls.Add(Me.Command4)
		Me.Frame3.Controls.Add(Me.Command5)
		Me.Frame3.Controls.Add(Me.Command6)
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(470, 340)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "frmOption"
		Me.Text = "Plot Setting"
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
