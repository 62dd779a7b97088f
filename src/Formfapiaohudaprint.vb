''' <summary>
''' Binds the report's 划价收费BindingSource to whatever DataGridView4 on the default Formfapiaobuda
''' instance currently holds, renders it when the form loads, and keeps the viewer fitted to the
''' form whenever it is resized.
''' </summary>
Public Class Formfapiaohudaprint

    Private Sub Formfapiaohudaprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        划价收费BindingSource.DataSource = Formfapiaobuda.DataGridView4.DataSource
        ReportViewer1.RefreshReport()
    End Sub


    Private Sub Formfapiaohudaprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub

End Class
