Option Strict Off
Option Explicit On
Friend Class GraphicsLatitude
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One marker per table row: its age (column 10) and its site's palaeolatitude, 90 degrees less
    ''' the arc from the site (columns 4-5) to the row's pole (columns 6-7), as pal_lat reckons it.
    ''' </summary>
    Private Sub GraphicsLatitude_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim dist As Double
        Dim S As New dotnetCHARTING.WinForms.Series
        Dim E As dotnetCHARTING.WinForms.Element

        Chart1.Title = filevgp
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Marker
        Chart1.XAxis.Label.Text = "Age (Ma)"
        Chart1.YAxis.Label.Text = "Palaeolatitude (deg.)"
        For i = 1 To lenvgp
            ARC(vgp(5, i), vgp(4, i), vgp(7, i), vgp(6, i), dist)
            E = New dotnetCHARTING.WinForms.Element
            E.XValue = vgp(10, i)
            E.YValue = 90 - dist
            S.Elements.Add(E)
        Next i
        Chart1.SeriesCollection.Add(S)
    End Sub
End Class
