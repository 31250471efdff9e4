Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Threading
Imports BELRINIA.CLS_Email
Imports BELRINIA.CLS_Conexion
Imports BELRINIA.UtilidadesModulosCategorias
Imports DevComponents.DotNetBar
Imports ClosedXML
Imports ClosedXML.Excel
Imports BELRINIA.ModuloMetodosAuxiliares
Imports System.Web.Services.Description

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Txt_PagosEcommerce is declared without Txt_PagosEcommerce1 or Txt_PagosEcommerce2, so this
    ''' group has one text box alongside its label and link label.
    ''' </summary>
    Friend WithEvents Txt_PagosEcommerce As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PagosEcommerce As System.Windows.Forms.Label
    Friend WithEvents Lnk_PagosEcommerce As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The BioPago group, like the PagoPtosFidelidad group below, declares a base text box plus two
    ''' numbered ones, so code that changes one of these groups must account for all three boxes.
    ''' </summary>
    Friend WithEvents Lnk_BioPago As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_BioPago2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BioPago1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_BioPago As System.Windows.Forms.Label
    Friend WithEvents Txt_BioPago As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Donations also have only one text box, so they have no suffixed counterparts.
    ''' </summary>
    Friend WithEvents Txt_Donaciones As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Donaciones As System.Windows.Forms.Label
    Friend WithEvents Lnk_Donaciones As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Because every control here is declared WithEvents, its events can be bound with Handles
    ''' clauses rather than explicit AddHandler calls, and replacing the control reference rebinds
    ''' those handlers automatically.
    ''' </summary>
    Friend WithEvents Txt_PagoPtosFidelidad2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PagoPtosFidelidad1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PagoPtosFidelidad As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PagoPtosFidelidad As System.Windows.Forms.Label
    Friend WithEvents Lnk_PagoPtosFidelidad As System.Windows.Forms.LinkLabel

    'Variables 

End Class
