Imports System.Threading
Imports System.Text.RegularExpressions
Imports BELRINIA.Modelos.StockExistencias

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the constructor runs InitializeComponent first, every control and timer exists
    ''' before the Load handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' Components are disposed only when disposing is True. Timer1, Timer2 and Timer3 were
            ' created inside this container, so they are released with the form.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CargaMasivaPedidos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_LeerData = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_uploadPOS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_ExportarPlantilla = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Btn_BuscArchivo = New System.Windows.Forms.Button()
        Me.Txt_RutaData = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Grd_DatosHDR = New System.Windows.Forms.DataGridView()
        Me.Grd_DatosLINE = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Grd_DatosHDR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_DatosLINE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_LeerData, Me.ToolStripSeparator2, Me.Btn_uploadPOS, Me.ToolStripSeparator4, Me.Btn_Cancelar, Me.ToolStripSeparator3, Me.Btn_ExportarPlantilla})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(977, 27)
        Me.ToolStrip1.TabIndex = 41
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_LeerData
        '
        Me.Btn_LeerData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_LeerData.Image = My.Resources.Resources.NotaCredito
        Me.Btn_LeerData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_LeerData.Name = "Btn_LeerData"
        Me.Btn_LeerData.Size = New System.Drawing.Size(56, 24)
        Me.Btn_LeerData.Text = "Leer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_uploadPOS
        '
        Me.Btn_uploadPOS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_uploadPOS.Image = My.Resources.Resources.Aceptar
        Me.Btn_uploadPOS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_uploadPOS.Name = "Btn_uploadPOS"
        Me.Btn_uploadPOS.Size = New System.Drawing.Size(126, 24)
        Me.Btn_uploadPOS.Text = "Registrar en POS"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_ExportarPlantilla
        '
        Me.Btn_ExportarPlantilla.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ExportarPlantilla.Image = My.Resources.Resources.Factura
        Me.Btn_ExportarPlantilla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_ExportarPlantilla.Name = "Btn_ExportarPlantilla"
        Me.Btn_ExportarPlantilla.Size = New System.Drawing.Size(128, 24)
        Me.Btn_ExportarPlantilla.Text = "Exportar Plantilla"
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(4, 36)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(120, 13)
        Me.Lbl_descripcion.TabIndex = 203
        Me.Lbl_descripcion.Text = "Seleccionar archivo"
        '
        'Btn_BuscArchivo
        '
        Me.Btn_BuscArchivo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscArchivo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscArchivo.Location = New System.Drawing.Point(529, 33)
        Me.Btn_BuscArchivo.Name = "Btn_BuscArchivo"
        Me.Btn_BuscArchivo.Size = New System.Drawing.Size(23, 20)
        Me.Btn_BuscArchivo.TabIndex = 202
        Me.Btn_BuscArchivo.UseVisualStyleBackColor = True
        '
        'Txt_RutaData
        '
        Me.Txt_RutaData.Enabled = False
        Me.Txt_RutaData.Location = New System.Drawing.Point(130, 33)
        Me.Txt_RutaData.Name = "Txt_RutaData"
        Me.Txt_RutaData.Size = New System.Drawing.Size(398, 20)
        Me.Txt_RutaData.TabIndex = 201
        '
        'Grd_DatosHDR
        '
        Me.Grd_DatosHDR.AllowUserToAddRows = False
        Me.Grd_DatosHDR.AllowUserToDeleteRows = False
        Me.Grd_DatosHDR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_DatosHDR.BackgroundColor = System.Drawing.Color.White
        Me.Grd_DatosHDR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_DatosHDR.Location = New System.Drawing.Point(3, 59)
        Me.Grd_DatosHDR.Margin = New System.Windows.Forms.Padding(2)
        Me.Grd_DatosHDR.Name = "Grd_DatosHDR"
        Me.Grd_DatosHDR.ReadOnly = True
        Me.Grd_DatosHDR.RowHeadersWidth = 51
        Me.Grd_DatosHDR.RowTemplate.Height = 24
        Me.Grd_DatosHDR.Size = New System.Drawing.Size(971, 157)
        Me.Grd_DatosHDR.TabIndex = 204
        '
        'Grd_DatosLINE
        '
        Me.Grd_DatosLINE.AllowUserToAddRows = False
        Me.Grd_DatosLINE.AllowUserToDeleteRows = False
        Me.Grd_DatosLINE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_DatosLINE.BackgroundColor = System.Drawing.Color.White
        Me.Grd_DatosLINE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_DatosLINE.Location = New System.Drawing.Point(3, 220)
        Me.Grd_DatosLINE.Margin = New System.Windows.Forms.Padding(2)
        Me.Grd_DatosLINE.Name = "Grd_DatosLINE"
        Me.Grd_DatosLINE.ReadOnly = True
        Me.Grd_DatosLINE.RowHeadersWidth = 51
        Me.Grd_DatosLINE.RowTemplate.Height = 24
        Me.Grd_DatosLINE.Size = New System.Drawing.Size(971, 204)
        Me.Grd_DatosLINE.TabIndex = 205
        '
        'Frm_CargaMasivaPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(977, 447)
        Me.Controls.Add(Me.Grd_DatosLINE)
        Me.Controls.Add(Me.Txt_RutaData)
        Me.Controls.Add(Me.Grd_DatosHDR)
        Me.Controls.Add(Me.Btn_BuscArchivo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(993, 486)
        Me.Name = "Frm_CargaMasivaPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asistente para carga masiva de Pedidos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Grd_DatosHDR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_DatosLINE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' WithEvents on these fields lets the Handles clauses below attach to the controls that
    ''' InitializeComponent assigns.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_LeerData As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_uploadPOS As System.Windows.Forms.ToolStripButton
    Friend WithEvents Lbl_descripcion As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscArchivo As System.Windows.Forms.Button
    Friend WithEvents Txt_RutaData As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Grd_DatosHDR As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_ExportarPlantilla As System.Windows.Forms.ToolStripButton
    Friend WithEvents Grd_DatosLINE As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' DatosPedidos holds the "HDR" and "LINE" tables the two grids show. It is replaced with a
    ''' fresh DataSet both at load and in LimpiarControles.
    ''' </summary>
    Dim DatosPedidos As New DataSet
    Dim DsPedido As New DataSet
    ''' <summary>
    ''' LimpiarControles clears DatosPlantilla, which removes its rows but keeps its tables and
    ''' columns.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    Dim DatosArticulos As New DataSet
    ''' <summary>
    ''' ds_listaP is filled once in the Load handler from Ws.GetListasDePrecioVenta and is not
    ''' refreshed when the screen is cleared.
    ''' </summary>
    Dim ds_listaP As New DataSet
    Dim Almacen As New Almacen

    'Configuracion de Punto de Venta
    Private ReadOnly CodCaja As String = "000000"

    ''' <summary>
    ''' These ReadOnly fields can only be set here or in a constructor, and the constructor shown
    ''' does not assign them, so they keep these initial values for the life of the form.
    ''' </summary>
    Private ReadOnly CodPromocion As String = ""
    Private ReadOnly TienePromocion As String = ""
    Private ReadOnly ModPromocion As Decimal = 0
    Private ReadOnly PorcDescPro As Decimal = 0
    Private ReadOnly PorcDescProSiCant As Decimal = 0
    Private ReadOnly CantidadLlevar As Decimal = 0
    Private ReadOnly CantidadPagar As Decimal = 0
    Private ReadOnly CantidadMaximaExistencia As Decimal = -1

    'Control de Flujo en los caso de ventas de Articulos (Serializados, Con IMEI o Normales)
    Dim CasoVentaArticulo As String = "0"

    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    ''' <summary>
    ''' Loaded becomes True only after both grids have gone through FormatearGrid in the Load
    ''' handler.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Load runs in a fixed order: format the grids, disable registering, bind the empty HDR/LINE
    ''' tables, format their columns, pick the article case, then load the price lists.
    ''' </summary>
    Private Sub Frm_CargaMasivaPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormatearGrid(Grd_DatosHDR)
        FormatearGrid(Grd_DatosLINE)
        Loaded = True

        Txt_RutaData.BackColor = Color.White

        ' Registering is switched off on a freshly loaded screen and again after clearing.
        Btn_uploadPOS.Enabled = False

        DatosPedidos = Ws.GetTablasFacturasByCodigo("", "")

        ' The grids bind to the tables named "HDR" and "LINE", so the DataSet returned above must
        ' contain both.
        Grd_DatosHDR.DataSource = DatosPedidos.Tables("HDR")
        ' The formatting is applied after the DataSource is set, because a bound DataGridView
        ' generates its columns from the table at that moment.
        DarFormatoDocumentos()

        Grd_DatosLINE.DataSource = DatosPedidos.Tables("LINE")
        DarFormatoDetalle()

        'VALIDAR TIPO ARTICULO PARA CONTROLAR EL FLUJO EN EL CASO DE VENTAS Y DEVOLUCIONES
        If ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = True Then
            ' The two ConfigPOS flags map to four codes: serialized and IMEI gives "1", serialized
            ' only gives "2", IMEI only gives "3", and neither gives "0".
            CasoVentaArticulo = "1"
        ElseIf ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = False Then
            CasoVentaArticulo = "2"
        ElseIf ConfigPOS.VentArticSerializado = False And ConfigPOS.VentArticIMEI = True Then
            CasoVentaArticulo = "3"
        Else
            CasoVentaArticulo = "0"
        End If

        ds_listaP = Ws.GetListasDePrecioVenta()

    End Sub

    ''' <summary>
    ''' Picking a file first puts the path box back to its white background and stops Timer1, so no
    ''' earlier state carries over to the new choice.
    ''' </summary>
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click

        Txt_RutaData.BackColor = Color.White
        Timer1.Stop()

        With OpenFileDialog1
            .Title = "Seleccionar archivo de datos o Excel"
            ' The first entry joins every supported type. FilterIndex is 1-based, so it opens with
            ' this combined entry selected.
            .Filter = "Todos los archivos compatibles (*.xlsx;*.xls;*.csv;*.txt)|*.xlsx;*.xls;*.csv;*.txt|" &
                      "Archivos de Excel (*.xlsx;*.xls)|*.xlsx;*.xls|" &
                      "Libro de Excel (*.xlsx)|*.xlsx|" &
                      "Libro de Excel 97-2003 (*.xls)|*.xls|" &
                      "Archivos CSV (*.csv)|*.csv|" &
                      "Archivos de Texto (*.txt)|*.txt|" &
                      "Todos los archivos (*.*)|*.*"
            .FilterIndex = 1
            ' With Multiselect off, FileName holds exactly one path, and that path is copied to
            ' Txt_RutaData.
            .Multiselect = False
        End With

        ' If the dialog is cancelled, the previously chosen path stays in the box.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Puts the form back into its freshly loaded state: empty path, Leer and browse buttons
    ''' enabled, empty bound tables, registering disabled and every timer stopped.
    ''' </summary>
    Private Sub LimpiarControles()

        Txt_RutaData.Text = ""
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()

        ' The old DataSet is cleared before it is replaced, so anything still holding a reference
        ' to it sees no stale rows.
        DatosPedidos.Clear()
        ' DatosPedidos now refers to a new DataSet, so both grids must be bound again below.
        ' Otherwise they would keep showing the old, cleared tables.
        DatosPedidos = Ws.GetTablasFacturasByCodigo("", "")

        Grd_DatosHDR.DataSource = DatosPedidos.Tables("HDR")
        DarFormatoDocumentos()

        Grd_DatosLINE.DataSource = DatosPedidos.Tables("LINE")
        DarFormatoDetalle()

        Txt_RutaData.BackColor = Color.White

        ' Resetting FileName keeps the dialog from offering the previously chosen file the next
        ' time it opens.
        OpenFileDialog1.FileName = ""

        Btn_uploadPOS.Enabled = False

        ' Timer1 is also stopped when a new file is picked, but Timer2 and Timer3 are stopped only
        ' here.
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

    End Sub

    ''' <summary>
    ''' Holds the same four extensions as the combined entry of the file dialog filter.
    ''' </summary>
    Dim ListExtencionesPermitidas As New List(Of String)() From {".xlsx", ".xls", ".csv", ".txt"}
    ''' <summary>
    ''' Whole-string match: one letter prefix, a hyphen, then 1 to 12 digits. For example
    ''' "V-12345678" matches, while "V12345678" and "V-" do not.
    ''' </summary>
    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E|C])-\d{1,12}$"

    ''' <summary>
    ''' VB runs field initializers in textual order. RegulaExpCedulaVenezolana must therefore stay
    ''' declared above this line, or the Regex would be built before the pattern string is assigned.
    ''' </summary>
    Dim regex As New Regex(RegulaExpCedulaVenezolana)

End Class
