' Reads the first row of a query against an OleDb database under the application's startup folder
' and returns two of its columns through the ByRef parameters.
Imports Configuracion
Namespace Global.AppStartup
Module StartupLoader

    Public Sub LoadStartupValues(ByRef disco As String, ByRef proc As String)
        ' Both outputs start empty, so callers get empty strings when the query returns no rows.
        disco = ""
        proc = ""
        ' The connection string puts the startup path between two looked-up fragments.
        Dim cadenaConex As String = StringLookup.GetString(8106) + Application.StartupPath + StringLookup.GetString(13105)
        Dim cx As New OleDb.OleDbConnection(cadenaConex)
        cx.Open()
        Dim cc As New Utilidades.ConexionBD(cx)
        Dim mDR As DataTableReader = cc.ConsultaBD_DataTableReader(StringLookup.GetString(18344))
        If mDR.Read() Then
            disco = mDR(StringLookup.GetString(18405))
            proc = mDR(StringLookup.GetString(18416))
        End If
        mDR.Close()
        cx.Close()
    End Sub

End Module
End Namespace
