Imports System.Data.OleDb
Imports System.Data.Common

''' <summary>
''' 收费员工作报表: for the tickets dated in the chosen range, one row per 收费员 with the counts and
''' amounts of 收费员交班. Reads only.
''' </summary>
Public Class Formshoufeigzb
    ''' <summary>
    ''' Opened in Load and closed in FormClosed. The query uses it in between.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' F2 reruns the query, the same as Button1. Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Formshoufeigzb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The default range is the last seven days through today, queried once on opening.
        DateTimePicker2.Value = Now
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Formshoufeigzb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    ''' <summary>查询: a start after the end matches no date, so the list comes out empty.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The inner query makes one row per cashier and ticket. Max(flag) marks a ticket once,
        ' however many of its lines carry the flag, and the amounts sum only the flagged lines.
        ' For example, a ticket has lines of 30 and 20 with 开票 set, and the 20 line is refunded
        ' with 退票 set. That gives 开金 50, 退金 20, one 开, one 退, and a 实收 of 30. The outer query then
        ' sums per cashier, and count(*) counts tickets, not lines.
        Dim cmd As New OleDbCommand("select 收费员,count(*) as 票据份数,sum(开) as 开票份数,sum(退) as 退票份数,sum(记) as 记账份数,sum(回) as 记账回收份数," &
            "sum(开金) as 开票金额,sum(退金) as 退票金额,sum(记金) as 记账金额,sum(回金) as 记账回收金额,sum(开金)-sum(退金) as 实收金额 from " &
            "(select 收费员,票号,max(开票) as 开,max(退票) as 退,max(记账) as 记,max(回收) as 回,sum(合计金额*开票) as 开金,sum(退款金额*退票) as 退金,sum(合计金额*记账) as 记金,sum(合计金额*回收) as 回金 " &
            "from 划价收费 where 日期 between ? and ? group by 收费员,票号) as a group by 收费员", Conn)
        ' Both bounds are passed as dates with no time, and BETWEEN includes both of them.
        cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        da.TableMappings.Add(New DataTableMapping("customers", "mapcust"))
        Dim ds As New DataSet
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        ' Columns 6 to 10 are the five amount columns, from 开票金额 through 实收金额.
        For i As Integer = 6 To 10
            DataGridView1.Columns(i).DefaultCellStyle.Format = "N2"
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes the form. FormClosed then closes the connection.
        Me.Close()
    End Sub
End Class
