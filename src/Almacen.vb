''' <summary>
''' Holds the settings of one warehouse: code, name, blocked flag, whether locations are active,
''' default location, three assignment-method codes and whether it is the main warehouse. Every
''' setter is private, so values change only through the three-argument constructor or through
''' CargarAlmacen. CargarAlmacen fills the fields from the first row of the first table returned by
''' Globales.Ws.GetAlmacenByCodigo. Null columns become empty text, False or "0" depending on the
''' column. CargarAlmacen never assigns Principal, so that flag keeps whatever the constructor gave
''' it.
''' </summary>
Public Class Almacen
    Private _CodigoAlmacen As String = ""
    Private _NombreAlmacen As String = ""
    Private _Bloqueado As Boolean = False
    Private _UbicacionesActivas As Boolean = False
    Private _UbicacionDefault As String = ""
    ''' <summary>
    ''' The three method codes are text and start as "0", the same value CargarAlmacen uses when the
    ''' column is null.
    ''' </summary>
    Private _MetodoAsigSalida As String = "0"
    Private _MetodoAsigDevolucion As String = "0"
    Private _MetodoAsigEntrada As String = "0"
    Private _Principal As Boolean = False
    Public Property CodigoAlmacen() As String
        Get
            Return _CodigoAlmacen
        End Get
        Private Set(ByVal value As String)
            _CodigoAlmacen = value
        End Set
    End Property

    Public Property NombreAlmacen() As String
        Get
            Return _NombreAlmacen
        End Get
        Private Set(ByVal Value As String)
            _NombreAlmacen = Value
        End Set
    End Property

    Public Property Bloqueado() As Boolean
        Get
            Return _Bloqueado
        End Get
        Private Set(ByVal Value As Boolean)
            _Bloqueado = Value
        End Set
    End Property

    Public Property UbicacionesActivas() As Boolean
        Get
            Return _UbicacionesActivas
        End Get
        Private Set(ByVal Value As Boolean)
            _UbicacionesActivas = Value
        End Set
    End Property

    Public Property UbicacionDefault() As String
        Get
            Return _UbicacionDefault
        End Get
        Private Set(ByVal Value As String)
            _UbicacionDefault = Value
        End Set
    End Property

    Public Property MetodoAsigSalida() As String
        Get
            Return _MetodoAsigSalida
        End Get
        Private Set(ByVal Value As String)
            _MetodoAsigSalida = Value
        End Set
    End Property

    Public Property MetodoAsigDevolucion() As String
        Get
            Return _MetodoAsigDevolucion
        End Get
        Private Set(ByVal Value As String)
            _MetodoAsigDevolucion = Value
        End Set
    End Property

    Public Property MetodoAsigEntrada() As String
        Get
            Return _MetodoAsigEntrada
        End Get
        Private Set(ByVal Value As String)
            _MetodoAsigEntrada = Value
        End Set
    End Property

    Public Property Principal() As Boolean
        Get
            Return _Principal
        End Get
        Private Set(ByVal value As Boolean)
            _Principal = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds an entry without a lookup; the other fields keep their initial defaults: not blocked,
    ''' no active locations, empty default location and methods "0".
    ''' </summary>
    Public Sub New(ByVal codigo As String, ByVal nombre As String, ByVal AlmPrincipal As Boolean)
        CodigoAlmacen = codigo
        NombreAlmacen = nombre
        Principal = AlmPrincipal
    End Sub

    ''' <summary>
    ''' Overwrites every field except Principal from the lookup for CodAlmacen, reading only the
    ''' first row of the first table; any further rows are ignored.
    ''' </summary>
    Public Sub CargarAlmacen(ByVal CodAlmacen As String)
        Dim lds As New DataSet

        lds = Globales.Ws.GetAlmacenByCodigo(CodAlmacen)

        ' A table with no rows clears the object instead of failing. The three method codes become
        ' empty text here, not the "0" used for null columns, so a check against "0" tells the two
        ' cases apart.
        If lds.Tables.Count > 0 Then
            If lds.Tables(0).Rows.Count = 0 Then
                _CodigoAlmacen = ""
                _NombreAlmacen = ""
                _Bloqueado = False
                _UbicacionesActivas = False
                _UbicacionDefault = ""
                _MetodoAsigSalida = ""
                _MetodoAsigDevolucion = ""
                _MetodoAsigEntrada = ""
                Exit Sub
            End If
        End If

        ' Each column is tested for DBNull first; a non-null value is assigned straight to the
        ' String or Boolean field through Visual Basic's implicit conversion.
        If IsDBNull(lds.Tables(0).Rows(0).Item("CodigoAlmacen")) = True Then
            _CodigoAlmacen = ""
        Else
            _CodigoAlmacen = lds.Tables(0).Rows(0).Item("CodigoAlmacen")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("NombreAlmacen")) = True Then
            _NombreAlmacen = ""
        Else
            _NombreAlmacen = lds.Tables(0).Rows(0).Item("NombreAlmacen")
        End If

        If IsDBNull(lds.Tables(0).Rows(0).Item("Bloqueado")) = True Then
            _Bloqueado = False
        Else
            _Bloqueado = lds.Tables(0).Rows(0).Item("Bloqueado")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("UbicacionesActivas")) = True Then
            _UbicacionesActivas = False
        Else
            _UbicacionesActivas = lds.Tables(0).Rows(0).Item("UbicacionesActivas")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("UbicacionDefault")) = True Then
            _UbicacionDefault = ""
        Else
            _UbicacionDefault = lds.Tables(0).Rows(0).Item("UbicacionDefault")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("MetodoAsigSalida")) = True Then
            _MetodoAsigSalida = "0"
        Else
            _MetodoAsigSalida = lds.Tables(0).Rows(0).Item("MetodoAsigSalida")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("MetodoAsigDevolucion")) = True Then
            _MetodoAsigDevolucion = "0"
        Else
            _MetodoAsigDevolucion = lds.Tables(0).Rows(0).Item("MetodoAsigDevolucion")
        End If
        If IsDBNull(lds.Tables(0).Rows(0).Item("MetodoAsigEntrada")) = True Then
            _MetodoAsigEntrada = "0"
        Else
            _MetodoAsigEntrada = lds.Tables(0).Rows(0).Item("MetodoAsigEntrada")
        End If
    End Sub
End Class
