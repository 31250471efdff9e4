' Declares one part of a Windows Forms form class: its text boxes, date pickers, labels and tool
' strip items as event-capable fields, plus three private string fields, with no methods of its
' own here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in this class bind to these controls' events and lets
    ''' code in the same assembly reach them; each field stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents Txt_PorcDescFin As System.Windows.Forms.TextBox
    Friend WithEvents DP_FechaVencimeiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DP_FechaRecepcion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Barra As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemImportarPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemExportarPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txt_Mganancia As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Retencion As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level declares a Private field, so Correlativo is reachable only inside this
    ''' class and starts as Nothing.
    ''' </summary>
    Dim Correlativo As String

    ''' <summary>
    ''' These strings start as Nothing and are visible only within this class.
    ''' </summary>
    Private str_CodProveedor As String
    Private str_Proveedor As String

End Class
