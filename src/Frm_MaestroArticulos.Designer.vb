Partial Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MaestroArticulos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CodBarras = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_idcodigo = New System.Windows.Forms.Label()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Txt_NomArticulo = New System.Windows.Forms.TextBox()
        Me.Lbl_CodBarra = New System.Windows.Forms.Label()
        Me.Txt_CodBarra = New System.Windows.Forms.TextBox()
        Me.Lbl_Precio = New System.Windows.Forms.Label()
        Me.Txt_Precio = New System.Windows.Forms.TextBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_PrecioUSD = New System.Windows.Forms.Label()
        Me.Txt_PrecioUsd = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_NomArticulo = New System.Windows.Forms.Label()
        Me.Cbo_Grupo = New System.Windows.Forms.ComboBox()
        Me.Chk_Pesable = New System.Windows.Forms.CheckBox()
        Me.Cbo_SubGrupo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cbo_Impuesto = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_CostoUSD = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Chk_Perecedero = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cbo_Departamento = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cbo_Marca = New System.Windows.Forms.ComboBox()
        Me.Dtp_Vencimiento = New System.Windows.Forms.DateTimePicker()
        Me.Btn_BuscarCodigoArt = New System.Windows.Forms.Button()
        Me.Txt_Lote = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabArticulos = New System.Windows.Forms.TabControl()
        Me.TabPgDatosGeneral = New System.Windows.Forms.TabPage()
        Me.Chk_Imei = New System.Windows.Forms.CheckBox()
        Me.Txt_DescAdicional = New System.Windows.Forms.TextBox()
        Me.Txt_Medida = New System.Windows.Forms.TextBox()
        Me.Txt_CBM = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Cbo_Color = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Cbo_FormaGeometrica = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Cbo_Tipo = New System.Windows.Forms.ComboBox()
        Me.Cbo_Textura = New System.Windows.Forms.ComboBox()
        Me.Cbo_Composicion = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Cbo_Categoria = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chk_Serializado = New System.Windows.Forms.CheckBox()
        Me.TabPgDatosCompra = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarProveedor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaProveedor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_Proveedores = New System.Windows.Forms.DataGridView()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Txt_MargGanancia = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_UltimoCostoCompra = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Txt_UltimoCostoCompraUSD = New System.Windows.Forms.TextBox()
        Me.Txt_Costo = New System.Windows.Forms.TextBox()
        Me.Txt_FactorUMCompra = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Btn_BuscarUMCompra = New System.Windows.Forms.Button()
        Me.Txt_UMCompra = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabPgDatosVentas = New System.Windows.Forms.TabPage()
        Me.Chk_NoVisibleBuscadorFront = New System.Windows.Forms.CheckBox()
        Me.Chk_RRMM = New System.Windows.Forms.CheckBox()
        Me.Chk_Garantia = New System.Windows.Forms.CheckBox()
        Me.Txt_CantMayor = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_FactorUMVenta = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Btn_BuscarUMVenta = New System.Windows.Forms.Button()
        Me.Txt_UMVenta = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GrpBox_Garantia = New System.Windows.Forms.GroupBox()
        Me.Txt_TiempoGarantia = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPgDatosInventario = New System.Windows.Forms.TabPage()
        Me.Txt_CostoTotalStockUsd = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Txt_StockComprometido = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Txt_StockDisponible = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Txt_StockPedido = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Txt_StockTotal = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_CostoTotalStock = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Grd_Almacenes = New System.Windows.Forms.DataGridView()
        Me.TabPgInformacionAdicional = New System.Windows.Forms.TabPage()
        Me.Lbl_NotaDeDiseno = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_10 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_10 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_9 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_9 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_8 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_8 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_7 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_7 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_6 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_6 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_5 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_5 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_4 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_4 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_3 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_3 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_2 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_2 = New System.Windows.Forms.Label()
        Me.Txt_InformacionAdicional_1 = New System.Windows.Forms.TextBox()
        Me.Lbl_InformacionAdicional_1 = New System.Windows.Forms.Label()
        Me.Cbo_InformacionAdicional_10 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_9 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_8 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_7 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_6 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_5 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_4 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_3 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_2 = New System.Windows.Forms.ComboBox()
        Me.Cbo_InformacionAdicional_1 = New System.Windows.Forms.ComboBox()
        Me.Chk_ArtInventario = New System.Windows.Forms.CheckBox()
        Me.Chk_ArtCompra = New System.Windows.Forms.CheckBox()
        Me.Chk_ArtVenta = New System.Windows.Forms.CheckBox()
        Me.Chk_Bloquedo = New System.Windows.Forms.CheckBox()
        Me.Cbo_GrupoUM = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Lbl_ListaPrecio = New System.Windows.Forms.Label()
        Me.Btn_GenerarCodBarra = New System.Windows.Forms.Button()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Cbo_ListaPrecios = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.TabArticulos.SuspendLayout()
        Me.TabPgDatosGeneral.SuspendLayout()
        Me.TabPgDatosCompra.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.Grd_Proveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPgDatosVentas.SuspendLayout()
        Me.GrpBox_Garantia.SuspendLayout()
        Me.TabPgDatosInventario.SuspendLayout()
        CType(Me.Grd_Almacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPgInformacionAdicional.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4, Me.Btn_CodBarras, Me.ToolStripSeparator9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(786, 27)
        Me.ToolStrip1.TabIndex = 41
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = Global.BELRINIA.My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Eliminar
        '
        Me.Btn_Eliminar.Enabled = False
        Me.Btn_Eliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Eliminar.Image = Global.BELRINIA.My.Resources.Resources.Eliminar1
        Me.Btn_Eliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.Size = New System.Drawing.Size(76, 24)
        Me.Btn_Eliminar.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_CodBarras
        '
        Me.Btn_CodBarras.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CodBarras.Image = Global.BELRINIA.My.Resources.Resources.CodigoBarra2
        Me.Btn_CodBarras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CodBarras.Name = "Btn_CodBarras"
        Me.Btn_CodBarras.Size = New System.Drawing.Size(95, 24)
        Me.Btn_CodBarras.Text = "Cod. Barras"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'Lbl_idcodigo
        '
        Me.Lbl_idcodigo.AutoSize = True
        Me.Lbl_idcodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_idcodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idcodigo.Location = New System.Drawing.Point(3, 41)
        Me.Lbl_idcodigo.Name = "Lbl_idcodigo"
        Me.Lbl_idcodigo.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idcodigo.TabIndex = 179
        Me.Lbl_idcodigo.Text = "Código"
        '
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(89, 37)
        Me.Txt_CodArticulo.MaxLength = 15
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodArticulo.TabIndex = 0
        '
        'Txt_NomArticulo
        '
        Me.Txt_NomArticulo.Location = New System.Drawing.Point(89, 58)
        Me.Txt_NomArticulo.MaxLength = 100
        Me.Txt_NomArticulo.Multiline = True
        Me.Txt_NomArticulo.Name = "Txt_NomArticulo"
        Me.Txt_NomArticulo.Size = New System.Drawing.Size(300, 40)
        Me.Txt_NomArticulo.TabIndex = 2
        '
        'Lbl_CodBarra
        '
        Me.Lbl_CodBarra.AutoSize = True
        Me.Lbl_CodBarra.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_CodBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CodBarra.Location = New System.Drawing.Point(3, 103)
        Me.Lbl_CodBarra.Name = "Lbl_CodBarra"
        Me.Lbl_CodBarra.Size = New System.Drawing.Size(82, 13)
        Me.Lbl_CodBarra.TabIndex = 183
        Me.Lbl_CodBarra.Text = "Código de barra"
        '
        'Txt_CodBarra
        '
        Me.Txt_CodBarra.Location = New System.Drawing.Point(89, 99)
        Me.Txt_CodBarra.MaxLength = 50
        Me.Txt_CodBarra.Name = "Txt_CodBarra"
        Me.Txt_CodBarra.Size = New System.Drawing.Size(128, 20)
        Me.Txt_CodBarra.TabIndex = 3
        '
        'Lbl_Precio
        '
        Me.Lbl_Precio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Precio.AutoSize = True
        Me.Lbl_Precio.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Precio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Precio.Location = New System.Drawing.Point(405, 63)
        Me.Lbl_Precio.Name = "Lbl_Precio"
        Me.Lbl_Precio.Size = New System.Drawing.Size(36, 13)
        Me.Lbl_Precio.TabIndex = 189
        Me.Lbl_Precio.Text = "Precio"
        '
        'Txt_Precio
        '
        Me.Txt_Precio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Precio.Enabled = False
        Me.Txt_Precio.Location = New System.Drawing.Point(489, 59)
        Me.Txt_Precio.MaxLength = 255
        Me.Txt_Precio.Name = "Txt_Precio"
        Me.Txt_Precio.ReadOnly = True
        Me.Txt_Precio.Size = New System.Drawing.Size(128, 20)
        Me.Txt_Precio.TabIndex = 4
        Me.Txt_Precio.Text = "0,00"
        Me.Txt_Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel5, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.ToolStripSeparator8, Me.ToolStripLabel4, Me.ToolStripSeparator10})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 477)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(786, 25)
        Me.BindingNavigator1.TabIndex = 195
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel1.Text = "F2:Guardar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel2.Text = "F3:Buscar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel5.Text = "F4:Cancelar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripLabel3.Text = "F5:Cod. Barras"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel4.Text = "Esc:Salir"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Lbl_PrecioUSD
        '
        Me.Lbl_PrecioUSD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_PrecioUSD.AutoSize = True
        Me.Lbl_PrecioUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_PrecioUSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PrecioUSD.Location = New System.Drawing.Point(405, 84)
        Me.Lbl_PrecioUSD.Name = "Lbl_PrecioUSD"
        Me.Lbl_PrecioUSD.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_PrecioUSD.TabIndex = 200
        Me.Lbl_PrecioUSD.Text = "Precio USD"
        '
        'Txt_PrecioUsd
        '
        Me.Txt_PrecioUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_PrecioUsd.Enabled = False
        Me.Txt_PrecioUsd.Location = New System.Drawing.Point(489, 80)
        Me.Txt_PrecioUsd.MaxLength = 255
        Me.Txt_PrecioUsd.Name = "Txt_PrecioUsd"
        Me.Txt_PrecioUsd.ReadOnly = True
        Me.Txt_PrecioUsd.Size = New System.Drawing.Size(128, 20)
        Me.Txt_PrecioUsd.TabIndex = 5
        Me.Txt_PrecioUsd.Text = "0,00"
        Me.Txt_PrecioUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_NomArticulo
        '
        Me.Lbl_NomArticulo.AutoSize = True
        Me.Lbl_NomArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomArticulo.Location = New System.Drawing.Point(3, 60)
        Me.Lbl_NomArticulo.Name = "Lbl_NomArticulo"
        Me.Lbl_NomArticulo.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_NomArticulo.TabIndex = 181
        Me.Lbl_NomArticulo.Text = "Descripción"
        '
        'Cbo_Grupo
        '
        Me.Cbo_Grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Grupo.FormattingEnabled = True
        Me.Cbo_Grupo.Location = New System.Drawing.Point(116, 53)
        Me.Cbo_Grupo.Name = "Cbo_Grupo"
        Me.Cbo_Grupo.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Grupo.TabIndex = 9
        '
        'Chk_Pesable
        '
        Me.Chk_Pesable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Pesable.AutoSize = True
        Me.Chk_Pesable.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Pesable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Pesable.Location = New System.Drawing.Point(11, 149)
        Me.Chk_Pesable.Name = "Chk_Pesable"
        Me.Chk_Pesable.Size = New System.Drawing.Size(104, 17)
        Me.Chk_Pesable.TabIndex = 12
        Me.Chk_Pesable.Text = "Pesable/Medible"
        Me.Chk_Pesable.UseVisualStyleBackColor = True
        '
        'Cbo_SubGrupo
        '
        Me.Cbo_SubGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_SubGrupo.FormattingEnabled = True
        Me.Cbo_SubGrupo.Location = New System.Drawing.Point(116, 75)
        Me.Cbo_SubGrupo.Name = "Cbo_SubGrupo"
        Me.Cbo_SubGrupo.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_SubGrupo.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 321
        Me.Label1.Text = "Costo Bs"
        '
        'Cbo_Impuesto
        '
        Me.Cbo_Impuesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Impuesto.FormattingEnabled = True
        Me.Cbo_Impuesto.Location = New System.Drawing.Point(89, 120)
        Me.Cbo_Impuesto.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_Impuesto.Name = "Cbo_Impuesto"
        Me.Cbo_Impuesto.Size = New System.Drawing.Size(99, 21)
        Me.Cbo_Impuesto.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "Impuesto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 324
        Me.Label3.Text = "SubGrupo de Artículo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 325
        Me.Label5.Text = "Grupo de Artículo"
        '
        'Txt_CostoUSD
        '
        Me.Txt_CostoUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CostoUSD.Location = New System.Drawing.Point(155, 42)
        Me.Txt_CostoUSD.Name = "Txt_CostoUSD"
        Me.Txt_CostoUSD.Size = New System.Drawing.Size(126, 20)
        Me.Txt_CostoUSD.TabIndex = 7
        Me.Txt_CostoUSD.Text = "0,00"
        Me.Txt_CostoUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 327
        Me.Label6.Text = "Costo USD"
        '
        'Chk_Perecedero
        '
        Me.Chk_Perecedero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Perecedero.AutoSize = True
        Me.Chk_Perecedero.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Perecedero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Perecedero.Location = New System.Drawing.Point(11, 189)
        Me.Chk_Perecedero.Name = "Chk_Perecedero"
        Me.Chk_Perecedero.Size = New System.Drawing.Size(66, 17)
        Me.Chk_Perecedero.TabIndex = 13
        Me.Chk_Perecedero.Text = "Por Lote"
        Me.Chk_Perecedero.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 330
        Me.Label7.Text = "Fecha Vencimiento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 333
        Me.Label8.Text = "Departamento"
        '
        'Cbo_Departamento
        '
        Me.Cbo_Departamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Departamento.FormattingEnabled = True
        Me.Cbo_Departamento.Location = New System.Drawing.Point(116, 31)
        Me.Cbo_Departamento.Name = "Cbo_Departamento"
        Me.Cbo_Departamento.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Departamento.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 335
        Me.Label9.Text = "Marca"
        '
        'Cbo_Marca
        '
        Me.Cbo_Marca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Marca.FormattingEnabled = True
        Me.Cbo_Marca.Location = New System.Drawing.Point(116, 9)
        Me.Cbo_Marca.Name = "Cbo_Marca"
        Me.Cbo_Marca.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Marca.TabIndex = 11
        '
        'Dtp_Vencimiento
        '
        Me.Dtp_Vencimiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp_Vencimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Vencimiento.Location = New System.Drawing.Point(116, 206)
        Me.Dtp_Vencimiento.Name = "Dtp_Vencimiento"
        Me.Dtp_Vencimiento.Size = New System.Drawing.Size(128, 20)
        Me.Dtp_Vencimiento.TabIndex = 14
        '
        'Btn_BuscarCodigoArt
        '
        Me.Btn_BuscarCodigoArt.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarCodigoArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarCodigoArt.Location = New System.Drawing.Point(209, 37)
        Me.Btn_BuscarCodigoArt.Name = "Btn_BuscarCodigoArt"
        Me.Btn_BuscarCodigoArt.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarCodigoArt.TabIndex = 1
        Me.Btn_BuscarCodigoArt.UseVisualStyleBackColor = True
        '
        'Txt_Lote
        '
        Me.Txt_Lote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Lote.Location = New System.Drawing.Point(116, 227)
        Me.Txt_Lote.MaxLength = 255
        Me.Txt_Lote.Name = "Txt_Lote"
        Me.Txt_Lote.Size = New System.Drawing.Size(139, 20)
        Me.Txt_Lote.TabIndex = 347
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(9, 231)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 13)
        Me.Label15.TabIndex = 346
        Me.Label15.Text = "Lote"
        '
        'TabArticulos
        '
        Me.TabArticulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabArticulos.Controls.Add(Me.TabPgDatosGeneral)
        Me.TabArticulos.Controls.Add(Me.TabPgDatosCompra)
        Me.TabArticulos.Controls.Add(Me.TabPgDatosVentas)
        Me.TabArticulos.Controls.Add(Me.TabPgDatosInventario)
        Me.TabArticulos.Controls.Add(Me.TabPgInformacionAdicional)
        Me.TabArticulos.Location = New System.Drawing.Point(2, 167)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.SelectedIndex = 0
        Me.TabArticulos.Size = New System.Drawing.Size(779, 288)
        Me.TabArticulos.TabIndex = 348
        '
        'TabPgDatosGeneral
        '
        Me.TabPgDatosGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPgDatosGeneral.Controls.Add(Me.Chk_Imei)
        Me.TabPgDatosGeneral.Controls.Add(Me.Txt_DescAdicional)
        Me.TabPgDatosGeneral.Controls.Add(Me.Txt_Medida)
        Me.TabPgDatosGeneral.Controls.Add(Me.Txt_CBM)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label26)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Color)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label22)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label23)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label24)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_FormaGeometrica)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label25)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Tipo)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Textura)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Composicion)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label18)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label19)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label20)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Categoria)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label21)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label4)
        Me.TabPgDatosGeneral.Controls.Add(Me.Chk_Serializado)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Departamento)
        Me.TabPgDatosGeneral.Controls.Add(Me.Chk_Pesable)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Grupo)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_SubGrupo)
        Me.TabPgDatosGeneral.Controls.Add(Me.Txt_Lote)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label3)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label15)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label5)
        Me.TabPgDatosGeneral.Controls.Add(Me.Dtp_Vencimiento)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label9)
        Me.TabPgDatosGeneral.Controls.Add(Me.Chk_Perecedero)
        Me.TabPgDatosGeneral.Controls.Add(Me.Cbo_Marca)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label7)
        Me.TabPgDatosGeneral.Controls.Add(Me.Label8)
        Me.TabPgDatosGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabPgDatosGeneral.Name = "TabPgDatosGeneral"
        Me.TabPgDatosGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgDatosGeneral.Size = New System.Drawing.Size(771, 262)
        Me.TabPgDatosGeneral.TabIndex = 0
        Me.TabPgDatosGeneral.Text = "General"
        '
        'Chk_Imei
        '
        Me.Chk_Imei.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Imei.AutoSize = True
        Me.Chk_Imei.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Imei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Imei.Location = New System.Drawing.Point(116, 169)
        Me.Chk_Imei.Name = "Chk_Imei"
        Me.Chk_Imei.Size = New System.Drawing.Size(45, 17)
        Me.Chk_Imei.TabIndex = 371
        Me.Chk_Imei.Text = "Imei"
        Me.Chk_Imei.UseVisualStyleBackColor = True
        '
        'Txt_DescAdicional
        '
        Me.Txt_DescAdicional.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_DescAdicional.Location = New System.Drawing.Point(563, 185)
        Me.Txt_DescAdicional.MaxLength = 50
        Me.Txt_DescAdicional.Multiline = True
        Me.Txt_DescAdicional.Name = "Txt_DescAdicional"
        Me.Txt_DescAdicional.Size = New System.Drawing.Size(185, 40)
        Me.Txt_DescAdicional.TabIndex = 370
        '
        'Txt_Medida
        '
        Me.Txt_Medida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Medida.Location = New System.Drawing.Point(563, 143)
        Me.Txt_Medida.MaxLength = 50
        Me.Txt_Medida.Name = "Txt_Medida"
        Me.Txt_Medida.Size = New System.Drawing.Size(128, 20)
        Me.Txt_Medida.TabIndex = 369
        '
        'Txt_CBM
        '
        Me.Txt_CBM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_CBM.Location = New System.Drawing.Point(563, 164)
        Me.Txt_CBM.MaxLength = 50
        Me.Txt_CBM.Name = "Txt_CBM"
        Me.Txt_CBM.Size = New System.Drawing.Size(128, 20)
        Me.Txt_CBM.TabIndex = 368
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(451, 168)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 367
        Me.Label26.Text = "CBM"
        '
        'Cbo_Color
        '
        Me.Cbo_Color.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Color.FormattingEnabled = True
        Me.Cbo_Color.Location = New System.Drawing.Point(563, 121)
        Me.Cbo_Color.Name = "Cbo_Color"
        Me.Cbo_Color.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Color.TabIndex = 359
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(451, 147)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 362
        Me.Label22.Text = "Medida"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(451, 125)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 363
        Me.Label23.Text = "Color"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(452, 58)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 365
        Me.Label24.Text = "Textura"
        '
        'Cbo_FormaGeometrica
        '
        Me.Cbo_FormaGeometrica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_FormaGeometrica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormaGeometrica.FormattingEnabled = True
        Me.Cbo_FormaGeometrica.Location = New System.Drawing.Point(563, 99)
        Me.Cbo_FormaGeometrica.Name = "Cbo_FormaGeometrica"
        Me.Cbo_FormaGeometrica.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_FormaGeometrica.TabIndex = 361
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(451, 189)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 13)
        Me.Label25.TabIndex = 364
        Me.Label25.Text = "Descripción adicional"
        '
        'Cbo_Tipo
        '
        Me.Cbo_Tipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tipo.FormattingEnabled = True
        Me.Cbo_Tipo.Location = New System.Drawing.Point(563, 227)
        Me.Cbo_Tipo.Name = "Cbo_Tipo"
        Me.Cbo_Tipo.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Tipo.TabIndex = 350
        Me.Cbo_Tipo.Visible = False
        '
        'Cbo_Textura
        '
        Me.Cbo_Textura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Textura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Textura.FormattingEnabled = True
        Me.Cbo_Textura.Location = New System.Drawing.Point(563, 55)
        Me.Cbo_Textura.Name = "Cbo_Textura"
        Me.Cbo_Textura.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Textura.TabIndex = 351
        '
        'Cbo_Composicion
        '
        Me.Cbo_Composicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Composicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Composicion.FormattingEnabled = True
        Me.Cbo_Composicion.Location = New System.Drawing.Point(563, 77)
        Me.Cbo_Composicion.Name = "Cbo_Composicion"
        Me.Cbo_Composicion.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Composicion.TabIndex = 352
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(452, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 13)
        Me.Label18.TabIndex = 354
        Me.Label18.Text = "Forma Geometrica"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(452, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 13)
        Me.Label19.TabIndex = 355
        Me.Label19.Text = "Composición"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(451, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 357
        Me.Label20.Text = "Categoria"
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.Location = New System.Drawing.Point(563, 33)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_Categoria.TabIndex = 353
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(451, 231)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 13)
        Me.Label21.TabIndex = 356
        Me.Label21.Text = "Tipo"
        Me.Label21.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(452, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 12)
        Me.Label4.TabIndex = 349
        Me.Label4.Text = "Informacion adicional"
        '
        'Chk_Serializado
        '
        Me.Chk_Serializado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Serializado.AutoSize = True
        Me.Chk_Serializado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Serializado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Serializado.Location = New System.Drawing.Point(11, 169)
        Me.Chk_Serializado.Name = "Chk_Serializado"
        Me.Chk_Serializado.Size = New System.Drawing.Size(77, 17)
        Me.Chk_Serializado.TabIndex = 348
        Me.Chk_Serializado.Text = "Serializado"
        Me.Chk_Serializado.UseVisualStyleBackColor = True
        '
        'TabPgDatosCompra
        '
        Me.TabPgDatosCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPgDatosCompra.Controls.Add(Me.Label10)
        Me.TabPgDatosCompra.Controls.Add(Me.ToolStrip3)
        Me.TabPgDatosCompra.Controls.Add(Me.Grd_Proveedores)
        Me.TabPgDatosCompra.Controls.Add(Me.Label35)
        Me.TabPgDatosCompra.Controls.Add(Me.Txt_MargGanancia)
        Me.TabPgDatosCompra.Controls.Add(Me.GroupBox1)
        Me.TabPgDatosCompra.Controls.Add(Me.Txt_FactorUMCompra)
        Me.TabPgDatosCompra.Controls.Add(Me.Label28)
        Me.TabPgDatosCompra.Controls.Add(Me.Btn_BuscarUMCompra)
        Me.TabPgDatosCompra.Controls.Add(Me.Txt_UMCompra)
        Me.TabPgDatosCompra.Controls.Add(Me.Label29)
        Me.TabPgDatosCompra.Location = New System.Drawing.Point(4, 22)
        Me.TabPgDatosCompra.Name = "TabPgDatosCompra"
        Me.TabPgDatosCompra.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgDatosCompra.Size = New System.Drawing.Size(771, 262)
        Me.TabPgDatosCompra.TabIndex = 1
        Me.TabPgDatosCompra.Text = "Datos de Compra"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 356
        Me.Label10.Text = "Proveedores:"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator11, Me.ToolStripLabel6, Me.ToolStripSeparator12, Me.Btn_AgregarProveedor, Me.ToolStripSeparator14, Me.ToolStripLabel7, Me.ToolStripSeparator13, Me.Btn_EliminaProveedor, Me.ToolStripSeparator24})
        Me.ToolStrip3.Location = New System.Drawing.Point(6, 91)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(377, 25)
        Me.ToolStrip3.TabIndex = 355
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripLabel6.Text = "Agregar Proveedor"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarProveedor
        '
        Me.Btn_AgregarProveedor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn_AgregarProveedor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_AgregarProveedor.Image = Global.BELRINIA.My.Resources.Resources.Agregar2
        Me.Btn_AgregarProveedor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarProveedor.Name = "Btn_AgregarProveedor"
        Me.Btn_AgregarProveedor.Size = New System.Drawing.Size(23, 22)
        Me.Btn_AgregarProveedor.Text = "ToolStripButton1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripLabel7.Text = "                                     "
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaProveedor
        '
        Me.Btn_EliminaProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_EliminaProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaProveedor.Image = Global.BELRINIA.My.Resources.Resources.Eliminar
        Me.Btn_EliminaProveedor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaProveedor.Name = "Btn_EliminaProveedor"
        Me.Btn_EliminaProveedor.Size = New System.Drawing.Size(63, 22)
        Me.Btn_EliminaProveedor.Text = "Eliminar"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        '
        'Grd_Proveedores
        '
        Me.Grd_Proveedores.AllowUserToAddRows = False
        Me.Grd_Proveedores.AllowUserToDeleteRows = False
        Me.Grd_Proveedores.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Proveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Proveedores.Location = New System.Drawing.Point(6, 117)
        Me.Grd_Proveedores.MultiSelect = False
        Me.Grd_Proveedores.Name = "Grd_Proveedores"
        Me.Grd_Proveedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grd_Proveedores.Size = New System.Drawing.Size(377, 98)
        Me.Grd_Proveedores.TabIndex = 354
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(409, 135)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 13)
        Me.Label35.TabIndex = 353
        Me.Label35.Text = "Margen de Ganancia (%)"
        '
        'Txt_MargGanancia
        '
        Me.Txt_MargGanancia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_MargGanancia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MargGanancia.Location = New System.Drawing.Point(556, 132)
        Me.Txt_MargGanancia.Name = "Txt_MargGanancia"
        Me.Txt_MargGanancia.Size = New System.Drawing.Size(58, 20)
        Me.Txt_MargGanancia.TabIndex = 352
        Me.Txt_MargGanancia.Text = "0,00"
        Me.Txt_MargGanancia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Txt_UltimoCostoCompra)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Txt_UltimoCostoCompraUSD)
        Me.GroupBox1.Controls.Add(Me.Txt_Costo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Txt_CostoUSD)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(401, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 116)
        Me.GroupBox1.TabIndex = 351
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Costos de producto"
        '
        'Txt_UltimoCostoCompra
        '
        Me.Txt_UltimoCostoCompra.Enabled = False
        Me.Txt_UltimoCostoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UltimoCostoCompra.Location = New System.Drawing.Point(155, 63)
        Me.Txt_UltimoCostoCompra.Name = "Txt_UltimoCostoCompra"
        Me.Txt_UltimoCostoCompra.Size = New System.Drawing.Size(126, 20)
        Me.Txt_UltimoCostoCompra.TabIndex = 349
        Me.Txt_UltimoCostoCompra.Text = "0,00"
        Me.Txt_UltimoCostoCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(6, 66)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(134, 13)
        Me.Label32.TabIndex = 351
        Me.Label32.Text = "Ultimo Costo de Compra Bs"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(6, 87)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(144, 13)
        Me.Label33.TabIndex = 352
        Me.Label33.Text = "Ultimo Costo de Compra USD"
        '
        'Txt_UltimoCostoCompraUSD
        '
        Me.Txt_UltimoCostoCompraUSD.Enabled = False
        Me.Txt_UltimoCostoCompraUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UltimoCostoCompraUSD.Location = New System.Drawing.Point(155, 84)
        Me.Txt_UltimoCostoCompraUSD.Name = "Txt_UltimoCostoCompraUSD"
        Me.Txt_UltimoCostoCompraUSD.Size = New System.Drawing.Size(126, 20)
        Me.Txt_UltimoCostoCompraUSD.TabIndex = 350
        Me.Txt_UltimoCostoCompraUSD.Text = "0,00"
        Me.Txt_UltimoCostoCompraUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Costo
        '
        Me.Txt_Costo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Costo.Location = New System.Drawing.Point(155, 21)
        Me.Txt_Costo.Name = "Txt_Costo"
        Me.Txt_Costo.Size = New System.Drawing.Size(126, 20)
        Me.Txt_Costo.TabIndex = 6
        Me.Txt_Costo.Text = "0,00"
        Me.Txt_Costo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_FactorUMCompra
        '
        Me.Txt_FactorUMCompra.Enabled = False
        Me.Txt_FactorUMCompra.Location = New System.Drawing.Point(144, 31)
        Me.Txt_FactorUMCompra.MaxLength = 255
        Me.Txt_FactorUMCompra.Name = "Txt_FactorUMCompra"
        Me.Txt_FactorUMCompra.Size = New System.Drawing.Size(55, 20)
        Me.Txt_FactorUMCompra.TabIndex = 349
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(6, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 13)
        Me.Label28.TabIndex = 350
        Me.Label28.Text = "Factor U.M. Compra"
        '
        'Btn_BuscarUMCompra
        '
        Me.Btn_BuscarUMCompra.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarUMCompra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarUMCompra.Location = New System.Drawing.Point(264, 10)
        Me.Btn_BuscarUMCompra.Name = "Btn_BuscarUMCompra"
        Me.Btn_BuscarUMCompra.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarUMCompra.TabIndex = 347
        Me.Btn_BuscarUMCompra.UseVisualStyleBackColor = True
        '
        'Txt_UMCompra
        '
        Me.Txt_UMCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_UMCompra.Enabled = False
        Me.Txt_UMCompra.Location = New System.Drawing.Point(144, 10)
        Me.Txt_UMCompra.MaxLength = 15
        Me.Txt_UMCompra.Name = "Txt_UMCompra"
        Me.Txt_UMCompra.Size = New System.Drawing.Size(120, 20)
        Me.Txt_UMCompra.TabIndex = 346
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(6, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(132, 13)
        Me.Label29.TabIndex = 348
        Me.Label29.Text = "Unidad de Medida Compra"
        '
        'TabPgDatosVentas
        '
        Me.TabPgDatosVentas.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPgDatosVentas.Controls.Add(Me.Chk_NoVisibleBuscadorFront)
        Me.TabPgDatosVentas.Controls.Add(Me.Chk_RRMM)
        Me.TabPgDatosVentas.Controls.Add(Me.Chk_Garantia)
        Me.TabPgDatosVentas.Controls.Add(Me.Txt_CantMayor)
        Me.TabPgDatosVentas.Controls.Add(Me.Label31)
        Me.TabPgDatosVentas.Controls.Add(Me.Txt_FactorUMVenta)
        Me.TabPgDatosVentas.Controls.Add(Me.Label17)
        Me.TabPgDatosVentas.Controls.Add(Me.Btn_BuscarUMVenta)
        Me.TabPgDatosVentas.Controls.Add(Me.Txt_UMVenta)
        Me.TabPgDatosVentas.Controls.Add(Me.Label16)
        Me.TabPgDatosVentas.Controls.Add(Me.GrpBox_Garantia)
        Me.TabPgDatosVentas.Location = New System.Drawing.Point(4, 22)
        Me.TabPgDatosVentas.Name = "TabPgDatosVentas"
        Me.TabPgDatosVentas.Size = New System.Drawing.Size(771, 262)
        Me.TabPgDatosVentas.TabIndex = 2
        Me.TabPgDatosVentas.Text = "Datos de Venta"
        '
        'Chk_NoVisibleBuscadorFront
        '
        Me.Chk_NoVisibleBuscadorFront.AutoSize = True
        Me.Chk_NoVisibleBuscadorFront.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_NoVisibleBuscadorFront.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_NoVisibleBuscadorFront.Location = New System.Drawing.Point(12, 231)
        Me.Chk_NoVisibleBuscadorFront.Name = "Chk_NoVisibleBuscadorFront"
        Me.Chk_NoVisibleBuscadorFront.Size = New System.Drawing.Size(175, 17)
        Me.Chk_NoVisibleBuscadorFront.TabIndex = 377
        Me.Chk_NoVisibleBuscadorFront.Text = "No Visualizar en Buscador Front"
        Me.Chk_NoVisibleBuscadorFront.UseVisualStyleBackColor = True
        '
        'Chk_RRMM
        '
        Me.Chk_RRMM.AutoSize = True
        Me.Chk_RRMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_RRMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_RRMM.Location = New System.Drawing.Point(12, 139)
        Me.Chk_RRMM.Name = "Chk_RRMM"
        Me.Chk_RRMM.Size = New System.Drawing.Size(106, 17)
        Me.Chk_RRMM.TabIndex = 376
        Me.Chk_RRMM.Text = "Sujeto a RR.MM."
        Me.Chk_RRMM.UseVisualStyleBackColor = True
        '
        'Chk_Garantia
        '
        Me.Chk_Garantia.AutoSize = True
        Me.Chk_Garantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Garantia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Garantia.Location = New System.Drawing.Point(13, 85)
        Me.Chk_Garantia.Name = "Chk_Garantia"
        Me.Chk_Garantia.Size = New System.Drawing.Size(66, 17)
        Me.Chk_Garantia.TabIndex = 372
        Me.Chk_Garantia.Text = "Garantia"
        Me.Chk_Garantia.UseVisualStyleBackColor = True
        '
        'Txt_CantMayor
        '
        Me.Txt_CantMayor.Location = New System.Drawing.Point(139, 54)
        Me.Txt_CantMayor.MaxLength = 50
        Me.Txt_CantMayor.Name = "Txt_CantMayor"
        Me.Txt_CantMayor.Size = New System.Drawing.Size(55, 20)
        Me.Txt_CantMayor.TabIndex = 371
        Me.Txt_CantMayor.Text = "0"
        Me.Txt_CantMayor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(10, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(126, 13)
        Me.Label31.TabIndex = 370
        Me.Label31.Text = "Cant. De Venta al  Mayor"
        '
        'Txt_FactorUMVenta
        '
        Me.Txt_FactorUMVenta.Enabled = False
        Me.Txt_FactorUMVenta.Location = New System.Drawing.Point(139, 33)
        Me.Txt_FactorUMVenta.MaxLength = 255
        Me.Txt_FactorUMVenta.Name = "Txt_FactorUMVenta"
        Me.Txt_FactorUMVenta.Size = New System.Drawing.Size(55, 20)
        Me.Txt_FactorUMVenta.TabIndex = 184
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(9, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 13)
        Me.Label17.TabIndex = 185
        Me.Label17.Text = "Factor U.M. Venta"
        '
        'Btn_BuscarUMVenta
        '
        Me.Btn_BuscarUMVenta.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarUMVenta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarUMVenta.Location = New System.Drawing.Point(259, 12)
        Me.Btn_BuscarUMVenta.Name = "Btn_BuscarUMVenta"
        Me.Btn_BuscarUMVenta.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarUMVenta.TabIndex = 181
        Me.Btn_BuscarUMVenta.UseVisualStyleBackColor = True
        '
        'Txt_UMVenta
        '
        Me.Txt_UMVenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_UMVenta.Enabled = False
        Me.Txt_UMVenta.Location = New System.Drawing.Point(139, 12)
        Me.Txt_UMVenta.MaxLength = 15
        Me.Txt_UMVenta.Name = "Txt_UMVenta"
        Me.Txt_UMVenta.Size = New System.Drawing.Size(120, 20)
        Me.Txt_UMVenta.TabIndex = 180
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(9, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 13)
        Me.Label16.TabIndex = 182
        Me.Label16.Text = "Unidad de Medida Venta"
        '
        'GrpBox_Garantia
        '
        Me.GrpBox_Garantia.Controls.Add(Me.Txt_TiempoGarantia)
        Me.GrpBox_Garantia.Controls.Add(Me.Label34)
        Me.GrpBox_Garantia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBox_Garantia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_Garantia.Location = New System.Drawing.Point(5, 88)
        Me.GrpBox_Garantia.Name = "GrpBox_Garantia"
        Me.GrpBox_Garantia.Size = New System.Drawing.Size(293, 45)
        Me.GrpBox_Garantia.TabIndex = 375
        Me.GrpBox_Garantia.TabStop = False
        '
        'Txt_TiempoGarantia
        '
        Me.Txt_TiempoGarantia.Location = New System.Drawing.Point(110, 17)
        Me.Txt_TiempoGarantia.MaxLength = 100
        Me.Txt_TiempoGarantia.Name = "Txt_TiempoGarantia"
        Me.Txt_TiempoGarantia.Size = New System.Drawing.Size(177, 18)
        Me.Txt_TiempoGarantia.TabIndex = 374
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(6, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 13)
        Me.Label34.TabIndex = 373
        Me.Label34.Text = "Tiempo de Garantia"
        '
        'TabPgDatosInventario
        '
        Me.TabPgDatosInventario.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_CostoTotalStockUsd)
        Me.TabPgDatosInventario.Controls.Add(Me.Label41)
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_StockComprometido)
        Me.TabPgDatosInventario.Controls.Add(Me.Label40)
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_StockDisponible)
        Me.TabPgDatosInventario.Controls.Add(Me.Label39)
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_StockPedido)
        Me.TabPgDatosInventario.Controls.Add(Me.Label38)
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_StockTotal)
        Me.TabPgDatosInventario.Controls.Add(Me.Label37)
        Me.TabPgDatosInventario.Controls.Add(Me.Txt_CostoTotalStock)
        Me.TabPgDatosInventario.Controls.Add(Me.Label36)
        Me.TabPgDatosInventario.Controls.Add(Me.Grd_Almacenes)
        Me.TabPgDatosInventario.Location = New System.Drawing.Point(4, 22)
        Me.TabPgDatosInventario.Name = "TabPgDatosInventario"
        Me.TabPgDatosInventario.Size = New System.Drawing.Size(771, 262)
        Me.TabPgDatosInventario.TabIndex = 4
        Me.TabPgDatosInventario.Text = "Datos de Inventario"
        '
        'Txt_CostoTotalStockUsd
        '
        Me.Txt_CostoTotalStockUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_CostoTotalStockUsd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CostoTotalStockUsd.Enabled = False
        Me.Txt_CostoTotalStockUsd.Location = New System.Drawing.Point(91, 193)
        Me.Txt_CostoTotalStockUsd.MaxLength = 15
        Me.Txt_CostoTotalStockUsd.Name = "Txt_CostoTotalStockUsd"
        Me.Txt_CostoTotalStockUsd.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CostoTotalStockUsd.TabIndex = 359
        Me.Txt_CostoTotalStockUsd.Text = "0,00"
        Me.Txt_CostoTotalStockUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(7, 197)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 13)
        Me.Label41.TabIndex = 360
        Me.Label41.Text = "Costo Total Usd"
        '
        'Txt_StockComprometido
        '
        Me.Txt_StockComprometido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_StockComprometido.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_StockComprometido.Enabled = False
        Me.Txt_StockComprometido.Location = New System.Drawing.Point(646, 236)
        Me.Txt_StockComprometido.MaxLength = 15
        Me.Txt_StockComprometido.Name = "Txt_StockComprometido"
        Me.Txt_StockComprometido.Size = New System.Drawing.Size(120, 20)
        Me.Txt_StockComprometido.TabIndex = 357
        Me.Txt_StockComprometido.Text = "0,00"
        Me.Txt_StockComprometido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(537, 240)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 13)
        Me.Label40.TabIndex = 358
        Me.Label40.Text = "Stock Comprometido"
        '
        'Txt_StockDisponible
        '
        Me.Txt_StockDisponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_StockDisponible.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_StockDisponible.Enabled = False
        Me.Txt_StockDisponible.Location = New System.Drawing.Point(646, 193)
        Me.Txt_StockDisponible.MaxLength = 15
        Me.Txt_StockDisponible.Name = "Txt_StockDisponible"
        Me.Txt_StockDisponible.Size = New System.Drawing.Size(120, 20)
        Me.Txt_StockDisponible.TabIndex = 355
        Me.Txt_StockDisponible.Text = "0,00"
        Me.Txt_StockDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(537, 197)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 13)
        Me.Label39.TabIndex = 356
        Me.Label39.Text = "Stock Disponible"
        '
        'Txt_StockPedido
        '
        Me.Txt_StockPedido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_StockPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_StockPedido.Enabled = False
        Me.Txt_StockPedido.Location = New System.Drawing.Point(646, 214)
        Me.Txt_StockPedido.MaxLength = 15
        Me.Txt_StockPedido.Name = "Txt_StockPedido"
        Me.Txt_StockPedido.Size = New System.Drawing.Size(120, 20)
        Me.Txt_StockPedido.TabIndex = 353
        Me.Txt_StockPedido.Text = "0,00"
        Me.Txt_StockPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(537, 218)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 13)
        Me.Label38.TabIndex = 354
        Me.Label38.Text = "Pedido"
        '
        'Txt_StockTotal
        '
        Me.Txt_StockTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_StockTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_StockTotal.Enabled = False
        Me.Txt_StockTotal.Location = New System.Drawing.Point(646, 172)
        Me.Txt_StockTotal.MaxLength = 15
        Me.Txt_StockTotal.Name = "Txt_StockTotal"
        Me.Txt_StockTotal.Size = New System.Drawing.Size(120, 20)
        Me.Txt_StockTotal.TabIndex = 351
        Me.Txt_StockTotal.Text = "0,00"
        Me.Txt_StockTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(537, 176)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 352
        Me.Label37.Text = "Stock Total"
        '
        'Txt_CostoTotalStock
        '
        Me.Txt_CostoTotalStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_CostoTotalStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CostoTotalStock.Enabled = False
        Me.Txt_CostoTotalStock.Location = New System.Drawing.Point(91, 172)
        Me.Txt_CostoTotalStock.MaxLength = 15
        Me.Txt_CostoTotalStock.Name = "Txt_CostoTotalStock"
        Me.Txt_CostoTotalStock.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CostoTotalStock.TabIndex = 349
        Me.Txt_CostoTotalStock.Text = "0,00"
        Me.Txt_CostoTotalStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(7, 176)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 350
        Me.Label36.Text = "Costo Total"
        '
        'Grd_Almacenes
        '
        Me.Grd_Almacenes.AllowUserToAddRows = False
        Me.Grd_Almacenes.AllowUserToDeleteRows = False
        Me.Grd_Almacenes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Almacenes.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Almacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Almacenes.Location = New System.Drawing.Point(4, 3)
        Me.Grd_Almacenes.MultiSelect = False
        Me.Grd_Almacenes.Name = "Grd_Almacenes"
        Me.Grd_Almacenes.ReadOnly = True
        Me.Grd_Almacenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grd_Almacenes.Size = New System.Drawing.Size(762, 163)
        Me.Grd_Almacenes.TabIndex = 2
        '
        'TabPgInformacionAdicional
        '
        Me.TabPgInformacionAdicional.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_NotaDeDiseno)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_10)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_10)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_9)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_9)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_8)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_8)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_7)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_7)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_6)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_6)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_5)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_5)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_4)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_4)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_3)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_3)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_2)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_2)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Txt_InformacionAdicional_1)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Lbl_InformacionAdicional_1)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_10)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_9)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_8)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_7)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_6)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_5)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_4)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_3)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_2)
        Me.TabPgInformacionAdicional.Controls.Add(Me.Cbo_InformacionAdicional_1)
        Me.TabPgInformacionAdicional.Location = New System.Drawing.Point(4, 22)
        Me.TabPgInformacionAdicional.Name = "TabPgInformacionAdicional"
        Me.TabPgInformacionAdicional.Size = New System.Drawing.Size(771, 262)
        Me.TabPgInformacionAdicional.TabIndex = 3
        Me.TabPgInformacionAdicional.Text = "Informacion Adicional"
        '
        'Lbl_NotaDeDiseno
        '
        Me.Lbl_NotaDeDiseno.AutoSize = True
        Me.Lbl_NotaDeDiseno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NotaDeDiseno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NotaDeDiseno.Location = New System.Drawing.Point(153, 224)
        Me.Lbl_NotaDeDiseno.Name = "Lbl_NotaDeDiseno"
        Me.Lbl_NotaDeDiseno.Size = New System.Drawing.Size(607, 13)
        Me.Lbl_NotaDeDiseno.TabIndex = 400
        Me.Lbl_NotaDeDiseno.Tag = "Adicional10"
        Me.Lbl_NotaDeDiseno.Text = "Devajo de los TextBox estan ComboBox que se activan si los campos adicionales se e" &
    "ncuentran vinculados a tablas clave-valor "
        Me.Lbl_NotaDeDiseno.Visible = False
        '
        'Txt_InformacionAdicional_10
        '
        Me.Txt_InformacionAdicional_10.Location = New System.Drawing.Point(224, 201)
        Me.Txt_InformacionAdicional_10.MaxLength = 200
        Me.Txt_InformacionAdicional_10.Name = "Txt_InformacionAdicional_10"
        Me.Txt_InformacionAdicional_10.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_10.TabIndex = 389
        Me.Txt_InformacionAdicional_10.Tag = "Adicional10"
        '
        'Lbl_InformacionAdicional_10
        '
        Me.Lbl_InformacionAdicional_10.AutoSize = True
        Me.Lbl_InformacionAdicional_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_10.Location = New System.Drawing.Point(14, 205)
        Me.Lbl_InformacionAdicional_10.Name = "Lbl_InformacionAdicional_10"
        Me.Lbl_InformacionAdicional_10.Size = New System.Drawing.Size(121, 13)
        Me.Lbl_InformacionAdicional_10.TabIndex = 388
        Me.Lbl_InformacionAdicional_10.Tag = "Adicional10"
        Me.Lbl_InformacionAdicional_10.Text = "Informacion Adicional 10"
        '
        'Txt_InformacionAdicional_9
        '
        Me.Txt_InformacionAdicional_9.Location = New System.Drawing.Point(224, 180)
        Me.Txt_InformacionAdicional_9.MaxLength = 200
        Me.Txt_InformacionAdicional_9.Name = "Txt_InformacionAdicional_9"
        Me.Txt_InformacionAdicional_9.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_9.TabIndex = 387
        Me.Txt_InformacionAdicional_9.Tag = "Adicional09"
        '
        'Lbl_InformacionAdicional_9
        '
        Me.Lbl_InformacionAdicional_9.AutoSize = True
        Me.Lbl_InformacionAdicional_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_9.Location = New System.Drawing.Point(14, 184)
        Me.Lbl_InformacionAdicional_9.Name = "Lbl_InformacionAdicional_9"
        Me.Lbl_InformacionAdicional_9.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_9.TabIndex = 386
        Me.Lbl_InformacionAdicional_9.Tag = "Adicional09"
        Me.Lbl_InformacionAdicional_9.Text = "Informacion Adicional 9"
        '
        'Txt_InformacionAdicional_8
        '
        Me.Txt_InformacionAdicional_8.Location = New System.Drawing.Point(224, 159)
        Me.Txt_InformacionAdicional_8.MaxLength = 200
        Me.Txt_InformacionAdicional_8.Name = "Txt_InformacionAdicional_8"
        Me.Txt_InformacionAdicional_8.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_8.TabIndex = 385
        Me.Txt_InformacionAdicional_8.Tag = "Adicional08"
        '
        'Lbl_InformacionAdicional_8
        '
        Me.Lbl_InformacionAdicional_8.AutoSize = True
        Me.Lbl_InformacionAdicional_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_8.Location = New System.Drawing.Point(14, 163)
        Me.Lbl_InformacionAdicional_8.Name = "Lbl_InformacionAdicional_8"
        Me.Lbl_InformacionAdicional_8.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_8.TabIndex = 384
        Me.Lbl_InformacionAdicional_8.Tag = "Adicional08"
        Me.Lbl_InformacionAdicional_8.Text = "Informacion Adicional 8"
        '
        'Txt_InformacionAdicional_7
        '
        Me.Txt_InformacionAdicional_7.Location = New System.Drawing.Point(224, 138)
        Me.Txt_InformacionAdicional_7.MaxLength = 200
        Me.Txt_InformacionAdicional_7.Name = "Txt_InformacionAdicional_7"
        Me.Txt_InformacionAdicional_7.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_7.TabIndex = 383
        Me.Txt_InformacionAdicional_7.Tag = "Adicional07"
        '
        'Lbl_InformacionAdicional_7
        '
        Me.Lbl_InformacionAdicional_7.AutoSize = True
        Me.Lbl_InformacionAdicional_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_7.Location = New System.Drawing.Point(14, 142)
        Me.Lbl_InformacionAdicional_7.Name = "Lbl_InformacionAdicional_7"
        Me.Lbl_InformacionAdicional_7.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_7.TabIndex = 382
        Me.Lbl_InformacionAdicional_7.Tag = "Adicional07"
        Me.Lbl_InformacionAdicional_7.Text = "Informacion Adicional 7"
        '
        'Txt_InformacionAdicional_6
        '
        Me.Txt_InformacionAdicional_6.Location = New System.Drawing.Point(224, 117)
        Me.Txt_InformacionAdicional_6.MaxLength = 200
        Me.Txt_InformacionAdicional_6.Name = "Txt_InformacionAdicional_6"
        Me.Txt_InformacionAdicional_6.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_6.TabIndex = 381
        Me.Txt_InformacionAdicional_6.Tag = "Adicional06"
        '
        'Lbl_InformacionAdicional_6
        '
        Me.Lbl_InformacionAdicional_6.AutoSize = True
        Me.Lbl_InformacionAdicional_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_6.Location = New System.Drawing.Point(14, 121)
        Me.Lbl_InformacionAdicional_6.Name = "Lbl_InformacionAdicional_6"
        Me.Lbl_InformacionAdicional_6.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_6.TabIndex = 380
        Me.Lbl_InformacionAdicional_6.Tag = "Adicional06"
        Me.Lbl_InformacionAdicional_6.Text = "Informacion Adicional 6"
        '
        'Txt_InformacionAdicional_5
        '
        Me.Txt_InformacionAdicional_5.Location = New System.Drawing.Point(224, 96)
        Me.Txt_InformacionAdicional_5.MaxLength = 200
        Me.Txt_InformacionAdicional_5.Name = "Txt_InformacionAdicional_5"
        Me.Txt_InformacionAdicional_5.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_5.TabIndex = 379
        Me.Txt_InformacionAdicional_5.Tag = "Adicional05"
        '
        'Lbl_InformacionAdicional_5
        '
        Me.Lbl_InformacionAdicional_5.AutoSize = True
        Me.Lbl_InformacionAdicional_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_5.Location = New System.Drawing.Point(14, 100)
        Me.Lbl_InformacionAdicional_5.Name = "Lbl_InformacionAdicional_5"
        Me.Lbl_InformacionAdicional_5.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_5.TabIndex = 378
        Me.Lbl_InformacionAdicional_5.Tag = "Adicional05"
        Me.Lbl_InformacionAdicional_5.Text = "Informacion Adicional 5"
        '
        'Txt_InformacionAdicional_4
        '
        Me.Txt_InformacionAdicional_4.Location = New System.Drawing.Point(224, 75)
        Me.Txt_InformacionAdicional_4.MaxLength = 200
        Me.Txt_InformacionAdicional_4.Name = "Txt_InformacionAdicional_4"
        Me.Txt_InformacionAdicional_4.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_4.TabIndex = 377
        Me.Txt_InformacionAdicional_4.Tag = "Adicional04"
        '
        'Lbl_InformacionAdicional_4
        '
        Me.Lbl_InformacionAdicional_4.AutoSize = True
        Me.Lbl_InformacionAdicional_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_4.Location = New System.Drawing.Point(14, 79)
        Me.Lbl_InformacionAdicional_4.Name = "Lbl_InformacionAdicional_4"
        Me.Lbl_InformacionAdicional_4.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_4.TabIndex = 376
        Me.Lbl_InformacionAdicional_4.Tag = "Adicional04"
        Me.Lbl_InformacionAdicional_4.Text = "Informacion Adicional 4"
        '
        'Txt_InformacionAdicional_3
        '
        Me.Txt_InformacionAdicional_3.Location = New System.Drawing.Point(224, 54)
        Me.Txt_InformacionAdicional_3.MaxLength = 200
        Me.Txt_InformacionAdicional_3.Name = "Txt_InformacionAdicional_3"
        Me.Txt_InformacionAdicional_3.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_3.TabIndex = 375
        Me.Txt_InformacionAdicional_3.Tag = "Adicional03"
        '
        'Lbl_InformacionAdicional_3
        '
        Me.Lbl_InformacionAdicional_3.AutoSize = True
        Me.Lbl_InformacionAdicional_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_3.Location = New System.Drawing.Point(14, 58)
        Me.Lbl_InformacionAdicional_3.Name = "Lbl_InformacionAdicional_3"
        Me.Lbl_InformacionAdicional_3.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_3.TabIndex = 374
        Me.Lbl_InformacionAdicional_3.Tag = "Adicional03"
        Me.Lbl_InformacionAdicional_3.Text = "Informacion Adicional 3"
        '
        'Txt_InformacionAdicional_2
        '
        Me.Txt_InformacionAdicional_2.Location = New System.Drawing.Point(224, 33)
        Me.Txt_InformacionAdicional_2.MaxLength = 200
        Me.Txt_InformacionAdicional_2.Name = "Txt_InformacionAdicional_2"
        Me.Txt_InformacionAdicional_2.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_2.TabIndex = 373
        Me.Txt_InformacionAdicional_2.Tag = "Adicional02"
        '
        'Lbl_InformacionAdicional_2
        '
        Me.Lbl_InformacionAdicional_2.AutoSize = True
        Me.Lbl_InformacionAdicional_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_2.Location = New System.Drawing.Point(14, 37)
        Me.Lbl_InformacionAdicional_2.Name = "Lbl_InformacionAdicional_2"
        Me.Lbl_InformacionAdicional_2.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_2.TabIndex = 372
        Me.Lbl_InformacionAdicional_2.Tag = "Adicional02"
        Me.Lbl_InformacionAdicional_2.Text = "Informacion Adicional 2"
        '
        'Txt_InformacionAdicional_1
        '
        Me.Txt_InformacionAdicional_1.Location = New System.Drawing.Point(224, 12)
        Me.Txt_InformacionAdicional_1.MaxLength = 200
        Me.Txt_InformacionAdicional_1.Name = "Txt_InformacionAdicional_1"
        Me.Txt_InformacionAdicional_1.Size = New System.Drawing.Size(536, 20)
        Me.Txt_InformacionAdicional_1.TabIndex = 371
        Me.Txt_InformacionAdicional_1.Tag = "Adicional01"
        '
        'Lbl_InformacionAdicional_1
        '
        Me.Lbl_InformacionAdicional_1.AutoSize = True
        Me.Lbl_InformacionAdicional_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_InformacionAdicional_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_InformacionAdicional_1.Location = New System.Drawing.Point(14, 16)
        Me.Lbl_InformacionAdicional_1.Name = "Lbl_InformacionAdicional_1"
        Me.Lbl_InformacionAdicional_1.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_InformacionAdicional_1.TabIndex = 370
        Me.Lbl_InformacionAdicional_1.Tag = "Adicional01"
        Me.Lbl_InformacionAdicional_1.Text = "Informacion Adicional 1"
        '
        'Cbo_InformacionAdicional_10
        '
        Me.Cbo_InformacionAdicional_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_10.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_10.Location = New System.Drawing.Point(224, 201)
        Me.Cbo_InformacionAdicional_10.Name = "Cbo_InformacionAdicional_10"
        Me.Cbo_InformacionAdicional_10.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_10.TabIndex = 399
        Me.Cbo_InformacionAdicional_10.Tag = "Adicional10"
        Me.Cbo_InformacionAdicional_10.Visible = False
        '
        'Cbo_InformacionAdicional_9
        '
        Me.Cbo_InformacionAdicional_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_9.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_9.Location = New System.Drawing.Point(224, 180)
        Me.Cbo_InformacionAdicional_9.Name = "Cbo_InformacionAdicional_9"
        Me.Cbo_InformacionAdicional_9.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_9.TabIndex = 398
        Me.Cbo_InformacionAdicional_9.Tag = "Adicional09"
        Me.Cbo_InformacionAdicional_9.Visible = False
        '
        'Cbo_InformacionAdicional_8
        '
        Me.Cbo_InformacionAdicional_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_8.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_8.Location = New System.Drawing.Point(224, 159)
        Me.Cbo_InformacionAdicional_8.Name = "Cbo_InformacionAdicional_8"
        Me.Cbo_InformacionAdicional_8.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_8.TabIndex = 397
        Me.Cbo_InformacionAdicional_8.Tag = "Adicional08"
        Me.Cbo_InformacionAdicional_8.Visible = False
        '
        'Cbo_InformacionAdicional_7
        '
        Me.Cbo_InformacionAdicional_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_7.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_7.Location = New System.Drawing.Point(224, 138)
        Me.Cbo_InformacionAdicional_7.Name = "Cbo_InformacionAdicional_7"
        Me.Cbo_InformacionAdicional_7.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_7.TabIndex = 396
        Me.Cbo_InformacionAdicional_7.Tag = "Adicional07"
        Me.Cbo_InformacionAdicional_7.Visible = False
        '
        'Cbo_InformacionAdicional_6
        '
        Me.Cbo_InformacionAdicional_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_6.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_6.Location = New System.Drawing.Point(224, 117)
        Me.Cbo_InformacionAdicional_6.Name = "Cbo_InformacionAdicional_6"
        Me.Cbo_InformacionAdicional_6.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_6.TabIndex = 395
        Me.Cbo_InformacionAdicional_6.Tag = "Adicional06"
        Me.Cbo_InformacionAdicional_6.Visible = False
        '
        'Cbo_InformacionAdicional_5
        '
        Me.Cbo_InformacionAdicional_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_5.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_5.Location = New System.Drawing.Point(224, 96)
        Me.Cbo_InformacionAdicional_5.Name = "Cbo_InformacionAdicional_5"
        Me.Cbo_InformacionAdicional_5.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_5.TabIndex = 394
        Me.Cbo_InformacionAdicional_5.Tag = "Adicional05"
        Me.Cbo_InformacionAdicional_5.Visible = False
        '
        'Cbo_InformacionAdicional_4
        '
        Me.Cbo_InformacionAdicional_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_4.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_4.Location = New System.Drawing.Point(224, 75)
        Me.Cbo_InformacionAdicional_4.Name = "Cbo_InformacionAdicional_4"
        Me.Cbo_InformacionAdicional_4.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_4.TabIndex = 393
        Me.Cbo_InformacionAdicional_4.Tag = "Adicional04"
        Me.Cbo_InformacionAdicional_4.Visible = False
        '
        'Cbo_InformacionAdicional_3
        '
        Me.Cbo_InformacionAdicional_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_3.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_3.Location = New System.Drawing.Point(224, 54)
        Me.Cbo_InformacionAdicional_3.Name = "Cbo_InformacionAdicional_3"
        Me.Cbo_InformacionAdicional_3.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_3.TabIndex = 392
        Me.Cbo_InformacionAdicional_3.Tag = "Adicional03"
        Me.Cbo_InformacionAdicional_3.Visible = False
        '
        'Cbo_InformacionAdicional_2
        '
        Me.Cbo_InformacionAdicional_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_2.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_2.Location = New System.Drawing.Point(224, 33)
        Me.Cbo_InformacionAdicional_2.Name = "Cbo_InformacionAdicional_2"
        Me.Cbo_InformacionAdicional_2.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_2.TabIndex = 391
        Me.Cbo_InformacionAdicional_2.Tag = "Adicional02"
        Me.Cbo_InformacionAdicional_2.Visible = False
        '
        'Cbo_InformacionAdicional_1
        '
        Me.Cbo_InformacionAdicional_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_InformacionAdicional_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_InformacionAdicional_1.FormattingEnabled = True
        Me.Cbo_InformacionAdicional_1.Location = New System.Drawing.Point(224, 12)
        Me.Cbo_InformacionAdicional_1.Name = "Cbo_InformacionAdicional_1"
        Me.Cbo_InformacionAdicional_1.Size = New System.Drawing.Size(536, 20)
        Me.Cbo_InformacionAdicional_1.TabIndex = 390
        Me.Cbo_InformacionAdicional_1.Tag = "Adicional01"
        Me.Cbo_InformacionAdicional_1.Visible = False
        '
        'Chk_ArtInventario
        '
        Me.Chk_ArtInventario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_ArtInventario.AutoSize = True
        Me.Chk_ArtInventario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_ArtInventario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ArtInventario.Location = New System.Drawing.Point(661, 61)
        Me.Chk_ArtInventario.Name = "Chk_ArtInventario"
        Me.Chk_ArtInventario.Size = New System.Drawing.Size(125, 17)
        Me.Chk_ArtInventario.TabIndex = 349
        Me.Chk_ArtInventario.Text = "Artículo de Inventario"
        Me.Chk_ArtInventario.UseVisualStyleBackColor = True
        '
        'Chk_ArtCompra
        '
        Me.Chk_ArtCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_ArtCompra.AutoSize = True
        Me.Chk_ArtCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_ArtCompra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ArtCompra.Location = New System.Drawing.Point(661, 78)
        Me.Chk_ArtCompra.Name = "Chk_ArtCompra"
        Me.Chk_ArtCompra.Size = New System.Drawing.Size(114, 17)
        Me.Chk_ArtCompra.TabIndex = 350
        Me.Chk_ArtCompra.Text = "Artículo de Compra"
        Me.Chk_ArtCompra.UseVisualStyleBackColor = True
        '
        'Chk_ArtVenta
        '
        Me.Chk_ArtVenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_ArtVenta.AutoSize = True
        Me.Chk_ArtVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_ArtVenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ArtVenta.Location = New System.Drawing.Point(661, 95)
        Me.Chk_ArtVenta.Name = "Chk_ArtVenta"
        Me.Chk_ArtVenta.Size = New System.Drawing.Size(106, 17)
        Me.Chk_ArtVenta.TabIndex = 351
        Me.Chk_ArtVenta.Text = "Artículo de Venta"
        Me.Chk_ArtVenta.UseVisualStyleBackColor = True
        '
        'Chk_Bloquedo
        '
        Me.Chk_Bloquedo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chk_Bloquedo.AutoSize = True
        Me.Chk_Bloquedo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Bloquedo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Bloquedo.Location = New System.Drawing.Point(661, 37)
        Me.Chk_Bloquedo.Name = "Chk_Bloquedo"
        Me.Chk_Bloquedo.Size = New System.Drawing.Size(63, 17)
        Me.Chk_Bloquedo.TabIndex = 352
        Me.Chk_Bloquedo.Text = "Inactivo"
        Me.Chk_Bloquedo.UseVisualStyleBackColor = True
        '
        'Cbo_GrupoUM
        '
        Me.Cbo_GrupoUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrupoUM.FormattingEnabled = True
        Me.Cbo_GrupoUM.Location = New System.Drawing.Point(89, 142)
        Me.Cbo_GrupoUM.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_GrupoUM.Name = "Cbo_GrupoUM"
        Me.Cbo_GrupoUM.Size = New System.Drawing.Size(128, 21)
        Me.Cbo_GrupoUM.TabIndex = 353
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(3, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 354
        Me.Label27.Text = "Grupo UM"
        '
        'Lbl_ListaPrecio
        '
        Me.Lbl_ListaPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_ListaPrecio.AutoSize = True
        Me.Lbl_ListaPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_ListaPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ListaPrecio.Location = New System.Drawing.Point(405, 41)
        Me.Lbl_ListaPrecio.Name = "Lbl_ListaPrecio"
        Me.Lbl_ListaPrecio.Size = New System.Drawing.Size(76, 13)
        Me.Lbl_ListaPrecio.TabIndex = 355
        Me.Lbl_ListaPrecio.Text = "Lista de Precio"
        '
        'Btn_GenerarCodBarra
        '
        Me.Btn_GenerarCodBarra.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Btn_GenerarCodBarra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_GenerarCodBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_GenerarCodBarra.Location = New System.Drawing.Point(220, 99)
        Me.Btn_GenerarCodBarra.Name = "Btn_GenerarCodBarra"
        Me.Btn_GenerarCodBarra.Size = New System.Drawing.Size(62, 20)
        Me.Btn_GenerarCodBarra.TabIndex = 357
        Me.Btn_GenerarCodBarra.Text = "Generar"
        Me.Btn_GenerarCodBarra.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 455)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(786, 22)
        Me.Mensaje.TabIndex = 359
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 17)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        '
        'Cbo_ListaPrecios
        '
        Me.Cbo_ListaPrecios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_ListaPrecios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ListaPrecios.DropDownWidth = 180
        Me.Cbo_ListaPrecios.FormattingEnabled = True
        Me.Cbo_ListaPrecios.Location = New System.Drawing.Point(489, 37)
        Me.Cbo_ListaPrecios.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_ListaPrecios.Name = "Cbo_ListaPrecios"
        Me.Cbo_ListaPrecios.Size = New System.Drawing.Size(158, 21)
        Me.Cbo_ListaPrecios.TabIndex = 360
        '
        'Frm_MaestroArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(786, 502)
        Me.Controls.Add(Me.Cbo_ListaPrecios)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Btn_GenerarCodBarra)
        Me.Controls.Add(Me.Lbl_ListaPrecio)
        Me.Controls.Add(Me.Cbo_GrupoUM)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Chk_Bloquedo)
        Me.Controls.Add(Me.Chk_ArtVenta)
        Me.Controls.Add(Me.Chk_ArtCompra)
        Me.Controls.Add(Me.Chk_ArtInventario)
        Me.Controls.Add(Me.TabArticulos)
        Me.Controls.Add(Me.Cbo_Impuesto)
        Me.Controls.Add(Me.Btn_BuscarCodigoArt)
        Me.Controls.Add(Me.Txt_PrecioUsd)
        Me.Controls.Add(Me.Txt_Precio)
        Me.Controls.Add(Me.Txt_CodBarra)
        Me.Controls.Add(Me.Txt_NomArticulo)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_PrecioUSD)
        Me.Controls.Add(Me.Lbl_Precio)
        Me.Controls.Add(Me.Lbl_CodBarra)
        Me.Controls.Add(Me.Lbl_NomArticulo)
        Me.Controls.Add(Me.Lbl_idcodigo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(802, 541)
        Me.Name = "Frm_MaestroArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maestro de artículos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.TabArticulos.ResumeLayout(False)
        Me.TabPgDatosGeneral.ResumeLayout(False)
        Me.TabPgDatosGeneral.PerformLayout()
        Me.TabPgDatosCompra.ResumeLayout(False)
        Me.TabPgDatosCompra.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.Grd_Proveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPgDatosVentas.ResumeLayout(False)
        Me.TabPgDatosVentas.PerformLayout()
        Me.GrpBox_Garantia.ResumeLayout(False)
        Me.GrpBox_Garantia.PerformLayout()
        Me.TabPgDatosInventario.ResumeLayout(False)
        Me.TabPgDatosInventario.PerformLayout()
        CType(Me.Grd_Almacenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPgInformacionAdicional.ResumeLayout(False)
        Me.TabPgInformacionAdicional.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
