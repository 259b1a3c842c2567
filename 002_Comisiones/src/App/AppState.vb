Imports Comisiones
Namespace Global.App
Module AppState
    Public MainConnection As OleDb.OleDbConnection
    Public SecondaryConnection As OleDb.OleDbConnection
    Public Resizer As Utilidades.Redimensionar
    Public Disk As String
    Public Processor As String
    Public Language As String
    Public DiskAndProcessor As String
    Public DatabaseName As String
    Public LanguageSetting As Utilidades.Idiomas
    Public HeaderColor As Color
    Public RowColor As Color
    Public ZoomColor1 As Color
    Public ZoomColor2 As Color
    Public ZoomColor3 As Color
    Public ZoomColor4 As Color
    Public ColoringHelper As Utilidades.Colorear
    ''' <summary>
    ''' Only this field is created up front. The other fields stay Nothing and the colours stay
    ''' Color.Empty until something assigns them.
    ''' </summary>
    Public InitialVariables As New Utilidades.VariablesIniciales

    Public Sub ApplyPanelVisibility(ByVal panel As Panel)
        ' DatabaseName must be set first, because Contains throws a NullReferenceException when it
        ' is Nothing. The match is ordinal and case-sensitive. When nothing matches, the panel
        ' keeps its current visibility.
        If DatabaseName.Contains(StringTable.ReadInternedString(20211)) Then
            panel.Visible = NumericConstants.GetInt32(25132)
        End If
    End Sub

    Public Const SalaryCode = "S" ' Se calcula sueldo
    Public Const PromotionsCode = "P" ' Se calcula promociones
    Public Const WeekStartFixedCode = "F" ' Se calcula fijo inicio semana
    Public Const SalaryPromotionsCode = "SP" ' Se calcula sueldo y promociones
    Public Const TaxableBaseCode = "B" ' Se calcula Base Imponible
    Public Const TaxableBaseWeekStartCode = "BF" ' Se calcula Base Imponible inicio de semana
    Public Const TaxableBaseSupplementCode = "CB" ' Se calcula Complemento Base imponible
    Public Const TaxableBaseSupplementWeekStartCode = "CBF" ' Se calcula Complemento Base Imponible inicio de semana
    Public Const SalaryWeekStartFixedCode = "SF" ' Se calcula Sueldo y fijo inicio semana
    Public Const SalaryOrFixedSupplementCode = "CSF" ' Se calcula Complemento Sueldo o fijo inicio semana
    Public Const PromotionsSupplementCode = "CPSPA" ' Se calcula Complemento Prom. Sueldo o Prom. Aportado
End Module
End Namespace
