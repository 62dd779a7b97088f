' Lists the rows of the 科室设置 table from the Access database in a grid, and pressing Enter copies
' the selected row's name into Formkeshihz.TextBox1 and closes this form. The connection is opened
' on load and closed only when the form closes.
Imports System.Data.OleDb

Public Class Formkeshihzzjm
    ''' <summary>
    ''' Stays open for the form's lifetime, so Load must run before FormClosed uses it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String

    Private Sub Formkeshihzzjm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formkeshihzzjm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Sql = "Select 编号,名称,ID From 科室设置"
        Cmd = New OleDbCommand(Sql, Conn)

        Dim da As New Data.OleDb.OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim ds As New DataSet
        ' Fill uses the source name "customers", which the mapping turns into the DataSet table
        ' "mapcust" with 编号 and 名称 renamed, so DataMember must name "mapcust".
        Dim myTableMapping As New System.Data.Common.DataTableMapping("customers", "mapcust")
        With myTableMapping.ColumnMappings
            .Add("编号", "科室编码")
            .Add("名称", "科室名称")
            .Add("ID", "ID")
        End With
        da.TableMappings.Add(myTableMapping)
        da.Fill(ds, "customers")
        With DataGridView1
            .DataSource = ds
            .DataMember = "mapcust"
            ' Indexes follow the mapped column order: 0 is the code, 1 is the name, and 2 is the
            ' hidden ID.
            .Columns(0).Width = 80
            .Columns(1).Width = 150
            .Columns(2).Visible = False
        End With

    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            With Formkeshihz
                ' With zero rows TextBox1 keeps its text, but the form still closes.
                If DataGridView1.RowCount <> 0 Then
                    .TextBox1.Text = DataGridView1.CurrentRow.Cells.Item(1).Value
                End If
                Me.Close()
                .Button1.Focus()
            End With
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        '设置序号
        Dim brush As System.Drawing.Brush = Brushes.Black
        ' Draws a 1-based row number, so row index 0 shows "1", placed 10 px right of and 4 px
        ' below the row's top-left corner.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub
End Class
