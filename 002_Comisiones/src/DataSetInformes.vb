Option Strict Off
Option Explicit On

''' <summary>
''' Conjunto de datos de los informes: una tabla, Informes, con las columnas genéricas que crea
''' InitializeColumns (DataSetInformes.Columnas.Designer.vb) y enlaza InitializeColumns2
''' (DataSetInformes.designer.vb).
''' </summary>
Partial Public Class DataSetInformes
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The set's only table. It is created once in the constructor, and the Informes property
    ''' returns this same instance.
    ''' </summary>
    Private tableInformes As InformesDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.DataSetName = "DataSetInformes"
        ' The table builds its own columns in its constructor, so it is complete before Tables
        ' receives it.
        Me.tableInformes = New InformesDataTable()
        MyBase.Tables.Add(Me.tableInformes)
        Me.EndInit()
    End Sub

    Public ReadOnly Property Informes() As InformesDataTable
        Get
            Return Me.tableInformes
        End Get
    End Property

    Partial Public Class InformesDataTable

        Public Sub New()
            MyBase.New()
            Me.TableName = "Informes"
            Me.BeginInit()
            ' Columns are created between BeginInit and EndInit, so the table finishes
            ' initialising only after they all exist.
            Me.InitializeColumns()
            Me.EndInit()
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InformesDataTable = CType(MyBase.Clone, InformesDataTable)
            ' The base clone copies the column schema but not this class's column fields, so
            ' InitializeColumns2 binds them to the copy's columns before it is returned.
            cln.InitializeColumns2()
            Return cln
        End Function

        ''' <summary>
        ''' Each row this table creates is an InformesRow, and GetRowType below names the same type.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InformesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InformesRow)
        End Function
    End Class

    Partial Public Class InformesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
