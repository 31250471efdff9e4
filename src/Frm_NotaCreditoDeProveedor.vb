' Supplier credit note form: the Windows Forms designer creates its controls, and the form holds
' working state alongside them. The DataSets carry the credit note, the supplier invoice, article
' rows, branch data and warehouse data, and the public or Friend ones can be reached from other
' code. Retention amounts are kept twice, in local currency and in _Usd fields. Dispose frees the
' designer's component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_PorcDescFin As System.Windows.Forms.TextBox
    Friend WithEvents DP_FechaVencimeiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DP_FechaRecepcion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_Existencia As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Retencion As System.Windows.Forms.TextBox
    Friend WithEvents Cbo_TipoDoc As ComboBox
    Friend WithEvents Label20 As Label

    ''' <summary>
    ''' Public, so code outside the form can fill or read the credit note data directly.
    ''' </summary>
    Public DatosNotaCreditoProveedor As New DataSet
    Friend DatosFactProveedor As New DataSet
    Public ds_Articulo As New DataSet
    Dim ds_DatosSucursal As New DataSet
    Dim ds_Almacen As New DataSet
    Dim InfoProveedor As New Proveedor
    Dim Almacen As New Almacen
    Dim Correlativo As String
    Dim NumDocPreliminar As String = ""
    Dim str_CodProveedor As String
    Dim str_Proveedor As String
    Dim PorcDescFin As Decimal = 0
    Dim PermiteDecimales As Boolean = True
    Public ContinuaAgregarSeriales As Boolean = False
    Dim Loaded As Boolean = False
    Dim BanderaCambioMoneda As Boolean = False
    Dim IndiceMonedaAnterior As Integer = 0
    ''' <summary>
    ''' Each retention, whether IVA, ISLR or RRMM, and its total starts at zero, with a matching
    ''' _Usd field for dollar amounts.
    ''' </summary>
    Dim MontoRetencionIVA As Decimal = 0.0
    Dim MontoRetencionISLR As Decimal = 0.0
    Dim MontoRetencionRRMM As Decimal = 0.0
    Dim TotalRetencion As Decimal = 0.0
    Dim MontoRetencionIVA_Usd As Decimal = 0.0
    Dim MontoRetencionISLR_Usd As Decimal = 0.0
    Dim MontoRetencionRRMM_Usd As Decimal = 0.0
    Dim TotalRetencion_Usd As Decimal = 0.0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if components.Dispose throws, and components is
        ' skipped when disposing is False.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
