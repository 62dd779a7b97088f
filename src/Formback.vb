Imports System.IO
Public Class Formback
    ' The database file that the forms' connection strings name, with the system's separator.
    Dim Database As String = Path.Combine(Application.StartupPath, "database", "menzhen.accdb")

    '备份：把数据库文件复制到选定的文件
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The suggested name is menzhen, then today's date as yyyyMMdd, then .accdb; the user may
        ' change it.
        Dim sfd As New SaveFileDialog
        sfd.Filter = ("数据库文件(.accdb)|*.accdb")
        sfd.FileName = "menzhen" & Format(Today, "yyyyMMdd") & ".accdb"
        ' Cancel ends here and no file is written.
        If sfd.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        ' Copying the file onto itself empties it (Mono truncates it before failing).
        If sfd.FileName = Database Then
            MsgBox("不能备份到当前数据库文件", MsgBoxStyle.Exclamation, "操作提示")
            Exit Sub
        End If
        ' Overwrite is on, so picking an existing backup replaces it; the save dialog's default
        ' overwrite prompt asks before that.
        File.Copy(Database, sfd.FileName, True)
        MsgBox("数据备份成功", MsgBoxStyle.Information, "操作提示")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 starts a backup as the button does, and Escape closes the window.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class
