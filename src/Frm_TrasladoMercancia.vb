' Declares the controls and working state of a Windows Forms form. The controls include a comment
' box, a toolbar, a status strip, a context menu of commands, currency and rate inputs, a date
' picker, and barcode and request-number fields. The working state covers datasets, base-document
' references, cost and total accumulators and behaviour flags. Dispose releases the designer's
' component container before the base form cleans up. Field initializers run before the
' constructor body calls InitializeComponent, so the datasets and flags already hold their
' starting values when the controls are set up.
Imports Microsoft.SqlServer.Server
Imports System.Drawing.Printing
Imports BELRINIA.Clases
Imports System.Data.SqlClient
Imports BELRINIA.Formularios_Seleccion
Imports BELRINIA.AvanzarPosteriorConfirmacion

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' On the finalizer path disposing is False, so managed components are left alone;
            ' components is Nothing when no designer components were ever added.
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
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to one of
    ''' these fields moves the handlers to that object.
    ''' </summary>
    Friend WithEvents Txt_comentario As System.Windows.Forms.TextBox
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents MenuItemListaSeriales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaLotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaUbicaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Barra As System.Windows.Forms.TextBox
    Friend WithEvents Txt_NroSolicitud As TextBox
    Friend WithEvents Lbl_NroSolicitud As Label
    Friend WithEvents MenuItemCopiarSolicitud As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As ToolStripSeparator

    ''' <summary>
    ''' These two datasets are Public, so code outside the form can read or replace them; each
    ''' starts as an empty DataSet rather than Nothing.
    ''' </summary>
    Public DatosTraslados As New DataSet
    Public ds_Articulo As New DataSet
    ''' <summary>
    ''' These private datasets and the Almacen instance are created with the form, so later code can
    ''' fill them without a Nothing check.
    ''' </summary>
    Private ds_Almacen As New DataSet
    Private ds_Sucursal As New DataSet
    Private Almacen As New Almacen
    Private Correlativo As String
    ''' <summary>
    ''' The base-document strings start initialized rather than Nothing, so comparisons and
    ''' concatenations on them work before any base document is assigned.
    ''' </summary>
    Private NumDocPreliminar As String = ""
    Private NumDocBase As String = ""
    Private TipoDocBase As String = ""
    Private ObjTypeBase As String = "-1"
    ''' <summary>
    ''' Cost and total values are kept in pairs, the second of each carrying the Usd suffix; being
    ''' Decimal fields, they hold 0 until code assigns them.
    ''' </summary>
    Private dec_Costo As Decimal
    Private dec_CostoUsd As Decimal
    Private dec_Total As Decimal
    Private dec_TotalUsd As Decimal
    Private dec_TotalHDR As Decimal
    Private dec_TotalHDRUsd As Decimal
    ''' <summary>
    ''' PermiteDecimales starts True, so decimal quantities are allowed unless code turns it off.
    ''' </summary>
    Private PermiteDecimales As Boolean = True
    ''' <summary>
    ''' These Public flags and the request number can be set by the caller after construction and
    ''' before the form is shown; all start False or empty.
    ''' </summary>
    Public ContinuaAgregarSeriales As Boolean = False
    ''' <summary>
    ''' Loaded starts False and is private, so only code inside the form can mark it.
    ''' </summary>
    Private Loaded As Boolean = False
    Public CLoseFormOnFinish As Boolean = False
    Public FromFormSolicitudes As Boolean = False
    Public NroSolicitudFromForm As String = ""

    ''' <summary>
    ''' InitializeComponent runs after every field initializer above has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
