<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Speed
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents Chart1 As dotnetCHARTING.WinForms.Chart
    Friend WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsWMFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents plate As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim Annotation1 As dotnetCHARTING.WinForms.Annotation = New dotnetCHARTING.WinForms.Annotation()
		Dim BoxHeaderOptions1 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions()
		Dim BoxHeaderOptions2 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions()
		Dim BoxHeaderOptions3 As dotnetCHARTING.WinForms.BoxHeaderOptions = New dotnetCHARTING.WinForms.BoxHeaderOptions()
		Dim View3D1 As dotnetCHARTING.WinForms.View3D = New dotnetCHARTING.WinForms.View3D()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Speed))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.RadioButton2 = New System.Windows.Forms.RadioButton()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.Text2 = New System.Windows.Forms.TextBox()
		Me.Text3 = New System.Windows.Forms.TextBox()
		Me.Text4 = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.RadioButton6 = New System.Windows.Forms.RadioButton()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.CheckBox3 = New System.Windows.Forms.CheckBox()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.RadioButton1 = New System.Windows.Forms.RadioButton()
		Me.RadioButton4 = New System.Windows.Forms.RadioButton()
		Me.RadioButton5 = New System.Windows.Forms.RadioButton()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
		Me.plate = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Text6 = New System.Windows.Forms.TextBox()
		Me.Text5 = New System.Windows.Forms.TextBox()
		Me.List2 = New System.Windows.Forms.ListBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Chart1 = New dotnetCHARTING.WinForms.Chart()
		Me.DataGridView2 = New System.Windows.Forms.DataGridView()
		Me.DataGridView1 = New System.Windows.Forms.DataGridView()
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SaveAsWMFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SaveAsExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'RadioButton2
		'
		Me.RadioButton2.AutoSize = True
		Me.RadioButton2.Location = New System.Drawing.Point(6, 50)
		Me.RadioButton2.Name = "RadioButton2"
		Me.RadioButton2.Size = New System.Drawing.Size(63, 18)
		Me.RadioButton2.TabIndex = 43
		Me.RadioButton2.Text = "Velocity"
		Me.ToolTip1.SetToolTip(Me.RadioButton2, "Absolute or Relative")
		Me.RadioButton2.UseVisualStyleBackColor = True
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.LinkLabel1)
		Me.Frame3.Controls.Add(Me.Text1)
		Me.Frame3.Controls.Add(Me.Text2)
		Me.Frame3.Controls.Add(Me.Text3)
		Me.Frame3.Controls.Add(Me.Text4)
		Me.Frame3.Controls.Add(Me.Label1)
		Me.Frame3.Controls.Add(Me.Label2)
		Me.Frame3.Controls.Add(Me.Label3)
		Me.Frame3.Controls.Add(Me.Label4)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 36)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(379, 58)
		Me.Frame3.TabIndex = 16
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Settings"
		'
		'LinkLabel1
		'
		Me.LinkLabel1.Location = New System.Drawing.Point(323, 28)
		Me.LinkLabel1.Name = "LinkLabel1"
		Me.LinkLabel1.Size = New System.Drawing.Size(48, 19)
		Me.LinkLabel1.TabIndex = 39
		Me.LinkLabel1.TabStop = True
		Me.LinkLabel1.Text = "Change"
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(40, 27)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(33, 20)
		Me.Text1.TabIndex = 20
		Me.Text1.Text = "250"
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(104, 27)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(25, 20)
		Me.Text2.TabIndex = 19
		Me.Text2.Text = "0"
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(183, 27)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(33, 20)
		Me.Text3.TabIndex = 18
		Me.Text3.Text = "-10"
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(263, 27)
		Me.Text4.MaxLength = 0
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(57, 20)
		Me.Text4.TabIndex = 17
		Me.Text4.Text = "302"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 27)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(33, 17)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "From"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(80, 27)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(25, 17)
		Me.Label2.TabIndex = 23
		Me.Label2.Text = "To"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(136, 27)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(50, 17)
		Me.Label3.TabIndex = 22
		Me.Label3.Text = "Interval"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(223, 27)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(33, 17)
		Me.Label4.TabIndex = 21
		Me.Label4.Text = "Plate"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.GroupBox1)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 91)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(177, 310)
		Me.Frame2.TabIndex = 12
		Me.Frame2.TabStop = False
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.ListBox1)
		Me.GroupBox1.Controls.Add(Me.Panel1)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(163, 296)
		Me.GroupBox1.TabIndex = 24
		Me.GroupBox1.TabStop = False
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		Me.ListBox1.ItemHeight = 14
		Me.ListBox1.Location = New System.Drawing.Point(336, -11)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(139, 424)
		Me.ListBox1.TabIndex = 56
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.Label10)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.RadioButton6)
		Me.Panel1.Controls.Add(Me.Button2)
		Me.Panel1.Controls.Add(Me.CheckBox3)
		Me.Panel1.Controls.Add(Me.Button1)
		Me.Panel1.Controls.Add(Me.RadioButton1)
		Me.Panel1.Controls.Add(Me.RadioButton2)
		Me.Panel1.Controls.Add(Me.RadioButton4)
		Me.Panel1.Controls.Add(Me.RadioButton5)
		Me.Panel1.Location = New System.Drawing.Point(5, 15)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(152, 276)
		Me.Panel1.TabIndex = 55
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.ForeColor = System.Drawing.Color.Red
		Me.Label10.Location = New System.Drawing.Point(5, 128)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(30, 14)
		Me.Label10.TabIndex = 57
		Me.Label10.Text = "Plate"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.ForeColor = System.Drawing.Color.Red
		Me.Label8.Location = New System.Drawing.Point(5, 7)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(74, 14)
		Me.Label8.TabIndex = 56
		Me.Label8.Text = "Point Location"
		'
		'RadioButton6
		'
		Me.RadioButton6.AutoSize = True
		Me.RadioButton6.Location = New System.Drawing.Point(7, 147)
		Me.RadioButton6.Name = "RadioButton6"
		Me.RadioButton6.Size = New System.Drawing.Size(104, 18)
		Me.RadioButton6.TabIndex = 55
		Me.RadioButton6.TabStop = True
		Me.RadioButton6.Text = "Angular Velocity"
		Me.RadioButton6.UseVisualStyleBackColor = True
		'
		'Button2
		'
		Me.Button2.Location = New System.Drawing.Point(6, 245)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(143, 23)
		Me.Button2.TabIndex = 25
		Me.Button2.Text = "Exit"
		Me.Button2.UseVisualStyleBackColor = True
		'
		'CheckBox3
		'
		Me.CheckBox3.AutoSize = True
		Me.CheckBox3.Checked = True
		Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox3.Location = New System.Drawing.Point(6, 185)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.Size = New System.Drawing.Size(98, 18)
		Me.CheckBox3.TabIndex = 54
		Me.CheckBox3.Text = "Refresh Graph"
		Me.CheckBox3.UseVisualStyleBackColor = True
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(6, 209)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(143, 29)
		Me.Button1.TabIndex = 19
		Me.Button1.Text = "Calculate/Display"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'RadioButton1
		'
		Me.RadioButton1.AutoSize = True
		Me.RadioButton1.Checked = True
		Me.RadioButton1.Location = New System.Drawing.Point(5, 27)
		Me.RadioButton1.Name = "RadioButton1"
		Me.RadioButton1.Size = New System.Drawing.Size(63, 18)
		Me.RadioButton1.TabIndex = 42
		Me.RadioButton1.TabStop = True
		Me.RadioButton1.Text = "Latitude"
		Me.RadioButton1.UseVisualStyleBackColor = True
		'
		'RadioButton4
		'
		Me.RadioButton4.AutoSize = True
		Me.RadioButton4.Location = New System.Drawing.Point(23, 73)
		Me.RadioButton4.Name = "RadioButton4"
		Me.RadioButton4.Size = New System.Drawing.Size(83, 18)
		Me.RadioButton4.TabIndex = 45
		Me.RadioButton4.TabStop = True
		Me.RadioButton4.Text = "North-South"
		Me.RadioButton4.UseVisualStyleBackColor = True
		'
		'RadioButton5
		'
		Me.RadioButton5.AutoSize = True
		Me.RadioButton5.Location = New System.Drawing.Point(23, 98)
		Me.RadioButton5.Name = "RadioButton5"
		Me.RadioButton5.Size = New System.Drawing.Size(75, 18)
		Me.RadioButton5.TabIndex = 46
		Me.RadioButton5.TabStop = True
		Me.RadioButton5.Text = "East-West"
		Me.RadioButton5.UseVisualStyleBackColor = True
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.TextBox1)
		Me.Frame1.Controls.Add(Me.LinkLabel2)
		Me.Frame1.Controls.Add(Me.plate)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Text6)
		Me.Frame1.Controls.Add(Me.Text5)
		Me.Frame1.Controls.Add(Me.List2)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(385, 36)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(552, 58)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(327, 22)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(46, 20)
		Me.TextBox1.TabIndex = 62
		'
		'LinkLabel2
		'
		Me.LinkLabel2.AutoSize = True
		Me.LinkLabel2.Location = New System.Drawing.Point(245, 25)
		Me.LinkLabel2.Name = "LinkLabel2"
		Me.LinkLabel2.Size = New System.Drawing.Size(44, 14)
		Me.LinkLabel2.TabIndex = 61
		Me.LinkLabel2.TabStop = True
		Me.LinkLabel2.Text = "Change"
		'
		'plate
		'
		Me.plate.Location = New System.Drawing.Point(205, 23)
		Me.plate.Name = "plate"
		Me.plate.Size = New System.Drawing.Size(35, 20)
		Me.plate.TabIndex = 60
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(152, 25)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(42, 14)
		Me.Label5.TabIndex = 59
		Me.Label5.Text = "Plate ID"
		'
		'Text6
		'
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(101, 22)
		Me.Text6.MaxLength = 0
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(33, 20)
		Me.Text6.TabIndex = 7
		Me.Text6.Text = "10"
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(32, 22)
		Me.Text5.MaxLength = 0
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(33, 20)
		Me.Text5.TabIndex = 5
		Me.Text5.Text = "60"
		'
		'List2
		'
		Me.List2.BackColor = System.Drawing.SystemColors.Window
		Me.List2.Cursor = System.Windows.Forms.Cursors.Default
		Me.List2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List2.ItemHeight = 14
		Me.List2.Location = New System.Drawing.Point(-73, -46)
		Me.List2.Name = "List2"
		Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List2.Size = New System.Drawing.Size(289, 4)
		Me.List2.TabIndex = 1
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(69, 25)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(36, 17)
		Me.Label7.TabIndex = 6
		Me.Label7.Text = "Long"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 25)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(37, 20)
		Me.Label6.TabIndex = 4
		Me.Label6.Text = "Lat"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Red
		Me.Label9.Location = New System.Drawing.Point(190, 383)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(529, 18)
		Me.Label9.TabIndex = 9
		Me.Label9.Text = "Note: Speed averaged over INTERVAL setting (From Age to next age)"
		'
		'Chart1
		'
		Me.Chart1.AutoSize = True
		Me.Chart1.Background.Color = System.Drawing.Color.White
		Me.Chart1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Annotation1.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
		Annotation1.DynamicSize = True
		BoxHeaderOptions1.Background.Color = System.Drawing.Color.White
		BoxHeaderOptions1.Label.Alignment = System.Drawing.StringAlignment.Center
		BoxHeaderOptions1.Line.Color = System.Drawing.Color.Gray
		BoxHeaderOptions1.Shadow.Color = System.Drawing.Color.Transparent
		Annotation1.Header = BoxHeaderOptions1
		Annotation1.InteriorLine.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Annotation1.Line.Color = System.Drawing.Color.Gray
		Annotation1.Padding = 2
		Annotation1.Visible = True
		Me.Chart1.Box = Annotation1
		Me.Chart1.ChartArea.Background.Color = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
		Me.Chart1.ChartArea.CornerTopLeft = CType(0, dotnetCHARTING.WinForms.BoxCorner)
		Me.Chart1.ChartArea.DefaultElement.DefaultSubValue.Line.Color = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(59, Byte), Integer))
		Me.Chart1.ChartArea.DefaultElement.DefaultSubValue.Visible = True
		Me.Chart1.ChartArea.DefaultElement.LegendEntry.DividerLine.Color = System.Drawing.Color.Empty
		Me.Chart1.ChartArea.InteriorLine.Color = System.Drawing.Color.LightGray
		Me.Chart1.ChartArea.Label.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Chart1.ChartArea.LegendBox.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
		Me.Chart1.ChartArea.LegendBox.CornerBottomRight = CType(1, dotnetCHARTING.WinForms.BoxCorner)
		Me.Chart1.ChartArea.LegendBox.DefaultEntry.DividerLine.Color = System.Drawing.Color.Empty
		Me.Chart1.ChartArea.LegendBox.DefaultEntry.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
		BoxHeaderOptions2.Background.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		BoxHeaderOptions2.Background.ShadingEffectMode = CType(12, dotnetCHARTING.WinForms.ShadingEffectMode)
		BoxHeaderOptions2.Label.Alignment = System.Drawing.StringAlignment.Center
		BoxHeaderOptions2.Label.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
		BoxHeaderOptions2.Line.Color = System.Drawing.Color.Gray
		BoxHeaderOptions2.Shadow.Color = System.Drawing.Color.Transparent
		Me.Chart1.ChartArea.LegendBox.Header = BoxHeaderOptions2
		Me.Chart1.ChartArea.LegendBox.HeaderEntry.DividerLine.Color = System.Drawing.Color.Gray
		Me.Chart1.ChartArea.LegendBox.HeaderEntry.Name = "Name"
		Me.Chart1.ChartArea.LegendBox.HeaderEntry.SortOrder = -1
		Me.Chart1.ChartArea.LegendBox.HeaderEntry.Value = "Value"
		Me.Chart1.ChartArea.LegendBox.HeaderEntry.Visible = False
		Me.Chart1.ChartArea.LegendBox.InteriorLine.Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Chart1.ChartArea.LegendBox.Line.Color = System.Drawing.Color.Gray
		Me.Chart1.ChartArea.LegendBox.Padding = 4
		Me.Chart1.ChartArea.LegendBox.Position = CType(0, dotnetCHARTING.WinForms.LegendBoxPosition)
		Me.Chart1.ChartArea.LegendBox.Visible = True
		Me.Chart1.ChartArea.Line.Color = System.Drawing.Color.Gray
		Me.Chart1.ChartArea.Shadow.Color = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.Chart1.ChartArea.Shadow.Depth = 1
		Me.Chart1.ChartArea.Shadow.ExpandBy = 2.0!
		Me.Chart1.ChartArea.StartDateOfYear = New Date(CType(0, Long))
		Me.Chart1.ChartArea.TitleBox.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(219, Byte), Integer))
		BoxHeaderOptions3.Background.Color = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		BoxHeaderOptions3.Background.ShadingEffectMode = CType(12, dotnetCHARTING.WinForms.ShadingEffectMode)
		BoxHeaderOptions3.Label.Alignment = System.Drawing.StringAlignment.Center
		BoxHeaderOptions3.Label.Font = New System.Drawing.Font("Tahoma", 7.5!, System.Drawing.FontStyle.Bold)
		BoxHeaderOptions3.Line.Color = System.Drawing.Color.Gray
		BoxHeaderOptions3.Shadow.Color = System.Drawing.Color.Transparent
		Me.Chart1.ChartArea.TitleBox.Header = BoxHeaderOptions3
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
		Me.Chart1.ChartArea.XAxis.MinorTimeIntervalAdvanced.Unit = CType(0, dotnetCHARTING.WinForms.TimeInterval)
		Me.Chart1.ChartArea.XAxis.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
		Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.Start = New Date(CType(0, Long))
		Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.TimeSpan = System.TimeSpan.Parse("00:00:00")
		Me.Chart1.ChartArea.XAxis.TimeIntervalAdvanced.Unit = CType(0, dotnetCHARTING.WinForms.TimeInterval)
		Me.Chart1.ChartArea.XAxis.ZeroTick.GridLine.Color = System.Drawing.Color.Red
		Me.Chart1.ChartArea.XAxis.ZeroTick.Line.Length = 3
		Me.Chart1.ChartArea.YAxis.DefaultTick.GridLine.Color = System.Drawing.Color.LightGray
		Me.Chart1.ChartArea.YAxis.DefaultTick.Line.Length = 3
		Me.Chart1.ChartArea.YAxis.TimeInterval = CType(0, dotnetCHARTING.WinForms.TimeInterval)
		Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.Start = New Date(CType(0, Long))
		Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.TimeSpan = System.TimeSpan.Parse("00:00:00")
		Me.Chart1.ChartArea.YAxis.TimeIntervalAdvanced.Unit = CType(0, dotnetCHARTING.WinForms.TimeInterval)
		Me.Chart1.ChartArea.YAxis.ZeroTick.GridLine.Color = System.Drawing.Color.Red
		Me.Chart1.ChartArea.YAxis.ZeroTick.Line.Length = 3
		Me.Chart1.DataGrid = Nothing
		Me.Chart1.DefaultElement.DefaultSubValue.Visible = True
		Me.Chart1.DefaultElement.LegendEntry.DividerLine.Color = System.Drawing.Color.Empty
		Me.Chart1.DefaultShadow.ExpandBy = 2.0!
		Me.Chart1.LegacyMode = False
		Me.Chart1.Location = New System.Drawing.Point(10, 405)
		Me.Chart1.Name = "Chart1"
		Me.Chart1.NoDataLabel.Text = "No Data"
		Me.Chart1.Size = New System.Drawing.Size(920, 270)
		Me.Chart1.StartDateOfYear = New Date(CType(0, Long))
		Me.Chart1.TabIndex = 18
		Me.Chart1.TempDirectory = "C:\Users\appuser\AppData\Local\Temp\"
		Me.Chart1.View3D = View3D1
		'
		'DataGridView2
		'
		Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView2.Location = New System.Drawing.Point(212, 102)
		Me.DataGridView2.Name = "DataGridView2"
		Me.DataGridView2.RowTemplate.Height = 24
		Me.DataGridView2.Size = New System.Drawing.Size(257, 225)
		Me.DataGridView2.TabIndex = 20
		'
		'DataGridView1
		'
		Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView1.Location = New System.Drawing.Point(191, 100)
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.RowTemplate.Height = 24
		Me.DataGridView1.Size = New System.Drawing.Size(746, 280)
		Me.DataGridView1.TabIndex = 21
		'
		'MenuStrip1
		'
		Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(1138, 24)
		Me.MenuStrip1.TabIndex = 22
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'FileToolStripMenuItem
		'
		Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsWMFToolStripMenuItem, Me.SaveAsExcelToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
		Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
		Me.FileToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
		Me.FileToolStripMenuItem.Text = "Organize"
		'
		'SaveAsWMFToolStripMenuItem
		'
		Me.SaveAsWMFToolStripMenuItem.ForeColor = System.Drawing.Color.Black
		Me.SaveAsWMFToolStripMenuItem.Name = "SaveAsWMFToolStripMenuItem"
		Me.SaveAsWMFToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
		Me.SaveAsWMFToolStripMenuItem.Text = "Save As PDF file"
		'
		'SaveAsExcelToolStripMenuItem
		'
		Me.SaveAsExcelToolStripMenuItem.ForeColor = System.Drawing.Color.Black
		Me.SaveAsExcelToolStripMenuItem.Name = "SaveAsExcelToolStripMenuItem"
		Me.SaveAsExcelToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
		Me.SaveAsExcelToolStripMenuItem.Text = "Save As Excel"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(154, 6)
		'
		'ExitToolStripMenuItem
		'
		Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Black
		Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
		Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
		Me.ExitToolStripMenuItem.Text = "Exit"
		'
		'Speed
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1138, 791)
		Me.Controls.Add(Me.DataGridView1)
		Me.Controls.Add(Me.DataGridView2)
		Me.Controls.Add(Me.Chart1)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "Speed"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Calculate Latitudes and Velocities for a Specific Location or Mean Plate Velocity"
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
