''' <summary>
''' Shows a report viewer bound to the data source of Formshuofeijb's DataGridView2, and keeps the
''' viewer sized to the form on load and resize.
''' </summary>
Public Class Formshuofeijbprint
    Private Sub Formshuofeijbprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10

        ' On load the height equals the form's height, while the resize handler takes 10 off it.
        ReportViewer1.Height = Me.Height

        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent


        交班BindingSource.DataSource = Formshuofeijb.DataGridView2.DataSource


        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Formshuofeijbprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10


    End Sub
End Class
