Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 划价收费DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property 有效日期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有效日期
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property 批号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column批号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property 管理员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column管理员
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property 收费员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column收费员
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 划价收费Row
            Get
                Return CType(Me.Rows(index),划价收费Row)
            End Get
        End Property
        
        Public Event 划价收费RowChanging As 划价收费RowChangeEventHandler
        
        Public Event 划价收费RowChanged As 划价收费RowChangeEventHandler
        
        Public Event 划价收费RowDeleting As 划价收费RowChangeEventHandler
        
        Public Event 划价收费RowDeleted As 划价收费RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Add划价收费Row(ByVal row As 划价收费Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Add划价收费Row( _
                    ByVal 票号 As String,  _
                    ByVal 姓名 As String,  _
                    ByVal 性别 As String,  _
                    ByVal 年龄 As String,  _
                    ByVal 医生 As String,  _
                    ByVal 科室 As String,  _
                    ByVal 日期 As Date,  _
                    ByVal 应收金额 As Decimal,  _
                    ByVal 是否付款 As String,  _
                    ByVal 项目ID As String,  _
                    ByVal 项目名称 As String,  _
                    ByVal 规格 As String,  _
                    ByVal 单位 As String,  _
                    ByVal 零售价 As Decimal,  _
                    ByVal 数量 As Integer,  _
                    ByVal 退款数量 As Integer,  _
                    ByVal 退款金额 As Decimal,  _
                    ByVal 合计金额 As Decimal,  _
                    ByVal 开票 As Integer,  _
                    ByVal 退票 As Integer,  _
                    ByVal 记账 As Integer,  _
                    ByVal 回收 As Integer,  _
                    ByVal 打印次数 As Integer,  _
                    ByVal login As Integer,  _
                    ByVal 项目类型 As String,  _
                    ByVal 有效日期 As Date,  _
                    ByVal 批号 As String,  _
                    ByVal 管理员 As String,  _
                    ByVal 收费员 As String) As 划价收费Row
            Dim row划价收费Row As 划价收费Row = CType(Me.NewRow,划价收费Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 票号, 姓名, 性别, 年龄, 医生, 科室, 日期, 应收金额, 是否付款, 项目ID, 项目名称, 规格, 单位, 零售价, 数量, 退款数量, 退款金额, 合计金额, 开票, 退票, 记账, 回收, 打印次数, login, 项目类型, 有效日期, 批号, 管理员, 收费员}
            row划价收费Row.ItemArray = columnValuesArray
            Me.Rows.Add(row划价收费Row)
            Return row划价收费Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByID(ByVal ID As Integer) As 划价收费Row
            Return CType(Me.Rows.Find(New Object() {ID}),划价收费Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 划价收费DataTable = CType(MyBase.Clone,划价收费DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 划价收费DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column票号 = MyBase.Columns("票号")
            Me.column姓名 = MyBase.Columns("姓名")
            Me.column性别 = MyBase.Columns("性别")
            Me.column年龄 = MyBase.Columns("年龄")
            Me.column医生 = MyBase.Columns("医生")
            Me.column科室 = MyBase.Columns("科室")
            Me.column日期 = MyBase.Columns("日期")
            Me.column应收金额 = MyBase.Columns("应收金额")
            Me.column是否付款 = MyBase.Columns("是否付款")
            Me.column项目ID = MyBase.Columns("项目ID")
            Me.column项目名称 = MyBase.Columns("项目名称")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column零售价 = MyBase.Columns("零售价")
            Me.column数量 = MyBase.Columns("数量")
            Me.column退款数量 = MyBase.Columns("退款数量")
            Me.column退款金额 = MyBase.Columns("退款金额")
            Me.column合计金额 = MyBase.Columns("合计金额")
            Me.column开票 = MyBase.Columns("开票")
            Me.column退票 = MyBase.Columns("退票")
            Me.column记账 = MyBase.Columns("记账")
            Me.column回收 = MyBase.Columns("回收")
            Me.column打印次数 = MyBase.Columns("打印次数")
            Me.columnlogin = MyBase.Columns("login")
            Me.column项目类型 = MyBase.Columns("项目类型")
            Me.column有效日期 = MyBase.Columns("有效日期")
            Me.column批号 = MyBase.Columns("批号")
            Me.column管理员 = MyBase.Columns("管理员")
            Me.column收费员 = MyBase.Columns("收费员")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column票号 = New Global.System.Data.DataColumn("票号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column票号)
            Me.column姓名 = New Global.System.Data.DataColumn("姓名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column姓名)
            Me.column性别 = New Global.System.Data.DataColumn("性别", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性别)
            Me.column年龄 = New Global.System.Data.DataColumn("年龄", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column年龄)
            Me.column医生 = New Global.System.Data.DataColumn("医生", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column医生)
            Me.column科室 = New Global.System.Data.DataColumn("科室", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column科室)
            Me.column日期 = New Global.System.Data.DataColumn("日期", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日期)
            Me.column应收金额 = New Global.System.Data.DataColumn("应收金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column应收金额)
            Me.column是否付款 = New Global.System.Data.DataColumn("是否付款", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column是否付款)
            Me.column项目ID = New Global.System.Data.DataColumn("项目ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column项目ID)
            Me.column项目名称 = New Global.System.Data.DataColumn("项目名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column项目名称)
            Me.column规格 = New Global.System.Data.DataColumn("规格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column规格)
            Me.column单位 = New Global.System.Data.DataColumn("单位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column单位)
            Me.column零售价 = New Global.System.Data.DataColumn("零售价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column零售价)
            Me.column数量 = New Global.System.Data.DataColumn("数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数量)
            Me.column退款数量 = New Global.System.Data.DataColumn("退款数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退款数量)
            Me.column退款金额 = New Global.System.Data.DataColumn("退款金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退款金额)
            Me.column合计金额 = New Global.System.Data.DataColumn("合计金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column合计金额)
            Me.column开票 = New Global.System.Data.DataColumn("开票", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column开票)
            Me.column退票 = New Global.System.Data.DataColumn("退票", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退票)
            Me.column记账 = New Global.System.Data.DataColumn("记账", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column记账)
            Me.column回收 = New Global.System.Data.DataColumn("回收", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column回收)
            Me.column打印次数 = New Global.System.Data.DataColumn("打印次数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column打印次数)
            Me.columnlogin = New Global.System.Data.DataColumn("login", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlogin)
            Me.column项目类型 = New Global.System.Data.DataColumn("项目类型", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column项目类型)
            Me.column有效日期 = New Global.System.Data.DataColumn("有效日期", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column有效日期)
            Me.column批号 = New Global.System.Data.DataColumn("批号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column批号)
            Me.column管理员 = New Global.System.Data.DataColumn("管理员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理员)
            Me.column收费员 = New Global.System.Data.DataColumn("收费员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column收费员)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.column票号.MaxLength = 255
            Me.column姓名.MaxLength = 255
            Me.column性别.MaxLength = 255
            Me.column年龄.MaxLength = 255
            Me.column医生.MaxLength = 255
            Me.column科室.MaxLength = 255
            Me.column是否付款.MaxLength = 255
            Me.column项目ID.MaxLength = 255
            Me.column项目名称.MaxLength = 255
            Me.column规格.MaxLength = 255
            Me.column单位.MaxLength = 255
            Me.column项目类型.MaxLength = 255
            Me.column批号.MaxLength = 255
            Me.column管理员.MaxLength = 255
            Me.column收费员.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function New划价收费Row() As 划价收费Row
            Return CType(Me.NewRow,划价收费Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 划价收费Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(划价收费Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 划价收费RowChanged(Me, New 划价收费RowChangeEvent(CType(e.Row,划价收费Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 划价收费RowChanging(Me, New 划价收费RowChangeEvent(CType(e.Row,划价收费Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 划价收费RowDeleted(Me, New 划价收费RowChangeEvent(CType(e.Row,划价收费Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 划价收费RowDeleting(Me, New 划价收费RowChangeEvent(CType(e.Row,划价收费Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Remove划价收费Row(ByVal row As 划价收费Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As 门诊划价收费系统.DataSet1 = New 门诊划价收费系统.DataSet1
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
            attribute2.FixedValue = "划价收费DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 采购计划DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private column计划日期 As Global.System.Data.DataColumn
        
        Private column项目名称 As Global.System.Data.DataColumn
        
        Private column生产厂家 As Global.System.Data.DataColumn
        
        Private column规格 As Global.System.Data.DataColumn
        
        Private column单位 As Global.System.Data.DataColumn
        
        Private column项目ID As Global.System.Data.DataColumn
        
        Private column供药单位 As Global.System.Data.DataColumn
        
        Private column上次进价 As Global.System.Data.DataColumn
        
        Private column数量 As Global.System.Data.DataColumn
        
        Private column管理员 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "采购计划"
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
        Public ReadOnly Property 计划日期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column计划日期
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 项目名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column项目名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 生产厂家Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生产厂家
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 规格Column() As Global.System.Data.DataColumn
            Get
                Return Me.column规格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column单位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 项目IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column项目ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 供药单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column供药单位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 上次进价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column上次进价
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数量
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 管理员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column管理员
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 采购计划Row
            Get
                Return CType(Me.Rows(index),采购计划Row)
            End Get
        End Property
        
        Public Event 采购计划RowChanging As 采购计划RowChangeEventHandler
        
        Public Event 采购计划RowChanged As 采购计划RowChangeEventHandler
        
        Public Event 采购计划RowDeleting As 采购计划RowChangeEventHandler
        
        Public Event 采购计划RowDeleted As 采购计划RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add采购计划Row(ByVal row As 采购计划Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add采购计划Row(ByVal 计划日期 As Date, ByVal 项目名称 As String, ByVal 生产厂家 As String, ByVal 规格 As String, ByVal 单位 As String, ByVal 项目ID As String, ByVal 供药单位 As String, ByVal 上次进价 As Decimal, ByVal 数量 As Integer, ByVal 管理员 As String) As 采购计划Row
            Dim row采购计划Row As 采购计划Row = CType(Me.NewRow,采购计划Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 计划日期, 项目名称, 生产厂家, 规格, 单位, 项目ID, 供药单位, 上次进价, 数量, 管理员}
            row采购计划Row.ItemArray = columnValuesArray
            Me.Rows.Add(row采购计划Row)
            Return row采购计划Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As 采购计划Row
            Return CType(Me.Rows.Find(New Object() {ID}),采购计划Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 采购计划DataTable = CType(MyBase.Clone,采购计划DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 采购计划DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column计划日期 = MyBase.Columns("计划日期")
            Me.column项目名称 = MyBase.Columns("项目名称")
            Me.column生产厂家 = MyBase.Columns("生产厂家")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column项目ID = MyBase.Columns("项目ID")
            Me.column供药单位 = MyBase.Columns("供药单位")
            Me.column上次进价 = MyBase.Columns("上次进价")
            Me.column数量 = MyBase.Columns("数量")
            Me.column管理员 = MyBase.Columns("管理员")
        End Sub
        
    End Class
    
End Class
