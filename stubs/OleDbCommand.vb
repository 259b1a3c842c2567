' Sustituto de System.Data.OleDb.OleDbCommand (ver OleDb.vb): una consulta con parámetros posicionales
' (?) sobre la conexión SQLite del sustituto de OleDbConnection.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Private ReadOnly _comando As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            _comando = New SqliteCommand(sql, conexion.Sqlite)
            Parameters = New OleDbParameterCollection(_comando)
        End Sub

        ' La consulta de un OleDbDataAdapter.
        Friend Sub New(ByVal comando As SqliteCommand)
            _comando = comando
            Parameters = New OleDbParameterCollection(_comando)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteReader() As IDataReader
            Return _comando.ExecuteReader()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return _comando.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly _comando As SqliteCommand

        Friend Sub New(ByVal comando As SqliteCommand)
            _comando = comando
        End Sub

        ' Los parámetros se toman por su orden, como los ? de OleDb.
        Public Sub AddWithValue(ByVal nombre As String, ByVal valor As Object)
            _comando.Parameters.Add(New SqliteParameter() With {.Value = valor})
        End Sub
    End Class

End Namespace
