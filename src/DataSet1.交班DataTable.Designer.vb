Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 药品调价DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add药品调价Row(ByVal row As 药品调价Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add药品调价Row( _
                    ByVal 调价日期 As Date,  _
                    ByVal 项目名称 As String,  _
                    ByVal 规格 As String,  _
                    ByVal 单位 As String,  _
                    ByVal 库存数量 As Integer,  _
                    ByVal 生产厂家 As String,  _
                    ByVal 调价前 As Decimal,  _
                    ByVal 调价后 As Decimal,  _
                    ByVal 盈亏金额 As Decimal,  _
                    ByVal 管理员 As String) As 药品调价Row
            Dim r As 药品调价Row = CType(Me.NewRow,药品调价Row)
            Dim columnValuesArray() As Object = New Object() {调价日期, 项目名称, 规格, 单位, 库存数量, 生产厂家, 调价前, 调价后, 盈亏金额, 管理员}
            r.ItemArray = columnValuesArray
            Me.Rows.Add(r)
            Return r
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 药品调价DataTable = CType(MyBase.Clone,药品调价DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 药品调价DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column调价日期 = MyBase.Columns("调价日期")
            Me.column项目名称 = MyBase.Columns("项目名称")
            Me.column规格 = MyBase.Columns("规格")
            Me.column单位 = MyBase.Columns("单位")
            Me.column库存数量 = MyBase.Columns("库存数量")
            Me.column生产厂家 = MyBase.Columns("生产厂家")
            Me.column调价前 = MyBase.Columns("调价前")
            Me.column调价后 = MyBase.Columns("调价后")
            Me.column盈亏金额 = MyBase.Columns("盈亏金额")
            Me.column管理员 = MyBase.Columns("管理员")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.column调价日期 = New Global.System.Data.DataColumn("调价日期", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column调价日期)
            Me.column项目名称 = New Global.System.Data.DataColumn("项目名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column项目名称)
            Me.column规格 = New Global.System.Data.DataColumn("规格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column规格)
            Me.column单位 = New Global.System.Data.DataColumn("单位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column单位)
            Me.column库存数量 = New Global.System.Data.DataColumn("库存数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column库存数量)
            Me.column生产厂家 = New Global.System.Data.DataColumn("生产厂家", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生产厂家)
            Me.column调价前 = New Global.System.Data.DataColumn("调价前", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column调价前)
            Me.column调价后 = New Global.System.Data.DataColumn("调价后", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column调价后)
            Me.column盈亏金额 = New Global.System.Data.DataColumn("盈亏金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column盈亏金额)
            Me.column管理员 = New Global.System.Data.DataColumn("管理员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理员)
            Me.column项目名称.MaxLength = 255
            Me.column规格.MaxLength = 255
            Me.column单位.MaxLength = 255
            Me.column生产厂家.MaxLength = 255
            Me.column管理员.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New药品调价Row() As 药品调价Row
            Return CType(Me.NewRow,药品调价Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 药品调价Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(药品调价Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 药品调价RowChanged(Me, New 药品调价RowChangeEvent(CType(e.Row,药品调价Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 药品调价RowChanging(Me, New 药品调价RowChangeEvent(CType(e.Row,药品调价Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 药品调价RowDeleted(Me, New 药品调价RowChangeEvent(CType(e.Row,药品调价Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 药品调价RowDeleting(Me, New 药品调价RowChangeEvent(CType(e.Row,药品调价Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove药品调价Row(ByVal row As 药品调价Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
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
            attribute2.FixedValue = "药品调价DataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 交班DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private column交班号 As Global.System.Data.DataColumn
        
        Private column收费员 As Global.System.Data.DataColumn
        
        Private column起始票号 As Global.System.Data.DataColumn
        
        Private column终止票号 As Global.System.Data.DataColumn
        
        Private column开票份数 As Global.System.Data.DataColumn
        
        Private column退票份数 As Global.System.Data.DataColumn
        
        Private column记账份数 As Global.System.Data.DataColumn
        
        Private column记账回收份数 As Global.System.Data.DataColumn
        
        Private column开票金额 As Global.System.Data.DataColumn
        
        Private column退票金额 As Global.System.Data.DataColumn
        
        Private column记账金额 As Global.System.Data.DataColumn
        
        Private column记账回收金额 As Global.System.Data.DataColumn
        
        Private column实收金额 As Global.System.Data.DataColumn
        
        Private column交班日期 As Global.System.Data.DataColumn
        
        Private column管理员 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "交班"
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
        Protected Sub New( _
                    ByVal info As Global.System.Runtime.Serialization.SerializationInfo,  _
                    ByVal context As Global.System.Runtime.Serialization.StreamingContext)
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
        Public ReadOnly Property 交班号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交班号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 收费员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column收费员
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 起始票号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column起始票号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 终止票号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column终止票号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 开票份数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column开票份数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 退票份数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退票份数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 记账份数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column记账份数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 记账回收份数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column记账回收份数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 开票金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column开票金额
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 退票金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退票金额
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 记账金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column记账金额
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 记账回收金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column记账回收金额
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 实收金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column实收金额
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 交班日期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交班日期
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 交班Row
            Get
                Return CType(Me.Rows(index),交班Row)
            End Get
        End Property
        
        Public Event 交班RowChanging As 交班RowChangeEventHandler
        
        Public Event 交班RowChanged As 交班RowChangeEventHandler
        
        Public Event 交班RowDeleting As 交班RowChangeEventHandler
        
        Public Event 交班RowDeleted As 交班RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add交班Row(ByVal row As 交班Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add交班Row( _
                    ByVal 交班号 As String,  _
                    ByVal 收费员 As String,  _
                    ByVal 起始票号 As String,  _
                    ByVal 终止票号 As String,  _
                    ByVal 开票份数 As String,  _
                    ByVal 退票份数 As String,  _
                    ByVal 记账份数 As String,  _
                    ByVal 记账回收份数 As String,  _
                    ByVal 开票金额 As Decimal,  _
                    ByVal 退票金额 As Decimal,  _
                    ByVal 记账金额 As Decimal,  _
                    ByVal 记账回收金额 As Decimal,  _
                    ByVal 实收金额 As Decimal,  _
                    ByVal 交班日期 As Date,  _
                    ByVal 管理员 As String) As 交班Row
            Dim r As 交班Row = CType(Me.NewRow,交班Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, 交班号, 收费员, 起始票号, 终止票号, 开票份数, 退票份数, 记账份数, 记账回收份数, 开票金额, 退票金额, 记账金额, 记账回收金额, 实收金额, 交班日期, 管理员}
            r.ItemArray = columnValuesArray
            Me.Rows.Add(r)
            Return r
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As 交班Row
            Return CType(Me.Rows.Find(New Object() {ID}),交班Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 交班DataTable = CType(MyBase.Clone,交班DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 交班DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.column交班号 = MyBase.Columns("交班号")
            Me.column收费员 = MyBase.Columns("收费员")
            Me.column起始票号 = MyBase.Columns("起始票号")
            Me.column终止票号 = MyBase.Columns("终止票号")
            Me.column开票份数 = MyBase.Columns("开票份数")
            Me.column退票份数 = MyBase.Columns("退票份数")
            Me.column记账份数 = MyBase.Columns("记账份数")
            Me.column记账回收份数 = MyBase.Columns("记账回收份数")
            Me.column开票金额 = MyBase.Columns("开票金额")
            Me.column退票金额 = MyBase.Columns("退票金额")
            Me.column记账金额 = MyBase.Columns("记账金额")
            Me.column记账回收金额 = MyBase.Columns("记账回收金额")
            Me.column实收金额 = MyBase.Columns("实收金额")
            Me.column交班日期 = MyBase.Columns("交班日期")
            Me.column管理员 = MyBase.Columns("管理员")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column交班号 = New Global.System.Data.DataColumn("交班号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交班号)
            Me.column收费员 = New Global.System.Data.DataColumn("收费员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column收费员)
            Me.column起始票号 = New Global.System.Data.DataColumn("起始票号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column起始票号)
            Me.column终止票号 = New Global.System.Data.DataColumn("终止票号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column终止票号)
            Me.column开票份数 = New Global.System.Data.DataColumn("开票份数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column开票份数)
            Me.column退票份数 = New Global.System.Data.DataColumn("退票份数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退票份数)
            Me.column记账份数 = New Global.System.Data.DataColumn("记账份数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column记账份数)
            Me.column记账回收份数 = New Global.System.Data.DataColumn("记账回收份数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column记账回收份数)
            Me.column开票金额 = New Global.System.Data.DataColumn("开票金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column开票金额)
            Me.column退票金额 = New Global.System.Data.DataColumn("退票金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退票金额)
            Me.column记账金额 = New Global.System.Data.DataColumn("记账金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column记账金额)
            Me.column记账回收金额 = New Global.System.Data.DataColumn("记账回收金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column记账回收金额)
            Me.column实收金额 = New Global.System.Data.DataColumn("实收金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column实收金额)
            Me.column交班日期 = New Global.System.Data.DataColumn("交班日期", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交班日期)
            Me.column管理员 = New Global.System.Data.DataColumn("管理员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理员)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.column交班号.MaxLength = 255
            Me.column收费员.MaxLength = 255
            Me.column起始票号.MaxLength = 255
            Me.column终止票号.MaxLength = 255
            Me.column开票份数.MaxLength = 255
            Me.column退票份数.MaxLength = 255
            Me.column记账份数.MaxLength = 255
            Me.column记账回收份数.MaxLength = 255
            Me.column管理员.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New交班Row() As 交班Row
            Return CType(Me.NewRow,交班Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 交班Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(交班Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 交班RowChanged(Me, New 交班RowChangeEvent(CType(e.Row,交班Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent 交班RowChanging(Me, New 交班RowChangeEvent(CType(e.Row,交班Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 交班RowDeleted(Me, New 交班RowChangeEvent(CType(e.Row,交班Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent 交班RowDeleting(Me, New 交班RowChangeEvent(CType(e.Row,交班Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove交班Row(ByVal row As 交班Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
