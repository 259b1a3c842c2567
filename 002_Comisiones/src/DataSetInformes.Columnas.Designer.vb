Option Strict Off
Option Explicit On

Partial Public Class DataSetInformes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InformesDataTable
        Inherits Global.System.Data.TypedTableBase(Of InformesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitializeColumns()
            Me.columnTexto1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO1, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto1)
            Me.columnTexto2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO2, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto2)
            Me.columnTexto3 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO3, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto3)
            Me.columnTexto4 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO4, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto4)
            Me.columnTexto5 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO5, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto5)
            Me.columnTexto6 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO6, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto6)
            Me.columnTexto7 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO7, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto7)
            Me.columnTexto8 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO8, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto8)
            Me.columnTexto9 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO9, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto9)
            Me.columnTexto10 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO10, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto10)
            Me.columnTexto11 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO11, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto11)
            Me.columnTexto12 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO12, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto12)
            Me.columnTexto13 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO13, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto13)
            Me.columnTexto14 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO14, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto14)
            Me.columnTexto15 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO15, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto15)
            Me.columnTexto16 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO16, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto16)
            Me.columnTexto17 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO17, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto17)
            Me.columnTexto18 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO18, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto18)
            Me.columnTexto19 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO19, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto19)
            Me.columnTexto20 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO20, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto20)
            Me.columnNumerico1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO1, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico1)
            Me.columnNumerico2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO2, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico2)
            Me.columnNumerico3 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO3, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico3)
            Me.columnNumerico4 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO4, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico4)
            Me.columnNumerico5 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO5, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico5)
            Me.columnNumerico6 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO6, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico6)
            Me.columnNumerico7 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO7, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico7)
            Me.columnNumerico8 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO8, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico8)
            Me.columnNumerico9 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO9, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico9)
            Me.columnNumerico10 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO10, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico10)
            Me.columnNumerico11 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO11, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico11)
            Me.columnNumerico12 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO12, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico12)
            Me.columnNumerico13 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO13, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico13)
            Me.columnNumerico14 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO14, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico14)
            Me.columnNumerico15 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO15, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico15)
            Me.columnNumerico16 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO16, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico16)
            Me.columnNumerico17 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO17, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico17)
            Me.columnNumerico18 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO18, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico18)
            Me.columnNumerico19 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO19, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico19)
            Me.columnNumerico20 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO20, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico20)
            Me.columnMemo1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_MEMO1, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo1)
            Me.columnFecha1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_FECHA1, GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha1)
            Me.columnFecha2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_FECHA2, GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha2)
            Me.columnFecha3 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_FECHA3, GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha3)
            Me.columnFecha4 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_FECHA4, GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha4)
            Me.columnFecha5 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_FECHA5, GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha5)
            Me.columnNumerico21 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO21, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico21)
            Me.columnNumerico22 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_NUMERICO22, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerico22)
            Me.columnTexto21 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO21, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto21)
            Me.columnTexto22 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO22, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto22)
            Me.columnTexto23 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO23, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto23)
            Me.columnTexto24 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO24, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto24)
            Me.columnTexto25 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO25, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto25)
            Me.columnTexto26 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO26, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto26)
            Me.columnTexto27 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO27, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto27)
            Me.columnTexto28 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO28, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto28)
            Me.columnTexto29 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO29, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto29)
            Me.columnTexto30 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO30, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto30)
            Me.columnTexto31 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO31, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto31)
            Me.columnTexto32 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO32, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto32)
            Me.columnTexto33 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO33, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto33)
            Me.columnTexto34 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO34, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto34)
            Me.columnTexto35 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_TEXTO35, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto35)
            Me.columnMemo2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_MEMO2, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo2)
            Me.columnMemo3 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_MEMO3, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo3)
            Me.columnMemo4 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_MEMO4, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo4)
            Me.columnMemo5 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_MEMO5, GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemo5)
            Me.columnEntero1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_ENTERO1, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntero1)
            Me.columnEntero2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_ENTERO2, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntero2)
            Me.columnEntero3 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_ENTERO3, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntero3)
            Me.columnDoble1 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_DOBLE1, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoble1)
            Me.columnDoble2 = New Global.System.Data.DataColumn(My.Resources.Calculo_x_Obra_de_Agente_BindingSource.DB_DOBLE2, GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoble2)
            Me.columnTexto1.MaxLength = 150
            Me.columnTexto2.MaxLength = 150
            Me.columnTexto3.MaxLength = 150
            Me.columnTexto4.MaxLength = 150
            Me.columnTexto5.MaxLength = 150
            Me.columnTexto6.MaxLength = 150
            Me.columnTexto7.MaxLength = 150
            Me.columnTexto8.MaxLength = 150
            Me.columnTexto9.MaxLength = 150
            Me.columnTexto10.MaxLength = 150
            Me.columnTexto11.MaxLength = 150
            Me.columnTexto12.MaxLength = 150
            Me.columnTexto13.MaxLength = 150
            Me.columnTexto14.MaxLength = 150
            Me.columnTexto15.MaxLength = 150
            Me.columnTexto16.MaxLength = 150
            Me.columnTexto17.MaxLength = 150
            Me.columnTexto18.MaxLength = 150
            Me.columnTexto19.MaxLength = 150
            Me.columnTexto20.MaxLength = 150
            Me.columnMemo1.MaxLength = 150
            Me.columnTexto21.MaxLength = 150
            Me.columnTexto22.MaxLength = 150
            Me.columnTexto23.MaxLength = 150
            Me.columnTexto24.MaxLength = 150
            Me.columnTexto25.MaxLength = 150
            Me.columnTexto26.MaxLength = 150
            Me.columnTexto27.MaxLength = 150
            Me.columnTexto28.MaxLength = 150
            Me.columnTexto29.MaxLength = 150
            Me.columnTexto30.MaxLength = 150
            Me.columnTexto31.MaxLength = 150
            Me.columnTexto32.MaxLength = 150
            Me.columnTexto33.MaxLength = 150
            Me.columnTexto34.MaxLength = 150
            Me.columnTexto35.MaxLength = 150
            Me.columnMemo2.MaxLength = 150
            Me.columnMemo3.MaxLength = 150
            Me.columnMemo4.MaxLength = 150
            Me.columnMemo5.MaxLength = 150
        End Sub
        
    End Class
    
End Class
