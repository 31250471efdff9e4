''' <summary>
''' Describes the layout of weighed-item barcodes read by CodeBars.CrearCodigoBarrasPeso: total
''' length, start code, and the 1-based start and length of the article and weight fields, plus how
''' many weight digits are decimals. The defaults give 13 characters: "2" in position 1, position 2
''' zero, article in 3 to 7, weight in 8 to 12 with three decimals, and the check digit last.
''' Nothing is validated; a span that runs past the end makes the builder return an empty string.
''' </summary>
Public Class ConfiguracionBalanza
    Private _CodModeloBalanza As String = "1"
    Private _ModeloBalanza As String = "Default"
    Private _LongCodBarra As Integer = 13
    Private _CodInicio As String = "2"
    Private _PosicionIniCodArt As Integer = 3
    Private _LongCodArt As Integer = 5
    Private _PosicionIniPesoArt As Integer = 8
    Private _LongPesoArt As Integer = 5
    Private _CantValoresEnteros As Integer = 2
    Private _CantValoresDecimales As Integer = 3

    Public Property CodModeloBalanza() As String
        Get
            Return _CodModeloBalanza
        End Get
        Set(ByVal value As String)
            _CodModeloBalanza = value
        End Set
    End Property

    Public Property ModeloBalanza() As String
        Get
            Return _ModeloBalanza
        End Get
        Set(ByVal Value As String)
            _ModeloBalanza = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as String but stored as Integer: setting non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Public Property LongCodBarra() As String
        Get
            Return _LongCodBarra
        End Get
        Set(ByVal Value As String)
            _LongCodBarra = Value
        End Set
    End Property
    ''' <summary>
    ''' The builder compares this with the number 0; "0" together with a length of 12 triggers its
    ''' 13-character padding.
    ''' </summary>
    Public Property CodInicio() As String
        Get
            Return _CodInicio
        End Get
        Set(ByVal Value As String)
            _CodInicio = Value
        End Set
    End Property
    Public Property PosicionIniCodArt() As Integer
        Get
            Return _PosicionIniCodArt
        End Get
        Set(ByVal Value As Integer)
            _PosicionIniCodArt = Value
        End Set
    End Property

    Public Property LongCodArt() As Integer
        Get
            Return _LongCodArt
        End Get
        Set(ByVal Value As Integer)
            _LongCodArt = Value
        End Set
    End Property

    Public Property PosicionIniPesoArt() As Integer
        Get
            Return _PosicionIniPesoArt
        End Get
        Set(ByVal Value As Integer)
            _PosicionIniPesoArt = Value
        End Set
    End Property
    Public Property LongPesoArt() As Integer
        Get
            Return _LongPesoArt
        End Get
        Set(ByVal Value As Integer)
            _LongPesoArt = Value
        End Set
    End Property
    Public Property CantValoresEnteros() As Integer
        Get
            Return _CantValoresEnteros
        End Get
        Set(ByVal Value As Integer)
            _CantValoresEnteros = Value
        End Set
    End Property


    Public Property CantValoresDecimales() As Integer
        Get
            Return _CantValoresDecimales
        End Get
        Set(ByVal Value As Integer)
            _CantValoresDecimales = Value
        End Set
    End Property
End Class
