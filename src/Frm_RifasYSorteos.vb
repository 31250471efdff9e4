' Declares a Windows form with a grid, a tool strip of text boxes, a combo box and buttons, and a
' separate quantity text box and label, all held as WithEvents fields, along with a string, three
' data sets and a list of strings kept as form-level state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class bind to each control's events through Handles clauses, and
    ''' assigning a new instance to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Grd_ArticulosSorteoTipo07 As System.Windows.Forms.DataGridView
    Friend WithEvents TlStpSorteoTipo07 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_CodArticuloSorteoTipo07 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Btn_BuscarArtSorteoTipo07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_DescArtSorteoTipo07 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Cbo_ArtOpcionalSorteoTipo07 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_AgregarArtSorteoTipo07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_EliminaArtSorteoTipo07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_CargaMasivaSorteoTipo07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Txt_CantidadMinArtSorteoTipo07 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this field and DatosBusqueda private to the form.
    ''' </summary>
    Dim Correlativo As String
    ''' <summary>
    ''' Public, so code outside the form can read or assign these data sets.
    ''' </summary>
    Public Grupo As DataSet
    Public DatosSorteo As DataSet
    Dim DatosBusqueda As DataSet
    ''' <summary>
    ''' Created at declaration, so it starts as an empty list, while the fields above stay Nothing
    ''' until assigned.
    ''' </summary>
    Dim TipoSorteo As New List(Of String)
End Class
