Imports Microsoft.Reporting.WinForms
Imports Utilidades

Public Class frmGrafico
    Dim _Ancho_Anterior, _Alto_Anterior As Double

    Public Sub New()
        lanzarPrincipal()
    End Sub

    Public Sub lanzarPrincipal()
        ' Este método es necesario para la compatibilidad con el Diseñador.
        InitializeComponent()

        tam.ObtenerDimensiones(_Ancho_Anterior, _Alto_Anterior)
        tam.CambiarTamaño(Me, Me.Width, Me.Height, _Ancho_Anterior, _Alto_Anterior, True)
        ' Keep the size after resizing as the base for the next change.
        _Ancho_Anterior = Me.Width
        _Alto_Anterior = Me.Height

        'Guardamos el color de letra predeterminado para que se utilice cuando se sale de la traducción del formulario
        Main.c_letra_actual = col.Obtenercolorletra
    End Sub
    Private Sub formGrafico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InformesTableAdapter.Fill(Me.InformesDataSet.Informes)

        Dim ds As New ReportDataSource
        ' Must match the data set name used inside Stock.Report1.rdlc, or the report cannot bind
        ' its data.
        ds.Name = "DataSet1"
        ds.Value = Me.InformesDataSet.Informes
        Me.ReportViewer1.LocalReport.DataSources.Add(ds)

        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
