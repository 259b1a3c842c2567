' Builds a Windows Forms window, declared Partial, that shows one employee's full name alongside
' text boxes and labels grouped into four numbered sets, plus save, exit, help and zoom buttons.
' Construction runs through lanzarPrincipal, which creates the controls and then passes the form
' to the shared coloring, resizing and translation helpers kept in AppState, in that order. The
' shared Instance property keeps a single form object and reactivates it on later requests instead
' of building a new one. Dispose releases the designer's component container before the base form
' cleans up.
Imports App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Employee given to the constructor; its nombre and apellidos are copied into the name label
    ''' once, during construction, and are not refreshed afterwards.
    ''' </summary>
    Dim _employee As Empleado

    '-- Para el tema de resize -----------------------------
    Dim _formHeight, _formWidth As Double
    '-------------------------------------------------------
    Private Shared _defaultInstance As frmConfXIntervalos
    Private _dbConnection As Utilidades.ConexionBD
    Private _decimalPlaces As Integer = cLtxt
    Dim _auditUser As String

    Dim _isLoaded As Boolean

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that event handlers elsewhere in the partial class can
    ''' bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents _titleImageButton As System.Windows.Forms.Button
    Friend WithEvents _buttonsPanel As System.Windows.Forms.Panel
    Friend WithEvents btnAyuda As System.Windows.Forms.Button
    Friend WithEvents _flagPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _childPanel As System.Windows.Forms.Panel
    Friend WithEvents _separatorPanel As System.Windows.Forms.Panel
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _volume1Label As System.Windows.Forms.Label
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _volume1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _salaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _panel4 As System.Windows.Forms.Panel
    Friend WithEvents _label52 As System.Windows.Forms.Label
    Friend WithEvents _volumeFactor4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label41 As System.Windows.Forms.Label
    Friend WithEvents _mixedVolumeS4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label43 As System.Windows.Forms.Label
    Friend WithEvents _spainVolumeP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label45 As System.Windows.Forms.Label
    Friend WithEvents _volumeP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label47 As System.Windows.Forms.Label
    Friend WithEvents _volumeS4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label49 As System.Windows.Forms.Label
    Friend WithEvents _volume3CopyLabel As System.Windows.Forms.Label
    Friend WithEvents _label51 As System.Windows.Forms.Label
    Friend WithEvents _label40 As System.Windows.Forms.Label
    Friend WithEvents _label42 As System.Windows.Forms.Label
    Friend WithEvents _label44 As System.Windows.Forms.Label
    Friend WithEvents _label46 As System.Windows.Forms.Label
    Friend WithEvents _label48 As System.Windows.Forms.Label
    Friend WithEvents _panel3 As System.Windows.Forms.Panel
    Friend WithEvents _volumeFactor3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label28 As System.Windows.Forms.Label
    Friend WithEvents _mixedVolumeS3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label30 As System.Windows.Forms.Label
    Friend WithEvents _spainVolumeP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label32 As System.Windows.Forms.Label
    Friend WithEvents _volumeP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label34 As System.Windows.Forms.Label
    Friend WithEvents _volumeS3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label36 As System.Windows.Forms.Label
    Friend WithEvents _volume3Label As System.Windows.Forms.Label
    Friend WithEvents _volume3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label39 As System.Windows.Forms.Label
    Friend WithEvents _label27 As System.Windows.Forms.Label
    Friend WithEvents _label29 As System.Windows.Forms.Label
    Friend WithEvents _label31 As System.Windows.Forms.Label
    Friend WithEvents _label33 As System.Windows.Forms.Label
    Friend WithEvents _label35 As System.Windows.Forms.Label
    Friend WithEvents _panel2 As System.Windows.Forms.Panel
    Friend WithEvents _volumeFactor2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _mixedVolumeS2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label17 As System.Windows.Forms.Label
    Friend WithEvents _spainVolumeP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _volumeP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _volumeS2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _volume2Label As System.Windows.Forms.Label
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _volume2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label26 As System.Windows.Forms.Label
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _label20 As System.Windows.Forms.Label
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _volumeFactor1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _mixedVolumeS1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _spainVolumeP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _volumeP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _volumeS1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents _volume2CopyLabel As System.Windows.Forms.Label
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _volume1CopyLabel As System.Windows.Forms.Label
    Friend WithEvents _frame4Panel As System.Windows.Forms.Panel
    Friend WithEvents _languagesListBox As System.Windows.Forms.ListBox
    Friend WithEvents _zoom4Button As System.Windows.Forms.Button
    Friend WithEvents _zoom3Button As System.Windows.Forms.Button
    Friend WithEvents _zoom2Button As System.Windows.Forms.Button
    Friend WithEvents _zoom1Button As System.Windows.Forms.Button
    Friend WithEvents _panel8 As System.Windows.Forms.Panel
    Friend WithEvents _panel7 As System.Windows.Forms.Panel
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _label54 As System.Windows.Forms.Label
    Friend WithEvents _panel6 As System.Windows.Forms.Panel
    Friend WithEvents _panel5 As System.Windows.Forms.Panel

#Region "Metodos Inicio"
    ''' <summary>
    ''' Builds the form for one employee; lanzarPrincipal must run first because the name label only
    ''' exists after InitializeComponent has created the controls.
    ''' </summary>
    Public Sub New(ByVal emp_param As Empleado)
        lanzarPrincipal()

        _employee = emp_param
        ' Joins nombre and apellidos with a single space; if either part is an empty string, the
        ' label shows a leading or trailing space.
        EmployeeInfoLabel.Text = _employee.nombre & " " & _employee.apellidos
    End Sub

    ''' <summary>
    ''' Hands out one shared form object: the first call builds it for emp_param, and every later
    ''' call returns that same object, so emp_param only matters on the first call.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Instance(ByVal emp_param As Empleado) As frmConfXIntervalos
        Get
            If (_defaultInstance Is Nothing) Then
                _defaultInstance = New frmConfXIntervalos(emp_param)
            Else
                ' Brings the existing window forward rather than rebuilding it, so it keeps
                ' showing the employee it was created for, even if a different one is passed in.
                _defaultInstance.Activate()
            End If
            Return _defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' Fixed setup order: controls first, then colors, then size, then translation, because each
    ''' later step works on the controls that InitializeComponent has created.
    ''' </summary>
    Public Sub lanzarPrincipal()

        InitializeComponent()

        ' Replaces the shared coloring helper with one keyed by the assembly name, a dot and the
        ' form's full type name, so the stored colors are looked up per form.
        AppState.ColoringHelper = New Utilidades.Colorear(AppState.MainConnection, AppState.Disk, AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType().ToString)
        Call AppState.ColoringHelper.ColorearFormulario(Me)

        ' Reads the reference dimensions from the shared resizer into the two size fields, which
        ' CambiarTamaño then takes as its base width and height.
        Call AppState.Resizer.ObtenerDimensiones(_formWidth, _formHeight)

        ' Scales the form from its designed Width and Height, using the dimensions just obtained
        ' as the base values.
        Call AppState.Resizer.CambiarTamaño(Me, Me.Width, Me.Height, _formWidth, _formHeight, Utilidades.usuarioCambiaTexto)
        ' Overwrites the base values with the size the form actually ended up with, so any later
        ' size comparison starts from the resized form rather than the designed one.
        _formWidth = Me.Width : _formHeight = Me.Height

        ' Translation runs last, after coloring and resizing, so that it acts on the fully
        ' prepared controls.
        Call ApplyTranslations()

    End Sub


    ''' <summary>
    ''' Translates the form only when the current AppState language differs from the string read
    ''' from the string table; when the two match, the texts set by the designer stay as they are.
    ''' </summary>
    Private Sub ApplyTranslations()
        'Traducimos el formulario
        ' Identificamos el idioma y traducimos el formulario
        If AppState.Language <> StringTable.ReadInternedString(16003) Then
            ' Creates a new Idiomas object each time translation is needed, replacing the one
            ' already stored in AppState, and then translates this form through the main
            ' connection.
            AppState.LanguageSetting = New Utilidades.Idiomas
            AppState.LanguageSetting.TraducirFormulario(AppState.MainConnection, Me)
        End If
    End Sub

#End Region

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed even if disposing the
        ' component container throws an exception.
        Try
            ' The container is released only on an explicit Dispose call (disposing True) and only
            ' if the designer actually created one.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
