' Declares the designer-managed half of the client maintenance form: its toolstrip buttons, text
' boxes, check boxes, combo boxes, group boxes and status strip, plus the form's working state.
' Three shared DataSets hold client, retention and address data at class level, so every instance
' of the form sees the same tables. The constructor must call InitializeComponent so the
' WithEvents fields exist before any handler uses them. Dispose releases the designer's component
' container before the base form.
Imports NORVALOR_ComponentesVisuales.CustomMessageBox
Imports DevComponents.DotNetBar.SuperGrid
Imports System.ComponentModel
Imports System.Text.RegularExpressions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because this is Shared rather than per-instance, the DataSet lasts for the whole application
    ''' run and is not released when a form closes, so data left by one form stays visible to the
    ''' next unless it is cleared.
    ''' </summary>
    Public Shared DatosCliente As New DataSet
    Public Shared DatosRetencionesCliente As New DataSet
    Public Shared DatosDireccionesCliente As New DataSet
    Dim Resultado As String
    Public caso As String
    Dim Accion As String = "B"
    ''' <summary>
    ''' Holds five single-letter prefixes; since it is a plain List of String, Contains checks
    ''' against it are case-sensitive.
    ''' </summary>
    Dim ListaPrefijos As New List(Of String) From {"V", "J", "G", "E", "C"}

    'Validar Teléfono 
    Dim Rx_Tlf As New Regex("^([+]58)?((4[\d]{2})([ ,\-,\/]){0,1}([\d, ]{6,9}))|(((0[\d]{1,4}))([ ,\-,\/]){0,1}([\d, ]{5,10}))$")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar reemplazos de formulario para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose runs even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on explicit disposal, when disposing is True, and
            ' only if the designer created one.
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
    ''' WithEvents lets handler methods attach to these controls through Handles clauses; assigning
    ''' a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Btn_Busqueda As ToolStripButton
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Lbl_IdCliente As Label
    Friend WithEvents Txt_TelefonoLocal As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Chk_Bloqueado As CheckBox
    Friend WithEvents Txt_SaldoAcumulado As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Txt_PuntosAcumulados As TextBox
    Friend WithEvents Chk_Fidelizacion As CheckBox
    Friend WithEvents Txt_PuntosCambiados As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Btn_BuscarFidelizacion As Button
    Friend WithEvents Txt_TipoFidelizacion As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Btn_CargaMasiva As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Btn_TipoCliente As Button
    Friend WithEvents Txt_DescTipoCliente As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents DTP_FechaNacimiento As DateTimePicker
    Friend WithEvents GrpBx_InfoCliente As ColorGroupBox
    Friend WithEvents GrpBx_Retenciones As ColorGroupBox
    Friend WithEvents GrpBx_ListaPrecios As ColorGroupBox
    Friend WithEvents GrpBx_Credito As ColorGroupBox
    Friend WithEvents GrpBx_Fidelizacion As ColorGroupBox
    Friend WithEvents GrpBx_RetencionIVA As ColorGroupBox
    Friend WithEvents GrpBx_RetencionISLR As ColorGroupBox
    Friend WithEvents Btn_RetencionesISLR As Button
    Friend WithEvents Chk_RetencionISLR As CheckBox
    Friend WithEvents Cbo_TipoContribuyente As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Btn_RetencionesMunicipales As Button
    Friend WithEvents Chk_RetencionMunicipal As CheckBox
    Friend WithEvents Btn_BuscarVendedor As Button
    Friend WithEvents Txt_Vendedor As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_CuentaBanco As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_CodTipoCliente As TextBox
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Txt_OtraReferencia As TextBox
    Friend WithEvents Cbo_ReferenciaCiente As ComboBox
    Friend WithEvents Lbl_Referencia As Label
    Friend WithEvents Btn_LibretaDirecciones As NORVALOR_ComponentesVisuales.Buttons.RJButton

End Class
