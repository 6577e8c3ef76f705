Option Strict Off
Option Explicit On

Imports System

Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PromotionItemMessagerecordsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionItemMessagerecords.PromotionSellEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellEnd' in table 'PromotionItemMessagerecords' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionItemMessagerecords.PromotionSellEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordIdentifierNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.RecordIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordIdentifierNull()
            Me(Me.tablePromotionItemMessagerecords.RecordIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.OrderCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderCodeNull()
            Me(Me.tablePromotionItemMessagerecords.OrderCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessageNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.MessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessageNull()
            Me(Me.tablePromotionItemMessagerecords.MessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_DateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_DateNull()
            Me(Me.tablePromotionItemMessagerecords.DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLUNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PLUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLUNull()
            Me(Me.tablePromotionItemMessagerecords.PLUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionCartonCostNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PromotionCartonCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionCartonCostNull()
            Me(Me.tablePromotionItemMessagerecords.PromotionCartonCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostStartDateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.CostStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostStartDateNull()
            Me(Me.tablePromotionItemMessagerecords.CostStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostEndDateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.CostEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostEndDateNull()
            Me(Me.tablePromotionItemMessagerecords.CostEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionRetailMultipleNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PromotionRetailMultipleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionRetailMultipleNull()
            Me(Me.tablePromotionItemMessagerecords.PromotionRetailMultipleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellPriceNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PromotionSellPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellPriceNull()
            Me(Me.tablePromotionItemMessagerecords.PromotionSellPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellStartNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PromotionSellStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellStartNull()
            Me(Me.tablePromotionItemMessagerecords.PromotionSellStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellEndNull() As Boolean
            Return Me.IsNull(Me.tablePromotionItemMessagerecords.PromotionSellEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellEndNull()
            Me(Me.tablePromotionItemMessagerecords.PromotionSellEndColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PromotionrecordRow
        Inherits Global.System.Data.DataRow
        
        Private tablePromotionrecord As PromotionrecordDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePromotionrecord = CType(Me.Table,PromotionrecordDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePromotionrecord.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePromotionrecord.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.RecordIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordIdentifier' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.RecordIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLU() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PLUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLU' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PLUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionCartonCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PromotionCartonCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionCartonCost' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PromotionCartonCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoststartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.CoststartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoststartDate' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.CoststartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.CostEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostEndDate' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.CostEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionRetailMultiple() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PromotionRetailMultipleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionRetailMultiple' in table 'Promotionrecord' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PromotionRetailMultipleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PromotionSellPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellPrice' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PromotionSellPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellstart() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PromotionSellstartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellstart' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PromotionSellstartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PromotionSellEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tablePromotionrecord.PromotionSellEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PromotionSellEnd' in table 'Promotionrecord' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePromotionrecord.PromotionSellEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordIdentifierNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.RecordIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordIdentifierNull()
            Me(Me.tablePromotionrecord.RecordIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.OrderCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderCodeNull()
            Me(Me.tablePromotionrecord.OrderCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLUNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PLUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLUNull()
            Me(Me.tablePromotionrecord.PLUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionCartonCostNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PromotionCartonCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionCartonCostNull()
            Me(Me.tablePromotionrecord.PromotionCartonCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoststartDateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.CoststartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoststartDateNull()
            Me(Me.tablePromotionrecord.CoststartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostEndDateNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.CostEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostEndDateNull()
            Me(Me.tablePromotionrecord.CostEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionRetailMultipleNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PromotionRetailMultipleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionRetailMultipleNull()
            Me(Me.tablePromotionrecord.PromotionRetailMultipleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellPriceNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PromotionSellPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellPriceNull()
            Me(Me.tablePromotionrecord.PromotionSellPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellstartNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PromotionSellstartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellstartNull()
            Me(Me.tablePromotionrecord.PromotionSellstartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPromotionSellEndNull() As Boolean
            Return Me.IsNull(Me.tablePromotionrecord.PromotionSellEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPromotionSellEndNull()
            Me(Me.tablePromotionrecord.PromotionSellEndColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Special2RecordRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpecial2Record As Special2RecordDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSpecial2Record = CType(Me.Table,Special2RecordDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSpecial2Record.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSpecial2Record.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordIdentifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.RecordIdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordIdentifier' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.RecordIdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.OrderCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCode' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.OrderCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLU() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.PLUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLU' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.PLUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special2CartonCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.Special2CartonCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special2CartonCost' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.Special2CartonCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoststartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.CoststartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoststartDate' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.CoststartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostEndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.CostEndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostEndDate' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.CostEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special2RetailMultiple() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.Special2RetailMultipleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special2RetailMultiple' in table 'Special2Record' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.Special2RetailMultipleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special2SellPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.Special2SellPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special2SellPrice' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.Special2SellPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special2Sellstart() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.Special2SellstartColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special2Sellstart' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.Special2SellstartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special2SellEnd() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial2Record.Special2SellEndColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special2SellEnd' in table 'Special2Record' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial2Record.Special2SellEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.RecordIdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordIdentifierNull()
            Me(Me.tableSpecial2Record.RecordIdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.OrderCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderCodeNull()
            Me(Me.tableSpecial2Record.OrderCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLUNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.PLUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLUNull()
            Me(Me.tableSpecial2Record.PLUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial2CartonCostNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.Special2CartonCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial2CartonCostNull()
            Me(Me.tableSpecial2Record.Special2CartonCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoststartDateNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.CoststartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoststartDateNull()
            Me(Me.tableSpecial2Record.CoststartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostEndDateNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.CostEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostEndDateNull()
            Me(Me.tableSpecial2Record.CostEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial2RetailMultipleNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.Special2RetailMultipleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial2RetailMultipleNull()
            Me(Me.tableSpecial2Record.Special2RetailMultipleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial2SellPriceNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.Special2SellPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial2SellPriceNull()
            Me(Me.tableSpecial2Record.Special2SellPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial2SellstartNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.Special2SellstartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial2SellstartNull()
            Me(Me.tableSpecial2Record.Special2SellstartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial2SellEndNull() As Boolean
            Return Me.IsNull(Me.tableSpecial2Record.Special2SellEndColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial2SellEndNull()
            Me(Me.tableSpecial2Record.Special2SellEndColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
