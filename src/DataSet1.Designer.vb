Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private table项目收费字典 As 项目收费字典DataTable
    
    Private table药品利润 As 药品利润DataTable
    
    Private table药品调价 As 药品调价DataTable
    
    Private table交班 As 交班DataTable
    
    Private table库存明细 As 库存明细DataTable
    
    Private table库存盘点 As 库存盘点DataTable
    
    Private table药品入库 As 药品入库DataTable
    
    Private table预警 As 预警DataTable
    
    Private table划价收费 As 划价收费DataTable
    
    Private table采购计划 As 采购计划DataTable
    
    Private table项目收费字典_查询 As 项目收费字典_查询DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("项目收费字典")) Is Nothing) Then
                MyBase.Tables.Add(New 项目收费字典DataTable(ds.Tables("项目收费字典")))
            End If
            If (Not (ds.Tables("药品利润")) Is Nothing) Then
                MyBase.Tables.Add(New 药品利润DataTable(ds.Tables("药品利润")))
            End If
            If (Not (ds.Tables("药品调价")) Is Nothing) Then
                MyBase.Tables.Add(New 药品调价DataTable(ds.Tables("药品调价")))
            End If
            If (Not (ds.Tables("交班")) Is Nothing) Then
                MyBase.Tables.Add(New 交班DataTable(ds.Tables("交班")))
            End If
            If (Not (ds.Tables("库存明细")) Is Nothing) Then
                MyBase.Tables.Add(New 库存明细DataTable(ds.Tables("库存明细")))
            End If
            If (Not (ds.Tables("库存盘点")) Is Nothing) Then
                MyBase.Tables.Add(New 库存盘点DataTable(ds.Tables("库存盘点")))
            End If
            If (Not (ds.Tables("药品入库")) Is Nothing) Then
                MyBase.Tables.Add(New 药品入库DataTable(ds.Tables("药品入库")))
            End If
            If (Not (ds.Tables("预警")) Is Nothing) Then
                MyBase.Tables.Add(New 预警DataTable(ds.Tables("预警")))
            End If
            If (Not (ds.Tables("划价收费")) Is Nothing) Then
                MyBase.Tables.Add(New 划价收费DataTable(ds.Tables("划价收费")))
            End If
            If (Not (ds.Tables("采购计划")) Is Nothing) Then
                MyBase.Tables.Add(New 采购计划DataTable(ds.Tables("采购计划")))
            End If
            If (Not (ds.Tables("项目收费字典 查询")) Is Nothing) Then
                MyBase.Tables.Add(New 项目收费字典_查询DataTable(ds.Tables("项目收费字典 查询")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 项目收费字典() As 项目收费字典DataTable
        Get
            Return Me.table项目收费字典
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 药品利润() As 药品利润DataTable
        Get
            Return Me.table药品利润
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 药品调价() As 药品调价DataTable
        Get
            Return Me.table药品调价
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 交班() As 交班DataTable
        Get
            Return Me.table交班
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 库存明细() As 库存明细DataTable
        Get
            Return Me.table库存明细
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 库存盘点() As 库存盘点DataTable
        Get
            Return Me.table库存盘点
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 药品入库() As 药品入库DataTable
        Get
            Return Me.table药品入库
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 预警() As 预警DataTable
        Get
            Return Me.table预警
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 划价收费() As 划价收费DataTable
        Get
            Return Me.table划价收费
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 采购计划() As 采购计划DataTable
        Get
            Return Me.table采购计划
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 项目收费字典_查询() As 项目收费字典_查询DataTable
        Get
            Return Me.table项目收费字典_查询
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("项目收费字典")) Is Nothing) Then
                MyBase.Tables.Add(New 项目收费字典DataTable(ds.Tables("项目收费字典")))
            End If
            If (Not (ds.Tables("药品利润")) Is Nothing) Then
                MyBase.Tables.Add(New 药品利润DataTable(ds.Tables("药品利润")))
            End If
            If (Not (ds.Tables("药品调价")) Is Nothing) Then
                MyBase.Tables.Add(New 药品调价DataTable(ds.Tables("药品调价")))
            End If
            If (Not (ds.Tables("交班")) Is Nothing) Then
                MyBase.Tables.Add(New 交班DataTable(ds.Tables("交班")))
            End If
            If (Not (ds.Tables("库存明细")) Is Nothing) Then
                MyBase.Tables.Add(New 库存明细DataTable(ds.Tables("库存明细")))
            End If
            If (Not (ds.Tables("库存盘点")) Is Nothing) Then
                MyBase.Tables.Add(New 库存盘点DataTable(ds.Tables("库存盘点")))
            End If
            If (Not (ds.Tables("药品入库")) Is Nothing) Then
                MyBase.Tables.Add(New 药品入库DataTable(ds.Tables("药品入库")))
            End If
            If (Not (ds.Tables("预警")) Is Nothing) Then
                MyBase.Tables.Add(New 预警DataTable(ds.Tables("预警")))
            End If
            If (Not (ds.Tables("划价收费")) Is Nothing) Then
                MyBase.Tables.Add(New 划价收费DataTable(ds.Tables("划价收费")))
            End If
            If (Not (ds.Tables("采购计划")) Is Nothing) Then
                MyBase.Tables.Add(New 采购计划DataTable(ds.Tables("采购计划")))
            End If
            If (Not (ds.Tables("项目收费字典 查询")) Is Nothing) Then
                MyBase.Tables.Add(New 项目收费字典_查询DataTable(ds.Tables("项目收费字典 查询")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.table项目收费字典 = CType(MyBase.Tables("项目收费字典"),项目收费字典DataTable)
        If (initTable = true) Then
            If (Not (Me.table项目收费字典) Is Nothing) Then
                Me.table项目收费字典.InitVars
            End If
        End If
        Me.table药品利润 = CType(MyBase.Tables("药品利润"),药品利润DataTable)
        If (initTable = true) Then
            If (Not (Me.table药品利润) Is Nothing) Then
                Me.table药品利润.InitVars
            End If
        End If
        Me.table药品调价 = CType(MyBase.Tables("药品调价"),药品调价DataTable)
        If (initTable = true) Then
            If (Not (Me.table药品调价) Is Nothing) Then
                Me.table药品调价.InitVars
            End If
        End If
        Me.table交班 = CType(MyBase.Tables("交班"),交班DataTable)
        If (initTable = true) Then
            If (Not (Me.table交班) Is Nothing) Then
                Me.table交班.InitVars
            End If
        End If
        Me.table库存明细 = CType(MyBase.Tables("库存明细"),库存明细DataTable)
        If (initTable = true) Then
            If (Not (Me.table库存明细) Is Nothing) Then
                Me.table库存明细.InitVars
            End If
        End If
        Me.table库存盘点 = CType(MyBase.Tables("库存盘点"),库存盘点DataTable)
        If (initTable = true) Then
            If (Not (Me.table库存盘点) Is Nothing) Then
                Me.table库存盘点.InitVars
            End If
        End If
        Me.table药品入库 = CType(MyBase.Tables("药品入库"),药品入库DataTable)
        If (initTable = true) Then
            If (Not (Me.table药品入库) Is Nothing) Then
                Me.table药品入库.InitVars
            End If
        End If
        Me.table预警 = CType(MyBase.Tables("预警"),预警DataTable)
        If (initTable = true) Then
            If (Not (Me.table预警) Is Nothing) Then
                Me.table预警.InitVars
            End If
        End If
        Me.table划价收费 = CType(MyBase.Tables("划价收费"),划价收费DataTable)
        If (initTable = true) Then
            If (Not (Me.table划价收费) Is Nothing) Then
                Me.table划价收费.InitVars
            End If
        End If
        Me.table采购计划 = CType(MyBase.Tables("采购计划"),采购计划DataTable)
        If (initTable = true) Then
            If (Not (Me.table采购计划) Is Nothing) Then
                Me.table采购计划.InitVars
            End If
        End If
        Me.table项目收费字典_查询 = CType(MyBase.Tables("项目收费字典 查询"),项目收费字典_查询DataTable)
        If (initTable = true) Then
            If (Not (Me.table项目收费字典_查询) Is Nothing) Then
                Me.table项目收费字典_查询.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table项目收费字典 = New 项目收费字典DataTable()
        MyBase.Tables.Add(Me.table项目收费字典)
        Me.table药品利润 = New 药品利润DataTable()
        MyBase.Tables.Add(Me.table药品利润)
        Me.table药品调价 = New 药品调价DataTable()
        MyBase.Tables.Add(Me.table药品调价)
        Me.table交班 = New 交班DataTable()
        MyBase.Tables.Add(Me.table交班)
        Me.table库存明细 = New 库存明细DataTable()
        MyBase.Tables.Add(Me.table库存明细)
        Me.table库存盘点 = New 库存盘点DataTable()
        MyBase.Tables.Add(Me.table库存盘点)
        Me.table药品入库 = New 药品入库DataTable()
        MyBase.Tables.Add(Me.table药品入库)
        Me.table预警 = New 预警DataTable()
        MyBase.Tables.Add(Me.table预警)
        Me.table划价收费 = New 划价收费DataTable()
        MyBase.Tables.Add(Me.table划价收费)
        Me.table采购计划 = New 采购计划DataTable()
        MyBase.Tables.Add(Me.table采购计划)
        Me.table项目收费字典_查询 = New 项目收费字典_查询DataTable()
        MyBase.Tables.Add(Me.table项目收费字典_查询)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize项目收费字典() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize药品利润() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize药品调价() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize交班() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize库存明细() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize库存盘点() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize药品入库() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize预警() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize划价收费() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize采购计划() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize项目收费字典_查询() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class 项目收费字典DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private column项目类型 As Global.System.Data.DataColumn
        
        Private column项目名称 As Global.System.Data.DataColumn
        
        Private column助记码 As Global.System.Data.DataColumn
        
        Private column规格 As Global.System.Data.DataColumn
        
        Private column单位 As Global.System.Data.DataColumn
        
        Private column生产厂家 As Global.System.Data.DataColumn
        
        Private column零售价 As Global.System.Data.DataColumn
        
        Private column库存底限 As Global.System.Data.DataColumn
        
        Private column管理员 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "项目收费字典"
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
        Public ReadOnly Property 项目类型Column() As Global.System.Data.DataColumn
            Get
                Return Me.column项目类型
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 项目名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column项目名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 助记码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column助记码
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
        Public ReadOnly Property 生产厂家Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生产厂家
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 零售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column零售价
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property 库存底限Column() As Global.System.Data.DataColumn
            Get
                Return Me.column库存底限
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 项目收费字典Row
            Get
                Return CType(Me.Rows(index),项目收费字典Row)
            End Get
        End Property
        
        '''<summary>
        '''Row changing event handler for 项目收费字典 table.
        '''</summary>
        Public Event 项目收费字典RowChanging As 项目收费字典RowChangeEventHandler
        
        '''<summary>
        '''Row changed event handler for 项目收费字典 table.
        '''</summary>
        Public Event 项目收费字典RowChanged As 项目收费字典RowChangeEventHandler
        
        '''<summary>
        '''Row deleting event handler for 项目收费字典 table.
        '''</summary>
        Public Event 项目收费字典RowDeleting As 项目收费字典RowChangeEventHandler
        
        '''<summary>
        '''Row deleted event handler for 项目收费字典 table.
        '''</summary>
        Public Event 项目收费字典RowDeleted As 项目收费字典RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add项目收费字典Row(ByVal row As 项目收费字典Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add项目收费字典Row( _
                    ByVal 项目类型 As String,  _
                    ByVal 项目名称 As String,  _
                    ByVal 助记码 As String,  _
                    ByVal 规格 As String,  _
                    ByVal 单位 As String,  _
                    ByVal 生产厂家 As String,  _
                    ByVal 零售价 As Decimal,  _
                    ByVal 库存底限 As Integer,  _
                    ByVal 管理员 As String) As 项目收费字典Row
            Dim row项目收费字典Row As 项目收费字典Row = CType(Me.NewRow,项目收费字典Row)
            Dim columnValuesArray() As Object = New Object() {项目类型, 项目名称, 助记码, 规格, 单位, 生产厂家, 零售价, 库存底限, 管理员}
            row项目收费字典Row.ItemArray = columnValuesArray
            Me.Rows.Add(row项目收费字典Row)
            Return row项目收费字典Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
    End Class
    
End Class
