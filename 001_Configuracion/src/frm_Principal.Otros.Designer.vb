Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdPWDireccion As System.Windows.Forms.Button
    Friend WithEvents cmdPermisos As System.Windows.Forms.Button
    Friend WithEvents cmdContratro As System.Windows.Forms.Button
    Friend WithEvents cmdIdiomas As System.Windows.Forms.Button
    Friend WithEvents cmdTicket As System.Windows.Forms.Button
    Friend WithEvents cmdConfCajetin As Button
    Friend WithEvents cmdImpresoras As Button
    Friend WithEvents chkConteoCierre As CheckBox
    Friend WithEvents Bandera As Global.System.Windows.Forms.PictureBox
    Friend WithEvents Frame4 As Global.System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As Global.System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As Windows.Forms.Button
    Friend WithEvents frHorario As Windows.Forms.Panel
    Friend WithEvents Panel11 As Windows.Forms.Panel
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label21 As Windows.Forms.Label
    Friend WithEvents cmdCancelarHorario As Windows.Forms.Button
    Friend WithEvents cmdAceptarHorario As Windows.Forms.Button
    Friend WithEvents txtHasta As Windows.Forms.ComboBox
    Friend WithEvents txtDesde As Windows.Forms.ComboBox
    Friend WithEvents frEliminarDatosPrueba As Windows.Forms.Panel
    Friend WithEvents cmdCancelarEliminarDatosPrueba As Windows.Forms.Button
    Friend WithEvents cmdAceptarEliminarDatosPrueba As Windows.Forms.Button
    Friend WithEvents Panel12 As Windows.Forms.Panel
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents Label25 As Windows.Forms.Label
    Friend WithEvents fr_SeparacionH2 As Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH3 As Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH4 As Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH5 As Windows.Forms.Panel
    Friend WithEvents picTPV As Windows.Forms.PictureBox
    Friend WithEvents cmdNoImagen As Windows.Forms.Button
    Friend WithEvents lblTapaFacturas As Windows.Forms.Label
    Friend WithEvents chkActivarFiltroTerminal As Windows.Forms.CheckBox
    Friend WithEvents chkBloqueoSinStock As Windows.Forms.CheckBox
    Friend WithEvents Button1 As Windows.Forms.Button
End Class
