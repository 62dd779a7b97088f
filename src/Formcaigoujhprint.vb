''' <summary>
''' Shows a report whose rows come from the data source currently bound to Formcaigoujh's
''' DataGridView1, and keeps the viewer sized to the form.
''' </summary>
Public Class Formcaigoujhprint

    Private Sub Formcaigoujhprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.Width = Me.Width - 10
        Me.ReportViewer1.Height = Me.Height
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        采购计划BindingSource.DataSource = Formcaigoujh.DataGridView1.DataSource

        ' Renders only after the binding source is pointed at the grid's data.
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Formcaigoujhprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ReportViewer1.Width = Me.Width - 10
        ' Load sets the full form height, so the height differs until the first resize.
        Me.ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
