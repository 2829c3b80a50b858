<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAni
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
	Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExcel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGMP As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPlatess As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuexport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dum As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTopp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuNegative As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents gggggg As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuAddEul As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuEulAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents jdjdjdjd As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuWE As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents dum9999 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuEulerAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuvgpRot As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public CMDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents mnuList As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	Public WithEvents mnuaniitem As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAni))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuexport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGMP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatess = New System.Windows.Forms.ToolStripMenuItem
        Me.dum = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTopp = New System.Windows.Forms.ToolStripMenuItem
        Me.AddARowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEulerAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNegative = New System.Windows.Forms.ToolStripMenuItem
        Me.gggggg = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAddEul = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEulAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.jdjdjdjd = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWE = New System.Windows.Forms.ToolStripMenuItem
        Me.dum9999 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuvgpRot = New System.Windows.Forms.ToolStripMenuItem
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.mnuList = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuaniitem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        CType(Me.mnuList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuaniitem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTopp, Me.mnuEulerAdd, Me.mnuvgpRot})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(904, 24)
        Me.MainMenu1.TabIndex = 1
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuexport, Me.dum, Me.mnuCopy, Me.mnuExit})
        Me.mnuFile.ForeColor = System.Drawing.Color.Black
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(66, 20)
        Me.mnuFile.Text = "Organize"
        '
        'mnuNew
        '
        Me.mnuNew.ForeColor = System.Drawing.Color.Black
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(206, 22)
        Me.mnuNew.Text = "&New"
        '
        'mnuexport
        '
        Me.mnuexport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExcel, Me.mnuGMP, Me.mnuPlatess})
        Me.mnuexport.ForeColor = System.Drawing.Color.Black
        Me.mnuexport.Name = "mnuexport"
        Me.mnuexport.Size = New System.Drawing.Size(206, 22)
        Me.mnuexport.Text = "&Export"
        '
        'mnuExcel
        '
        Me.mnuExcel.ForeColor = System.Drawing.Color.Red
        Me.mnuExcel.Name = "mnuExcel"
        Me.mnuExcel.Size = New System.Drawing.Size(316, 22)
        Me.mnuExcel.Text = "&Export Table to EXCEL"
        '
        'mnuGMP
        '
        Me.mnuGMP.ForeColor = System.Drawing.Color.Red
        Me.mnuGMP.Name = "mnuGMP"
        Me.mnuGMP.Size = New System.Drawing.Size(316, 22)
        Me.mnuGMP.Text = "&Export to GMT Format (all data reconstructed)"
        '
        'mnuPlatess
        '
        Me.mnuPlatess.ForeColor = System.Drawing.Color.Red
        Me.mnuPlatess.Name = "mnuPlatess"
        Me.mnuPlatess.Size = New System.Drawing.Size(316, 22)
        Me.mnuPlatess.Text = "&Export Table to GPlates Rotation File Format"
        '
        'dum
        '
        Me.dum.ForeColor = System.Drawing.Color.Black
        Me.dum.Name = "dum"
        Me.dum.Size = New System.Drawing.Size(203, 6)
        '
        'mnuCopy
        '
        Me.mnuCopy.ForeColor = System.Drawing.Color.Black
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(206, 22)
        Me.mnuCopy.Text = "&Copy Euler Poles to VGPs"
        '
        'mnuExit
        '
        Me.mnuExit.ForeColor = System.Drawing.Color.Black
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(206, 22)
        Me.mnuExit.Text = "&Exit"
        '
        'mnuTopp
        '
        Me.mnuTopp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddARowToolStripMenuItem})
        Me.mnuTopp.ForeColor = System.Drawing.Color.Black
        Me.mnuTopp.Name = "mnuTopp"
        Me.mnuTopp.Size = New System.Drawing.Size(39, 20)
        Me.mnuTopp.Text = "&Edit"
        '
        'AddARowToolStripMenuItem
        '
        Me.AddARowToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AddARowToolStripMenuItem.Name = "AddARowToolStripMenuItem"
        Me.AddARowToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AddARowToolStripMenuItem.Text = "Add a row"
        '
        'mnuEulerAdd
        '
        Me.mnuEulerAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNegative, Me.gggggg, Me.mnuAddEul, Me.mnuEulAdd, Me.jdjdjdjd, Me.mnuWE, Me.dum9999})
        Me.mnuEulerAdd.ForeColor = System.Drawing.Color.Black
        Me.mnuEulerAdd.Name = "mnuEulerAdd"
        Me.mnuEulerAdd.Size = New System.Drawing.Size(101, 20)
        Me.mnuEulerAdd.Text = "&Add Euler poles"
        '
        'mnuNegative
        '
        Me.mnuNegative.ForeColor = System.Drawing.Color.Black
        Me.mnuNegative.Name = "mnuNegative"
        Me.mnuNegative.Size = New System.Drawing.Size(410, 22)
        Me.mnuNegative.Text = "&Add Euler Rotation of Selected Row to All Rows (negative angle)"
        '
        'gggggg
        '
        Me.gggggg.ForeColor = System.Drawing.Color.Black
        Me.gggggg.Name = "gggggg"
        Me.gggggg.Size = New System.Drawing.Size(407, 6)
        '
        'mnuAddEul
        '
        Me.mnuAddEul.ForeColor = System.Drawing.Color.Black
        Me.mnuAddEul.Name = "mnuAddEul"
        Me.mnuAddEul.Size = New System.Drawing.Size(410, 22)
        Me.mnuAddEul.Text = "&Add Euler Rotation to all Rows"
        '
        'mnuEulAdd
        '
        Me.mnuEulAdd.ForeColor = System.Drawing.Color.Black
        Me.mnuEulAdd.Name = "mnuEulAdd"
        Me.mnuEulAdd.Size = New System.Drawing.Size(410, 22)
        Me.mnuEulAdd.Text = "&Add Euler Rotation to selected Row(s)"
        '
        'jdjdjdjd
        '
        Me.jdjdjdjd.ForeColor = System.Drawing.Color.Black
        Me.jdjdjdjd.Name = "jdjdjdjd"
        Me.jdjdjdjd.Size = New System.Drawing.Size(407, 6)
        '
        'mnuWE
        '
        Me.mnuWE.ForeColor = System.Drawing.Color.Black
        Me.mnuWE.Name = "mnuWE"
        Me.mnuWE.Size = New System.Drawing.Size(410, 22)
        Me.mnuWE.Text = "&Move Continent(s) East or Westward"
        '
        'dum9999
        '
        Me.dum9999.Name = "dum9999"
        Me.dum9999.Size = New System.Drawing.Size(407, 6)
        '
        'mnuvgpRot
        '
        Me.mnuvgpRot.ForeColor = System.Drawing.Color.Black
        Me.mnuvgpRot.Name = "mnuvgpRot"
        Me.mnuvgpRot.Size = New System.Drawing.Size(162, 20)
        Me.mnuvgpRot.Text = "&VGP Rotate Reference Plate"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 562)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(481, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Double-click a line (lefthand column) to insert a continent with file-manager"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 51)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(880, 508)
        Me.DataGridView1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(830, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Click leftmost column to select a row.    Delete rows by pressing DELETE.   Mult" & _
            "iselect by Crtl or SHIFT.   Select entire Table to copy to ClipBoard by clicking " & _
            "uppermost left cell"
        '
        'frmAni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(904, 587)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(212, 352)
        Me.Name = "frmAni"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Table Animation"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.mnuList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuaniitem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddARowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
