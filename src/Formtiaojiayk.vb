Imports System.Data.OleDb
Imports System.Data.Common
Public Class Formtiaojiayk
    ''' <summary>
    ''' Opened in Load and closed in FormClosed. Every query on this form runs on this one
    ''' connection, so nothing can query before Load has run.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F2 reruns the query just as Button1 does. Escape closes the form, and closing it also
        ' closes Conn.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Formtiaojiayk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        DateTimePicker2.Value = Now
        ' The default range runs from seven days ago through today. Load queries it at once, so
        ' the grid is filled as soon as the window opens.
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The price changes from the start day through the end day, each with the 盈亏金额 that
        ' 药品调价 logged. A start after the end matches nothing, so the list is empty.
        Dim Cmd As New OleDbCommand("Select 调价日期,项目名称,规格,单位,库存数量,生产厂家,调价前,调价后,盈亏金额,管理员 From 药品调价 " & _
            "where 调价日期>=? and 调价日期<? ORDER BY 调价日期,ID", Conn)
        Cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        ' Both bounds are midnight values. The end is moved to the next day's midnight and
        ' compared with a strict less-than, so changes at any hour of the end day count: an end of
        ' day D admits 23:59 on D but not 00:00 on D+1.
        Cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date.AddDays(1))
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' Fill stores its source table "customers" in the DataSet as "mapcust", which is why
        ' DataMember names the mapped table.
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        ' Indices 6 to 8 are 调价前, 调价后 and 盈亏金额 in the select list. Reordering that list shifts
        ' which columns get the two-decimal format.
        DataGridView1.Columns(6).DefaultCellStyle.Format = "N2"
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N2"
        DataGridView1.Columns(8).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formtiaojiayk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
End Class
