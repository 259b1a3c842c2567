''' <summary>
''' Holds one employee's seven text values, set once through the constructor and afterwards only
''' readable through matching read-only properties, so an instance never changes after creation.
''' </summary>
Public Class Empleado

    ''' <summary>
    ''' Arguments are stored as given, with no checks or trimming, so Nothing or an empty string
    ''' reaches the matching property unchanged; callers must keep this argument order.
    ''' </summary>
    Public Sub New(cod As String, nombre As String, apellidos As String, imagen As String, color As String, codigocliente As String, contraseña As String)
        _codigo = cod
        _nombre = nombre
        _apellidos = apellidos
        _imagen = imagen
        _color = color
        _codigoCliente = codigocliente
        _contraseña = contraseña
    End Sub

    Private _codigo As String
    ''' <summary>
    ''' These fields are assigned only in the constructor.
    ''' </summary>
    Private _nombre, _apellidos, _imagen, _color, _codigoCliente, _contraseña As String
    ReadOnly Property codigo As String
        Get
            Return _codigo
        End Get
    End Property
    ReadOnly Property nombre As String
        Get
            Return _nombre
        End Get
    End Property
    ReadOnly Property apellidos As String
        Get
            Return _apellidos
        End Get
    End Property
    ReadOnly Property imagen As String
        Get
            Return _imagen
        End Get
    End Property
    ReadOnly Property color As String
        Get
            Return _color
        End Get
    End Property
    ReadOnly Property codigoCliente As String
        Get
            Return _codigoCliente
        End Get
    End Property
    ReadOnly Property contraseña As String
        Get
            Return _contraseña
        End Get
    End Property
End Class
