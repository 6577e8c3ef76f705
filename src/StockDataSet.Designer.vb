'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("StockDataSet"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet

    Private tableDeals As DealsDataTable

    Private tableDepartmentRecord As DepartmentRecordDataTable

    Private tableGlobals As GlobalsDataTable

    Private tableHeaderTrailer As HeaderTrailerDataTable

    Private tableLowerShelfRecord As LowerShelfRecordDataTable

    Private tablePromotionHeaderMessage As PromotionHeaderMessageDataTable

    Private tablePromotionItemMessagerecords As PromotionItemMessagerecordsDataTable

    Private tablePromotionrecord As PromotionrecordDataTable

    Private tableSpecial2Record As Special2RecordDataTable

    Private tableStock As StockDataTable

    Private tableSubDepartmentRecord As SubDepartmentRecordDataTable

    Private tableSupplierRecord As SupplierRecordDataTable

    Private tableBrowseStock As BrowseStockDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Deals")) Is Nothing) Then
                MyBase.Tables.Add(New DealsDataTable(ds.Tables("Deals")))
            End If

            If (Not (ds.Tables("DepartmentRecord")) Is Nothing) Then
                MyBase.Tables.Add(New DepartmentRecordDataTable(ds.Tables("DepartmentRecord")))
            End If

            If (Not (ds.Tables("Globals")) Is Nothing) Then
                MyBase.Tables.Add(New GlobalsDataTable(ds.Tables("Globals")))
            End If

            If (Not (ds.Tables("HeaderTrailer")) Is Nothing) Then
                MyBase.Tables.Add(New HeaderTrailerDataTable(ds.Tables("HeaderTrailer")))
            End If

            If (Not (ds.Tables("LowerShelfRecord")) Is Nothing) Then
                MyBase.Tables.Add(New LowerShelfRecordDataTable(ds.Tables("LowerShelfRecord")))
            End If

            If (Not (ds.Tables("PromotionHeaderMessage")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionHeaderMessageDataTable(ds.Tables("PromotionHeaderMessage")))
            End If

            If (Not (ds.Tables("PromotionItemMessagerecords")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionItemMessagerecordsDataTable(ds.Tables("PromotionItemMessagerecords")))
            End If

            If (Not (ds.Tables("Promotionrecord")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionrecordDataTable(ds.Tables("Promotionrecord")))
            End If

            If (Not (ds.Tables("Special2Record")) Is Nothing) Then
                MyBase.Tables.Add(New Special2RecordDataTable(ds.Tables("Special2Record")))
            End If

            If (Not (ds.Tables("Stock")) Is Nothing) Then
                MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
            End If

            If (Not (ds.Tables("SubDepartmentRecord")) Is Nothing) Then
                MyBase.Tables.Add(New SubDepartmentRecordDataTable(ds.Tables("SubDepartmentRecord")))
            End If

            If (Not (ds.Tables("SupplierRecord")) Is Nothing) Then
                MyBase.Tables.Add(New SupplierRecordDataTable(ds.Tables("SupplierRecord")))
            End If

            If (Not (ds.Tables("BrowseStock")) Is Nothing) Then
                MyBase.Tables.Add(New BrowseStockDataTable(ds.Tables("BrowseStock")))
            End If

            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Deals() As DealsDataTable
        Get
            Return Me.tableDeals
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DepartmentRecord() As DepartmentRecordDataTable
        Get
            Return Me.tableDepartmentRecord
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Globals() As GlobalsDataTable
        Get
            Return Me.tableGlobals
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property HeaderTrailer() As HeaderTrailerDataTable
        Get
            Return Me.tableHeaderTrailer
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property LowerShelfRecord() As LowerShelfRecordDataTable
        Get
            Return Me.tableLowerShelfRecord
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PromotionHeaderMessage() As PromotionHeaderMessageDataTable
        Get
            Return Me.tablePromotionHeaderMessage
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PromotionItemMessagerecords() As PromotionItemMessagerecordsDataTable
        Get
            Return Me.tablePromotionItemMessagerecords
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Promotionrecord() As PromotionrecordDataTable
        Get
            Return Me.tablePromotionrecord
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Special2Record() As Special2RecordDataTable
        Get
            Return Me.tableSpecial2Record
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Stock() As StockDataTable
        Get
            Return Me.tableStock
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SubDepartmentRecord() As SubDepartmentRecordDataTable
        Get
            Return Me.tableSubDepartmentRecord
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SupplierRecord() As SupplierRecordDataTable
        Get
            Return Me.tableSupplierRecord
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property BrowseStock() As BrowseStockDataTable
        Get
            Return Me.tableBrowseStock
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As StockDataSet = CType(MyBase.Clone, StockDataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Deals")) Is Nothing) Then
                MyBase.Tables.Add(New DealsDataTable(ds.Tables("Deals")))
            End If
            If (Not (ds.Tables("DepartmentRecord")) Is Nothing) Then
                MyBase.Tables.Add(New DepartmentRecordDataTable(ds.Tables("DepartmentRecord")))
            End If
            If (Not (ds.Tables("Globals")) Is Nothing) Then
                MyBase.Tables.Add(New GlobalsDataTable(ds.Tables("Globals")))
            End If
            If (Not (ds.Tables("HeaderTrailer")) Is Nothing) Then
                MyBase.Tables.Add(New HeaderTrailerDataTable(ds.Tables("HeaderTrailer")))
            End If
            If (Not (ds.Tables("LowerShelfRecord")) Is Nothing) Then
                MyBase.Tables.Add(New LowerShelfRecordDataTable(ds.Tables("LowerShelfRecord")))
            End If
            If (Not (ds.Tables("PromotionHeaderMessage")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionHeaderMessageDataTable(ds.Tables("PromotionHeaderMessage")))
            End If
            If (Not (ds.Tables("PromotionItemMessagerecords")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionItemMessagerecordsDataTable(ds.Tables("PromotionItemMessagerecords")))
            End If
            If (Not (ds.Tables("Promotionrecord")) Is Nothing) Then
                MyBase.Tables.Add(New PromotionrecordDataTable(ds.Tables("Promotionrecord")))
            End If
            If (Not (ds.Tables("Special2Record")) Is Nothing) Then
                MyBase.Tables.Add(New Special2RecordDataTable(ds.Tables("Special2Record")))
            End If
            If (Not (ds.Tables("Stock")) Is Nothing) Then
                MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
            End If
            If (Not (ds.Tables("SubDepartmentRecord")) Is Nothing) Then
                MyBase.Tables.Add(New SubDepartmentRecordDataTable(ds.Tables("SubDepartmentRecord")))
            End If
            If (Not (ds.Tables("SupplierRecord")) Is Nothing) Then
                MyBase.Tables.Add(New SupplierRecordDataTable(ds.Tables("SupplierRecord")))
            End If
            If (Not (ds.Tables("BrowseStock")) Is Nothing) Then
                MyBase.Tables.Add(New BrowseStockDataTable(ds.Tables("BrowseStock")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDeals = CType(MyBase.Tables("Deals"), DealsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDeals) Is Nothing) Then
                Me.tableDeals.InitVars()
            End If
        End If
        Me.tableDepartmentRecord = CType(MyBase.Tables("DepartmentRecord"), DepartmentRecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDepartmentRecord) Is Nothing) Then
                Me.tableDepartmentRecord.InitVars()
            End If
        End If
        Me.tableGlobals = CType(MyBase.Tables("Globals"), GlobalsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableGlobals) Is Nothing) Then
                Me.tableGlobals.InitVars()
            End If
        End If
        Me.tableHeaderTrailer = CType(MyBase.Tables("HeaderTrailer"), HeaderTrailerDataTable)
        If (initTable = True) Then
            If (Not (Me.tableHeaderTrailer) Is Nothing) Then
                Me.tableHeaderTrailer.InitVars()
            End If
        End If
        Me.tableLowerShelfRecord = CType(MyBase.Tables("LowerShelfRecord"), LowerShelfRecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tableLowerShelfRecord) Is Nothing) Then
                Me.tableLowerShelfRecord.InitVars()
            End If
        End If
        Me.tablePromotionHeaderMessage = CType(MyBase.Tables("PromotionHeaderMessage"), PromotionHeaderMessageDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePromotionHeaderMessage) Is Nothing) Then
                Me.tablePromotionHeaderMessage.InitVars()
            End If
        End If
        Me.tablePromotionItemMessagerecords = CType(MyBase.Tables("PromotionItemMessagerecords"), PromotionItemMessagerecordsDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePromotionItemMessagerecords) Is Nothing) Then
                Me.tablePromotionItemMessagerecords.InitVars()
            End If
        End If
        Me.tablePromotionrecord = CType(MyBase.Tables("Promotionrecord"), PromotionrecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePromotionrecord) Is Nothing) Then
                Me.tablePromotionrecord.InitVars()
            End If
        End If
        Me.tableSpecial2Record = CType(MyBase.Tables("Special2Record"), Special2RecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSpecial2Record) Is Nothing) Then
                Me.tableSpecial2Record.InitVars()
            End If
        End If
        Me.tableStock = CType(MyBase.Tables("Stock"), StockDataTable)
        If (initTable = True) Then
            If (Not (Me.tableStock) Is Nothing) Then
                Me.tableStock.InitVars()
            End If
        End If
        Me.tableSubDepartmentRecord = CType(MyBase.Tables("SubDepartmentRecord"), SubDepartmentRecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSubDepartmentRecord) Is Nothing) Then
                Me.tableSubDepartmentRecord.InitVars()
            End If
        End If
        Me.tableSupplierRecord = CType(MyBase.Tables("SupplierRecord"), SupplierRecordDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSupplierRecord) Is Nothing) Then
                Me.tableSupplierRecord.InitVars()
            End If
        End If
        Me.tableBrowseStock = CType(MyBase.Tables("BrowseStock"), BrowseStockDataTable)
        If (initTable = True) Then
            If (Not (Me.tableBrowseStock) Is Nothing) Then
                Me.tableBrowseStock.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "StockDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/StockDataSet.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDeals = New DealsDataTable()
        MyBase.Tables.Add(Me.tableDeals)
        Me.tableDepartmentRecord = New DepartmentRecordDataTable()
        MyBase.Tables.Add(Me.tableDepartmentRecord)
        Me.tableGlobals = New GlobalsDataTable()
        MyBase.Tables.Add(Me.tableGlobals)
        Me.tableHeaderTrailer = New HeaderTrailerDataTable()
        MyBase.Tables.Add(Me.tableHeaderTrailer)
        Me.tableLowerShelfRecord = New LowerShelfRecordDataTable()
        MyBase.Tables.Add(Me.tableLowerShelfRecord)
        Me.tablePromotionHeaderMessage = New PromotionHeaderMessageDataTable()
        MyBase.Tables.Add(Me.tablePromotionHeaderMessage)
        Me.tablePromotionItemMessagerecords = New PromotionItemMessagerecordsDataTable()
        MyBase.Tables.Add(Me.tablePromotionItemMessagerecords)
        Me.tablePromotionrecord = New PromotionrecordDataTable()
        MyBase.Tables.Add(Me.tablePromotionrecord)
        Me.tableSpecial2Record = New Special2RecordDataTable()
        MyBase.Tables.Add(Me.tableSpecial2Record)
        Me.tableStock = New StockDataTable()
        MyBase.Tables.Add(Me.tableStock)
        Me.tableSubDepartmentRecord = New SubDepartmentRecordDataTable()
        MyBase.Tables.Add(Me.tableSubDepartmentRecord)
        Me.tableSupplierRecord = New SupplierRecordDataTable()
        MyBase.Tables.Add(Me.tableSupplierRecord)
        Me.tableBrowseStock = New BrowseStockDataTable()
        MyBase.Tables.Add(Me.tableBrowseStock)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeDeals() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeDepartmentRecord() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeGlobals() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeHeaderTrailer() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeLowerShelfRecord() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePromotionHeaderMessage() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePromotionItemMessagerecords() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePromotionrecord() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSpecial2Record() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeStock() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSubDepartmentRecord() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSupplierRecord() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeBrowseStock() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As StockDataSet = New StockDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class DealsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnID As Global.System.Data.DataColumn

        Private columnRecordIdentifier As Global.System.Data.DataColumn

        Private columnOrderCode As Global.System.Data.DataColumn

        Private columnPLU As Global.System.Data.DataColumn

        Private columnDealCartonCost As Global.System.Data.DataColumn

        Private columnDealStartDate As Global.System.Data.DataColumn

        Private columnDealEndDate As Global.System.Data.DataColumn

        Private columnDateCreated As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Deals"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RecordIdentifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordIdentifier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PLUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLU
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DealCartonCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealCartonCost
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DealStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealStartDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DealEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealEndDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateCreated
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DealsRow
            Get
                Return CType(Me.Rows(index), DealsRow)
            End Get
        End Property

        Public Event DealsRowChanging As DealsRowChangeEventHandler

        Public Event DealsRowChanged As DealsRowChangeEventHandler

        Public Event DealsRowDeleting As DealsRowChangeEventHandler

        Public Event DealsRowDeleted As DealsRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddDealsRow(ByVal row As DealsRow)
            Me.Rows.Add(row)
        End Sub

    End Class

End Class
