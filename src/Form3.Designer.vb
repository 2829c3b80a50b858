<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form3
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.SuspendLayout()
		Me.Label1.Text = "GMAP2015"
		Me.Label1.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label1.Location = New System.Drawing.Point(10, 16)
		Me.Label1.Size = New System.Drawing.Size(360, 40)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.Label2.Text = "Institute for Plate Research (IPR)"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label2.Location = New System.Drawing.Point(10, 64)
		Me.Label2.Size = New System.Drawing.Size(360, 20)
		Me.Label2.TabIndex = 1
		Me.Label2.Name = "Label2"
		Me.Command1.Text = "OK"
		Me.Command1.Location = New System.Drawing.Point(145, 112)
		Me.Command1.Size = New System.Drawing.Size(89, 30)
		Me.Command1.TabIndex = 2
		Me.Command1.Name = "Command1"
		Me.Timer1.Interval = 3000
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(380, 160)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.ControlBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "Form3"
		Me.Text = "GMAP2015"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
