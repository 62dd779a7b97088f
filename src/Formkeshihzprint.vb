''' <summary>
''' Displays the grid data currently bound in Formkeshihz as a report: on load the binding source
''' takes that grid's DataSource and the viewer refreshes, and on load and on resize the viewer is
''' sized to fit the form.
''' </summary>
Public Class Formkeshihzprint

    Private Sub Formkeshihzprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

        Me.划价收费BindingSource.DataSource = Formkeshihz.DataGridView1.DataSource

        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Formkeshihzprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub


End Class
