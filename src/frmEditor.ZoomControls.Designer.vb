Partial Class frmEditor
    Inherits System.Windows.Forms.Form

    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
End Class
