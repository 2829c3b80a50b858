<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompare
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
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Second VGP file"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(125, 12)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(330, 20)
        Me.Text1.TabIndex = 1
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(462, 10)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(70, 23)
        Me.Command1.TabIndex = 2
        Me.Command1.Text = "Browse..."
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(538, 10)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(70, 23)
        Me.Command2.TabIndex = 3
        Me.Command2.Text = "Compare"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(596, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Age, PLat, PLon (table)    Age, PLat, PLon (second path)    Distance (deg.)"
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(12, 62)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(596, 290)
        Me.List1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 365)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Mean distance (deg.)"
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(155, 362)
        Me.Text2.Name = "Text2"
        Me.Text2.ReadOnly = True
        Me.Text2.Size = New System.Drawing.Size(70, 20)
        Me.Text2.TabIndex = 7
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(538, 360)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(70, 23)
        Me.Command3.TabIndex = 8
        Me.Command3.Text = "Close"
        '
        'frmCompare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 395)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCompare"
        Me.Text = "Compare APW paths"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
