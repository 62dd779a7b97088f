''' <summary>
''' Shows a report over the data bound to another form's grid, sizing the report viewer to this
''' window on load and on resize.
''' </summary>
Public Class Formjizhanhuikuanprint

    Private Sub Formjizhanhuikuanprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        划价收费BindingSource.DataSource = Formjizhanhuikuan.DataGridView4.DataSource
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formjizhanhuikuanprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
