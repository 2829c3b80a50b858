Partial Class frmEditor
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditor))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnufile = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnufileitem_6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadArcGISShapefileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewShapefileInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuFileArray_0 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsWMFFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlotSettingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnufileitem_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MollweideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SansonFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GallsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrthogonalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScmidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WulfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpinningGlobeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCon = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuOpen_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MergeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LIbraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportShapeFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuOpen_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuConItem_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.dum56 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VGPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MergeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LibraryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.DrawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.VGPReconstructToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MergeToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.DrawToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EulerToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetEulerPoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotateAPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalculateEulerPolesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddEulerPolesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotationEngineToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenGPlatesRotationFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecalculateAllPlateCircuitsTo701ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlateVelocitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindOrCalculateRotationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CMDialog2Print = New System.Windows.Forms.PrintDialog()
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CMDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.CMDialog1Color = New System.Windows.Forms.ColorDialog()
        Me.CMDialog3Open = New System.Windows.Forms.OpenFileDialog()
        Me.CMDialog3Save = New System.Windows.Forms.SaveFileDialog()
        Me.CMDialog3Font = New System.Windows.Forms.FontDialog()
        Me.CMDialog3Color = New System.Windows.Forms.ColorDialog()
        Me.CMDialog3Print = New System.Windows.Forms.PrintDialog()
        Me.MDraw = New AxMetaDrawLib.AxMetaDraw()
        Me.mnuAniItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuColorsItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuConItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuEuleritem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuFileArray = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuImportItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuOAni = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuOpen = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuOvgp = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuSettingsItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuVGPItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuVel = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnufileitem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.rbnTools = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.HScroll1 = New System.Windows.Forms.HScrollBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Anglebox = New System.Windows.Forms.TextBox()
        Me.Longbox = New System.Windows.Forms.TextBox()
        Me.latbox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.SaveGPlatesRotationFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.MDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuAniItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuColorsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuConItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuEuleritem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFileArray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuImportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuOAni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuOvgp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuSettingsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuVGPItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuVel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnufileitem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbnTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = Global.GMAP2015.My.Resources.Resources.BuilderDialog_remove
        Me.PictureBox3.Location = New System.Drawing.Point(203, 46)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Forward")
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = Global.GMAP2015.My.Resources.Resources.BuilderDialog_add1
        Me.PictureBox1.Location = New System.Drawing.Point(228, 46)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Backward")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufile, Me.ProjectionToolStripMenuItem, Me.mnuCon, Me.VGPToolStripMenuItem, Me.AnimationToolStripMenuItem, Me.EulerToolsToolStripMenuItem, Me.RotationEngineToolsToolStripMenuItem})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1176, 24)
        Me.MainMenu1.TabIndex = 49
        '
        'mnufile
        '
        Me.mnufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnufileitem_6, Me.ReadArcGISShapefileToolStripMenuItem, Me.ViewShapefileInfoToolStripMenuItem, Me._mnuFileArray_0, Me.CopyToClipboardToolStripMenuItem, Me.SaveAsWMFFileToolStripMenuItem, Me.ToolStripSeparator2, Me.PlotSettingToolStripMenuItem1, Me.ToolStripSeparator3, Me._mnufileitem_10})
        Me.mnufile.Name = "mnufile"
        Me.mnufile.Size = New System.Drawing.Size(66, 20)
        Me.mnufile.Text = "Organize"
        '
        '_mnufileitem_6
        '
        Me._mnufileitem_6.Name = "_mnufileitem_6"
        Me._mnufileitem_6.Size = New System.Drawing.Size(171, 6)
        '
        'ReadArcGISShapefileToolStripMenuItem
        '
        Me.ReadArcGISShapefileToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReadArcGISShapefileToolStripMenuItem.Name = "ReadArcGISShapefileToolStripMenuItem"
        Me.ReadArcGISShapefileToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ReadArcGISShapefileToolStripMenuItem.Text = "Read Shapefile"
        Me.ReadArcGISShapefileToolStripMenuItem.Visible = False
        '
        'ViewShapefileInfoToolStripMenuItem
        '
        Me.ViewShapefileInfoToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ViewShapefileInfoToolStripMenuItem.Name = "ViewShapefileInfoToolStripMenuItem"
        Me.ViewShapefileInfoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ViewShapefileInfoToolStripMenuItem.Text = "View Shapefile Info"
        Me.ViewShapefileInfoToolStripMenuItem.Visible = False
        '
        '_mnuFileArray_0
        '
        Me._mnuFileArray_0.Name = "_mnuFileArray_0"
        Me._mnuFileArray_0.Size = New System.Drawing.Size(171, 6)
        Me._mnuFileArray_0.Visible = False
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to Clipboard"
        '
        'SaveAsWMFFileToolStripMenuItem
        '
        Me.SaveAsWMFFileToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveAsWMFFileToolStripMenuItem.Name = "SaveAsWMFFileToolStripMenuItem"
        Me.SaveAsWMFFileToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SaveAsWMFFileToolStripMenuItem.Text = "Save as WMF file"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'PlotSettingToolStripMenuItem1
        '
        Me.PlotSettingToolStripMenuItem1.Name = "PlotSettingToolStripMenuItem1"
        Me.PlotSettingToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.PlotSettingToolStripMenuItem1.Text = "Plot Setting"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(171, 6)
        '
        '_mnufileitem_10
        '
        Me._mnufileitem_10.ForeColor = System.Drawing.Color.Black
        Me.mnufileitem.SetIndex(Me._mnufileitem_10, CType(10, Short))
        Me._mnufileitem_10.Name = "_mnufileitem_10"
        Me._mnufileitem_10.Size = New System.Drawing.Size(174, 22)
        Me._mnufileitem_10.Text = "E&xit"
        '
        'ProjectionToolStripMenuItem
        '
        Me.ProjectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MollweideToolStripMenuItem, Me.SansonFToolStripMenuItem, Me.GallsToolStripMenuItem, Me.ToolStripSeparator1, Me.OrthogonalToolStripMenuItem, Me.ScmidthToolStripMenuItem, Me.WulfToolStripMenuItem, Me.ToolStripSeparator4, Me.SpinningGlobeToolStripMenuItem})
        Me.ProjectionToolStripMenuItem.Name = "ProjectionToolStripMenuItem"
        Me.ProjectionToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.ProjectionToolStripMenuItem.Text = "Projection"
        '
        'MollweideToolStripMenuItem
        '
        Me.MollweideToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MollweideToolStripMenuItem.Name = "MollweideToolStripMenuItem"
        Me.MollweideToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MollweideToolStripMenuItem.Text = "Mollweide"
        '
        'SansonFToolStripMenuItem
        '
        Me.SansonFToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SansonFToolStripMenuItem.Name = "SansonFToolStripMenuItem"
        Me.SansonFToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SansonFToolStripMenuItem.Text = "Sanson-F"
        '
        'GallsToolStripMenuItem
        '
        Me.GallsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.GallsToolStripMenuItem.Name = "GallsToolStripMenuItem"
        Me.GallsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.GallsToolStripMenuItem.Text = "Galls"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'OrthogonalToolStripMenuItem
        '
        Me.OrthogonalToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OrthogonalToolStripMenuItem.Name = "OrthogonalToolStripMenuItem"
        Me.OrthogonalToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.OrthogonalToolStripMenuItem.Text = "Orthogonal"
        '
        'ScmidthToolStripMenuItem
        '
        Me.ScmidthToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ScmidthToolStripMenuItem.Name = "ScmidthToolStripMenuItem"
        Me.ScmidthToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ScmidthToolStripMenuItem.Text = "Schmidt"
        '
        'WulfToolStripMenuItem
        '
        Me.WulfToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WulfToolStripMenuItem.Name = "WulfToolStripMenuItem"
        Me.WulfToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.WulfToolStripMenuItem.Text = "Wulf"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(152, 6)
        '
        'SpinningGlobeToolStripMenuItem
        '
        Me.SpinningGlobeToolStripMenuItem.Name = "SpinningGlobeToolStripMenuItem"
        Me.SpinningGlobeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SpinningGlobeToolStripMenuItem.Text = "Spinning Globe"
        '
        'mnuCon
        '
        Me.mnuCon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuOpen_0, Me.MergeToolStripMenuItem1, Me.LIbraryToolStripMenuItem, Me.ToolStripSeparator13, Me.ImportShapeFilesToolStripMenuItem, Me.ToolStripSeparator19, Me._mnuOpen_1, Me.ToolStripSeparator11, Me._mnuConItem_0, Me.dum56, Me.RotateToolStripMenuItem1})
        Me.mnuCon.Name = "mnuCon"
        Me.mnuCon.Size = New System.Drawing.Size(72, 20)
        Me.mnuCon.Text = "&Continent"
        '
        '_mnuOpen_0
        '
        Me._mnuOpen_0.ForeColor = System.Drawing.Color.Black
        Me.mnuOpen.SetIndex(Me._mnuOpen_0, CType(0, Short))
        Me._mnuOpen_0.Name = "_mnuOpen_0"
        Me._mnuOpen_0.Size = New System.Drawing.Size(161, 22)
        Me._mnuOpen_0.Text = "&Open"
        '
        'MergeToolStripMenuItem1
        '
        Me.MergeToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.MergeToolStripMenuItem1.Name = "MergeToolStripMenuItem1"
        Me.MergeToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.MergeToolStripMenuItem1.Text = "Merge"
        '
        'LIbraryToolStripMenuItem
        '
        Me.LIbraryToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.LIbraryToolStripMenuItem.Name = "LIbraryToolStripMenuItem"
        Me.LIbraryToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LIbraryToolStripMenuItem.Text = "Library"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(158, 6)
        '
        'ImportShapeFilesToolStripMenuItem
        '
        Me.ImportShapeFilesToolStripMenuItem.Name = "ImportShapeFilesToolStripMenuItem"
        Me.ImportShapeFilesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ImportShapeFilesToolStripMenuItem.Text = "Import Shapefile"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(158, 6)
        '
        '_mnuOpen_1
        '
        Me._mnuOpen_1.ForeColor = System.Drawing.Color.Black
        Me.mnuOpen.SetIndex(Me._mnuOpen_1, CType(1, Short))
        Me._mnuOpen_1.Name = "_mnuOpen_1"
        Me._mnuOpen_1.Size = New System.Drawing.Size(161, 22)
        Me._mnuOpen_1.Text = "Save &As"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(158, 6)
        '
        '_mnuConItem_0
        '
        Me._mnuConItem_0.ForeColor = System.Drawing.Color.Black
        Me.mnuConItem.SetIndex(Me._mnuConItem_0, CType(0, Short))
        Me._mnuConItem_0.Name = "_mnuConItem_0"
        Me._mnuConItem_0.Size = New System.Drawing.Size(161, 22)
        Me._mnuConItem_0.Text = "&Draw"
        '
        'dum56
        '
        Me.dum56.ForeColor = System.Drawing.Color.Black
        Me.dum56.Name = "dum56"
        Me.dum56.Size = New System.Drawing.Size(158, 6)
        '
        'RotateToolStripMenuItem1
        '
        Me.RotateToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.RotateToolStripMenuItem1.Name = "RotateToolStripMenuItem1"
        Me.RotateToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.RotateToolStripMenuItem1.Text = "Rotate"
        '
        'VGPToolStripMenuItem
        '
        Me.VGPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.MergeToolStripMenuItem, Me.LibraryToolStripMenuItem1, Me.ToolStripSeparator18, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator8, Me.DrawToolStripMenuItem, Me.ToolStripSeparator9, Me.RotateToolStripMenuItem, Me.ToolStripSeparator7, Me.VGPReconstructToolStripMenuItem, Me.ToolStripSeparator10, Me.TableToolStripMenuItem})
        Me.VGPToolStripMenuItem.Name = "VGPToolStripMenuItem"
        Me.VGPToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.VGPToolStripMenuItem.Text = "VGP"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'MergeToolStripMenuItem
        '
        Me.MergeToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MergeToolStripMenuItem.Name = "MergeToolStripMenuItem"
        Me.MergeToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.MergeToolStripMenuItem.Text = "Merge"
        '
        'LibraryToolStripMenuItem1
        '
        Me.LibraryToolStripMenuItem1.Name = "LibraryToolStripMenuItem1"
        Me.LibraryToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.LibraryToolStripMenuItem1.Text = "Library"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(169, 6)
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(169, 6)
        '
        'DrawToolStripMenuItem
        '
        Me.DrawToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DrawToolStripMenuItem.Name = "DrawToolStripMenuItem"
        Me.DrawToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DrawToolStripMenuItem.Text = "Draw"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(169, 6)
        '
        'RotateToolStripMenuItem
        '
        Me.RotateToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.RotateToolStripMenuItem.Name = "RotateToolStripMenuItem"
        Me.RotateToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RotateToolStripMenuItem.Text = "Rotate"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(169, 6)
        '
        'VGPReconstructToolStripMenuItem
        '
        Me.VGPReconstructToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.VGPReconstructToolStripMenuItem.Name = "VGPReconstructToolStripMenuItem"
        Me.VGPReconstructToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.VGPReconstructToolStripMenuItem.Text = "VGP Reconstruct"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(169, 6)
        '
        'TableToolStripMenuItem
        '
        Me.TableToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TableToolStripMenuItem.Name = "TableToolStripMenuItem"
        Me.TableToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.TableToolStripMenuItem.Text = "Table and Analysis"
        '
        'AnimationToolStripMenuItem
        '
        Me.AnimationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.MergeToolStripMenuItem2, Me.ToolStripSeparator15, Me.DrawToolStripMenuItem1, Me.ToolStripSeparator16, Me.SaveAsToolStripMenuItem1, Me.ToolStripSeparator17, Me.TableToolStripMenuItem1})
        Me.AnimationToolStripMenuItem.Name = "AnimationToolStripMenuItem"
        Me.AnimationToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.AnimationToolStripMenuItem.Text = "Animation"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.OpenToolStripMenuItem1.Text = "Open"
        '
        'MergeToolStripMenuItem2
        '
        Me.MergeToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.MergeToolStripMenuItem2.Name = "MergeToolStripMenuItem2"
        Me.MergeToolStripMenuItem2.Size = New System.Drawing.Size(172, 22)
        Me.MergeToolStripMenuItem2.Text = "Merge"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(169, 6)
        '
        'DrawToolStripMenuItem1
        '
        Me.DrawToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.DrawToolStripMenuItem1.Name = "DrawToolStripMenuItem1"
        Me.DrawToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.DrawToolStripMenuItem1.Text = "Draw"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(169, 6)
        '
        'SaveAsToolStripMenuItem1
        '
        Me.SaveAsToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.SaveAsToolStripMenuItem1.Name = "SaveAsToolStripMenuItem1"
        Me.SaveAsToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.SaveAsToolStripMenuItem1.Text = "Save As"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(169, 6)
        '
        'TableToolStripMenuItem1
        '
        Me.TableToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.TableToolStripMenuItem1.Name = "TableToolStripMenuItem1"
        Me.TableToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.TableToolStripMenuItem1.Text = "Table and Analysis"
        '
        'EulerToolsToolStripMenuItem
        '
        Me.EulerToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetEulerPoleToolStripMenuItem, Me.ToolStripSeparator12, Me.RotateAPointToolStripMenuItem, Me.ToolStripSeparator14, Me.CalculateEulerPolesToolStripMenuItem, Me.AddEulerPolesToolStripMenuItem})
        Me.EulerToolsToolStripMenuItem.Name = "EulerToolsToolStripMenuItem"
        Me.EulerToolsToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.EulerToolsToolStripMenuItem.Text = "Euler Poles"
        '
        'SetEulerPoleToolStripMenuItem
        '
        Me.SetEulerPoleToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SetEulerPoleToolStripMenuItem.Name = "SetEulerPoleToolStripMenuItem"
        Me.SetEulerPoleToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SetEulerPoleToolStripMenuItem.Text = "Set Euler Pole"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(180, 6)
        '
        'RotateAPointToolStripMenuItem
        '
        Me.RotateAPointToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.RotateAPointToolStripMenuItem.Name = "RotateAPointToolStripMenuItem"
        Me.RotateAPointToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RotateAPointToolStripMenuItem.Text = "Rotate a point"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(180, 6)
        '
        'CalculateEulerPolesToolStripMenuItem
        '
        Me.CalculateEulerPolesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CalculateEulerPolesToolStripMenuItem.Name = "CalculateEulerPolesToolStripMenuItem"
        Me.CalculateEulerPolesToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CalculateEulerPolesToolStripMenuItem.Text = "Calculate Euler Poles"
        '
        'AddEulerPolesToolStripMenuItem
        '
        Me.AddEulerPolesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AddEulerPolesToolStripMenuItem.Name = "AddEulerPolesToolStripMenuItem"
        Me.AddEulerPolesToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AddEulerPolesToolStripMenuItem.Text = "Add Euler Poles"
        '
        'RotationEngineToolsToolStripMenuItem
        '
        Me.RotationEngineToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenGPlatesRotationFileToolStripMenuItem, Me.ToolStripSeparator5, Me.SaveGPlatesRotationFileToolStripMenuItem, Me.ToolStripSeparator21, Me.RecalculateAllPlateCircuitsTo701ToolStripMenuItem, Me.ToolStripSeparator20, Me.PlateVelocitiesToolStripMenuItem, Me.FindOrCalculateRotationsToolStripMenuItem, Me.ToolStripSeparator6, Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem})
        Me.RotationEngineToolsToolStripMenuItem.Name = "RotationEngineToolsToolStripMenuItem"
        Me.RotationEngineToolsToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.RotationEngineToolsToolStripMenuItem.Text = "GPlates Utilities"
        '
        'OpenGPlatesRotationFileToolStripMenuItem
        '
        Me.OpenGPlatesRotationFileToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenGPlatesRotationFileToolStripMenuItem.Name = "OpenGPlatesRotationFileToolStripMenuItem"
        Me.OpenGPlatesRotationFileToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.OpenGPlatesRotationFileToolStripMenuItem.Text = "Read GPlates Rotation File"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(291, 6)
        '
        'RecalculateAllPlateCircuitsTo701ToolStripMenuItem
        '
        Me.RecalculateAllPlateCircuitsTo701ToolStripMenuItem.Name = "RecalculateAllPlateCircuitsTo701ToolStripMenuItem"
        Me.RecalculateAllPlateCircuitsTo701ToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.RecalculateAllPlateCircuitsTo701ToolStripMenuItem.Text = "Recalculate PlateCircuits to GPlates Ref_Id"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(291, 6)
        '
        'PlateVelocitiesToolStripMenuItem
        '
        Me.PlateVelocitiesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.PlateVelocitiesToolStripMenuItem.Name = "PlateVelocitiesToolStripMenuItem"
        Me.PlateVelocitiesToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.PlateVelocitiesToolStripMenuItem.Text = "Calculate Plate Velocities"
        '
        'FindOrCalculateRotationsToolStripMenuItem
        '
        Me.FindOrCalculateRotationsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FindOrCalculateRotationsToolStripMenuItem.Name = "FindOrCalculateRotationsToolStripMenuItem"
        Me.FindOrCalculateRotationsToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.FindOrCalculateRotationsToolStripMenuItem.Text = "Find or Calculate Euler Rotations"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(291, 6)
        '
        'CalculateGPlatesRotationFileFromVGPsToolStripMenuItem
        '
        Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.Name = "CalculateGPlatesRotationFileFromVGPsToolStripMenuItem"
        Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.CalculateGPlatesRotationFileFromVGPsToolStripMenuItem.Text = "Calculate GPlates Rotation File from VGPs"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'MDraw
        '
        Me.MDraw.Location = New System.Drawing.Point(162, 27)
        Me.MDraw.Name = "MDraw"
        Me.MDraw.OcxState = CType(resources.GetObject("MDraw.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MDraw.Size = New System.Drawing.Size(907, 411)
        Me.MDraw.TabIndex = 48
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Text1)
        Me.GroupBox1.Controls.Add(Me.HScroll1)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(6, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 235)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Screen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(5, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 28)
        Me.Button1.TabIndex = 63
        Me.Button1.Text = "Redraw"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(7, 203)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 19)
        Me.CheckBox1.TabIndex = 62
        Me.CheckBox1.Text = "Blank"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(91, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(51, 22)
        Me.TextBox1.TabIndex = 58
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(90, 80)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(52, 22)
        Me.TextBox2.TabIndex = 59
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(90, 107)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(50, 22)
        Me.TextBox4.TabIndex = 61
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Latitude"
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.Color.Black
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Times New Roman", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.Color.Yellow
        Me.Text1.Location = New System.Drawing.Point(48, 173)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(49, 24)
        Me.Text1.TabIndex = 23
        Me.Text1.Text = "100%"
        '
        'HScroll1
        '
        Me.HScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.LargeChange = 50
        Me.HScroll1.Location = New System.Drawing.Point(7, 173)
        Me.HScroll1.Maximum = 32816
        Me.HScroll1.Minimum = 100
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1.Size = New System.Drawing.Size(132, 24)
        Me.HScroll1.SmallChange = 50
        Me.HScroll1.TabIndex = 24
        Me.HScroll1.TabStop = True
        Me.HScroll1.Value = 100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 15)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Grid "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = " Longitude"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Central Meridian"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Anglebox)
        Me.GroupBox2.Controls.Add(Me.Longbox)
        Me.GroupBox2.Controls.Add(Me.latbox)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(8, 268)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 120)
        Me.GroupBox2.TabIndex = 66
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Euler Data"
        '
        'Anglebox
        '
        Me.Anglebox.Location = New System.Drawing.Point(85, 86)
        Me.Anglebox.Name = "Anglebox"
        Me.Anglebox.Size = New System.Drawing.Size(53, 22)
        Me.Anglebox.TabIndex = 5
        '
        'Longbox
        '
        Me.Longbox.Location = New System.Drawing.Point(85, 56)
        Me.Longbox.Name = "Longbox"
        Me.Longbox.Size = New System.Drawing.Size(52, 22)
        Me.Longbox.TabIndex = 4
        '
        'latbox
        '
        Me.latbox.Location = New System.Drawing.Point(86, 26)
        Me.latbox.Name = "latbox"
        Me.latbox.Size = New System.Drawing.Size(53, 22)
        Me.latbox.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Angle"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(2, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Longitude"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Latitude"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(892, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(279, 548)
        Me.GroupBox3.TabIndex = 67
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Animation Library (5 Myr interval)"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(8, 395)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(258, 124)
        Me.ListBox1.TabIndex = 66
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(7, 83)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(117, 19)
        Me.CheckBox10.TabIndex = 15
        Me.CheckBox10.Text = "Filter Animations"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.CheckBox9)
        Me.GroupBox4.Controls.Add(Me.CheckBox8)
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 117)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(258, 272)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Only Display"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "PlateId"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(57, 25)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5.TabIndex = 8
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(12, 243)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(171, 20)
        Me.CheckBox9.TabIndex = 7
        Me.CheckBox9.Text = "800 Australasia and Antarctica "
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(12, 218)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(74, 20)
        Me.CheckBox8.TabIndex = 6
        Me.CheckBox8.Text = "700 Africa"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(12, 193)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox7.TabIndex = 5
        Me.CheckBox7.Text = "600 Southeast Asia "
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 168)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(169, 20)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "500 India and the Middle East "
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 143)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(174, 20)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Text = "400 Northern and Central Asia "
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(12, 118)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(157, 20)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "300 Europe and Near East "
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(12, 90)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "200 South America and Caribbean"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 65)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(115, 20)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "100 North America"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Black
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox3.Location = New System.Drawing.Point(81, 41)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(44, 25)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Age (Ma)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(134, 42)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Apply"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LinkLabel1)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Red
        Me.GroupBox5.Location = New System.Drawing.Point(11, 394)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(145, 123)
        Me.GroupBox5.TabIndex = 68
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GPlates Ref_Id"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(77, 32)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel1.TabIndex = 69
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Change"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(13, 28)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(59, 23)
        Me.TextBox6.TabIndex = 69
        '
        'SaveGPlatesRotationFileToolStripMenuItem
        '
        Me.SaveGPlatesRotationFileToolStripMenuItem.Name = "SaveGPlatesRotationFileToolStripMenuItem"
        Me.SaveGPlatesRotationFileToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.SaveGPlatesRotationFileToolStripMenuItem.Text = "Save GPlates Rotation File"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(291, 6)
        '
        'frmEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1176, 592)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MDraw)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Location = New System.Drawing.Point(77, 63)
        Me.Name = "frmEditor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GMAP2015       Institute for Plate Research (IPR)    "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.MDraw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuAniItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuColorsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuConItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuEuleritem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFileArray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuImportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuOAni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuOvgp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuSettingsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuVGPItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuVel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnufileitem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbnTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
