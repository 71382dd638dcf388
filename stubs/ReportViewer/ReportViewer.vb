' Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which cannot be had here.
' It holds only what the client uses: a LocalReport with its data sources, and RefreshReport,
' which shows the rows of the first data source in a read-only grid instead of rendering the
' embedded report definition.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(grid)
        End Sub

        Public Sub RefreshReport()
            grid.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class
End Namespace
