Option Strict Off
Option Explicit On

Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Special2RecordDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnRecordIdentifier As Global.System.Data.DataColumn
        
        Private columnOrderCode As Global.System.Data.DataColumn
        
        Private columnPLU As Global.System.Data.DataColumn
        
        Private columnSpecial2CartonCost As Global.System.Data.DataColumn
        
        Private columnCoststartDate As Global.System.Data.DataColumn
        
        Private columnCostEndDate As Global.System.Data.DataColumn
        
        Private columnSpecial2RetailMultiple As Global.System.Data.DataColumn
        
        Private columnSpecial2SellPrice As Global.System.Data.DataColumn
        
        Private columnSpecial2Sellstart As Global.System.Data.DataColumn
        
        Private columnSpecial2SellEnd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Special2Record"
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
        Public ReadOnly Property Special2CartonCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial2CartonCost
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
        Public ReadOnly Property Special2RetailMultipleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial2RetailMultiple
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Special2SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial2SellPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Special2SellstartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial2Sellstart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Special2SellEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial2SellEnd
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Special2RecordRow
            Get
                Return CType(Me.Rows(index),Special2RecordRow)
            End Get
        End Property
        
        Public Event Special2RecordRowChanging As Special2RecordRowChangeEventHandler
        
        Public Event Special2RecordRowChanged As Special2RecordRowChangeEventHandler
        
        Public Event Special2RecordRowDeleting As Special2RecordRowChangeEventHandler
        
        Public Event Special2RecordRowDeleted As Special2RecordRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSpecial2RecordRow(ByVal row As Special2RecordRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSpecial2RecordRow( _
                    ByVal RecordIdentifier As String,  _
                    ByVal OrderCode As String,  _
                    ByVal PLU As Double,  _
                    ByVal Special2CartonCost As Decimal,  _
                    ByVal CoststartDate As String,  _
                    ByVal CostEndDate As String,  _
                    ByVal Special2RetailMultiple As Integer,  _
                    ByVal Special2SellPrice As Decimal,  _
                    ByVal Special2Sellstart As String,  _
                    ByVal Special2SellEnd As String) As Special2RecordRow
            Dim rowSpecial2RecordRow As Special2RecordRow = CType(Me.NewRow,Special2RecordRow)
            rowSpecial2RecordRow.ItemArray = New Object() {Nothing, RecordIdentifier, OrderCode, PLU, Special2CartonCost, CoststartDate, CostEndDate, Special2RetailMultiple, Special2SellPrice, Special2Sellstart, Special2SellEnd}
            Me.Rows.Add(rowSpecial2RecordRow)
            Return rowSpecial2RecordRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As Special2RecordRow
            Return CType(Me.Rows.Find(New Object() {ID}),Special2RecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Special2RecordDataTable = CType(MyBase.Clone,Special2RecordDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Special2RecordDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnRecordIdentifier = MyBase.Columns("RecordIdentifier")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnSpecial2CartonCost = MyBase.Columns("Special2CartonCost")
            Me.columnCoststartDate = MyBase.Columns("CoststartDate")
            Me.columnCostEndDate = MyBase.Columns("CostEndDate")
            Me.columnSpecial2RetailMultiple = MyBase.Columns("Special2RetailMultiple")
            Me.columnSpecial2SellPrice = MyBase.Columns("Special2SellPrice")
            Me.columnSpecial2Sellstart = MyBase.Columns("Special2Sellstart")
            Me.columnSpecial2SellEnd = MyBase.Columns("Special2SellEnd")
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
            Me.columnSpecial2CartonCost = New Global.System.Data.DataColumn("Special2CartonCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecial2CartonCost)
            Me.columnCoststartDate = New Global.System.Data.DataColumn("CoststartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoststartDate)
            Me.columnCostEndDate = New Global.System.Data.DataColumn("CostEndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostEndDate)
            Me.columnSpecial2RetailMultiple = New Global.System.Data.DataColumn("Special2RetailMultiple", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecial2RetailMultiple)
            Me.columnSpecial2SellPrice = New Global.System.Data.DataColumn("Special2SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecial2SellPrice)
            Me.columnSpecial2Sellstart = New Global.System.Data.DataColumn("Special2Sellstart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecial2Sellstart)
            Me.columnSpecial2SellEnd = New Global.System.Data.DataColumn("Special2SellEnd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecial2SellEnd)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnRecordIdentifier.MaxLength = 1
            Me.columnOrderCode.MaxLength = 10
            Me.columnCoststartDate.MaxLength = 10
            Me.columnCostEndDate.MaxLength = 10
            Me.columnSpecial2Sellstart.MaxLength = 10
            Me.columnSpecial2SellEnd.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSpecial2RecordRow() As Special2RecordRow
            Return CType(Me.NewRow,Special2RecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Special2RecordRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Special2RecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Special2RecordRowChangedEvent) Is Nothing) Then
                RaiseEvent Special2RecordRowChanged(Me, New Special2RecordRowChangeEvent(CType(e.Row,Special2RecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Special2RecordRowChangingEvent) Is Nothing) Then
                RaiseEvent Special2RecordRowChanging(Me, New Special2RecordRowChangeEvent(CType(e.Row,Special2RecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Special2RecordRowDeletedEvent) Is Nothing) Then
                RaiseEvent Special2RecordRowDeleted(Me, New Special2RecordRowChangeEvent(CType(e.Row,Special2RecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Special2RecordRowDeletingEvent) Is Nothing) Then
                RaiseEvent Special2RecordRowDeleting(Me, New Special2RecordRowChangeEvent(CType(e.Row,Special2RecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSpecial2RecordRow(ByVal row As Special2RecordRow)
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
            attribute2.FixedValue = "Special2RecordDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class StockDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnOrderCode As Global.System.Data.DataColumn
        
        Private columnPLU As Global.System.Data.DataColumn
        
        Private columnItemType As Global.System.Data.DataColumn
        
        Private columnWSTCode As Global.System.Data.DataColumn
        
        Private columnDepartment As Global.System.Data.DataColumn
        
        Private _columnSub_Dept As Global.System.Data.DataColumn
        
        Private columnSupplier As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnPackSize As Global.System.Data.DataColumn
        
        Private columnShortDesc As Global.System.Data.DataColumn
        
        Private columnMinOrderQty As Global.System.Data.DataColumn
        
        Private columnCartonQty As Global.System.Data.DataColumn
        
        Private columnCartoncost As Global.System.Data.DataColumn
        
        Private columnRRPMultiple As Global.System.Data.DataColumn
        
        Private columnRRP As Global.System.Data.DataColumn
        
        Private columnSmallLabel As Global.System.Data.DataColumn
        
        Private columnNumberOfLabels As Global.System.Data.DataColumn
        
        Private columnWeighFlag As Global.System.Data.DataColumn
        
        Private columnReportGroup1 As Global.System.Data.DataColumn
        
        Private columnReportGroup2 As Global.System.Data.DataColumn
        
        Private columnFamily As Global.System.Data.DataColumn
        
        Private columnPLUActive As Global.System.Data.DataColumn
        
        Private columnSuggestedRetailPrice As Global.System.Data.DataColumn
        
        Private columnGSTCode As Global.System.Data.DataColumn
        
        Private columnGSTValue As Global.System.Data.DataColumn
        
        Private columnFreightFeeValue As Global.System.Data.DataColumn
        
        Private columnfreightFeeFlag As Global.System.Data.DataColumn
        
        Private columnLicenceFeeValue As Global.System.Data.DataColumn
        
        Private columnLicenceFeeFlag As Global.System.Data.DataColumn
        
        Private columnserviceFeeValue As Global.System.Data.DataColumn
        
        Private columnServiceFeeFlag As Global.System.Data.DataColumn
        
        Private columnPartCaseFeeValue As Global.System.Data.DataColumn
        
        Private columnPartCaseFeeFlag As Global.System.Data.DataColumn
        
        Private columnNotforSaleFlag As Global.System.Data.DataColumn
        
        Private columnEnterQtyFlag As Global.System.Data.DataColumn
        
        Private columnEnterPriceFlag As Global.System.Data.DataColumn
        
        Private columnRangeIndicator As Global.System.Data.DataColumn
        
        Private columnPrimaryPLU As Global.System.Data.DataColumn
        
        Private columnSubSection As Global.System.Data.DataColumn
        
        Private columnSupplierReference As Global.System.Data.DataColumn
        
        Private columnPalletQty As Global.System.Data.DataColumn
        
        Private columnScaleItem As Global.System.Data.DataColumn
        
        Private columnWstExclusiveCartonCost As Global.System.Data.DataColumn
        
        Private columnCostChangeTypeIndicator As Global.System.Data.DataColumn
        
        Private columnRecordIdentifier As Global.System.Data.DataColumn
        
        Private columnDateEdited As Global.System.Data.DataColumn
        
        Private columnDateCreated As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Stock"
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
        Public ReadOnly Property ItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WSTCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWSTCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _Sub_DeptColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnSub_Dept
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShortDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinOrderQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinOrderQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CartonQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCartonQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CartoncostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCartoncost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RRPMultipleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRPMultiple
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RRPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SmallLabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmallLabel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumberOfLabelsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfLabels
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeighFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeighFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportGroup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportGroup1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportGroup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportGroup2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLUActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLUActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SuggestedRetailPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuggestedRetailPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreightFeeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreightFeeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property freightFeeFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfreightFeeFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LicenceFeeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenceFeeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LicenceFeeFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenceFeeFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property serviceFeeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserviceFeeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServiceFeeFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceFeeFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartCaseFeeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartCaseFeeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartCaseFeeFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartCaseFeeFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotforSaleFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotforSaleFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnterQtyFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnterQtyFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnterPriceFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnterPriceFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RangeIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRangeIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrimaryPLUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryPLU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubSectionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubSection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierReference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PalletQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPalletQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScaleItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaleItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WstExclusiveCartonCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWstExclusiveCartonCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostChangeTypeIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostChangeTypeIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecordIdentifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordIdentifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateEditedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateEdited
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateCreated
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As StockRow
            Get
                Return CType(Me.Rows(index),StockRow)
            End Get
        End Property
        
        Public Event StockRowChanging As StockRowChangeEventHandler
        
        Public Event StockRowChanged As StockRowChangeEventHandler
        
        Public Event StockRowDeleting As StockRowChangeEventHandler
        
        Public Event StockRowDeleted As StockRowChangeEventHandler
        
    End Class
    
End Class
