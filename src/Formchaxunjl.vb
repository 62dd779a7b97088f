Imports System.Data.OleDb
Imports System.Data.Common

''' <summary>
''' Lists the charged item lines of a date range in a grid and hands the filled grid to a print
''' form.
''' </summary>
Public Class Formchaxunjl
    ''' <summary>
    ''' Opened in Load and closed in FormClosed; the query runs on this one open connection.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' F2 re-runs the query, F4 prints and Escape closes, matching the buttons.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F4
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Formchaxunjl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The range opens as the last seven days up to now. The query uses only the date part of
        ' each end, so a row on the end day counts only if its 日期 carries no time of day.
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        DateTimePicker2.Value = Now
        ' Load runs the query once so the grid opens filled.
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Formchaxunjl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The charged item lines (login=1) in the range. A start after the end matches no row.
        Dim Cmd As New OleDbCommand("select 日期,票号,姓名,科室,医生,项目类型,项目名称,规格,单位,零售价,数量,合计金额,退款数量,退款金额,收费员 from 划价收费 where login=1 and 日期 between ? and ? order by 日期,票号,ID", Conn)
        ' OleDb binds ? markers by position, so the start must be added before the end.
        Cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        Cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim ds As New DataSet
        ' The print form reads the typed column names, so the mapping renames none.
        da.TableMappings.Add(New DataTableMapping("customers", "mapcust"))
        da.Fill(ds, "customers")
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' Column formats are set after binding because the grid creates its columns from the bound
        ' table.
        DataGridView1.Columns("日期").DefaultCellStyle.Format = "d"
        DataGridView1.Columns("零售价").DefaultCellStyle.Format = "N2"
        DataGridView1.Columns("合计金额").DefaultCellStyle.Format = "N2"
        DataGridView1.Columns("退款金额").DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The print form opens modally only when the query returned rows.
        If DataGridView1.RowCount <> 0 Then
            Formchaxunjlprint.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
