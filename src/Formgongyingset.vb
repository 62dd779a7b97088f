' Lists every 供药单位 record for maintenance, opens the add form and deletes the selected rows. Load
' opens Conn and fills the grid, showing 编号 and 名称 under display names. Conn stays open for the
' delete commands until FormClosed closes it. ProcessCmdKey sends F2 and F3 to the same handlers
' as the add and delete buttons, and Escape closes the form.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Data
Imports System.Globalization
Public Class Formgongyingset
    '实现数据链接
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' Load joins this with Provider; the path is relative to the executable's startup folder.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=<DB_PASSWORD>"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    Private Sub Formgongyingset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formgongyingset_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New System.Data.OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim myCommand As OleDbCommand
        Dim myTableMapping As DataTableMapping
        Dim myDataAdapter As OleDbDataAdapter
        Dim myDataSet As DataSet
        Dim mySelectQuery As String = "Select 编号,名称,ID,助记码 From 供药单位"
        myCommand = New OleDbCommand(mySelectQuery, Conn)
        myDataAdapter = New OleDbDataAdapter()
        myDataAdapter.SelectCommand = myCommand
        '---define a new table mapping named Customers---
        myTableMapping = New DataTableMapping("customers", "mapcust")
        myDataSet = New DataSet
        With myTableMapping.ColumnMappings
            .Add("编号", "供药单位编号")
            .Add("名称", "供药单位名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
        End With
        myDataAdapter.TableMappings.Add(myTableMapping)
        myDataAdapter.Fill(myDataSet, "customers")
        '---specifies the DataSet and the DataTable to bind to the DataGrid---
        DataGridView1.DataSource = myDataSet
        DataGridView1.DataMember = "mapcust"
        ' Index 2 is ID, which is hidden here but read by the delete handler.
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(1).Width = 300
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 125
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the add form as an MDI child of Formadmin, and Select activates it.
        Formgongyingsettj.MdiParent = Formadmin
        Formgongyingsettj.Show()
        Formgongyingsettj.Select()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ReturnValue As MsgBoxResult
        ReturnValue = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "供药单位")
        ' Deletion goes ahead only on OK; Cancel deletes nothing.
        If ReturnValue = vbOK Then
            Dim r As DataGridViewRow
            For Each r In DataGridView1.SelectedRows
                ' Skips the grid's blank new-row placeholder, which has no database record.
                If Not r.IsNewRow Then
                    Dim delCmd As New OleDbCommand
                    delCmd.CommandText = "DELETE * from 供药单位 where ID=val(?)"
                    ' The ID from hidden column 2 is passed as text, and val in the query converts
                    ' it back to a number.
                    delCmd.Parameters.AddWithValue("?", Convert.ToString(r.Cells(2).Value))
                    delCmd.Connection = Conn
                    delCmd.ExecuteNonQuery()
                    ' After the database delete, the bound DataRow is also marked deleted, so the
                    ' grid drops the row without a new query.
                    CType(r.DataBoundItem, DataRowView).Delete()
                    delCmd.Dispose()
                End If
            Next
        End If
    End Sub
    '在数据表格中显示序号
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As Object
        b = Brushes.Black
        ' Draws the same row numbers as the picker form: RowIndex 0 is drawn as 1 inside the row
        ' header.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub
    'F2为添加，F3为删除，ESC为取消
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' No return value is assigned, so the function returns False for every key, including the
        ' three handled here.
        Select Case keyData
            Case Keys.F2
                ' Passes Nothing for sender and e, which neither button handler reads.
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
 
End Class
