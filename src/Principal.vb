' Declares part of a Windows Forms window: a batch of DotNetBar button items, a group of
' per-instance text and decimal fields, and a native Windows call for reading when the user last
' gave input. The buttons are declared WithEvents, so any method in the partial class can bind to
' their events through a Handles clause instead of attaching handlers by hand. The fields and the
' native import are private to the form, so only code in this class's partial files reaches them,
' except serialNo, which is public.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Metro
Imports DevComponents
Imports DevComponents.DotNetBar.Controls
Imports ClosedXML.Excel
Imports System.Threading

Imports System.IO.Ports
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach these items. WithEvents turns each
    ''' field into a property whose setter moves any Handles-bound handlers onto the new item when
    ''' one is assigned, so reassigning a button keeps its handlers.
    ''' </summary>
    Friend WithEvents Btn_Listado_ComprasporArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptOrdenEntrega As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoOrdenDeEntrega As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_CamposAdicionales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCampoAdicional10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_UsuariosAppMovil As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_AsignarGrupoWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionFinanzas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_PagosProveedores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ComprobantesIVA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ComprobantesISLR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ComprobantesMunicipales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MotivoDescuentos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MotivoCambioPrecio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_CargaMesivaPedidosVenta As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_AuditoriaDePrecios As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_RespuestasMerchant As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoComisionMarcaArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionMerchant As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionAlmacenes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Auditoria As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Each form instance keeps its own copy of these values, so two open instances of this window
    ''' do not share them.
    ''' </summary>
    Private resultado As String
    Private nombreext As String
    Private presonacontacto As String
    Private website As String
    Private tel1 As String
    Private tel2 As String
    Private cel As String
    Private correo As String
    Private tipopersona As String
    Private dir As String
    Private Saldo As Decimal


    Private Cadena As String
    ''' <summary>
    ''' This field is public, unlike the fields above, so code outside the form can read or replace
    ''' it.
    ''' </summary>
    Public serialNo As String

    ''' <summary>
    ''' The function is Shared because the native call needs no form instance. ByRef lets Windows
    ''' write the last-input tick count into the caller's structure. Under the Win32 contract, the
    ''' structure's size member must be set before the call, and a False result means the call
    ''' failed.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Shared Function GetLastInputInfo(ByRef rLI As LastInput) As Boolean
    End Function

End Class
