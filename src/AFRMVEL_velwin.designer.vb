<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFRMVEL_velwin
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public CMDialog2Print As System.Windows.Forms.PrintDialog
    Public CMDialog1Open As System.Windows.Forms.OpenFileDialog
    Public WithEvents mnuFileItem As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents mnuTimeItem As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Annotation1 As dotnetCHARTING.WinForms.Annotation = New dotnetCHARTING.WinForms.Annotation
        Dim BoxHeaderOptions10 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions
        Dim BoxHeaderOptions17 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions
        Dim BoxHeaderOptions18 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions
        Dim View3D2 As dotnetCHARTING.WinForms.View3D = New dotnetCHARTING.WinForms.View3D
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClibboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CMDialog2Print = New System.Windows.Forms.PrintDialog
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.mnuFileItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuTimeItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.Chart1 = New dotnetCHARTING.WinForms.Chart
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Option6 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.Text7 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.MainMenu1.SuspendLayout()
        CType(Me.mnuFileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuTimeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1252, 24)
        Me.MainMenu1.TabIndex = 12
        '
        'mnuExit
        '
        Me.mnuExit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClibboardToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(66, 20)
        Me.mnuExit.Text = "Organize"
        '
        'CopyToClibboardToolStripMenuItem
        '
        Me.CopyToClibboardToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CopyToClibboardToolStripMenuItem.Name = "CopyToClibboardToolStripMenuItem"
        Me.CopyToClibboardToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CopyToClibboardToolStripMenuItem.Text = "Save to PDF file"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Chart1
        '
        Me.Chart1.Background.Color = System.Drawing.Color.White
        Me.Chart1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Annotation1.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Annotation1.DynamicSize = True
        BoxHeaderOptions10.Background.Color = System.Drawing.Color.White
        BoxHeaderOptions10.Label.Alignment = System.Drawing.StringAlignment.Center
        BoxHeaderOptions10.Line.Color = System.Drawing.Color.Gray
        BoxHeaderOptions10.Shadow.Color = System.Drawing.Color.Transparent
        Annotation1.Header = BoxHeaderOptions10
        Annotation1.InteriorLine.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Annotation1.Line.Color = System.Drawing.Color.Gray
        Annotation1.Padding = 2
        Annotation1.Visible = True
        Me.Chart1.Box = Annotation1
        Me.Chart1.ChartArea.Background.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Chart1.ChartArea.CornerTopLeft = dotnetCHARTING.WinForms.BoxCorner.Cut
        Me.Chart1.ChartArea.DefaultElement.DefaultSubValue.Line.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.Chart1.ChartArea.DefaultElement.DefaultSubValue.Visible = True
        Me.Chart1.ChartArea.DefaultElement.LegendEntry.DividerLine.Color = System.Drawing.Color.Empty
        Me.Chart1.ChartArea.InteriorLine.Color = System.Drawing.Color.LightGray
        Me.Chart1.ChartArea.Label.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Chart1.ChartArea.LegendBox.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Chart1.ChartArea.LegendBox.CornerBottomRight = dotnetCHARTING.WinForms.BoxCorner.Round
        Me.Chart1.ChartArea.LegendBox.DefaultEntry.DividerLine.Color = System.Drawing.Color.Empty
        Me.Chart1.ChartArea.LegendBox.DefaultEntry.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        BoxHeaderOptions17.Background.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        BoxHeaderOptions17.Background.ShadingEffectMode = dotnetCHARTING.WinForms.ShadingEffectMode.Six
        BoxHeaderOptions17.Label.Alignment = System.Drawing.StringAlignment.Center
        BoxHeaderOptions17.Label.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        BoxHeaderOptions17.Line.Color = System.Drawing.Color.Gray
        BoxHeaderOptions17.Shadow.Color = System.Drawing.Color.Transparent
        Me.Chart1.ChartArea.LegendBox.Header = BoxHeaderOptions17
        Me.Chart1.ChartArea.LegendBox.HeaderEntry.DividerLine.Color = System.Drawing.Color.Gray
        Me.Chart1.ChartArea.LegendBox.HeaderEntry.Name = "Name"
        Me.Chart1.ChartArea.LegendBox.HeaderEntry.SortOrder = dotnetCHARTING.WinForms.SortOrder.None
        Me.Chart1.ChartArea.LegendBox.HeaderEntry.Value = "Value"
        Me.Chart1.ChartArea.LegendBox.HeaderEntry.Visible = False
        Me.Chart1.ChartArea.LegendBox.InteriorLine.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Chart1.ChartArea.LegendBox.Line.Color = System.Drawing.Color.Gray
        Me.Chart1.ChartArea.LegendBox.Padding = 4
        Me.Chart1.ChartArea.LegendBox.Position = dotnetCHARTING.WinForms.LegendBoxPosition.BottomMiddle
        Me.Chart1.ChartArea.LegendBox.Visible = True
        Me.Chart1.ChartArea.Line.Color = System.Drawing.Color.Gray
        Me.Chart1.ChartArea.Shadow.Color = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Chart1.ChartArea.Shadow.Depth = 1
        Me.Chart1.ChartArea.Shadow.ExpandBy = 2.0!
        Me.Chart1.ChartArea.StartDateOfYear = New Date(CType(0, Long))
        Me.Chart1.ChartArea.TitleBox.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
        BoxHeaderOptions18.Background.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        BoxHeaderOptions18.Background.ShadingEffectMode = dotnetCHARTING.WinForms.ShadingEffectMode.Six
        BoxHeaderOptions18.Label.Alignment = System.Drawing.StringAlignment.Center
        BoxHeaderOptions18.Label.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
        BoxHeaderOptions18.Line.Color = System.Drawing.Color.Gray
        BoxHeaderOptions18.Shadow.Color = System.Drawing.Color.Transparent
        Me.Chart1.ChartArea.TitleBox.Header = BoxHeaderOptions18
        Me.Chart1.ChartArea.TitleBox.InteriorLine.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Chart1.ChartArea.TitleBox.Label.Color = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Chart1.ChartArea.TitleBox.Label.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Chart1.ChartArea.TitleBox.Line.Color = System.Drawing.Color.Gray
        Me.Chart1.ChartArea.TitleBox.Position = Nothing
        Me.Chart1.ChartArea.TitleBox.Visible = True
        Me.Chart1.ChartArea.XAxis.DefaultTick.GridLine.Color = System.Drawing.Color.LightGray
        Me.Chart1.ChartArea.XAxis.DefaultTick.Line.Length = 3
        Me.Chart1.ChartArea.XAxis.MinorTimeIntervalAdvanced.Start = New Date(CType(0, Long))
        Me.Chart1.ChartArea.XAxis.MinorTimeIntervalAdvanced.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Me.Chart1.ChartArea.XAxis.MinorTimeIntervalAdvanced.Unit = dotnetCHARTING.WinForms.TimeInterval.Min
        Me.Chart1.ChartArea.XAxis.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Min
        Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.Start = New Date(CType(0, Long))
        Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.Unit = dotnetCHARTING.WinForms.TimeInterval.Min
        Me.Chart1.ChartArea.XAxis.ZeroTick.GridLine.Color = System.Drawing.Color.Red
        Me.Chart1.ChartArea.XAxis.ZeroTick.Line.Length = 3
        Me.Chart1.ChartArea.YAxis.DefaultTick.GridLine.Color = System.Drawing.Color.LightGray
        Me.Chart1.ChartArea.YAxis.DefaultTick.Line.Length = 3
        Me.Chart1.ChartArea.YAxis.TimeInterval = dotnetCHARTING.WinForms.TimeInterval.Min
        Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.Start = New Date(CType(0, Long))
        Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.TimeSpan = System.TimeSpan.Parse("00:00:00")
        Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.Unit = dotnetCHARTING.WinForms.TimeInterval.Min
        Me.Chart1.ChartArea.YAxis.ZeroTick.GridLine.Color = System.Drawing.Color.Red
        Me.Chart1.ChartArea.YAxis.ZeroTick.Line.Length = 3
        Me.Chart1.DataGrid = Nothing
        Me.Chart1.DefaultElement.DefaultSubValue.Visible = True
        Me.Chart1.DefaultElement.LegendEntry.DividerLine.Color = System.Drawing.Color.Empty
        Me.Chart1.DefaultShadow.ExpandBy = 2.0!
        Me.Chart1.LegacyMode = False
        Me.Chart1.Location = New System.Drawing.Point(0, 75)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.NoDataLabel.Text = "No Data"
        Me.Chart1.Size = New System.Drawing.Size(1182, 292)
        Me.Chart1.StartDateOfYear = New Date(CType(0, Long))
        Me.Chart1.TabIndex = 13
        Me.Chart1.TempDirectory = "C:\Users\evtaza_adm\AppData\Local\Temp\"
        Me.Chart1.View3D = View3D2
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Option6)
        Me.Frame3.Controls.Add(Me.Option5)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame3.Location = New System.Drawing.Point(659, 31)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(146, 39)
        Me.Frame3.TabIndex = 42
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Invert latitudes"
        '
        'Option6
        '
        Me.Option6.BackColor = System.Drawing.SystemColors.Control
        Me.Option6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option6.Location = New System.Drawing.Point(87, 11)
        Me.Option6.Name = "Option6"
        Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option6.Size = New System.Drawing.Size(42, 25)
        Me.Option6.TabIndex = 3
        Me.Option6.TabStop = True
        Me.Option6.Text = "No"
        Me.Option6.UseVisualStyleBackColor = False
        '
        'Option5
        '
        Me.Option5.BackColor = System.Drawing.SystemColors.Control
        Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.Location = New System.Drawing.Point(8, 16)
        Me.Option5.Name = "Option5"
        Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option5.Size = New System.Drawing.Size(73, 17)
        Me.Option5.TabIndex = 30
        Me.Option5.TabStop = True
        Me.Option5.Text = "Yes"
        Me.Option5.UseVisualStyleBackColor = False
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.BackColor = System.Drawing.Color.White
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7.Location = New System.Drawing.Point(497, 47)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(65, 20)
        Me.Text7.TabIndex = 41
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.Color.White
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(189, 49)
        Me.Text2.MaxLength = 0
        Me.Text2.Multiline = True
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(81, 20)
        Me.Text2.TabIndex = 37
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.Color.White
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(12, 49)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(65, 20)
        Me.Text1.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(495, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(217, 17)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Amplitude Latitude Plot (in Deg)"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(376, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Time Window (in Ma)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(189, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(193, 17)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Reference Longitude (- for West)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(289, 17)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Reference Latitude  (- for South)"
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.Color.White
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(379, 47)
        Me.Text4.MaxLength = 0
        Me.Text4.Multiline = True
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(81, 20)
        Me.Text4.TabIndex = 38
        '
        'AFRMVEL_velwin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1252, 582)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Text7)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Location = New System.Drawing.Point(162, 147)
        Me.Name = "AFRMVEL_velwin"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Latitude, N-S Velocity and angular rotations from APW Paths"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.mnuFileItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuTimeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CopyToClibboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chart1 As dotnetCHARTING.WinForms.Chart
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Option6 As System.Windows.Forms.RadioButton
    Public WithEvents Option5 As System.Windows.Forms.RadioButton
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
#End Region
End Class
