' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (the report viewer of FrmCalendario_Print).
' It lays out no report: RefreshReport shows the rows of the data sources (DataTables) in a grid.
Imports System.Collections.ObjectModel
Namespace Microsoft.Reporting.WinForms
    Public Class ReportViewer
        Inherits UserControl
        Private GridDatos As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(GridDatos)
        End Sub

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ShowBackButton As Boolean = True
        Public Property ShowContextMenu As Boolean = True
        Public Property ShowCredentialPrompts As Boolean = True
        Public Property ShowDocumentMapButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowParameterPrompts As Boolean = True
        Public Property ShowPromptAreaButton As Boolean = True
        Public Property ShowStopButton As Boolean = True

        Public Sub RefreshReport()
            Dim xTabla As New DataTable
            For Each xOrigen In LocalReport.DataSources
                ' A source whose Value is not a DataTable is skipped here, while the real
                ' ReportDataSource also accepts other data such as a collection of objects.
                If TypeOf xOrigen.Value Is DataTable Then xTabla.Merge(CType(xOrigen.Value, DataTable))
            Next
            GridDatos.DataSource = xTabla
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal xfNombre As String, ByVal xfValor As Object)
            Name = xfNombre
            Value = xfValor
        End Sub
    End Class
End Namespace
