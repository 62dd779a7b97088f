Imports System.Data.OleDb

''' <summary>
''' Stock warning: the items whose summed stock in 库存明细 is below their 库存底限; an item with no
''' stock counts as 0.
''' </summary>
Public Class Formypyj
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Escape '退出
                Me.Close()
        End Select
    End Function

    ''' <summary>
    ''' The list is queried once, on load, and does not change while the form stays open.
    ''' </summary>
    Private Sub Formypyj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        ' The left join keeps items with no 库存明细 rows; their Sum is null and is read as 0. The
        ' having clause repeats the whole iif expression rather than naming 现存数量. With a 库存底限 of
        ' 10, batches of 3 and 4 sum to 7 and the item is listed, while a sum of 10 is not.
        Dim sql = "Select a.项目名称,a.生产厂家,a.规格,a.单位,a.项目ID,a.库存底限,iif(Sum(b.库存数量) is null,0,Sum(b.库存数量)) as 现存数量 " &
                  "From 项目收费字典 as a left join 库存明细 as b on a.项目ID=b.项目ID " &
                  "group by a.项目ID,a.项目名称,a.生产厂家,a.规格,a.单位,a.库存底限 " &
                  "having iif(Sum(b.库存数量) is null,0,Sum(b.库存数量))<a.库存底限"
        Dim da As New OleDbDataAdapter
        da.SelectCommand = New OleDbCommand(sql, Conn)
        ' The mapping renames the filled table "customers" to "mapcust", the name DataMember uses.
        da.TableMappings.Add(New System.Data.Common.DataTableMapping("customers", "mapcust"))
        Dim ds As New DataSet
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        ' Indexes follow the select list: 0 is 项目名称, 1 is 生产厂家 and 4 is 项目ID.
        DataGridView1.Columns(0).Width = 120
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(4).Visible = False '项目ID
    End Sub

    Private Sub Formypyj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
