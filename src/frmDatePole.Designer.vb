<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatePole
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
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pole Lat"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(88, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Pole Lon"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(164, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "A95"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(12, 32)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(70, 20)
        Me.Text1.TabIndex = 3
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(88, 32)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(70, 20)
        Me.Text2.TabIndex = 4
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(164, 32)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(70, 20)
        Me.Text3.TabIndex = 5
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(244, 30)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(60, 23)
        Me.Command1.TabIndex = 6
        Me.Command1.Text = "Date"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(292, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Ages of the path's poles within A95, distance (deg.)"
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(12, 82)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(292, 160)
        Me.List1.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Age span"
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(88, 252)
        Me.Text4.Name = "Text4"
        Me.Text4.ReadOnly = True
        Me.Text4.Size = New System.Drawing.Size(146, 20)
        Me.Text4.TabIndex = 10
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(244, 250)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(60, 23)
        Me.Command2.TabIndex = 11
        Me.Command2.Text = "Close"
        '
        'frmDatePole
        '
        Me.AcceptButton = Me.Command1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(316, 285)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDatePole"
        Me.Text = "Date a palaeomagnetic pole with the APW path"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
