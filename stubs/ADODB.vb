' Stand-in for the ADO recordset (ADODB.Recordset, COM, which Mono on Linux does not have): an
' in-memory table with only what ShapeModule and the "Read Shapefile" handler use. Fields are
' appended first, then each AddNew starts a new record that becomes the current one; the field
' values are read and written on the current record.
Namespace ADODB

    Public Enum DataTypeEnum
        adInteger = 3
        adDouble = 5
        adVariant = 12
        adVarWChar = 202
    End Enum

    Public Class Recordset
        Private ReadOnly _fields As New Fields(Me)
        Friend ReadOnly Rows As New List(Of Object())
        Friend Position As Integer

        Public ReadOnly Property Fields As Fields
            Get
                Return _fields
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Sub AddNew()
            Rows.Add(New Object(_fields.Count - 1) {})
            Position = Rows.Count - 1
        End Sub

        Public Sub MoveFirst()
            Position = 0
        End Sub

        Public Sub MoveNext()
            Position += 1
        End Sub
    End Class

    Public Class Fields
        Private ReadOnly _rs As Recordset
        Private ReadOnly _list As New List(Of Field)

        Friend Sub New(ByVal rs As Recordset)
            _rs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ' A field is found by its position (0-based) or by its name (any case), as in ADO.
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                If TypeOf index Is String Then
                    For Each f In _list
                        If String.Equals(f.Name, index, StringComparison.OrdinalIgnoreCase) Then Return f
                    Next
                    Throw New ArgumentException("Item cannot be found in the collection: " & index)
                End If
                Return _list(CInt(index))
            End Get
        End Property

        ''' <summary>Type is not kept: a value is stored as it is set.</summary>
        Public Sub Append(ByVal Name As String, ByVal Type As DataTypeEnum)
            _list.Add(New Field(_rs, _list.Count, Name))
        End Sub
    End Class

    Public Class Field
        Private ReadOnly _rs As Recordset
        Private ReadOnly _index As Integer
        Public ReadOnly Property Name As String

        Friend Sub New(ByVal rs As Recordset, ByVal index As Integer, ByVal name As String)
            _rs = rs
            _index = index
            Me.Name = name
        End Sub

        ' The value in the current record.
        Public Property Value As Object
            Get
                Return _rs.Rows(_rs.Position)(_index)
            End Get
            Set(ByVal value As Object)
                _rs.Rows(_rs.Position)(_index) = value
            End Set
        End Property
    End Class

End Namespace
