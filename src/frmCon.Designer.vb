<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCon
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Command1.Text = "North and South America"
		Me.Command1.Location = New System.Drawing.Point(16, 16)
		Me.Command1.Size = New System.Drawing.Size(268, 30)
		Me.Command1.TabIndex = 0
		Me.Command1.Name = "Command1"
		Me.Command2.Text = "Europe, Russia, India, Asia"
		Me.Command2.Location = New System.Drawing.Point(16, 52)
		Me.Command2.Size = New System.Drawing.Size(268, 30)
		Me.Command2.TabIndex = 1
		Me.Command2.Name = "Command2"
		Me.Command3.Text = "Africa and Gondwana"
		Me.Command3.Location = New System.Drawing.Point(16, 88)
		Me.Command3.Size = New System.Drawing.Size(268, 30)
		Me.Command3.TabIndex = 2
		Me.Command3.Name = "Command3"
		Me.Command4.Text = "Cancel"
		Me.Command4.Location = New System.Drawing.Point(195, 130)
		Me.Command4.Size = New System.Drawing.Size(89, 28)
		Me.Command4.TabIndex = 3
		Me.Command4.Name = "Command4"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(300, 170)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command4)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "frmCon"
		Me.Text = "Continent Library"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
