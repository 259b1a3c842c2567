' Designer-backed form that shows one employee's commission calculation in grids, totals panels
' and salary controls. The constructor first fills its defaults (date format, a database flag,
' decimal places and starting totals) from the application's string and numeric constant tables.
' It then wraps the main connection, calls lanzarPrincipal, binds the employee and, when asked,
' switches to percentage mode. Last, it checks the connection string and may override the date
' format and flag. The shared Instance property reuses one form, so callers that want the open
' window brought forward should use it instead of New.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigned once in the constructor from emp_param. Its nombre and apellidos are read straight
    ''' away for the header label, so a Nothing employee fails during construction.
    ''' </summary>
    Private _employee As Empleado

    Private _previousWidth As Double
    Private _previousHeight As Double
    ''' <summary>
    ''' Fixed at construction. When True, the constructor calls ConfigurePercentageMode and swaps
    ''' the caption. A later Instance call asking for the other mode still gets the form built in
    ''' the first one.
    ''' </summary>
    Private _byPercentage As Boolean
    ''' <summary>
    ''' Starts as a string-table value. It is replaced when the connection string contains either
    ''' marker tested at the end of the constructor.
    ''' </summary>
    Private _dateFormat As String
    Private _isSqlServer As Boolean

    ''' <summary>
    ''' Shared, so every caller of Instance in the process gets the same form once it has been
    ''' created.
    ''' </summary>
    Private Shared _defaultInstance As frmCalculo

    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses on these controls bind to their events, and assigning a
    ''' different control to one of these fields moves the handlers to the new control.
    ''' </summary>
    Friend WithEvents _headerPanel As System.Windows.Forms.Panel
    Friend WithEvents _titleImageButton As System.Windows.Forms.Button
    Friend WithEvents _buttonsPanel As System.Windows.Forms.Panel
    Friend WithEvents _acceptButton As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _helpButton As System.Windows.Forms.Button
    Friend WithEvents _flagPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _childPanel As System.Windows.Forms.Panel
    Friend WithEvents _separatorPanel As System.Windows.Forms.Panel
    Friend WithEvents _employeeNameLabel As System.Windows.Forms.Label
    Friend WithEvents _panel2 As System.Windows.Forms.Panel
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _smoothCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _pricePercentRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _marginRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _resultPanel As System.Windows.Forms.Panel
    Friend WithEvents _separatorPanel2 As System.Windows.Forms.Panel
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _endLabel As System.Windows.Forms.Label
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _startLabel As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _servicesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _servicesComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _intervalsPanel As System.Windows.Forms.Panel
    Friend WithEvents _percentagesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _packsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _packsComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _productsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _productsComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _totalsIntervalsPanel As System.Windows.Forms.Panel
    Friend WithEvents _invoiceComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _invoiceTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _sharedComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label20 As System.Windows.Forms.Label
    Friend WithEvents _invoiceSharedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _consumptionComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _invoiceConsumptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _productsComTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _invoiceProductsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _servicesComTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _invoiceServicesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _panel5 As System.Windows.Forms.Panel
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _label28 As System.Windows.Forms.Label
    Friend WithEvents _label27 As System.Windows.Forms.Label
    Friend WithEvents _totalPayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _totalCommissionsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _salaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _label26 As System.Windows.Forms.Label
    Friend WithEvents _progressPanel As System.Windows.Forms.Panel
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _label29 As System.Windows.Forms.Label
    Friend WithEvents _totalsPercentagePanel As System.Windows.Forms.Panel
    Friend WithEvents _totalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label31 As System.Windows.Forms.Label
    Friend WithEvents _totalSharedServicesComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label32 As System.Windows.Forms.Label
    Friend WithEvents _totalSharedServicesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label33 As System.Windows.Forms.Label
    Friend WithEvents _totalPacksComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label34 As System.Windows.Forms.Label
    Friend WithEvents _totalPacksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label35 As System.Windows.Forms.Label
    Friend WithEvents _totalProductsComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label36 As System.Windows.Forms.Label
    Friend WithEvents _totalProductsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _totalServicesComTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label38 As System.Windows.Forms.Label
    Friend WithEvents _totalServicesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label39 As System.Windows.Forms.Label
    Friend WithEvents _panel3 As System.Windows.Forms.Panel
    Friend WithEvents _changeSalaryButton As System.Windows.Forms.Button
    Friend WithEvents _salaryInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label30 As System.Windows.Forms.Label
    Friend WithEvents _cancelSalaryChangeButton As System.Windows.Forms.Button
    Friend WithEvents _acceptSalaryChangeButton As System.Windows.Forms.Button
    Friend WithEvents _listingButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Column set with name, date, invoice, percentage, margin, commission and mixed columns, and
    ''' no consumption column.
    ''' </summary>
    Friend WithEvents _nameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _dateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _invoiceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _percentageColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marginColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _commissionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _mixedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _totalsBakeryPanel As System.Windows.Forms.Panel
    Friend WithEvents _textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents _label40 As System.Windows.Forms.Label
    Friend WithEvents _textBox2 As System.Windows.Forms.TextBox
    Friend WithEvents _label41 As System.Windows.Forms.Label
    Friend WithEvents _textBox7 As System.Windows.Forms.TextBox
    Friend WithEvents _label46 As System.Windows.Forms.Label
    Friend WithEvents _textBox8 As System.Windows.Forms.TextBox
    Friend WithEvents _label47 As System.Windows.Forms.Label
    Friend WithEvents _totalPercentageBakeryPanel As System.Windows.Forms.Panel
    Friend WithEvents _textBox5 As System.Windows.Forms.TextBox
    Friend WithEvents _label44 As System.Windows.Forms.Label
    Friend WithEvents _textBox6 As System.Windows.Forms.TextBox
    Friend WithEvents _label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pack columns follow the same layout but add a consumption column after invoice. The service
    ''' columns below do the same.
    ''' </summary>
    Friend WithEvents _packNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packInvoiceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packConsumptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packPercentageColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packMarginColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packCommissionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _packMixedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servInvoiceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _consumptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _percentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servMarginColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servCommissionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _servMixedColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub New(ByVal emp_param As Empleado, ByVal porPorcentaje As Boolean)
        ' These fields get their table values before lanzarPrincipal runs, so that call already
        ' sees them instead of zero or Nothing. _isSqlServer and _dateFormat stay provisional
        ' until the connection-string check at the end.
        _dateFormat = App.StringTable.ReadInternedString(83835)
        _isSqlServer = App.NumericConstants.GetInt32(16012) <> 0
        _decimalPlaces = App.NumericConstants.GetInt32(16016)
        TotalCommission = App.NumericConstants.GetDouble(16020)
        GrandTotal = App.NumericConstants.GetDouble(16028)
        ' Must come before the connection-string test, which reads _connection._conexion. Without
        ' it that test would dereference Nothing.
        _connection = New Utilidades.ConexionBD(App.AppState.MainConnection)

        Me.lanzarPrincipal()

        ' Employee and mode are stored only after lanzarPrincipal returns. During that call
        ' _employee is still Nothing and _byPercentage is still False.
        Me._employee = emp_param
        Me._byPercentage = porPorcentaje

        ' Percentage mode is the only branch here. In the other case the form keeps whatever
        ' layout and caption it already has.
        If Me._byPercentage Then
            ConfigurePercentageMode()
            Me.Text = App.StringTable.ReadInternedString(83856)
        End If

        ' Label text is nombre, a table separator, then apellidos only when its length exceeds a
        ' table threshold: a table-defined substring of it plus a table suffix. At or below the
        ' threshold the surname is left out entirely rather than shown in full. A Nothing
        ' apellidos throws on .Length.
        LabelEmployee.Text = Me._employee.nombre & App.StringTable.ReadInternedString(17805) &
            If(Me._employee.apellidos.Length > App.NumericConstants.GetInt32(16036), Me._employee.apellidos.Substring(App.NumericConstants.GetInt32(16040), App.NumericConstants.GetInt32(16044)) & App.StringTable.ReadInternedString(16024), "")

        ' The connection string is lowercased before both Contains checks, so matching ignores
        ' case. Or evaluates both sides, which costs nothing since neither has side effects.
        ' Either marker alone is enough to apply the overrides.
        If LCase(_connection._conexion.ConnectionString).Contains(App.StringTable.ReadInternedString(16027)) Or _
            LCase(_connection._conexion.ConnectionString).Contains(App.StringTable.ReadInternedString(16036)) Then

            ' Both overrides replace the values set at the top of the constructor. The flag comes
            ' from a numeric table entry compared with zero, like the earlier default.
            _isSqlServer = App.NumericConstants.GetInt32(16048) <> 0
            _dateFormat = App.StringTable.ReadInternedString(83925)
        End If
    End Sub

    ''' <summary>
    ''' The arguments matter only on the first call, when _defaultInstance is still Nothing. After
    ''' that, later calls return the same form, bound to its original employee and mode.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal emp_param As Empleado, ByVal porPorcentaje As Boolean) As frmCalculo
        Get
            If _defaultInstance Is Nothing Then
                _defaultInstance = New frmCalculo(emp_param, porPorcentaje)
            Else
                ' On reuse the existing form is only activated. The passed employee and mode are
                ' ignored.
                _defaultInstance.Activate()
            End If
            Return _defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' Declared below the constructor, but class-level field order does not matter in VB. The
    ''' constructor sets this field before using it.
    ''' </summary>
    Private _connection As Utilidades.ConexionBD
    Private _auditUser As String
    Private _isLoaded As Boolean
    ''' <summary>
    ''' Read from the numeric table in the constructor.
    ''' </summary>
    Private _decimalPlaces As Integer
    ''' <summary>
    ''' TotalCommission and GrandTotal are seeded from numeric table entries in the constructor, not
    ''' left at their default zero.
    ''' </summary>
    Private TotalCommission As Double
    Private GrandTotal As Double

    ''' <summary>
    ''' Receives the composed employee name in the constructor. It must already refer to a control
    ''' by then or that assignment throws.
    ''' </summary>
    Friend WithEvents LabelEmployee As System.Windows.Forms.Label

End Class
