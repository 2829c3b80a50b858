' Stand-in for the MetaDraw ActiveX control (AxMetaDrawLib.AxMetaDraw and its MetaDrawLib enums):
' a plain Windows Forms control that keeps a list of drawing objects, paints them, saves and
' copies its picture and raises its mouse events. Only the members the program uses.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.Compatibility.VB6

Namespace MetaDrawLib
    Public Enum C_MousePointer
        mdArrow = 1
        mdHourglass = 11
    End Enum

    Public Enum C_ClipBoardMask
        C_CLIPBOARDPICT = 16
    End Enum

    Public Enum MDRAW_TOOLTYPES
        MD_LINE = 1
        MD_ELLIPSE = 4
    End Enum
End Namespace

Namespace AxMetaDrawLib
    ''' <summary>button is 1 while the left button is down (callers read only that bit); x, y in pixels.</summary>
    Public Class _DMetaDrawEvents_MouseDownEvent
        Public button As Short
        Public x, y As Single
        Public Sub New(ByVal e As MouseEventArgs)
            If (e.Button And MouseButtons.Left) <> 0 Then button = 1
            x = e.X : y = e.Y
        End Sub
    End Class

    Public Class _DMetaDrawEvents_MouseMoveEvent
        Inherits _DMetaDrawEvents_MouseDownEvent
        Public Sub New(ByVal e As MouseEventArgs)
            MyBase.New(e)
        End Sub
    End Class

    ''' <summary>Only for the (empty) handler's signature; the event is not raised.</summary>
    Public Class _DMetaDrawEvents_MouseUpEvent
    End Class

    Public Class AxMetaDraw
        Inherits UserControl
        Implements ISupportInitialize

        ' Object types: 1 line, 4 ellipse, 8 polyline, 9 filled polygon, 10 text.
        Private Class DrawObject
            Public Kind As Integer
            Public X1, Y1, X2, Y2 As Single
            Public Points As PointF()
            Public LineColor, FillColor, TextColor As Color
            Public LineWidth As Single
            Public Text As String = ""
        End Class

        Private ReadOnly objects As New List(Of DrawObject)
        Private pending As PointF()      ' points from SetParams waiting for the next line
        Private _lineColor As Color = Color.Black
        Private _fillColor As Color = Color.Empty
        Private _textColor As Color = Color.Black
        Private _lineWidth As Single = 1
        Private _ctlText As String = ""
        Private _redraw As Boolean = True
        Private _mousePointer As MetaDrawLib.C_MousePointer = MetaDrawLib.C_MousePointer.mdArrow

        Public Event MouseDownEvent(ByVal sender As Object, ByVal e As _DMetaDrawEvents_MouseDownEvent)
        Public Event MouseMoveEvent(ByVal sender As Object, ByVal e As _DMetaDrawEvents_MouseMoveEvent)
        ' Only for the handlers' signatures (their handlers are empty); neither is raised.
        Public Event MouseUpEvent(ByVal sender As Object, ByVal e As _DMetaDrawEvents_MouseUpEvent)
        Public Shadows Event Scroll As EventHandler

        ''' <summary>Twips of the un-zoomed control; 0 means the control's present size.</summary>
        Public Property OrigWidth As Single
        Public Property OrigHeight As Single
        Public Property PicWidth As Integer
        Public Property PicHeight As Integer
        ''' <summary>Zoomed picture size in twips; 0 means OrigWidth/OrigHeight (no zoom).</summary>
        Public Property PicXSize As Single
        Public Property PicYSize As Single
        ''' <summary>Scroll offsets of the zoomed picture in twips; the frmEditor zoom sets them with Redraw off.</summary>
        Public Property PicXOfs As Single
        Public Property PicYOfs As Single
        ''' <summary>
        ''' OcxState is only stored and read back here and never applied to the drawing, whereas on
        ''' an AxHost-based wrapper, setting OcxState loads the control's saved state.
        ''' </summary>
        Public Property OcxState As AxHost.State

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property Redraw As Boolean
            Get
                Return _redraw
            End Get
            Set(ByVal value As Boolean)
                _redraw = value
                Refresh2()
            End Set
        End Property

        Public Property MousePointer As MetaDrawLib.C_MousePointer
            Get
                Return _mousePointer
            End Get
            Set(ByVal value As MetaDrawLib.C_MousePointer)
                _mousePointer = value
                Cursor = If(value = MetaDrawLib.C_MousePointer.mdHourglass, Cursors.WaitCursor, Cursors.Default)
            End Set
        End Property

        ' The drawing properties apply to the object just added and stay the defaults for the next.
        Private ReadOnly Property Last As DrawObject
            Get
                Return If(objects.Count = 0, Nothing, objects(objects.Count - 1))
            End Get
        End Property

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(ByVal value As Color)
                _lineColor = value
                If Last IsNot Nothing Then Last.LineColor = value : Refresh2()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(ByVal value As Color)
                _fillColor = value
                If Last IsNot Nothing Then Last.FillColor = value : Refresh2()
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(ByVal value As Color)
                _textColor = value
                If Last IsNot Nothing Then Last.TextColor = value : Refresh2()
            End Set
        End Property

        Public Property LineWidth As Single
            Get
                Return _lineWidth
            End Get
            Set(ByVal value As Single)
                _lineWidth = value
                If Last IsNot Nothing Then Last.LineWidth = value : Refresh2()
            End Set
        End Property

        Public Property CtlText As String
            Get
                Return _ctlText
            End Get
            Set(ByVal value As String)
                _ctlText = If(value, "")
                If Last IsNot Nothing Then Last.Text = _ctlText : Refresh2()
            End Set
        End Property

        Public Sub AddObject(ByVal kind As Integer, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            Dim o As New DrawObject With {.Kind = kind, .X1 = x1, .Y1 = y1, .X2 = x2, .Y2 = y2,
                .LineColor = _lineColor, .FillColor = _fillColor, .TextColor = _textColor,
                .LineWidth = _lineWidth, .Text = _ctlText}
            ' Points given before a line is added are its two ends.
            If kind = 1 AndAlso pending IsNot Nothing AndAlso pending.Length >= 2 Then
                o.X1 = pending(0).X : o.Y1 = pending(0).Y : o.X2 = pending(1).X : o.Y2 = pending(1).Y
            End If
            pending = Nothing
            objects.Add(o)
            Refresh2()
        End Sub

        ''' <summary>points holds n points as x0,y0,x1,y1,... (any numeric array).</summary>
        Public Sub SetParams(ByVal index As Integer, ByVal n As Integer, ByVal points As Array, ByVal flags As Integer)
            Dim p(Math.Max(n, 0) - 1) As PointF
            For i As Integer = 0 To n - 1
                p(i) = New PointF(CSng(points.GetValue(2 * i)), CSng(points.GetValue(2 * i + 1)))
            Next
            If Last IsNot Nothing AndAlso (Last.Kind = 8 OrElse Last.Kind = 9) AndAlso Last.Points Is Nothing Then
                Last.Points = p
                Refresh2()
            Else
                pending = p
            End If
        End Sub

        Public Sub Clear()
            objects.Clear()
            pending = Nothing
            Refresh2()
        End Sub

        Private Sub Refresh2()
            If _redraw Then Invalidate()
        End Sub

        ' pixel = (logical * PicXSize / OrigWidth - PicXOfs) / TwipsPerPixel
        Private Function Map(ByVal p As PointF) As PointF
            Dim ow As Single = If(OrigWidth > 0, OrigWidth, CSng(Support.PixelsToTwipsX(Width)))
            Dim oh As Single = If(OrigHeight > 0, OrigHeight, CSng(Support.PixelsToTwipsY(Height)))
            Dim sx As Single = If(PicXSize > 0, PicXSize, ow) / ow
            Dim sy As Single = If(PicYSize > 0, PicYSize, oh) / oh
            Return New PointF((p.X * sx - PicXOfs) / Support.TwipsPerPixelX, (p.Y * sy - PicYOfs) / Support.TwipsPerPixelY)
        End Function

        Private Sub Render(ByVal g As Graphics)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each o As DrawObject In objects
                Dim a As PointF = Map(New PointF(o.X1, o.Y1)), b As PointF = Map(New PointF(o.X2, o.Y2))
                Using pen As New Pen(o.LineColor, Math.Max(o.LineWidth * g.DpiX / 72.0F, 1.0F))
                    Select Case o.Kind
                        Case 1
                            g.DrawLine(pen, a, b)
                        Case 4
                            Dim r As New RectangleF(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Abs(b.X - a.X), Math.Abs(b.Y - a.Y))
                            If Not o.FillColor.IsEmpty Then
                                Using br As New SolidBrush(o.FillColor)
                                    g.FillEllipse(br, r)
                                End Using
                            End If
                            g.DrawEllipse(pen, r)
                        Case 8, 9
                            If o.Points Is Nothing OrElse o.Points.Length < 2 Then Continue For
                            Dim pts As PointF() = Array.ConvertAll(o.Points, AddressOf Map)
                            If o.Kind = 8 Then
                                g.DrawLines(pen, pts)
                            Else
                                If Not o.FillColor.IsEmpty Then
                                    Using br As New SolidBrush(o.FillColor)
                                        g.FillPolygon(br, pts)
                                    End Using
                                End If
                                g.DrawPolygon(pen, pts)
                            End If
                        Case 10
                            Using br As New SolidBrush(o.TextColor)
                                g.DrawString(o.Text, Font, br, a)
                            End Using
                    End Select
                End Using
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics)
        End Sub

        Private Function Picture() As Bitmap
            Dim bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                Render(g)
            End Using
            Return bmp
        End Function

        ''' <summary>Puts the picture on the clipboard; 0 on success.</summary>
        Public Function CopyToClipboard(ByVal flags As Integer, ByVal obj As Object) As Short
            Try
                ' Not disposed: Mono's clipboard reads the picture when it is asked for it.
                Clipboard.SetImage(Picture())
                Return 0
            Catch ex As Exception
                Return 1
            End Try
        End Function

        ''' <summary>Writes the picture to fileName; there is no WMF encoder, so it is a PNG.</summary>
        Public Sub SavePicture(ByVal fileName As String, ByVal flags As Integer)
            Using bmp As Bitmap = Picture()
                bmp.Save(fileName, ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            RaiseEvent MouseDownEvent(Me, New _DMetaDrawEvents_MouseDownEvent(e))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            RaiseEvent MouseMoveEvent(Me, New _DMetaDrawEvents_MouseMoveEvent(e))
        End Sub
    End Class
End Namespace
