Imports System.Data.OleDb

''' <summary>
''' Price change: sets 项目收费字典.零售价 of the chosen item and logs the change in 药品调价.
''' Prices already on stock-in lines and charged tickets stay as they were.
''' </summary>
Public Class Formyptj
    ''' <summary>
    ''' Opened in Formyptj_Load and closed in FormClosed. Both commands of a save run on it, so a
    ''' save needs the form loaded.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' F2 goes through the same checks and writes as the save button, and Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2 '保存
                Call Button1_Click(Nothing, Nothing)
            Case Keys.Escape '退出
                Me.Close()
        End Select
    End Function

    Private Sub Formyptj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub

    Private Sub Formyptj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    '保存
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Label14 (项目ID) is set only by the item lookup.
        If Trim(Label14.Text) = "" Then
            ' A name typed into TextBox1 without the lookup leaves Label14 empty, so it is refused
            ' here. Focus goes back to TextBox1, where Enter opens the lookup.
            MsgBox("请输入项目名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        ' Only the new price is checked: it must pass IsNumeric before the CDec calls below. The
        ' old price and the stock go through Val, so blank or non-numeric text there counts as 0.
        If Not IsNumeric(TextBox6.Text) Then
            MsgBox("请输入调价后零售价", MsgBoxStyle.Exclamation, "操作提示")
            TextBox6.Focus()
            Exit Sub
        End If

        ' Every row with the chosen 项目ID gets the new price.
        Dim up As New OleDbCommand("update 项目收费字典 set 零售价=? where 项目ID=?", Conn)
        up.Parameters.AddWithValue("?", CDec(TextBox6.Text))
        up.Parameters.AddWithValue("?", Label14.Text)
        up.ExecuteNonQuery()
        up.Dispose()

        ' 盈亏金额 = (调价后 - 调价前) × 库存数量; a rise gives a positive amount.
        Dim ins As New OleDbCommand("INSERT into 药品调价([调价日期],[项目名称],[规格],[单位],[库存数量],[生产厂家],[调价前],[调价后],[盈亏金额],[管理员]) values(?,?,?,?,?,?,?,?,?,?)", Conn)
        ins.Parameters.AddWithValue("?", Today)
        ins.Parameters.AddWithValue("?", TextBox1.Text)
        ins.Parameters.AddWithValue("?", TextBox2.Text)
        ins.Parameters.AddWithValue("?", ComboBox1.Text)
        ' CInt rounds what Val reads, so a stock of "12.6" is logged as 13.
        ins.Parameters.AddWithValue("?", CInt(Val(TextBox3.Text)))
        ins.Parameters.AddWithValue("?", TextBox4.Text)
        ins.Parameters.AddWithValue("?", CDec(Val(TextBox5.Text)))
        ins.Parameters.AddWithValue("?", CDec(TextBox6.Text))
        ' With an old price of 10, a new price of 12.5 and a stock of 40 this gives (12.5 - 10) ×
        ' 40 = 100. A cut from 10 to 8 on the same stock gives -80.
        ins.Parameters.AddWithValue("?", (CDec(TextBox6.Text) - CDec(Val(TextBox5.Text))) * CInt(Val(TextBox3.Text)))
        ins.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        ins.ExecuteNonQuery()
        ins.Dispose()

        ' Label14 is cleared too, so the next save needs a fresh lookup.
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        ComboBox1.Text = ""
        Label14.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter opens the item lookup, which fills the item fields, Label14 and the stock-in total.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' The lookup opens as an MDI child of Formadmin and is brought to the front.
            Formxiangmuzjmtj.MdiParent = Formadmin
            Formxiangmuzjmtj.Show()
            Formxiangmuzjmtj.Select()
        End If
    End Sub
End Class
