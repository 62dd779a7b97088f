' Stand-in for Microsoft.Reporting.WinForms (Microsoft's ReportViewer with its RDLC reports),
' which is not to be had on Mono. It renders no report: on RefreshReport it shows the rows of
' the report's first data source in a grid. Only the members the print forms use are here.
Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ReportViewer
        Inherits DataGridView

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode
        Public Property ShowBackButton As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowFindControls As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowStopButton As Boolean

        Public Sub New()
            Me.ReadOnly = True
            AllowUserToAddRows = False
        End Sub

        Public Sub RefreshReport()
            DataSource = LocalReport.DataSources(0).Value
        End Sub
    End Class

End Namespace
