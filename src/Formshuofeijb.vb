Imports System.Data.OleDb
Imports System.Data.Common

''' <summary>
''' 收费员交班: the tickets the logged-in cashier charged since the last handover, summed into one
''' 交班 row. DataGridView2 shows it through BindingSource1 with the 交班 column names, which
''' Formshuofeijbprint prints.
''' </summary>
Public Class Formshuofeijb
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    ''' <summary>
    ''' The cashier's tickets after the last 终止票号, one inner row per ticket: a ticket counts once
    ''' for each flag it has on any row; amounts are 合计金额 (退款金额 for 退票) of the flagged rows.
    ''' </summary>
    Dim Shift As String = "select ? as 交班号,? as 收费员,min(票号) as 起始票号,max(票号) as 终止票号,sum(开) as 开票份数,sum(退) as 退票份数,sum(记) as 记账份数,sum(回) as 记账回收份数," &
        "sum(开金) as 开票金额,sum(退金) as 退票金额,sum(记金) as 记账金额,sum(回金) as 记账回收金额,sum(开金)-sum(退金) as 实收金额,? as 交班日期,? as 管理员 from " &
        "(select 票号,max(开票) as 开,max(退票) as 退,max(记账) as 记,max(回收) as 回,sum(合计金额*开票) as 开金,sum(退款金额*退票) as 退金,sum(合计金额*记账) as 记金,sum(合计金额*回收) as 回金 " &
        "from 划价收费 where 收费员=? and 票号>? group by 票号) as a"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F4
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Formshuofeijb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Bind(ShiftCommand(Shift))
    End Sub

    Private Sub Formshuofeijb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Function ShiftCommand(ByVal sql As String) As OleDbCommand
        Dim user As String = Formlogin.UsernameTextBox.Text
        Dim last As New OleDbCommand("select max(终止票号) from 交班 where 收费员=?", Conn)
        last.Parameters.AddWithValue("?", user)
        Dim cmd As New OleDbCommand(sql, Conn)
        cmd.Parameters.AddWithValue("?", Format(Now, "yyyyMMddHHmmss"))
        cmd.Parameters.AddWithValue("?", user)
        cmd.Parameters.AddWithValue("?", Today)
        cmd.Parameters.AddWithValue("?", user)
        cmd.Parameters.AddWithValue("?", user)
        cmd.Parameters.AddWithValue("?", last.ExecuteScalar() & "")
        Return cmd
    End Function

    Private Sub Bind(ByVal cmd As OleDbCommand)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        da.TableMappings.Add(New DataTableMapping("customers", "mapcust"))
        Dim ds As New DataSet
        da.Fill(ds, "customers")
        ' With no new ticket the sums come back as one row of nulls, which is not shown.
        If IsDBNull(ds.Tables("mapcust").Rows(0)("起始票号")) Then ds.Tables("mapcust").Rows.Clear()
        ' The saved row has ID besides the shift's columns, so the grid makes its columns afresh.
        DataGridView2.DataSource = Nothing
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView2.DataSource = BindingSource1
    End Sub

    ''' <summary>交班: writes the shift's row to 交班 and shows the row as written.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Bind(ShiftCommand(Shift))
        If DataGridView2.RowCount = 0 Then
            MsgBox("没有新的收费票据，不能交班", MsgBoxStyle.Exclamation, "操作提示")
            Exit Sub
        End If
        ShiftCommand("insert into 交班(交班号,收费员,起始票号,终止票号,开票份数,退票份数,记账份数,记账回收份数,开票金额,退票金额,记账金额,记账回收金额,实收金额,交班日期,管理员) " & Shift).ExecuteNonQuery()
        Dim saved As New OleDbCommand("select * from 交班 where ID=(select max(ID) from 交班 where 收费员=?)", Conn)
        saved.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        Bind(saved)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView2.RowCount = 0 Then
            Exit Sub
        Else
            Formshuofeijbprint.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
