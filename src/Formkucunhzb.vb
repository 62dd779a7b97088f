Imports System.Data.OleDb
Imports System.Data.Common
''' <summary>
''' Stock summary report. It is read-only: the form only selects from 库存明细 and 项目收费字典 and never
''' writes to them.
''' </summary>
Public Class Formkucunhzb
    ''' <summary>
    ''' Opened in Load and held open until FormClosed closes it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    ''' <summary>
    ''' F4 prints, the same as Button1. Escape closes the form. The Select has no case for any other
    ''' key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Formkucunhzb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' One row per item: the stock of all its batches summed, with the item's 零售价 and 管理员
        ' from the dictionary. The columns are those of the report's "项目收费字典 查询" table.
        Dim Sql As String = "Select 库存明细.项目类型 as 项目类型,库存明细.项目名称 as 项目名称,库存明细.规格 as 规格,库存明细.单位 as 单位,Sum(库存明细.库存数量) as 库存数量,项目收费字典.管理员 as 管理员,项目收费字典.零售价 as 零售价 " & _
            "From 库存明细 inner join 项目收费字典 on 库存明细.项目ID=项目收费字典.项目ID " & _
            "group by 库存明细.项目ID,库存明细.项目类型,库存明细.项目名称,库存明细.规格,库存明细.单位,项目收费字典.管理员,项目收费字典.零售价"
        Dim da As New OleDbDataAdapter
        da.SelectCommand = New OleDbCommand(Sql, Conn)
        ' The adapter maps the source table "customers" to "mapcust". So Fill(ds, "customers")
        ' creates a table named mapcust in ds, and that is the name the DataMember must use.
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        ' The print form reads the grid's DataSource, so the grid is bound through BindingSource1.
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' Column indices follow the select list: 1 is 项目名称, 5 is 管理员 and 6 is 零售价. If the query's
        ' column order changes, these indices must change with it.
        DataGridView1.Columns(1).Width = 150
        DataGridView1.Columns(5).Visible = False
        ' N2 shows two decimals, so a 零售价 of 12.5 displays as 12.50.
        DataGridView1.Columns(6).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The print dialog opens only when the grid has at least one row. ShowDialog blocks until
        ' the print form is closed.
        If DataGridView1.RowCount <> 0 Then Formkucunhzbprint.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formkucunhzb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the connection opened in Load.
        Conn.Close()
    End Sub
End Class
