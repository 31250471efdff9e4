' A partial Windows Forms class that holds the designer-declared parts of a settings window: text
' boxes, check boxes and a level combo box arranged in group boxes, plus a status-strip label and
' a timer. The constructor builds the controls through InitializeComponent. Dispose releases the
' components container before the base form. Two data sets and a string list hold per-instance
' state and start empty.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so handler methods can attach to them with Handles clauses,
    ''' and Friend so other code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents Txt_PorCadaPtoCanje As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Txt_PorcDescFidelidad As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GrpBx_DescuentoFidelidad As GroupBox
    Friend WithEvents GrpBx_AcumulacionPuntos As GroupBox
    Friend WithEvents GrpBx_GananciaArtSeleccionados As GroupBox
    Friend WithEvents GrpBx_GananciaConsumo As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents GrpBx_DescAdicionalCanje As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Txt_PtosParaNivel As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Cbo_Nivel As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents GrpBx_PagoEnCompraCanje As GroupBox
    Friend WithEvents Chk_PagoUsdPorCanje As CheckBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Txt_PorCadaPtoCanjeFPUsd As TextBox
    Friend WithEvents Txt_MaxMontUsdCanje As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Txt_MontUsdCanje As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Chk_CashBack As CheckBox
    Friend WithEvents GrpBx_CashBackCanje As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Txt_PorCadaPtoCashBackUsd As TextBox
    Friend WithEvents Txt_MaxMontUsdCashBack As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Txt_MontUsdCashBack As TextBox
    Friend WithEvents Label30 As Label

    ''' <summary>
    ''' A new empty data set is created with each form instance, so forms never share it.
    ''' </summary>
    Dim DatosFidelizacion As New DataSet
    Dim DatosBusqueda As New DataSet
    Dim TipoPromo As New List(Of String)

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it
    ''' assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form dispose even if disposing the components container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
