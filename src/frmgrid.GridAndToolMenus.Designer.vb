Partial Class frmgrid
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents InsertCommonPlateIdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertCommonFlatteningFaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopySelectionToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrecambrianDbaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IAPDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GMTAsciiFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckPolesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculateEulerPolesForVGPsGPlatesFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApparentPolarWanderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalPMDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReconstructGroupedKiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReconstructLIPsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReconstructIndividualKimberlitesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsituLIPKimberliteVGPDistanceToLoadedContourCONTINENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompareLIPSAndSmeanCMBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnalyzeVelocityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SortAgesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SortAgesIncreasingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompareAPWPathsOrPolesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FaciesLANNOBEXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
