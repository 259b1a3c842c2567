Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cálculo por porcentaje sobre ventas: se ven las grillas de los tres conceptos que llena
    ''' CalculateCommissions y no la de tramos por intervalo.
    ''' </summary>
    Private Sub ConfigurePercentageMode()
        GridCommissions.Visible = False
        GridCardDiscount.Visible = True
        GridAffinity.Visible = True
        GridAutoDebit.Visible = True
    End Sub

    ''' <summary>
    ''' Pone a cero los importes que llena el cálculo por porcentaje.
    ''' </summary>
    Private Sub reseteaImportes()
        For Each caja As TextBox In {CardCreditedBox, CardDebitedBox, AffinityCreditedBox, AffinityDebitedBox, AutoDebitCreditedBox, AutoDebitDebitedBox, UnreconciledCreditBox, UnreconciledDebitBox, TotalCommissionsBox, TotalPayBox}
            caja.Text = FormatNumber(0, _decimalPlaces)
        Next
    End Sub

    ''' <summary>
    ''' Añade a la grilla de tramos la fila del concepto, bajo las columnas de los tramos del empleado.
    ''' </summary>
    Private Sub sacaTextoCriterio(ByVal concepto As String)
        GridCommissions.Rows.Add(concepto)
    End Sub

End Class
