Imports System.Data.OleDb
Imports System.Data.Common
''' <summary>
''' Stock detail report, one row per batch, with an optional 助记码 prefix filter. Nothing is written
''' back.
''' </summary>
Public Class Formkucunmxb
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    ''' <summary>
    ''' F4 prints, the same as Button1. Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Formkucunmxb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The handler is called directly so the grid fills on opening. TextBox1 is empty at that
        ' point, so no where clause is added and every batch is listed.
        TextBox1_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs on every change to the text. Each run builds a new command and DataSet and rebinds the
    ''' grid, so the column settings below are reapplied every time.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Every batch as stored, with all the columns of the report's 库存明细 table. A 助记码 prefix
        ' in TextBox1 keeps the batches whose 助记码 starts with it: "am" gives left(助记码,2)=?.
        Dim Cmd As New OleDbCommand("Select ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量,项目ID,库存底限,助记码,管理员 From 库存明细", Conn)
        If TextBox1.Text <> "" Then
            ' The prefix length is placed in the SQL as a number, while the text itself goes in as
            ' the positional parameter. Typing a third character therefore changes both the left()
            ' width and the value.
            Cmd.CommandText = Cmd.CommandText & " where left(助记码," & Len(TextBox1.Text) & ")=?"
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        ' The print form reads the grid's DataSource, so the grid is bound through BindingSource1.
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' Every column is first set to a width of 64, and then the 项目名称 column at index 3 is
        ' widened.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Width = 64
        Next
        DataGridView1.Columns(3).Width = 100
        ' The hidden indices follow the select list: 0 is ID, 10 is 项目ID, 11 is 库存底限 and 13 is
        ' 管理员.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(10).Visible = False
        DataGridView1.Columns(11).Visible = False
        DataGridView1.Columns(13).Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The print dialog opens only when the filtered grid has at least one row.
        If DataGridView1.RowCount <> 0 Then Formkucunmxbprint.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formkucunmxb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the connection opened in Load.
        Conn.Close()
    End Sub
End Class
