''' <summary>
''' Locks the screen until the login password is entered again: on load, the text in Formlogin's
''' password box is copied into Label3. Clicking Button1 or pressing Enter in TextBox2 compares the
''' entry with Label3, then either opens Formadmin and closes this form, or shows an error and
''' clears the box.
''' </summary>
Public Class Formsuoding

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox2.Text = Label3.Text Then
            Formadmin.Show()
            Me.Close()
            TextBox2.Clear()
        Else
            MsgBox("密码错误，请重新输入", MsgBoxStyle.OkOnly, "提示")
            TextBox2.Focus()
            TextBox2.Clear()
        End If

    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        ' This repeats Button1_Click's check, so pressing Enter behaves the same as clicking the
        ' button.
        If e.KeyCode = Keys.Enter Then
            If TextBox2.Text = Label3.Text Then
                Formadmin.Show()
                Me.Close()
                TextBox2.Clear()
            Else
                MsgBox("密码错误，请重新输入", MsgBoxStyle.OkOnly, "提示")
                TextBox2.Focus()
                TextBox2.Clear()
            End If
        End If

    End Sub

    Private Sub Formsuoding_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = Formlogin.PasswordTextBox.Text
    End Sub
End Class
