''' <summary>
''' Holds one set of company data in plain backing fields exposed through read/write properties, and
''' fills them from the first row of the first table of the DataSet returned by Ws.CargarEmpresa.
''' Callers read the properties after calling CargarEmpresa. Before that call, every string is
''' empty, IGTF is False and PorcRetencion is zero. The properties do no validation, so any value
''' set by CargarEmpresa or by a caller is kept as is.
''' </summary>
Public Class Empresa

    Private _Rif As String = ""
    Private _Compañia As String = ""
    Private _Direccion As String = ""
    Private _Telefono1 As String = ""
    Private _Telefono2 As String = ""
    Private _Correo As String = ""
    Private _Web As String = ""
    Private _IGTF As Boolean = False
    Private _CodRetencion As String = ""
    Private _NomRetencion As String = ""
    Private _PorcRetencion As Decimal = 0.0
    ''' <summary>
    ''' Starts empty here, but CargarEmpresa sets it to "O" when the company table has no rows, so
    ''' an instance that was never loaded and one loaded from an empty table differ in this value.
    ''' </summary>
    Private _TipoContribuyente As String = ""

    Public Property Rif As String
        Get
            Return _Rif
        End Get
        Set(value As String)
            _Rif = value
        End Set
    End Property
    Public Property Compañia As String
        Get
            Return _Compañia
        End Get
        Set(value As String)
            _Compañia = value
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
    Public Property Telefono1 As String
        Get
            Return _Telefono1
        End Get
        Set(value As String)
            _Telefono1 = value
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
    Public Property Web As String
        Get
            Return _Web
        End Get
        Set(value As String)
            _Web = value
        End Set
    End Property
    Public Property IGTF As Boolean
        Get
            Return _IGTF
        End Get
        Set(value As Boolean)
            _IGTF = value
        End Set
    End Property

    Public Property CodRetencion As String
        Get
            Return _CodRetencion
        End Get
        Set(value As String)
            _CodRetencion = value
        End Set
    End Property

    Public Property NomRetencion As String
        Get
            Return _NomRetencion
        End Get
        Set(value As String)
            _NomRetencion = value
        End Set
    End Property

    Public Property PorcRetencion As Decimal
        Get
            Return _PorcRetencion
        End Get
        Set(value As Decimal)
            _PorcRetencion = value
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

    ''' <summary>
    ''' Has three outcomes: with no tables the properties keep whatever values they already had;
    ''' with a table but no rows they are reset; otherwise they take the first row's columns, and
    ''' any further rows are ignored.
    ''' </summary>
    Sub CargarEmpresa()

        Dim Ds As New DataSet
        Ds = Ws.CargarEmpresa()

        If Ds.Tables.Count > 0 Then
            If Ds.Tables(0).Rows.Count = 0 Then

                ' Clears every property, including values left by an earlier successful load, then
                ' leaves without reading any row.
                Rif = ""
                Compañia = ""
                Direccion = ""
                Telefono1 = ""
                Telefono2 = ""
                Correo = ""
                Web = ""
                IGTF = False
                CodRetencion = ""
                NomRetencion = ""
                PorcRetencion = 0.0
                TipoContribuyente = "O" 'Por defecto Ordinario

                Exit Sub
            End If


            ' Each column value arrives as Object and is converted implicitly to the property's
            ' type. A column missing from the table raises an ArgumentException, and a DBNull
            ' value raises an InvalidCastException. Properties assigned before the failing column
            ' keep their new values.
            Rif = Ds.Tables(0).Rows(0)("Rif")
            Compañia = Ds.Tables(0).Rows(0)("RazonSocial")
            Direccion = Ds.Tables(0).Rows(0)("Direccion")
            ' Column and property names are offset: the "Telefono" column fills Telefono1, and the
            ' "Telefono1" column fills Telefono2.
            Telefono1 = Ds.Tables(0).Rows(0)("Telefono")
            Telefono2 = Ds.Tables(0).Rows(0)("Telefono1")
            Correo = Ds.Tables(0).Rows(0)("Correo")
            Web = Ds.Tables(0).Rows(0)("PaginaWeb")
            IGTF = Ds.Tables(0).Rows(0)("IGTF")
            CodRetencion = Ds.Tables(0).Rows(0)("CodigoRetencion")
            NomRetencion = Ds.Tables(0).Rows(0)("NombreRetencion")
            PorcRetencion = Ds.Tables(0).Rows(0)("PorcRetencion")
            TipoContribuyente = Ds.Tables(0).Rows(0)("TipoContribuyente")

        End If

    End Sub

End Class
