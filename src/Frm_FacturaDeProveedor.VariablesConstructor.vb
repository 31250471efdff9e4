' Holds the form's shared state: datasets, a Proveedor and an Almacen instance, flags, and
' retention totals kept as a base set and a parallel _Usd set, all starting at zero or False. The
' constructor builds the designer controls, and Dispose releases them.
Imports NORVALORCapaDeNegocios

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Friend DatosFactProveedor As New DataSet
    Dim ds_Orden As New DataSet
    Friend ds_Articulo As New DataSet
    Dim ds_DatosSucursal As New DataSet
    Dim ds_Almacen As New DataSet
    Dim InfoProveedor As New Proveedor
    Dim Almacen As New Almacen
    Dim NumDocPreliminar As String = ""
    Dim PorcDescFin As Decimal = 0.0
    Dim PermiteDecimales As Boolean = True
    Friend ContinuaAgregarSeriales As Boolean = False
    Dim Loaded As Boolean = False
    Dim BanderaCambioMoneda As Boolean = False
    Dim IndiceMonedaAnterior As Integer = 0
    Dim MontoRetencionIVA As Decimal = 0.0
    Dim MontoRetencionISLR As Decimal = 0.0
    Dim MontoRetencionRRMM As Decimal = 0.0
    Dim TotalRetencion As Decimal = 0.0
    Dim MontoRetencionIVA_Usd As Decimal = 0.0
    Dim MontoRetencionISLR_Usd As Decimal = 0.0
    Dim MontoRetencionRRMM_Usd As Decimal = 0.0
    Dim TotalRetencion_Usd As Decimal = 0.0

    ''' <summary>
    ''' VB runs the field initializers above before this body, so every dataset exists before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form invalida a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no components, so it is checked
            ' before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form cleanup still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
