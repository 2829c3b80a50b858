Option Strict Off
Option Explicit On
Friend Class frmCumAPW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The table's path in row order: pole latitude (column 6) against age (column 10) above,
    ''' pole longitude (column 7) against age in a second chart area below.
    ''' </summary>
    Private Sub frmCumAPW_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim SLat As New dotnetCHARTING.WinForms.Series
        Dim SLon As New dotnetCHARTING.WinForms.Series
        Dim E As dotnetCHARTING.WinForms.Element
        Dim CA2 As dotnetCHARTING.WinForms.ChartArea

        Chart1.Title = filevgp
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Line
        Chart1.XAxis.Label.Text = "Age (Ma)"
        Chart1.YAxis.Label.Text = "Pole latitude (deg.)"
        For i = 1 To lenvgp
            E = New dotnetCHARTING.WinForms.Element
            E.XValue = vgp(10, i) : E.YValue = vgp(6, i)
            SLat.Elements.Add(E)
            E = New dotnetCHARTING.WinForms.Element
            E.XValue = vgp(10, i) : E.YValue = vgp(7, i)
            SLon.Elements.Add(E)
        Next i

        CA2 = New dotnetCHARTING.WinForms.ChartArea("Pole longitude")
        CA2.XAxis.Label.Text = "Age (Ma)"
        CA2.YAxis.Label.Text = "Pole longitude (deg.)"
        CA2.SeriesCollection.Add(SLon)
        Chart1.ExtraChartAreas.Add(CA2)
        Chart1.SeriesCollection.Add(SLat)
    End Sub
End Class
