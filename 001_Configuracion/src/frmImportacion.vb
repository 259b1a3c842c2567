Imports System.Data.OleDb
Imports Utilidades

''' <summary>
''' Lets the user choose which client and product fields to import, then copies those columns from
''' the database file named in the migracion table into the same-named tables of the form's own
''' connection. The constructor stores the shared values and builds Colores before lanzarPrincipal
''' creates, colours and resizes the controls; translation runs only after that. The field buttons
''' add names to or remove them from CamposClientes and CamposProductos, which cmdImportar_Click
''' reads at import time. ImportarTabla then runs a SELECT on the source and one parameterised
''' INSERT per row.
''' </summary>
Public Class frmImportacion

    'tabla colorear
    Dim Colores As Colorear
    'Conexión
    Dim cnn_fich As OleDbConnection

    'Variable para enviar al 
    Dim tabla As Redimensionar

    'Disco y proceso
    Dim mDisco As String
    Dim proc As String

    'Idioma de traducción
    Dim Idioma As String

    'Idioma del formulario
    Dim ObjIdiomas As Idiomas

    'Campos que se importan: al abrir van todos marcados
    Dim CamposClientes As New List(Of String)({"Nombre", "Apellidos", "Cif", "Telefono", "Movil", "Email", "Direccion", "Poblacion", "Provincia", "CP"})
    ''' <summary>
    ''' Only the optional product columns live here; Codigo and Descripcion are put in front of them
    ''' when the import runs.
    ''' </summary>
    Dim CamposProductos As New List(Of String)({"CBarras", "Stock"})

    ''' <summary>
    ''' Colores must be built before lanzarPrincipal, which colours the controls right after
    ''' InitializeComponent creates them.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String, ByVal posicion As Point, ByVal tamañofORM As Size)
        cnn_fich = conexion
        Me.mDisco = disco
        Me.proc = proc
        Idioma = idiomaTrad
        'Instanciamos objetos
        tabla = tamaño
        ' The colour key joins the assembly name and the full type name with a dot.
        Colores = New Colorear(Me.cnn_fich, Me.mDisco, Me.proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        Call lanzarPrincipal(tamañofORM, posicion)

        ' Translation needs the controls that InitializeComponent created, so it must come after
        ' lanzarPrincipal.
        CongeladoCadenasFormulario()

    End Sub
    Private Sub CongeladoCadenasFormulario()
        ' Los textos del formulario están en español, el idioma con el que se abre la configuración.
        If Idioma <> "Espanol" Then
            ObjIdiomas = New Idiomas
            ObjIdiomas.TraducirFormulario(Me.cnn_fich, Me)
        End If
    End Sub
    Public Sub lanzarPrincipal(ByVal tamaño As Size, ByVal posicion As Point)
        Me.InitializeComponent()
        Colores.ColorearFormulario(Me)
        ' The designer's Width and Height are passed as the current size and tamañofORM as the
        ' target size.
        tabla.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)
    End Sub

    Private Sub frmImportacion_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Load runs after ColorearFormulario, so this is the background colour the form keeps.
        Me.BackColor = Me.Colores.ObtenerColor_Barras
    End Sub

#Region "Campos a importar"
    ''' <summary>
    ''' Marca el campo si no lo estaba y lo desmarca si lo estaba; picOK se ve con el campo marcado
    ''' y picNo sin marcar.
    ''' </summary>
    Private Sub MarcarCampo(ByVal picOK As PictureBox, ByVal picNo As PictureBox, ByVal campos As List(Of String), ByVal campo As String)
        ' The list is toggled rather than set. For example, with "Cif" present, a click removes
        ' it, hides picOK and shows picNo; a second click appends "Cif" at the end. That changes
        ' the column order, but the SELECT and the INSERT still match because both are built from
        ' the same list.
        If campos.Contains(campo) Then
            campos.Remove(campo)
        Else
            campos.Add(campo)
        End If
        picOK.Visible = campos.Contains(campo)
        picNo.Visible = Not campos.Contains(campo)
    End Sub

    Private Sub cmd_Cliente_Nombre_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Nombre.Click
        MarcarCampo(picOK_Nombre, picNo_Nombre, CamposClientes, "Nombre")
    End Sub

    Private Sub cmd_Cliente_Apellidos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Apellidos.Click
        MarcarCampo(picOK_Comercial, picNo_Comercial, CamposClientes, "Apellidos")
    End Sub

    Private Sub cmd_Cliente_Cif_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Cif.Click
        MarcarCampo(picOK_Cif, picNo_Cif, CamposClientes, "Cif")
    End Sub

    Private Sub cmd_Cliente_Telefono_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Telefono.Click
        MarcarCampo(picOK_Telefono, picNo_Telefono, CamposClientes, "Telefono")
    End Sub

    Private Sub cmd_Cliente_Movil_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Movil.Click
        MarcarCampo(picOK_Movil, picNo_Movil, CamposClientes, "Movil")
    End Sub

    Private Sub cmd_Cliente_Email_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Email.Click
        MarcarCampo(picOK_Email, picNo_Email, CamposClientes, "Email")
    End Sub

    Private Sub cmd_Cliente_Direccion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Direccion.Click
        MarcarCampo(picOK_Direccion, picNo_Direccion, CamposClientes, "Direccion")
    End Sub

    Private Sub cmd_Cliente_Poblacion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Poblacion.Click
        MarcarCampo(picOK_Poblacion, picNo_Poblacion, CamposClientes, "Poblacion")
    End Sub

    Private Sub cmd_Cliente_Provincia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Provincia.Click
        MarcarCampo(picOK_Provincia, picNo_Provincia, CamposClientes, "Provincia")
    End Sub

    Private Sub cmd_Cliente_CP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_CP.Click
        MarcarCampo(picOK_CP, picNO_CP, CamposClientes, "CP")
    End Sub

    Private Sub cmdProd_CBarras_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdProd_CBarras.Click
        MarcarCampo(picOk_ProdCBarras, picNO_ProdCBarras, CamposProductos, "CBarras")
    End Sub

    Private Sub cmdProd_Stock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdProd_Stock.Click
        MarcarCampo(picOk_ProdStock, picNO_ProdStock, CamposProductos, "Stock")
    End Sub

    Private Sub cmdCampo_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Nombre.GotFocus, cmd_Cliente_Apellidos.GotFocus, cmd_Cliente_Cif.GotFocus, cmd_Cliente_Telefono.GotFocus, cmd_Cliente_Movil.GotFocus, cmd_Cliente_Email.GotFocus, cmd_Cliente_Direccion.GotFocus, cmd_Cliente_Poblacion.GotFocus, cmd_Cliente_Provincia.GotFocus, cmd_Cliente_CP.GotFocus, cmdProd_CBarras.GotFocus, cmdProd_Stock.GotFocus
        ' sender is typed Object, so BackColor is reached through late binding. Every control in
        ' the Handles list is a button that has this property.
        sender.BackColor = Colores.ObtenerColor_Foco
    End Sub

    Private Sub cmdCampo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Cliente_Nombre.LostFocus, cmd_Cliente_Apellidos.LostFocus, cmd_Cliente_Cif.LostFocus, cmd_Cliente_Telefono.LostFocus, cmd_Cliente_Movil.LostFocus, cmd_Cliente_Email.LostFocus, cmd_Cliente_Direccion.LostFocus, cmd_Cliente_Poblacion.LostFocus, cmd_Cliente_Provincia.LostFocus, cmd_Cliente_CP.LostFocus, cmdProd_CBarras.LostFocus, cmdProd_Stock.LostFocus
        sender.BackColor = Colores.ObtenerColor_MarcoBoton
    End Sub
