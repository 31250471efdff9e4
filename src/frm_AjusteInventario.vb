' Declares one part of a Windows Forms window for inventory adjustments: the menu items, toolbar
' labels and separators, status strip and input controls it shows, plus the state that the form's
' methods share. The controls are declared WithEvents, so Handles clauses can bind event handlers
' to them. The state fields hold datasets, document reference text, paired decimal accumulators
' for costs and totals, and flags. The constructor builds the controls through
' InitializeComponent. Dispose releases the component container and then the base form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes handlers with Handles clauses attach automatically whenever a control is
    ''' assigned to the field and detach when it is replaced. Friend lets other code in the same
    ''' assembly reach each control.
    ''' </summary>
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
    Friend WithEvents MenuItemCopiarA_EMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemCopiarA_SPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaSeriales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaLotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaUbicaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_Barra As TextBox
    Friend WithEvents Cbo_MotivosAj As ComboBox
    Friend WithEvents Lbl_Motivos As Label
    Friend WithEvents Btn_Importar As ToolStripButton
    Friend WithEvents ToolStripSeparator27 As ToolStripSeparator
    Friend WithEvents Label9 As Label
    Friend WithEvents Txt_cArticulos As TextBox
    Friend WithEvents ToolStripSeparator28 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuItemImportarPlantilla As ToolStripMenuItem
    Friend WithEvents MenuItemExportarPlantilla As ToolStripMenuItem

    ''' <summary>
    ''' These two datasets are Public, so code outside the form can read or replace them. Each
    ''' starts as an empty DataSet rather than Nothing, so reading its Tables before any load finds
    ''' an empty collection instead of throwing.
    ''' </summary>
    Public DatosAjuste As New DataSet
    Public ds_Articulo As New DataSet
    ''' <summary>
    ''' These are private to the form and created along with it, so each form instance keeps its own
    ''' copies.
    ''' </summary>
    Dim ds_Almacen As New DataSet
    Dim ds_Sucursal As New DataSet
    Dim Almacen As New Almacen
    ''' <summary>
    ''' Correlativo stays Nothing until it is assigned, while the three string fields after it start
    ''' as empty strings, so checks on it must allow for Nothing.
    ''' </summary>
    Dim Correlativo As String
    Dim NumDocPreliminar As String = ""
    Dim NumDocBase As String = ""
    Dim TipoDocBase As String = ""
    ''' <summary>
    ''' ObjTypeBase starts as the text -1 rather than an empty string, so an emptiness test does not
    ''' treat it as unset.
    ''' </summary>
    Dim ObjTypeBase As String = "-1"
    ''' <summary>
    ''' The Decimal fields default to zero. Each amount is paired with a Usd counterpart, so running
    ''' totals can be kept for both at once.
    ''' </summary>
    Dim dec_Costo As Decimal
    Dim dec_CostoUsd As Decimal
    Dim dec_Total As Decimal
    Dim dec_TotalUsd As Decimal
    Dim dec_TotalHDR As Decimal
    Dim dec_TotalHDRUsd As Decimal
    ''' <summary>
    ''' PermiteDecimales starts True. Loaded and ContinuaAgregarSeriales start False, and only
    ''' ContinuaAgregarSeriales is Public.
    ''' </summary>
    Dim PermiteDecimales As Boolean = True
    Public ContinuaAgregarSeriales As Boolean = False
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until then every
    ''' control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally runs MyBase.Dispose even if disposing the container throws.
        Try
            ' components stays Nothing when no control needed a container, so the check avoids a
            ' null dereference. Managed components are released only on explicit disposal, not
            ' from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
