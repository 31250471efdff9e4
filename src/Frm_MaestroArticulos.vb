Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales
Imports InterconectadosLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls, and WithEvents lets methods
    ''' attach to their events through Handles clauses; assigning a different control to one of
    ''' these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Txt_InformacionAdicional_4 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_InformacionAdicional_4 As System.Windows.Forms.Label
    Friend WithEvents Txt_InformacionAdicional_3 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_InformacionAdicional_3 As System.Windows.Forms.Label
    Friend WithEvents Txt_InformacionAdicional_2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_InformacionAdicional_2 As System.Windows.Forms.Label
    Friend WithEvents Txt_TiempoGarantia As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is a plain Boolean, but when ThreeState is enabled CheckState can also be
    ''' Indeterminate, which Checked reports as True.
    ''' </summary>
    Friend WithEvents Chk_Garantia As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_RRMM As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBox_Garantia As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The ten combo boxes are separate fields rather than an array, so code that treats them alike
    ''' must name each one or find it by name.
    ''' </summary>
    Friend WithEvents Cbo_InformacionAdicional_10 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_9 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_8 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_7 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_6 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_5 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_InformacionAdicional_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_NotaDeDiseno As System.Windows.Forms.Label
    Friend WithEvents Chk_NoVisibleBuscadorFront As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ToolStripStatusLabel is only displayed once it is in a ToolStrip's Items collection, such
    ''' as this StatusStrip's.
    ''' </summary>
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox holds the margin as text, so it must be parsed before any arithmetic, and
    ''' Decimal.Parse throws on an empty or non-numeric entry.
    ''' </summary>
    Friend WithEvents Txt_MargGanancia As System.Windows.Forms.TextBox
    Friend WithEvents TabPgDatosInventario As System.Windows.Forms.TabPage
    ''' <summary>
    ''' While AllowUserToAddRows is on, Rows includes the blank placeholder row, whose IsNewRow is
    ''' True. Loops over the warehouse or supplier grids must skip it.
    ''' </summary>
    Friend WithEvents Grd_Almacenes As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These stock and cost boxes also hold numbers as strings, so parsing them under a different
    ''' culture than the one used to format them can change which character is read as the decimal
    ''' separator.
    ''' </summary>
    Friend WithEvents Txt_CostoTotalStock As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Txt_StockComprometido As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Txt_StockDisponible As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Txt_StockPedido As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_StockTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Txt_CostoTotalStockUsd As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' While adding rows is allowed, Rows.Count includes the placeholder row, so a grid with no
    ''' real entries still reports a count of one.
    ''' </summary>
    Friend WithEvents Grd_Proveedores As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Separators and labels only divide and caption the strip; the two ToolStripButtons raise
    ''' Click when pressed, which WithEvents lets the form handle.
    ''' </summary>
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_AgregarProveedor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_EliminaProveedor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no price list is chosen, so readers of
    ''' the selection must allow for that.
    ''' </summary>
    Friend WithEvents Cbo_ListaPrecios As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' TieneExistencia is Public so callers outside this form can read or set it. It starts False
    ''' until something assigns it.
    ''' </summary>
    Public TieneExistencia As Boolean

End Class
