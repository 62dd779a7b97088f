' Works as a department picker for Formyishengsettj: it loads 科室设置 into a grid through a table
' mapping, and pressing Enter copies the current row's name into that form's TextBox4. It then
' closes itself and moves focus to the other form's Button1. The connection is opened in Load and
' closed on FormClosed.
Imports System.Data.Common
Imports System.Data.OleDb

Public Class Formyishengsetks
    Private Conn As OleDbConnection
    Private Provider As Object = "Provider=Microsoft.ACE.OLEDB.12.0"
    Private Database As Object = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=your_db_password"
    Private Cmd As OleDbCommand
    Private Rd As OleDbDataReader
    Private Sql As String


    Private Sub Formyishengsetks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formyishengsetks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Sql = "Select 编号,名称,ID From 科室设置"
        Cmd = New OleDbCommand(Sql, Conn)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim dm As DataTableMapping
        da = New OleDbDataAdapter()
        da.SelectCommand = Cmd
        dm = New DataTableMapping("customers", "mapcust")
        ds = New DataSet()
        With dm.ColumnMappings
            ' 编号 and 名称 are renamed to 科室编码 and 科室名称, and the grid keeps the SELECT order, so
            ' Cells(1) is the name.
            .Add("编号", "科室编码")
            .Add("名称", "科室名称")
            .Add("ID", "ID")

        End With
        da.TableMappings.Add(dm)
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 150
        ' ID is loaded but hidden, and nothing in this form reads it.
        DataGridView1.Columns(2).Visible = False
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When the grid is empty, nothing is copied, but the form still closes and focus still
            ' moves.
            If DataGridView1.RowCount = 0 Then
            Else
                Formyishengsettj.TextBox4.Text = DataGridView1.CurrentRow.Cells(1).Value
            End If
            ' Closing runs FormClosed, which closes Conn, before focus passes to
            ' Formyishengsettj.Button1.
            Me.Close()
            Formyishengsettj.Button1.Focus()
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        '给DataGridView添加行号
        Dim b As System.Drawing.Brush = Brushes.Black
        ' Row numbers are drawn the same way as in Formyishengset, with index 0 shown as "1".
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)

    End Sub

End Class
