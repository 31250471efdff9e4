' Designer-side part of a form that declares its controls, several public data sets, a list of
' payment-method names and a public Proveedor object. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before the base form
' cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_TasaUsd As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Grp_DetallePago As GroupBox
    Friend WithEvents Lbl_FormaPago As Label
    Friend WithEvents Cmb_FormaPago As ComboBox
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents Btn_Agregar As ToolStripButton
    Friend WithEvents ToolStripSeparator23 As ToolStripSeparator
    Friend WithEvents Btn_Eliminar As ToolStripButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Txt_Total_APagar As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Txt_TotalPagoUsd As TextBox
    Friend WithEvents Txt_TasaEur As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_TasaCop As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator
    Friend WithEvents Label10 As Label
    Friend WithEvents Txt_Total_APagarUsd As TextBox
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Label11 As Label
    Friend WithEvents Txt_Total_AbonadoUsd As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Txt_Total_Abonado As TextBox

    ''' <summary>
    ''' These data sets are created when the form is constructed, so they start empty rather than
    ''' Nothing, and Public ones can be filled by outside code.
    ''' </summary>
    Public DatosPagoProveedor As New DataSet
    Public DatosDocumentos As New DataSet
    Dim ds_DatosSucursal As New DataSet
    Public DatosFormaPago As New DataSet

    Public InfoProveedor As New Proveedor

    ''' <summary>
    ''' UCase stores both entries as "EFECTIVO" and "EFECTIVO OM", and List.Contains compares
    ''' case-sensitively, so text must be uppercased before it is looked up here.
    ''' </summary>
    Dim ListaFormaPagoAcumulables As List(Of String) = New List(Of String) From {UCase("Efectivo"), UCase("Efectivo OM")}

    Private Loaded As Boolean

    ''' <summary>
    ''' WithEvents control fields stay Nothing until InitializeComponent runs, so nothing may touch
    ''' them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Managed components are released only when disposing is True, not from the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
