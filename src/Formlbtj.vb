' Adds a new category to the 类别 table from one text box, then refreshes two other forms. The
' connection is opened in Load and closed in FormClosed, so every query in Button1_Click depends
' on that order. Saving checks for a duplicate, inserts the row, adds the text to Formyptk's combo
' box, reloads the table into Formlb's grid, and closes this form.
Imports System.data.OleDb
Imports System.Math
Public Class Formlbtj
    Dim Conn As OleDbConnection
    Dim Provider As Object = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database As Object = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=your_password"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formlbtj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formlbtj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub
    ''' <summary>
    ''' F2 runs the same save as Button1, and Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入退库类型", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Return
        End If

        
            Dim com As New OleDbCommand
            com.CommandText = "select count(类别) from 类别 where 类别 = ?"
            com.Parameters.AddWithValue("?", TextBox1.Text)
            com.Connection = Conn
            ' The count is the number of rows whose 类别 equals the typed text, so any value above
            ' zero stops the insert and clears the box.
            Dim num As Double = com.ExecuteScalar
            If num > 0 Then
                MsgBox("退库类型" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
                TextBox1.Focus()
                TextBox1.Text = ""
                Return
            End If

            Dim sql As String = "INSERT into 类别([类别]) values(?)"
            Dim cmd As New OleDbCommand(sql, Conn)
            cmd.Parameters.AddWithValue("?", TextBox1.Text)

            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' Appending here makes the new category appear in Formyptk's list without reloading
            ' it.
            Formyptk.ComboBox1.Items.Add(TextBox1.Text)

            TextBox1.Clear()


            Dim CommandText As String
            CommandText = "Select 类别,ID From 类别" 
            Dim Command As New OleDbCommand(CommandText, Conn)

            Dim Adp As New OleDbDataAdapter
            Adp.SelectCommand = Command

            ' Table "customers" becomes "mapcust" and column 类别 becomes 退库类别, which is why the
            ' grid binds to DataMember "mapcust".
            Dim Map As New System.Data.Common.DataTableMapping("customers", "mapcust")
            Dim ds As New DataSet
            With Map.ColumnMappings

                .Add("类别", "退库类别")
                .Add("ID", "ID")
            End With

            Adp.TableMappings.Add(Map)
            Adp.Fill(ds, "customers")
            Formlb.DataGridView1.DataSource = ds
            Formlb.DataGridView1.DataMember = "mapcust"
            ' Columns(0) is the mapped 退库类别 column, and Columns(1), ID, is hidden.
            Formlb.DataGridView1.Columns(0).Width = 230
            Formlb.DataGridView1.Columns(1).Visible = False
            Me.Close()
    End Sub
End Class
