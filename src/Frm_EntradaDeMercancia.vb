' Partial form class marked as designer-generated that declares the form's toolbar, context-menu,
' navigator, status-bar and text-box controls as WithEvents fields, so handlers elsewhere in the
' class can attach to them with Handles clauses. It also holds the form's working state: several
' DataSets, two of them Public so outside code can read or fill them, along with cost and total
' accumulators and state flags. The constructor builds the controls through InitializeComponent
' before any other code touches them. Dispose releases the component container and then always
' hands off to the base Form cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field stays Nothing until InitializeComponent creates and assigns it, so
    ''' code must not use these controls before the constructor has run.
    ''' </summary>
    Friend WithEvents Lbl_Estatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Btn_Duplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The MenuItem fields below are the context-menu counterparts of toolbar buttons such as
    ''' Btn_Duplicar and Btn_Preliminar, so the same action can be reached from either place.
    ''' </summary>
    Friend WithEvents ContextMenuPrincipal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAnular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemDuplicar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Preliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPreliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A BindingNavigator moves through the records of whatever BindingSource it is given, and its
    ''' buttons stay in step with that source's current position.
    ''' </summary>
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Etiqueta is the status-strip label, separate from Lbl_Estatus, which sits on a toolbar.
    ''' </summary>
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuItemListaSeriales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaLotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemListaUbicaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_Barra As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemImportarPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemExportarPlantilla As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Public so other forms or classes can reach the same DataSet instance; the Dim fields that
    ''' follow are Private by default at class level.
    ''' </summary>
    Public ds_Entrada As New DataSet
    Dim ds_Orden As New DataSet
    Public ds_Articulo As New DataSet
    Dim ds_DatosSucursal As New DataSet
    Dim ds_Almacen As New DataSet
    Dim ds_Proveedor As New DataSet
    ''' <summary>
    ''' The field shares its name with its type; inside this class, an unqualified Almacen refers to
    ''' this instance, not the type.
    ''' </summary>
    Dim Almacen As New Almacen
    Dim Correlativo As String
    Dim NumDocPreliminar As String = ""
    Dim str_CodProveedor As String
    Dim str_Proveedor As String
    ''' <summary>
    ''' Decimal fields start at zero, so the totals below build up from 0 until code resets or
    ''' assigns them.
    ''' </summary>
    Dim dec_CostoBs As Decimal
    Dim dec_CostoOM As Decimal

    Dim dec_TotalBs As Decimal
    Dim dec_TotalOM As Decimal
    Dim dec_TotalHDRBs As Decimal
    Dim dec_TotalHDROM As Decimal
    ''' <summary>
    ''' Starts as True, so decimal quantities are accepted unless code turns this off.
    ''' </summary>
    Dim PermiteDecimales As Boolean = True
    ''' <summary>
    ''' Public so code outside this form can read or set the flag.
    ''' </summary>
    Public ContinuaAgregarSeriales As Boolean = False
    ''' <summary>
    ''' Starts as False, so code can tell whether loading has finished and skip handlers that fire
    ''' while controls are first being filled.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' These two fields start as False and 0, so before any currency change is recorded the
    ''' previous index points to the first list entry.
    ''' </summary>
    Dim BanderaCambioMoneda As Boolean = False
    Dim IndiceMonedaAnterior As Int32 = 0

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form cleanup runs even if disposing the components
        ' throws.
        Try
            ' AndAlso skips the Dispose call when this is finalizer cleanup (disposing False) or
            ' when no component container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
