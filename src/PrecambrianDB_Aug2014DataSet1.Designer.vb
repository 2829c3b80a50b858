'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PrecambrianDB_Aug2014DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class PrecambrianDB_Aug2014DataSet1
    Inherits Global.System.Data.DataSet
    
    Private _table_2014_08_05_20_20 As [__2014_08_05_20_20DataTable]
    
    Private _table__2014_08_05_20_20___ImportErrors As [___2014_08_05_20_20___ImportErrorsDataTable]
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("_2014-08-05_20-20")) Is Nothing) Then
                MyBase.Tables.Add(New [__2014_08_05_20_20DataTable](ds.Tables("_2014-08-05_20-20")))
            End If
            If (Not (ds.Tables("'_2014-08-05_20-20$'_ImportErrors")) Is Nothing) Then
                MyBase.Tables.Add(New [___2014_08_05_20_20___ImportErrorsDataTable](ds.Tables("'_2014-08-05_20-20$'_ImportErrors")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property __2014_08_05_20_20() As [__2014_08_05_20_20DataTable]
        Get
            Return Me._table_2014_08_05_20_20
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ___2014_08_05_20_20___ImportErrors() As [___2014_08_05_20_20___ImportErrorsDataTable]
        Get
            Return Me._table__2014_08_05_20_20___ImportErrors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As PrecambrianDB_Aug2014DataSet1 = CType(MyBase.Clone,PrecambrianDB_Aug2014DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("_2014-08-05_20-20")) Is Nothing) Then
                MyBase.Tables.Add(New [__2014_08_05_20_20DataTable](ds.Tables("_2014-08-05_20-20")))
            End If
            If (Not (ds.Tables("'_2014-08-05_20-20$'_ImportErrors")) Is Nothing) Then
                MyBase.Tables.Add(New [___2014_08_05_20_20___ImportErrorsDataTable](ds.Tables("'_2014-08-05_20-20$'_ImportErrors")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me._table_2014_08_05_20_20 = CType(MyBase.Tables("_2014-08-05_20-20"),[__2014_08_05_20_20DataTable])
        If (initTable = true) Then
            If (Not (Me._table_2014_08_05_20_20) Is Nothing) Then
                Me._table_2014_08_05_20_20.InitVars
            End If
        End If
        Me._table__2014_08_05_20_20___ImportErrors = CType(MyBase.Tables("'_2014-08-05_20-20$'_ImportErrors"),[___2014_08_05_20_20___ImportErrorsDataTable])
        If (initTable = true) Then
            If (Not (Me._table__2014_08_05_20_20___ImportErrors) Is Nothing) Then
                Me._table__2014_08_05_20_20___ImportErrors.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PrecambrianDB_Aug2014DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PrecambrianDB_Aug2014DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._table_2014_08_05_20_20 = New [__2014_08_05_20_20DataTable]
        MyBase.Tables.Add(Me._table_2014_08_05_20_20)
        Me._table__2014_08_05_20_20___ImportErrors = New [___2014_08_05_20_20___ImportErrorsDataTable]
        MyBase.Tables.Add(Me._table__2014_08_05_20_20___ImportErrors)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize__2014_08_05_20_20() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize___2014_08_05_20_20___ImportErrors() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As PrecambrianDB_Aug2014DataSet1 = New PrecambrianDB_Aug2014DataSet1
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub [__2014_08_05_20_20RowChangeEventHandler](ByVal sender As Object, ByVal e As [__2014_08_05_20_20RowChangeEvent])
    
    Public Delegate Sub [___2014_08_05_20_20___ImportErrorsRowChangeEventHandler](ByVal sender As Object, ByVal e As [___2014_08_05_20_20___ImportErrorsRowChangeEvent])
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class [__2014_08_05_20_20DataTable]
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private _columnRES_ As Global.System.Data.DataColumn
        
        Private columnT As Global.System.Data.DataColumn
        
        Private columnRock_unit As Global.System.Data.DataColumn
        
        Private columnC As Global.System.Data.DataColumn
        
        Private columnComp As Global.System.Data.DataColumn
        
        Private columnCraton As Global.System.Data.DataColumn
        
        Private columnSlat As Global.System.Data.DataColumn
        
        Private columnSlon As Global.System.Data.DataColumn
        
        Private columnLMA As Global.System.Data.DataColumn
        
        Private columnHMA As Global.System.Data.DataColumn
        
        Private columnIsoage As Global.System.Data.DataColumn
        
        Private columnMet As Global.System.Data.DataColumn
        
        Private columnAge_references As Global.System.Data.DataColumn
        
        Private columnAge As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnN As Global.System.Data.DataColumn
        
        Private columnP As Global.System.Data.DataColumn
        
        Private _columnR_ As Global.System.Data.DataColumn
        
        Private columnD As Global.System.Data.DataColumn
        
        Private columnI As Global.System.Data.DataColumn
        
        Private columnalfa95 As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Private _columns As Global.System.Data.DataColumn
        
        Private columnField24 As Global.System.Data.DataColumn
        
        Private columnlambda As Global.System.Data.DataColumn
        
        Private columnTheta As Global.System.Data.DataColumn
        
        Private columnPlat As Global.System.Data.DataColumn
        
        Private columnPlon As Global.System.Data.DataColumn
        
        Private columndp As Global.System.Data.DataColumn
        
        Private columndm As Global.System.Data.DataColumn
        
        Private columnA95 As Global.System.Data.DataColumn
        
        Private column1 As Global.System.Data.DataColumn
        
        Private column2 As Global.System.Data.DataColumn
        
        Private column3 As Global.System.Data.DataColumn
        
        Private column4 As Global.System.Data.DataColumn
        
        Private column5 As Global.System.Data.DataColumn
        
        Private column6 As Global.System.Data.DataColumn
        
        Private columnAV As Global.System.Data.DataColumn
        
        Private columnAuthors As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnJournal As Global.System.Data.DataColumn
        
        Private columnYear As Global.System.Data.DataColumn
        
        Private columnVol As Global.System.Data.DataColumn
        
        Private columnPages As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnRecalculation As Global.System.Data.DataColumn
        
        Private columnField47 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "_2014-08-05_20-20"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _RES_Column() As Global.System.Data.DataColumn
            Get
                Return Me._columnRES_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Rock_unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRock_unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CratonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCraton
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsoageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsoage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Age_referencesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAge_references
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _R_Column() As Global.System.Data.DataColumn
            Get
                Return Me._columnR_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property alfa95Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalfa95
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Field24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnField24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lambdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlambda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ThetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTheta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A95Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA95
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuthors
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JournalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PagesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPages
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecalculationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecalculation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Field47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnField47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As [__2014_08_05_20_20Row]
            Get
                Return CType(Me.Rows(index),[__2014_08_05_20_20Row])
            End Get
        End Property
        
        Public Event __2014_08_05_20_20RowChanging As [__2014_08_05_20_20RowChangeEventHandler]
        
        Public Event __2014_08_05_20_20RowChanged As [__2014_08_05_20_20RowChangeEventHandler]
        
        Public Event __2014_08_05_20_20RowDeleting As [__2014_08_05_20_20RowChangeEventHandler]
        
        Public Event __2014_08_05_20_20RowDeleted As [__2014_08_05_20_20RowChangeEventHandler]
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add__2014_08_05_20_20Row(ByVal row As [__2014_08_05_20_20Row])
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add__2014_08_05_20_20Row(ByVal _RES_ As Double, ByVal T As String, ByVal Rock_unit As String, ByVal C As String, ByVal Comp As String, ByVal Craton As String, ByVal Slat As Double, ByVal Slon As Double, ByVal LMA As Double, ByVal HMA As Double, ByVal Isoage As String, ByVal Met As String, ByVal Age_references As String, ByVal Age As Double, ByVal B As Double, ByVal N As String, ByVal P As String, ByVal _R_ As Double, ByVal D As Double, ByVal I As Double, ByVal alfa95 As Double, ByVal k As Double, ByVal s As Double, ByVal Field24 As Double, ByVal lambda As Double, ByVal Theta As Double, ByVal Plat As Double, ByVal Plon As Double, ByVal dp As Double, ByVal dm As Double, ByVal A95 As Double, ByVal _1 As Double, ByVal _2 As Double, ByVal _3 As Double, ByVal _4 As Double, ByVal _5 As Double, ByVal _6 As Double, ByVal AV As Double, ByVal Authors As String, ByVal Title As String, ByVal Journal As String, ByVal Year As Double, ByVal Vol As Double, ByVal Pages As String, ByVal Comments As String, ByVal Recalculation As String, ByVal Field47 As String) As [__2014_08_05_20_20Row]
            Dim row__2014_08_05_20_20Row As [__2014_08_05_20_20Row] = CType(Me.NewRow,[__2014_08_05_20_20Row])
            Dim columnValuesArray() As Object = New Object() {Nothing, _RES_, T, Rock_unit, C, Comp, Craton, Slat, Slon, LMA, HMA, Isoage, Met, Age_references, Age, B, N, P, _R_, D, I, alfa95, k, s, Field24, lambda, Theta, Plat, Plon, dp, dm, A95, _1, _2, _3, _4, _5, _6, AV, Authors, Title, Journal, Year, Vol, Pages, Comments, Recalculation, Field47}
            row__2014_08_05_20_20Row.ItemArray = columnValuesArray
            Me.Rows.Add(row__2014_08_05_20_20Row)
            Return row__2014_08_05_20_20Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As [__2014_08_05_20_20Row]
            Return CType(Me.Rows.Find(New Object() {ID}),[__2014_08_05_20_20Row])
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As [__2014_08_05_20_20DataTable] = CType(MyBase.Clone,[__2014_08_05_20_20DataTable])
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New [__2014_08_05_20_20DataTable]
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me._columnRES_ = MyBase.Columns("RES#")
            Me.columnT = MyBase.Columns("T")
            Me.columnRock_unit = MyBase.Columns("Rock unit")
            Me.columnC = MyBase.Columns("C")
            Me.columnComp = MyBase.Columns("Comp")
            Me.columnCraton = MyBase.Columns("Craton")
            Me.columnSlat = MyBase.Columns("Slat")
            Me.columnSlon = MyBase.Columns("Slon")
            Me.columnLMA = MyBase.Columns("LMA")
            Me.columnHMA = MyBase.Columns("HMA")
            Me.columnIsoage = MyBase.Columns("Isoage")
            Me.columnMet = MyBase.Columns("Met")
            Me.columnAge_references = MyBase.Columns("Age references")
            Me.columnAge = MyBase.Columns("Age")
            Me.columnB = MyBase.Columns("B")
            Me.columnN = MyBase.Columns("N")
            Me.columnP = MyBase.Columns("P")
            Me._columnR_ = MyBase.Columns("R%")
            Me.columnD = MyBase.Columns("D")
            Me.columnI = MyBase.Columns("I")
            Me.columnalfa95 = MyBase.Columns("alfa95")
            Me.columnk = MyBase.Columns("k")
            Me._columns = MyBase.Columns("s")
            Me.columnField24 = MyBase.Columns("Field24")
            Me.columnlambda = MyBase.Columns("lambda")
            Me.columnTheta = MyBase.Columns("Theta")
            Me.columnPlat = MyBase.Columns("Plat")
            Me.columnPlon = MyBase.Columns("Plon")
            Me.columndp = MyBase.Columns("dp")
            Me.columndm = MyBase.Columns("dm")
            Me.columnA95 = MyBase.Columns("A95")
            Me.column1 = MyBase.Columns("1")
            Me.column2 = MyBase.Columns("2")
            Me.column3 = MyBase.Columns("3")
            Me.column4 = MyBase.Columns("4")
            Me.column5 = MyBase.Columns("5")
            Me.column6 = MyBase.Columns("6")
            Me.columnAV = MyBase.Columns("AV")
            Me.columnAuthors = MyBase.Columns("Authors")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnJournal = MyBase.Columns("Journal")
            Me.columnYear = MyBase.Columns("Year")
            Me.columnVol = MyBase.Columns("Vol")
            Me.columnPages = MyBase.Columns("Pages")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnRecalculation = MyBase.Columns("Recalculation")
            Me.columnField47 = MyBase.Columns("Field47")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me._columnRES_ = New Global.System.Data.DataColumn("RES#", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._columnRES_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnRES_")
            Me._columnRES_.ExtendedProperties.Add("Generator_UserColumnName", "RES#")
            MyBase.Columns.Add(Me._columnRES_)
            Me.columnT = New Global.System.Data.DataColumn("T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT)
            Me.columnRock_unit = New Global.System.Data.DataColumn("Rock unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRock_unit)
            Me.columnC = New Global.System.Data.DataColumn("C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC)
            Me.columnComp = New Global.System.Data.DataColumn("Comp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComp)
            Me.columnCraton = New Global.System.Data.DataColumn("Craton", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCraton)
            Me.columnSlat = New Global.System.Data.DataColumn("Slat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlat)
            Me.columnSlon = New Global.System.Data.DataColumn("Slon", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlon)
            Me.columnLMA = New Global.System.Data.DataColumn("LMA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLMA)
            Me.columnHMA = New Global.System.Data.DataColumn("HMA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHMA)
            Me.columnIsoage = New Global.System.Data.DataColumn("Isoage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsoage)
            Me.columnMet = New Global.System.Data.DataColumn("Met", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMet)
            Me.columnAge_references = New Global.System.Data.DataColumn("Age references", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge_references)
            Me.columnAge = New Global.System.Data.DataColumn("Age", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge)
            Me.columnB = New Global.System.Data.DataColumn("B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnN = New Global.System.Data.DataColumn("N", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN)
            Me.columnP = New Global.System.Data.DataColumn("P", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP)
            Me._columnR_ = New Global.System.Data.DataColumn("R%", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._columnR_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnR_")
            Me._columnR_.ExtendedProperties.Add("Generator_UserColumnName", "R%")
            MyBase.Columns.Add(Me._columnR_)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnI = New Global.System.Data.DataColumn("I", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI)
            Me.columnalfa95 = New Global.System.Data.DataColumn("alfa95", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalfa95)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
            Me._columns = New Global.System.Data.DataColumn("s", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me._columns.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columns")
            Me._columns.ExtendedProperties.Add("Generator_UserColumnName", "s")
            MyBase.Columns.Add(Me._columns)
            Me.columnField24 = New Global.System.Data.DataColumn("Field24", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnField24)
            Me.columnlambda = New Global.System.Data.DataColumn("lambda", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlambda)
            Me.columnTheta = New Global.System.Data.DataColumn("Theta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTheta)
            Me.columnPlat = New Global.System.Data.DataColumn("Plat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlat)
            Me.columnPlon = New Global.System.Data.DataColumn("Plon", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlon)
            Me.columndp = New Global.System.Data.DataColumn("dp", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndp)
            Me.columndm = New Global.System.Data.DataColumn("dm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndm)
            Me.columnA95 = New Global.System.Data.DataColumn("A95", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA95)
            Me.column1 = New Global.System.Data.DataColumn("1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1")
            Me.column1.ExtendedProperties.Add("Generator_UserColumnName", "1")
            MyBase.Columns.Add(Me.column1)
            Me.column2 = New Global.System.Data.DataColumn("2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2")
            Me.column2.ExtendedProperties.Add("Generator_UserColumnName", "2")
            MyBase.Columns.Add(Me.column2)
            Me.column3 = New Global.System.Data.DataColumn("3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3")
            Me.column3.ExtendedProperties.Add("Generator_UserColumnName", "3")
            MyBase.Columns.Add(Me.column3)
            Me.column4 = New Global.System.Data.DataColumn("4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column4.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column4")
            Me.column4.ExtendedProperties.Add("Generator_UserColumnName", "4")
            MyBase.Columns.Add(Me.column4)
            Me.column5 = New Global.System.Data.DataColumn("5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column5.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column5")
            Me.column5.ExtendedProperties.Add("Generator_UserColumnName", "5")
            MyBase.Columns.Add(Me.column5)
            Me.column6 = New Global.System.Data.DataColumn("6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.column6.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column6")
            Me.column6.ExtendedProperties.Add("Generator_UserColumnName", "6")
            MyBase.Columns.Add(Me.column6)
            Me.columnAV = New Global.System.Data.DataColumn("AV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAV)
            Me.columnAuthors = New Global.System.Data.DataColumn("Authors", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthors)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnJournal = New Global.System.Data.DataColumn("Journal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJournal)
            Me.columnYear = New Global.System.Data.DataColumn("Year", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear)
            Me.columnVol = New Global.System.Data.DataColumn("Vol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol)
            Me.columnPages = New Global.System.Data.DataColumn("Pages", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPages)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnRecalculation = New Global.System.Data.DataColumn("Recalculation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecalculation)
            Me.columnField47 = New Global.System.Data.DataColumn("Field47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnField47)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnT.MaxLength = 255
            Me.columnRock_unit.MaxLength = 255
            Me.columnC.MaxLength = 255
            Me.columnComp.MaxLength = 255
            Me.columnCraton.MaxLength = 255
            Me.columnIsoage.MaxLength = 255
            Me.columnMet.MaxLength = 255
            Me.columnAge_references.MaxLength = 255
            Me.columnN.MaxLength = 255
            Me.columnP.MaxLength = 255
            Me.columnAuthors.MaxLength = 255
            Me.columnTitle.MaxLength = 255
            Me.columnJournal.MaxLength = 255
            Me.columnPages.MaxLength = 255
            Me.columnComments.MaxLength = 255
            Me.columnRecalculation.MaxLength = 255
            Me.columnField47.MaxLength = 255
            Me.ExtendedProperties.Add("Generator_TableVarName", "_table_2014_08_05_20_20")
            Me.ExtendedProperties.Add("Generator_UserTableName", "_2014-08-05_20-20")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New__2014_08_05_20_20Row() As [__2014_08_05_20_20Row]
            Return CType(Me.NewRow,[__2014_08_05_20_20Row])
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New [__2014_08_05_20_20Row](builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType([__2014_08_05_20_20Row])
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.__2014_08_05_20_20RowChangedEvent) Is Nothing) Then
                RaiseEvent __2014_08_05_20_20RowChanged(Me, New [__2014_08_05_20_20RowChangeEvent](CType(e.Row,[__2014_08_05_20_20Row]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.__2014_08_05_20_20RowChangingEvent) Is Nothing) Then
                RaiseEvent __2014_08_05_20_20RowChanging(Me, New [__2014_08_05_20_20RowChangeEvent](CType(e.Row,[__2014_08_05_20_20Row]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.__2014_08_05_20_20RowDeletedEvent) Is Nothing) Then
                RaiseEvent __2014_08_05_20_20RowDeleted(Me, New [__2014_08_05_20_20RowChangeEvent](CType(e.Row,[__2014_08_05_20_20Row]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.__2014_08_05_20_20RowDeletingEvent) Is Nothing) Then
                RaiseEvent __2014_08_05_20_20RowDeleting(Me, New [__2014_08_05_20_20RowChangeEvent](CType(e.Row,[__2014_08_05_20_20Row]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove__2014_08_05_20_20Row(ByVal row As [__2014_08_05_20_20Row])
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As PrecambrianDB_Aug2014DataSet1 = New PrecambrianDB_Aug2014DataSet1
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "__2014_08_05_20_20DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ___2014_08_05_20_20___ImportErrorsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnError As Global.System.Data.DataColumn
        
        Private columnField As Global.System.Data.DataColumn
        
        Private columnRow As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "'_2014-08-05_20-20$'_ImportErrors"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnError
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As [___2014_08_05_20_20___ImportErrorsRow]
            Get
                Return CType(Me.Rows(index),[___2014_08_05_20_20___ImportErrorsRow])
            End Get
        End Property
        
        Public Event ___2014_08_05_20_20___ImportErrorsRowChanging As [___2014_08_05_20_20___ImportErrorsRowChangeEventHandler]
        
        Public Event ___2014_08_05_20_20___ImportErrorsRowChanged As [___2014_08_05_20_20___ImportErrorsRowChangeEventHandler]
        
        Public Event ___2014_08_05_20_20___ImportErrorsRowDeleting As [___2014_08_05_20_20___ImportErrorsRowChangeEventHandler]
        
        Public Event ___2014_08_05_20_20___ImportErrorsRowDeleted As [___2014_08_05_20_20___ImportErrorsRowChangeEventHandler]
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add___2014_08_05_20_20___ImportErrorsRow(ByVal row As [___2014_08_05_20_20___ImportErrorsRow])
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add___2014_08_05_20_20___ImportErrorsRow(ByVal _Error As String, ByVal Field As String, ByVal Row As Integer) As [___2014_08_05_20_20___ImportErrorsRow]
            Dim row___2014_08_05_20_20___ImportErrorsRow As [___2014_08_05_20_20___ImportErrorsRow] = CType(Me.NewRow,[___2014_08_05_20_20___ImportErrorsRow])
            Dim columnValuesArray() As Object = New Object() {_Error, Field, Row}
            row___2014_08_05_20_20___ImportErrorsRow.ItemArray = columnValuesArray
            Me.Rows.Add(row___2014_08_05_20_20___ImportErrorsRow)
            Return row___2014_08_05_20_20___ImportErrorsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As [___2014_08_05_20_20___ImportErrorsDataTable] = CType(MyBase.Clone,[___2014_08_05_20_20___ImportErrorsDataTable])
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New [___2014_08_05_20_20___ImportErrorsDataTable]
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnError = MyBase.Columns("Error")
            Me.columnField = MyBase.Columns("Field")
            Me.columnRow = MyBase.Columns("Row")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnError = New Global.System.Data.DataColumn("Error", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnError.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ErrorColumn")
            Me.columnError.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnError")
            Me.columnError.ExtendedProperties.Add("Generator_UserColumnName", "Error")
            MyBase.Columns.Add(Me.columnError)
            Me.columnField = New Global.System.Data.DataColumn("Field", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnField)
            Me.columnRow = New Global.System.Data.DataColumn("Row", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRow)
            Me.columnError.MaxLength = 255
            Me.columnField.MaxLength = 255
            Me.ExtendedProperties.Add("Generator_TableVarName", "_table__2014_08_05_20_20___ImportErrors")
            Me.ExtendedProperties.Add("Generator_UserTableName", "'_2014-08-05_20-20$'_ImportErrors")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New___2014_08_05_20_20___ImportErrorsRow() As [___2014_08_05_20_20___ImportErrorsRow]
            Return CType(Me.NewRow,[___2014_08_05_20_20___ImportErrorsRow])
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New [___2014_08_05_20_20___ImportErrorsRow](builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType([___2014_08_05_20_20___ImportErrorsRow])
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.___2014_08_05_20_20___ImportErrorsRowChangedEvent) Is Nothing) Then
                RaiseEvent ___2014_08_05_20_20___ImportErrorsRowChanged(Me, New [___2014_08_05_20_20___ImportErrorsRowChangeEvent](CType(e.Row,[___2014_08_05_20_20___ImportErrorsRow]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.___2014_08_05_20_20___ImportErrorsRowChangingEvent) Is Nothing) Then
                RaiseEvent ___2014_08_05_20_20___ImportErrorsRowChanging(Me, New [___2014_08_05_20_20___ImportErrorsRowChangeEvent](CType(e.Row,[___2014_08_05_20_20___ImportErrorsRow]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.___2014_08_05_20_20___ImportErrorsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ___2014_08_05_20_20___ImportErrorsRowDeleted(Me, New [___2014_08_05_20_20___ImportErrorsRowChangeEvent](CType(e.Row,[___2014_08_05_20_20___ImportErrorsRow]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.___2014_08_05_20_20___ImportErrorsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ___2014_08_05_20_20___ImportErrorsRowDeleting(Me, New [___2014_08_05_20_20___ImportErrorsRowChangeEvent](CType(e.Row,[___2014_08_05_20_20___ImportErrorsRow]), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove___2014_08_05_20_20___ImportErrorsRow(ByVal row As [___2014_08_05_20_20___ImportErrorsRow])
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As PrecambrianDB_Aug2014DataSet1 = New PrecambrianDB_Aug2014DataSet1
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "___2014_08_05_20_20___ImportErrorsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class [__2014_08_05_20_20Row]
        Inherits Global.System.Data.DataRow
        
        Private _table_2014_08_05_20_20 As [__2014_08_05_20_20DataTable]
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table_2014_08_05_20_20 = CType(Me.Table,[__2014_08_05_20_20DataTable])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me._table_2014_08_05_20_20.IDColumn),Integer)
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _RES_() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._RES_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RES#' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._RES_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.TColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rock_unit() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.Rock_unitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rock unit' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.Rock_unitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comp() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.CompColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comp' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.CompColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Craton() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.CratonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Craton' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.CratonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slat() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.SlatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slat' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.SlatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slon() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.SlonColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slon' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.SlonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LMA() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.LMAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LMA' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.LMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HMA() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.HMAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HMA' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.HMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Isoage() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.IsoageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Isoage' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.IsoageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Met() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.MetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Met' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.MetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Age_references() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.Age_referencesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Age references' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.Age_referencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Age() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.AgeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Age' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.NColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.PColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.PColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _R_() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._R_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R%' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._R_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property I() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.IColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'I' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.IColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa95() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.alfa95Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alfa95' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.alfa95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.kColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'k' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.kColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.sColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field24() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.Field24Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field24' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.Field24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lambda() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.lambdaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lambda' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.lambdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Theta() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.ThetaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Theta' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.ThetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plat() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.PlatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plat' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.PlatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plon() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.PlonColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plon' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.PlonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dp() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.dpColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dp' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.dpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dm() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.dmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dm' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.dmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A95() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.A95Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A95' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.A95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _1() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '1' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _2() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _3() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '3' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _4() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '4' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _5() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _6() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20._6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20._6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AV() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.AVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AV' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.AVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Authors() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.AuthorsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Authors' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.AuthorsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Journal() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.JournalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Journal' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.JournalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Year() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.YearColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Year' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.YearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vol() As Double
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.VolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vol' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.VolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pages() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.PagesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pages' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.PagesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Recalculation() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.RecalculationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recalculation' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.RecalculationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field47() As String
            Get
                Try 
                    Return CType(Me(Me._table_2014_08_05_20_20.Field47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field47' in table '_2014-08-05_20-20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._table_2014_08_05_20_20.Field47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_RES_Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._RES_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_RES_Null()
            Me(Me._table_2014_08_05_20_20._RES_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTNull()
            Me(Me._table_2014_08_05_20_20.TColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRock_unitNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.Rock_unitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRock_unitNull()
            Me(Me._table_2014_08_05_20_20.Rock_unitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCNull()
            Me(Me._table_2014_08_05_20_20.CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.CompColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompNull()
            Me(Me._table_2014_08_05_20_20.CompColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCratonNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.CratonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCratonNull()
            Me(Me._table_2014_08_05_20_20.CratonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlatNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.SlatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlatNull()
            Me(Me._table_2014_08_05_20_20.SlatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlonNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.SlonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlonNull()
            Me(Me._table_2014_08_05_20_20.SlonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLMANull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.LMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLMANull()
            Me(Me._table_2014_08_05_20_20.LMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHMANull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.HMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHMANull()
            Me(Me._table_2014_08_05_20_20.HMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsoageNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.IsoageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsoageNull()
            Me(Me._table_2014_08_05_20_20.IsoageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMetNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.MetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMetNull()
            Me(Me._table_2014_08_05_20_20.MetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAge_referencesNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.Age_referencesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAge_referencesNull()
            Me(Me._table_2014_08_05_20_20.Age_referencesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeNull()
            Me(Me._table_2014_08_05_20_20.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me._table_2014_08_05_20_20.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNNull()
            Me(Me._table_2014_08_05_20_20.NColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.PColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNull()
            Me(Me._table_2014_08_05_20_20.PColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_R_Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._R_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_R_Null()
            Me(Me._table_2014_08_05_20_20._R_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDNull()
            Me(Me._table_2014_08_05_20_20.DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.IColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINull()
            Me(Me._table_2014_08_05_20_20.IColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isalfa95Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.alfa95Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setalfa95Null()
            Me(Me._table_2014_08_05_20_20.alfa95Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.kColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkNull()
            Me(Me._table_2014_08_05_20_20.kColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me._table_2014_08_05_20_20.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField24Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.Field24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField24Null()
            Me(Me._table_2014_08_05_20_20.Field24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslambdaNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.lambdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlambdaNull()
            Me(Me._table_2014_08_05_20_20.lambdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThetaNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.ThetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThetaNull()
            Me(Me._table_2014_08_05_20_20.ThetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlatNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.PlatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlatNull()
            Me(Me._table_2014_08_05_20_20.PlatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlonNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.PlonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlonNull()
            Me(Me._table_2014_08_05_20_20.PlonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdpNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.dpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdpNull()
            Me(Me._table_2014_08_05_20_20.dpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdmNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.dmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdmNull()
            Me(Me._table_2014_08_05_20_20.dmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA95Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.A95Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA95Null()
            Me(Me._table_2014_08_05_20_20.A95Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1Null()
            Me(Me._table_2014_08_05_20_20._1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_2Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_2Null()
            Me(Me._table_2014_08_05_20_20._2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_3Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_3Null()
            Me(Me._table_2014_08_05_20_20._3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_4Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_4Null()
            Me(Me._table_2014_08_05_20_20._4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_5Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_5Null()
            Me(Me._table_2014_08_05_20_20._5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_6Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20._6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_6Null()
            Me(Me._table_2014_08_05_20_20._6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAVNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.AVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAVNull()
            Me(Me._table_2014_08_05_20_20.AVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAuthorsNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.AuthorsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAuthorsNull()
            Me(Me._table_2014_08_05_20_20.AuthorsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me._table_2014_08_05_20_20.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJournalNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.JournalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJournalNull()
            Me(Me._table_2014_08_05_20_20.JournalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.YearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearNull()
            Me(Me._table_2014_08_05_20_20.YearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.VolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolNull()
            Me(Me._table_2014_08_05_20_20.VolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPagesNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.PagesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPagesNull()
            Me(Me._table_2014_08_05_20_20.PagesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentsNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.CommentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentsNull()
            Me(Me._table_2014_08_05_20_20.CommentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecalculationNull() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.RecalculationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecalculationNull()
            Me(Me._table_2014_08_05_20_20.RecalculationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField47Null() As Boolean
            Return Me.IsNull(Me._table_2014_08_05_20_20.Field47Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField47Null()
            Me(Me._table_2014_08_05_20_20.Field47Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ___2014_08_05_20_20___ImportErrorsRow
        Inherits Global.System.Data.DataRow
        
        Private _table__2014_08_05_20_20___ImportErrors As [___2014_08_05_20_20___ImportErrorsDataTable]
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table__2014_08_05_20_20___ImportErrors = CType(Me.Table,[___2014_08_05_20_20___ImportErrorsDataTable])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Error() As String
            Get
                Try 
                    Return CType(Me(Me._table__2014_08_05_20_20___ImportErrors.ErrorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Error' in table ''_2014-08-05_20-20$'_ImportErrors' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me._table__2014_08_05_20_20___ImportErrors.ErrorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field() As String
            Get
                Try 
                    Return CType(Me(Me._table__2014_08_05_20_20___ImportErrors.FieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field' in table ''_2014-08-05_20-20$'_ImportErrors' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me._table__2014_08_05_20_20___ImportErrors.FieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Row() As Integer
            Get
                Try 
                    Return CType(Me(Me._table__2014_08_05_20_20___ImportErrors.RowColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Row' in table ''_2014-08-05_20-20$'_ImportErrors' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me._table__2014_08_05_20_20___ImportErrors.RowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_ErrorNull() As Boolean
            Return Me.IsNull(Me._table__2014_08_05_20_20___ImportErrors.ErrorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_ErrorNull()
            Me(Me._table__2014_08_05_20_20___ImportErrors.ErrorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldNull() As Boolean
            Return Me.IsNull(Me._table__2014_08_05_20_20___ImportErrors.FieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldNull()
            Me(Me._table__2014_08_05_20_20___ImportErrors.FieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRowNull() As Boolean
            Return Me.IsNull(Me._table__2014_08_05_20_20___ImportErrors.RowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRowNull()
            Me(Me._table__2014_08_05_20_20___ImportErrors.RowColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class [__2014_08_05_20_20RowChangeEvent]
        Inherits Global.System.EventArgs
        
        Private eventRow As [__2014_08_05_20_20Row]
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As [__2014_08_05_20_20Row], ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As [__2014_08_05_20_20Row]
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class [___2014_08_05_20_20___ImportErrorsRowChangeEvent]
        Inherits Global.System.EventArgs
        
        Private eventRow As [___2014_08_05_20_20___ImportErrorsRow]
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As [___2014_08_05_20_20___ImportErrorsRow], ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As [___2014_08_05_20_20___ImportErrorsRow]
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
