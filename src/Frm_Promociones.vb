' Designer-generated half of a Windows Forms form, declaring its controls as Friend WithEvents
' fields so other code can reach them and attach handlers with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_PorcDescFormaPago As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Combo box from the DevComponents DotNetBar library, not the standard Windows Forms one.
    ''' </summary>
    Friend WithEvents Cbo_ListaPrecioPorPagoUSD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Btn_CargarListaPrecioEspecial As System.Windows.Forms.Button

    Private Correlativo As String

End Class