#End Region

    ''' <summary>
    ''' Copia los clientes y los productos de la base de datos de la que se migra (migracion.Ruta) a
    ''' esta, solo con los campos marcados. Cada producto lleva siempre su código y su descripción.
    ''' </summary>
    Private Sub cmdImportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImportar.Click
        Dim Ruta As String = ""
        ' Only the first migracion row is read. A null Ruta becomes "", just like a missing row.
        Dim rs As DataTableReader = New ConexionBD(cnn_fich).ConsultaBD_DataTableReader("SELECT Ruta FROM migracion")
        If rs.Read Then Ruta = IIf(IsDBNull(rs.Item("Ruta")), "", rs.Item("Ruta"))
        rs.Close()

        ' File.Exists returns False for an empty path, so a missing row or a null Ruta also stops
        ' the import here.
        If Not IO.File.Exists(Ruta) Then
            MsgBox("No se encuentra la base de datos de la que se importan los datos: " & Ruta, vbInformation, "Importación")
            Exit Sub
        End If

        ' The connection is never opened explicitly; Fill opens a closed connection itself and
        ' closes it again when it finishes.
        Dim Origen As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Ruta)
        ImportarTabla(Origen, "Clientes", CamposClientes)
        ' The product list is never empty because of Codigo and Descripcion, so this test is what
        ' skips products when no optional product field is marked.
        If CamposProductos.Count > 0 Then
            ImportarTabla(Origen, "Productos", New List(Of String)({"Codigo", "Descripcion"}).Concat(CamposProductos).ToList)
        End If
        Origen.Close()

        ' The label appears only if both imports finish; an exception from any query leaves it
        ' hidden.
        lblImportacionFinalizada.Visible = True
    End Sub

    ''' <summary>
    ''' Añade a la tabla de esta base de datos las filas de la tabla del mismo nombre del origen, con
    ''' los campos indicados (ninguno: no importa nada).
    ''' </summary>
    Private Sub ImportarTabla(ByVal origen As OleDbConnection, ByVal nombreTabla As String, ByVal campos As List(Of String))
        ' With no marked fields, nothing is read or written for this table.
        If campos.Count = 0 Then Exit Sub
        Dim Datos As New DataTable
        ' The names are joined straight into the SQL, so every field must exist as a column in the
        ' source table. For example, with CBarras and Stock marked for products, this gives
        ' "SELECT Codigo,Descripcion,CBarras,Stock FROM Productos".
        Dim adaptador As New OleDbDataAdapter("SELECT " & String.Join(",", campos) & " FROM " & nombreTabla, origen)
        adaptador.Fill(Datos)

        ' That example becomes "INSERT INTO Productos (Codigo,Descripcion,CBarras,Stock) VALUES
        ' (?,?,?,?)". OLE DB binds ? markers by position, so the "@" names added below are ignored
        ' and only their order counts.
        Dim Insertar As String = "INSERT INTO " & nombreTabla & " (" & String.Join(",", campos) & ") VALUES (" & String.Join(",", campos.Select(Function(c) "?")) & ")"
        For Each fila As DataRow In Datos.Rows
            ' cnn_fich must already be open here, because ExecuteNonQuery does not open the
            ' connection.
            Dim comando As New OleDbCommand(Insertar, cnn_fich)
            ' Parameters are added in the same order as the column list, which the positional ?
            ' markers require.
            For Each campo As String In campos
                comando.Parameters.AddWithValue("@" & campo, fila(campo))
            Next
            ' Each row is inserted separately with no transaction, so if one insert fails, the
            ' rows already inserted stay in the table.
            comando.ExecuteNonQuery()
        Next
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSalir.Click
        ' vbCancel converts to DialogResult.Cancel, since both are 2.
        Me.DialogResult = vbCancel
        Me.Close()
    End Sub
End Class
