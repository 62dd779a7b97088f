Imports System.Data.OleDb
Imports System.Data.Common
Public Class Formlirunb
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F4
                Button3_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Formlirunb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        DateTimePicker2.Value = Now
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Per item, the quantity and amount sold net of refunds, over the settled lines (login=1:
        ' wholly refunded and unpaid credit tickets are left out) from the start day through the
        ' end day. A start after the end matches nothing, so the list is empty.
        Dim Cmd As New OleDbCommand("Select 项目名称,规格,单位,Sum(数量-退款数量) as 数量,Sum(合计金额-退款金额) as 合计金额 From 划价收费 " & _
            "where login=1 and 日期>=? and 日期<? group by 项目ID,项目名称,规格,单位", Conn)
        Cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        Cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date.AddDays(1))
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        ' The print form reads the grid's DataSource, so the grid is bound through BindingSource1.
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        DataGridView1.Columns(0).Width = 150
        DataGridView1.Columns(4).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount <> 0 Then Formlirunbprint.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formlirunb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
End Class
