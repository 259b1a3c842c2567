Imports System.Configuration
Imports System.Data.OleDb
Imports System.IO
Imports AppStartup
Imports Utilidades

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

#Region "Cadenas"
    ''' <summary>
    ''' Each Cadena field is filled once, when the form instance is built, and stays fixed for that
    ''' instance. Some handlers call StringLookup.GetString with the same number directly instead of
    ''' using the field.
    ''' </summary>
    Private ReadOnly Cadena3700 As String = StringLookup.GetString(3700)
    Private ReadOnly Cadena8734 As String = StringLookup.GetString(8734)
    Private ReadOnly Cadena8737 As String = StringLookup.GetString(8737)
    Private ReadOnly Cadena8743 As String = StringLookup.GetString(8743)
    Private ReadOnly Cadena15006 As String = StringLookup.GetString(15006)
    Private ReadOnly Cadena15116 As String = StringLookup.GetString(15116)
    Private ReadOnly Cadena15133 As String = StringLookup.GetString(15133)
    Private ReadOnly Cadena15144 As String = StringLookup.GetString(15144)
    Private ReadOnly Cadena18699 As String = StringLookup.GetString(18699)
    Private ReadOnly Cadena18992 As String = StringLookup.GetString(18992)
    Private ReadOnly Cadena21933 As String = StringLookup.GetString(21933)
    Private ReadOnly Cadena22479 As String = StringLookup.GetString(22479)
    Private ReadOnly Cadena22772 As String = StringLookup.GetString(22772)
    Private ReadOnly Cadena22910 As String = StringLookup.GetString(22910)
    Private ReadOnly Cadena23042 As String = StringLookup.GetString(23042)
    Private ReadOnly Cadena23169 As String = StringLookup.GetString(23169)
    Private ReadOnly Cadena23214 As String = StringLookup.GetString(23214)
    Private ReadOnly Cadena23233 As String = StringLookup.GetString(23233)
    Private ReadOnly Cadena23252 As String = StringLookup.GetString(23252)
    Private ReadOnly Cadena23271 As String = StringLookup.GetString(23271)
    Private ReadOnly Cadena23276 As String = StringLookup.GetString(23276)
    Private ReadOnly Cadena23283 As String = StringLookup.GetString(23283)
    Private ReadOnly Cadena23300 As String = StringLookup.GetString(23300)
    Private ReadOnly Cadena23311 As String = StringLookup.GetString(23311)
    Private ReadOnly Cadena23320 As String = StringLookup.GetString(23320)
    Private ReadOnly Cadena23335 As String = StringLookup.GetString(23335)
    Private ReadOnly Cadena23368 As String = StringLookup.GetString(23368)
    Private ReadOnly Cadena23371 As String = StringLookup.GetString(23371)
    Private ReadOnly Cadena23388 As String = StringLookup.GetString(23388)
    Private ReadOnly Cadena23403 As String = StringLookup.GetString(23403)
    Private ReadOnly Cadena23410 As String = StringLookup.GetString(23410)
    Private ReadOnly Cadena23441 As String = StringLookup.GetString(23441)
    Private ReadOnly Cadena23458 As String = StringLookup.GetString(23458)
    Private ReadOnly Cadena23479 As String = StringLookup.GetString(23479)
    Private ReadOnly Cadena23590 As String = StringLookup.GetString(23590)
    Private ReadOnly Cadena23627 As String = StringLookup.GetString(23627)
    Private ReadOnly Cadena23644 As String = StringLookup.GetString(23644)
    Private ReadOnly Cadena23780 As String = StringLookup.GetString(23780)
    Private ReadOnly Cadena23807 As String = StringLookup.GetString(23807)
    Private ReadOnly Cadena23961 As String = StringLookup.GetString(23961)
    Private ReadOnly Cadena24078 As String = StringLookup.GetString(24078)
    Private ReadOnly Cadena24089 As String = StringLookup.GetString(24089)
    Private ReadOnly Cadena24216 As String = StringLookup.GetString(24216)
    Private ReadOnly Cadena24219 As String = StringLookup.GetString(24219)
    Private ReadOnly Cadena24334 As String = StringLookup.GetString(24334)
    Private ReadOnly Cadena24459 As String = StringLookup.GetString(24459)
    Private ReadOnly Cadena24574 As String = StringLookup.GetString(24574)
    Private ReadOnly Cadena24704 As String = StringLookup.GetString(24704)
    Private ReadOnly Cadena24856 As String = StringLookup.GetString(24856)
    Private ReadOnly Cadena24994 As String = StringLookup.GetString(24994)
    Private ReadOnly Cadena25150 As String = StringLookup.GetString(25150)
    Private ReadOnly Cadena25286 As String = StringLookup.GetString(25286)
    Private ReadOnly Cadena25440 As String = StringLookup.GetString(25440)
    Private ReadOnly Cadena25576 As String = StringLookup.GetString(25576)
    Private ReadOnly Cadena25730 As String = StringLookup.GetString(25730)
    Private ReadOnly Cadena25876 As String = StringLookup.GetString(25876)
    ''' <summary>
    ''' SaveSqlServerName joins this text straight onto Application.StartupPath with +, adding no
    ''' separator. It must therefore start with its own separator, or the file is written beside the
    ''' startup folder instead of inside it.
    ''' </summary>
    Private ReadOnly Cadena26018 As String = StringLookup.GetString(26018)
    Private ReadOnly Cadena26063 As String = StringLookup.GetString(26063)
    Private ReadOnly Cadena26164 As String = StringLookup.GetString(26164)
    Private ReadOnly Cadena26177 As String = StringLookup.GetString(26177)
    Private ReadOnly Cadena26274 As String = StringLookup.GetString(26274)
    Private ReadOnly Cadena26379 As String = StringLookup.GetString(26379)
