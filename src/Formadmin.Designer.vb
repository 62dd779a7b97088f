<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formadmin
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formadmin))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mzsfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.huaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.buToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.jiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.piaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.jiaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ypxxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tiaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.yuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tuiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.huiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.panToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.sjbbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.shouToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.kezToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.yizToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.kemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.yimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.huanmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.rumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tiaokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lirunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.jbszToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.keToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.yiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.gongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.xiangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.jilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ypToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.xtglToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.yongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.quanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.backToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.huanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.xingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.windowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cengToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.shuiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chuiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.helpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ruanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.updataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bangzhuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mzsfToolStripMenuItem, Me.ypxxToolStripMenuItem, Me.sjbbToolStripMenuItem, Me.jbszToolStripMenuItem, Me.xtglToolStripMenuItem, Me.windowsToolStripMenuItem, Me.helpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(892, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mzsfToolStripMenuItem
        '
        Me.mzsfToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.huaToolStripMenuItem, Me.ToolStripMenuItem1, Me.buToolStripMenuItem, Me.ToolStripSeparator1, Me.jiToolStripMenuItem, Me.piaoToolStripMenuItem, Me.ToolStripSeparator2, Me.jiaoToolStripMenuItem})
        Me.mzsfToolStripMenuItem.Name = "mzsfToolStripMenuItem"
        Me.mzsfToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.mzsfToolStripMenuItem.Text = "门诊收费(&F)"
        '
        'huaToolStripMenuItem
        '
        Me.huaToolStripMenuItem.Image = CType(resources.GetObject("huaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.huaToolStripMenuItem.Name = "huaToolStripMenuItem"
        Me.huaToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.huaToolStripMenuItem.Text = "划价收费"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem1.Text = "预存单据"
        '
        'buToolStripMenuItem
        '
        Me.buToolStripMenuItem.Name = "buToolStripMenuItem"
        Me.buToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.buToolStripMenuItem.Text = "发票补打"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'jiToolStripMenuItem
        '
        Me.jiToolStripMenuItem.Image = CType(resources.GetObject("jiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.jiToolStripMenuItem.Name = "jiToolStripMenuItem"
        Me.jiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.jiToolStripMenuItem.Text = "记账回款"
        '
        'piaoToolStripMenuItem
        '
        Me.piaoToolStripMenuItem.Image = CType(resources.GetObject("piaoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.piaoToolStripMenuItem.Name = "piaoToolStripMenuItem"
        Me.piaoToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.piaoToolStripMenuItem.Text = "退款"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(127, 6)
        '
        'jiaoToolStripMenuItem
        '
        Me.jiaoToolStripMenuItem.Image = CType(resources.GetObject("jiaoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.jiaoToolStripMenuItem.Name = "jiaoToolStripMenuItem"
        Me.jiaoToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.jiaoToolStripMenuItem.Text = "收费员交班"
        '
        'ypxxToolStripMenuItem
        '
        Me.ypxxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ruToolStripMenuItem, Me.tiaoToolStripMenuItem, Me.ToolStripSeparator3, Me.yuToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripSeparator4, Me.tuiToolStripMenuItem, Me.ToolStripSeparator5, Me.huiToolStripMenuItem, Me.mingToolStripMenuItem, Me.panToolStripMenuItem})
        Me.ypxxToolStripMenuItem.Name = "ypxxToolStripMenuItem"
        Me.ypxxToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.ypxxToolStripMenuItem.Text = "药品信息(&I)"
        '
        'ruToolStripMenuItem
        '
        Me.ruToolStripMenuItem.Image = CType(resources.GetObject("ruToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ruToolStripMenuItem.Name = "ruToolStripMenuItem"
        Me.ruToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ruToolStripMenuItem.Text = "药品入库"
        '
        'tiaoToolStripMenuItem
        '
        Me.tiaoToolStripMenuItem.Name = "tiaoToolStripMenuItem"
        Me.tiaoToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.tiaoToolStripMenuItem.Text = "药品调价"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(127, 6)
        '
        'yuToolStripMenuItem
        '
        Me.yuToolStripMenuItem.Image = CType(resources.GetObject("yuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.yuToolStripMenuItem.Name = "yuToolStripMenuItem"
        Me.yuToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.yuToolStripMenuItem.Text = "药品预警"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem2.Text = "采购计划"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(127, 6)
        '
        'tuiToolStripMenuItem
        '
        Me.tuiToolStripMenuItem.Name = "tuiToolStripMenuItem"
        Me.tuiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.tuiToolStripMenuItem.Text = "药品退库"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(127, 6)
        '
        'huiToolStripMenuItem
        '
        Me.huiToolStripMenuItem.Name = "huiToolStripMenuItem"
        Me.huiToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.huiToolStripMenuItem.Text = "库存汇总表"
        '
        'mingToolStripMenuItem
        '
        Me.mingToolStripMenuItem.Name = "mingToolStripMenuItem"
        Me.mingToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.mingToolStripMenuItem.Text = "库存明细表"
        '
        'panToolStripMenuItem
        '
        Me.panToolStripMenuItem.Name = "panToolStripMenuItem"
        Me.panToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.panToolStripMenuItem.Text = "库存盘点表"
        '
        'sjbbToolStripMenuItem
        '
        Me.sjbbToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.shouToolStripMenuItem, Me.ToolStripSeparator7, Me.kezToolStripMenuItem, Me.yizToolStripMenuItem, Me.ToolStripSeparator6, Me.kemToolStripMenuItem, Me.yimToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripSeparator8, Me.huanmToolStripMenuItem, Me.ToolStripSeparator13, Me.rumToolStripMenuItem, Me.tiaokToolStripMenuItem, Me.lirunToolStripMenuItem})
        Me.sjbbToolStripMenuItem.Name = "sjbbToolStripMenuItem"
        Me.sjbbToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.sjbbToolStripMenuItem.Text = "统计报表(&T)"
        '
        'shouToolStripMenuItem
        '
        Me.shouToolStripMenuItem.Name = "shouToolStripMenuItem"
        Me.shouToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.shouToolStripMenuItem.Text = "收费员工作报表"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(151, 6)
        '
        'kezToolStripMenuItem
        '
        Me.kezToolStripMenuItem.Name = "kezToolStripMenuItem"
        Me.kezToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.kezToolStripMenuItem.Text = "科室汇总表"
        '
        'yizToolStripMenuItem
        '
        Me.yizToolStripMenuItem.Name = "yizToolStripMenuItem"
        Me.yizToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.yizToolStripMenuItem.Text = "医生汇总表"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'kemToolStripMenuItem
        '
        Me.kemToolStripMenuItem.Name = "kemToolStripMenuItem"
        Me.kemToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.kemToolStripMenuItem.Text = "科室明细表"
        '
        'yimToolStripMenuItem
        '
        Me.yimToolStripMenuItem.Name = "yimToolStripMenuItem"
        Me.yimToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.yimToolStripMenuItem.Text = "医生明细表"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem3.Text = "患者明细表"
        Me.ToolStripMenuItem3.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(151, 6)
        '
        'huanmToolStripMenuItem
        '
        Me.huanmToolStripMenuItem.Name = "huanmToolStripMenuItem"
        Me.huanmToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.huanmToolStripMenuItem.Text = "查询销售记录"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(151, 6)
        '
        'rumToolStripMenuItem
        '
        Me.rumToolStripMenuItem.Name = "rumToolStripMenuItem"
        Me.rumToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.rumToolStripMenuItem.Text = "药品入库明细表"
        '
        'tiaokToolStripMenuItem
        '
        Me.tiaokToolStripMenuItem.Name = "tiaokToolStripMenuItem"
        Me.tiaokToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.tiaokToolStripMenuItem.Text = "药品调价盈亏表"
        '
        'lirunToolStripMenuItem
        '
        Me.lirunToolStripMenuItem.Name = "lirunToolStripMenuItem"
        Me.lirunToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.lirunToolStripMenuItem.Text = "药品利润表"
        '
        'jbszToolStripMenuItem
        '
        Me.jbszToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.keToolStripMenuItem, Me.yiToolStripMenuItem, Me.ToolStripSeparator9, Me.gongToolStripMenuItem, Me.ToolStripSeparator10, Me.xiangToolStripMenuItem, Me.jilToolStripMenuItem, Me.ypToolStripMenuItem})
        Me.jbszToolStripMenuItem.Name = "jbszToolStripMenuItem"
        Me.jbszToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.jbszToolStripMenuItem.Text = "基本设置(&B)"
        '
        'keToolStripMenuItem
        '
        Me.keToolStripMenuItem.Name = "keToolStripMenuItem"
        Me.keToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.keToolStripMenuItem.Text = "科室信息"
        '
        'yiToolStripMenuItem
        '
        Me.yiToolStripMenuItem.Name = "yiToolStripMenuItem"
        Me.yiToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.yiToolStripMenuItem.Text = "医生信息"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(139, 6)
        '
        'gongToolStripMenuItem
        '
        Me.gongToolStripMenuItem.Name = "gongToolStripMenuItem"
        Me.gongToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.gongToolStripMenuItem.Text = "供药单位"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(139, 6)
        '
        'xiangToolStripMenuItem
        '
        Me.xiangToolStripMenuItem.Name = "xiangToolStripMenuItem"
        Me.xiangToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.xiangToolStripMenuItem.Text = "项目类型"
        '
        'jilToolStripMenuItem
        '
        Me.jilToolStripMenuItem.Name = "jilToolStripMenuItem"
        Me.jilToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.jilToolStripMenuItem.Text = "计量单位"
        '
        'ypToolStripMenuItem
        '
        Me.ypToolStripMenuItem.Name = "ypToolStripMenuItem"
        Me.ypToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ypToolStripMenuItem.Text = "收费项目字典"
        '
        'xtglToolStripMenuItem
        '
        Me.xtglToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.yongToolStripMenuItem, Me.quanToolStripMenuItem, Me.ToolStripSeparator11, Me.backToolStripMenuItem, Me.huanyToolStripMenuItem, Me.ToolStripSeparator12, Me.xingToolStripMenuItem})
        Me.xtglToolStripMenuItem.Name = "xtglToolStripMenuItem"
        Me.xtglToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.xtglToolStripMenuItem.Text = "系统管理(&M)"
        '
        'yongToolStripMenuItem
        '
        Me.yongToolStripMenuItem.Image = CType(resources.GetObject("yongToolStripMenuItem.Image"), System.Drawing.Image)
        Me.yongToolStripMenuItem.Name = "yongToolStripMenuItem"
        Me.yongToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.yongToolStripMenuItem.Text = "用户设置"
        '
        'quanToolStripMenuItem
        '
        Me.quanToolStripMenuItem.Name = "quanToolStripMenuItem"
        Me.quanToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.quanToolStripMenuItem.Text = "权限设置"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(163, 6)
        '
        'backToolStripMenuItem
        '
        Me.backToolStripMenuItem.Image = CType(resources.GetObject("backToolStripMenuItem.Image"), System.Drawing.Image)
        Me.backToolStripMenuItem.Name = "backToolStripMenuItem"
        Me.backToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.backToolStripMenuItem.Text = "数据备份"
        '
        'huanyToolStripMenuItem
        '
        Me.huanyToolStripMenuItem.Image = CType(resources.GetObject("huanyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.huanyToolStripMenuItem.Name = "huanyToolStripMenuItem"
        Me.huanyToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.huanyToolStripMenuItem.Text = "数据还原"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(163, 6)
        Me.ToolStripSeparator12.Visible = False
        '
        'xingToolStripMenuItem
        '
        Me.xingToolStripMenuItem.Name = "xingToolStripMenuItem"
        Me.xingToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.xingToolStripMenuItem.Text = "系统运行参数管理"
        Me.xingToolStripMenuItem.Visible = False
        '
        'windowsToolStripMenuItem
        '
        Me.windowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cengToolStripMenuItem, Me.shuiToolStripMenuItem, Me.chuiToolStripMenuItem})
        Me.windowsToolStripMenuItem.Name = "windowsToolStripMenuItem"
        Me.windowsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.windowsToolStripMenuItem.Text = "窗口(&W)"
        Me.windowsToolStripMenuItem.Visible = False
        '
        'cengToolStripMenuItem
        '
        Me.cengToolStripMenuItem.Name = "cengToolStripMenuItem"
        Me.cengToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.cengToolStripMenuItem.Text = "层叠"
        '
        'shuiToolStripMenuItem
        '
        Me.shuiToolStripMenuItem.Name = "shuiToolStripMenuItem"
        Me.shuiToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.shuiToolStripMenuItem.Text = "水平平铺"
        '
        'chuiToolStripMenuItem
        '
        Me.chuiToolStripMenuItem.Name = "chuiToolStripMenuItem"
        Me.chuiToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.chuiToolStripMenuItem.Text = "垂直平铺"
        '
        'helpToolStripMenuItem
        '
        Me.helpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ruanToolStripMenuItem, Me.updataToolStripMenuItem, Me.bangzhuToolStripMenuItem})
        Me.helpToolStripMenuItem.Name = "helpToolStripMenuItem"
        Me.helpToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.helpToolStripMenuItem.Text = "关于(&H)"
        '
        'ruanToolStripMenuItem
        '
        Me.ruanToolStripMenuItem.Name = "ruanToolStripMenuItem"
        Me.ruanToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.ruanToolStripMenuItem.Text = "软件信息"
        '
        'updataToolStripMenuItem
        '
        Me.updataToolStripMenuItem.Name = "updataToolStripMenuItem"
        Me.updataToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.updataToolStripMenuItem.Text = "检查更新"
        '
        'bangzhuToolStripMenuItem
        '
        Me.bangzhuToolStripMenuItem.Name = "bangzhuToolStripMenuItem"
        Me.bangzhuToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.bangzhuToolStripMenuItem.Text = "帮助"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(892, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(615, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator14, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator15, Me.ToolStripButton8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(892, 43)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton1.Text = "收费(F2)"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton2.Text = "存单(F3)"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton3.Text = "交班(F4)"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton4.Text = "入库(F5)"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton5.Text = "预警(F6)"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(45, 40)
        Me.ToolStripButton6.Text = "计算器"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton7.Text = "锁定屏幕"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(57, 40)
        Me.ToolStripButton8.Text = "退出系统"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'Formadmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 566)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Formadmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "门诊划价收费系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mzsfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents huaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents jiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents piaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents jiaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ypxxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ruToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tiaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents yuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tuiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sjbbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents shouToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents huiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents kezToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yizToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents kemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents huanmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tiaokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents jbszToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents keToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ypToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xiangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents jilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xtglToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents quanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents backToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents huanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents xingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents windowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lirunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cengToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents shuiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chuiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents helpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ruanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents updataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bangzhuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
End Class
