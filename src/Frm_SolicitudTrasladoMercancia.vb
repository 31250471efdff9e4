' Declares a Windows Forms form as a partial class. It holds its controls, menu items and status
' label as WithEvents fields, and keeps per-instance state in the fields below them: datasets,
' document strings, decimal totals and flags. Other code can read and fill the two public datasets
' and the ContinuaAgregarSeriales flag, while the rest stay private to the form. The constructor
' calls InitializeComponent before anything else. Dispose releases the components container before
' the base form cleans itself up.
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization.
            ' The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to one of
    ''' these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuPrincipal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemDuplicar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPreliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_Tasa As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents MenuItemAnular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Barra As System.Windows.Forms.TextBox
    Friend WithEvents MenuItemReAperturarDocumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemCerrarDocumento As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator

    ''' <summary>
    ''' The datasets are created along with the form, so they are empty but never Nothing when first
    ''' read. The two Public ones can also be reached from outside the form.
    ''' </summary>
    Public DatosSolicitudTraslado As New DataSet
    Public ds_Articulo As New DataSet
    Dim ds_Almacen As New DataSet
    Dim ds_Sucursal As New DataSet

    Dim Almacen As New Almacen
    ''' <summary>
    ''' Correlativo has no initializer, so it starts as Nothing. The three strings below start as
    ''' "", and ObjTypeBase starts as "-1".
    ''' </summary>
    Dim Correlativo As String
    Dim NumDocPreliminar As String = ""
    Dim NumDocBase As String = ""
    Dim TipoDocBase As String = ""
    Dim ObjTypeBase As String = "-1"
    ''' <summary>
    ''' These Decimal fields start at zero. Each amount has a matching Usd field.
    ''' </summary>
    Dim dec_Costo As Decimal
    Dim dec_CostoUsd As Decimal
    Dim dec_Total As Decimal
    Dim dec_TotalUsd As Decimal
    Dim dec_TotalHDR As Decimal
    Dim dec_TotalHDRUsd As Decimal
    Dim PermiteDecimales As Boolean = True
    ''' <summary>
    ''' New Boolean gives False, the same as the default value.
    ''' </summary>
    Public ContinuaAgregarSeriales As New Boolean
    ''' <summary>
    ''' Loaded is False when the form is constructed.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' The control fields have no initializer and stay Nothing until they are assigned. Any setup
    ''' that touches them belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()



        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
End Class
