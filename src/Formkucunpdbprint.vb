''' <summary>
''' Shows the rows currently bound to the grid on Formkucunpdb in a report viewer, sizing the viewer
''' to the form when it loads and on every resize.
''' </summary>
Public Class Formkucunpdbprint

    Private Sub Formkucunpdbprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ' The report reuses that grid's data source object instead of querying, so it shows
        ' whatever the other form holds when this form loads.
        Me.库存盘点BindingSource.DataSource = 门诊划价收费系统.Formkucunpdb.DataGridView1.DataSource
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formkucunpdbprint_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
