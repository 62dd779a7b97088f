' Shows the rows bound to Formyprk.DataGridView1 in a report viewer that is sized to follow the
' form.
Imports Microsoft.Reporting.WinForms
Public Class Formyprkprint

    Private Sub Formyprkprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height

        ReportViewer1.ZoomMode = ZoomMode.Percent '设置显示比例
        药品入库BindingSource.DataSource = Formyprk.DataGridView1.DataSource '外部源传值

        ' Runs after the data source is set, so the report renders with the grid's rows.
        Me.ReportViewer1.RefreshReport() '显示
    End Sub


    Private Sub Formyprkprint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resizing keeps a 10-pixel margin in width and height, while loading used the full
        ' height.
        ReportViewer1.Width = Me.Width - 10
        ReportViewer1.Height = Me.Height - 10
    End Sub
End Class
