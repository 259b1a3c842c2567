Option Strict Off
Option Explicit On

Namespace DataSetInformesTableAdapters

    ''' <summary>
    ''' Llena la tabla Informes de DataSetInformes desde la tabla Informes de la base de datos de
    ''' informes (cadena de conexión InformesConnectionString de la configuración).
    ''' </summary>
    Partial Public Class InformesTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Public Overridable Function Fill(ByVal dataTable As DataSetInformes.InformesDataTable) As Integer
            If Me.ClearBeforeFill Then dataTable.Clear()
            Using conexion As New Global.System.Data.OleDb.OleDbConnection(My.MySettings.Default.InformesConnectionString)
                Return New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM Informes", conexion).Fill(dataTable)
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Coordina las grabaciones de los adaptadores del conjunto de datos; el de Informes solo lee.
    ''' </summary>
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property InformesTableAdapter As InformesTableAdapter
    End Class

End Namespace
