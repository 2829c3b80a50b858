' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library), which
' Mono on Linux does not have: only the members the program uses.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        Private Function Dpi(ByVal x As Boolean) As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(x, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Strings.Format(expression, style)
        End Function

        Public ReadOnly Property TwipsPerPixelX As Single
            Get
                Return 1440 / Dpi(True)
            End Get
        End Property

        Public ReadOnly Property TwipsPerPixelY As Single
            Get
                Return 1440 / Dpi(False)
            End Get
        End Property

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixelX
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixelY
        End Function

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixelX
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixelY
        End Function

        Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function
    End Module

    ''' <summary>A control array: raises Click with the clicked item as sender.</summary>
    Public Class ControlArray(Of T As Component)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly items As New Dictionary(Of T, Short)
        ''' <summary>
        ''' Only Click is forwarded from the items, whereas the library's control arrays also expose
        ''' the item type's other events.
        ''' </summary>
        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal item As T, ByVal index As Short)
            items(item) = index
            item.GetType().GetEvent("Click").AddEventHandler(item, New EventHandler(AddressOf ItemClick))
        End Sub

        Public Function GetIndex(ByVal item As Object) As Short
            Dim index As Short
            If TypeOf item Is T AndAlso items.TryGetValue(DirectCast(item, T), index) Then Return index
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                For Each pair In items
                    If pair.Value = index Then Return pair.Key
                Next
                Return Nothing
            End Get
        End Property

        Private Sub ItemClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits ControlArray(Of ToolStripMenuItem)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>Lists the files of Path that match Pattern.</summary>
    Public Class FileListBox
        Inherits ListBox

        Private folder As String = ""
        Private filter As String = "*.*"
        Private filling As Boolean
        ''' <summary>
        ''' Archive, Hidden, Normal, ReadOnly and System are kept but ignored by Refill, so every
        ''' file in the folder is listed, including hidden and system files. The library's
        ''' FileListBox uses these flags to choose which files to list, and with Hidden and System
        ''' off by default it leaves those files out.
        ''' </summary>
        Public Property Archive As Boolean = True
        Public Property Hidden As Boolean
        Public Property Normal As Boolean = True
        Public Property [ReadOnly] As Boolean = True
        Public Property System As Boolean

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                Refill()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return filter
            End Get
            Set(ByVal value As String)
                filter = value
                Refill()
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(Items(SelectedIndex))
            End Get
        End Property

        Private Sub Refill()
            filling = True
            Items.Clear()
            Dim dir As String = folder.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If dir <> "" AndAlso IO.Directory.Exists(dir) Then
                Dim names As New List(Of String)
                For Each f As String In IO.Directory.GetFiles(dir)
                    Dim n As String = IO.Path.GetFileName(f)
                    ' The whole Pattern is matched as one Like pattern, so a semicolon list such
                    ' as "*.txt;*.log" is not split and matches no ordinary name. The library's
                    ' FileListBox accepts several patterns separated by semicolons.
                    If n.ToLowerInvariant() Like filter.ToLowerInvariant() Then names.Add(n)
                Next
                names.Sort(StringComparer.OrdinalIgnoreCase)
                Items.AddRange(names.ToArray())
            End If
            filling = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not filling Then MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

End Namespace
