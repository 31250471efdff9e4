' Holds the designer-side part of a Windows Forms form: its Dispose override, the control fields
' declared WithEvents, and the form-level state (DataSets, code and name strings, paired decimal
' amounts and two flags). The constructor calls InitializeComponent and does nothing else. Dispose
' releases the components container first and then always reaches the base Form's disposal.
Imports InterconectadosLib.Datos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the call comes from the finalizer, so the container is
            ' released only on an explicit Dispose; the Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still releases its resources even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches any
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_TPiezas As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lbl_Estatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuPrincipal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemAnular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemDuplicar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemCerrarDocumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemReAperturarDocumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_Barra As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemImportarPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemExportarPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' ds_Orden is Public, so code outside the form can read or replace it; the other DataSets are
    ''' private. Only ds_Articulo is created here, empty, while the rest stay Nothing until
    ''' assigned.
    ''' </summary>
    Public ds_Orden As DataSet
    Dim ds_Articulo As New DataSet
    Private ds_DatosSucursal As DataSet
    Private ds_Almacen As DataSet
    Private ds_Proveedor As DataSet
    ''' <summary>
    ''' Each form instance gets its own Almacen object, so state kept in it is not shared between
    ''' open forms.
    ''' </summary>
    Private Almacen As New Almacen
    Dim Correlativo As String
    Dim str_CodProveedor As String
    Dim str_Proveedor As String
    ''' <summary>
    ''' The cost and total fields come in Bs/OM pairs, and all six start at zero, the Decimal
    ''' default.
    ''' </summary>
    Dim dec_CostoBs As Decimal
    Dim dec_CostoOM As Decimal
    Dim dec_TotalBs As Decimal
    Dim dec_TotalOM As Decimal
    Dim dec_TotalHDRBs As Decimal
    Dim dec_TotalHDROM As Decimal
    ''' <summary>
    ''' PermiteDecimales starts True and Loaded starts False each time the form is constructed.
    ''' </summary>
    Dim PermiteDecimales As Boolean = True
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs before any other code in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
