' Stand-in for the commercial chart control dotnetCHARTING.WinForms (Chart1 in Speed, AFRMVEL_velwin,
' GraphHistograms, GraphicsLatitude and frmCumAPW): series drawn as lines, splines or markers in each
' chart area's axis range (the areas stacked) with the titles and axis labels, and the chart's picture
' as a one-page PDF written with PDFsharp (SaveDotNetcharting in OPENSAVE). The options that only the
' designers set are plain properties the drawing ignores.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace dotnetCHARTING.WinForms

    ''' <summary>Kept only: Speed.vb sets 9, AFRMVEL_velwin Combo.</summary>
    Public Enum ChartType
        Combo
    End Enum

    Public Enum SeriesType
        Line
        Spline
        Marker
    End Enum

    Public Enum TitleBoxPosition
        None
        TopMiddle
        FullBottom
    End Enum

    Public Enum LegendBoxPosition
        BottomMiddle
    End Enum

    Public Enum BoxCorner
        Cut
        Round
    End Enum

    Public Enum ShadingEffectMode
        Six = 12
    End Enum

    Public Enum TimeInterval
        Min
    End Enum

    Public Enum SortOrder
        None = -1
    End Enum

    Public Enum ChartAreaLayoutMode
        Horizontal
    End Enum

    Public Enum ImageFormat
        Pdf
    End Enum

    Public Class Background
        Public Property Color As Color
        Public Property ShadingEffectMode As ShadingEffectMode
    End Class

    Public Class LineOptions
        Public Property Color As Color
        Public Property Length As Integer
    End Class

    Public Class LabelOptions
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property Color As Color
        Public Property Alignment As StringAlignment
    End Class

    Public Class Shadow
        Public Property Color As Color
        Public Property Depth As Integer
        Public Property ExpandBy As Single
    End Class

    Public Class Box
        Public Property Background As New Background
        Public Property Line As New LineOptions
        Public Property InteriorLine As New LineOptions
        Public Property Label As New LabelOptions
        Public Property Shadow As New Shadow
        Public Property Header As BoxHeaderOptions
        Public Property Padding As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class BoxHeaderOptions
        Inherits Box
    End Class

    Public Class Annotation
        Inherits Box
        Public Property DynamicSize As Boolean
    End Class

    Public Class TitleBox
        Inherits Box
        Public Property Position As TitleBoxPosition
    End Class

    Public Class LegendEntry
        Public Property DividerLine As New LineOptions
        Public Property LabelStyle As New LabelOptions
        Public Property Name As String = ""
        Public Property Value As String = ""
        Public Property SortOrder As SortOrder
        Public Property Visible As Boolean = True
    End Class

    Public Class LegendBox
        Inherits Box
        Public Property CornerBottomRight As BoxCorner
        Public Property DefaultEntry As New LegendEntry
        Public Property HeaderEntry As New LegendEntry
        Public Property Position As LegendBoxPosition
    End Class

    Public Class View3D
    End Class

    Public Class ChartAreaLayout
        Public Property Mode As ChartAreaLayoutMode
    End Class

    Public Class SubValue
        Public Property Line As New LineOptions
        Public Property Visible As Boolean
    End Class

    Public Class Element
        Public Property XValue As Double
        Public Property YValue As Double
        Public Property Color As Color
        Public Property DefaultSubValue As New SubValue
        Public Property LegendEntry As New LegendEntry
    End Class

    Public Class Series
        Public Property Name As String = ""
        ''' <summary>Set on DefaultSeries: the chart area's, else the chart's, else Line.</summary>
        Public Property [Type] As SeriesType?
        Public Property Elements As New List(Of Element)
        Public Property DefaultElement As New Element
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)

        Public Overloads Sub Add(ByVal collection As SeriesCollection)
            AddRange(collection)
        End Sub
    End Class

    Public Class Tick
        Public Property GridLine As New LineOptions
        Public Property Line As New LineOptions
    End Class

    Public Class TimeIntervalAdvanced
        Public Property Start As Date
        Public Property TimeSpan As TimeSpan
        Public Property Unit As TimeInterval
    End Class

    Public Class Axis
        Public Property Label As New LabelOptions
        ''' <summary>Nothing: taken from the data.</summary>
        Public Property Minimum As Double?
        Public Property Maximum As Double?
        Public Property MinorInterval As Double
        Public Property DefaultTick As New Tick
        Public Property ZeroTick As New Tick
        Public Property TimeInterval As TimeInterval
        Public Property TimeIntervalAdvanced As New TimeIntervalAdvanced
        Public Property MinorTimeIntervalAdvanced As New TimeIntervalAdvanced
    End Class

    Public Class ChartArea
        Public Property Title As String = ""
        Public Property XAxis As New Axis
        Public Property YAxis As New Axis
        Public Property SeriesCollection As New SeriesCollection
        Public Property DefaultSeries As New Series
        Public Property DefaultElement As New Element
        Public Property Background As New Background
        Public Property Line As New LineOptions
        Public Property InteriorLine As New LineOptions
        Public Property Label As New LabelOptions
        Public Property Shadow As New Shadow
        Public Property TitleBox As New TitleBox
        Public Property LegendBox As New LegendBox
        Public Property CornerTopLeft As BoxCorner
        Public Property StartDateOfYear As Date

        Public Sub New()
        End Sub

        Public Sub New(ByVal title As String)
            Me.Title = title
        End Sub
    End Class

    ''' <summary>Writes the chart's stream to the chart's FileName (in TempDirectory when relative).</summary>
    Public Class FileManager
        Private ReadOnly owner As Chart

        Public Sub New(ByVal owner As Chart)
            Me.owner = owner
        End Sub

        Public Function SaveImage(ByVal stream As Stream) As String
            Dim fileName As String = Path.Combine(If(owner.TempDirectory, ""), owner.FileName)
            Using f As New FileStream(fileName, FileMode.Create)
                stream.Position = 0
                stream.CopyTo(f)
            End Using
            Return fileName
        End Function
    End Class

    Public Class Chart
        Inherits UserControl
        Implements ISupportInitialize

        Public Property ChartArea As New ChartArea
        Public Property ExtraChartAreas As New List(Of ChartArea)
        Public Property DefaultSeries As New Series
        Public Property DefaultElement As New Element
        Public Property [Type] As ChartType
        Public Property Title As String = ""
        Public Property TitleBox As New TitleBox
        Public Property ChartAreaLayout As New ChartAreaLayout
        Public Property Background As New Background
        Public Property Box As New Annotation
        Public Property DefaultShadow As New Shadow
        Public Property NoDataLabel As New LabelOptions
        Public Property View3D As New View3D
        Public Property DataGrid As Object
        Public Property LegacyMode As Boolean
        Public Property StartDateOfYear As Date
        Public Property Application As String
        Public Property Debug As Boolean
        Public Property ImageFormat As ImageFormat
        Public Property TempDirectory As String = ""
        Public Property FileName As String = ""
        Public ReadOnly Property FileManager As FileManager

        Public Sub New()
            FileManager = New FileManager(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public ReadOnly Property SeriesCollection As SeriesCollection
            Get
                Return ChartArea.SeriesCollection
            End Get
        End Property

        Public ReadOnly Property XAxis As Axis
            Get
                Return ChartArea.XAxis
            End Get
        End Property

        Public ReadOnly Property YAxis As Axis
            Get
                Return ChartArea.YAxis
            End Get
        End Property

        Public Sub RefreshChart()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawChart(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>The chart as a one-page PDF holding its picture.</summary>
        Public Function GetChartStream() As MemoryStream
            Const scale As Integer = 2
            Dim w As Integer = Math.Max(Width, 1), h As Integer = Math.Max(Height, 1)
            Using bmp As New Bitmap(w * scale, h * scale)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.ScaleTransform(scale, scale)
                    DrawChart(g, New Rectangle(0, 0, w, h))
                End Using
                Return PdfWithImage(bmp, w, h)
            End Using
        End Function

        Private Sub DrawChart(ByVal g As Graphics, ByVal r As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(Color.White)
            Dim centred As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            If Title <> "" Then
                Using f As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                    Dim th As Integer = CInt(g.MeasureString(Title, f).Height) + 4
                    Dim atBottom As Boolean = TitleBox.Position = TitleBoxPosition.FullBottom
                    g.DrawString(Title, f, Brushes.Black, New RectangleF(r.Left, If(atBottom, r.Bottom - th, r.Top), r.Width, th), centred)
                    r.Height -= th
                    If Not atBottom Then r.Y += th
                End Using
            End If
            Dim areas As New List(Of ChartArea) From {ChartArea}
            areas.AddRange(ExtraChartAreas)
            For i As Integer = 0 To areas.Count - 1
                DrawArea(g, areas(i), New Rectangle(r.Left, r.Top + r.Height * i \ areas.Count, r.Width, r.Height \ areas.Count), centred)
            Next
        End Sub

        Private Sub DrawArea(ByVal g As Graphics, ByVal a As ChartArea, ByVal r As Rectangle, ByVal centred As StringFormat)
            Dim f As Font = Font
            Dim lh As Integer = CInt(g.MeasureString("0", f).Height)
            Dim top As Integer = r.Top + 4
            If a.Title <> "" Then
                Using bf As New Font(f, FontStyle.Bold)
                    g.DrawString(a.Title, bf, Brushes.Black, New RectangleF(r.Left, top, r.Width, lh), centred)
                End Using
                top += lh
            End If
            Dim plot As New Rectangle(r.Left + 2 * lh + 50, top + lh \ 2, 0, 0)
            plot.Width = Math.Max(r.Right - 15 - plot.Left, 1)
            plot.Height = Math.Max(r.Bottom - 2 * lh - 6 - plot.Top, 1)

            Dim x0, x1, y0, y1 As Double
            Range(a, a.XAxis, True, x0, x1)
            Range(a, a.YAxis, False, y0, y1)
            Dim px = Function(x As Double) CSng(Math.Max(-100000.0, Math.Min(100000.0, plot.Left + (x - x0) / (x1 - x0) * plot.Width)))
            Dim py = Function(y As Double) CSng(Math.Max(-100000.0, Math.Min(100000.0, plot.Bottom - (y - y0) / (y1 - y0) * plot.Height)))

            ' Gridlines with labelled values.
            Dim xs As Double = NiceStep(x1 - x0, Math.Max(plot.Width \ 80, 2)), ys As Double = NiceStep(y1 - y0, Math.Max(plot.Height \ 40, 2))
            For Each v As Double In Ticks(x0, x1, xs)
                g.DrawLine(Pens.LightGray, px(v), plot.Top, px(v), plot.Bottom)
                g.DrawString(v.ToString("0.###"), f, Brushes.Black, px(v), plot.Bottom + 3 + lh \ 2, centred)
            Next
            For Each v As Double In Ticks(y0, y1, ys)
                g.DrawLine(Pens.LightGray, plot.Left, py(v), plot.Right, py(v))
                g.DrawString(v.ToString("0.###"), f, Brushes.Black, New RectangleF(r.Left + lh + 2, py(v) - lh, plot.Left - r.Left - lh - 6, 2 * lh), New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center})
            Next
            g.DrawRectangle(Pens.Gray, plot)

            ' Axis label texts: the X label under the values, the Y label turned along the axis.
            g.DrawString(a.XAxis.Label.Text, f, Brushes.Black, New RectangleF(plot.Left, plot.Bottom + lh + 4, plot.Width, lh), centred)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(r.Left + 2 + lh \ 2, plot.Top + plot.Height \ 2)
            g.RotateTransform(-90)
            g.DrawString(a.YAxis.Label.Text, f, Brushes.Black, 0, 0, centred)
            g.Restore(state)

            ' The series, clipped to the plot.
            g.SetClip(plot)
            For Each s As Series In a.SeriesCollection
                Dim c As Color = If(s.DefaultElement.Color.IsEmpty, Color.Blue, s.DefaultElement.Color)
                Dim pts As New List(Of PointF)
                For Each el As Element In s.Elements
                    If Not Double.IsNaN(el.XValue) AndAlso Not Double.IsNaN(el.YValue) Then pts.Add(New PointF(px(el.XValue), py(el.YValue)))
                Next
                Dim st As SeriesType = If(a.DefaultSeries.Type, If(DefaultSeries.Type, SeriesType.Line))
                Using p As New Pen(c, 1.5F), b As New SolidBrush(c)
                    If st = SeriesType.Marker Then
                        For Each pt As PointF In pts
                            g.FillEllipse(b, pt.X - 2.5F, pt.Y - 2.5F, 5, 5)
                        Next
                    ElseIf st = SeriesType.Spline AndAlso pts.Count > 2 Then
                        g.DrawCurve(p, pts.ToArray())
                    ElseIf pts.Count > 1 Then
                        g.DrawLines(p, pts.ToArray())
                    End If
                End Using
            Next
            g.ResetClip()
        End Sub

        ''' <summary>The axis' Minimum and Maximum where set, else the extent of the area's data.</summary>
        Private Shared Sub Range(ByVal a As ChartArea, ByVal ax As Axis, ByVal isX As Boolean, ByRef lo As Double, ByRef hi As Double)
            lo = Double.MaxValue : hi = Double.MinValue
            For Each s As Series In a.SeriesCollection
                For Each el As Element In s.Elements
                    Dim v As Double = If(isX, el.XValue, el.YValue)
                    If Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) Then lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                Next
            Next
            If lo > hi Then lo = 0 : hi = 1
            If ax.Minimum.HasValue Then lo = ax.Minimum.Value
            If ax.Maximum.HasValue Then hi = ax.Maximum.Value
            If hi < lo Then
                Dim t As Double = lo : lo = hi : hi = t
            End If
            If hi = lo Then lo -= 1 : hi += 1
        End Sub

        Private Shared Function NiceStep(ByVal span As Double, ByVal count As Integer) As Double
            Dim raw As Double = span / count
            Dim mag As Double = 10 ^ Math.Floor(Math.Log10(raw))
            For Each m As Double In {1, 2, 5}
                If m * mag >= raw Then Return m * mag
            Next
            Return 10 * mag
        End Function

        Private Shared Iterator Function Ticks(ByVal lo As Double, ByVal hi As Double, ByVal stepSize As Double) As IEnumerable(Of Double)
            Dim first As Double = Math.Ceiling(lo / stepSize - 0.000000001)
            Dim k As Double = first
            While k * stepSize <= hi + stepSize * 0.000000001
                Yield If(Math.Abs(k * stepSize) < stepSize * 0.000000001, 0, k * stepSize)
                k += 1
            End While
        End Function

        ''' <summary>A one-page PDF whose page (w x h points) shows the bitmap.</summary>
        Private Shared Function PdfWithImage(ByVal bmp As Bitmap, ByVal w As Integer, ByVal h As Integer) As MemoryStream
            Using png As New MemoryStream, doc As New PdfDocument
                bmp.Save(png, Imaging.ImageFormat.Png)
                png.Position = 0
                ' Under Mono the library's compressed content streams fail their checksum; this one is a single line.
                doc.Options.CompressContentStreams = False
                Dim page As PdfPage = doc.AddPage()
                page.Width = XUnit.FromPoint(w)
                page.Height = XUnit.FromPoint(h)
                Using gfx As XGraphics = XGraphics.FromPdfPage(page), img As XImage = XImage.FromStream(png)
                    gfx.DrawImage(img, 0, 0, w, h)
                End Using
                Dim pdf As New MemoryStream
                doc.Save(pdf, False)
                pdf.Position = 0
                Return pdf
            End Using
        End Function
    End Class

End Namespace
