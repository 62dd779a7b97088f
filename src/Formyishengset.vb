' Shows the rows of the Access table 医生设置 in a grid, opens Formyishengsettj for adding a row, and
' deletes the selected rows from both the database and the grid. The form opens one
' OleDbConnection in Load and keeps it in Conn until FormClosed, and the delete commands in
' Button2_Click reuse it. F2, F3 and Escape are sent to the same actions as the buttons.
Imports System.Data.Common
Imports System.Data.OleDb

Public Class Formyishengset
    Private Conn As OleDbConnection
    Private Provider As Object = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' Load joins this to Provider with ";" to build the connection string, and the database file
    ''' is looked up under the application's startup folder.
    ''' </summary>
    Private Database As Object = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=your_db_password"
    Private Cmd As OleDbCommand
    Private Rd As OleDbDataReader
    Private Sql As String


    Private Sub Formyishengset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formyishengset_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This connection stays open for the form's lifetime, because Button2_Click runs its
        ' DELETE commands on Conn without reopening it.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim dm As DataTableMapping
        Dim customerssql As String = "Select 编号,名称,ID,助记码,所属科室 From 医生设置"
        Cmd = New OleDbCommand(customerssql, Conn)
        da = New OleDbDataAdapter()
        da.SelectCommand = Cmd
        ' Fill's source table "customers" goes into the DataSet table "mapcust", so the grid's
        ' DataMember must name "mapcust" and not "customers".
        dm = New DataTableMapping("customers", "mapcust")
        ds = New DataSet()
        ' Only 编号 and 名称 are renamed, to 医生编号 and 医生名称. Grid columns follow the SELECT order, so
        ' index 2 is ID.
        With dm.ColumnMappings
            .Add("编号", "医生编号")
            .Add("名称", "医生名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
            .Add("所属科室", "所属科室")

        End With
        da.TableMappings.Add(dm)
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 105
        DataGridView1.Columns(1).Width = 140
        ' ID is hidden but still bound, and Button2_Click reads it through Cells(2).
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 140
        DataGridView1.Columns(4).Width = 140
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This uses the default instance, so a form that is already open is shown and brought
        ' forward rather than created again.
        Formyishengsettj.MdiParent = Formadmin
        Formyishengsettj.Show()
        Formyishengsettj.Select()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim result = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "医生设置")
        If result = (MsgBoxResult.OK) Then
            Dim row As DataGridViewRow
            For Each row In Me.DataGridView1.SelectedRows()
                ' The new-row placeholder has no DataRowView behind it, so it is skipped.
                If Not row.IsNewRow Then
                    Dim cmd As New OleDbCommand
                    ' The ID is passed as a string, and Access val() turns it into a number for
                    ' the comparison.
                    cmd.CommandText = "DELETE * from 医生设置 where ID=val(?)"
                    cmd.Parameters.AddWithValue("@ID", Convert.ToString(row.Cells(2).Value))
                    cmd.Connection = Conn
                    cmd.ExecuteNonQuery()
                    ' The bound DataRowView is removed after the database delete so that the grid
                    ' drops the row as well.
                    CType(row.DataBoundItem, DataRowView).Delete()
                    cmd.Dispose()

                End If
            Next row
        End If

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()

    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        '给DataGridView添加行号
        Dim b As System.Drawing.Brush = Brushes.Black
        ' The row number is RowIndex + 1, so index 0 draws "1", 10 px right of and 4 px below the
        ' row's top-left corner.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)

    End Sub

    ''' <summary>
    ''' The return value is never assigned, so this returns False for every key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Me.Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Me.Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class
