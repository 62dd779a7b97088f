' Adds one row to the 医生设置 table from four text boxes, refusing blank required fields and any 编号
' or 名称 already stored. It then reloads the whole table into the grid on Formyishengset and closes
' itself. A single OleDbConnection is opened in Load, shared by every query and closed in
' FormClosed, so saving only works between those two events. As the name box changes, each of its
' characters is passed through getpychar and the result is written into the 助记码 box.
Imports System.Data.OleDb

Public Class Formyishengsettj
    ''' <summary>
    ''' Opened in Load and closed in FormClosed; every command on this form runs on it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' Points at menzhen.accdb in the database folder under the application's startup folder; Load
    ''' joins it to Provider with a semicolon.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=<DATABASE_PASSWORD>"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    '关闭窗口断开连接
    Private Sub Formyishengsettj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
    '打开窗体并创建连接
    Private Sub Formyishengsettj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub
    '关闭窗口
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    '快捷键
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F2 runs the same save as Button1, and F3 runs the same close as Button2, passing Nothing
        ' for sender and args, which neither handler reads.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    '保存
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' 助记码 (TextBox3) is the only optional field, and Trim makes a whitespace-only value count
        ' as blank.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入医生编号", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Trim(TextBox2.Text) = "" Then
            MsgBox("请输入医生名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            Exit Sub
        End If

        If Trim(TextBox4.Text) = "" Then
            MsgBox("请输入所属科室", MsgBoxStyle.Exclamation, "操作提示")
            TextBox4.Focus()
            Exit Sub
        End If

        Dim bm As Double
        Dim mc As Double
        Dim mycmd As OleDbCommand = New OleDbCommand
        Dim mccmd As OleDbCommand = New OleDbCommand
        ' Both counts run before either is tested, and the name is tested first, so when both
        ' values already exist only the name is reported.
        mycmd.CommandText = "select count(编号) from 医生设置 where 编号 = ?"
        mycmd.Parameters.AddWithValue("@编号", TextBox1.Text)
        mycmd.Connection = Conn
        bm = mycmd.ExecuteScalar
        mccmd.CommandText = "select count(名称) from 医生设置 where 名称 = ?"
        mccmd.Parameters.AddWithValue("@名称", TextBox2.Text)
        mccmd.Connection = Conn
        mc = mccmd.ExecuteScalar
        If mc > 0 Then
            MsgBox("医生名称" & TextBox2.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            ' Clearing the name fires TextChanged, which reruns getpy and so also empties the 助记码
            ' box.
            TextBox2.Text = ""
            Exit Sub
        End If
        If bm > 0 Then
            MsgBox(" 医生编号" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            TextBox1.Text = ""
            Exit Sub
        End If

        ' OleDb binds ? placeholders by position, not by the @ names, so the four AddWithValue
        ' calls must stay in the same order as the column list.
        Dim commandsql As String = "INSERT into 医生设置([编号],[名称],[助记码],[所属科室]) values(?,?,?,?)"
        Dim inscomm As New OleDbCommand(commandsql, Conn)
        inscomm.Parameters.AddWithValue("@编号", TextBox1.Text)
        inscomm.Parameters.AddWithValue("@名称", TextBox2.Text)
        inscomm.Parameters.AddWithValue("@助记码", TextBox3.Text)
        inscomm.Parameters.AddWithValue("@所属科室", TextBox4.Text)
        inscomm.ExecuteNonQuery()
        inscomm.Dispose()
        Sql = "Select 编号,名称,ID,助记码,所属科室 From 医生设置"
        Cmd = New OleDbCommand(Sql, Conn)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' The mapping renames the filled table from "customers" to "mapcust" and 编号/名称 to
        ' 医生编号/医生名称, so DataMember must name "mapcust".
        Dim custMap As _
        New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet()
        With custMap.ColumnMappings
            .Add("编号", "医生编号")
            .Add("名称", "医生名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
            .Add("所属科室", "所属科室")
        End With
        da.TableMappings.Add(custMap)
        da.Fill(ds, "customers")
        Formyishengset.DataGridView1.DataSource = ds
        Formyishengset.DataGridView1.DataMember = "mapcust" '数据源更新并显示     
        ' Column indexes follow the select order, so index 2 is ID, which is hidden; reordering
        ' the select changes which column gets which width.
        Formyishengset.DataGridView1.Columns(0).Width = 105
        Formyishengset.DataGridView1.Columns(1).Width = 140
        Formyishengset.DataGridView1.Columns(2).Visible = False
        Formyishengset.DataGridView1.Columns(3).Width = 140
        Formyishengset.DataGridView1.Columns(4).Width = 140
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        ' Closing fires FormClosed, which closes the shared connection.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds TextBox3 from scratch on each call by walking TextBox2 with 1-based Mid, so an
    ''' empty name gives an empty 助记码; the returned 0 is not used by TextChanged.
    ''' </summary>
    Public Function getpy()
        Dim ori As String = Me.TextBox2.Text
        Dim py As String = ""
        Dim i As Integer

        For i = 1 To Len(ori)
            py = py & getpychar(Mid(ori, i, 1))
        Next
        Me.TextBox3.Text = py
        Return 0

    End Function

    Public Function getpychar(ByVal as_char As String) As String

        ' Every range below lies between 45217 and 55289, so only characters whose Asc value is
        ' from -20319 to -10247 get a letter. For example, "a" has Asc 97, giving 65633, so it is
        ' returned as it is. No range returns I, U or V.
        Dim ai_char = 65536 + Asc(as_char)

        If ai_char >= 45217 And ai_char <= 45252 Then
            Return "A"
        ElseIf ai_char >= 45253 And ai_char <= 45760 Then
            Return "B"
        ElseIf ai_char >= 45761 And ai_char <= 46317 Then
            Return "C"
        ElseIf ai_char >= 46318 And ai_char <= 46825 Then
            Return "D"
        ElseIf ai_char >= 46826 And ai_char <= 47009 Then
            Return "E"
        ElseIf ai_char >= 47010 And ai_char <= 47296 Then
            Return "F"
        ElseIf ai_char >= 47297 And ai_char <= 47613 Then
            Return "G"
        ElseIf ai_char >= 47614 And ai_char <= 48118 Then
            Return "H"
        ElseIf ai_char >= 48119 And ai_char <= 49061 Then
            Return "J"
        ElseIf ai_char >= 49062 And ai_char <= 49323 Then
            Return "K"
        ElseIf ai_char >= 49324 And ai_char <= 49895 Then
            Return "L"
        ElseIf ai_char >= 49896 And ai_char <= 50370 Then
            Return "M"
        ElseIf ai_char >= 50371 And ai_char <= 50613 Then
            Return "N"
        ElseIf ai_char >= 50614 And ai_char <= 50621 Then
            Return "O"
        ElseIf ai_char >= 50622 And ai_char <= 50905 Then
            Return "P"
        ElseIf ai_char >= 50906 And ai_char <= 51386 Then
            Return "Q"
        ElseIf ai_char >= 51387 And ai_char <= 51445 Then
            Return "R"
        ElseIf ai_char >= 51446 And ai_char <= 52217 Then
            Return "S"
        ElseIf ai_char >= 52218 And ai_char <= 52697 Then
            Return "T"
        ElseIf ai_char >= 52698 And ai_char <= 52979 Then
            Return "W"
        ElseIf ai_char >= 52980 And ai_char <= 53688 Then
            Return "X"
        ElseIf ai_char >= 53689 And ai_char <= 54480 Then
            Return "Y"
        ElseIf ai_char >= 54481 And ai_char <= 55289 Then
            Return "Z"
        Else
            Return as_char
        End If
    End Function

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, which moves focus to the next
        ' control in tab order.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' This runs on every change, including changes made in code, so hand edits to the 助记码 box are
    ''' lost whenever the name changes.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        getpy()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown

        ' Enter shows Formyishengsetks as an MDI child of Formadmin and selects it, instead of
        ' moving focus on as the other two boxes do.
        If e.KeyCode = Keys.Enter Then
            Formyishengsetks.MdiParent = Formadmin
            Formyishengsetks.Show()
            Formyishengsetks.Select()
        End If
    End Sub
End Class
