''' <summary>
''' Shows a report over Formlirunb's grid data, bound through the binding source on load, and keeps
''' the viewer sized to the form on load and on each resize.
''' </summary>
Public Class Formlirunbprint

    Private Sub Formlirunbprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.Width = Me.Width - 10
        Me.ReportViewer1.Height = Me.Height
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        药品利润BindingSource.DataSource = Formlirunb.DataGridView1.DataSource
        ' Runs after binding so the report shows the grid's rows.
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formlirunbprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ReportViewer1.Width = Me.Width - 10
        Me.ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
