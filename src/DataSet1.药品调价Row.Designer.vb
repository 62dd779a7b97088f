Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 交班Row
        Inherits Global.System.Data.DataRow
        
        Private table交班 As 交班DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table交班 = CType(Me.Table,交班DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table交班.IDColumn),Integer)
            End Get
            Set
                Me(Me.table交班.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 交班号() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.交班号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““交班号””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.交班号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 收费员() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.收费员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““收费员””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.收费员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 起始票号() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.起始票号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““起始票号””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.起始票号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 终止票号() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.终止票号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““终止票号””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.终止票号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 开票份数() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.开票份数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““开票份数””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.开票份数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 退票份数() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.退票份数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““退票份数””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.退票份数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 记账份数() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.记账份数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““记账份数””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.记账份数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 记账回收份数() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.记账回收份数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““记账回收份数””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.记账回收份数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 开票金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table交班.开票金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““开票金额””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.开票金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 退票金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table交班.退票金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““退票金额””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.退票金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 记账金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table交班.记账金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““交班””中列““记账金额””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table交班.记账金额Column) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''表示来自表 '项目收费字典' 的类型化数据行。
    '''</summary>
    Partial Public Class 项目收费字典Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 零售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table项目收费字典.零售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““项目收费字典””中列““零售价””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table项目收费字典.零售价Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存底限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table项目收费字典.库存底限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““项目收费字典””中列““库存底限””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table项目收费字典.库存底限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table项目收费字典.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““项目收费字典””中列““管理员””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table项目收费字典.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目类型Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.项目类型Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目类型Null()
            Me(Me.table项目收费字典.项目类型Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table项目收费字典.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is助记码Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.助记码Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set助记码Null()
            Me(Me.table项目收费字典.助记码Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table项目收费字典.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table项目收费字典.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table项目收费字典.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is零售价Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.零售价Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set零售价Null()
            Me(Me.table项目收费字典.零售价Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存底限Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.库存底限Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存底限Null()
            Me(Me.table项目收费字典.库存底限Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table项目收费字典.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table项目收费字典.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''表示来自表 '药品利润' 的类型化数据行。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 药品利润Row
        Inherits Global.System.Data.DataRow
        
        Private table药品利润 As 药品利润DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table药品利润 = CType(Me.Table,药品利润DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table药品利润.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““项目名称””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table药品利润.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““规格””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table药品利润.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““单位””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table药品利润.数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““数量””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 合计金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品利润.合计金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““合计金额””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.合计金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table药品利润.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品利润””中列““管理员””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品利润.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table药品利润.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table药品利润.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table药品利润.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table药品利润.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table药品利润.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table药品利润.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is数量Null() As Boolean
            Return Me.IsNull(Me.table药品利润.数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set数量Null()
            Me(Me.table药品利润.数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is合计金额Null() As Boolean
            Return Me.IsNull(Me.table药品利润.合计金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set合计金额Null()
            Me(Me.table药品利润.合计金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table药品利润.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table药品利润.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''表示来自表 '药品调价' 的类型化数据行。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 药品调价Row
        Inherits Global.System.Data.DataRow
        
        Private table药品调价 As 药品调价DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table药品调价 = CType(Me.Table,药品调价DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 调价日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table药品调价.调价日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““调价日期””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.调价日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table药品调价.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““项目名称””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table药品调价.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““规格””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table药品调价.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““单位””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table药品调价.库存数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““库存数量””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.库存数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 生产厂家() As String
            Get
                Try 
                    Return CType(Me(Me.table药品调价.生产厂家Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““生产厂家””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.生产厂家Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 调价前() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品调价.调价前Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““调价前””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.调价前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 调价后() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品调价.调价后Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““调价后””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.调价后Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 盈亏金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品调价.盈亏金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““盈亏金额””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.盈亏金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table药品调价.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品调价””中列““管理员””的值为 DBNull。",e)
                End Try
            End Get
            Set
                Me(Me.table药品调价.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is调价日期Null() As Boolean
            Return Me.IsNull(Me.table药品调价.调价日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set调价日期Null()
            Me(Me.table药品调价.调价日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table药品调价.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table药品调价.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table药品调价.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table药品调价.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table药品调价.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table药品调价.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存数量Null() As Boolean
            Return Me.IsNull(Me.table药品调价.库存数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存数量Null()
            Me(Me.table药品调价.库存数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table药品调价.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table药品调价.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is调价前Null() As Boolean
            Return Me.IsNull(Me.table药品调价.调价前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set调价前Null()
            Me(Me.table药品调价.调价前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is调价后Null() As Boolean
            Return Me.IsNull(Me.table药品调价.调价后Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set调价后Null()
            Me(Me.table药品调价.调价后Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is盈亏金额Null() As Boolean
            Return Me.IsNull(Me.table药品调价.盈亏金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set盈亏金额Null()
            Me(Me.table药品调价.盈亏金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table药品调价.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table药品调价.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
