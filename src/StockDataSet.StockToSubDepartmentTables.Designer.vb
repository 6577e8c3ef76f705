Option Strict Off
Option Explicit On

Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StockDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStockRow(ByVal row As StockRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStockRow( _
                    ByVal OrderCode As String,  _
                    ByVal PLU As Double,  _
                    ByVal ItemType As String,  _
                    ByVal WSTCode As String,  _
                    ByVal Department As String,  _
                    ByVal _Sub_Dept As String,  _
                    ByVal Supplier As String,  _
                    ByVal Description As String,  _
                    ByVal PackSize As String,  _
                    ByVal ShortDesc As String,  _
                    ByVal MinOrderQty As Integer,  _
                    ByVal CartonQty As Integer,  _
                    ByVal Cartoncost As Decimal,  _
                    ByVal RRPMultiple As String,  _
                    ByVal RRP As Decimal,  _
                    ByVal SmallLabel As String,  _
                    ByVal NumberOfLabels As Integer,  _
                    ByVal WeighFlag As String,  _
                    ByVal ReportGroup1 As String,  _
                    ByVal ReportGroup2 As String,  _
                    ByVal Family As String,  _
                    ByVal PLUActive As String,  _
                    ByVal SuggestedRetailPrice As Decimal,  _
                    ByVal GSTCode As String,  _
                    ByVal GSTValue As Decimal,  _
                    ByVal FreightFeeValue As Double,  _
                    ByVal freightFeeFlag As String,  _
                    ByVal LicenceFeeValue As Double,  _
                    ByVal LicenceFeeFlag As String,  _
                    ByVal serviceFeeValue As Double,  _
                    ByVal ServiceFeeFlag As String,  _
                    ByVal PartCaseFeeValue As Double,  _
                    ByVal PartCaseFeeFlag As String,  _
                    ByVal NotforSaleFlag As String,  _
                    ByVal EnterQtyFlag As String,  _
                    ByVal EnterPriceFlag As String,  _
                    ByVal RangeIndicator As String,  _
                    ByVal PrimaryPLU As String,  _
                    ByVal SubSection As String,  _
                    ByVal SupplierReference As String,  _
                    ByVal PalletQty As Integer,  _
                    ByVal ScaleItem As String,  _
                    ByVal WstExclusiveCartonCost As Double,  _
                    ByVal CostChangeTypeIndicator As String,  _
                    ByVal RecordIdentifier As String,  _
                    ByVal DateEdited As Date,  _
                    ByVal DateCreated As Date) As StockRow
            Dim rowStockRow As StockRow = CType(Me.NewRow,StockRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, OrderCode, PLU, ItemType, WSTCode, Department, _Sub_Dept, Supplier, Description, PackSize, ShortDesc, MinOrderQty, CartonQty, Cartoncost, RRPMultiple, RRP, SmallLabel, NumberOfLabels, WeighFlag, ReportGroup1, ReportGroup2, Family, PLUActive, SuggestedRetailPrice, GSTCode, GSTValue, FreightFeeValue, freightFeeFlag, LicenceFeeValue, LicenceFeeFlag, serviceFeeValue, ServiceFeeFlag, PartCaseFeeValue, PartCaseFeeFlag, NotforSaleFlag, EnterQtyFlag, EnterPriceFlag, RangeIndicator, PrimaryPLU, SubSection, SupplierReference, PalletQty, ScaleItem, WstExclusiveCartonCost, CostChangeTypeIndicator, RecordIdentifier, DateEdited, DateCreated}
            rowStockRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStockRow)
            Return rowStockRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As StockRow
            Return CType(Me.Rows.Find(New Object() {ID}),StockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StockDataTable = CType(MyBase.Clone,StockDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StockDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnItemType = MyBase.Columns("ItemType")
            Me.columnWSTCode = MyBase.Columns("WSTCode")
            Me.columnDepartment = MyBase.Columns("Department")
            Me._columnSub_Dept = MyBase.Columns("Sub-Dept")
            Me.columnSupplier = MyBase.Columns("Supplier")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPackSize = MyBase.Columns("PackSize")
            Me.columnShortDesc = MyBase.Columns("ShortDesc")
            Me.columnMinOrderQty = MyBase.Columns("MinOrderQty")
            Me.columnCartonQty = MyBase.Columns("CartonQty")
            Me.columnCartoncost = MyBase.Columns("Cartoncost")
            Me.columnRRPMultiple = MyBase.Columns("RRPMultiple")
            Me.columnRRP = MyBase.Columns("RRP")
            Me.columnSmallLabel = MyBase.Columns("SmallLabel")
            Me.columnNumberOfLabels = MyBase.Columns("NumberOfLabels")
            Me.columnWeighFlag = MyBase.Columns("WeighFlag")
            Me.columnReportGroup1 = MyBase.Columns("ReportGroup1")
            Me.columnReportGroup2 = MyBase.Columns("ReportGroup2")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnPLUActive = MyBase.Columns("PLUActive")
            Me.columnSuggestedRetailPrice = MyBase.Columns("SuggestedRetailPrice")
            Me.columnGSTCode = MyBase.Columns("GSTCode")
            Me.columnGSTValue = MyBase.Columns("GSTValue")
            Me.columnFreightFeeValue = MyBase.Columns("FreightFeeValue")
            Me.columnfreightFeeFlag = MyBase.Columns("freightFeeFlag")
            Me.columnLicenceFeeValue = MyBase.Columns("LicenceFeeValue")
            Me.columnLicenceFeeFlag = MyBase.Columns("LicenceFeeFlag")
            Me.columnserviceFeeValue = MyBase.Columns("serviceFeeValue")
            Me.columnServiceFeeFlag = MyBase.Columns("ServiceFeeFlag")
            Me.columnPartCaseFeeValue = MyBase.Columns("PartCaseFeeValue")
            Me.columnPartCaseFeeFlag = MyBase.Columns("PartCaseFeeFlag")
            Me.columnNotforSaleFlag = MyBase.Columns("NotforSaleFlag")
            Me.columnEnterQtyFlag = MyBase.Columns("EnterQtyFlag")
            Me.columnEnterPriceFlag = MyBase.Columns("EnterPriceFlag")
            Me.columnRangeIndicator = MyBase.Columns("RangeIndicator")
            Me.columnPrimaryPLU = MyBase.Columns("PrimaryPLU")
            Me.columnSubSection = MyBase.Columns("SubSection")
            Me.columnSupplierReference = MyBase.Columns("SupplierReference")
            Me.columnPalletQty = MyBase.Columns("PalletQty")
            Me.columnScaleItem = MyBase.Columns("ScaleItem")
            Me.columnWstExclusiveCartonCost = MyBase.Columns("WstExclusiveCartonCost")
            Me.columnCostChangeTypeIndicator = MyBase.Columns("CostChangeTypeIndicator")
            Me.columnRecordIdentifier = MyBase.Columns("RecordIdentifier")
            Me.columnDateEdited = MyBase.Columns("DateEdited")
            Me.columnDateCreated = MyBase.Columns("DateCreated")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnItemType = New Global.System.Data.DataColumn("ItemType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemType)
            Me.columnWSTCode = New Global.System.Data.DataColumn("WSTCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWSTCode)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment)
            Me._columnSub_Dept = New Global.System.Data.DataColumn("Sub-Dept", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "_Sub_Dept")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "_Sub_DeptColumn")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnSub_Dept")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_UserColumnName", "Sub-Dept")
            MyBase.Columns.Add(Me._columnSub_Dept)
            Me.columnSupplier = New Global.System.Data.DataColumn("Supplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPackSize = New Global.System.Data.DataColumn("PackSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackSize)
            Me.columnShortDesc = New Global.System.Data.DataColumn("ShortDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortDesc)
            Me.columnMinOrderQty = New Global.System.Data.DataColumn("MinOrderQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinOrderQty)
            Me.columnCartonQty = New Global.System.Data.DataColumn("CartonQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCartonQty)
            Me.columnCartoncost = New Global.System.Data.DataColumn("Cartoncost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCartoncost)
            Me.columnRRPMultiple = New Global.System.Data.DataColumn("RRPMultiple", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRPMultiple)
            Me.columnRRP = New Global.System.Data.DataColumn("RRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRP)
            Me.columnSmallLabel = New Global.System.Data.DataColumn("SmallLabel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmallLabel)
            Me.columnNumberOfLabels = New Global.System.Data.DataColumn("NumberOfLabels", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOfLabels)
            Me.columnWeighFlag = New Global.System.Data.DataColumn("WeighFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeighFlag)
            Me.columnReportGroup1 = New Global.System.Data.DataColumn("ReportGroup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportGroup1)
            Me.columnReportGroup2 = New Global.System.Data.DataColumn("ReportGroup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportGroup2)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnPLUActive = New Global.System.Data.DataColumn("PLUActive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLUActive)
            Me.columnSuggestedRetailPrice = New Global.System.Data.DataColumn("SuggestedRetailPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuggestedRetailPrice)
            Me.columnGSTCode = New Global.System.Data.DataColumn("GSTCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTCode)
            Me.columnGSTValue = New Global.System.Data.DataColumn("GSTValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTValue)
            Me.columnFreightFeeValue = New Global.System.Data.DataColumn("FreightFeeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreightFeeValue)
            Me.columnfreightFeeFlag = New Global.System.Data.DataColumn("freightFeeFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfreightFeeFlag)
            Me.columnLicenceFeeValue = New Global.System.Data.DataColumn("LicenceFeeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenceFeeValue)
            Me.columnLicenceFeeFlag = New Global.System.Data.DataColumn("LicenceFeeFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenceFeeFlag)
            Me.columnserviceFeeValue = New Global.System.Data.DataColumn("serviceFeeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserviceFeeValue)
            Me.columnServiceFeeFlag = New Global.System.Data.DataColumn("ServiceFeeFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceFeeFlag)
            Me.columnPartCaseFeeValue = New Global.System.Data.DataColumn("PartCaseFeeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartCaseFeeValue)
            Me.columnPartCaseFeeFlag = New Global.System.Data.DataColumn("PartCaseFeeFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartCaseFeeFlag)
            Me.columnNotforSaleFlag = New Global.System.Data.DataColumn("NotforSaleFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotforSaleFlag)
            Me.columnEnterQtyFlag = New Global.System.Data.DataColumn("EnterQtyFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnterQtyFlag)
            Me.columnEnterPriceFlag = New Global.System.Data.DataColumn("EnterPriceFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnterPriceFlag)
            Me.columnRangeIndicator = New Global.System.Data.DataColumn("RangeIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRangeIndicator)
            Me.columnPrimaryPLU = New Global.System.Data.DataColumn("PrimaryPLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryPLU)
            Me.columnSubSection = New Global.System.Data.DataColumn("SubSection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubSection)
            Me.columnSupplierReference = New Global.System.Data.DataColumn("SupplierReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierReference)
            Me.columnPalletQty = New Global.System.Data.DataColumn("PalletQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPalletQty)
            Me.columnScaleItem = New Global.System.Data.DataColumn("ScaleItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaleItem)
            Me.columnWstExclusiveCartonCost = New Global.System.Data.DataColumn("WstExclusiveCartonCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWstExclusiveCartonCost)
            Me.columnCostChangeTypeIndicator = New Global.System.Data.DataColumn("CostChangeTypeIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostChangeTypeIndicator)
            Me.columnRecordIdentifier = New Global.System.Data.DataColumn("RecordIdentifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordIdentifier)
            Me.columnDateEdited = New Global.System.Data.DataColumn("DateEdited", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEdited)
            Me.columnDateCreated = New Global.System.Data.DataColumn("DateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateCreated)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnOrderCode.MaxLength = 15
            Me.columnItemType.MaxLength = 2
            Me.columnWSTCode.MaxLength = 9
            Me.columnDepartment.MaxLength = 15
            Me._columnSub_Dept.MaxLength = 15
            Me.columnSupplier.MaxLength = 20
            Me.columnDescription.MaxLength = 40
            Me.columnPackSize.MaxLength = 9
            Me.columnShortDesc.MaxLength = 20
            Me.columnRRPMultiple.MaxLength = 4
            Me.columnSmallLabel.MaxLength = 3
            Me.columnWeighFlag.MaxLength = 3
            Me.columnReportGroup1.MaxLength = 15
            Me.columnReportGroup2.MaxLength = 15
            Me.columnFamily.MaxLength = 9
            Me.columnPLUActive.MaxLength = 4
            Me.columnGSTCode.MaxLength = 4
            Me.columnfreightFeeFlag.MaxLength = 2
            Me.columnLicenceFeeFlag.MaxLength = 2
            Me.columnServiceFeeFlag.MaxLength = 2
            Me.columnPartCaseFeeFlag.MaxLength = 2
            Me.columnNotforSaleFlag.MaxLength = 2
            Me.columnEnterQtyFlag.MaxLength = 2
            Me.columnEnterPriceFlag.MaxLength = 9
            Me.columnRangeIndicator.MaxLength = 9
            Me.columnPrimaryPLU.MaxLength = 20
            Me.columnSubSection.MaxLength = 9
            Me.columnSupplierReference.MaxLength = 20
            Me.columnScaleItem.MaxLength = 2
            Me.columnCostChangeTypeIndicator.MaxLength = 1
            Me.columnRecordIdentifier.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStockRow() As StockRow
            Return CType(Me.NewRow,StockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StockRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent StockRowChanged(Me, New StockRowChangeEvent(CType(e.Row,StockRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent StockRowChanging(Me, New StockRowChangeEvent(CType(e.Row,StockRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent StockRowDeleted(Me, New StockRowChangeEvent(CType(e.Row,StockRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent StockRowDeleting(Me, New StockRowChangeEvent(CType(e.Row,StockRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockRow(ByVal row As StockRow)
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
            attribute2.FixedValue = "StockDataTable"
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
    Partial Public Class SubDepartmentRecordDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDepartmentcode As Global.System.Data.DataColumn
        
        Private columnSubDepartmentcode As Global.System.Data.DataColumn
        
        Private columnSubDepartmentName As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SubDepartmentRecord"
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
        Public ReadOnly Property DepartmentcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubDepartmentcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubDepartmentcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubDepartmentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubDepartmentName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SubDepartmentRecordRow
            Get
                Return CType(Me.Rows(index),SubDepartmentRecordRow)
            End Get
        End Property
        
        Public Event SubDepartmentRecordRowChanging As SubDepartmentRecordRowChangeEventHandler
        
        Public Event SubDepartmentRecordRowChanged As SubDepartmentRecordRowChangeEventHandler
        
        Public Event SubDepartmentRecordRowDeleting As SubDepartmentRecordRowChangeEventHandler
        
    End Class
    
End Class
