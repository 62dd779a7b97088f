' Adds a row to 供药单位. The form opens one OLE DB connection to the Access database when it loads,
' keeps it open for its whole lifetime, and closes it when the form closes. Every keystroke in
' TextBox2 rebuilds TextBox3 one letter per character through getpy and getpychar. Saving (Button1
' or F2) checks that the number and name are filled in and unused, inserts the row, reloads the
' whole table into the grid on Formgongyingset, then closes this form.
Imports System.Data.OleDb
Public Class Formgongyingsettj
    Dim Conn As OleDbConnection
    ''' <summary>
    ''' Load joins Provider and Database with ";" to build the connection string. The database file
    ''' is resolved under the application's startup folder.
    ''' </summary>
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database As Object = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=" & "DB_PASSWORD_PLACEHOLDER"

    Private Sub Formgongyingsettj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Conn is created only in Load, so closing depends on Load having run first.
        Conn.Close()
    End Sub

    Private Sub Formgongyingsettj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub

    ''' <summary>
    ''' The function never assigns a return value, so it returns False. F2 and Escape therefore
    ''' still pass on to normal key processing after their action runs.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        Select Case keyData

            Case Keys.F2
                Call Button1_Click(Nothing, Nothing)

            Case Keys.Escape

                Close()

        End Select

    End Function


    ''' <summary>
    ''' Validation stops at the first empty field. Both duplicate checks run before anything is
    ''' inserted.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim num_bianhao As Double
        Dim num_mingcheng As Double


        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入供药单位编号", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
        Else
            If Trim(TextBox2.Text) = "" Then
                MsgBox("请输入供药单位名称", MsgBoxStyle.Exclamation, "操作提示")
                TextBox2.Focus()
            Else

                Dim cmd1 As New OleDbCommand
                cmd1.CommandText = "select count(编号) from 供药单位 where 编号 = ?"
                cmd1.Parameters.AddWithValue("@编号", TextBox1.Text)
                cmd1.Connection = Conn
                ' ExecuteScalar returns the count as an Object. It is implicitly converted to
                ' Double, and any value above 0 means the number is taken.
                num_bianhao = cmd1.ExecuteScalar()

                Dim cmd2 As New OleDbCommand
                cmd2.CommandText = "select count(名称) from 供药单位 where 名称 = ?"
                cmd2.Parameters.AddWithValue("@名称", TextBox2.Text)
                cmd2.Connection = Conn
                num_mingcheng = cmd2.ExecuteScalar()

                ' The name is checked before the number. If both already exist, only the name
                ' warning appears and only TextBox2 is cleared.
                If num_mingcheng > 0 Then
                    MsgBox("供药单位名称" & TextBox2.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
                    TextBox2.Focus()
                    TextBox2.Text = ""
                Else
                    If num_bianhao > 0 Then
                        MsgBox("供药单位编号" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
                        TextBox1.Focus()
                        TextBox1.Text = ""
                    Else
                        Dim sSQL1, sSQL2 As String

                        ' The parameters are positional. They must be added in the same order as
                        ' the three ? placeholders.
                        sSQL1 = "INSERT into 供药单位([编号],[名称],[助记码]) " & "values(?,?,?)"

                        Dim command1 = New OleDbCommand(sSQL1, Conn)
                        command1.Parameters.AddWithValue("@编号", TextBox1.Text)
                        command1.Parameters.AddWithValue("@名称", TextBox2.Text)
                        command1.Parameters.AddWithValue("@助记码", TextBox3.Text)
                        command1.ExecuteNonQuery()
                        command1.Dispose()
                        '以下操作是更新主窗体中的DataGridview
                        sSQL2 = "Select 编号,名称,ID,助记码 From 供药单位"
                        Dim command2 = New OleDbCommand(sSQL2, Conn)

                        Dim adapter As New OleDbDataAdapter
                        adapter.SelectCommand = command2
                        ' The rows filled as "customers" land in the DataSet table "mapcust" with
                        ' the renamed columns. That is why DataMember below must be "mapcust".
                        Dim tableMap As New System.Data.Common.DataTableMapping("customers", "mapcust")
                        Dim myDataSet As New DataSet
                        With tableMap.ColumnMappings
                            .Add("编号", "供药单位编号")
                            .Add("名称", "供药单位名称")
                            .Add("ID", "ID")
                            .Add("助记码", "助记码")
                        End With

                        adapter.TableMappings.Add(tableMap)
                        adapter.Fill(myDataSet, "customers")


                        ' The grid on Formgongyingset is rebound to a freshly filled DataSet
                        ' rather than having the new row appended, so it shows the full current
                        ' table.
                        Formgongyingset.DataGridView1.DataSource = myDataSet
                        Formgongyingset.DataGridView1.DataMember = "mapcust"
                        ' The column indices follow the SELECT order 编号, 名称, ID, 助记码. Index 2 is
                        ' ID, which stays hidden; reordering the SELECT shifts these settings onto
                        ' the wrong columns.
                        Formgongyingset.DataGridView1.Columns(0).Width = 100
                        Formgongyingset.DataGridView1.Columns(1).Width = 300
                        Formgongyingset.DataGridView1.Columns(2).Visible = False
                        Formgongyingset.DataGridView1.Columns(3).Width = 125
                        '以上操作是更新主窗体中的DataGridview


                        TextBox1.Clear()
                        TextBox2.Clear()
                        TextBox3.Clear()
                        ' Closing fires FormClosed, which closes Conn.
                        Me.Close()
                    End If
                End If
            End If
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mid is 1-based, so the loop covers characters 1 to Len. An empty name leaves TextBox3 empty.
    ''' The returned 0 is ignored by the caller.
    ''' </summary>
    Public Function getpy()
        Dim mzwz As Integer, shuruzfc As String, pychar As String
        shuruzfc = TextBox2.Text
        pychar = ""

        For mzwz = 1 To Len(shuruzfc)
            pychar = pychar & getpychar(Mid(shuruzfc, mzwz, 1))
        Next
        TextBox3.Text = pychar
        Return 0
    End Function


    ''' <summary>
    ''' Returns the letter whose inclusive range contains uni, checking ranges in ascending order. A
    ''' value inside no range returns the input character unchanged.
    ''' </summary>
    Public Shared Function getpychar(ByVal as_char As String) As String
        Dim uni As Object
        ' For example, Asc = -20319 gives uni = 45217, which returns "A". For "a", Asc = 97 gives
        ' uni = 65633, which is above every range, so "a" itself comes back.
        uni = 65536 + Asc(as_char)
        If uni >= 45217 And uni <= 45252 Then Return "A"
        If uni >= 45253 And uni <= 45760 Then Return "B"
        If uni >= 45761 And uni <= 46317 Then Return "C"
        If uni >= 46318 And uni <= 46825 Then Return "D"
        If uni >= 46826 And uni <= 47009 Then Return "E"
        If uni >= 47010 And uni <= 47296 Then Return "F"
        If uni >= 47297 And uni <= 47613 Then Return "G"
        If uni >= 47614 And uni <= 48118 Then Return "H"
        If uni >= 48119 And uni <= 49061 Then Return "J"
        If uni >= 49062 And uni <= 49323 Then Return "K"
        If uni >= 49324 And uni <= 49895 Then Return "L"
        If uni >= 49896 And uni <= 50370 Then Return "M"
        If uni >= 50371 And uni <= 50613 Then Return "N"
        If uni >= 50614 And uni <= 50621 Then Return "O"
        If uni >= 50622 And uni <= 50905 Then Return "P"
        If uni >= 50906 And uni <= 51386 Then Return "Q"
        If uni >= 51387 And uni <= 51445 Then Return "R"
        If uni >= 51446 And uni <= 52217 Then Return "S"
        If uni >= 52218 And uni <= 52697 Then Return "T"
        If uni >= 52698 And uni <= 52979 Then Return "W"
        If uni >= 52980 And uni <= 53688 Then Return "X"
        If uni >= 53689 And uni <= 54480 Then Return "Y"
        If uni >= 54481 And uni <= 55289 Then Return "Z"
        Return as_char
    End Function


    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter (Chr(13)) is swallowed, and a Tab keystroke is sent so focus moves to the next
        ' control.
        If (e.KeyChar = Chr(13)) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' One handler serves both TextBox2 and TextBox3.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox3.KeyPress
        If (e.KeyChar = Chr(13)) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Any text typed by hand into TextBox3 is overwritten the next time TextBox2 changes.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        getpy()
    End Sub
End Class
