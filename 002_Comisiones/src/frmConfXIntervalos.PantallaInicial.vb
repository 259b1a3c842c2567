' Runs the window-level behaviour of a form with interval and percentage fields, and builds its
' starting screen. The toolbar buttons pass the form to shared AppState helpers to lower its
' resolution or cycle its colours, or open a manual file as a separate process. The resize
' handlers share _formWidth and _formHeight: ResizeBegin records the size, and then ResizeEnd or a
' maximize puts that size back, hands both sizes to AppState.Resizer.CambiarTamaño and records the
' result. On Load a ConexionBD is built from the main connection, and PantallaInicial then blanks
' four labels, runs the loaders in a fixed order and sets visibility last.
Imports Utilidades
Imports App

Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to these controls' events.
    ''' </summary>
    Friend WithEvents Interval1Percent5Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval1Percent5Label As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent4Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval1Percent4Label As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent3Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval1Percent3Label As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent2Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval1Percent2Label As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent1Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval1Percent1Label As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent5SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent4SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent3SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent2SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1Percent1SignLabel As System.Windows.Forms.Label
    Friend WithEvents FirstActionButton As System.Windows.Forms.Button
    Friend WithEvents SecondActionButton As System.Windows.Forms.Button
    Friend WithEvents Interval3FromLabel As System.Windows.Forms.Label
    Friend WithEvents Interval3Label As System.Windows.Forms.Label
    Friend WithEvents Interval2FromLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ValuesListBox As System.Windows.Forms.ListBox
    Friend WithEvents ManualButton As System.Windows.Forms.Button
    Friend WithEvents EmptyClickButton As System.Windows.Forms.Button
    Friend WithEvents ColorizeFormButton As System.Windows.Forms.Button
    Friend WithEvents ReduceResolutionButton As System.Windows.Forms.Button
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents Interval4Label As System.Windows.Forms.Label
    Friend WithEvents Interval4ToLabel As System.Windows.Forms.Label
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolPanel As System.Windows.Forms.Panel

    Private Sub ReduceResolutionClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReduceResolutionButton.Click

        AppState.Resizer.ReducirResolucion(Me)

    End Sub

    Private Sub OpenManualClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualButton.Click

        ' Process.Start can return Nothing when the file is handed to a program that is already
        ' running, so the result is checked before waiting.
        Dim oProc As Process = Process.Start(Application.StartupPath & My.Resources.calArchManual)

        If oProc IsNot Nothing Then
            ' WaitForExit blocks this handler, and with it the form's UI thread, until the opened
            ' process ends.
            oProc.WaitForExit()
            oProc.Close()
        End If

    End Sub

    Private Sub ColorizeFormClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorizeFormButton.Click

        ' The index is advanced before colouring, so each click paints the form with the helper's
        ' next colour.
        AppState.ColoringHelper.AumentarIndicecol()

        AppState.ColoringHelper.ColorearFormulario(Me)

    End Sub

    Private Sub EmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmptyClickButton.Click

    End Sub

    Private Sub SaveFormSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

        ' These fields are the reference size that ResizeFormToSaved reads when the drag ends.
        _formWidth = Me.Width
        _formHeight = Me.Height

    End Sub

    Private Sub ResizeFormToSaved(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        Dim antAlto As Double, antAncho As Double

        ' Captures the size the user dragged to before the form is set back to the size recorded
        ' at ResizeBegin. For example, dragging from 800x600 to 1000x700 passes 800,600 as the
        ' saved size and 1000,700 as the second pair.
        antAncho = Me.Width
        antAlto = Me.Height

        Me.Width = _formWidth
        Me.Height = _formHeight

        ' The last argument is the current user's redimension property, read on each call.
        ' Afterwards the fields are read again, so the next resize starts from the size the helper
        ' left.
        AppState.Resizer.CambiarTamaño(Me, _formWidth, _formHeight, antAncho, antAlto, wFun.ValorPropiedadUsuario(gi_UsuarioCod, EPROp.cRedimensionar))
        _formWidth = Me.Width
        _formHeight = Me.Height
    End Sub

    Private Sub ResizeWhenRestored(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim antAlto As Double, antAncho As Double

        ' The handler acts only in the maximized state, and every other Resize event passes
        ' through unchanged.
        If Me.WindowState = FormWindowState.Maximized Then

            antAncho = Me.Width
            antAlto = Me.Height

            Me.Width = _formWidth
            Me.Height = _formHeight

            AppState.Resizer.CambiarTamaño(Me, _formWidth, _formHeight, antAncho, antAlto, wFun.ValorPropiedadUsuario(gi_UsuarioCod, EPROp.cRedimensionar))
            _formWidth = Me.Width
            _formHeight = Me.Height
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection is created before PantallaInicial runs, so it already exists during the
        ' initial loads.
        _dbConnection = New ConexionBD(AppState.MainConnection)

        PantallaInicial()

    End Sub

    Public Sub PantallaInicial()

        ' These four labels are cleared before any data is loaded.
        Me.Interval1ToLabel.Text = cSpace
        Me.Interval2ToLabel.Text = cSpace
        Me.Interval3ToLabel.Text = cSpace
        Me.Interval4FromLabel.Text = cSpace

        ' Migration data loads first, then initial data, then intervals. Visibility is set only
        ' after all three loaders have run.
        CargarDatosMigracion()

        CargarDatosIniciales()

        LoadIntervals()

        ' Panel visibility from AppState is applied before UpdateControlVisibility adjusts the
        ' individual controls.
        AppState.ApplyPanelVisibility(MainPanel)

        UpdateControlVisibility()

    End Sub

End Class
