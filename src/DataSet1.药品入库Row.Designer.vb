Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 库存盘点Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 盘点日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.盘点日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““库存盘点””中列““盘点日期””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.盘点日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table库存盘点.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““库存盘点””中列““管理员””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存盘点.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table库存盘点.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table库存盘点.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table库存盘点.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table库存盘点.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is有效日期Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.有效日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set有效日期Null()
            Me(Me.table库存盘点.有效日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is零售价Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.零售价Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set零售价Null()
            Me(Me.table库存盘点.零售价Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存数量Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.库存数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存数量Null()
            Me(Me.table库存盘点.库存数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目IDNull() As Boolean
            Return Me.IsNull(Me.table库存盘点.项目IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目IDNull()
            Me(Me.table库存盘点.项目IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is盘点数量Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.盘点数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set盘点数量Null()
            Me(Me.table库存盘点.盘点数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is盈亏量Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.盈亏量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set盈亏量Null()
            Me(Me.table库存盘点.盈亏量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is盈亏金额Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.盈亏金额Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set盈亏金额Null()
            Me(Me.table库存盘点.盈亏金额Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is盘点日期Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.盘点日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set盘点日期Null()
            Me(Me.table库存盘点.盘点日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table库存盘点.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table库存盘点.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class 药品入库Row
        Inherits Global.System.Data.DataRow
        
        Private table药品入库 As 药品入库DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table药品入库 = CType(Me.Table,药品入库DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table药品入库.IDColumn),Integer)
            End Get
            Set
                Me(Me.table药品入库.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 入库单号() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.入库单号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““入库单号””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.入库单号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 供药单位() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.供药单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““供药单位””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.供药单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 入库日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table药品入库.入库日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““入库日期””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.入库日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目类型() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.项目类型Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““项目类型””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.项目类型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““项目名称””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 批号() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.批号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““批号””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.批号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 有效日期() As Date
            Get
                Try 
                    Return CType(Me(Me.table药品入库.有效日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““有效日期””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.有效日期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 生产厂家() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.生产厂家Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““生产厂家””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.生产厂家Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““规格””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““单位””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 进货价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品入库.进货价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““进货价””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.进货价Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 零售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table药品入库.零售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““零售价””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.零售价Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 入库数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table药品入库.入库数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““入库数量””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.入库数量Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 过账() As Integer
            Get
                Try 
                    Return CType(Me(Me.table药品入库.过账Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““过账””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.过账Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目ID() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.项目IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““项目ID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.项目IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存底限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table药品入库.库存底限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““库存底限””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.库存底限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 助记码() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.助记码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““助记码””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.助记码Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 管理员() As String
            Get
                Try 
                    Return CType(Me(Me.table药品入库.管理员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““药品入库””中列““管理员””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table药品入库.管理员Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is入库单号Null() As Boolean
            Return Me.IsNull(Me.table药品入库.入库单号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set入库单号Null()
            Me(Me.table药品入库.入库单号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is供药单位Null() As Boolean
            Return Me.IsNull(Me.table药品入库.供药单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set供药单位Null()
            Me(Me.table药品入库.供药单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is入库日期Null() As Boolean
            Return Me.IsNull(Me.table药品入库.入库日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set入库日期Null()
            Me(Me.table药品入库.入库日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目类型Null() As Boolean
            Return Me.IsNull(Me.table药品入库.项目类型Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目类型Null()
            Me(Me.table药品入库.项目类型Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目名称Null() As Boolean
            Return Me.IsNull(Me.table药品入库.项目名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目名称Null()
            Me(Me.table药品入库.项目名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is批号Null() As Boolean
            Return Me.IsNull(Me.table药品入库.批号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set批号Null()
            Me(Me.table药品入库.批号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is有效日期Null() As Boolean
            Return Me.IsNull(Me.table药品入库.有效日期Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set有效日期Null()
            Me(Me.table药品入库.有效日期Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is生产厂家Null() As Boolean
            Return Me.IsNull(Me.table药品入库.生产厂家Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set生产厂家Null()
            Me(Me.table药品入库.生产厂家Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is规格Null() As Boolean
            Return Me.IsNull(Me.table药品入库.规格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set规格Null()
            Me(Me.table药品入库.规格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is单位Null() As Boolean
            Return Me.IsNull(Me.table药品入库.单位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set单位Null()
            Me(Me.table药品入库.单位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is进货价Null() As Boolean
            Return Me.IsNull(Me.table药品入库.进货价Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set进货价Null()
            Me(Me.table药品入库.进货价Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is零售价Null() As Boolean
            Return Me.IsNull(Me.table药品入库.零售价Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set零售价Null()
            Me(Me.table药品入库.零售价Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is入库数量Null() As Boolean
            Return Me.IsNull(Me.table药品入库.入库数量Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set入库数量Null()
            Me(Me.table药品入库.入库数量Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is过账Null() As Boolean
            Return Me.IsNull(Me.table药品入库.过账Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set过账Null()
            Me(Me.table药品入库.过账Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is项目IDNull() As Boolean
            Return Me.IsNull(Me.table药品入库.项目IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set项目IDNull()
            Me(Me.table药品入库.项目IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is库存底限Null() As Boolean
            Return Me.IsNull(Me.table药品入库.库存底限Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set库存底限Null()
            Me(Me.table药品入库.库存底限Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is助记码Null() As Boolean
            Return Me.IsNull(Me.table药品入库.助记码Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set助记码Null()
            Me(Me.table药品入库.助记码Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is管理员Null() As Boolean
            Return Me.IsNull(Me.table药品入库.管理员Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set管理员Null()
            Me(Me.table药品入库.管理员Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 预警Row
        Inherits Global.System.Data.DataRow
        
        Private table预警 As 预警DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table预警 = CType(Me.Table,预警DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table预警.IDColumn),Integer)
            End Get
            Set
                Me(Me.table预警.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目名称() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.项目名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““项目名称””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.项目名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 生产厂家() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.生产厂家Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““生产厂家””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.生产厂家Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 规格() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.规格Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““规格””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.规格Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 单位() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““单位””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.单位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 项目ID() As String
            Get
                Try 
                    Return CType(Me(Me.table预警.项目IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““项目ID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.项目IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 库存底限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table预警.库存底限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““库存底限””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.库存底限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 现存数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table预警.现存数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““预警””中列““现存数量””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table预警.现存数量Column) = value
            End Set
        End Property
        
    End Class
    
End Class
