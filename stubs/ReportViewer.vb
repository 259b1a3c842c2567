' Sustituto de Microsoft.Reporting.WinForms (el visor de informes .rdlc): no hay paquete que lo sirva ni
' motor que dibuje el informe. El visor muestra en una cuadrícula las filas del origen de datos de
' su informe local cuando se refresca.
Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        ' Nombre del informe incrustado; sin motor de informes no se lee.
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As List(Of ReportDataSource) = New List(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _rejilla As New DataGridView

        Public ReadOnly Property LocalReport As LocalReport = New LocalReport

        Public Sub New()
            _rejilla.Dock = DockStyle.Fill
            _rejilla.ReadOnly = True
            _rejilla.AllowUserToAddRows = False
            _rejilla.RowHeadersVisible = False
            Controls.Add(_rejilla)
        End Sub

        ' Vuelve a cargar las filas del origen de datos del informe (el primero, si hay varios).
        Public Sub RefreshReport()
            _rejilla.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class

End Namespace
