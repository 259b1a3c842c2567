Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents LocucionVozMini4 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini12 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini11 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini10 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini9 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini8 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini7 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVoz2 As LocucionVoz.LocucionVoz
    Friend WithEvents LocucionVoz3 As LocucionVoz.LocucionVoz
    Friend WithEvents cmdObsFactura As Button
    Friend WithEvents cmdCierreAño As Button
    Friend WithEvents cmdAsistenteIA As Button
    Friend WithEvents chkVeriFactu As CheckBox
    Friend WithEvents lblDll As Label
    Friend WithEvents chkNoCambiarFechaVenta As CheckBox
    Friend WithEvents txtUltimoRect As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtNumRectInicial As TextBox
    Friend WithEvents Label36 As Label
End Class
