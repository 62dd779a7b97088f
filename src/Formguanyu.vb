Public Class Formguanyu

    Private Sub Formguanyu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "版本：" & Application.ProductVersion
        ' The contact line is the one the main window shows in its status bar.
        Label3.Text = Formadmin.ToolStripStatusLabel2.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class
