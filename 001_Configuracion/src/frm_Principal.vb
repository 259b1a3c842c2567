' Declares the private state and the event-bound controls of a Windows Forms window. The state
' covers OLE DB connections, helper objects from the Utilidades library, and scalar settings held
' as strings, integers, doubles and a flag. The controls are labels, panels, buttons, check and
' option buttons, text boxes and a timer. They are declared Friend WithEvents, so code anywhere in
' the assembly can reach them and Handles clauses can attach to their events.
Imports System.Data.OleDb
Imports Utilidades

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes these fields Private. Until assigned, they hold their defaults:
    ''' Nothing for objects and strings, 0 for numbers and False for the flag.
    ''' </summary>
    Dim _connectionDb As Utilidades.ConexionBD
    Dim _utilities As Utilidades.Utilidades1
    Dim _accessLevel As Integer
    Dim _receiptText As String
    Dim _minCopies As Integer
    Dim _terminalNumber As Integer
    Dim _storedTaxIncluded As Boolean
    ''' <summary>
    ''' There are two independent OleDbConnection references. Declaring them opens nothing, and each
    ''' stays Nothing until code assigns it.
    ''' </summary>
    Dim _connection As OleDbConnection
    Dim _reportsConnection As OleDbConnection
    Dim _resizer As Redimensionar
    Dim _colorPalette As Colorear
    Dim _companyName As String
    Dim _appPath As String
    ''' <summary>
    ''' These are Double rather than Integer, so fractional sizes can be kept without rounding.
    ''' </summary>
    Dim _formWidth As Double
    Dim _formHeight As Double
    Dim _appLanguage As String
    Dim _diskProc As String
    Dim _helpText As String
    Dim _languages As Utilidades.Idiomas
    Dim _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because of WithEvents, assigning a new instance to one of these fields moves its
    ''' Handles-bound event handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents fm_boton As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents fr_Generales As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents cmdConfRegional As System.Windows.Forms.Button
    Friend WithEvents chkAnimaciones As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents optNoIncluido As System.Windows.Forms.RadioButton
    Friend WithEvents optIncluido As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtNumCopias As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents optAlbaran As System.Windows.Forms.RadioButton
    Friend WithEvents optFacturas As System.Windows.Forms.RadioButton
    Friend WithEvents optTickets As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtUltimoNum As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNumFacInicial As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
