''' <summary>
''' Shows a report of the rows currently held by Formchaxunjl's grid, sizing the report viewer to
''' the form on load and on every resize.
''' </summary>
Public Class Formchaxunjlprint

    Private Sub Formchaxunjlprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '显示报表
        Me.ReportViewer1.Width = Me.Width - 10
        Me.ReportViewer1.Height = Me.Height
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.[Percent] ''''不同的参数可以实现报表的大小，比如：实际大小，页面大小等效果。
        ' The report reads the same data source object as Formchaxunjl's grid, so that grid must
        ' already be filled when this form loads.
        Me.划价收费BindingSource.DataSource = My.Forms.Formchaxunjl.DataGridView1.DataSource
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub Formchaxunjlprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The height keeps a 10-pixel margin here, unlike on load.
        Me.ReportViewer1.Width = Me.Width - 10
        Me.ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
