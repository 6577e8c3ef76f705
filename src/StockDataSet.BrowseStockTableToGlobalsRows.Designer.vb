Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BrowseStockDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As BrowseStockRow
            Get
                Return CType(Me.Rows(index),BrowseStockRow)
            End Get
        End Property
        
        Public Event BrowseStockRowChanging As BrowseStockRowChangeEventHandler
        
        Public Event BrowseStockRowChanged As BrowseStockRowChangeEventHandler
        
        Public Event BrowseStockRowDeleting As BrowseStockRowChangeEventHandler
        
        Public Event BrowseStockRowDeleted As BrowseStockRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBrowseStockRow(ByVal row As BrowseStockRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBrowseStockRow(ByVal OrderCode As String, ByVal _Sub_Dept As String, ByVal PLU As Double, ByVal Description As String, ByVal PackSize As String, ByVal CartonQty As Integer, ByVal Cartoncost As Decimal, ByVal RRP As Decimal, ByVal MinOrderQty As Integer, ByVal GSTCode As String, ByVal FreightFeeValue As Double, ByVal freightFeeFlag As String, ByVal InObnevel As Short, ByVal CostMatch As Short, ByVal PriceMatch As Short, ByVal Price As Decimal, ByVal ObnevelCtnCost As Decimal, ByVal NoSpecial As Boolean, ByVal NoPriceDecrease As Boolean, ByVal ShortDesc As String) As BrowseStockRow
            Dim rowBrowseStockRow As BrowseStockRow = CType(Me.NewRow,BrowseStockRow)
            Dim columnValuesArray() As Object = New Object() {OrderCode, _Sub_Dept, PLU, Description, PackSize, CartonQty, Cartoncost, RRP, MinOrderQty, GSTCode, FreightFeeValue, freightFeeFlag, InObnevel, CostMatch, PriceMatch, Price, ObnevelCtnCost, NoSpecial, NoPriceDecrease, ShortDesc}
            rowBrowseStockRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBrowseStockRow)
            Return rowBrowseStockRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BrowseStockDataTable = CType(MyBase.Clone,BrowseStockDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BrowseStockDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me._columnSub_Dept = MyBase.Columns("Sub-Dept")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPackSize = MyBase.Columns("PackSize")
            Me.columnCartonQty = MyBase.Columns("CartonQty")
            Me.columnCartoncost = MyBase.Columns("Cartoncost")
            Me.columnRRP = MyBase.Columns("RRP")
            Me.columnMinOrderQty = MyBase.Columns("MinOrderQty")
            Me.columnGSTCode = MyBase.Columns("GSTCode")
            Me.columnFreightFeeValue = MyBase.Columns("FreightFeeValue")
            Me.columnfreightFeeFlag = MyBase.Columns("freightFeeFlag")
            Me.columnInObnevel = MyBase.Columns("InObnevel")
            Me.columnCostMatch = MyBase.Columns("CostMatch")
            Me.columnPriceMatch = MyBase.Columns("PriceMatch")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnObnevelCtnCost = MyBase.Columns("ObnevelCtnCost")
            Me.columnNoSpecial = MyBase.Columns("NoSpecial")
            Me.columnNoPriceDecrease = MyBase.Columns("NoPriceDecrease")
            Me.columnShortDesc = MyBase.Columns("ShortDesc")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me._columnSub_Dept = New Global.System.Data.DataColumn("Sub-Dept", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "_Sub_Dept")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "_Sub_DeptColumn")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnSub_Dept")
            Me._columnSub_Dept.ExtendedProperties.Add("Generator_UserColumnName", "Sub-Dept")
            MyBase.Columns.Add(Me._columnSub_Dept)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPackSize = New Global.System.Data.DataColumn("PackSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackSize)
            Me.columnCartonQty = New Global.System.Data.DataColumn("CartonQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCartonQty)
            Me.columnCartoncost = New Global.System.Data.DataColumn("Cartoncost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCartoncost)
            Me.columnRRP = New Global.System.Data.DataColumn("RRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRP)
            Me.columnMinOrderQty = New Global.System.Data.DataColumn("MinOrderQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinOrderQty)
            Me.columnGSTCode = New Global.System.Data.DataColumn("GSTCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTCode)
            Me.columnFreightFeeValue = New Global.System.Data.DataColumn("FreightFeeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreightFeeValue)
            Me.columnfreightFeeFlag = New Global.System.Data.DataColumn("freightFeeFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfreightFeeFlag)
            Me.columnInObnevel = New Global.System.Data.DataColumn("InObnevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInObnevel)
            Me.columnCostMatch = New Global.System.Data.DataColumn("CostMatch", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostMatch)
            Me.columnPriceMatch = New Global.System.Data.DataColumn("PriceMatch", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceMatch)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnObnevelCtnCost = New Global.System.Data.DataColumn("ObnevelCtnCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObnevelCtnCost)
            Me.columnNoSpecial = New Global.System.Data.DataColumn("NoSpecial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoSpecial)
            Me.columnNoPriceDecrease = New Global.System.Data.DataColumn("NoPriceDecrease", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoPriceDecrease)
            Me.columnShortDesc = New Global.System.Data.DataColumn("ShortDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortDesc)
            Me.columnOrderCode.MaxLength = 15
            Me._columnSub_Dept.MaxLength = 15
            Me.columnDescription.MaxLength = 40
            Me.columnPackSize.MaxLength = 9
            Me.columnGSTCode.MaxLength = 4
            Me.columnfreightFeeFlag.MaxLength = 2
            Me.columnObnevelCtnCost.ReadOnly = true
            Me.columnShortDesc.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBrowseStockRow() As BrowseStockRow
            Return CType(Me.NewRow,BrowseStockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BrowseStockRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BrowseStockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BrowseStockRowChangedEvent) Is Nothing) Then
                RaiseEvent BrowseStockRowChanged(Me, New BrowseStockRowChangeEvent(CType(e.Row,BrowseStockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BrowseStockRowChangingEvent) Is Nothing) Then
                RaiseEvent BrowseStockRowChanging(Me, New BrowseStockRowChangeEvent(CType(e.Row,BrowseStockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BrowseStockRowDeletedEvent) Is Nothing) Then
                RaiseEvent BrowseStockRowDeleted(Me, New BrowseStockRowChangeEvent(CType(e.Row,BrowseStockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BrowseStockRowDeletingEvent) Is Nothing) Then
                RaiseEvent BrowseStockRowDeleting(Me, New BrowseStockRowChangeEvent(CType(e.Row,BrowseStockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBrowseStockRow(ByVal row As BrowseStockRow)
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
            attribute2.FixedValue = "BrowseStockDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
        
        Private Sub BrowseStockDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.PLUColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DealsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDeals As DealsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDeals = CType(Me.Table,DealsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDeals.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDeals.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeals.RecordIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordIdentifier' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.RecordIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeals.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLU() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeals.PLUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLU' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.PLUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealCartonCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDeals.DealCartonCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealCartonCost' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.DealCartonCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealStartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeals.DealStartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealStartDate' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.DealStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeals.DealEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealEndDate' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.DealEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeals.DateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'Deals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeals.DateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableDeals.RecordIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordIdentifierNull()
            Me(Me.tableDeals.RecordIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableDeals.OrderCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderCodeNull()
            Me(Me.tableDeals.OrderCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLUNull() As Boolean
            Return Me.IsNull(Me.tableDeals.PLUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLUNull()
            Me(Me.tableDeals.PLUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealCartonCostNull() As Boolean
            Return Me.IsNull(Me.tableDeals.DealCartonCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealCartonCostNull()
            Me(Me.tableDeals.DealCartonCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealStartDateNull() As Boolean
            Return Me.IsNull(Me.tableDeals.DealStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealStartDateNull()
            Me(Me.tableDeals.DealStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealEndDateNull() As Boolean
            Return Me.IsNull(Me.tableDeals.DealEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealEndDateNull()
            Me(Me.tableDeals.DealEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableDeals.DateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateCreatedNull()
            Me(Me.tableDeals.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DepartmentRecordRow
        Inherits Global.System.Data.DataRow
        
        Private tableDepartmentRecord As DepartmentRecordDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDepartmentRecord = CType(Me.Table,DepartmentRecordDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDepartmentRecord.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDepartmentRecord.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepartmentCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDepartmentRecord.DepartmentCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentCode' in table 'DepartmentRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDepartmentRecord.DepartmentCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepartmentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDepartmentRecord.DepartmentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepartmentName' in table 'DepartmentRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDepartmentRecord.DepartmentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDepartmentRecord.UpdatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedDate' in table 'DepartmentRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDepartmentRecord.UpdatedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepartmentCodeNull() As Boolean
            Return Me.IsNull(Me.tableDepartmentRecord.DepartmentCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepartmentCodeNull()
            Me(Me.tableDepartmentRecord.DepartmentCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepartmentNameNull() As Boolean
            Return Me.IsNull(Me.tableDepartmentRecord.DepartmentNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepartmentNameNull()
            Me(Me.tableDepartmentRecord.DepartmentNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdatedDateNull() As Boolean
            Return Me.IsNull(Me.tableDepartmentRecord.UpdatedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdatedDateNull()
            Me(Me.tableDepartmentRecord.UpdatedDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GlobalsRow
        Inherits Global.System.Data.DataRow
        
        Private tableGlobals As GlobalsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGlobals = CType(Me.Table,GlobalsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Item() As String
            Get
                Try 
                    Return CType(Me(Me.tableGlobals.ItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Item' in table 'Globals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGlobals.ItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Property() As String
            Get
                Try 
                    Return CType(Me(Me.tableGlobals.PropertyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Property' in table 'Globals' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGlobals.PropertyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNull() As Boolean
            Return Me.IsNull(Me.tableGlobals.ItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNull()
            Me(Me.tableGlobals.ItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PropertyNull() As Boolean
            Return Me.IsNull(Me.tableGlobals.PropertyColumn)
        End Function
        
    End Class
    
End Class
