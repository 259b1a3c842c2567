Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button2 As Button
    Friend WithEvents cmdAceptarSqlServer As Button
    Friend WithEvents lblServidorSqlServer As Label
    Friend WithEvents chkSqlServer As CheckBox
    Friend WithEvents txtServidorSqlServer As TextBox
    Friend WithEvents chkDobleNumeracion As CheckBox
    Friend WithEvents cmdEtiqueta As Button
    Friend WithEvents txtBoletaInicial As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtUltBoleta As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents PicGrati As PictureBox
    Friend WithEvents fr_balanza As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents bt_salir_balanza As Button
    Friend WithEvents chkBalanza As CheckBox
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents check_code128 As CheckBox
    Friend WithEvents check_ean13 As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents cb_balanza As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents bt_cerrar As Button
    Friend WithEvents ChkPedirEmpleado As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txt_color1 As TextBox
    Friend WithEvents Lb_color1 As Label
    Friend WithEvents txt_color2 As TextBox
    Friend WithEvents txt_color8 As TextBox
    Friend WithEvents txt_color6 As TextBox
    Friend WithEvents txt_color4 As TextBox
    Friend WithEvents txt_color7 As TextBox
    Friend WithEvents txt_color5 As TextBox
    Friend WithEvents txt_color3 As TextBox
    Friend WithEvents Lb_color7 As Label
    Friend WithEvents Lb_color2 As Label
    Friend WithEvents Lb_color3 As Label
    Friend WithEvents Lb_color4 As Label
    Friend WithEvents Lb_color6 As Label
End Class
