Option Strict Off
Option Explicit On
Friend Class GraphHistograms
    Inherits System.Windows.Forms.Form

    Private Sub GraphHistograms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call draw_histogram()
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Call draw_histogram()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts the table's ages (column 10) in bins Text1 Ma wide, the first starting at the
    ''' youngest age rounded down to a multiple of the width; an age on a bin edge counts in the
    ''' older bin. Each bin is two points at its count, from its young to its old edge, so the
    ''' line draws the bars' tops as steps.
    ''' </summary>
    Private Sub draw_histogram()
        Dim binwidth, lo, hi As Double
        Dim i, k, nbin As Integer
        Dim count() As Integer
        Dim S As New dotnetCHARTING.WinForms.Series
        Dim E As dotnetCHARTING.WinForms.Element

        Chart1.SeriesCollection.Clear()
        binwidth = Val(Text1.Text)
        If lenvgp = 0 Or binwidth <= 0 Then Chart1.RefreshChart() : Exit Sub

        lo = vgp(10, 1) : hi = vgp(10, 1)
        For i = 2 To lenvgp
            If vgp(10, i) < lo Then lo = vgp(10, i)
            If vgp(10, i) > hi Then hi = vgp(10, i)
        Next i
        lo = Int(lo / binwidth) * binwidth
        nbin = Int((hi - lo) / binwidth) + 1
        ReDim count(nbin - 1)
        For i = 1 To lenvgp
            k = Int((vgp(10, i) - lo) / binwidth)
            count(k) = count(k) + 1
        Next i

        S.Name = "Number of poles"
        For k = 0 To nbin - 1
            E = New dotnetCHARTING.WinForms.Element
            E.XValue = lo + k * binwidth : E.YValue = count(k)
            S.Elements.Add(E)
            E = New dotnetCHARTING.WinForms.Element
            E.XValue = lo + (k + 1) * binwidth : E.YValue = count(k)
            S.Elements.Add(E)
        Next k

        Chart1.Title = filevgp
        Chart1.DefaultSeries.Type = dotnetCHARTING.WinForms.SeriesType.Line
        Chart1.XAxis.Label.Text = "Age (Ma)"
        Chart1.YAxis.Label.Text = "Number of poles"
        Chart1.YAxis.Minimum = 0
        Chart1.SeriesCollection.Add(S)
        Chart1.RefreshChart()
    End Sub
End Class
