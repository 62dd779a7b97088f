''' <summary>
''' Previews a report of the data currently shown in Formxiangmuzd's grid, and keeps the
''' ReportViewer sized to the form when it loads and whenever it is resized.
''' </summary>
Public Class Formxiangmuzdprint

    Private Sub Formxiangmuzdprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ' Shares the grid's own data source at load time, so the report shows the rows that grid
        ' holds when this form opens.
        Me.项目收费字典BindingSource.DataSource = Formxiangmuzd.DataGridView1.DataSource
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formxiangmuzdprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
