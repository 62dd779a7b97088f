Imports System.Data.OleDb
Public Class Formxiangmuzdxg
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Private Sub Formxiangmuzdxg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
    '打开窗体，列出项目类型和计量单位；Formxiangmuzd 在 Show 之后填入各项
    Private Sub Formxiangmuzdxg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened before the combos are filled, and it stays open for the update.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim rd As OleDbDataReader = New OleDbCommand("Select 名称 From 项目类型", Conn).ExecuteReader()
        While rd.Read()
            ' Both combos list every name in their table. Save checks only that the text is not
            ' blank.
            ComboBox1.Items.Add(rd.Item("名称"))
        End While
        rd = New OleDbCommand("Select 名称 From 计量单位", Conn).ExecuteReader()
        While rd.Read()
            ComboBox2.Items.Add(rd.Item("名称"))
        End While
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    '保存
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same checks and order as the add form: the first field that fails gets focus, and
        ' nothing is written.
        If Trim(ComboBox1.Text) = "" Then
            MsgBox("请选择项目类型", MsgBoxStyle.Exclamation, "操作提示")
            ComboBox1.Focus()
            Exit Sub
        End If
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入项目名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Trim(ComboBox2.Text) = "" Then
            MsgBox("请选择单位", MsgBoxStyle.Exclamation, "操作提示")
            ComboBox2.Focus()
            Exit Sub
        End If
        ' IsNumeric guards the CDec and CInt conversions below. A failed check clears the box.
        If Not IsNumeric(TextBox5.Text) Then
            MsgBox("零售价输入的不是数字，请重新输入！", MsgBoxStyle.Exclamation, "操作提示")
            TextBox5.Clear()
            TextBox5.Focus()
            Exit Sub
        End If
        If Not IsNumeric(TextBox6.Text) Then
            MsgBox("库存底限输入的不是数字，请重新输入！", MsgBoxStyle.Exclamation, "操作提示")
            TextBox6.Clear()
            TextBox6.Focus()
            Exit Sub
        End If
        ' 项目ID stays: 库存明细, 药品入库 and 划价收费 find the item by it.
        Dim command1 As New OleDbCommand("UPDATE 项目收费字典 SET 项目类型=?,项目名称=?,助记码=?,规格=?,单位=?,生产厂家=?,零售价=?,库存底限=? WHERE ID=val(?)", Conn)
        command1.Parameters.AddWithValue("?", ComboBox1.Text)
        command1.Parameters.AddWithValue("?", TextBox1.Text)
        command1.Parameters.AddWithValue("?", TextBox2.Text)
        command1.Parameters.AddWithValue("?", TextBox3.Text)
        command1.Parameters.AddWithValue("?", ComboBox2.Text)
        command1.Parameters.AddWithValue("?", TextBox4.Text)
        command1.Parameters.AddWithValue("?", CDec(TextBox5.Text))
        ' CInt rounds ties to even, so a 库存底限 of 2.5 is saved as 2 and 3.5 as 4.
        command1.Parameters.AddWithValue("?", CInt(TextBox6.Text))
        ' Label9 holds the row's ID as text. val(?) in the SQL turns it back into a number for the
        ' WHERE comparison.
        command1.Parameters.AddWithValue("?", Label9.Text)
        command1.ExecuteNonQuery()
        command1.Dispose()
        ' The dictionary runs its 查询 again and selects the edited row (x1) once more.
        Formxiangmuzd.Button1.PerformClick()
        ' x1 is the row index kept by the dictionary form. The check skips reselection when the
        ' requery returns too few rows: with x1 = 5 and only 5 rows, the indices run 0 to 4 and 5
        ' is out of range.
        If Formxiangmuzd.x1 < Formxiangmuzd.DataGridView1.RowCount Then
            ' Setting CurrentCell on column 1 of row x1 selects that row and scrolls it into view.
            Formxiangmuzd.DataGridView1.CurrentCell = Formxiangmuzd.DataGridView1(1, Formxiangmuzd.x1)
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 助记码 is rebuilt character by character from the name through Formgongyingsettj.getpychar. Mid
    ''' is 1-based. An empty name gives an empty code.
    ''' </summary>
    Public Function getpy()
        Dim mzwz As Integer, shuruzfc As String, pychar As String
        shuruzfc = TextBox1.Text
        pychar = ""
        For mzwz = 1 To Len(shuruzfc)
            pychar = pychar & Formgongyingsettj.getpychar(Mid(shuruzfc, mzwz, 1))
        Next
        TextBox2.Text = pychar
        Return 0
    End Function

    ''' <summary>
    ''' Any edit of the name, including one made when the form is filled, overwrites whatever
    ''' TextBox2 held.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        getpy()
    End Sub
    '回车跳到下一项
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress, TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, ComboBox2.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress
        If (e.KeyChar = Chr(13)) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub
End Class
