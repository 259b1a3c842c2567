' Startup code for the calculation form: lanzarPrincipal builds the controls, shows or hides
' panels from company module flags, applies colouring and resizing through shared AppState
' helpers, then translates captions when a non-default language is active. Dispose releases the
' component list before the base form.
Imports Utilidades.TipoLineaFich
Imports Utilidades.Ficheros
Imports Utilidades
Imports App


Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Friend WithEvents CreditNotesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel

    Private Sub VisibilidadModuloOtrasEmpresa()
        ' Each flag read from gl_DatosEmpresa goes through CBool, so a value that cannot convert
        ' to Boolean raises an exception here.
        Me.CreditNotesCheckBox.Visible = CBool(gl_DatosEmpresa("ModuloAbonos"))

        ' The options panel takes the detail panel's position, so both occupy the same spot on the
        ' form.
        Me.OptionsPanel.Location = Me.DetailPanel.Location

        Me.DetailPanel.Visible = CBool(gl_DatosEmpresa("ModuloGeneraAbono"))
        Me.OptionsPanel.Visible = CBool(gl_DatosEmpresa("ModuloOtrasEmp"))
        Me.PanelButtons.Visible = CBool(gl_DatosEmpresa("AcumuladoEmpleottype"))
    End Sub
    Public Sub lanzarPrincipal()
        InitializeComponent()
        Me.VisibilidadModuloOtrasEmpresa()

        AppState.ColoringHelper = New Utilidades.Colorear(AppState.MainConnection, AppState.Disk, AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & ".dll:" & Me.GetType.ToString)
        AppState.ColoringHelper.ColorearFormulario(Me)

        AppState.Resizer.ObtenerDimensiones(Me._previousWidth, Me._previousHeight)
        AppState.Resizer.CambiarTamaño(Me, Me.Width, Me.Height, Me._previousWidth, Me._previousHeight, gc_ModoDisenio)
        ' The size just applied is kept so that the next resize works from it.
        Me._previousWidth = Me.Width
        Me._previousHeight = Me.Height

        Me.TraducirFormulario()
    End Sub
    Private Sub TraducirFormulario()
        ' Translation is skipped when the language is the default one or the form is in design
        ' mode.
        If AppState.Language <> IDIOMA_DEFECTO And gc_ModoDisenio = False Then
            AppState.LanguageSetting = New Utilidades.Idiomas
            AppState.LanguageSetting.TraducirFormulario(AppState.MainConnection, Me)
        End If
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if disposing the components throws.
        Try
            If disposing Then
                If _components IsNot Nothing Then _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
