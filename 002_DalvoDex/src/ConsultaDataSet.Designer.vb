Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ConsultaDataSet")>  _
Public Class ConsultaDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablemateriales As materialesDataTable
    
    Private tablerecepciontareas As recepciontareasDataTable
    
    Private tableLpnItems As LpnItemsDataTable
    
    Private tableOutboundOrders As OutboundOrdersDataTable
    
    Private tableOutboundOrderLines As OutboundOrderLinesDataTable
    
    Private tableColumnas As ColumnasDataTable
    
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
    Public ReadOnly Property materiales() As materialesDataTable
        Get
            Return Me.tablemateriales
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property recepciontareas() As recepciontareasDataTable
        Get
            Return Me.tablerecepciontareas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property LpnItems() As LpnItemsDataTable
        Get
            Return Me.tableLpnItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property OutboundOrders() As OutboundOrdersDataTable
        Get
            Return Me.tableOutboundOrders
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property OutboundOrderLines() As OutboundOrderLinesDataTable
        Get
            Return Me.tableOutboundOrderLines
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Columnas() As ColumnasDataTable
        Get
            Return Me.tableColumnas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        Dim cln As ConsultaDataSet = CType(MyBase.Clone,ConsultaDataSet)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("materiales")) Is Nothing) Then
                MyBase.Tables.Add(New materialesDataTable(ds.Tables("materiales")))
            End If
            If (Not (ds.Tables("recepciontareas")) Is Nothing) Then
                MyBase.Tables.Add(New recepciontareasDataTable(ds.Tables("recepciontareas")))
            End If
            If (Not (ds.Tables("LpnItems")) Is Nothing) Then
                MyBase.Tables.Add(New LpnItemsDataTable(ds.Tables("LpnItems")))
            End If
            If (Not (ds.Tables("OutboundOrders")) Is Nothing) Then
                MyBase.Tables.Add(New OutboundOrdersDataTable(ds.Tables("OutboundOrders")))
            End If
            If (Not (ds.Tables("OutboundOrderLines")) Is Nothing) Then
                MyBase.Tables.Add(New OutboundOrderLinesDataTable(ds.Tables("OutboundOrderLines")))
            End If
            If (Not (ds.Tables("Columnas")) Is Nothing) Then
                MyBase.Tables.Add(New ColumnasDataTable(ds.Tables("Columnas")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tablemateriales = CType(MyBase.Tables("materiales"),materialesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemateriales) Is Nothing) Then
                Me.tablemateriales.InitVars
            End If
        End If
        Me.tablerecepciontareas = CType(MyBase.Tables("recepciontareas"),recepciontareasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablerecepciontareas) Is Nothing) Then
                Me.tablerecepciontareas.InitVars
            End If
        End If
        Me.tableLpnItems = CType(MyBase.Tables("LpnItems"),LpnItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLpnItems) Is Nothing) Then
                Me.tableLpnItems.InitVars
            End If
        End If
        Me.tableOutboundOrders = CType(MyBase.Tables("OutboundOrders"),OutboundOrdersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutboundOrders) Is Nothing) Then
                Me.tableOutboundOrders.InitVars
            End If
        End If
        Me.tableOutboundOrderLines = CType(MyBase.Tables("OutboundOrderLines"),OutboundOrderLinesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutboundOrderLines) Is Nothing) Then
                Me.tableOutboundOrderLines.InitVars
            End If
        End If
        Me.tableColumnas = CType(MyBase.Tables("Columnas"),ColumnasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColumnas) Is Nothing) Then
                Me.tableColumnas.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ConsultaDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ConsultaDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablemateriales = New materialesDataTable()
        MyBase.Tables.Add(Me.tablemateriales)
        Me.tablerecepciontareas = New recepciontareasDataTable()
        MyBase.Tables.Add(Me.tablerecepciontareas)
        Me.tableLpnItems = New LpnItemsDataTable()
        MyBase.Tables.Add(Me.tableLpnItems)
        Me.tableOutboundOrders = New OutboundOrdersDataTable()
        MyBase.Tables.Add(Me.tableOutboundOrders)
        Me.tableOutboundOrderLines = New OutboundOrderLinesDataTable()
        MyBase.Tables.Add(Me.tableOutboundOrderLines)
        Me.tableColumnas = New ColumnasDataTable()
        MyBase.Tables.Add(Me.tableColumnas)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializemateriales() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializerecepciontareas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLpnItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOutboundOrders() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOutboundOrderLines() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeColumnas() As Boolean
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
        Dim ds As ConsultaDataSet = New ConsultaDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    Public Delegate Sub materialesRowChangeEventHandler(ByVal sender As Object, ByVal e As materialesRowChangeEvent)
    
    Public Delegate Sub recepciontareasRowChangeEventHandler(ByVal sender As Object, ByVal e As recepciontareasRowChangeEvent)
    
    Public Delegate Sub LpnItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As LpnItemsRowChangeEvent)
    
    Public Delegate Sub OutboundOrdersRowChangeEventHandler(ByVal sender As Object, ByVal e As OutboundOrdersRowChangeEvent)
    
    Public Delegate Sub OutboundOrderLinesRowChangeEventHandler(ByVal sender As Object, ByVal e As OutboundOrderLinesRowChangeEvent)
    
    Public Delegate Sub ColumnasRowChangeEventHandler(ByVal sender As Object, ByVal e As ColumnasRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class materialesDataTable
        Inherits Global.System.Data.TypedTableBase(Of materialesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "materiales"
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
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As materialesRow
            Get
                Return CType(Me.Rows(index),materialesRow)
            End Get
        End Property
        
        Public Event materialesRowChanging As materialesRowChangeEventHandler
        
        Public Event materialesRowChanged As materialesRowChangeEventHandler
        
        Public Event materialesRowDeleting As materialesRowChangeEventHandler
        
        Public Event materialesRowDeleted As materialesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddmaterialesRow(ByVal row As materialesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddmaterialesRow() As materialesRow
            Dim rowmaterialesRow As materialesRow = CType(Me.NewRow,materialesRow)
            Dim columnValuesArray() As Object = New Object(-1) {}
            rowmaterialesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowmaterialesRow)
            Return rowmaterialesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As materialesDataTable = CType(MyBase.Clone,materialesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New materialesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewmaterialesRow() As materialesRow
            Return CType(Me.NewRow,materialesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New materialesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(materialesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent materialesRowChanged(Me, New materialesRowChangeEvent(CType(e.Row,materialesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent materialesRowChanging(Me, New materialesRowChangeEvent(CType(e.Row,materialesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent materialesRowDeleted(Me, New materialesRowChangeEvent(CType(e.Row,materialesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent materialesRowDeleting(Me, New materialesRowChangeEvent(CType(e.Row,materialesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovematerialesRow(ByVal row As materialesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "materialesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class recepciontareasDataTable
        Inherits Global.System.Data.TypedTableBase(Of recepciontareasRow)
        
        Private columnTskId As Global.System.Data.DataColumn
        
        Private columnTskName As Global.System.Data.DataColumn
        
        Private columnTskUsername As Global.System.Data.DataColumn
        
        Private columnTskDescription As Global.System.Data.DataColumn
        
        Private columnTskState As Global.System.Data.DataColumn
        
        Private columnIBO_ORDER As Global.System.Data.DataColumn
        
        Private columnTskRefId As Global.System.Data.DataColumn
        
        Private columnELAPSED_TIME_ As Global.System.Data.DataColumn
        
        Private columnPTF_DESCRIPTION_ As Global.System.Data.DataColumn
        
        Private columnTSK_PRIORITY As Global.System.Data.DataColumn
        
        Private columnIBT_DESCRIPTION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "recepciontareas"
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
        Public ReadOnly Property TskIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TskNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TskUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TskDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TskStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IBO_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBO_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TskRefIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTskRefId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ELAPSED_TIME_Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnELAPSED_TIME_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PTF_DESCRIPTION_Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTF_DESCRIPTION_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TSK_PRIORITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_PRIORITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IBT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As recepciontareasRow
            Get
                Return CType(Me.Rows(index),recepciontareasRow)
            End Get
        End Property
        
        Public Event recepciontareasRowChanging As recepciontareasRowChangeEventHandler
        
        Public Event recepciontareasRowChanged As recepciontareasRowChangeEventHandler
        
        Public Event recepciontareasRowDeleting As recepciontareasRowChangeEventHandler
        
        Public Event recepciontareasRowDeleted As recepciontareasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddrecepciontareasRow(ByVal row As recepciontareasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddrecepciontareasRow( _
                    ByVal TskId As Double,  _
                    ByVal TskName As String,  _
                    ByVal TskUsername As String,  _
                    ByVal TskDescription As String,  _
                    ByVal TskState As String,  _
                    ByVal IBO_ORDER As String,  _
                    ByVal TskRefId As Decimal,  _
                    ByVal ELAPSED_TIME_ As String,  _
                    ByVal PTF_DESCRIPTION_ As String,  _
                    ByVal TSK_PRIORITY As String,  _
                    ByVal IBT_DESCRIPTION As String) As recepciontareasRow
            Dim rowrecepciontareasRow As recepciontareasRow = CType(Me.NewRow,recepciontareasRow)
            Dim columnValuesArray() As Object = New Object() {TskId, TskName, TskUsername, TskDescription, TskState, IBO_ORDER, TskRefId, ELAPSED_TIME_, PTF_DESCRIPTION_, TSK_PRIORITY, IBT_DESCRIPTION}
            rowrecepciontareasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowrecepciontareasRow)
            Return rowrecepciontareasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As recepciontareasDataTable = CType(MyBase.Clone,recepciontareasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New recepciontareasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTskId = MyBase.Columns("TskId")
            Me.columnTskName = MyBase.Columns("TskName")
            Me.columnTskUsername = MyBase.Columns("TskUsername")
            Me.columnTskDescription = MyBase.Columns("TskDescription")
            Me.columnTskState = MyBase.Columns("TskState")
            Me.columnIBO_ORDER = MyBase.Columns("IBO_ORDER")
            Me.columnTskRefId = MyBase.Columns("TskRefId")
            Me.columnELAPSED_TIME_ = MyBase.Columns("ELAPSED_TIME ")
            Me.columnPTF_DESCRIPTION_ = MyBase.Columns("PTF_DESCRIPTION ")
            Me.columnTSK_PRIORITY = MyBase.Columns("TSK_PRIORITY")
            Me.columnIBT_DESCRIPTION = MyBase.Columns("IBT_DESCRIPTION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTskId = New Global.System.Data.DataColumn("TskId", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskId)
            Me.columnTskName = New Global.System.Data.DataColumn("TskName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskName)
            Me.columnTskUsername = New Global.System.Data.DataColumn("TskUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskUsername)
            Me.columnTskDescription = New Global.System.Data.DataColumn("TskDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskDescription)
            Me.columnTskState = New Global.System.Data.DataColumn("TskState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskState)
            Me.columnIBO_ORDER = New Global.System.Data.DataColumn("IBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBO_ORDER)
            Me.columnTskRefId = New Global.System.Data.DataColumn("TskRefId", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTskRefId)
            Me.columnELAPSED_TIME_ = New Global.System.Data.DataColumn("ELAPSED_TIME ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELAPSED_TIME_)
            Me.columnPTF_DESCRIPTION_ = New Global.System.Data.DataColumn("PTF_DESCRIPTION ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTF_DESCRIPTION_)
            Me.columnTSK_PRIORITY = New Global.System.Data.DataColumn("TSK_PRIORITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_PRIORITY)
            Me.columnIBT_DESCRIPTION = New Global.System.Data.DataColumn("IBT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBT_DESCRIPTION)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewrecepciontareasRow() As recepciontareasRow
            Return CType(Me.NewRow,recepciontareasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New recepciontareasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(recepciontareasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent recepciontareasRowChanged(Me, New recepciontareasRowChangeEvent(CType(e.Row,recepciontareasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent recepciontareasRowChanging(Me, New recepciontareasRowChangeEvent(CType(e.Row,recepciontareasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent recepciontareasRowDeleted(Me, New recepciontareasRowChangeEvent(CType(e.Row,recepciontareasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent recepciontareasRowDeleting(Me, New recepciontareasRowChangeEvent(CType(e.Row,recepciontareasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoverecepciontareasRow(ByVal row As recepciontareasRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "recepciontareasDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LpnItemsDataTable
        Inherits Global.System.Data.TypedTableBase(Of LpnItemsRow)
        
        Private _columnNo_ As Global.System.Data.DataColumn
        
        Private columnLpi_Id As Global.System.Data.DataColumn
        
        Private columnSku As Global.System.Data.DataColumn
        
        Private columnSku2 As Global.System.Data.DataColumn
        
        Private columnDescripcion As Global.System.Data.DataColumn
        
        Private columnUnidades As Global.System.Data.DataColumn
        
        Private columnEmpaque As Global.System.Data.DataColumn
        
        Private columnReserva As Global.System.Data.DataColumn
        
        Private columnEmbalaje As Global.System.Data.DataColumn
        
        Private columnEstado As Global.System.Data.DataColumn
        
        Private columnDias As Global.System.Data.DataColumn
        
        Private columnLote As Global.System.Data.DataColumn
        
        Private columnCaducidad As Global.System.Data.DataColumn
        
        Private columnSerial As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LpnItems"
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
        Public ReadOnly Property _No_Column() As Global.System.Data.DataColumn
            Get
                Return Me._columnNo_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lpi_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLpi_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SkuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescripcion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnidadesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnidades
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpaqueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpaque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReservaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReserva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmbalajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmbalaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CaducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LpnItemsRow
            Get
                Return CType(Me.Rows(index),LpnItemsRow)
            End Get
        End Property
        
        Public Event LpnItemsRowChanging As LpnItemsRowChangeEventHandler
        
        Public Event LpnItemsRowChanged As LpnItemsRowChangeEventHandler
        
        Public Event LpnItemsRowDeleting As LpnItemsRowChangeEventHandler
        
        Public Event LpnItemsRowDeleted As LpnItemsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLpnItemsRow(ByVal row As LpnItemsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLpnItemsRow( _
                    ByVal _No_ As Integer,  _
                    ByVal Lpi_Id As Decimal,  _
                    ByVal Sku As String,  _
                    ByVal Sku2 As String,  _
                    ByVal Descripcion As String,  _
                    ByVal Unidades As Decimal,  _
                    ByVal Empaque As String,  _
                    ByVal Reserva As String,  _
                    ByVal Embalaje As String,  _
                    ByVal Estado As String,  _
                    ByVal Dias As String,  _
                    ByVal Lote As String,  _
                    ByVal Caducidad As String,  _
                    ByVal Serial As String) As LpnItemsRow
            Dim rowLpnItemsRow As LpnItemsRow = CType(Me.NewRow,LpnItemsRow)
            Dim columnValuesArray() As Object = New Object() {_No_, Lpi_Id, Sku, Sku2, Descripcion, Unidades, Empaque, Reserva, Embalaje, Estado, Dias, Lote, Caducidad, Serial}
            rowLpnItemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLpnItemsRow)
            Return rowLpnItemsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LpnItemsDataTable = CType(MyBase.Clone,LpnItemsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LpnItemsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._columnNo_ = MyBase.Columns("No.")
            Me.columnLpi_Id = MyBase.Columns("Lpi_Id")
            Me.columnSku = MyBase.Columns("Sku")
            Me.columnSku2 = MyBase.Columns("Sku2")
            Me.columnDescripcion = MyBase.Columns("Descripcion")
            Me.columnUnidades = MyBase.Columns("Unidades")
            Me.columnEmpaque = MyBase.Columns("Empaque")
            Me.columnReserva = MyBase.Columns("Reserva")
            Me.columnEmbalaje = MyBase.Columns("Embalaje")
            Me.columnEstado = MyBase.Columns("Estado")
            Me.columnDias = MyBase.Columns("Dias")
            Me.columnLote = MyBase.Columns("Lote")
            Me.columnCaducidad = MyBase.Columns("Caducidad")
            Me.columnSerial = MyBase.Columns("Serial")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._columnNo_ = New Global.System.Data.DataColumn("No.", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._columnNo_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnNo_")
            Me._columnNo_.ExtendedProperties.Add("Generator_UserColumnName", "No.")
            MyBase.Columns.Add(Me._columnNo_)
            Me.columnLpi_Id = New Global.System.Data.DataColumn("Lpi_Id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLpi_Id)
            Me.columnSku = New Global.System.Data.DataColumn("Sku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku)
            Me.columnSku2 = New Global.System.Data.DataColumn("Sku2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku2)
            Me.columnDescripcion = New Global.System.Data.DataColumn("Descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescripcion)
            Me.columnUnidades = New Global.System.Data.DataColumn("Unidades", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnidades)
            Me.columnEmpaque = New Global.System.Data.DataColumn("Empaque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpaque)
            Me.columnReserva = New Global.System.Data.DataColumn("Reserva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserva)
            Me.columnEmbalaje = New Global.System.Data.DataColumn("Embalaje", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmbalaje)
            Me.columnEstado = New Global.System.Data.DataColumn("Estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstado)
            Me.columnDias = New Global.System.Data.DataColumn("Dias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDias)
            Me.columnLote = New Global.System.Data.DataColumn("Lote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLote)
            Me.columnCaducidad = New Global.System.Data.DataColumn("Caducidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaducidad)
            Me.columnSerial = New Global.System.Data.DataColumn("Serial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerial)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLpnItemsRow() As LpnItemsRow
            Return CType(Me.NewRow,LpnItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LpnItemsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LpnItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LpnItemsRowChanged(Me, New LpnItemsRowChangeEvent(CType(e.Row,LpnItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LpnItemsRowChanging(Me, New LpnItemsRowChangeEvent(CType(e.Row,LpnItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LpnItemsRowDeleted(Me, New LpnItemsRowChangeEvent(CType(e.Row,LpnItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LpnItemsRowDeleting(Me, New LpnItemsRowChangeEvent(CType(e.Row,LpnItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLpnItemsRow(ByVal row As LpnItemsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LpnItemsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class OutboundOrdersDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutboundOrdersRow)
        
        Private columnoboIdField As Global.System.Data.DataColumn
        
        Private columnoboIdFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoboOrderField As Global.System.Data.DataColumn
        
        Private columnoboOrderDateField As Global.System.Data.DataColumn
        
        Private columnoboOrderDateFieldSpecified As Global.System.Data.DataColumn
        
        Private columnstrNameField As Global.System.Data.DataColumn
        
        Private columncitNameField As Global.System.Data.DataColumn
        
        Private columnoosDescriptionField As Global.System.Data.DataColumn
        
        Private columnoboQtyField As Global.System.Data.DataColumn
        
        Private columnoboQtyFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoboQtyCsField As Global.System.Data.DataColumn
        
        Private columnoboQtyCsFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoboLinesField As Global.System.Data.DataColumn
        
        Private columnoboLinesFieldSpecified As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "OutboundOrders"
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
        Public ReadOnly Property oboIdFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboIdField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboIdFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboIdFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboOrderFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboOrderField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboOrderDateFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboOrderDateField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboOrderDateFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboOrderDateFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property strNameFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrNameField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property citNameFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncitNameField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oosDescriptionFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoosDescriptionField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboQtyFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboQtyField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboQtyFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboQtyFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboQtyCsFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboQtyCsField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboQtyCsFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboQtyCsFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboLinesFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboLinesField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oboLinesFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoboLinesFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As OutboundOrdersRow
            Get
                Return CType(Me.Rows(index),OutboundOrdersRow)
            End Get
        End Property
        
        Public Event OutboundOrdersRowChanging As OutboundOrdersRowChangeEventHandler
        
        Public Event OutboundOrdersRowChanged As OutboundOrdersRowChangeEventHandler
        
        Public Event OutboundOrdersRowDeleting As OutboundOrdersRowChangeEventHandler
        
        Public Event OutboundOrdersRowDeleted As OutboundOrdersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOutboundOrdersRow(ByVal row As OutboundOrdersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOutboundOrdersRow( _
                    ByVal oboIdField As Long,  _
                    ByVal oboIdFieldSpecified As Boolean,  _
                    ByVal oboOrderField As String,  _
                    ByVal oboOrderDateField As Date,  _
                    ByVal oboOrderDateFieldSpecified As Boolean,  _
                    ByVal strNameField As String,  _
                    ByVal citNameField As String,  _
                    ByVal oosDescriptionField As String,  _
                    ByVal oboQtyField As Decimal,  _
                    ByVal oboQtyFieldSpecified As Boolean,  _
                    ByVal oboQtyCsField As Decimal,  _
                    ByVal oboQtyCsFieldSpecified As Boolean,  _
                    ByVal oboLinesField As Long,  _
                    ByVal oboLinesFieldSpecified As Boolean) As OutboundOrdersRow
            Dim rowOutboundOrdersRow As OutboundOrdersRow = CType(Me.NewRow,OutboundOrdersRow)
            Dim columnValuesArray() As Object = New Object() {oboIdField, oboIdFieldSpecified, oboOrderField, oboOrderDateField, oboOrderDateFieldSpecified, strNameField, citNameField, oosDescriptionField, oboQtyField, oboQtyFieldSpecified, oboQtyCsField, oboQtyCsFieldSpecified, oboLinesField, oboLinesFieldSpecified}
            rowOutboundOrdersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutboundOrdersRow)
            Return rowOutboundOrdersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OutboundOrdersDataTable = CType(MyBase.Clone,OutboundOrdersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OutboundOrdersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnoboIdField = MyBase.Columns("oboIdField")
            Me.columnoboIdFieldSpecified = MyBase.Columns("oboIdFieldSpecified")
            Me.columnoboOrderField = MyBase.Columns("oboOrderField")
            Me.columnoboOrderDateField = MyBase.Columns("oboOrderDateField")
            Me.columnoboOrderDateFieldSpecified = MyBase.Columns("oboOrderDateFieldSpecified")
            Me.columnstrNameField = MyBase.Columns("strNameField")
            Me.columncitNameField = MyBase.Columns("citNameField")
            Me.columnoosDescriptionField = MyBase.Columns("oosDescriptionField")
            Me.columnoboQtyField = MyBase.Columns("oboQtyField")
            Me.columnoboQtyFieldSpecified = MyBase.Columns("oboQtyFieldSpecified")
            Me.columnoboQtyCsField = MyBase.Columns("oboQtyCsField")
            Me.columnoboQtyCsFieldSpecified = MyBase.Columns("oboQtyCsFieldSpecified")
            Me.columnoboLinesField = MyBase.Columns("oboLinesField")
            Me.columnoboLinesFieldSpecified = MyBase.Columns("oboLinesFieldSpecified")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnoboIdField = New Global.System.Data.DataColumn("oboIdField", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboIdField)
            Me.columnoboIdFieldSpecified = New Global.System.Data.DataColumn("oboIdFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboIdFieldSpecified)
            Me.columnoboOrderField = New Global.System.Data.DataColumn("oboOrderField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboOrderField)
            Me.columnoboOrderDateField = New Global.System.Data.DataColumn("oboOrderDateField", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboOrderDateField)
            Me.columnoboOrderDateFieldSpecified = New Global.System.Data.DataColumn("oboOrderDateFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboOrderDateFieldSpecified)
            Me.columnstrNameField = New Global.System.Data.DataColumn("strNameField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrNameField)
            Me.columncitNameField = New Global.System.Data.DataColumn("citNameField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncitNameField)
            Me.columnoosDescriptionField = New Global.System.Data.DataColumn("oosDescriptionField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoosDescriptionField)
            Me.columnoboQtyField = New Global.System.Data.DataColumn("oboQtyField", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboQtyField)
            Me.columnoboQtyFieldSpecified = New Global.System.Data.DataColumn("oboQtyFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboQtyFieldSpecified)
            Me.columnoboQtyCsField = New Global.System.Data.DataColumn("oboQtyCsField", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboQtyCsField)
            Me.columnoboQtyCsFieldSpecified = New Global.System.Data.DataColumn("oboQtyCsFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboQtyCsFieldSpecified)
            Me.columnoboLinesField = New Global.System.Data.DataColumn("oboLinesField", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboLinesField)
            Me.columnoboLinesFieldSpecified = New Global.System.Data.DataColumn("oboLinesFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoboLinesFieldSpecified)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOutboundOrdersRow() As OutboundOrdersRow
            Return CType(Me.NewRow,OutboundOrdersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OutboundOrdersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OutboundOrdersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OutboundOrdersRowChanged(Me, New OutboundOrdersRowChangeEvent(CType(e.Row,OutboundOrdersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OutboundOrdersRowChanging(Me, New OutboundOrdersRowChangeEvent(CType(e.Row,OutboundOrdersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent OutboundOrdersRowDeleted(Me, New OutboundOrdersRowChangeEvent(CType(e.Row,OutboundOrdersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OutboundOrdersRowDeleting(Me, New OutboundOrdersRowChangeEvent(CType(e.Row,OutboundOrdersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOutboundOrdersRow(ByVal row As OutboundOrdersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "OutboundOrdersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class OutboundOrderLinesDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutboundOrderLinesRow)
        
        Private columnoolIdField As Global.System.Data.DataColumn
        
        Private columnoolIdFieldSpecified As Global.System.Data.DataColumn
        
        Private columnmaiSkuField As Global.System.Data.DataColumn
        
        Private columnmaiDescriptionField As Global.System.Data.DataColumn
        
        Private columnuomDescriptionField As Global.System.Data.DataColumn
        
        Private columnoolQtyField As Global.System.Data.DataColumn
        
        Private columnoolQtyFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoolQtyBookedField As Global.System.Data.DataColumn
        
        Private columnoolQtyBookedFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoolLotField As Global.System.Data.DataColumn
        
        Private columnoolExpiryDateField As Global.System.Data.DataColumn
        
        Private columnoolExpiryDateFieldSpecified As Global.System.Data.DataColumn
        
        Private columnoolSerialField As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "OutboundOrderLines"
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
        Public ReadOnly Property oolIdFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolIdField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolIdFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolIdFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property maiSkuFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmaiSkuField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property maiDescriptionFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmaiDescriptionField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property uomDescriptionFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuomDescriptionField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolQtyFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolQtyField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolQtyFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolQtyFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolQtyBookedFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolQtyBookedField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolQtyBookedFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolQtyBookedFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolLotFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolLotField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolExpiryDateFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolExpiryDateField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolExpiryDateFieldSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolExpiryDateFieldSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property oolSerialFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoolSerialField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As OutboundOrderLinesRow
            Get
                Return CType(Me.Rows(index),OutboundOrderLinesRow)
            End Get
        End Property
        
        Public Event OutboundOrderLinesRowChanging As OutboundOrderLinesRowChangeEventHandler
        
        Public Event OutboundOrderLinesRowChanged As OutboundOrderLinesRowChangeEventHandler
        
        Public Event OutboundOrderLinesRowDeleting As OutboundOrderLinesRowChangeEventHandler
        
        Public Event OutboundOrderLinesRowDeleted As OutboundOrderLinesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOutboundOrderLinesRow(ByVal row As OutboundOrderLinesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOutboundOrderLinesRow( _
                    ByVal oolIdField As Long,  _
                    ByVal oolIdFieldSpecified As Boolean,  _
                    ByVal maiSkuField As String,  _
                    ByVal maiDescriptionField As String,  _
                    ByVal uomDescriptionField As String,  _
                    ByVal oolQtyField As Decimal,  _
                    ByVal oolQtyFieldSpecified As Boolean,  _
                    ByVal oolQtyBookedField As Decimal,  _
                    ByVal oolQtyBookedFieldSpecified As Boolean,  _
                    ByVal oolLotField As String,  _
                    ByVal oolExpiryDateField As String,  _
                    ByVal oolExpiryDateFieldSpecified As Boolean,  _
                    ByVal oolSerialField As String) As OutboundOrderLinesRow
            Dim rowOutboundOrderLinesRow As OutboundOrderLinesRow = CType(Me.NewRow,OutboundOrderLinesRow)
            Dim columnValuesArray() As Object = New Object() {oolIdField, oolIdFieldSpecified, maiSkuField, maiDescriptionField, uomDescriptionField, oolQtyField, oolQtyFieldSpecified, oolQtyBookedField, oolQtyBookedFieldSpecified, oolLotField, oolExpiryDateField, oolExpiryDateFieldSpecified, oolSerialField}
            rowOutboundOrderLinesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutboundOrderLinesRow)
            Return rowOutboundOrderLinesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OutboundOrderLinesDataTable = CType(MyBase.Clone,OutboundOrderLinesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OutboundOrderLinesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnoolIdField = MyBase.Columns("oolIdField")
            Me.columnoolIdFieldSpecified = MyBase.Columns("oolIdFieldSpecified")
            Me.columnmaiSkuField = MyBase.Columns("maiSkuField")
            Me.columnmaiDescriptionField = MyBase.Columns("maiDescriptionField")
            Me.columnuomDescriptionField = MyBase.Columns("uomDescriptionField")
            Me.columnoolQtyField = MyBase.Columns("oolQtyField")
            Me.columnoolQtyFieldSpecified = MyBase.Columns("oolQtyFieldSpecified")
            Me.columnoolQtyBookedField = MyBase.Columns("oolQtyBookedField")
            Me.columnoolQtyBookedFieldSpecified = MyBase.Columns("oolQtyBookedFieldSpecified")
            Me.columnoolLotField = MyBase.Columns("oolLotField")
            Me.columnoolExpiryDateField = MyBase.Columns("oolExpiryDateField")
            Me.columnoolExpiryDateFieldSpecified = MyBase.Columns("oolExpiryDateFieldSpecified")
            Me.columnoolSerialField = MyBase.Columns("oolSerialField")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnoolIdField = New Global.System.Data.DataColumn("oolIdField", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolIdField)
            Me.columnoolIdFieldSpecified = New Global.System.Data.DataColumn("oolIdFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolIdFieldSpecified)
            Me.columnmaiSkuField = New Global.System.Data.DataColumn("maiSkuField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmaiSkuField)
            Me.columnmaiDescriptionField = New Global.System.Data.DataColumn("maiDescriptionField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmaiDescriptionField)
            Me.columnuomDescriptionField = New Global.System.Data.DataColumn("uomDescriptionField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuomDescriptionField)
            Me.columnoolQtyField = New Global.System.Data.DataColumn("oolQtyField", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolQtyField)
            Me.columnoolQtyFieldSpecified = New Global.System.Data.DataColumn("oolQtyFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolQtyFieldSpecified)
            Me.columnoolQtyBookedField = New Global.System.Data.DataColumn("oolQtyBookedField", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolQtyBookedField)
            Me.columnoolQtyBookedFieldSpecified = New Global.System.Data.DataColumn("oolQtyBookedFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolQtyBookedFieldSpecified)
            Me.columnoolLotField = New Global.System.Data.DataColumn("oolLotField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolLotField)
            Me.columnoolExpiryDateField = New Global.System.Data.DataColumn("oolExpiryDateField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolExpiryDateField)
            Me.columnoolExpiryDateFieldSpecified = New Global.System.Data.DataColumn("oolExpiryDateFieldSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolExpiryDateFieldSpecified)
            Me.columnoolSerialField = New Global.System.Data.DataColumn("oolSerialField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoolSerialField)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOutboundOrderLinesRow() As OutboundOrderLinesRow
            Return CType(Me.NewRow,OutboundOrderLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OutboundOrderLinesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OutboundOrderLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OutboundOrderLinesRowChanged(Me, New OutboundOrderLinesRowChangeEvent(CType(e.Row,OutboundOrderLinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OutboundOrderLinesRowChanging(Me, New OutboundOrderLinesRowChangeEvent(CType(e.Row,OutboundOrderLinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent OutboundOrderLinesRowDeleted(Me, New OutboundOrderLinesRowChangeEvent(CType(e.Row,OutboundOrderLinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OutboundOrderLinesRowDeleting(Me, New OutboundOrderLinesRowChangeEvent(CType(e.Row,OutboundOrderLinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOutboundOrderLinesRow(ByVal row As OutboundOrderLinesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "OutboundOrderLinesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ColumnasDataTable
        Inherits Global.System.Data.TypedTableBase(Of ColumnasRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Columnas"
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
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ColumnasRow
            Get
                Return CType(Me.Rows(index),ColumnasRow)
            End Get
        End Property
        
        Public Event ColumnasRowChanging As ColumnasRowChangeEventHandler
        
        Public Event ColumnasRowChanged As ColumnasRowChangeEventHandler
        
        Public Event ColumnasRowDeleting As ColumnasRowChangeEventHandler
        
        Public Event ColumnasRowDeleted As ColumnasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddColumnasRow(ByVal row As ColumnasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddColumnasRow() As ColumnasRow
            Dim rowColumnasRow As ColumnasRow = CType(Me.NewRow,ColumnasRow)
            Dim columnValuesArray() As Object = New Object(-1) {}
            rowColumnasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowColumnasRow)
            Return rowColumnasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ColumnasDataTable = CType(MyBase.Clone,ColumnasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ColumnasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewColumnasRow() As ColumnasRow
            Return CType(Me.NewRow,ColumnasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ColumnasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ColumnasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ColumnasRowChanged(Me, New ColumnasRowChangeEvent(CType(e.Row,ColumnasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ColumnasRowChanging(Me, New ColumnasRowChangeEvent(CType(e.Row,ColumnasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ColumnasRowDeleted(Me, New ColumnasRowChangeEvent(CType(e.Row,ColumnasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ColumnasRowDeleting(Me, New ColumnasRowChangeEvent(CType(e.Row,ColumnasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveColumnasRow(ByVal row As ColumnasRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConsultaDataSet = New ConsultaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ColumnasDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    Public Class materialesRow
        Inherits Global.System.Data.DataRow
        
        Private tablemateriales As materialesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablemateriales = CType(Me.Table,materialesDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class recepciontareasRow
        Inherits Global.System.Data.DataRow
        
        Private tablerecepciontareas As recepciontareasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablerecepciontareas = CType(Me.Table,recepciontareasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskId() As Double
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskIdColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskId' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskName() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskName' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskUsername' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskDescription' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskState() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskState' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IBO_ORDER() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.IBO_ORDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IBO_ORDER' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.IBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TskRefId() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TskRefIdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TskRefId' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TskRefIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ELAPSED_TIME_() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.ELAPSED_TIME_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ELAPSED_TIME ' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.ELAPSED_TIME_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PTF_DESCRIPTION_() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.PTF_DESCRIPTION_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTF_DESCRIPTION ' in table 'recepciontareas' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.PTF_DESCRIPTION_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TSK_PRIORITY() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.TSK_PRIORITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TSK_PRIORITY' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.TSK_PRIORITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IBT_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tablerecepciontareas.IBT_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IBT_DESCRIPTION' in table 'recepciontareas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerecepciontareas.IBT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskIdNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskIdNull()
            Me(Me.tablerecepciontareas.TskIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskNameNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskNameNull()
            Me(Me.tablerecepciontareas.TskNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskUsernameNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskUsernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskUsernameNull()
            Me(Me.tablerecepciontareas.TskUsernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskDescriptionNull()
            Me(Me.tablerecepciontareas.TskDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskStateNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskStateNull()
            Me(Me.tablerecepciontareas.TskStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIBO_ORDERNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.IBO_ORDERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIBO_ORDERNull()
            Me(Me.tablerecepciontareas.IBO_ORDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTskRefIdNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TskRefIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTskRefIdNull()
            Me(Me.tablerecepciontareas.TskRefIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsELAPSED_TIME_Null() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.ELAPSED_TIME_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetELAPSED_TIME_Null()
            Me(Me.tablerecepciontareas.ELAPSED_TIME_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPTF_DESCRIPTION_Null() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.PTF_DESCRIPTION_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPTF_DESCRIPTION_Null()
            Me(Me.tablerecepciontareas.PTF_DESCRIPTION_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTSK_PRIORITYNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.TSK_PRIORITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTSK_PRIORITYNull()
            Me(Me.tablerecepciontareas.TSK_PRIORITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIBT_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tablerecepciontareas.IBT_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIBT_DESCRIPTIONNull()
            Me(Me.tablerecepciontareas.IBT_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LpnItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLpnItems As LpnItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLpnItems = CType(Me.Table,LpnItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _No_() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems._No_Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No.' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems._No_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lpi_Id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.Lpi_IdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lpi_Id' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.Lpi_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.SkuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.SkuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.Sku2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku2' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.Sku2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descripcion' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unidades() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.UnidadesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unidades' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.UnidadesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Empaque() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.EmpaqueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Empaque' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.EmpaqueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reserva() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.ReservaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reserva' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.ReservaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Embalaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.EmbalajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Embalaje' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.EmbalajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.EstadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estado' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.EstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dias() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.DiasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dias' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.DiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lote() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.LoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lote' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.LoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Caducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.CaducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Caducidad' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.CaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableLpnItems.SerialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serial' in table 'LpnItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLpnItems.SerialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_No_Null() As Boolean
            Return Me.IsNull(Me.tableLpnItems._No_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_No_Null()
            Me(Me.tableLpnItems._No_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLpi_IdNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.Lpi_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLpi_IdNull()
            Me(Me.tableLpnItems.Lpi_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSkuNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.SkuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSkuNull()
            Me(Me.tableLpnItems.SkuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku2Null() As Boolean
            Return Me.IsNull(Me.tableLpnItems.Sku2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku2Null()
            Me(Me.tableLpnItems.Sku2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableLpnItems.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnidadesNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.UnidadesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnidadesNull()
            Me(Me.tableLpnItems.UnidadesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpaqueNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.EmpaqueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpaqueNull()
            Me(Me.tableLpnItems.EmpaqueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReservaNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.ReservaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReservaNull()
            Me(Me.tableLpnItems.ReservaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmbalajeNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.EmbalajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmbalajeNull()
            Me(Me.tableLpnItems.EmbalajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstadoNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.EstadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstadoNull()
            Me(Me.tableLpnItems.EstadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiasNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.DiasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiasNull()
            Me(Me.tableLpnItems.DiasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLoteNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.LoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoteNull()
            Me(Me.tableLpnItems.LoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.CaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCaducidadNull()
            Me(Me.tableLpnItems.CaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNull() As Boolean
            Return Me.IsNull(Me.tableLpnItems.SerialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNull()
            Me(Me.tableLpnItems.SerialColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class OutboundOrdersRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutboundOrders As OutboundOrdersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutboundOrders = CType(Me.Table,OutboundOrdersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboIdField() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboIdFieldColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboIdField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboIdFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboIdFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboIdFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboIdFieldSpecified' in table 'OutboundOrders' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboIdFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboOrderField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboOrderFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboOrderField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboOrderFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboOrderDateField() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboOrderDateFieldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboOrderDateField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboOrderDateFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboOrderDateFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboOrderDateFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboOrderDateFieldSpecified' in table 'OutboundOrders' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboOrderDateFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property strNameField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.strNameFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'strNameField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.strNameFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property citNameField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.citNameFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'citNameField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.citNameFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oosDescriptionField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oosDescriptionFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oosDescriptionField' in table 'OutboundOrders' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oosDescriptionFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboQtyField() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboQtyFieldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboQtyField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboQtyFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboQtyFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboQtyFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboQtyFieldSpecified' in table 'OutboundOrders' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboQtyFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboQtyCsField() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboQtyCsFieldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboQtyCsField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboQtyCsFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboQtyCsFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboQtyCsFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboQtyCsFieldSpecified' in table 'OutboundOrders' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboQtyCsFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboLinesField() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboLinesFieldColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboLinesField' in table 'OutboundOrders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboLinesFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oboLinesFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrders.oboLinesFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oboLinesFieldSpecified' in table 'OutboundOrders' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrders.oboLinesFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboIdFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboIdFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboIdFieldNull()
            Me(Me.tableOutboundOrders.oboIdFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboIdFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboIdFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboIdFieldSpecifiedNull()
            Me(Me.tableOutboundOrders.oboIdFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboOrderFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboOrderFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboOrderFieldNull()
            Me(Me.tableOutboundOrders.oboOrderFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboOrderDateFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboOrderDateFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboOrderDateFieldNull()
            Me(Me.tableOutboundOrders.oboOrderDateFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboOrderDateFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboOrderDateFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboOrderDateFieldSpecifiedNull()
            Me(Me.tableOutboundOrders.oboOrderDateFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstrNameFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.strNameFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstrNameFieldNull()
            Me(Me.tableOutboundOrders.strNameFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscitNameFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.citNameFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcitNameFieldNull()
            Me(Me.tableOutboundOrders.citNameFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoosDescriptionFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oosDescriptionFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoosDescriptionFieldNull()
            Me(Me.tableOutboundOrders.oosDescriptionFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboQtyFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboQtyFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboQtyFieldNull()
            Me(Me.tableOutboundOrders.oboQtyFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboQtyFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboQtyFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboQtyFieldSpecifiedNull()
            Me(Me.tableOutboundOrders.oboQtyFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboQtyCsFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboQtyCsFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboQtyCsFieldNull()
            Me(Me.tableOutboundOrders.oboQtyCsFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboQtyCsFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboQtyCsFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboQtyCsFieldSpecifiedNull()
            Me(Me.tableOutboundOrders.oboQtyCsFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboLinesFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboLinesFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboLinesFieldNull()
            Me(Me.tableOutboundOrders.oboLinesFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoboLinesFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrders.oboLinesFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoboLinesFieldSpecifiedNull()
            Me(Me.tableOutboundOrders.oboLinesFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class OutboundOrderLinesRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutboundOrderLines As OutboundOrderLinesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutboundOrderLines = CType(Me.Table,OutboundOrderLinesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolIdField() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolIdFieldColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolIdField' in table 'OutboundOrderLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolIdFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolIdFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolIdFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolIdFieldSpecified' in table 'OutboundOrderLines' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolIdFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property maiSkuField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.maiSkuFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maiSkuField' in table 'OutboundOrderLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.maiSkuFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property maiDescriptionField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.maiDescriptionFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maiDescriptionField' in table 'OutboundOrderLines' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.maiDescriptionFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property uomDescriptionField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.uomDescriptionFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'uomDescriptionField' in table 'OutboundOrderLines' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.uomDescriptionFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolQtyField() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolQtyFieldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolQtyField' in table 'OutboundOrderLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolQtyFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolQtyFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolQtyFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolQtyFieldSpecified' in table 'OutboundOrderLines' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolQtyFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolQtyBookedField() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolQtyBookedFieldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolQtyBookedField' in table 'OutboundOrderLines' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolQtyBookedFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolQtyBookedFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolQtyBookedFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolQtyBookedFieldSpecified' in table 'OutboundOrderLines"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolQtyBookedFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolLotField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolLotFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolLotField' in table 'OutboundOrderLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolLotFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolExpiryDateField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolExpiryDateFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolExpiryDateField' in table 'OutboundOrderLines' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolExpiryDateFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolExpiryDateFieldSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolExpiryDateFieldSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolExpiryDateFieldSpecified' in table 'OutboundOrderLine"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolExpiryDateFieldSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oolSerialField() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutboundOrderLines.oolSerialFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oolSerialField' in table 'OutboundOrderLines' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOutboundOrderLines.oolSerialFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolIdFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolIdFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolIdFieldNull()
            Me(Me.tableOutboundOrderLines.oolIdFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolIdFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolIdFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolIdFieldSpecifiedNull()
            Me(Me.tableOutboundOrderLines.oolIdFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmaiSkuFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.maiSkuFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmaiSkuFieldNull()
            Me(Me.tableOutboundOrderLines.maiSkuFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmaiDescriptionFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.maiDescriptionFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmaiDescriptionFieldNull()
            Me(Me.tableOutboundOrderLines.maiDescriptionFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsuomDescriptionFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.uomDescriptionFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetuomDescriptionFieldNull()
            Me(Me.tableOutboundOrderLines.uomDescriptionFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolQtyFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolQtyFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolQtyFieldNull()
            Me(Me.tableOutboundOrderLines.oolQtyFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolQtyFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolQtyFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolQtyFieldSpecifiedNull()
            Me(Me.tableOutboundOrderLines.oolQtyFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolQtyBookedFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolQtyBookedFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolQtyBookedFieldNull()
            Me(Me.tableOutboundOrderLines.oolQtyBookedFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolQtyBookedFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolQtyBookedFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolQtyBookedFieldSpecifiedNull()
            Me(Me.tableOutboundOrderLines.oolQtyBookedFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolLotFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolLotFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolLotFieldNull()
            Me(Me.tableOutboundOrderLines.oolLotFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolExpiryDateFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolExpiryDateFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolExpiryDateFieldNull()
            Me(Me.tableOutboundOrderLines.oolExpiryDateFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolExpiryDateFieldSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolExpiryDateFieldSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolExpiryDateFieldSpecifiedNull()
            Me(Me.tableOutboundOrderLines.oolExpiryDateFieldSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoolSerialFieldNull() As Boolean
            Return Me.IsNull(Me.tableOutboundOrderLines.oolSerialFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoolSerialFieldNull()
            Me(Me.tableOutboundOrderLines.oolSerialFieldColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ColumnasRow
        Inherits Global.System.Data.DataRow
        
        Private tableColumnas As ColumnasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableColumnas = CType(Me.Table,ColumnasDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class materialesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As materialesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As materialesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As materialesRow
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
    Public Class recepciontareasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As recepciontareasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As recepciontareasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As recepciontareasRow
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
    Public Class LpnItemsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LpnItemsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LpnItemsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LpnItemsRow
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
    Public Class OutboundOrdersRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OutboundOrdersRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OutboundOrdersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OutboundOrdersRow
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
    Public Class OutboundOrderLinesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OutboundOrderLinesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OutboundOrderLinesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OutboundOrderLinesRow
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
    Public Class ColumnasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ColumnasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ColumnasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ColumnasRow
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
