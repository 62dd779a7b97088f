''' <summary>
''' Displays a report of the rows bound to Formtuipiao's DataGridView4 grid, sized to this form on
''' load and resize.
''' </summary>
Public Class Formtuipiaoprint
    Private Sub Formtuipiaoprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        划价收费BindingSource.DataSource = Formtuipiao.DataGridView4.DataSource
        ReportViewer1.RefreshReport()
    End Sub
    '窗体最大化时报表大小设置
    Private Sub Formtuipiaoprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
