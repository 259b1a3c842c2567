' Handles the form's events: caps txtPI's numeric text at 100, opens a database connection on
' load, keeps the controls scaled as the form is resized, and clears the active instance when
' closing. The size saved when a resize begins is restored and rescaled when the resize ends or
' the window is maximized.
Partial Public Class frmConfXPorcentaje
    Inherits System.Windows.Forms.Form

    Private Sub LimitPercentageTo100(sender As Object, e As EventArgs) Handles txtPI.TextChanged
        ' IsNumeric guards the late-bound comparison, so "150" is reset to 100. The reset fires
        ' TextChanged again but then stops, since 100 is not above 100.
        If IsNumeric(txtPI.Text) AndAlso txtPI.Text > 100 Then
            txtPI.Text = 100
        End If
    End Sub

    Private Sub HandleEmptyClick(sender As Object, e As EventArgs)

    End Sub

#Region "Variable de control"
#End Region

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _dbConnection = New Utilidades.ConexionBD(App.AppState.MainConnection)
    End Sub

    Private Sub SaveFormSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        _lastWidth = Me.Width
        _lastHeight = Me.Height
    End Sub

    Private Sub ResizeFormToSaved(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        AjustarTamaño()
    End Sub

    Private Sub ResizeWhenMaximized(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Maximized Then AjustarTamaño()
    End Sub

    ''' <summary>
    ''' Vuelve al tamaño guardado y escala los controles de ese tamaño al que ha elegido el usuario,
    ''' que queda como base del siguiente cambio.
    ''' </summary>
    Private Sub AjustarTamaño()
        ' The size the user chose is kept here before the form snaps back to the saved size.
        Dim antAncho As Double = Me.Width, antAlto As Double = Me.Height
        Me.Width = _lastWidth
        Me.Height = _lastHeight
        App.AppState.Resizer.CambiarTamaño(Me, _lastWidth, _lastHeight, antAncho, antAlto, App.NumericConstants.ReadInt32(21148) <> 0)
        _lastWidth = Me.Width
        _lastHeight = Me.Height
    End Sub

    Private Sub OnFormClosingReleaseInstance(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _activeInstance = Nothing
    End Sub
End Class
