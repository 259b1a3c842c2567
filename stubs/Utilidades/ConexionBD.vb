' Sustituto de Utilidades.ConexionBD, la clase de acceso a datos de la biblioteca común de la suite.
' Ejecuta las consultas y grabaciones sobre la conexión recibida. Sus llamadores nunca capturan
' errores: una sentencia que falla se escribe en la salida de error con su texto y la llamada devuelve
' un lector vacío o 0 filas.
Imports System.Configuration
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Namespace Global.Utilidades

    Public Class ConexionBD

        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ' Abre la base de datos de la cadena de conexión "ConexionBD" del App.config del programa.
        Public Shared Function AbrirConexion() As ConexionBD
            Dim conexion As New OleDbConnection(ConfigurationManager.ConnectionStrings("ConexionBD").ConnectionString)
            conexion.Open()
            Return New ConexionBD(conexion)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Dim tabla As New DataTable
            Try
                Using adaptador As New SqliteDataAdapter(sql, _conexion.Sqlite)
                    adaptador.Fill(tabla)
                End Using
            Catch ex As Exception
                Console.Error.WriteLine("ConexionBD: " & ex.Message & " -> " & sql)
            End Try
            Return tabla.CreateDataReader()
        End Function

        ' Devuelve las filas afectadas.
        Public Function GrabacionBD(ByVal sql As String) As Integer
            Return Ejecutar(New SqliteCommand(sql))
        End Function

        ' campos: lista "campo='valor', ..." del SET; donde: condición sin WHERE (vacía: todas las filas).
        Public Function Update_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal clave As String, ByVal grabarLog As Boolean, ByVal donde As String,
                                        ByVal b2 As Boolean, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal n As Integer) As Integer
            Dim sql As String = "UPDATE " & tabla & " SET " & campos.Trim().TrimEnd(","c)
            If donde.Trim() <> "" Then sql &= " WHERE " & donde
            Return GrabacionBD(sql)
        End Function

        ' campos: lista "campo='valor', ..." que se convierte en INSERT INTO tabla (campos) VALUES (valores).
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal clave As String, ByVal grabarLog As Boolean, ByVal s1 As String) As Integer
            Dim nombres As New List(Of String), valores As New List(Of String)
            For Each par As String In PartirLista(campos)
                Dim igual As Integer = par.IndexOf("="c)
                If igual > 0 Then
                    nombres.Add(par.Substring(0, igual).Trim())
                    valores.Add(par.Substring(igual + 1).Trim())
                End If
            Next
            Return GrabacionBD("INSERT INTO " & tabla & " (" & String.Join(",", nombres) & ") VALUES (" & String.Join(",", valores) & ")")
        End Function

        ' donde: condición sin WHERE.
        Public Function Delete_BD_Local(ByVal tabla As String, ByVal clave As String, ByVal grabarLog As Boolean, ByVal donde As String) As Integer
            Dim sql As String = "DELETE FROM " & tabla
            If donde.Trim() <> "" Then sql &= " WHERE " & donde
            Return GrabacionBD(sql)
        End Function

        ' Deja constancia de un cambio en la tabla Incidencias.
        Public Sub GenerarIncidencia(ByVal tabla As String, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal codigo As Integer, ByVal equipo As Integer, ByVal texto As String)
            Dim comando As New SqliteCommand("INSERT INTO Incidencias (Tabla, Codigo, Equipo, Texto, Fecha) VALUES (@tabla, @codigo, @equipo, @texto, @fecha)")
            comando.Parameters.AddWithValue("@tabla", tabla)
            comando.Parameters.AddWithValue("@codigo", codigo)
            comando.Parameters.AddWithValue("@equipo", equipo)
            comando.Parameters.AddWithValue("@texto", texto)
            comando.Parameters.AddWithValue("@fecha", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
            Ejecutar(comando)
        End Sub

        Private Function Ejecutar(ByVal comando As SqliteCommand) As Integer
            Try
                comando.Connection = _conexion.Sqlite
                Return comando.ExecuteNonQuery()
            Catch ex As Exception
                Console.Error.WriteLine("ConexionBD: " & ex.Message & " -> " & comando.CommandText)
                Return 0
            Finally
                comando.Dispose()
            End Try
        End Function

        ' Parte "a='x, y', b=2, " por las comas que no están entre comillas.
        Private Shared Function PartirLista(ByVal lista As String) As List(Of String)
            Dim partes As New List(Of String), actual As New Text.StringBuilder, enComillas As Boolean = False
            For Each c As Char In lista
                If c = "'"c Then enComillas = Not enComillas
                If c = ","c AndAlso Not enComillas Then
                    If actual.ToString().Trim() <> "" Then partes.Add(actual.ToString())
                    actual.Clear()
                Else
                    actual.Append(c)
                End If
            Next
            If actual.ToString().Trim() <> "" Then partes.Add(actual.ToString())
            Return partes
        End Function
    End Class

End Namespace
