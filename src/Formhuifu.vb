Imports System.IO
Public Class Formhuifu
    ' The database file that the forms' connection strings name, with the system's separator.
    Dim Database As String = Path.Combine(Application.StartupPath, "database", "menzhen.accdb")

    '还原：确认后关闭其他窗口，用选定的备份文件覆盖数据库文件
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = ("数据库文件(.accdb)|*.accdb")
        If ofd.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        ' The dialog itself refuses a file that does not exist. Copying the database onto itself
        ' would empty it (Mono truncates it before failing).
        If ofd.FileName = Database Then
            MsgBox("不能用当前数据库文件还原", MsgBoxStyle.Exclamation, "操作提示")
            Exit Sub
        End If
        Dim value As MsgBoxResult = MsgBox("还原将覆盖当前的全部数据，确认要还原?", MsgBoxStyle.OkCancel, "操作提示")
        If value = MsgBoxResult.Ok Then
            ' Each window holds its own connection to the file; they close first.
            For Each child As Form In Formadmin.MdiChildren
                If child IsNot Me Then child.Close()
            Next
            File.Copy(ofd.FileName, Database, True)
            MsgBox("数据还原成功", MsgBoxStyle.Information, "操作提示")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class
