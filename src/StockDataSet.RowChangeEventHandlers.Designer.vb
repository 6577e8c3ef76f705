Partial Public Class StockDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BrowseStockRowChangeEventHandler(ByVal sender As Object, ByVal e As BrowseStockRowChangeEvent)
    
    Public Delegate Sub DealsRowChangeEventHandler(ByVal sender As Object, ByVal e As DealsRowChangeEvent)
    
    Public Delegate Sub DepartmentRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As DepartmentRecordRowChangeEvent)
    
    Public Delegate Sub GlobalsRowChangeEventHandler(ByVal sender As Object, ByVal e As GlobalsRowChangeEvent)
    
    Public Delegate Sub HeaderTrailerRowChangeEventHandler(ByVal sender As Object, ByVal e As HeaderTrailerRowChangeEvent)
    
    Public Delegate Sub LowerShelfRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As LowerShelfRecordRowChangeEvent)
    
    Public Delegate Sub PromotionHeaderMessageRowChangeEventHandler(ByVal sender As Object, ByVal e As PromotionHeaderMessageRowChangeEvent)
    
    Public Delegate Sub PromotionItemMessagerecordsRowChangeEventHandler(ByVal sender As Object, ByVal e As PromotionItemMessagerecordsRowChangeEvent)
    
    Public Delegate Sub PromotionrecordRowChangeEventHandler(ByVal sender As Object, ByVal e As PromotionrecordRowChangeEvent)
    
    Public Delegate Sub Special2RecordRowChangeEventHandler(ByVal sender As Object, ByVal e As Special2RecordRowChangeEvent)
    
    Public Delegate Sub StockRowChangeEventHandler(ByVal sender As Object, ByVal e As StockRowChangeEvent)
    
    Public Delegate Sub SubDepartmentRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As SubDepartmentRecordRowChangeEvent)
    
    Public Delegate Sub SupplierRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As SupplierRecordRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubDepartmentRecordRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SubDepartmentRecordRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubDepartmentRecordRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubDepartmentRecordRow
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SupplierRecordRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SupplierRecordRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SupplierRecordRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SupplierRecordRow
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BrowseStockRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BrowseStockRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BrowseStockRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BrowseStockRow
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
