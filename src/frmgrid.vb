' Designer-generated partial definition of the grid form: it declares the form's menu items,
' separators and tooltip, plus row-tracking fields and a private DataView. The constructor runs
' InitializeComponent before the form is used. Dispose releases the components container before
' handing cleanup to the base Form. Menu items are declared WithEvents, so event procedures with
' Handles clauses bind to whatever instance each field currently holds.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmgrid
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Public WithEvents fields let other modules reach these menu items. Reassigning one of these
    ''' fields detaches Handles-clause handlers from the old item and attaches them to the new one.
    ''' </summary>
    Public WithEvents mnuV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnufileitem_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnufileitem_3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _mnufileitem_7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _mnufileitem_8 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuTable_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuTable_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAve As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents small As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuTable_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuCalcItem_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuCalcItem_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuCalcItem_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuCalcItem_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuCalcItem_4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dum900 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSingle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents talnelio9000 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These items are Friend rather than Public, so only code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents ReconstructEvaporitesPharerozoicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CoalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReconstructTillitesPhanerozoicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InterpolatePolesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FitGreatcirclesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VooQfactorGradingOfVGPsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateAPWPathspolesToANewReferenceFrameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DateAPaleomagneticPoleWithTheAPWPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InclinationErrorCorrectionFromDmColumnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KimberlitesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgeDensityPlotFilecsvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IAPDToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' RowSelected and RowNumbers are public Integers and read as 0 until code assigns them.
    ''' </summary>
    Public RowSelected As Integer
    Public RowNumbers As Integer
    ''' <summary>
    ''' DV is Private, so only code inside frmgrid, in any of its partial parts, can use this
    ''' DataView.
    ''' </summary>
    Private DV As DataView

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. InitializeComponent runs
    ''' inside the constructor, so it has run before any caller can use the new form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. Under finalization it is False, and
        ' the managed container is left alone because it may already have been finalized.
        If Disposing Then
            ' components stays Nothing when no component was ever placed in the container, so this
            ' guard prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether Disposing is True or False, so Form's own cleanup always
        ' happens.
        MyBase.Dispose(Disposing)
    End Sub

End Class
