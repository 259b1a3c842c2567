' Manages the main form's resize scaling, colour scheme, zoom hint labels and startup language.
' _formWidth and _formHeight hold the reference size. When a drag ends, or the form is maximised
' or restored, the form is put back to that size and _resizer gets the old and new sizes. The
' reference size is then taken from the result. The language comes from the config table, and the
' form is translated only when it differs from the base string.
Imports System.Data.OleDb
Imports System.Math
Imports Utilidades

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private Sub RememberFormSize(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        'Recueperamos los valores de redimension al minimo ( que esdonde se han colocado los controles originalmente)
        _formWidth = Me.Width
        _formHeight = Me.Height
    End Sub

    Private Sub ApplyResizeScaling(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        'Recuperamos los valores de redimension al minimo ( que esdonde se han colocado los controles originalmente)
        Dim anchoForm As Double = Me.Width
        Dim altoForm As Double = Me.Height

        'redimension del ancho
        Me.Width = _formWidth
        Me.Height = _formHeight

        Call _resizer.CambiarTamaño(Me, _formWidth, _formHeight, anchoForm, altoForm, True)

        ' The scaled size becomes the new reference, so the next resize scales from the latest
        ' layout rather than the first.
        _formWidth = Me.Width
        _formHeight = Me.Height
    End Sub

    Private _lastWindowState As FormWindowState = FormWindowState.Normal

    Private Sub ScaleWhenMaximized(sender As Object, e As EventArgs) Handles Me.Resize
        ' ResizeEnd is not raised when the form is maximised or restored, so those cases are scaled
        ' here. Other size changes are left to ResizeEnd.
        Dim restaurada As Boolean = _lastWindowState = FormWindowState.Maximized And Me.WindowState = FormWindowState.Normal
        _lastWindowState = Me.WindowState
        If Me.WindowState = FormWindowState.Maximized Or restaurada Then
            'Recuperamos los valores de redimension al minimo ( que esdonde se han colocado los controles originalmente)
            Dim anchoForm As Double = Me.Width
            Dim altoForm As Double = Me.Height

            'redimension del ancho
            Me.Width = _formWidth
            Me.Height = _formHeight

            Call _resizer.CambiarTamaño(Me, _formWidth, _formHeight, anchoForm, altoForm, True)

            _formWidth = Me.Width
            _formHeight = Me.Height
        End If
    End Sub

    Private Sub ApplyReducedResolution(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        _resizer.ReducirResolucion(Me)
    End Sub

    Private Sub ShowZoom1Info(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub

    Private Sub HideZoom1Info(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    Private Sub ShowZoom2Info(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub HideZoom2Info(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub ShowZoom3Info(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub

    Private Sub HideZoom3Info(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub ShowZoom4Info(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub HideZoom4Info(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub


    Private Sub OnZoom4Click(sender As Object, e As EventArgs) Handles fr_Zoom4.Click

    End Sub

    Private Sub ShowFlagInfo(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub HideFlagInfo(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    Private Sub ApplyNextColorScheme(sender As Object, e As EventArgs) Handles fr_Zoom2.Click, LblInfo_Zoom2.Click
        ' The index advances before the form is recoloured. Panel4 is set to white after
        ' ColorearFormulario, so it ends white whatever the palette gave it.
        _colorPalette.AumentarIndicecol()
        _colorPalette.ColorearFormulario(Me)
        Panel4.BackColor = Color.White
    End Sub

    Private Sub OnZoom3Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click

    End Sub

#Region "Traducción"
    'Idiomas
    Private Sub LoadLanguageFromDatabase()
        Dim Conexion As New ConexionBD(_connection)

        'Idioma Base
        _appLanguage = AppStartup.StringLookup.GetString(150)
        Dim consulta As DataTableReader = Conexion.ConsultaBD_DataTableReader(
            "SELECT CL_IDIOMA_DEF from config")
        ' The base string stays as the fallback both when config returns no row and when
        ' CL_IDIOMA_DEF is null.
        If consulta.Read Then
            _appLanguage = IIf(IsDBNull(consulta("CL_IDIOMA_DEF")),
                            AppStartup.StringLookup.GetString(150), consulta("CL_IDIOMA_DEF"))
        End If
        consulta.Close()

        'Cargar idioama por defecto
        If Not _appLanguage = AppStartup.StringLookup.GetString(150) Then
            'Traducción
            _languages = New Idiomas
            _languages.TraducirFormulario(_connection, Me)
        End If
    End Sub

#End Region

#Region "Idiomas"
    Private Sub OnLanguageTimerTick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        ' The timer disables itself, so each enabling gives one tick. Frame4 ends one pixel above
        ' lbIdiomas: if Top is 120, the height becomes 119.
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 1
    End Sub

#End Region
End Class
