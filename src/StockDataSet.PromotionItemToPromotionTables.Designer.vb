Option Strict Off
Option Explicit On

Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PromotionItemMessagerecordsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPromotionItemMessagerecordsRow(ByVal RecordIdentifier As String, ByVal OrderCode As String, ByVal Message As String, ByVal _Date As Date, ByVal PLU As Double, ByVal PromotionCartonCost As Decimal, ByVal CostStartDate As String, ByVal CostEndDate As String, ByVal PromotionRetailMultiple As Integer, ByVal PromotionSellPrice As Decimal, ByVal PromotionSellStart As String, ByVal PromotionSellEnd As String) As PromotionItemMessagerecordsRow
            Dim rowPromotionItemMessagerecordsRow As PromotionItemMessagerecordsRow = CType(Me.NewRow,PromotionItemMessagerecordsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RecordIdentifier, OrderCode, Message, _Date, PLU, PromotionCartonCost, CostStartDate, CostEndDate, PromotionRetailMultiple, PromotionSellPrice, PromotionSellStart, PromotionSellEnd}
            rowPromotionItemMessagerecordsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPromotionItemMessagerecordsRow)
            Return rowPromotionItemMessagerecordsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PromotionItemMessagerecordsRow
            Return CType(Me.Rows.Find(New Object() {ID}),PromotionItemMessagerecordsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PromotionItemMessagerecordsDataTable = CType(MyBase.Clone,PromotionItemMessagerecordsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PromotionItemMessagerecordsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnRecordIdentifier = MyBase.Columns("RecordIdentifier")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnMessage = MyBase.Columns("Message")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnPromotionCartonCost = MyBase.Columns("PromotionCartonCost")
            Me.columnCostStartDate = MyBase.Columns("CostStartDate")
            Me.columnCostEndDate = MyBase.Columns("CostEndDate")
            Me.columnPromotionRetailMultiple = MyBase.Columns("PromotionRetailMultiple")
            Me.columnPromotionSellPrice = MyBase.Columns("PromotionSellPrice")
            Me.columnPromotionSellStart = MyBase.Columns("PromotionSellStart")
            Me.columnPromotionSellEnd = MyBase.Columns("PromotionSellEnd")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnRecordIdentifier = New Global.System.Data.DataColumn("RecordIdentifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordIdentifier)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnMessage = New Global.System.Data.DataColumn("Message", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessage)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "_Date")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnPromotionCartonCost = New Global.System.Data.DataColumn("PromotionCartonCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionCartonCost)
            Me.columnCostStartDate = New Global.System.Data.DataColumn("CostStartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostStartDate)
            Me.columnCostEndDate = New Global.System.Data.DataColumn("CostEndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostEndDate)
            Me.columnPromotionRetailMultiple = New Global.System.Data.DataColumn("PromotionRetailMultiple", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionRetailMultiple)
            Me.columnPromotionSellPrice = New Global.System.Data.DataColumn("PromotionSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellPrice)
            Me.columnPromotionSellStart = New Global.System.Data.DataColumn("PromotionSellStart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellStart)
            Me.columnPromotionSellEnd = New Global.System.Data.DataColumn("PromotionSellEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellEnd)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnRecordIdentifier.MaxLength = 2
            Me.columnOrderCode.MaxLength = 25
            Me.columnMessage.MaxLength = 100
            Me.columnCostStartDate.MaxLength = 14
            Me.columnCostEndDate.MaxLength = 14
            Me.columnPromotionSellStart.MaxLength = 14
            Me.columnPromotionSellEnd.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPromotionItemMessagerecordsRow() As PromotionItemMessagerecordsRow
            Return CType(Me.NewRow,PromotionItemMessagerecordsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PromotionItemMessagerecordsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PromotionItemMessagerecordsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PromotionItemMessagerecordsRowChangedEvent) Is Nothing) Then
                RaiseEvent PromotionItemMessagerecordsRowChanged(Me, New PromotionItemMessagerecordsRowChangeEvent(CType(e.Row,PromotionItemMessagerecordsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PromotionItemMessagerecordsRowChangingEvent) Is Nothing) Then
                RaiseEvent PromotionItemMessagerecordsRowChanging(Me, New PromotionItemMessagerecordsRowChangeEvent(CType(e.Row,PromotionItemMessagerecordsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PromotionItemMessagerecordsRowDeletedEvent) Is Nothing) Then
                RaiseEvent PromotionItemMessagerecordsRowDeleted(Me, New PromotionItemMessagerecordsRowChangeEvent(CType(e.Row,PromotionItemMessagerecordsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PromotionItemMessagerecordsRowDeletingEvent) Is Nothing) Then
                RaiseEvent PromotionItemMessagerecordsRowDeleting(Me, New PromotionItemMessagerecordsRowChangeEvent(CType(e.Row,PromotionItemMessagerecordsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePromotionItemMessagerecordsRow(ByVal row As PromotionItemMessagerecordsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As StockDataSet = New StockDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PromotionItemMessagerecordsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PromotionrecordDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnRecordIdentifier As Global.System.Data.DataColumn
        
        Private columnOrderCode As Global.System.Data.DataColumn
        
        Private columnPLU As Global.System.Data.DataColumn
        
        Private columnPromotionCartonCost As Global.System.Data.DataColumn
        
        Private columnCoststartDate As Global.System.Data.DataColumn
        
        Private columnCostEndDate As Global.System.Data.DataColumn
        
        Private columnPromotionRetailMultiple As Global.System.Data.DataColumn
        
        Private columnPromotionSellPrice As Global.System.Data.DataColumn
        
        Private columnPromotionSellstart As Global.System.Data.DataColumn
        
        Private columnPromotionSellEnd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Promotionrecord"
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
        Public ReadOnly Property RecordIdentifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordIdentifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PromotionCartonCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPromotionCartonCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CoststartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoststartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PromotionRetailMultipleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPromotionRetailMultiple
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PromotionSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPromotionSellPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PromotionSellstartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPromotionSellstart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PromotionSellEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPromotionSellEnd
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PromotionrecordRow
            Get
                Return CType(Me.Rows(index),PromotionrecordRow)
            End Get
        End Property
        
        Public Event PromotionrecordRowChanging As PromotionrecordRowChangeEventHandler
        
        Public Event PromotionrecordRowChanged As PromotionrecordRowChangeEventHandler
        
        Public Event PromotionrecordRowDeleting As PromotionrecordRowChangeEventHandler
        
        Public Event PromotionrecordRowDeleted As PromotionrecordRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPromotionrecordRow(ByVal row As PromotionrecordRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPromotionrecordRow( _
                    ByVal RecordIdentifier As String,  _
                    ByVal OrderCode As String,  _
                    ByVal PLU As Double,  _
                    ByVal PromotionCartonCost As Decimal,  _
                    ByVal CoststartDate As String,  _
                    ByVal CostEndDate As String,  _
                    ByVal PromotionRetailMultiple As String,  _
                    ByVal PromotionSellPrice As Decimal,  _
                    ByVal PromotionSellstart As String,  _
                    ByVal PromotionSellEnd As String) As PromotionrecordRow
            Dim rowPromotionrecordRow As PromotionrecordRow = CType(Me.NewRow,PromotionrecordRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RecordIdentifier, OrderCode, PLU, PromotionCartonCost, CoststartDate, CostEndDate, PromotionRetailMultiple, PromotionSellPrice, PromotionSellstart, PromotionSellEnd}
            rowPromotionrecordRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPromotionrecordRow)
            Return rowPromotionrecordRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PromotionrecordRow
            Return CType(Me.Rows.Find(New Object() {ID}),PromotionrecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PromotionrecordDataTable = CType(MyBase.Clone,PromotionrecordDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PromotionrecordDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnRecordIdentifier = MyBase.Columns("RecordIdentifier")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnPromotionCartonCost = MyBase.Columns("PromotionCartonCost")
            Me.columnCoststartDate = MyBase.Columns("CoststartDate")
            Me.columnCostEndDate = MyBase.Columns("CostEndDate")
            Me.columnPromotionRetailMultiple = MyBase.Columns("PromotionRetailMultiple")
            Me.columnPromotionSellPrice = MyBase.Columns("PromotionSellPrice")
            Me.columnPromotionSellstart = MyBase.Columns("PromotionSellstart")
            Me.columnPromotionSellEnd = MyBase.Columns("PromotionSellEnd")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnRecordIdentifier = New Global.System.Data.DataColumn("RecordIdentifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordIdentifier)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnPromotionCartonCost = New Global.System.Data.DataColumn("PromotionCartonCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionCartonCost)
            Me.columnCoststartDate = New Global.System.Data.DataColumn("CoststartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoststartDate)
            Me.columnCostEndDate = New Global.System.Data.DataColumn("CostEndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostEndDate)
            Me.columnPromotionRetailMultiple = New Global.System.Data.DataColumn("PromotionRetailMultiple", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionRetailMultiple)
            Me.columnPromotionSellPrice = New Global.System.Data.DataColumn("PromotionSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellPrice)
            Me.columnPromotionSellstart = New Global.System.Data.DataColumn("PromotionSellstart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellstart)
            Me.columnPromotionSellEnd = New Global.System.Data.DataColumn("PromotionSellEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotionSellEnd)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnRecordIdentifier.MaxLength = 1
            Me.columnOrderCode.MaxLength = 10
            Me.columnCoststartDate.MaxLength = 10
            Me.columnCostEndDate.MaxLength = 10
            Me.columnPromotionRetailMultiple.MaxLength = 10
            Me.columnPromotionSellstart.MaxLength = 10
            Me.columnPromotionSellEnd.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPromotionrecordRow() As PromotionrecordRow
            Return CType(Me.NewRow,PromotionrecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PromotionrecordRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PromotionrecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PromotionrecordRowChangedEvent) Is Nothing) Then
                RaiseEvent PromotionrecordRowChanged(Me, New PromotionrecordRowChangeEvent(CType(e.Row,PromotionrecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PromotionrecordRowChangingEvent) Is Nothing) Then
                RaiseEvent PromotionrecordRowChanging(Me, New PromotionrecordRowChangeEvent(CType(e.Row,PromotionrecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PromotionrecordRowDeletedEvent) Is Nothing) Then
                RaiseEvent PromotionrecordRowDeleted(Me, New PromotionrecordRowChangeEvent(CType(e.Row,PromotionrecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PromotionrecordRowDeletingEvent) Is Nothing) Then
                RaiseEvent PromotionrecordRowDeleting(Me, New PromotionrecordRowChangeEvent(CType(e.Row,PromotionrecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePromotionrecordRow(ByVal row As PromotionrecordRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As StockDataSet = New StockDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "PromotionrecordDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
End Class
