'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSZeta"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSZeta
    Inherits Global.System.Data.DataSet
    
    Private tablePND434_DET As PND434_DETDataTable
    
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
            If (Not (ds.Tables("PND434_DET")) Is Nothing) Then
                MyBase.Tables.Add(New PND434_DETDataTable(ds.Tables("PND434_DET")))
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
    Public ReadOnly Property PND434_DET() As PND434_DETDataTable
        Get
            Return Me.tablePND434_DET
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
        Dim cln As DSZeta = CType(MyBase.Clone,DSZeta)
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
            If (Not (ds.Tables("PND434_DET")) Is Nothing) Then
                MyBase.Tables.Add(New PND434_DETDataTable(ds.Tables("PND434_DET")))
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
        Me.tablePND434_DET = CType(MyBase.Tables("PND434_DET"),PND434_DETDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePND434_DET) Is Nothing) Then
                Me.tablePND434_DET.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSZeta"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSZeta.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePND434_DET = New PND434_DETDataTable
        MyBase.Tables.Add(Me.tablePND434_DET)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePND434_DET() As Boolean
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
        Dim ds As DSZeta = New DSZeta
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
    
    Public Delegate Sub PND434_DETRowChangeEventHandler(ByVal sender As Object, ByVal e As PND434_DETRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PND434_DETDataTable
        Inherits Global.System.Data.TypedTableBase(Of PND434_DETRow)
        
        Private columnf434_Nid As Global.System.Data.DataColumn
        
        Private columnf434_Rate50 As Global.System.Data.DataColumn
        
        Private columnf434_Rate30 As Global.System.Data.DataColumn
        
        Private columnf434_Rate25 As Global.System.Data.DataColumn
        
        Private columnf434_Rate23 As Global.System.Data.DataColumn
        
        Private columnf434_Rate20 As Global.System.Data.DataColumn
        
        Private columnf434_Rate15 As Global.System.Data.DataColumn
        
        Private columnf434_Rate125 As Global.System.Data.DataColumn
        
        Private columnf434_Rate115 As Global.System.Data.DataColumn
        
        Private columnf434_Rate10 As Global.System.Data.DataColumn
        
        Private columnf434_Rate3 As Global.System.Data.DataColumn
        
        Private columnf434_Rate1_5 As Global.System.Data.DataColumn
        
        Private columnf434_RateExc As Global.System.Data.DataColumn
        
        Private columnf434_NonCr As Global.System.Data.DataColumn
        
        Private columnf434_Tot As Global.System.Data.DataColumn
        
        Private columnf434_Wth As Global.System.Data.DataColumn
        
        Private columnf434_StockList As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PND434_DET"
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
        Public ReadOnly Property f434_NidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Nid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate125Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate125
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate115Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate115
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_Rate1_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Rate1_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_RateExcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_RateExc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_NonCrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_NonCr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_TotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Tot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_WthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_Wth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f434_StockListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf434_StockList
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PND434_DETRow
            Get
                Return CType(Me.Rows(index),PND434_DETRow)
            End Get
        End Property
        
        Public Event PND434_DETRowChanging As PND434_DETRowChangeEventHandler
        
        Public Event PND434_DETRowChanged As PND434_DETRowChangeEventHandler
        
        Public Event PND434_DETRowDeleting As PND434_DETRowChangeEventHandler
        
        Public Event PND434_DETRowDeleted As PND434_DETRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPND434_DETRow(ByVal row As PND434_DETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPND434_DETRow( _
                    ByVal f434_Nid As String,  _
                    ByVal f434_Rate50 As String,  _
                    ByVal f434_Rate30 As Double,  _
                    ByVal f434_Rate25 As Double,  _
                    ByVal f434_Rate23 As Double,  _
                    ByVal f434_Rate20 As Double,  _
                    ByVal f434_Rate15 As Double,  _
                    ByVal f434_Rate125 As Double,  _
                    ByVal f434_Rate115 As Double,  _
                    ByVal f434_Rate10 As Double,  _
                    ByVal f434_Rate3 As Double,  _
                    ByVal f434_Rate1_5 As Double,  _
                    ByVal f434_RateExc As Double,  _
                    ByVal f434_NonCr As Double,  _
                    ByVal f434_Tot As Double,  _
                    ByVal f434_Wth As Double,  _
                    ByVal f434_StockList As String) As PND434_DETRow
            Dim rowPND434_DETRow As PND434_DETRow = CType(Me.NewRow,PND434_DETRow)
            Dim columnValuesArray() As Object = New Object() {f434_Nid, f434_Rate50, f434_Rate30, f434_Rate25, f434_Rate23, f434_Rate20, f434_Rate15, f434_Rate125, f434_Rate115, f434_Rate10, f434_Rate3, f434_Rate1_5, f434_RateExc, f434_NonCr, f434_Tot, f434_Wth, f434_StockList}
            rowPND434_DETRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPND434_DETRow)
            Return rowPND434_DETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PND434_DETDataTable = CType(MyBase.Clone,PND434_DETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PND434_DETDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnf434_Nid = MyBase.Columns("f434_Nid")
            Me.columnf434_Rate50 = MyBase.Columns("f434_Rate50")
            Me.columnf434_Rate30 = MyBase.Columns("f434_Rate30")
            Me.columnf434_Rate25 = MyBase.Columns("f434_Rate25")
            Me.columnf434_Rate23 = MyBase.Columns("f434_Rate23")
            Me.columnf434_Rate20 = MyBase.Columns("f434_Rate20")
            Me.columnf434_Rate15 = MyBase.Columns("f434_Rate15")
            Me.columnf434_Rate125 = MyBase.Columns("f434_Rate125")
            Me.columnf434_Rate115 = MyBase.Columns("f434_Rate115")
            Me.columnf434_Rate10 = MyBase.Columns("f434_Rate10")
            Me.columnf434_Rate3 = MyBase.Columns("f434_Rate3")
            Me.columnf434_Rate1_5 = MyBase.Columns("f434_Rate1_5")
            Me.columnf434_RateExc = MyBase.Columns("f434_RateExc")
            Me.columnf434_NonCr = MyBase.Columns("f434_NonCr")
            Me.columnf434_Tot = MyBase.Columns("f434_Tot")
            Me.columnf434_Wth = MyBase.Columns("f434_Wth")
            Me.columnf434_StockList = MyBase.Columns("f434_StockList")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnf434_Nid = New Global.System.Data.DataColumn("f434_Nid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Nid)
            Me.columnf434_Rate50 = New Global.System.Data.DataColumn("f434_Rate50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate50)
            Me.columnf434_Rate30 = New Global.System.Data.DataColumn("f434_Rate30", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate30)
            Me.columnf434_Rate25 = New Global.System.Data.DataColumn("f434_Rate25", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate25)
            Me.columnf434_Rate23 = New Global.System.Data.DataColumn("f434_Rate23", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate23)
            Me.columnf434_Rate20 = New Global.System.Data.DataColumn("f434_Rate20", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate20)
            Me.columnf434_Rate15 = New Global.System.Data.DataColumn("f434_Rate15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate15)
            Me.columnf434_Rate125 = New Global.System.Data.DataColumn("f434_Rate125", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate125)
            Me.columnf434_Rate115 = New Global.System.Data.DataColumn("f434_Rate115", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate115)
            Me.columnf434_Rate10 = New Global.System.Data.DataColumn("f434_Rate10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate10)
            Me.columnf434_Rate3 = New Global.System.Data.DataColumn("f434_Rate3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate3)
            Me.columnf434_Rate1_5 = New Global.System.Data.DataColumn("f434_Rate1_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Rate1_5)
            Me.columnf434_RateExc = New Global.System.Data.DataColumn("f434_RateExc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_RateExc)
            Me.columnf434_NonCr = New Global.System.Data.DataColumn("f434_NonCr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_NonCr)
            Me.columnf434_Tot = New Global.System.Data.DataColumn("f434_Tot", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Tot)
            Me.columnf434_Wth = New Global.System.Data.DataColumn("f434_Wth", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_Wth)
            Me.columnf434_StockList = New Global.System.Data.DataColumn("f434_StockList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf434_StockList)
            Me.columnf434_Nid.MaxLength = 13
            Me.columnf434_Rate50.AllowDBNull = false
            Me.columnf434_Rate50.MaxLength = 10
            Me.columnf434_StockList.AllowDBNull = false
            Me.columnf434_StockList.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPND434_DETRow() As PND434_DETRow
            Return CType(Me.NewRow,PND434_DETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PND434_DETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PND434_DETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PND434_DETRowChangedEvent) Is Nothing) Then
                RaiseEvent PND434_DETRowChanged(Me, New PND434_DETRowChangeEvent(CType(e.Row,PND434_DETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PND434_DETRowChangingEvent) Is Nothing) Then
                RaiseEvent PND434_DETRowChanging(Me, New PND434_DETRowChangeEvent(CType(e.Row,PND434_DETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PND434_DETRowDeletedEvent) Is Nothing) Then
                RaiseEvent PND434_DETRowDeleted(Me, New PND434_DETRowChangeEvent(CType(e.Row,PND434_DETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PND434_DETRowDeletingEvent) Is Nothing) Then
                RaiseEvent PND434_DETRowDeleting(Me, New PND434_DETRowChangeEvent(CType(e.Row,PND434_DETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePND434_DETRow(ByVal row As PND434_DETRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DSZeta = New DSZeta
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
            attribute2.FixedValue = "PND434_DETDataTable"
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
    Partial Public Class PND434_DETRow
        Inherits Global.System.Data.DataRow
        
        Private tablePND434_DET As PND434_DETDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePND434_DET = CType(Me.Table,PND434_DETDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Nid() As String
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_NidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Nid' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_NidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate50() As String
            Get
                Return CType(Me(Me.tablePND434_DET.f434_Rate50Column),String)
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate30() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate30Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate30' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate25() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate25Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate25' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate23() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate23Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate23' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate20() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate20Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate20' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate15() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate15Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate15' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate125() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate125Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate125' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate125Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate115() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate115Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate115' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate115Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate10() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate10' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate3' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Rate1_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_Rate1_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Rate1_5' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_Rate1_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_RateExc() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_RateExcColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_RateExc' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_RateExcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_NonCr() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_NonCrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_NonCr' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_NonCrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Tot() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_TotColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Tot' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_TotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_Wth() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePND434_DET.f434_WthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f434_Wth' in table 'PND434_DET' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePND434_DET.f434_WthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f434_StockList() As String
            Get
                Return CType(Me(Me.tablePND434_DET.f434_StockListColumn),String)
            End Get
            Set
                Me(Me.tablePND434_DET.f434_StockListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_NidNull() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_NidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_NidNull()
            Me(Me.tablePND434_DET.f434_NidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate30Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate30Null()
            Me(Me.tablePND434_DET.f434_Rate30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate25Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate25Null()
            Me(Me.tablePND434_DET.f434_Rate25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate23Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate23Null()
            Me(Me.tablePND434_DET.f434_Rate23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate20Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate20Null()
            Me(Me.tablePND434_DET.f434_Rate20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate15Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate15Null()
            Me(Me.tablePND434_DET.f434_Rate15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate125Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate125Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate125Null()
            Me(Me.tablePND434_DET.f434_Rate125Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate115Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate115Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate115Null()
            Me(Me.tablePND434_DET.f434_Rate115Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate10Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate10Null()
            Me(Me.tablePND434_DET.f434_Rate10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate3Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate3Null()
            Me(Me.tablePND434_DET.f434_Rate3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_Rate1_5Null() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_Rate1_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_Rate1_5Null()
            Me(Me.tablePND434_DET.f434_Rate1_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_RateExcNull() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_RateExcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_RateExcNull()
            Me(Me.tablePND434_DET.f434_RateExcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_NonCrNull() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_NonCrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_NonCrNull()
            Me(Me.tablePND434_DET.f434_NonCrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_TotNull() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_TotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_TotNull()
            Me(Me.tablePND434_DET.f434_TotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isf434_WthNull() As Boolean
            Return Me.IsNull(Me.tablePND434_DET.f434_WthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setf434_WthNull()
            Me(Me.tablePND434_DET.f434_WthColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PND434_DETRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PND434_DETRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PND434_DETRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PND434_DETRow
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
