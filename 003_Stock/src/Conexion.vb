Imports System.Data.OleDb

''' <summary>
''' Conexión de las pantallas de stock con la base de datos abierta al arrancar el programa.
''' </summary>
Module Conexion
    Public Function conexionBD() As OleDbConnection
        Return conexionGlobal
    End Function

    ''' <summary>
    ''' Lee la consulta en un lector desconectado. Los valores van como parámetros (?) en su orden.
    ''' Una consulta que falla se escribe en la salida de error y devuelve un lector vacío.
    ''' </summary>
    Public Function ConsultaBD_DataTableReader(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTableReader
        Dim tabla As New DataTable
        Try
            Dim comando As New OleDbCommand(sql, conexionGlobal)
            For Each valor As Object In valores
                comando.Parameters.AddWithValue("?", valor)
            Next
            tabla.Load(comando.ExecuteReader())
        Catch ex As Exception
            Console.Error.WriteLine("Conexion: " & ex.Message & " -> " & sql)
        End Try
        Return tabla.CreateDataReader()
    End Function
End Module
