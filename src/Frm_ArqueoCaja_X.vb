Imports NORVALOR_ComponentesVisuales
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the form's controls as WithEvents fields, so handlers can attach through Handles
    ''' clauses, grouped as BioPago, Donaciones and PagoPtosFidelidad, each with a label, a link
    ''' label and text boxes.
    ''' </summary>
    Friend WithEvents Txt_BioPago1 As TextBox
    Friend WithEvents Lnk_BioPago As LinkLabel
    Friend WithEvents Txt_BioPago2 As TextBox
    Friend WithEvents Lbl_BioPago As Label
    Friend WithEvents Txt_BioPago As TextBox
    ''' <summary>
    ''' Unlike the other two groups, Donaciones declares a single text box instead of three.
    ''' </summary>
    Friend WithEvents Txt_Donaciones As TextBox
    Friend WithEvents Lbl_Donaciones As Label
    Friend WithEvents Lnk_Donaciones As LinkLabel
    Friend WithEvents Txt_PagoPtosFidelidad2 As TextBox
    Friend WithEvents Txt_PagoPtosFidelidad1 As TextBox
    Friend WithEvents Txt_PagoPtosFidelidad As TextBox
    Friend WithEvents Lbl_PagoPtosFidelidad As Label
    Friend WithEvents Lnk_PagoPtosFidelidad As LinkLabel

    ''' <summary>
    ''' Public string field that stays Nothing until something assigns it.
    ''' </summary>
    Public NroCierreX As String

End Class
