Imports System.Data.Common
Imports System.Data.OleDb

''' <summary>
''' The patient list (患者信息), opened from the button beside 姓名 on 划价收费: add through
''' Formxingmingsettj, delete here, and a double-click or Enter on a row hands its 姓名 back.
''' </summary>
Public Class Formxingmingset
    ''' <summary>
    ''' Opened in Load and closed in FormClosed. The list and the deletes both use it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Private Sub Formxingmingset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxingmingset_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The same list, order and layout that Formxingmingsettj rebinds after an add.
        Dim da As New OleDbDataAdapter
        ' Column 2 is the row's ID. It is hidden below, and the delete reads it to find the
        ' database row.
        da.SelectCommand = New OleDbCommand("Select 姓名,助记码,ID From 患者信息", Conn)
        da.TableMappings.Add(New DataTableMapping("customers", "mapcust"))
        Dim ds As New DataSet
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 325
        DataGridView1.Columns(1).Width = 200
        DataGridView1.Columns(2).Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The add form opens as an MDI child of Formadmin. Select brings it to the front if it is
        ' already open.
        Formxingmingsettj.MdiParent = Formadmin
        Formxingmingsettj.Show()
        Formxingmingsettj.Select()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "操作提示") = MsgBoxResult.Ok Then
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                ' Each selected row is deleted by its ID. The cell value is passed as text and
                ' val(?) turns it back into a number.
                Dim cmd As New OleDbCommand("DELETE * from 患者信息 where ID=val(?)", Conn)
                cmd.Parameters.AddWithValue("?", Convert.ToString(row.Cells(2).Value))
                cmd.ExecuteNonQuery()
                ' Deleting the row from the bound DataTable as well keeps the grid in step without
                ' running the query again.
                CType(row.DataBoundItem, DataRowView).Delete()
            Next
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' RowIndex is -1 for the column header, so double-clicking the header picks nothing.
        If e.RowIndex >= 0 Then Pick()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentRow IsNot Nothing Then Pick()
    End Sub

    Private Sub Pick()
        ' Cell 0 is 姓名. It is copied into the name box of 划价收费 before this form closes, and focus
        ' then goes back to that box.
        Formhuajiasf.TextBox1.Text = DataGridView1.CurrentRow.Cells(0).Value
        Me.Close()
        Formhuajiasf.TextBox1.Focus()
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' Draws the 1-based row number in the row header, 10 px right and 4 px down from the row's
        ' corner: row index 0 shows 1.
        Dim b As System.Drawing.Brush = Brushes.Black
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F2 opens the add form and F3 deletes the selected rows after the same confirmation.
        ' Escape closes the list.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class
