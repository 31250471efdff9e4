' Partial Windows Forms class for a form, declaring two labels, a text box and two private string
' fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label43 As Label

    Private Resultado As String
    Private Correlativo As String
End Class
