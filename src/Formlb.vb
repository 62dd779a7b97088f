' Lists, adds and deletes entries of the 类别 table. Load opens one OleDb connection, keeps it open
' for the form's lifetime and fills the grid through a table mapping. Deleting removes the
' selected row from the database and the grid, then rebuilds Formyptk.ComboBox1 from the table. F2
' opens Formlbtj as an MDI child of Formadmin, F3 deletes and Escape closes.
Imports System.Data.OleDb
Public Class Formlb
    ''' <summary>
    ''' Opened in Load, reused by Button2_Click and closed in FormClosed.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider
    Dim Database
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    Sub New()
        Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
        Database = "Data Source=" & _
        Application.StartupPath + "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
        ' 调用 InitializeComponent
        InitializeComponent()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '添加数据
        Formlbtj.MdiParent = Formadmin


        Formlbtj.Show()
        Formlbtj.Select()

    End Sub

    Private Sub Formlb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formlb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        '将数据绑定到datagridview1
        Dim sb As String = "Select 类别,ID From 类别"
        Dim cb As New OleDbCommand(sb, Conn)
        Dim dab As New OleDbDataAdapter()
        dab.SelectCommand = cb
        ' The adapter fills a table named "customers"; this mapping renames it "mapcust" and the
        ' column 类别 to 退库类型, which is why the grid's DataMember is "mapcust".
        Dim tmb As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim dsb As New DataSet()

        With tmb.ColumnMappings
            .Add("类别", "退库类型")
            .Add("ID", "ID")
        End With

        dab.TableMappings.Add(tmb)
        dab.Fill(dsb, "customers")
        DataGridView1.DataSource = dsb
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 230
        ' Column 1 holds the ID; it is hidden but Button2_Click reads it as the key of the row to
        ' delete.
        DataGridView1.Columns(1).Visible = False

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim cmd6 As New OleDbCommand()
        Formyptk.ComboBox1.Items.Remove(Formyptk.ComboBox1.Text)
        ' The ID is passed as a string and turned back into a number by val(?) in the Access SQL.
        cmd6.CommandText = "DELETE * from 类别 where ID= val(?)"
        cmd6.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(1).Value))
        cmd6.Connection = Conn
        cmd6.ExecuteNonQuery()
        ' Deleting the DataRowView removes the row from the bound grid without a re-query.
        CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Delete()
        cmd6.Dispose()
        ' The combo is rebuilt from the table after the delete, so it lists exactly the remaining
        ' categories.
        Formyptk.ComboBox1.Items.Clear()
        Dim sa As String = "Select * From 类别"
        Dim ca As New OleDbCommand(sa, Conn)
        Dim ra As OleDbDataReader = ca.ExecuteReader()
        While ra.Read()
            Formyptk.ComboBox1.Items.Add(ra("类别"))
        End While
        ra.Close()
        ca.Dispose()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select

    End Function

    ''' <summary>
    ''' Draws a 1-based row number on each row, so RowIndex 0 shows "1", placed 10 px right and 4 px
    ''' down from the row's top-left corner.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As Brush = Brushes.Black
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub
End Class
