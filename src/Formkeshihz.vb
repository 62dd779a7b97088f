Imports System.Data.OleDb
Imports System.Data.Common

''' <summary>
''' Totals charged amounts, refunds and net takings per department for a date range, optionally for
''' one department, and hands the grid to a print form.
''' </summary>
Public Class Formkeshihz
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' F2 re-runs the summary, F4 prints and Escape closes.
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

    Private Sub Formkeshihz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' Opens on the last seven days and runs the summary at once. Only the date part of each
        ' end reaches the query.
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        DateTimePicker2.Value = Now
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Formkeshihz_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Charged rows (login=1) of the range, per department; an empty box means every department.
        ' A start after the end matches no row.
        Dim Sql As String = "select 科室,sum(合计金额) as 合计金额,sum(退款金额) as 退款金额,sum(合计金额-退款金额) as 实收金额 from 划价收费 where login=1 and 日期 between ? and ?"
        ' The 科室 marker and its parameter are added under the same test, so markers and values
        ' stay matched: a filled box gives three parameters, a blank one two.
        If Trim(TextBox1.Text) <> "" Then Sql = Sql & " and 科室=?"
        ' Each department gets one row. A department with 500.00 charged and 50.00 refunded shows
        ' 实收金额 450.00.
        Dim Cmd As New OleDbCommand(Sql & " group by 科室 order by 科室", Conn)
        Cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        Cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        ' The filter compares trimmed text, so spaces around the name in the box do not matter.
        If Trim(TextBox1.Text) <> "" Then Cmd.Parameters.AddWithValue("?", Trim(TextBox1.Text))
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim ds As New DataSet
        ' The print form reads the typed column names, so the mapping renames none.
        da.TableMappings.Add(New DataTableMapping("customers", "mapcust"))
        da.Fill(ds, "customers")
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' Columns 1 to 3 are the three sums; column 0 is 科室.
        For i As Integer = 1 To 3
            DataGridView1.Columns(i).DefaultCellStyle.Format = "N2"
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Print opens modally only when the summary has rows.
        If DataGridView1.RowCount <> 0 Then
            Formkeshihzprint.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter opens Formkeshihzzjm as a child of Formadmin and brings it forward. The summary
        ' waits for F2 or the button.
        If e.KeyCode = Keys.Enter Then
            Formkeshihzzjm.MdiParent = Formadmin
            Formkeshihzzjm.Show()
            Formkeshihzzjm.Select()
        End If
    End Sub
End Class
