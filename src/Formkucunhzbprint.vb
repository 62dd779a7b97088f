''' <summary>
''' Shows a report built from the rows bound to Formkucunhzb's DataGridView1, and keeps the report
''' viewer sized to the form when it loads and whenever it is resized.
''' </summary>
Public Class Formkucunhzbprint

    Private Sub Formkucunhzbprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

        项目收费字典_查询BindingSource.DataSource = My.Forms.Formkucunhzb.DataGridView1.DataSource
        ' The refresh comes after the binding source is set, so the report draws the grid's
        ' current rows.
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Recomputes the size on every resize because the viewer's size is set in code rather than
    ''' docked.
    ''' </summary>
    Private Sub Formkucunhzbprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