#End Region

    ''' <summary>
    ''' Crea los controles, el esquema de color del formulario y guarda el tamaño inicial, que es la
    ''' base de los cambios de tamaño (RememberFormSize / ApplyResizeScaling).
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' InitializeComponent must run first, because Colorear then colors the controls it
        ' created. The color key is the assembly name and the form's full type name joined by a
        ' dot, so a different form type gets a different key.
        _colorPalette = New Colorear(_connection, _companyName, _appPath, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        _colorPalette.ColorearFormulario(Me)
        ' The sizes read into _formWidth and _formHeight are passed to CambiarTamaño together with
        ' the form's current Width and Height.
        _resizer.ObtenerDimensiones(_formWidth, _formHeight)
        _resizer.CambiarTamaño(Me, Me.Width, Me.Height, _formWidth, _formHeight, False)
        ' Only after the first resize are the fields overwritten with the form's new size, so any
        ' later scaling starts from the resized form, not from the designer size.
        _formWidth = Me.Width
        _formHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Nombre del fichero de la base de datos, sin extensión y con sus mayúsculas.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        ' Path.GetFileName drops the folders, and Split keeps only the text before the first dot.
        ' For example, "Datos.v2.mdb" gives "Datos", not "Datos.v2", and a name with no dot comes
        ' back whole.
        Return Split(Path.GetFileName(_connection.DataSource), ".")(0)
    End Function

    Public Sub AbroConexionInformes()
        ' Whatever _reportsConnection held before is replaced by a new connection. A missing
        ' "Informes" entry in the configuration fails on this line.
        _reportsConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("Informes").ConnectionString)
        ' The connection is opened at once, so a bad connection string shows up here rather than
        ' at the first report.
        _reportsConnection.Open()
    End Sub

    ''' <summary>
    ''' Pinta cada muestra de color con el color de barras de su esquema.
    ''' </summary>
    Public Sub coloresfondo()
        ' The array order matches scheme numbers to indexes: txt_colorN is painted with
        ' ObtenerColor_Barras(N - 1). This is the same N - 1 that SelectColorScheme stores in
        ' Indicecol, so txt_color3 shows scheme index 2.
        Dim muestras() As TextBox = {txt_color1, txt_color2, txt_color3, txt_color4, txt_color5, txt_color6, txt_color7, txt_color8,
                                     txt_color9, txt_color10, txt_color11, txt_color12, txt_color13, txt_color14, txt_color15, txt_color16}
        For i As Integer = 0 To muestras.Length - 1
            muestras(i).BackColor = _colorPalette.ObtenerColor_Barras(i)
        Next
        ' Runs once, after all sixteen backgrounds have been set.
        colorearLetraLabelColores()
    End Sub

    Public Sub EliminarDatosPrueba()
        ' Los datos de prueba y la marca que lee HaEliminadoDatosPrueba se nombran en consultas
        ' ocultas (GetString(32526)); sin ellas no hay nada que borrar aquí.
    End Sub

    Private Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
        ' _connectionDb is created from _connection on first use and then shared by both wrappers,
        ' so each later call reuses the same ConexionBD. Code that calls _connectionDb directly
        ' does not get this creation step.
        If _connectionDb Is Nothing Then _connectionDb = New ConexionBD(_connection)
        Return _connectionDb.ConsultaBD_DataTableReader(sql)
    End Function

    Private Function GrabacionBD(ByVal sql As String) As Integer
        If _connectionDb Is Nothing Then _connectionDb = New ConexionBD(_connection)
        ' The Integer that ConexionBD.GrabacionBD returns is passed back unchanged.
        Return _connectionDb.GrabacionBD(sql)
    End Function

End Class
