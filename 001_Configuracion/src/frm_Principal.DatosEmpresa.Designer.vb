Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel4 As Panel
    Friend WithEvents piclogo As PictureBox
    Friend WithEvents cmdImgDefecto As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTelefono As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCIF As TextBox
    Friend WithEvents lblIdFiscal As Label
    Friend WithEvents txtCP As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtProvincia As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPoblacion As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDireccion As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtnombre As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmd_Otros As Button
    Friend WithEvents cmd_Generales As Button
    Friend WithEvents cmdRetiradas As Button
    Friend WithEvents cmdFacturas As Button
    Friend WithEvents cmdPrecios As Button
    Friend WithEvents cmdCopiaSeguridad As Button
    Friend WithEvents fr_Otros As Panel
    Friend WithEvents txtHelp As TextBox
    Friend WithEvents cmdHorario As Button
    Friend WithEvents cmdEliminarDatosPrueba As Button
    Friend WithEvents chkVariosPrecios As CheckBox
    Friend WithEvents chkCajaDiaria As CheckBox
    Friend WithEvents chkPrivacidad As CheckBox
    Friend WithEvents chkEspDinDep As CheckBox
    Friend WithEvents chkContraseñas As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cmdConfigVisor As Button
    Friend WithEvents cmdIncidencias As Button
End Class
