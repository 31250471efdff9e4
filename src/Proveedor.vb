''' <summary>
''' Holds one supplier record in backing fields with read/write properties, covering identity,
''' location, contact, tax withholding and credit terms. CargarInformacion copies the first row of
''' the first table of a caller-supplied DataSet into the properties, and nothing validates the
''' values, so the properties hold whatever the row or a caller puts there. Until loaded, strings
''' are empty rather than Nothing, flags are False and numbers are zero. Several values come in
''' pairs of a code and its display name, and both halves are read from the same row rather than
''' looked up.
''' </summary>
Public Class Proveedor

    ''' <summary>
    ''' Kept as String, so a numeric Id_Proveedor column is stored in its text form by
    ''' CargarInformacion.
    ''' </summary>
    Private _Id_Proveedor As String = ""
    Private _NombreProveedor As String = ""
    Private _Bloqueado As Boolean = False
    Private _Rif As String = ""
    Private _TipoProveedor As String = ""
    Private _NomTipoProveedor As String = ""
    Private _Direccion As String = ""
    Private _Pais As String = ""
    Private _NombrePais As String = ""
    Private _Estado As String = ""
    Private _NombreEstado As String = ""
    Private _Ciudad As String = ""
    ''' <summary>
    ''' Coordinates are stored as strings, so no numeric range or format is checked when they are
    ''' set.
    ''' </summary>
    Private _Longitud As String = ""
    Private _Latitud As String = ""
    Private _CodigoPostal As String = ""
    Private _PersonaContacto As String = ""
    Private _Telefono As String = ""
    Private _Telefono2 As String = ""
    Private _Correo As String = ""
    Private _RetencionIVA As Boolean = False
    Private _CodigoRetIVA As String = ""
    Private _NomRetIVA As String = ""
    Private _PorcRetIVA As Decimal = 0.0
    Private _TipoContribuyente As String = ""
    Private _RetencionISLR As Boolean = False
    Private _RetencionRRMM As Boolean = False
    Private _CuentaBanco As String = ""
    ''' <summary>
    ''' Holds a code only; unlike the type, country, state and IVA withholding codes, there is no
    ''' matching name property.
    ''' </summary>
    Private _CodCondicionCredito As String = ""
    Private _DiasCredito As Integer = 0
    Private _LimiteCredito As Decimal = 0.0


    Public Property Id_Proveedor As String
        Get
            Return _Id_Proveedor
        End Get
        Set(value As String)
            _Id_Proveedor = value
        End Set
    End Property
    Public Property NombreProveedor As String
        Get
            Return _NombreProveedor
        End Get
        Set(value As String)
            _NombreProveedor = value
        End Set
    End Property
    Public Property Bloqueado As Boolean
        Get
            Return _Bloqueado
        End Get
        Set(value As Boolean)
            _Bloqueado = value
        End Set
    End Property

    Public Property Rif As String
        Get
            Return _Rif
        End Get
        Set(value As String)
            _Rif = value
        End Set
    End Property

    Public Property TipoProveedor As String
        Get
            Return _TipoProveedor
        End Get
        Set(value As String)
            _TipoProveedor = value
        End Set
    End Property

    Public Property NomTipoProveedor As String
        Get
            Return _NomTipoProveedor
        End Get
        Set(value As String)
            _NomTipoProveedor = value
        End Set
    End Property

    Public Property Direccion As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            _Direccion = value
        End Set
    End Property

    Public Property Pais As String
        Get
            Return _Pais
        End Get
        Set(value As String)
            _Pais = value
        End Set
    End Property

    Public Property NombrePais As String
        Get
            Return _NombrePais
        End Get
        Set(value As String)
            _NombrePais = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public Property NombreEstado As String
        Get
            Return _NombreEstado
        End Get
        Set(value As String)
            _NombreEstado = value
        End Set
    End Property

    Public Property Ciudad As String
        Get
            Return _Ciudad
        End Get
        Set(value As String)
            _Ciudad = value
        End Set
    End Property

    Public Property Longitud As String
        Get
            Return _Longitud
        End Get
        Set(value As String)
            _Longitud = value
        End Set
    End Property

    Public Property Latitud As String
        Get
            Return _Latitud
        End Get
        Set(value As String)
            _Latitud = value
        End Set
    End Property

    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            _CodigoPostal = value
        End Set
    End Property

    Public Property PersonaContacto As String
        Get
            Return _PersonaContacto
        End Get
        Set(value As String)
            _PersonaContacto = value
        End Set
    End Property

    Public Property Telefono As String
        Get
            Return _Telefono
        End Get
        Set(value As String)
            _Telefono = value
        End Set
    End Property

    Public Property Telefono2 As String
        Get
            Return _Telefono2
        End Get
        Set(value As String)
            _Telefono2 = value
        End Set
    End Property

    Public Property Correo As String
        Get
            Return _Correo
        End Get
        Set(value As String)
            _Correo = value
        End Set
    End Property

    Public Property RetencionIVA As Boolean
        Get
            Return _RetencionIVA
        End Get
        Set(value As Boolean)
            _RetencionIVA = value
        End Set
    End Property

    Public Property CodigoRetIVA As String
        Get
            Return _CodigoRetIVA
        End Get
        Set(value As String)
            _CodigoRetIVA = value
        End Set
    End Property

    Public Property NomRetIVA As String
        Get
            Return _NomRetIVA
        End Get
        Set(value As String)
            _NomRetIVA = value
        End Set
    End Property

    Public Property PorcRetIVA As Decimal
        Get
            Return _PorcRetIVA
        End Get
        Set(value As Decimal)
            _PorcRetIVA = value
        End Set
    End Property

    Public Property TipoContribuyente As String
        Get
            Return _TipoContribuyente
        End Get
        Set(value As String)
            _TipoContribuyente = value
        End Set
    End Property

    Public Property RetencionISLR As Boolean
        Get
            Return _RetencionISLR
        End Get
        Set(value As Boolean)
            _RetencionISLR = value
        End Set
    End Property

    Public Property RetencionRRMM As Boolean
        Get
            Return _RetencionRRMM
        End Get
        Set(value As Boolean)
            _RetencionRRMM = value
        End Set
    End Property

    Public Property CuentaBanco As String
        Get
            Return _CuentaBanco
        End Get
        Set(value As String)
            _CuentaBanco = value
        End Set
    End Property

    Public Property CodCondicionCredito As String
        Get
            Return _CodCondicionCredito
        End Get
        Set(value As String)
            _CodCondicionCredito = value
        End Set
    End Property

    Public Property DiasCredito As Integer
        Get
            Return _DiasCredito
        End Get
        Set(value As Integer)
            _DiasCredito = value
        End Set
    End Property

    Public Property LimiteCredito As Decimal
        Get
            Return _LimiteCredito
        End Get
        Set(value As Decimal)
            _LimiteCredito = value
        End Set
    End Property

    ''' <summary>
    ''' Reads row 0 of table 0 only. The caller must pass a DataSet with at least one table holding
    ''' at least one row, or the indexers raise IndexOutOfRangeException, and a Nothing DataSet
    ''' raises NullReferenceException. Unlike Empresa.CargarEmpresa there is no empty-result branch,
    ''' so nothing is reset when the data is missing.
    ''' </summary>
    Sub CargarInformacion(ByVal Ds As DataSet)
        ' Assignments run top to bottom. If one column is missing (ArgumentException) or holds
        ' DBNull (InvalidCastException on conversion), the properties above it already have the
        ' new supplier's values while those below keep the old ones.
        Id_Proveedor = Ds.Tables(0).Rows(0)("Id_Proveedor")
        NombreProveedor = Ds.Tables(0).Rows(0)("NombreProveedor")
        ' Boolean columns convert through VB's rules, so a numeric value of 0 gives False and any
        ' other number gives True; the same applies to the three Retencion flags below.
        Bloqueado = Ds.Tables(0).Rows(0)("Bloqueado")
        Rif = Ds.Tables(0).Rows(0)("Rif")
        TipoProveedor = Ds.Tables(0).Rows(0)("TipoProveedor")
        ' The display name is taken from the row as given; setting TipoProveedor later does not
        ' update NomTipoProveedor, and the same holds for the country, state and IVA withholding
        ' pairs.
        NomTipoProveedor = Ds.Tables(0).Rows(0)("NomTipoProveedor")
        Direccion = Ds.Tables(0).Rows(0)("Direccion")
        Pais = Ds.Tables(0).Rows(0)("Pais")
        NombrePais = Ds.Tables(0).Rows(0)("NombrePais")
        Estado = Ds.Tables(0).Rows(0)("Estado")
        NombreEstado = Ds.Tables(0).Rows(0)("NombreEstado")
        Ciudad = Ds.Tables(0).Rows(0)("Ciudad")
        Longitud = Ds.Tables(0).Rows(0)("Longitud")
        Latitud = Ds.Tables(0).Rows(0)("Latitud")
        CodigoPostal = Ds.Tables(0).Rows(0)("CodigoPostal")
        PersonaContacto = Ds.Tables(0).Rows(0)("PersonaContacto")
        Telefono = Ds.Tables(0).Rows(0)("Telefono")
        Telefono2 = Ds.Tables(0).Rows(0)("Telefono2")
        Correo = Ds.Tables(0).Rows(0)("Correo")
        RetencionIVA = Ds.Tables(0).Rows(0)("RetencionIVA")
        CodigoRetIVA = Ds.Tables(0).Rows(0)("CodigoRetIVA")
        NomRetIVA = Ds.Tables(0).Rows(0)("NomRetIVA")
        ' The percentage is read even when RetencionIVA is False, and nothing in the class ties
        ' the two together, so code applying the percentage has to check the flag itself.
        PorcRetIVA = Ds.Tables(0).Rows(0)("PorcRetIVA")
        TipoContribuyente = Ds.Tables(0).Rows(0)("TipoContribuyente")
        RetencionISLR = Ds.Tables(0).Rows(0)("RetencionISLR")
        RetencionRRMM = Ds.Tables(0).Rows(0)("RetencionRRMM")
        CuentaBanco = Ds.Tables(0).Rows(0)("CuentaBanco")
        CodCondicionCredito = Ds.Tables(0).Rows(0)("CodCondicionCredito")
        ' A non-integer numeric column value is rounded by VB's implicit conversion to the nearest
        ' even integer on ties, e.g. 2.5 becomes 2 and 3.5 becomes 4; a value outside the Integer
        ' range raises an OverflowException.
        DiasCredito = Ds.Tables(0).Rows(0)("DiasCredito")
        ' Last assignment; once it completes, every property reflects the same row.
        LimiteCredito = Ds.Tables(0).Rows(0)("LimiteCredito")
    End Sub

End Class
