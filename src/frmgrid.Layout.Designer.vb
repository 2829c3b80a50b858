Partial Class frmgrid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me._mnuTable_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuV = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnufileitem_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnufileitem_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrecambrianDbaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalPMDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IAPDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KimberlitesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GMTAsciiFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgeDensityPlotFilecsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnufileitem_7 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnufileitem_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEd = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopySelectionToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.dum1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortAgesIncreasingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortAgesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsertCommonPlateIdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertCommonFlatteningFaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuTable_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCalcItem_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCalcItem_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCalcItem_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCalcItem_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuCalcItem_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.dum900 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSingle = New System.Windows.Forms.ToolStripMenuItem()
        Me.talnelio9000 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuG3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuerrorinc = New System.Windows.Forms.ToolStripMenuItem()
        Me.InclinationErrorCorrectionFromDmColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuTable_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPLOT2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStereoplot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuplalat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApparentPolarWanderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuTable_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAve = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnalyzeVelocityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompareAPWPathsOrPolesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.InterpolatePolesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.small = New System.Windows.Forms.ToolStripMenuItem()
        Me.FitGreatcirclesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.VooQfactorGradingOfVGPsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckPolesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGlobalAPW = New System.Windows.Forms.ToolStripMenuItem()
        Me.C2CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReconstructLIPsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReconstructIndividualKimberlitesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReconstructGroupedKiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompareLIPSAndSmeanCMBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaciesLANNOBEXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReconstructEvaporitesPharerozoicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReconstructTillitesPhanerozoicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScale = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mnuCalcItem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnuTable = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.mnufileitem = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.IAPDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1.SuspendLayout()
        CType(Me.mnuCalcItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnufileitem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuTable_0, Me.mnuEd, Me._mnuTable_3, Me._mnuTable_1, Me.mnuPLOT2, Me._mnuTable_2, Me.ToolsToolStripMenuItem1, Me.mnuRotate, Me.C2CToolStripMenuItem, Me.FaciesLANNOBEXToolStripMenuItem, Me.mnuScale})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(1048, 24)
        Me.MainMenu1.TabIndex = 2
        '
        '_mnuTable_0
        '
        Me._mnuTable_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator15, Me.SaveToolStripMenuItem, Me.mnuV, Me._mnufileitem_0, Me._mnufileitem_3, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me._mnufileitem_7, Me._mnufileitem_8})
        Me.mnuTable.SetIndex(Me._mnuTable_0, CType(0, Short))
        Me._mnuTable_0.Name = "_mnuTable_0"
        Me._mnuTable_0.Size = New System.Drawing.Size(66, 20)
        Me._mnuTable_0.Text = "Organize"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(149, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'mnuV
        '
        Me.mnuV.ForeColor = System.Drawing.Color.Black
        Me.mnuV.Name = "mnuV"
        Me.mnuV.Size = New System.Drawing.Size(152, 22)
        Me.mnuV.Text = "&Save As"
        '
        '_mnufileitem_0
        '
        Me._mnufileitem_0.ForeColor = System.Drawing.Color.Black
        Me.mnufileitem.SetIndex(Me._mnufileitem_0, CType(0, Short))
        Me._mnufileitem_0.Name = "_mnufileitem_0"
        Me._mnufileitem_0.Size = New System.Drawing.Size(152, 22)
        Me._mnufileitem_0.Text = "&New"
        '
        '_mnufileitem_3
        '
        Me._mnufileitem_3.Name = "_mnufileitem_3"
        Me._mnufileitem_3.Size = New System.Drawing.Size(149, 6)
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrecambrianDbaseToolStripMenuItem, Me.GlobalPMDatabaseToolStripMenuItem, Me.IAPDToolStripMenuItem, Me.KimberlitesToolStripMenuItem, Me.ExcelFileToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'PrecambrianDbaseToolStripMenuItem
        '
        Me.PrecambrianDbaseToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.PrecambrianDbaseToolStripMenuItem.Name = "PrecambrianDbaseToolStripMenuItem"
        Me.PrecambrianDbaseToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.PrecambrianDbaseToolStripMenuItem.Text = "Precambrian paleomagnetic database"
        '
        'GlobalPMDatabaseToolStripMenuItem
        '
        Me.GlobalPMDatabaseToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.GlobalPMDatabaseToolStripMenuItem.Name = "GlobalPMDatabaseToolStripMenuItem"
        Me.GlobalPMDatabaseToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.GlobalPMDatabaseToolStripMenuItem.Text = "IAGA global paleomagnetic database "
        '
        'IAPDToolStripMenuItem
        '
        Me.IAPDToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.IAPDToolStripMenuItem.Name = "IAPDToolStripMenuItem"
        Me.IAPDToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.IAPDToolStripMenuItem.Text = "IAPD"
        '
        'KimberlitesToolStripMenuItem
        '
        Me.KimberlitesToolStripMenuItem.Name = "KimberlitesToolStripMenuItem"
        Me.KimberlitesToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.KimberlitesToolStripMenuItem.Text = "Kimberlites"
        '
        'ExcelFileToolStripMenuItem
        '
        Me.ExcelFileToolStripMenuItem.Name = "ExcelFileToolStripMenuItem"
        Me.ExcelFileToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ExcelFileToolStripMenuItem.Text = "Excel File "
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GMTAsciiFileToolStripMenuItem, Me.ExcelToolStripMenuItem, Me.AgeDensityPlotFilecsvToolStripMenuItem, Me.IAPDToolStripMenuItem1})
        Me.ExportToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'GMTAsciiFileToolStripMenuItem
        '
        Me.GMTAsciiFileToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GMTAsciiFileToolStripMenuItem.Name = "GMTAsciiFileToolStripMenuItem"
        Me.GMTAsciiFileToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.GMTAsciiFileToolStripMenuItem.Text = "GMT Ascii File"
        '
        'ExcelToolStripMenuItem
        '
        Me.ExcelToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExcelToolStripMenuItem.Name = "ExcelToolStripMenuItem"
        Me.ExcelToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ExcelToolStripMenuItem.Text = "Excel"
        '
        'AgeDensityPlotFilecsvToolStripMenuItem
        '
        Me.AgeDensityPlotFilecsvToolStripMenuItem.Name = "AgeDensityPlotFilecsvToolStripMenuItem"
        Me.AgeDensityPlotFilecsvToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AgeDensityPlotFilecsvToolStripMenuItem.Text = "Age Density Plot File (csv)"
        '
        '_mnufileitem_7
        '
        Me._mnufileitem_7.ForeColor = System.Drawing.Color.Black
        Me._mnufileitem_7.Name = "_mnufileitem_7"
        Me._mnufileitem_7.Size = New System.Drawing.Size(149, 6)
        '
        '_mnufileitem_8
        '
        Me._mnufileitem_8.ForeColor = System.Drawing.Color.Black
        Me.mnufileitem.SetIndex(Me._mnufileitem_8, CType(8, Short))
        Me._mnufileitem_8.Name = "_mnufileitem_8"
        Me._mnufileitem_8.Size = New System.Drawing.Size(152, 22)
        Me._mnufileitem_8.Text = "&Exit"
        '
        'mnuEd
        '
        Me.mnuEd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopySelectionToClipboardToolStripMenuItem, Me.ToolStripSeparator2, Me.mnuDel, Me.mnuAdd, Me.dum1, Me.SortAgesIncreasingToolStripMenuItem, Me.SortAgesToolStripMenuItem, Me.ToolStripSeparator9, Me.mnuInvert, Me.mnuAllRows, Me.ToolStripSeparator3, Me.InsertCommonPlateIdToolStripMenuItem, Me.InsertCommonFlatteningFaToolStripMenuItem})
        Me.mnuEd.ForeColor = System.Drawing.Color.Black
        Me.mnuEd.Name = "mnuEd"
        Me.mnuEd.Size = New System.Drawing.Size(39, 20)
        Me.mnuEd.Text = "Edit"
        '
        'CopySelectionToClipboardToolStripMenuItem
        '
        Me.CopySelectionToClipboardToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CopySelectionToClipboardToolStripMenuItem.Name = "CopySelectionToClipboardToolStripMenuItem"
        Me.CopySelectionToClipboardToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.CopySelectionToClipboardToolStripMenuItem.Text = "Copy Selection to Clipboard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(338, 6)
        '
        'mnuDel
        '
        Me.mnuDel.ForeColor = System.Drawing.Color.Black
        Me.mnuDel.Name = "mnuDel"
        Me.mnuDel.Size = New System.Drawing.Size(341, 22)
        Me.mnuDel.Text = "&Delete row(s)"
        '
        'mnuAdd
        '
        Me.mnuAdd.ForeColor = System.Drawing.Color.Black
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(341, 22)
        Me.mnuAdd.Text = "&Add a row"
        '
        'dum1
        '
        Me.dum1.ForeColor = System.Drawing.Color.Black
        Me.dum1.Name = "dum1"
        Me.dum1.Size = New System.Drawing.Size(338, 6)
        '
        'SortAgesIncreasingToolStripMenuItem
        '
        Me.SortAgesIncreasingToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SortAgesIncreasingToolStripMenuItem.Name = "SortAgesIncreasingToolStripMenuItem"
        Me.SortAgesIncreasingToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.SortAgesIncreasingToolStripMenuItem.Text = "Sort Ages Increasing"
        '
        'SortAgesToolStripMenuItem
        '
        Me.SortAgesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SortAgesToolStripMenuItem.Name = "SortAgesToolStripMenuItem"
        Me.SortAgesToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.SortAgesToolStripMenuItem.Text = "Sort Ages Decreasing"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(338, 6)
        '
        'mnuInvert
        '
        Me.mnuInvert.ForeColor = System.Drawing.Color.Black
        Me.mnuInvert.Name = "mnuInvert"
        Me.mnuInvert.Size = New System.Drawing.Size(341, 22)
        Me.mnuInvert.Text = "&Invert row(s)"
        '
        'mnuAllRows
        '
        Me.mnuAllRows.ForeColor = System.Drawing.Color.Black
        Me.mnuAllRows.Name = "mnuAllRows"
        Me.mnuAllRows.Size = New System.Drawing.Size(341, 22)
        Me.mnuAllRows.Text = "&Invert ALL rows"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(338, 6)
        '
        'InsertCommonPlateIdToolStripMenuItem
        '
        Me.InsertCommonPlateIdToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.InsertCommonPlateIdToolStripMenuItem.Name = "InsertCommonPlateIdToolStripMenuItem"
        Me.InsertCommonPlateIdToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.InsertCommonPlateIdToolStripMenuItem.Text = "Insert PlateId for all VGPs (Dm column)"
        '
        'InsertCommonFlatteningFaToolStripMenuItem
        '
        Me.InsertCommonFlatteningFaToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.InsertCommonFlatteningFaToolStripMenuItem.Name = "InsertCommonFlatteningFaToolStripMenuItem"
        Me.InsertCommonFlatteningFaToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.InsertCommonFlatteningFaToolStripMenuItem.Text = "Insert Flattening factor (f) for all VGPs (Dp column)"
        '
        '_mnuTable_3
        '
        Me._mnuTable_3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuCalcItem_0, Me._mnuCalcItem_1, Me._mnuCalcItem_2, Me._mnuCalcItem_3, Me._mnuCalcItem_4, Me.dum900, Me.mnuSingle, Me.talnelio9000, Me.mnuG3, Me.mnuerrorinc, Me.InclinationErrorCorrectionFromDmColumnToolStripMenuItem})
        Me._mnuTable_3.ForeColor = System.Drawing.Color.Black
        Me.mnuTable.SetIndex(Me._mnuTable_3, CType(3, Short))
        Me._mnuTable_3.Name = "_mnuTable_3"
        Me._mnuTable_3.Size = New System.Drawing.Size(68, 20)
        Me._mnuTable_3.Text = "&Calculate"
        '
        '_mnuCalcItem_0
        '
        Me._mnuCalcItem_0.ForeColor = System.Drawing.Color.Black
        Me.mnuCalcItem.SetIndex(Me._mnuCalcItem_0, CType(0, Short))
        Me._mnuCalcItem_0.Name = "_mnuCalcItem_0"
        Me._mnuCalcItem_0.Size = New System.Drawing.Size(353, 22)
        Me._mnuCalcItem_0.Text = "Pole &Statistics"
        '
        '_mnuCalcItem_1
        '
        Me._mnuCalcItem_1.ForeColor = System.Drawing.Color.Black
        Me.mnuCalcItem.SetIndex(Me._mnuCalcItem_1, CType(1, Short))
        Me._mnuCalcItem_1.Name = "_mnuCalcItem_1"
        Me._mnuCalcItem_1.Size = New System.Drawing.Size(353, 22)
        Me._mnuCalcItem_1.Text = "&Calculate Poles"
        '
        '_mnuCalcItem_2
        '
        Me._mnuCalcItem_2.ForeColor = System.Drawing.Color.Black
        Me.mnuCalcItem.SetIndex(Me._mnuCalcItem_2, CType(2, Short))
        Me._mnuCalcItem_2.Name = "_mnuCalcItem_2"
        Me._mnuCalcItem_2.Size = New System.Drawing.Size(353, 22)
        Me._mnuCalcItem_2.Text = "&Pole Reference"
        '
        '_mnuCalcItem_3
        '
        Me._mnuCalcItem_3.ForeColor = System.Drawing.Color.Black
        Me.mnuCalcItem.SetIndex(Me._mnuCalcItem_3, CType(3, Short))
        Me._mnuCalcItem_3.Name = "_mnuCalcItem_3"
        Me._mnuCalcItem_3.Size = New System.Drawing.Size(353, 22)
        Me._mnuCalcItem_3.Text = "&Calculate Dec / Inc "
        '
        '_mnuCalcItem_4
        '
        Me._mnuCalcItem_4.ForeColor = System.Drawing.Color.Black
        Me.mnuCalcItem.SetIndex(Me._mnuCalcItem_4, CType(4, Short))
        Me._mnuCalcItem_4.Name = "_mnuCalcItem_4"
        Me._mnuCalcItem_4.Size = New System.Drawing.Size(353, 22)
        Me._mnuCalcItem_4.Text = "&Paleolatitude Reference"
        '
        'dum900
        '
        Me.dum900.ForeColor = System.Drawing.Color.Black
        Me.dum900.Name = "dum900"
        Me.dum900.Size = New System.Drawing.Size(350, 6)
        '
        'mnuSingle
        '
        Me.mnuSingle.ForeColor = System.Drawing.Color.Black
        Me.mnuSingle.Name = "mnuSingle"
        Me.mnuSingle.Size = New System.Drawing.Size(353, 22)
        Me.mnuSingle.Text = "&Single VGP calculation"
        '
        'talnelio9000
        '
        Me.talnelio9000.ForeColor = System.Drawing.Color.Black
        Me.talnelio9000.Name = "talnelio9000"
        Me.talnelio9000.Size = New System.Drawing.Size(350, 6)
        '
        'mnuG3
        '
        Me.mnuG3.ForeColor = System.Drawing.Color.Black
        Me.mnuG3.Name = "mnuG3"
        Me.mnuG3.Size = New System.Drawing.Size(353, 22)
        Me.mnuG3.Text = "&Non-dipole field corrections"
        '
        'mnuerrorinc
        '
        Me.mnuerrorinc.ForeColor = System.Drawing.Color.Black
        Me.mnuerrorinc.Name = "mnuerrorinc"
        Me.mnuerrorinc.Size = New System.Drawing.Size(353, 22)
        Me.mnuerrorinc.Text = "&Inclination Error correction (fix f-value all rows)"
        '
        'InclinationErrorCorrectionFromDmColumnToolStripMenuItem
        '
        Me.InclinationErrorCorrectionFromDmColumnToolStripMenuItem.Name = "InclinationErrorCorrectionFromDmColumnToolStripMenuItem"
        Me.InclinationErrorCorrectionFromDmColumnToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.InclinationErrorCorrectionFromDmColumnToolStripMenuItem.Text = "Inclination Error correction (f-value from dp column)"
        '
        '_mnuTable_1
        '
        Me._mnuTable_1.ForeColor = System.Drawing.Color.Black
        Me.mnuTable.SetIndex(Me._mnuTable_1, CType(1, Short))
        Me._mnuTable_1.Name = "_mnuTable_1"
        Me._mnuTable_1.Size = New System.Drawing.Size(82, 20)
        Me._mnuTable_1.Text = "&Reconstruct"
        '
        'mnuPLOT2
        '
        Me.mnuPLOT2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStereoplot, Me.mnuplalat, Me.mnuAge, Me.ApparentPolarWanderToolStripMenuItem})
        Me.mnuPLOT2.ForeColor = System.Drawing.Color.Black
        Me.mnuPLOT2.Name = "mnuPLOT2"
        Me.mnuPLOT2.Size = New System.Drawing.Size(40, 20)
        Me.mnuPLOT2.Text = "&Plot"
        '
        'mnuStereoplot
        '
        Me.mnuStereoplot.ForeColor = System.Drawing.Color.Black
        Me.mnuStereoplot.Name = "mnuStereoplot"
        Me.mnuStereoplot.Size = New System.Drawing.Size(208, 22)
        Me.mnuStereoplot.Text = "&Dec-Inc Stereoplot (Wulf)"
        '
        'mnuplalat
        '
        Me.mnuplalat.ForeColor = System.Drawing.Color.Black
        Me.mnuplalat.Name = "mnuplalat"
        Me.mnuplalat.Size = New System.Drawing.Size(208, 22)
        Me.mnuplalat.Text = "&Palaeolatitude"
        '
        'mnuAge
        '
        Me.mnuAge.ForeColor = System.Drawing.Color.Black
        Me.mnuAge.Name = "mnuAge"
        Me.mnuAge.Size = New System.Drawing.Size(208, 22)
        Me.mnuAge.Text = "&Histograms (Means)"
        '
        'ApparentPolarWanderToolStripMenuItem
        '
        Me.ApparentPolarWanderToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ApparentPolarWanderToolStripMenuItem.Name = "ApparentPolarWanderToolStripMenuItem"
        Me.ApparentPolarWanderToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ApparentPolarWanderToolStripMenuItem.Text = "Apparent Polar Wander"
        '
        '_mnuTable_2
        '
        Me._mnuTable_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAve, Me.mnuSp, Me.ToolStripSeparator8, Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem, Me.ToolStripSeparator1, Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem, Me.ToolStripSeparator5, Me.AnalyzeVelocityToolStripMenuItem, Me.ToolStripSeparator10, Me.CompareAPWPathsOrPolesToolStripMenuItem, Me.ToolStripSeparator13, Me.InterpolatePolesToolStripMenuItem1, Me.ToolStripSeparator12, Me.small, Me.FitGreatcirclesToolStripMenuItem, Me.ToolStripSeparator11, Me.VooQfactorGradingOfVGPsToolStripMenuItem})
        Me._mnuTable_2.ForeColor = System.Drawing.Color.Black
        Me.mnuTable.SetIndex(Me._mnuTable_2, CType(2, Short))
        Me._mnuTable_2.Name = "_mnuTable_2"
        Me._mnuTable_2.Size = New System.Drawing.Size(77, 20)
        Me._mnuTable_2.Text = "&APW Paths"
        '
        'mnuAve
        '
        Me.mnuAve.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.mnuAve.Name = "mnuAve"
        Me.mnuAve.Size = New System.Drawing.Size(355, 22)
        Me.mnuAve.Text = "Build Running Mean Path"
        '
        'mnuSp
        '
        Me.mnuSp.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.mnuSp.Name = "mnuSp"
        Me.mnuSp.Size = New System.Drawing.Size(355, 22)
        Me.mnuSp.Text = "Build Spline Path"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(352, 6)
        '
        'DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem
        '
        Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.Name = "DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem"
        Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem.Text = "Date a Paleomagnetic Pole with the APW Path"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(352, 6)
        '
        'RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem
        '
        Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.Name = "RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem"
        Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem.Text = "Rotate APW Path (poles) to a new reference frame"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(352, 6)
        '
        'AnalyzeVelocityToolStripMenuItem
        '
        Me.AnalyzeVelocityToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AnalyzeVelocityToolStripMenuItem.Name = "AnalyzeVelocityToolStripMenuItem"
        Me.AnalyzeVelocityToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.AnalyzeVelocityToolStripMenuItem.Text = "Calculate Point Velocity and Rotation from APW Path"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(352, 6)
        '
        'CompareAPWPathsOrPolesToolStripMenuItem
        '
        Me.CompareAPWPathsOrPolesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CompareAPWPathsOrPolesToolStripMenuItem.Name = "CompareAPWPathsOrPolesToolStripMenuItem"
        Me.CompareAPWPathsOrPolesToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.CompareAPWPathsOrPolesToolStripMenuItem.Text = "Compare and fit APW Paths"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(352, 6)
        '
        'InterpolatePolesToolStripMenuItem1
        '
        Me.InterpolatePolesToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.InterpolatePolesToolStripMenuItem1.Name = "InterpolatePolesToolStripMenuItem1"
        Me.InterpolatePolesToolStripMenuItem1.Size = New System.Drawing.Size(355, 22)
        Me.InterpolatePolesToolStripMenuItem1.Text = "Interpolate APW Path"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(352, 6)
        '
        'small
        '
        Me.small.ForeColor = System.Drawing.Color.Black
        Me.small.Name = "small"
        Me.small.Size = New System.Drawing.Size(355, 22)
        Me.small.Text = "Fit Small Circle Segments to APW Path"
        '
        'FitGreatcirclesToolStripMenuItem
        '
        Me.FitGreatcirclesToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.FitGreatcirclesToolStripMenuItem.Name = "FitGreatcirclesToolStripMenuItem"
        Me.FitGreatcirclesToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.FitGreatcirclesToolStripMenuItem.Text = "Fit Great Circle Segments to APW Path"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(352, 6)
        '
        'VooQfactorGradingOfVGPsToolStripMenuItem
        '
        Me.VooQfactorGradingOfVGPsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.VooQfactorGradingOfVGPsToolStripMenuItem.Name = "VooQfactorGradingOfVGPsToolStripMenuItem"
        Me.VooQfactorGradingOfVGPsToolStripMenuItem.Size = New System.Drawing.Size(355, 22)
        Me.VooQfactorGradingOfVGPsToolStripMenuItem.Text = "Voo Q-factor grading of Poles"
        '
        'ToolsToolStripMenuItem1
        '
        Me.ToolsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckPolesToolStripMenuItem, Me.ToolStripSeparator14, Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem})
        Me.ToolsToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolsToolStripMenuItem1.Name = "ToolsToolStripMenuItem1"
        Me.ToolsToolStripMenuItem1.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem1.Text = "Tools"
        '
        'CheckPolesToolStripMenuItem
        '
        Me.CheckPolesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CheckPolesToolStripMenuItem.Name = "CheckPolesToolStripMenuItem"
        Me.CheckPolesToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CheckPolesToolStripMenuItem.Text = "Check Poles"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(319, 6)
        '
        'CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem
        '
        Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem.Name = "CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem"
        Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem.Text = "Calculate Euler Poles for VGPs (GPlates Format)"
        '
        'mnuRotate
        '
        Me.mnuRotate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGlobalAPW})
        Me.mnuRotate.ForeColor = System.Drawing.Color.Black
        Me.mnuRotate.Name = "mnuRotate"
        Me.mnuRotate.Size = New System.Drawing.Size(111, 20)
        Me.mnuRotate.Text = "&Advanced (LANNOBEX)"
        '
        'mnuGlobalAPW
        '
        Me.mnuGlobalAPW.ForeColor = System.Drawing.Color.Black
        Me.mnuGlobalAPW.Name = "mnuGlobalAPW"
        Me.mnuGlobalAPW.Size = New System.Drawing.Size(201, 22)
        Me.mnuGlobalAPW.Text = "&Generate Global DataSet"
        '
        'C2CToolStripMenuItem
        '
        Me.C2CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReconstructLIPsToolStripMenuItem, Me.ReconstructIndividualKimberlitesToolStripMenuItem, Me.ReconstructGroupedKiToolStripMenuItem, Me.ToolStripSeparator6, Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem, Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem, Me.ToolStripSeparator7, Me.CompareLIPSAndSmeanCMBToolStripMenuItem})
        Me.C2CToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.C2CToolStripMenuItem.Name = "C2CToolStripMenuItem"
        Me.C2CToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.C2CToolStripMenuItem.Text = "Crust2Core (TALNELIO)"
        '
        'ReconstructLIPsToolStripMenuItem
        '
        Me.ReconstructLIPsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReconstructLIPsToolStripMenuItem.Name = "ReconstructLIPsToolStripMenuItem"
        Me.ReconstructLIPsToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.ReconstructLIPsToolStripMenuItem.Text = "Reconstruct LIPs (LIPCENTERS)"
        '
        'ReconstructIndividualKimberlitesToolStripMenuItem
        '
        Me.ReconstructIndividualKimberlitesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReconstructIndividualKimberlitesToolStripMenuItem.Name = "ReconstructIndividualKimberlitesToolStripMenuItem"
        Me.ReconstructIndividualKimberlitesToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.ReconstructIndividualKimberlitesToolStripMenuItem.Text = "Reconstruct Individual Kimberlites (KIM_SIMPLE_SORT)"
        '
        'ReconstructGroupedKiToolStripMenuItem
        '
        Me.ReconstructGroupedKiToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReconstructGroupedKiToolStripMenuItem.Name = "ReconstructGroupedKiToolStripMenuItem"
        Me.ReconstructGroupedKiToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.ReconstructGroupedKiToolStripMenuItem.Text = "Reconstruct Grouped Kimberlites (KIMS_SIMPLE_SORT_GROUPED)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(487, 6)
        '
        'LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem
        '
        Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Name = "LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem"
        Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Text = "Reconstructed LIP/Kimberlite (VGP) distance to loaded contour (CONTINENT)"
        '
        'InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem
        '
        Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Name = "InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem"
        Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem.Text = "Insitu LIP/Kimberlite (VGP) distance to loaded contour (CONTINENT)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(487, 6)
        '
        'CompareLIPSAndSmeanCMBToolStripMenuItem
        '
        Me.CompareLIPSAndSmeanCMBToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CompareLIPSAndSmeanCMBToolStripMenuItem.Name = "CompareLIPSAndSmeanCMBToolStripMenuItem"
        Me.CompareLIPSAndSmeanCMBToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.CompareLIPSAndSmeanCMBToolStripMenuItem.Text = "&Compare Reconstructed LIPs/Kimberlites with Smean at core-mantle boundary"
        '
        'FaciesLANNOBEXToolStripMenuItem
        '
        Me.FaciesLANNOBEXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReconstructEvaporitesPharerozoicToolStripMenuItem, Me.CoalToolStripMenuItem, Me.ReconstructTillitesPhanerozoicToolStripMenuItem})
        Me.FaciesLANNOBEXToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FaciesLANNOBEXToolStripMenuItem.Name = "FaciesLANNOBEXToolStripMenuItem"
        Me.FaciesLANNOBEXToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.FaciesLANNOBEXToolStripMenuItem.Text = "Facies (TALNELIO)"
        '
        'ReconstructEvaporitesPharerozoicToolStripMenuItem
        '
        Me.ReconstructEvaporitesPharerozoicToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReconstructEvaporitesPharerozoicToolStripMenuItem.Name = "ReconstructEvaporitesPharerozoicToolStripMenuItem"
        Me.ReconstructEvaporitesPharerozoicToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ReconstructEvaporitesPharerozoicToolStripMenuItem.Text = "Reconstruct Evaporites (Phanerozoic)"
        '
        'CoalToolStripMenuItem
        '
        Me.CoalToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CoalToolStripMenuItem.Name = "CoalToolStripMenuItem"
        Me.CoalToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.CoalToolStripMenuItem.Text = "Reconstruct Coal (Phanerozoic)"
        '
        'ReconstructTillitesPhanerozoicToolStripMenuItem
        '
        Me.ReconstructTillitesPhanerozoicToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReconstructTillitesPhanerozoicToolStripMenuItem.Name = "ReconstructTillitesPhanerozoicToolStripMenuItem"
        Me.ReconstructTillitesPhanerozoicToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ReconstructTillitesPhanerozoicToolStripMenuItem.Text = "Reconstruct Tillites (Phanerozoic)"
        '
        'mnuScale
        '
        Me.mnuScale.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.mnuScale.ForeColor = System.Drawing.Color.Black
        Me.mnuScale.Name = "mnuScale"
        Me.mnuScale.Size = New System.Drawing.Size(77, 20)
        Me.mnuScale.Text = "&Timescales"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem3.Text = "ICS 2014"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(14, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(309, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(17, 78)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(488, 351)
        Me.DataGridView1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(824, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Click leftmost column to select a VGP.   Multiselect by Crtl or SHIFT.   Select e" & _
            "ntire Table to copy to ClipBoard by clicking uppermost left cell"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'IAPDToolStripMenuItem1
        '
        Me.IAPDToolStripMenuItem1.Name = "IAPDToolStripMenuItem1"
        Me.IAPDToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.IAPDToolStripMenuItem1.Text = "IAPD"
        '
        'frmgrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1048, 428)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Location = New System.Drawing.Point(183, 260)
        Me.Name = "frmgrid"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Table VGP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.mnuCalcItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnufileitem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
