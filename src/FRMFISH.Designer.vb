<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmfish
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnyclip As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuWMF As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ddd As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnydum As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuORG As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog1Font As System.Windows.Forms.FontDialog
	Public CommonDialog1Color As System.Windows.Forms.ColorDialog
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	Public WithEvents MDRAW As AxMetaDrawLib.AxMetaDraw
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frmfish))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuORG = New System.Windows.Forms.ToolStripMenuItem
        Me.mnyclip = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMF = New System.Windows.Forms.ToolStripMenuItem
        Me.ddd = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnydum = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me.MDRAW = New AxMetaDrawLib.AxMetaDraw
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.MDRAW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Text = "Stereoplot"
        Me.ClientSize = New System.Drawing.Size(530, 533)
        Me.Location = New System.Drawing.Point(109, 139)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Frmfish"
        Me.mnuORG.Name = "mnuORG"
        Me.mnuORG.Text = "&Organize"
        Me.mnuORG.Checked = False
        Me.mnuORG.Enabled = True
        Me.mnuORG.Visible = True
        Me.mnyclip.Name = "mnyclip"
        Me.mnyclip.Text = "&Copy to Clipboard"
        Me.mnyclip.Checked = False
        Me.mnyclip.Enabled = True
        Me.mnyclip.Visible = True
        Me.mnuWMF.Name = "mnuWMF"
        Me.mnuWMF.Text = "&Save to WMF (vector) File"
        Me.mnuWMF.Checked = False
        Me.mnuWMF.Enabled = True
        Me.mnuWMF.Visible = True
        Me.ddd.Enabled = True
        Me.ddd.Visible = True
        Me.ddd.Name = "ddd"
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Text = "&Print"
        Me.mnuPrint.Checked = False
        Me.mnuPrint.Enabled = True
        Me.mnuPrint.Visible = True
        Me.mnydum.Enabled = True
        Me.mnydum.Visible = True
        Me.mnydum.Name = "mnydum"
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "&Exit"
        Me.mnuExit.Checked = False
        Me.mnuExit.Enabled = True
        Me.mnuExit.Visible = True
        Me.MDRAW.OcxState = CType(resources.GetObject("MDRAW.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MDRAW.Size = New System.Drawing.Size(473, 457)
        Me.MDRAW.Location = New System.Drawing.Point(0, 24)
        Me.MDRAW.TabIndex = 0
        Me.MDRAW.Name = "MDRAW"
        Me.Controls.Add(MDRAW)
        CType(Me.MDRAW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuORG})
        Me.mnuORG.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnyclip, Me.mnuWMF, Me.ddd, Me.mnuPrint, Me.mnydum, Me.mnuExit})
        Me.Controls.Add(MainMenu1)
        Me.MainMenu1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
