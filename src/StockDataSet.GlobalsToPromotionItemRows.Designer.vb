Option Strict Off
Option Explicit On

Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GlobalsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PropertyNull()
            Me(Me.tableGlobals.PropertyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class HeaderTrailerRow
        Inherits Global.System.Data.DataRow
        
        Private tableHeaderTrailer As HeaderTrailerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHeaderTrailer = CType(Me.Table,HeaderTrailerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableHeaderTrailer.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableHeaderTrailer.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableHeaderTrailer.CreatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedDate' in table 'HeaderTrailer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHeaderTrailer.CreatedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableHeaderTrailer.HostDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HostDate' in table 'HeaderTrailer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHeaderTrailer.HostDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableHeaderTrailer.HostTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HostTime' in table 'HeaderTrailer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHeaderTrailer.HostTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HostFileIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableHeaderTrailer.HostFileIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HostFileIdentifier' in table 'HeaderTrailer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHeaderTrailer.HostFileIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoOfRecords() As String
            Get
                Try 
                    Return CType(Me(Me.tableHeaderTrailer.NoOfRecordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoOfRecords' in table 'HeaderTrailer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHeaderTrailer.NoOfRecordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreatedDateNull() As Boolean
            Return Me.IsNull(Me.tableHeaderTrailer.CreatedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreatedDateNull()
            Me(Me.tableHeaderTrailer.CreatedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostDateNull() As Boolean
            Return Me.IsNull(Me.tableHeaderTrailer.HostDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostDateNull()
            Me(Me.tableHeaderTrailer.HostDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostTimeNull() As Boolean
            Return Me.IsNull(Me.tableHeaderTrailer.HostTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostTimeNull()
            Me(Me.tableHeaderTrailer.HostTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostFileIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableHeaderTrailer.HostFileIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostFileIdentifierNull()
            Me(Me.tableHeaderTrailer.HostFileIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoOfRecordsNull() As Boolean
            Return Me.IsNull(Me.tableHeaderTrailer.NoOfRecordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoOfRecordsNull()
            Me(Me.tableHeaderTrailer.NoOfRecordsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LowerShelfRecordRow
        Inherits Global.System.Data.DataRow
        
        Private tableLowerShelfRecord As LowerShelfRecordDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLowerShelfRecord = CType(Me.Table,LowerShelfRecordDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableLowerShelfRecord.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableLowerShelfRecord.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.RecordIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordIdentifier' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.RecordIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLU() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.PLUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLU' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.PLUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LowerShelfPriceMultiple() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.LowerShelfPriceMultipleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LowerShelfPriceMultiple' in table 'LowerShelfRecord' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.LowerShelfPriceMultipleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LowerShelfPricesell() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.LowerShelfPricesellColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LowerShelfPricesell' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.LowerShelfPricesellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SellstartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.SellstartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellstartDate' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.SellstartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SellEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.SellEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellEndDate' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.SellEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLowerShelfRecord.CreatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedDate' in table 'LowerShelfRecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLowerShelfRecord.CreatedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.RecordIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordIdentifierNull()
            Me(Me.tableLowerShelfRecord.RecordIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.OrderCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderCodeNull()
            Me(Me.tableLowerShelfRecord.OrderCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLUNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.PLUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLUNull()
            Me(Me.tableLowerShelfRecord.PLUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLowerShelfPriceMultipleNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.LowerShelfPriceMultipleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLowerShelfPriceMultipleNull()
            Me(Me.tableLowerShelfRecord.LowerShelfPriceMultipleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLowerShelfPricesellNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.LowerShelfPricesellColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLowerShelfPricesellNull()
            Me(Me.tableLowerShelfRecord.LowerShelfPricesellColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSellstartDateNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.SellstartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSellstartDateNull()
            Me(Me.tableLowerShelfRecord.SellstartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSellEndDateNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.SellEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSellEndDateNull()
            Me(Me.tableLowerShelfRecord.SellEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreatedDateNull() As Boolean
            Return Me.IsNull(Me.tableLowerShelfRecord.CreatedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreatedDateNull()
            Me(Me.tableLowerShelfRecord.CreatedDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PromotionHeaderMessageRow
        Inherits Global.System.Data.DataRow
        
        Private tablePromotionHeaderMessage As PromotionHeaderMessageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePromotionHeaderMessage = CType(Me.Table,PromotionHeaderMessageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePromotionHeaderMessage.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePromotionHeaderMessage.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePromotionHeaderMessage.CreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreationDate' in table 'PromotionHeaderMessage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionHeaderMessage.CreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecorIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionHeaderMessage.RecorIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecorIdentifier' in table 'PromotionHeaderMessage' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionHeaderMessage.RecorIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Message() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionHeaderMessage.MessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Message' in table 'PromotionHeaderMessage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionHeaderMessage.MessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreationDateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionHeaderMessage.CreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreationDateNull()
            Me(Me.tablePromotionHeaderMessage.CreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecorIdentifierNull() As Boolean
            Return Me.IsNull(Me.tablePromotionHeaderMessage.RecorIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecorIdentifierNull()
            Me(Me.tablePromotionHeaderMessage.RecorIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessageNull() As Boolean
            Return Me.IsNull(Me.tablePromotionHeaderMessage.MessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessageNull()
            Me(Me.tablePromotionHeaderMessage.MessageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PromotionItemMessagerecordsRow
        Inherits Global.System.Data.DataRow
        
        Private tablePromotionItemMessagerecords As PromotionItemMessagerecordsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePromotionItemMessagerecords = CType(Me.Table,PromotionItemMessagerecordsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePromotionItemMessagerecords.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.RecordIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordIdentifier' in table 'PromotionItemMessagerecords' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.RecordIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'PromotionItemMessagerecords' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Message() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.MessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Message' in table 'PromotionItemMessagerecords' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.MessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'PromotionItemMessagerecords' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLU() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PLUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLU' in table 'PromotionItemMessagerecords' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PLUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionCartonCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PromotionCartonCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionCartonCost' in table 'PromotionItemMessagerecords' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PromotionCartonCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostStartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.CostStartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostStartDate' in table 'PromotionItemMessagerecords' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.CostStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.CostEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostEndDate' in table 'PromotionItemMessagerecords' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.CostEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionRetailMultiple() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PromotionRetailMultipleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionRetailMultiple' in table 'PromotionItemMessagerecords"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PromotionRetailMultipleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PromotionSellPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellPrice' in table 'PromotionItemMessagerecords' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PromotionSellPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellStart() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PromotionSellStartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellStart' in table 'PromotionItemMessagerecords' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PromotionSellStartColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
