' A dialog for adding a patient name and its mnemonic code to the 患者信息 table of an Access
' database. The constructor builds the connection string. Load opens the shared connection and
' FormClosed closes it, so the add button and F2 depend on Load having run. Each edit of the name
' box rebuilds the code box through getpy, which maps each character with getpychar. On add, a
' duplicate check on the trimmed name runs before the insert. The grid on Formxingmingset is then
' reloaded from the table, and this dialog closes.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Runtime.InteropServices.Marshal

Public Class Formxingmingsettj
    ''' <summary>
    ''' Every query in Button1_Click runs on this one connection.
    ''' </summary>
    Private Conn As OleDbConnection
    Private Provider, Database
    Private Cmd As OleDbCommand
    Private Rd As OleDbDataReader
    Private Sql As String
    Sub New()
        '设置Access建立的字符串
        Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
        ' The database file is expected in the database folder under the executable's startup
        ' folder. Load joins this string to Provider with a semicolon.
        Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub Formxingmingsettj_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxingmingsettj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection stays open for the whole life of the form.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub
    '快捷键
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F2 and F3 call the button handlers directly with Nothing arguments, which neither
        ' handler reads. The function never sets a return value, so it yields False and the key
        ' still goes on to normal processing.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入姓名", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        Dim cmd20 As New OleDbCommand        ' 如果已经有相同的姓名，提示不能添加
        ' Matches the trimmed text, as the empty check above trims, so a name with extra spaces
        ' counts as the same name.
        cmd20.CommandText = "select count(姓名) from 患者信息 where 姓名 = ?"
        cmd20.Parameters.AddWithValue("@姓名", Trim(TextBox1.Text))
        cmd20.Connection = Conn
        ' ExecuteScalar yields the row count for the name. Any count above zero stops the add and
        ' clears the name box.
        Dim n As Double = cmd20.ExecuteScalar
        If n > 0 Then
            MsgBox(" 姓名" + TextBox1.Text + " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            TextBox1.Text = ""
            Exit Sub
        End If

        ' OLE DB binds ? placeholders by position, not by name. The parameters must therefore be
        ' added in column order, and their names are ignored.
        Dim insertSql As String = "INSERT into 患者信息([姓名],[助记码]) values(?,?)"
        Dim cmd1 As New OleDbCommand(insertSql, Conn)
        cmd1.Parameters.AddWithValue("@姓名", TextBox1.Text)
        cmd1.Parameters.AddWithValue("@助记码", TextBox2.Text)
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()

        ' Reloads every row so that the other form's grid shows the new entry. The column order in
        ' this query fixes the indexes used for the widths below.
        Sql = "Select 姓名,助记码,ID From 患者信息"
        Cmd = New OleDbCommand(Sql, Conn)
        ' Populate dataset.
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' Add table mapping.
        Dim tm As DataTableMapping = New DataTableMapping("customers", "mapcust")
        ' Create DataSet.
        Dim ds As DataSet = New DataSet()
        ' Create column mappings when no schema in dataset.
        Dim colMap As DataColumnMappingCollection = tm.ColumnMappings
        colMap.Add("姓名", "姓名")
        colMap.Add("助记码", "助记码")
        colMap.Add("ID", "ID")
        ' The mapping renames the source table "customers" to "mapcust" in the DataSet, which is
        ' why DataMember below is "mapcust".
        da.TableMappings.Add(tm)
        ' Fill dataset.
        da.Fill(ds, "customers")
        ' Bind data to DataGridView.
        Formxingmingset.DataGridView1.DataSource = ds
        Formxingmingset.DataGridView1.DataMember = "mapcust"

        Formxingmingset.DataGridView1.Columns(0).Width = 325
        Formxingmingset.DataGridView1.Columns(1).Width = 200
        ' Index 2 is ID, which stays in the bound data but is hidden.
        Formxingmingset.DataGridView1.Columns(2).Visible = False

        TextBox1.Clear()
        TextBox2.Clear()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds TextBox2 from TextBox1 one character at a time, appending whatever getpychar
    ''' returns. An empty name gives an empty code. The return value 0 is not used by the
    ''' TextChanged handler.
    ''' </summary>
    Public Function getpy()
        Dim i As Integer
        Dim as_string As String
        Dim ls_char As String
        Dim ls_ret As String

        as_string = TextBox1.Text
        ls_ret = ""

        ' Mid is 1-based, so i runs from 1 to the length.
        For i = 1 To Len(as_string)
            ls_char = Mid(as_string, i, 1)
            ls_ret = ls_ret + getpychar(ls_char)
        Next

        TextBox2.Text = ls_ret

        Return 0

    End Function

    Public Function getpychar(ByVal as_char As String) As String

        Dim ll_char As Object

        ' Adding 65536 offsets the Asc value before the range checks below. For example, "a" gives
        ' 97 + 65536 = 65633, which is above every range, so it is returned unchanged.
        ll_char = 65536 + Asc(as_char)

        ' The ranges are checked in ascending, non-overlapping order. No range returns I, U or V.
        If ll_char >= 45217 And ll_char <= 45252 Then
            Return "A"
        ElseIf ll_char >= 45253 And ll_char <= 45760 Then
            Return "B"
        ElseIf ll_char >= 45761 And ll_char <= 46317 Then
            Return "C"
        ElseIf ll_char >= 46318 And ll_char <= 46825 Then
            Return "D"
        ElseIf ll_char >= 46826 And ll_char <= 47009 Then
            Return "E"
        ElseIf ll_char >= 47010 And ll_char <= 47296 Then
            Return "F"
        ElseIf ll_char >= 47297 And ll_char <= 47613 Then
            Return "G"
        ElseIf ll_char >= 47614 And ll_char <= 48118 Then
            Return "H"
        ElseIf ll_char >= 48119 And ll_char <= 49061 Then
            Return "J"
        ElseIf ll_char >= 49062 And ll_char <= 49323 Then
            Return "K"
        ElseIf ll_char >= 49324 And ll_char <= 49895 Then
            Return "L"
        ElseIf ll_char >= 49896 And ll_char <= 50370 Then
            Return "M"
        ElseIf ll_char >= 50371 And ll_char <= 50613 Then
            Return "N"
        ElseIf ll_char >= 50614 And ll_char <= 50621 Then
            Return "O"
        ElseIf ll_char >= 50622 And ll_char <= 50905 Then
            Return "P"
        ElseIf ll_char >= 50906 And ll_char <= 51386 Then
            Return "Q"
        ElseIf ll_char >= 51387 And ll_char <= 51445 Then
            Return "R"
        ElseIf ll_char >= 51446 And ll_char <= 52217 Then
            Return "S"
        ElseIf ll_char >= 52218 And ll_char <= 52697 Then
            Return "T"
        ElseIf ll_char >= 52698 And ll_char <= 52979 Then
            Return "W"
        ElseIf ll_char >= 52980 And ll_char <= 53688 Then
            Return "X"
        ElseIf ll_char >= 53689 And ll_char <= 54480 Then
            Return "Y"
        ElseIf ll_char >= 54481 And ll_char <= 55289 Then
            Return "Z"
        Else
            ' Characters outside every range, such as digits, ASCII letters and spaces, are kept
            ' as typed.
            Return as_char
        End If

    End Function

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Enter is swallowed and replaced with Tab, so focus moves to the next control instead of
        ' the key reaching the box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter is handled the same way as in TextBox2, moving focus onward.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Runs on every change, including the clearing in Button1_Click, which also empties
        ' TextBox2 through getpy.
        getpy()
    End Sub
End Class
