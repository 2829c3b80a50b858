Partial Class frmgrid
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuG3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuerrorinc As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuTable_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAdd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dum1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuInvert As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAllRows As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuplalat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuStereoplot As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAge As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPLOT2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScale As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGlobalAPW As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents mnuCalcItem As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents mnuTable As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents mnufileitem As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
End Class
