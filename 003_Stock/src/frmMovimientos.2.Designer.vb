Partial Class frmMovimientos
    Inherits System.Windows.Forms.Form

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents cmdLimpiar As System.Windows.Forms.Button
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents lblNomProducto As System.Windows.Forms.Label
    Friend WithEvents gridStockActual As System.Windows.Forms.DataGridView
    Friend WithEvents frStockActual As System.Windows.Forms.Panel
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents frValInventarios As System.Windows.Forms.Panel
    Friend WithEvents txtTotalActual As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gridInv As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotalAnterior As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdDeshacerFiltro As System.Windows.Forms.Button
    Friend WithEvents cmdImprimirValStock As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechaInv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_ant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cint_ant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blanco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_Actual As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
