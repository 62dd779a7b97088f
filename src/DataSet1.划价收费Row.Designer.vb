Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 预警Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""预警""中列""管理员""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table预警.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table预警.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table预警.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table预警.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table预警.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table预警.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table预警.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table预警.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目IDNull() As Boolean
            Return Me.IsNull(Me.table预警.项目IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目IDNull()
            Me(Me.table预警.项目IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存底限Null() As Boolean
            Return Me.IsNull(Me.table预警.库存底限Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存底限Null()
            Me(Me.table预警.库存底限Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is现存数量Null() As Boolean
            Return Me.IsNull(Me.table预警.现存数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set现存数量Null()
            Me(Me.table预警.现存数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table预警.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table预警.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 划价收费Row
        Inherits Global.System.Data.DataRow
        
        Private table划价收费 As 划价收费DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table划价收费 = CType(Me.Table,划价收费DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table划价收费.IDColumn),Integer)
            End Get
            Set
                Me(Me.table划价收费.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 票号() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.票号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""票号""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.票号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 姓名() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.姓名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""姓名""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.姓名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 性别() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.性别Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""性别""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.性别Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 年龄() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.年龄Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""年龄""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.年龄Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 医生() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.医生Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""医生""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.医生Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 科室() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.科室Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""科室""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.科室Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table划价收费.日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 应收金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table划价收费.应收金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""应收金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.应收金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 是否付款() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.是否付款Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""是否付款""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.是否付款Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目ID() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.项目IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""项目ID""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.项目IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""项目名称""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""规格""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""单位""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 零售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table划价收费.零售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""零售价""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.零售价Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""数量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 退款数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.退款数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""退款数量""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.退款数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 退款金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table划价收费.退款金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""退款金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.退款金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 合计金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table划价收费.合计金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""合计金额""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.合计金额Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 开票() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.开票Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""开票""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.开票Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 退票() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.退票Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""退票""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.退票Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 记账() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.记账Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""记账""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.记账Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 回收() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.回收Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""回收""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.回收Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 打印次数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.打印次数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""打印次数""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.打印次数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property login() As Integer
            Get
                Try 
                    Return CType(Me(Me.table划价收费.loginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""login""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.loginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目类型() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.项目类型Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""项目类型""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.项目类型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 有效日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table划价收费.有效日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""有效日期""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.有效日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 批号() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.批号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""批号""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.批号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""管理员""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 收费员() As String
            Get
                Try 
                    Return CType(Me(Me.table划价收费.收费员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表""划价收费""中列""收费员""的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table划价收费.收费员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is票号Null() As Boolean
            Return Me.IsNull(Me.table划价收费.票号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set票号Null()
            Me(Me.table划价收费.票号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is姓名Null() As Boolean
            Return Me.IsNull(Me.table划价收费.姓名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set姓名Null()
            Me(Me.table划价收费.姓名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is性别Null() As Boolean
            Return Me.IsNull(Me.table划价收费.性别Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set性别Null()
            Me(Me.table划价收费.性别Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is年龄Null() As Boolean
            Return Me.IsNull(Me.table划价收费.年龄Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set年龄Null()
            Me(Me.table划价收费.年龄Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is医生Null() As Boolean
            Return Me.IsNull(Me.table划价收费.医生Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set医生Null()
            Me(Me.table划价收费.医生Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is科室Null() As Boolean
            Return Me.IsNull(Me.table划价收费.科室Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set科室Null()
            Me(Me.table划价收费.科室Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is日期Null() As Boolean
            Return Me.IsNull(Me.table划价收费.日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set日期Null()
            Me(Me.table划价收费.日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is应收金额Null() As Boolean
            Return Me.IsNull(Me.table划价收费.应收金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set应收金额Null()
            Me(Me.table划价收费.应收金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is是否付款Null() As Boolean
            Return Me.IsNull(Me.table划价收费.是否付款Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set是否付款Null()
            Me(Me.table划价收费.是否付款Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目IDNull() As Boolean
            Return Me.IsNull(Me.table划价收费.项目IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目IDNull()
            Me(Me.table划价收费.项目IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table划价收费.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table划价收费.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table划价收费.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table划价收费.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table划价收费.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table划价收费.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is零售价Null() As Boolean
            Return Me.IsNull(Me.table划价收费.零售价Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set零售价Null()
            Me(Me.table划价收费.零售价Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is数量Null() As Boolean
            Return Me.IsNull(Me.table划价收费.数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set数量Null()
            Me(Me.table划价收费.数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is退款数量Null() As Boolean
            Return Me.IsNull(Me.table划价收费.退款数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set退款数量Null()
            Me(Me.table划价收费.退款数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is退款金额Null() As Boolean
            Return Me.IsNull(Me.table划价收费.退款金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set退款金额Null()
            Me(Me.table划价收费.退款金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is合计金额Null() As Boolean
            Return Me.IsNull(Me.table划价收费.合计金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set合计金额Null()
            Me(Me.table划价收费.合计金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is开票Null() As Boolean
            Return Me.IsNull(Me.table划价收费.开票Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set开票Null()
            Me(Me.table划价收费.开票Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is退票Null() As Boolean
            Return Me.IsNull(Me.table划价收费.退票Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set退票Null()
            Me(Me.table划价收费.退票Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is记账Null() As Boolean
            Return Me.IsNull(Me.table划价收费.记账Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set记账Null()
            Me(Me.table划价收费.记账Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
