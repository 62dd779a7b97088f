Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 交班Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 记账回收金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table交班.记账回收金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""交班""中列""记账回收金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table交班.记账回收金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 实收金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table交班.实收金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""交班""中列""实收金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table交班.实收金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 交班日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table交班.交班日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""交班""中列""交班日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table交班.交班日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table交班.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""交班""中列""管理员""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table交班.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is交班号Null() As Boolean
            Return Me.IsNull(Me.table交班.交班号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set交班号Null()
            Me(Me.table交班.交班号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is收费员Null() As Boolean
            Return Me.IsNull(Me.table交班.收费员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set收费员Null()
            Me(Me.table交班.收费员Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is起始票号Null() As Boolean
            Return Me.IsNull(Me.table交班.起始票号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set起始票号Null()
            Me(Me.table交班.起始票号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is终止票号Null() As Boolean
            Return Me.IsNull(Me.table交班.终止票号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set终止票号Null()
            Me(Me.table交班.终止票号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is开票份数Null() As Boolean
            Return Me.IsNull(Me.table交班.开票份数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set开票份数Null()
            Me(Me.table交班.开票份数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is退票份数Null() As Boolean
            Return Me.IsNull(Me.table交班.退票份数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set退票份数Null()
            Me(Me.table交班.退票份数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is记账份数Null() As Boolean
            Return Me.IsNull(Me.table交班.记账份数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set记账份数Null()
            Me(Me.table交班.记账份数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is记账回收份数Null() As Boolean
            Return Me.IsNull(Me.table交班.记账回收份数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set记账回收份数Null()
            Me(Me.table交班.记账回收份数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is开票金额Null() As Boolean
            Return Me.IsNull(Me.table交班.开票金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set开票金额Null()
            Me(Me.table交班.开票金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is退票金额Null() As Boolean
            Return Me.IsNull(Me.table交班.退票金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set退票金额Null()
            Me(Me.table交班.退票金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is记账金额Null() As Boolean
            Return Me.IsNull(Me.table交班.记账金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set记账金额Null()
            Me(Me.table交班.记账金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is记账回收金额Null() As Boolean
            Return Me.IsNull(Me.table交班.记账回收金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set记账回收金额Null()
            Me(Me.table交班.记账回收金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is实收金额Null() As Boolean
            Return Me.IsNull(Me.table交班.实收金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set实收金额Null()
            Me(Me.table交班.实收金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is交班日期Null() As Boolean
            Return Me.IsNull(Me.table交班.交班日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set交班日期Null()
            Me(Me.table交班.交班日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table交班.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table交班.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 库存明细Row
        Inherits Global.System.Data.DataRow
        
        Private table库存明细 As 库存明细DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table库存明细 = CType(Me.Table,库存明细DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table库存明细.IDColumn),Integer)
            End Get
            Set
                Me(Me.table库存明细.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 供药单位() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.供药单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""供药单位""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.供药单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目类型() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.项目类型Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""项目类型""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.项目类型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""项目名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 批号() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.批号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""批号""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.批号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 有效日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table库存明细.有效日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""有效日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.有效日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 生产厂家() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.生产厂家Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""生产厂家""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.生产厂家Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""规格""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""单位""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存明细.库存数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""库存数量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.库存数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目ID() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.项目IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""项目ID""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.项目IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存底限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存明细.库存底限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""库存底限""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.库存底限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 助记码() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.助记码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""助记码""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.助记码Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table库存明细.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存明细""中列""管理员""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存明细.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is供药单位Null() As Boolean
            Return Me.IsNull(Me.table库存明细.供药单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set供药单位Null()
            Me(Me.table库存明细.供药单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目类型Null() As Boolean
            Return Me.IsNull(Me.table库存明细.项目类型Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目类型Null()
            Me(Me.table库存明细.项目类型Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table库存明细.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table库存明细.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is批号Null() As Boolean
            Return Me.IsNull(Me.table库存明细.批号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set批号Null()
            Me(Me.table库存明细.批号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is有效日期Null() As Boolean
            Return Me.IsNull(Me.table库存明细.有效日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set有效日期Null()
            Me(Me.table库存明细.有效日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table库存明细.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table库存明细.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table库存明细.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table库存明细.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table库存明细.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table库存明细.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存数量Null() As Boolean
            Return Me.IsNull(Me.table库存明细.库存数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存数量Null()
            Me(Me.table库存明细.库存数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目IDNull() As Boolean
            Return Me.IsNull(Me.table库存明细.项目IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目IDNull()
            Me(Me.table库存明细.项目IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存底限Null() As Boolean
            Return Me.IsNull(Me.table库存明细.库存底限Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存底限Null()
            Me(Me.table库存明细.库存底限Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is助记码Null() As Boolean
            Return Me.IsNull(Me.table库存明细.助记码Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set助记码Null()
            Me(Me.table库存明细.助记码Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table库存明细.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table库存明细.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 库存盘点Row
        Inherits Global.System.Data.DataRow
        
        Private table库存盘点 As 库存盘点DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table库存盘点 = CType(Me.Table,库存盘点DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table库存盘点.IDColumn),Integer)
            End Get
            Set
                Me(Me.table库存盘点.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""项目名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""规格""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""单位""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 生产厂家() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.生产厂家Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""生产厂家""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.生产厂家Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 有效日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.有效日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""有效日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.有效日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 零售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.零售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""零售价""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.零售价Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.库存数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""库存数量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.库存数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目ID() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.项目IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""项目ID""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.项目IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 盘点数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.盘点数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""盘点数量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.盘点数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 盈亏量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.盈亏量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""盈亏量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.盈亏量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 盈亏金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.盈亏金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""库存盘点""中列""盈亏金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.盈亏金额Column) = value
            End Set
        End Property
        
    End Class
    
End Class
