' Drives the stock form's hover labels, two click actions and content rescaling. Hovering over a
' zoom or flag control shows its info label and leaving hides it. Clicking the first zoom control
' calls Reducir.ReducirResolucion, and clicking the second moves Colorear's color index on and
' recolors the form. Rescaling runs through Reducir.CambiarTamaño after a drag-resize ends or the
' form is maximized. The two size fields carry the last known size between these handlers.
Partial Class frmStockBase
    Inherits System.Windows.Forms.Form

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        Reducir.ReducirResolucion(Me)
    End Sub
    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub
    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub
    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub
    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub
    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub
    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub
    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub
    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub
    Private Sub fr_Zoom4_Click(sender As Object, e As EventArgs) Handles fr_Zoom4.Click

    End Sub
    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub
    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        ' The index is advanced before recoloring, so ColorearFormulario sees the updated index.
        Colorear.AumentarIndicecol()
        Colorear.ColorearFormulario(Me)
    End Sub
    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click

    End Sub

    'Campos estándar para manejar cambios de resolución
    Dim anchoform, altoform As Double

    Private Sub frmStockBase_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        anchoform = Me.Width
        altoform = Me.Height
    End Sub
    Private Sub frmStockBase_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        ' f and c keep the size the user ended on, and the form is then set back to the baseline
        ' before rescaling; dragging from 800x600 to 1000x750 calls CambiarTamaño(Me, 800, 600,
        ' 1000, 750, True) with the form at 800x600.
        Dim f, c As Double
        f = Me.Width
        c = Me.Height
        Width = anchoform
        Height = altoform
        Reducir.CambiarTamaño(Me, anchoform, altoform, f, c, True)
        ' Whatever size CambiarTamaño leaves becomes the baseline for the next resize.
        anchoform = Me.Width
        altoform = Me.Height
    End Sub
    Private Sub frmStockBase_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Maximizing raises Resize but not ResizeBegin or ResizeEnd, so it repeats the ResizeEnd
        ' steps here.
        If WindowState = FormWindowState.Maximized Then
            Dim f, c As Double
            f = Me.Width
            c = Me.Height
            Width = anchoform
            Height = altoform
            Reducir.CambiarTamaño(Me, anchoform, altoform, f, c, True)
            anchoform = Me.Width
            altoform = Me.Height
        End If
    End Sub

End Class
