''' <summary>
''' Displays a report of the data bound to the grid on Formkucunmxb, keeping the report viewer sized
''' to the form when it loads and on every resize.
''' </summary>
Public Class Formkucunmxbprint 

    Private Sub Formkucunmxbprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        库存明细BindingSource.DataSource = Formkucunmxb.DataGridView1.DataSource
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formkucunmxbprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
