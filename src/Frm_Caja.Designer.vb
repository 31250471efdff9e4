Partial Class Frm_Caja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Caja))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_NomCaja = New System.Windows.Forms.TextBox()
        Me.Txt_CodCaja = New System.Windows.Forms.TextBox()
        Me.txt_serial = New System.Windows.Forms.TextBox()
        Me.txt_EncargadoCaja = New System.Windows.Forms.TextBox()
        Me.txt_CodCajaERP = New System.Windows.Forms.TextBox()
        Me.Txt_RutaTickera = New System.Windows.Forms.TextBox()
        Me.Txt_ImpresoraRecibos = New System.Windows.Forms.TextBox()
        Me.Txt_NumNCPOS = New System.Windows.Forms.TextBox()
        Me.Txt_NumSerieNCPOS = New System.Windows.Forms.TextBox()
        Me.Txt_NumFactPOS = New System.Windows.Forms.TextBox()
        Me.Txt_NumSerieFactPOS = New System.Windows.Forms.TextBox()
        Me.Txt_CodSeriePOS = New System.Windows.Forms.TextBox()
        Me.Txt_NroFinalNC = New System.Windows.Forms.TextBox()
        Me.Txt_NroActualNC = New System.Windows.Forms.TextBox()
        Me.Txt_NroInicialNC = New System.Windows.Forms.TextBox()
        Me.Txt_NumFinalFact = New System.Windows.Forms.TextBox()
        Me.Txt_NumActualFact = New System.Windows.Forms.TextBox()
        Me.Txt_NumInicialFact = New System.Windows.Forms.TextBox()
        Me.Txt_NroFinalControlFact = New System.Windows.Forms.TextBox()
        Me.Txt_NroActualControlFact = New System.Windows.Forms.TextBox()
        Me.Txt_NroInicialControlFact = New System.Windows.Forms.TextBox()
        Me.Txt_NumSerieNDPOS = New System.Windows.Forms.TextBox()
        Me.Txt_NumNDPOS = New System.Windows.Forms.TextBox()
        Me.Txt_NroInicialND = New System.Windows.Forms.TextBox()
        Me.Txt_NroActualND = New System.Windows.Forms.TextBox()
        Me.Txt_NroFinalND = New System.Windows.Forms.TextBox()
        Me.Txt_NroReciboCobro = New System.Windows.Forms.TextBox()
        Me.Txt_NroReciboAnticipo = New System.Windows.Forms.TextBox()
        Me.Txt_NroCotizacion = New System.Windows.Forms.TextBox()
        Me.Txt_NroPaseBoveda = New System.Windows.Forms.TextBox()
        Me.Txt_NroFactura_NF = New System.Windows.Forms.TextBox()
        Me.Txt_NroNC_NF = New System.Windows.Forms.TextBox()
        Me.Txt_CierreX = New System.Windows.Forms.TextBox()
        Me.Txt_CorteZ = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TapControl_Caja = New System.Windows.Forms.TabControl()
        Me.TP_General = New System.Windows.Forms.TabPage()
        Me.Chk_PasarelaPago = New System.Windows.Forms.CheckBox()
        Me.GrpBoxPasarelaPago = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GrpBox_Sitef = New System.Windows.Forms.GroupBox()
        Me.Cbo_ImpresionVoucherSitef = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Txt_PasswordSitef = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Txt_UsuarioSitef = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_CodCajaSitef = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cbo_TipoPasarela = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GrpBox_Megasoft = New System.Windows.Forms.GroupBox()
        Me.Chk_CasheaMegaSoft = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Chk_MerchantCaja = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Cbo_impresora = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cbo_ImpresoraVoucher = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cbo_Puerto = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cbo_submodeloImpresora = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Chk_RFID = New System.Windows.Forms.CheckBox()
        Me.Chk_Balanza = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Cbo_Tipo_Proceso = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Chk_IGTF = New System.Windows.Forms.CheckBox()
        Me.Lbl_NomEncargado = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Btn_BusEncargado = New System.Windows.Forms.Button()
        Me.cbo_Encargado = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbo_vendedor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbo_fecha = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbo_factura = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Btn_BusSerieSap = New System.Windows.Forms.Button()
        Me.Txt_SerieSap = New System.Windows.Forms.TextBox()
        Me.Lbl_CodUbicacion = New System.Windows.Forms.Label()
        Me.Btn_busubicacion = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_Departamento = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_BusCaja = New System.Windows.Forms.Button()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Cbo_PuertoBalanza = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Cbo_ModeloBalanza = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TP_Correlativos = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Lbl_NroControlFactActual = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_NroNDActual = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_NroFactActual = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lbl_NroNCActual = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_NC_NF = New System.Windows.Forms.Label()
        Me.Lbl_Fact_NF = New System.Windows.Forms.Label()
        Me.Lbl_PaseBobeda = New System.Windows.Forms.Label()
        Me.Lbl_Cotizacion = New System.Windows.Forms.Label()
        Me.Lbl_Anticipo = New System.Windows.Forms.Label()
        Me.Lbl_ReciboCobro = New System.Windows.Forms.Label()
        Me.Lbl_NroSeriePOS_ND = New System.Windows.Forms.Label()
        Me.Lbl_NroND_POS = New System.Windows.Forms.Label()
        Me.Lbl_CodSeriePOS = New System.Windows.Forms.Label()
        Me.Lbl_NroSeriePOS_Fact = New System.Windows.Forms.Label()
        Me.Lbl_NroFact_POS = New System.Windows.Forms.Label()
        Me.Lbl_NroSeriePOS_NC = New System.Windows.Forms.Label()
        Me.Lbl_NroNC_POS = New System.Windows.Forms.Label()
        Me.TP_FormaPago = New System.Windows.Forms.TabPage()
        Me.ToolStrip_FPago = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.txt_IdFPago = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_BusqFPago = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.txt_DescripcionFPago = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarFormaPago = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminarFormaPago = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_FormaPago = New System.Windows.Forms.DataGridView()
        Me.TP_Reintegro = New System.Windows.Forms.TabPage()
        Me.ToolStrip_FReintegro = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_ID_FormaReintegro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarFormaReintegro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_Nombre_FormaReintegro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarFormaReintegro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminarFormaReintegro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_FormaReintegro = New System.Windows.Forms.DataGridView()
        Me.TP_Almacenes = New System.Windows.Forms.TabPage()
        Me.ToolStrip_Almacenes = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.txt_IdAlmacen = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_BusqAlmacen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.txt_DescripcionAlm = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarAlmacen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminarAlmacen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_Almacen = New System.Windows.Forms.DataGridView()
        Me.TP_ListaPrecio = New System.Windows.Forms.TabPage()
        Me.ToolStrip_ListaPrecio = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodListaPrecio = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BusqListaPrecio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NomListaPrecio = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarListaPrecio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminarListaPrecio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_ListaPrecio = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.TapControl_Caja.SuspendLayout()
        Me.TP_General.SuspendLayout()
        Me.GrpBoxPasarelaPago.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GrpBox_Sitef.SuspendLayout()
        Me.GrpBox_Megasoft.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TP_Correlativos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TP_FormaPago.SuspendLayout()
        Me.ToolStrip_FPago.SuspendLayout()
        CType(Me.Grd_FormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Reintegro.SuspendLayout()
        Me.ToolStrip_FReintegro.SuspendLayout()
        CType(Me.Grd_FormaReintegro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Almacenes.SuspendLayout()
        Me.ToolStrip_Almacenes.SuspendLayout()
        CType(Me.Grd_Almacen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_ListaPrecio.SuspendLayout()
        Me.ToolStrip_ListaPrecio.SuspendLayout()
        CType(Me.Grd_ListaPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(675, 27)
        Me.ToolStrip1.TabIndex = 40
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
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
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
        Me.Btn_Eliminar.Image = My.Resources.Resources.Eliminar1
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
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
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
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 598)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(675, 25)
        Me.BindingNavigator1.TabIndex = 115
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
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel3.Text = "F4:Cancelar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel4.Text = "Esc:Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_NomCaja
        '
        Me.Txt_NomCaja.Location = New System.Drawing.Point(126, 27)
        Me.Txt_NomCaja.MaxLength = 255
        Me.Txt_NomCaja.Name = "Txt_NomCaja"
        Me.Txt_NomCaja.Size = New System.Drawing.Size(256, 20)
        Me.Txt_NomCaja.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.Txt_NomCaja, "Cantidad max 50 caracteres")
        '
        'Txt_CodCaja
        '
        Me.Txt_CodCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodCaja.Location = New System.Drawing.Point(126, 6)
        Me.Txt_CodCaja.MaxLength = 15
        Me.Txt_CodCaja.Name = "Txt_CodCaja"
        Me.Txt_CodCaja.ReadOnly = True
        Me.Txt_CodCaja.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodCaja.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.Txt_CodCaja, "Cantidad max 15 caracteres")
        '
        'txt_serial
        '
        Me.txt_serial.BackColor = System.Drawing.Color.White
        Me.txt_serial.Location = New System.Drawing.Point(120, 80)
        Me.txt_serial.MaxLength = 30
        Me.txt_serial.Name = "txt_serial"
        Me.txt_serial.Size = New System.Drawing.Size(180, 20)
        Me.txt_serial.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.txt_serial, "Cantidad max 30 caracteres")
        '
        'txt_EncargadoCaja
        '
        Me.txt_EncargadoCaja.AutoCompleteCustomSource.AddRange(New String() {"Factura", "Pedido", "Caja"})
        Me.txt_EncargadoCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_EncargadoCaja.Location = New System.Drawing.Point(533, 209)
        Me.txt_EncargadoCaja.MaxLength = 255
        Me.txt_EncargadoCaja.Name = "txt_EncargadoCaja"
        Me.txt_EncargadoCaja.ReadOnly = True
        Me.txt_EncargadoCaja.Size = New System.Drawing.Size(103, 20)
        Me.txt_EncargadoCaja.TabIndex = 220
        Me.ToolTip1.SetToolTip(Me.txt_EncargadoCaja, "Cantidad max 50 caracteres")
        Me.txt_EncargadoCaja.Visible = False
        '
        'txt_CodCajaERP
        '
        Me.txt_CodCajaERP.BackColor = System.Drawing.Color.White
        Me.txt_CodCajaERP.Location = New System.Drawing.Point(519, 6)
        Me.txt_CodCajaERP.MaxLength = 255
        Me.txt_CodCajaERP.Name = "txt_CodCajaERP"
        Me.txt_CodCajaERP.Size = New System.Drawing.Size(123, 20)
        Me.txt_CodCajaERP.TabIndex = 327
        Me.ToolTip1.SetToolTip(Me.txt_CodCajaERP, "Cantidad max 15 caracteres")
        '
        'Txt_RutaTickera
        '
        Me.Txt_RutaTickera.Location = New System.Drawing.Point(120, 122)
        Me.Txt_RutaTickera.MaxLength = 200
        Me.Txt_RutaTickera.Name = "Txt_RutaTickera"
        Me.Txt_RutaTickera.Size = New System.Drawing.Size(180, 20)
        Me.Txt_RutaTickera.TabIndex = 347
        Me.ToolTip1.SetToolTip(Me.Txt_RutaTickera, "Cantidad max 200 caracteres")
        '
        'Txt_ImpresoraRecibos
        '
        Me.Txt_ImpresoraRecibos.Location = New System.Drawing.Point(120, 101)
        Me.Txt_ImpresoraRecibos.MaxLength = 200
        Me.Txt_ImpresoraRecibos.Name = "Txt_ImpresoraRecibos"
        Me.Txt_ImpresoraRecibos.Size = New System.Drawing.Size(180, 20)
        Me.Txt_ImpresoraRecibos.TabIndex = 349
        Me.ToolTip1.SetToolTip(Me.Txt_ImpresoraRecibos, "Cantidad max 200 caracteres")
        '
        'Txt_NumNCPOS
        '
        Me.Txt_NumNCPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumNCPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumNCPOS.Location = New System.Drawing.Point(122, 100)
        Me.Txt_NumNCPOS.MaxLength = 8
        Me.Txt_NumNCPOS.Name = "Txt_NumNCPOS"
        Me.Txt_NumNCPOS.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NumNCPOS.TabIndex = 362
        Me.ToolTip1.SetToolTip(Me.Txt_NumNCPOS, "Cantidad max 8 caracteres")
        '
        'Txt_NumSerieNCPOS
        '
        Me.Txt_NumSerieNCPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumSerieNCPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumSerieNCPOS.Location = New System.Drawing.Point(122, 79)
        Me.Txt_NumSerieNCPOS.MaxLength = 15
        Me.Txt_NumSerieNCPOS.Name = "Txt_NumSerieNCPOS"
        Me.Txt_NumSerieNCPOS.Size = New System.Drawing.Size(70, 20)
        Me.Txt_NumSerieNCPOS.TabIndex = 360
        Me.ToolTip1.SetToolTip(Me.Txt_NumSerieNCPOS, "Cantidad max 15 caracteres")
        '
        'Txt_NumFactPOS
        '
        Me.Txt_NumFactPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumFactPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumFactPOS.Location = New System.Drawing.Point(122, 58)
        Me.Txt_NumFactPOS.MaxLength = 8
        Me.Txt_NumFactPOS.Name = "Txt_NumFactPOS"
        Me.Txt_NumFactPOS.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NumFactPOS.TabIndex = 358
        Me.ToolTip1.SetToolTip(Me.Txt_NumFactPOS, "Cantidad max 8 caracteres")
        '
        'Txt_NumSerieFactPOS
        '
        Me.Txt_NumSerieFactPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumSerieFactPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumSerieFactPOS.Location = New System.Drawing.Point(122, 37)
        Me.Txt_NumSerieFactPOS.MaxLength = 15
        Me.Txt_NumSerieFactPOS.Name = "Txt_NumSerieFactPOS"
        Me.Txt_NumSerieFactPOS.Size = New System.Drawing.Size(70, 20)
        Me.Txt_NumSerieFactPOS.TabIndex = 356
        Me.ToolTip1.SetToolTip(Me.Txt_NumSerieFactPOS, "Cantidad max 15 caracteres")
        '
        'Txt_CodSeriePOS
        '
        Me.Txt_CodSeriePOS.BackColor = System.Drawing.Color.White
        Me.Txt_CodSeriePOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodSeriePOS.Location = New System.Drawing.Point(122, 16)
        Me.Txt_CodSeriePOS.MaxLength = 15
        Me.Txt_CodSeriePOS.Name = "Txt_CodSeriePOS"
        Me.Txt_CodSeriePOS.Size = New System.Drawing.Size(70, 20)
        Me.Txt_CodSeriePOS.TabIndex = 354
        Me.ToolTip1.SetToolTip(Me.Txt_CodSeriePOS, "Cantidad max 15 caracteres")
        '
        'Txt_NroFinalNC
        '
        Me.Txt_NroFinalNC.BackColor = System.Drawing.Color.White
        Me.Txt_NroFinalNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroFinalNC.Location = New System.Drawing.Point(118, 160)
        Me.Txt_NroFinalNC.MaxLength = 8
        Me.Txt_NroFinalNC.Name = "Txt_NroFinalNC"
        Me.Txt_NroFinalNC.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroFinalNC.TabIndex = 346
        Me.ToolTip1.SetToolTip(Me.Txt_NroFinalNC, "Cantidad max 15 caracteres")
        '
        'Txt_NroActualNC
        '
        Me.Txt_NroActualNC.BackColor = System.Drawing.Color.White
        Me.Txt_NroActualNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroActualNC.Location = New System.Drawing.Point(118, 139)
        Me.Txt_NroActualNC.MaxLength = 8
        Me.Txt_NroActualNC.Name = "Txt_NroActualNC"
        Me.Txt_NroActualNC.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroActualNC.TabIndex = 345
        Me.ToolTip1.SetToolTip(Me.Txt_NroActualNC, "Cantidad max 15 caracteres")
        '
        'Txt_NroInicialNC
        '
        Me.Txt_NroInicialNC.BackColor = System.Drawing.Color.White
        Me.Txt_NroInicialNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroInicialNC.Location = New System.Drawing.Point(118, 118)
        Me.Txt_NroInicialNC.MaxLength = 8
        Me.Txt_NroInicialNC.Name = "Txt_NroInicialNC"
        Me.Txt_NroInicialNC.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroInicialNC.TabIndex = 344
        Me.ToolTip1.SetToolTip(Me.Txt_NroInicialNC, "Cantidad max 15 caracteres")
        '
        'Txt_NumFinalFact
        '
        Me.Txt_NumFinalFact.BackColor = System.Drawing.Color.White
        Me.Txt_NumFinalFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumFinalFact.Location = New System.Drawing.Point(118, 97)
        Me.Txt_NumFinalFact.MaxLength = 8
        Me.Txt_NumFinalFact.Name = "Txt_NumFinalFact"
        Me.Txt_NumFinalFact.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NumFinalFact.TabIndex = 343
        Me.ToolTip1.SetToolTip(Me.Txt_NumFinalFact, "Cantidad max 15 caracteres")
        '
        'Txt_NumActualFact
        '
        Me.Txt_NumActualFact.BackColor = System.Drawing.Color.White
        Me.Txt_NumActualFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumActualFact.Location = New System.Drawing.Point(118, 76)
        Me.Txt_NumActualFact.MaxLength = 8
        Me.Txt_NumActualFact.Name = "Txt_NumActualFact"
        Me.Txt_NumActualFact.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NumActualFact.TabIndex = 342
        Me.ToolTip1.SetToolTip(Me.Txt_NumActualFact, "Cantidad max 15 caracteres")
        '
        'Txt_NumInicialFact
        '
        Me.Txt_NumInicialFact.BackColor = System.Drawing.Color.White
        Me.Txt_NumInicialFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumInicialFact.Location = New System.Drawing.Point(118, 55)
        Me.Txt_NumInicialFact.MaxLength = 8
        Me.Txt_NumInicialFact.Name = "Txt_NumInicialFact"
        Me.Txt_NumInicialFact.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NumInicialFact.TabIndex = 341
        Me.ToolTip1.SetToolTip(Me.Txt_NumInicialFact, "Cantidad max 15 caracteres")
        '
        'Txt_NroFinalControlFact
        '
        Me.Txt_NroFinalControlFact.BackColor = System.Drawing.Color.White
        Me.Txt_NroFinalControlFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroFinalControlFact.Location = New System.Drawing.Point(158, 59)
        Me.Txt_NroFinalControlFact.MaxLength = 11
        Me.Txt_NroFinalControlFact.Name = "Txt_NroFinalControlFact"
        Me.Txt_NroFinalControlFact.Size = New System.Drawing.Size(135, 20)
        Me.Txt_NroFinalControlFact.TabIndex = 371
        Me.ToolTip1.SetToolTip(Me.Txt_NroFinalControlFact, "Cantidad max 15 caracteres")
        '
        'Txt_NroActualControlFact
        '
        Me.Txt_NroActualControlFact.BackColor = System.Drawing.Color.White
        Me.Txt_NroActualControlFact.Enabled = False
        Me.Txt_NroActualControlFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroActualControlFact.Location = New System.Drawing.Point(158, 38)
        Me.Txt_NroActualControlFact.MaxLength = 11
        Me.Txt_NroActualControlFact.Name = "Txt_NroActualControlFact"
        Me.Txt_NroActualControlFact.Size = New System.Drawing.Size(135, 20)
        Me.Txt_NroActualControlFact.TabIndex = 370
        Me.ToolTip1.SetToolTip(Me.Txt_NroActualControlFact, "Cantidad max 15 caracteres")
        '
        'Txt_NroInicialControlFact
        '
        Me.Txt_NroInicialControlFact.BackColor = System.Drawing.Color.White
        Me.Txt_NroInicialControlFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroInicialControlFact.Location = New System.Drawing.Point(158, 17)
        Me.Txt_NroInicialControlFact.MaxLength = 11
        Me.Txt_NroInicialControlFact.Name = "Txt_NroInicialControlFact"
        Me.Txt_NroInicialControlFact.Size = New System.Drawing.Size(135, 20)
        Me.Txt_NroInicialControlFact.TabIndex = 369
        Me.ToolTip1.SetToolTip(Me.Txt_NroInicialControlFact, "Cantidad max 15 caracteres")
        '
        'Txt_NumSerieNDPOS
        '
        Me.Txt_NumSerieNDPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumSerieNDPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumSerieNDPOS.Location = New System.Drawing.Point(122, 121)
        Me.Txt_NumSerieNDPOS.MaxLength = 15
        Me.Txt_NumSerieNDPOS.Name = "Txt_NumSerieNDPOS"
        Me.Txt_NumSerieNDPOS.Size = New System.Drawing.Size(70, 20)
        Me.Txt_NumSerieNDPOS.TabIndex = 364
        Me.ToolTip1.SetToolTip(Me.Txt_NumSerieNDPOS, "Cantidad max 15 caracteres")
        '
        'Txt_NumNDPOS
        '
        Me.Txt_NumNDPOS.BackColor = System.Drawing.Color.White
        Me.Txt_NumNDPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumNDPOS.Location = New System.Drawing.Point(122, 142)
        Me.Txt_NumNDPOS.MaxLength = 8
        Me.Txt_NumNDPOS.Name = "Txt_NumNDPOS"
        Me.Txt_NumNDPOS.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NumNDPOS.TabIndex = 366
        Me.ToolTip1.SetToolTip(Me.Txt_NumNDPOS, "Cantidad max 8 caracteres")
        '
        'Txt_NroInicialND
        '
        Me.Txt_NroInicialND.BackColor = System.Drawing.Color.White
        Me.Txt_NroInicialND.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroInicialND.Location = New System.Drawing.Point(118, 181)
        Me.Txt_NroInicialND.MaxLength = 8
        Me.Txt_NroInicialND.Name = "Txt_NroInicialND"
        Me.Txt_NroInicialND.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroInicialND.TabIndex = 353
        Me.ToolTip1.SetToolTip(Me.Txt_NroInicialND, "Cantidad max 15 caracteres")
        '
        'Txt_NroActualND
        '
        Me.Txt_NroActualND.BackColor = System.Drawing.Color.White
        Me.Txt_NroActualND.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroActualND.Location = New System.Drawing.Point(118, 202)
        Me.Txt_NroActualND.MaxLength = 8
        Me.Txt_NroActualND.Name = "Txt_NroActualND"
        Me.Txt_NroActualND.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroActualND.TabIndex = 354
        Me.ToolTip1.SetToolTip(Me.Txt_NroActualND, "Cantidad max 15 caracteres")
        '
        'Txt_NroFinalND
        '
        Me.Txt_NroFinalND.BackColor = System.Drawing.Color.White
        Me.Txt_NroFinalND.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroFinalND.Location = New System.Drawing.Point(118, 223)
        Me.Txt_NroFinalND.MaxLength = 8
        Me.Txt_NroFinalND.Name = "Txt_NroFinalND"
        Me.Txt_NroFinalND.Size = New System.Drawing.Size(180, 20)
        Me.Txt_NroFinalND.TabIndex = 355
        Me.ToolTip1.SetToolTip(Me.Txt_NroFinalND, "Cantidad max 15 caracteres")
        '
        'Txt_NroReciboCobro
        '
        Me.Txt_NroReciboCobro.BackColor = System.Drawing.Color.White
        Me.Txt_NroReciboCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroReciboCobro.Location = New System.Drawing.Point(122, 205)
        Me.Txt_NroReciboCobro.MaxLength = 50
        Me.Txt_NroReciboCobro.Name = "Txt_NroReciboCobro"
        Me.Txt_NroReciboCobro.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroReciboCobro.TabIndex = 368
        Me.ToolTip1.SetToolTip(Me.Txt_NroReciboCobro, "Cantidad max 50 caracteres")
        '
        'Txt_NroReciboAnticipo
        '
        Me.Txt_NroReciboAnticipo.BackColor = System.Drawing.Color.White
        Me.Txt_NroReciboAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroReciboAnticipo.Location = New System.Drawing.Point(122, 247)
        Me.Txt_NroReciboAnticipo.MaxLength = 50
        Me.Txt_NroReciboAnticipo.Name = "Txt_NroReciboAnticipo"
        Me.Txt_NroReciboAnticipo.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroReciboAnticipo.TabIndex = 370
        Me.ToolTip1.SetToolTip(Me.Txt_NroReciboAnticipo, "Cantidad max 50 caracteres")
        '
        'Txt_NroCotizacion
        '
        Me.Txt_NroCotizacion.BackColor = System.Drawing.Color.White
        Me.Txt_NroCotizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroCotizacion.Location = New System.Drawing.Point(122, 226)
        Me.Txt_NroCotizacion.MaxLength = 50
        Me.Txt_NroCotizacion.Name = "Txt_NroCotizacion"
        Me.Txt_NroCotizacion.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroCotizacion.TabIndex = 372
        Me.ToolTip1.SetToolTip(Me.Txt_NroCotizacion, "Cantidad max 50 caracteres")
        '
        'Txt_NroPaseBoveda
        '
        Me.Txt_NroPaseBoveda.BackColor = System.Drawing.Color.White
        Me.Txt_NroPaseBoveda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroPaseBoveda.Location = New System.Drawing.Point(122, 184)
        Me.Txt_NroPaseBoveda.MaxLength = 50
        Me.Txt_NroPaseBoveda.Name = "Txt_NroPaseBoveda"
        Me.Txt_NroPaseBoveda.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroPaseBoveda.TabIndex = 374
        Me.ToolTip1.SetToolTip(Me.Txt_NroPaseBoveda, "Cantidad max 50 caracteres")
        '
        'Txt_NroFactura_NF
        '
        Me.Txt_NroFactura_NF.BackColor = System.Drawing.Color.White
        Me.Txt_NroFactura_NF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroFactura_NF.Location = New System.Drawing.Point(122, 268)
        Me.Txt_NroFactura_NF.MaxLength = 50
        Me.Txt_NroFactura_NF.Name = "Txt_NroFactura_NF"
        Me.Txt_NroFactura_NF.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroFactura_NF.TabIndex = 378
        Me.ToolTip1.SetToolTip(Me.Txt_NroFactura_NF, "Cantidad max 50 caracteres")
        '
        'Txt_NroNC_NF
        '
        Me.Txt_NroNC_NF.BackColor = System.Drawing.Color.White
        Me.Txt_NroNC_NF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NroNC_NF.Location = New System.Drawing.Point(122, 289)
        Me.Txt_NroNC_NF.MaxLength = 50
        Me.Txt_NroNC_NF.Name = "Txt_NroNC_NF"
        Me.Txt_NroNC_NF.Size = New System.Drawing.Size(153, 20)
        Me.Txt_NroNC_NF.TabIndex = 380
        Me.ToolTip1.SetToolTip(Me.Txt_NroNC_NF, "Cantidad max 50 caracteres")
        '
        'Txt_CierreX
        '
        Me.Txt_CierreX.BackColor = System.Drawing.Color.White
        Me.Txt_CierreX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CierreX.Location = New System.Drawing.Point(118, 34)
        Me.Txt_CierreX.MaxLength = 255
        Me.Txt_CierreX.Name = "Txt_CierreX"
        Me.Txt_CierreX.Size = New System.Drawing.Size(70, 20)
        Me.Txt_CierreX.TabIndex = 383
        Me.ToolTip1.SetToolTip(Me.Txt_CierreX, "Cantidad max 15 caracteres")
        '
        'Txt_CorteZ
        '
        Me.Txt_CorteZ.BackColor = System.Drawing.Color.White
        Me.Txt_CorteZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CorteZ.Location = New System.Drawing.Point(118, 13)
        Me.Txt_CorteZ.MaxLength = 8
        Me.Txt_CorteZ.Name = "Txt_CorteZ"
        Me.Txt_CorteZ.Size = New System.Drawing.Size(70, 20)
        Me.Txt_CorteZ.TabIndex = 381
        Me.ToolTip1.SetToolTip(Me.Txt_CorteZ, "Cantidad max 15 caracteres")
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 415)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(497, 17)
        Me.Mensaje.TabIndex = 155
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 12)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        '
        'TapControl_Caja
        '
        Me.TapControl_Caja.Controls.Add(Me.TP_General)
        Me.TapControl_Caja.Controls.Add(Me.TP_Correlativos)
        Me.TapControl_Caja.Controls.Add(Me.TP_FormaPago)
        Me.TapControl_Caja.Controls.Add(Me.TP_Reintegro)
        Me.TapControl_Caja.Controls.Add(Me.TP_Almacenes)
        Me.TapControl_Caja.Controls.Add(Me.TP_ListaPrecio)
        Me.TapControl_Caja.Location = New System.Drawing.Point(0, 28)
        Me.TapControl_Caja.Name = "TapControl_Caja"
        Me.TapControl_Caja.SelectedIndex = 0
        Me.TapControl_Caja.Size = New System.Drawing.Size(672, 551)
        Me.TapControl_Caja.TabIndex = 156
        '
        'TP_General
        '
        Me.TP_General.AutoScroll = True
        Me.TP_General.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_General.Controls.Add(Me.Chk_PasarelaPago)
        Me.TP_General.Controls.Add(Me.GrpBoxPasarelaPago)
        Me.TP_General.Controls.Add(Me.GroupBox5)
        Me.TP_General.Controls.Add(Me.Label36)
        Me.TP_General.Controls.Add(Me.Chk_RFID)
        Me.TP_General.Controls.Add(Me.Chk_Balanza)
        Me.TP_General.Controls.Add(Me.Label28)
        Me.TP_General.Controls.Add(Me.Cbo_Tipo_Proceso)
        Me.TP_General.Controls.Add(Me.txt_CodCajaERP)
        Me.TP_General.Controls.Add(Me.Label21)
        Me.TP_General.Controls.Add(Me.Label18)
        Me.TP_General.Controls.Add(Me.Chk_IGTF)
        Me.TP_General.Controls.Add(Me.cbo_vendedor)
        Me.TP_General.Controls.Add(Me.Label15)
        Me.TP_General.Controls.Add(Me.cbo_fecha)
        Me.TP_General.Controls.Add(Me.Label14)
        Me.TP_General.Controls.Add(Me.cbo_factura)
        Me.TP_General.Controls.Add(Me.Label13)
        Me.TP_General.Controls.Add(Me.Btn_BusSerieSap)
        Me.TP_General.Controls.Add(Me.Txt_SerieSap)
        Me.TP_General.Controls.Add(Me.Lbl_CodUbicacion)
        Me.TP_General.Controls.Add(Me.Btn_busubicacion)
        Me.TP_General.Controls.Add(Me.Label3)
        Me.TP_General.Controls.Add(Me.Txt_Departamento)
        Me.TP_General.Controls.Add(Me.Label2)
        Me.TP_General.Controls.Add(Me.Btn_BusCaja)
        Me.TP_General.Controls.Add(Me.Txt_NomCaja)
        Me.TP_General.Controls.Add(Me.Txt_CodCaja)
        Me.TP_General.Controls.Add(Me.Lbl_descripcion)
        Me.TP_General.Controls.Add(Me.Lbl_idorigen)
        Me.TP_General.Controls.Add(Me.GroupBox4)
        Me.TP_General.Location = New System.Drawing.Point(4, 22)
        Me.TP_General.Name = "TP_General"
        Me.TP_General.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_General.Size = New System.Drawing.Size(664, 525)
        Me.TP_General.TabIndex = 0
        Me.TP_General.Text = "General"
        '
        'Chk_PasarelaPago
        '
        Me.Chk_PasarelaPago.AutoSize = True
        Me.Chk_PasarelaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_PasarelaPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_PasarelaPago.Location = New System.Drawing.Point(12, 272)
        Me.Chk_PasarelaPago.Name = "Chk_PasarelaPago"
        Me.Chk_PasarelaPago.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_PasarelaPago.Size = New System.Drawing.Size(110, 17)
        Me.Chk_PasarelaPago.TabIndex = 370
        Me.Chk_PasarelaPago.Text = "Pasarela de Pago"
        Me.Chk_PasarelaPago.UseVisualStyleBackColor = True
        '
        'GrpBoxPasarelaPago
        '
        Me.GrpBoxPasarelaPago.Controls.Add(Me.GroupBox6)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.GrpBox_Sitef)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Label22)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Cbo_TipoPasarela)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.GrpBox_Megasoft)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.txt_EncargadoCaja)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Label16)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.cbo_Encargado)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Btn_BusEncargado)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Label17)
        Me.GrpBoxPasarelaPago.Controls.Add(Me.Lbl_NomEncargado)
        Me.GrpBoxPasarelaPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBoxPasarelaPago.Location = New System.Drawing.Point(6, 274)
        Me.GrpBoxPasarelaPago.Name = "GrpBoxPasarelaPago"
        Me.GrpBoxPasarelaPago.Size = New System.Drawing.Size(652, 245)
        Me.GrpBoxPasarelaPago.TabIndex = 369
        Me.GrpBoxPasarelaPago.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBoxEx2)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.TextBox3)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(322, 45)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(314, 147)
        Me.GroupBox6.TabIndex = 379
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "InstaPago"
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.DisplayMember = "Text"
        Me.ComboBoxEx2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FocusHighlightEnabled = True
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.ItemHeight = 12
        Me.ComboBoxEx2.Location = New System.Drawing.Point(115, 104)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(140, 18)
        Me.ComboBoxEx2.TabIndex = 384
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(10, 106)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 383
        Me.Label24.Text = "Tipo Login"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(115, 82)
        Me.TextBox4.MaxLength = 255
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(181, 20)
        Me.TextBox4.TabIndex = 382
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(9, 86)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(86, 13)
        Me.Label40.TabIndex = 381
        Me.Label40.Text = "Contraseña Zelle"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(115, 61)
        Me.TextBox5.MaxLength = 255
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(181, 20)
        Me.TextBox5.TabIndex = 380
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(9, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 379
        Me.Label41.Text = "ID Zelle"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FocusHighlightEnabled = True
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 12
        Me.ComboBoxEx1.Location = New System.Drawing.Point(114, 124)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(141, 18)
        Me.ComboBoxEx1.TabIndex = 377
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(9, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 13)
        Me.Label23.TabIndex = 378
        Me.Label23.Text = "Impresion Voucher"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(114, 39)
        Me.TextBox2.MaxLength = 255
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(181, 20)
        Me.TextBox2.TabIndex = 374
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(8, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 13)
        Me.Label25.TabIndex = 373
        Me.Label25.Text = "ID Cashea"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(114, 17)
        Me.TextBox3.MaxLength = 255
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(181, 20)
        Me.TextBox3.TabIndex = 372
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(8, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(101, 13)
        Me.Label32.TabIndex = 371
        Me.Label32.Text = "Url Punto InstaPago"
        '
        'GrpBox_Sitef
        '
        Me.GrpBox_Sitef.Controls.Add(Me.TextBox1)
        Me.GrpBox_Sitef.Controls.Add(Me.Label43)
        Me.GrpBox_Sitef.Controls.Add(Me.Cbo_ImpresionVoucherSitef)
        Me.GrpBox_Sitef.Controls.Add(Me.Label39)
        Me.GrpBox_Sitef.Controls.Add(Me.Txt_PasswordSitef)
        Me.GrpBox_Sitef.Controls.Add(Me.Label38)
        Me.GrpBox_Sitef.Controls.Add(Me.Txt_UsuarioSitef)
        Me.GrpBox_Sitef.Controls.Add(Me.Label37)
        Me.GrpBox_Sitef.Controls.Add(Me.Txt_CodCajaSitef)
        Me.GrpBox_Sitef.Controls.Add(Me.Label34)
        Me.GrpBox_Sitef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_Sitef.Location = New System.Drawing.Point(6, 109)
        Me.GrpBox_Sitef.Name = "GrpBox_Sitef"
        Me.GrpBox_Sitef.Size = New System.Drawing.Size(297, 130)
        Me.GrpBox_Sitef.TabIndex = 371
        Me.GrpBox_Sitef.TabStop = False
        Me.GrpBox_Sitef.Text = "Sitef"
        '
        'Cbo_ImpresionVoucherSitef
        '
        Me.Cbo_ImpresionVoucherSitef.DisplayMember = "Text"
        Me.Cbo_ImpresionVoucherSitef.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_ImpresionVoucherSitef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ImpresionVoucherSitef.FocusHighlightEnabled = True
        Me.Cbo_ImpresionVoucherSitef.FormattingEnabled = True
        Me.Cbo_ImpresionVoucherSitef.ItemHeight = 12
        Me.Cbo_ImpresionVoucherSitef.Location = New System.Drawing.Point(107, 104)
        Me.Cbo_ImpresionVoucherSitef.Name = "Cbo_ImpresionVoucherSitef"
        Me.Cbo_ImpresionVoucherSitef.Size = New System.Drawing.Size(141, 18)
        Me.Cbo_ImpresionVoucherSitef.TabIndex = 377
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(8, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(94, 13)
        Me.Label39.TabIndex = 378
        Me.Label39.Text = "Impresion Voucher"
        '
        'Txt_PasswordSitef
        '
        Me.Txt_PasswordSitef.BackColor = System.Drawing.Color.White
        Me.Txt_PasswordSitef.Location = New System.Drawing.Point(107, 61)
        Me.Txt_PasswordSitef.MaxLength = 255
        Me.Txt_PasswordSitef.Name = "Txt_PasswordSitef"
        Me.Txt_PasswordSitef.Size = New System.Drawing.Size(181, 20)
        Me.Txt_PasswordSitef.TabIndex = 376
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(8, 65)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(85, 13)
        Me.Label38.TabIndex = 375
        Me.Label38.Text = "Contraseña Sitef"
        '
        'Txt_UsuarioSitef
        '
        Me.Txt_UsuarioSitef.BackColor = System.Drawing.Color.White
        Me.Txt_UsuarioSitef.Location = New System.Drawing.Point(107, 40)
        Me.Txt_UsuarioSitef.MaxLength = 255
        Me.Txt_UsuarioSitef.Name = "Txt_UsuarioSitef"
        Me.Txt_UsuarioSitef.Size = New System.Drawing.Size(181, 20)
        Me.Txt_UsuarioSitef.TabIndex = 374
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(8, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 13)
        Me.Label37.TabIndex = 373
        Me.Label37.Text = "Usuario Sitef"
        '
        'Txt_CodCajaSitef
        '
        Me.Txt_CodCajaSitef.BackColor = System.Drawing.Color.White
        Me.Txt_CodCajaSitef.Location = New System.Drawing.Point(107, 19)
        Me.Txt_CodCajaSitef.MaxLength = 255
        Me.Txt_CodCajaSitef.Name = "Txt_CodCajaSitef"
        Me.Txt_CodCajaSitef.Size = New System.Drawing.Size(181, 20)
        Me.Txt_CodCajaSitef.TabIndex = 372
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(8, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 13)
        Me.Label34.TabIndex = 371
        Me.Label34.Text = "Cod. Caja Sitef"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(6, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 13)
        Me.Label22.TabIndex = 343
        Me.Label22.Text = "Tipo Pasarela"
        '
        'Cbo_TipoPasarela
        '
        Me.Cbo_TipoPasarela.DisplayMember = "Text"
        Me.Cbo_TipoPasarela.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_TipoPasarela.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoPasarela.FocusHighlightEnabled = True
        Me.Cbo_TipoPasarela.FormattingEnabled = True
        Me.Cbo_TipoPasarela.ItemHeight = 12
        Me.Cbo_TipoPasarela.Location = New System.Drawing.Point(107, 24)
        Me.Cbo_TipoPasarela.Name = "Cbo_TipoPasarela"
        Me.Cbo_TipoPasarela.Size = New System.Drawing.Size(167, 18)
        Me.Cbo_TipoPasarela.TabIndex = 324
        '
        'GrpBox_Megasoft
        '
        Me.GrpBox_Megasoft.Controls.Add(Me.Chk_CasheaMegaSoft)
        Me.GrpBox_Megasoft.Controls.Add(Me.Label20)
        Me.GrpBox_Megasoft.Controls.Add(Me.Chk_MerchantCaja)
        Me.GrpBox_Megasoft.Controls.Add(Me.Label26)
        Me.GrpBox_Megasoft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_Megasoft.Location = New System.Drawing.Point(6, 45)
        Me.GrpBox_Megasoft.Name = "GrpBox_Megasoft"
        Me.GrpBox_Megasoft.Size = New System.Drawing.Size(297, 60)
        Me.GrpBox_Megasoft.TabIndex = 368
        Me.GrpBox_Megasoft.TabStop = False
        Me.GrpBox_Megasoft.Text = "Merchant"
        '
        'Chk_CasheaMegaSoft
        '
        Me.Chk_CasheaMegaSoft.AutoSize = True
        Me.Chk_CasheaMegaSoft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CasheaMegaSoft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CasheaMegaSoft.Location = New System.Drawing.Point(109, 38)
        Me.Chk_CasheaMegaSoft.Name = "Chk_CasheaMegaSoft"
        Me.Chk_CasheaMegaSoft.Size = New System.Drawing.Size(15, 14)
        Me.Chk_CasheaMegaSoft.TabIndex = 366
        Me.Chk_CasheaMegaSoft.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(6, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 13)
        Me.Label20.TabIndex = 367
        Me.Label20.Text = "Cashea MegaSoft"
        '
        'Chk_MerchantCaja
        '
        Me.Chk_MerchantCaja.AutoSize = True
        Me.Chk_MerchantCaja.Enabled = False
        Me.Chk_MerchantCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MerchantCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_MerchantCaja.Location = New System.Drawing.Point(109, 18)
        Me.Chk_MerchantCaja.Name = "Chk_MerchantCaja"
        Me.Chk_MerchantCaja.Size = New System.Drawing.Size(15, 14)
        Me.Chk_MerchantCaja.TabIndex = 341
        Me.Chk_MerchantCaja.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 13)
        Me.Label26.TabIndex = 342
        Me.Label26.Text = "Merchant"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Cbo_impresora)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Cbo_ImpresoraVoucher)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Cbo_Puerto)
        Me.GroupBox5.Controls.Add(Me.txt_serial)
        Me.GroupBox5.Controls.Add(Me.Txt_ImpresoraRecibos)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Txt_RutaTickera)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.cbo_submodeloImpresora)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 93)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(309, 175)
        Me.GroupBox5.TabIndex = 367
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Impresoras"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Modelo impresora"
        '
        'Cbo_impresora
        '
        Me.Cbo_impresora.DisplayMember = "Text"
        Me.Cbo_impresora.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_impresora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_impresora.FocusHighlightEnabled = True
        Me.Cbo_impresora.FormattingEnabled = True
        Me.Cbo_impresora.ItemHeight = 14
        Me.Cbo_impresora.Location = New System.Drawing.Point(120, 16)
        Me.Cbo_impresora.Name = "Cbo_impresora"
        Me.Cbo_impresora.Size = New System.Drawing.Size(180, 20)
        Me.Cbo_impresora.TabIndex = 185
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(6, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "Puerto impresora"
        '
        'Cbo_ImpresoraVoucher
        '
        Me.Cbo_ImpresoraVoucher.DisplayMember = "Text"
        Me.Cbo_ImpresoraVoucher.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_ImpresoraVoucher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ImpresoraVoucher.FocusHighlightEnabled = True
        Me.Cbo_ImpresoraVoucher.FormattingEnabled = True
        Me.Cbo_ImpresoraVoucher.ItemHeight = 12
        Me.Cbo_ImpresoraVoucher.Location = New System.Drawing.Point(120, 143)
        Me.Cbo_ImpresoraVoucher.Name = "Cbo_ImpresoraVoucher"
        Me.Cbo_ImpresoraVoucher.Size = New System.Drawing.Size(180, 18)
        Me.Cbo_ImpresoraVoucher.TabIndex = 324
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(6, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 365
        Me.Label9.Text = "Tipo Imp. Voucher"
        '
        'Cbo_Puerto
        '
        Me.Cbo_Puerto.DisplayMember = "Text"
        Me.Cbo_Puerto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Puerto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Puerto.FocusHighlightEnabled = True
        Me.Cbo_Puerto.FormattingEnabled = True
        Me.Cbo_Puerto.ItemHeight = 14
        Me.Cbo_Puerto.Location = New System.Drawing.Point(120, 58)
        Me.Cbo_Puerto.Name = "Cbo_Puerto"
        Me.Cbo_Puerto.Size = New System.Drawing.Size(70, 20)
        Me.Cbo_Puerto.TabIndex = 192
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 209
        Me.Label11.Text = "Serial Impresora"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(6, 105)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(113, 13)
        Me.Label30.TabIndex = 350
        Me.Label30.Text = "Impresora de Reportes"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(6, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 13)
        Me.Label27.TabIndex = 344
        Me.Label27.Text = "SubModelo imp."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(6, 126)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 13)
        Me.Label29.TabIndex = 348
        Me.Label29.Text = "Impresora de Voucher"
        '
        'cbo_submodeloImpresora
        '
        Me.cbo_submodeloImpresora.DisplayMember = "Text"
        Me.cbo_submodeloImpresora.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_submodeloImpresora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_submodeloImpresora.FocusHighlightEnabled = True
        Me.cbo_submodeloImpresora.FormattingEnabled = True
        Me.cbo_submodeloImpresora.ItemHeight = 14
        Me.cbo_submodeloImpresora.Location = New System.Drawing.Point(120, 37)
        Me.cbo_submodeloImpresora.Name = "cbo_submodeloImpresora"
        Me.cbo_submodeloImpresora.Size = New System.Drawing.Size(115, 20)
        Me.cbo_submodeloImpresora.TabIndex = 343
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(420, 134)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 13)
        Me.Label36.TabIndex = 362
        Me.Label36.Text = "RFID Conectado"
        '
        'Chk_RFID
        '
        Me.Chk_RFID.AutoSize = True
        Me.Chk_RFID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_RFID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_RFID.Location = New System.Drawing.Point(519, 134)
        Me.Chk_RFID.Name = "Chk_RFID"
        Me.Chk_RFID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_RFID.Size = New System.Drawing.Size(15, 14)
        Me.Chk_RFID.TabIndex = 361
        Me.Chk_RFID.UseVisualStyleBackColor = True
        '
        'Chk_Balanza
        '
        Me.Chk_Balanza.AutoSize = True
        Me.Chk_Balanza.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Balanza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Balanza.Location = New System.Drawing.Point(333, 193)
        Me.Chk_Balanza.Name = "Chk_Balanza"
        Me.Chk_Balanza.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_Balanza.Size = New System.Drawing.Size(116, 17)
        Me.Chk_Balanza.TabIndex = 353
        Me.Chk_Balanza.Text = "Balanza conectada"
        Me.Chk_Balanza.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(420, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 346
        Me.Label28.Text = "Tipo "
        '
        'Cbo_Tipo_Proceso
        '
        Me.Cbo_Tipo_Proceso.AutoCompleteCustomSource.AddRange(New String() {"Factura", "Pedido", "Caja"})
        Me.Cbo_Tipo_Proceso.DisplayMember = "Text"
        Me.Cbo_Tipo_Proceso.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Tipo_Proceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tipo_Proceso.FocusHighlightEnabled = True
        Me.Cbo_Tipo_Proceso.FormattingEnabled = True
        Me.Cbo_Tipo_Proceso.ItemHeight = 12
        Me.Cbo_Tipo_Proceso.Location = New System.Drawing.Point(519, 27)
        Me.Cbo_Tipo_Proceso.Name = "Cbo_Tipo_Proceso"
        Me.Cbo_Tipo_Proceso.Size = New System.Drawing.Size(123, 18)
        Me.Cbo_Tipo_Proceso.TabIndex = 345
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(420, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 13)
        Me.Label21.TabIndex = 326
        Me.Label21.Text = "Cod. Caja ERP"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(420, 110)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 317
        Me.Label18.Text = "IGTF"
        '
        'Chk_IGTF
        '
        Me.Chk_IGTF.AutoSize = True
        Me.Chk_IGTF.Enabled = False
        Me.Chk_IGTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_IGTF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_IGTF.Location = New System.Drawing.Point(519, 110)
        Me.Chk_IGTF.Name = "Chk_IGTF"
        Me.Chk_IGTF.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IGTF.TabIndex = 316
        Me.Chk_IGTF.UseVisualStyleBackColor = True
        '
        'Lbl_NomEncargado
        '
        Me.Lbl_NomEncargado.AutoSize = True
        Me.Lbl_NomEncargado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_NomEncargado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomEncargado.Location = New System.Drawing.Point(546, 211)
        Me.Lbl_NomEncargado.Name = "Lbl_NomEncargado"
        Me.Lbl_NomEncargado.Size = New System.Drawing.Size(11, 13)
        Me.Lbl_NomEncargado.TabIndex = 221
        Me.Lbl_NomEncargado.Text = "-"
        Me.Lbl_NomEncargado.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(430, 212)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 13)
        Me.Label17.TabIndex = 219
        Me.Label17.Text = "Encargado asignado"
        Me.Label17.Visible = False
        '
        'Btn_BusEncargado
        '
        Me.Btn_BusEncargado.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusEncargado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BusEncargado.Location = New System.Drawing.Point(490, 208)
        Me.Btn_BusEncargado.Name = "Btn_BusEncargado"
        Me.Btn_BusEncargado.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BusEncargado.TabIndex = 218
        Me.Btn_BusEncargado.UseVisualStyleBackColor = True
        Me.Btn_BusEncargado.Visible = False
        '
        'cbo_Encargado
        '
        Me.cbo_Encargado.DisplayMember = "Text"
        Me.cbo_Encargado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Encargado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Encargado.FocusHighlightEnabled = True
        Me.cbo_Encargado.FormattingEnabled = True
        Me.cbo_Encargado.ItemHeight = 12
        Me.cbo_Encargado.Location = New System.Drawing.Point(422, 209)
        Me.cbo_Encargado.Name = "cbo_Encargado"
        Me.cbo_Encargado.Size = New System.Drawing.Size(70, 18)
        Me.cbo_Encargado.TabIndex = 217
        Me.cbo_Encargado.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(319, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 216
        Me.Label16.Text = "Asignar Encargado"
        Me.Label16.Visible = False
        '
        'cbo_vendedor
        '
        Me.cbo_vendedor.DisplayMember = "Text"
        Me.cbo_vendedor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_vendedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_vendedor.FocusHighlightEnabled = True
        Me.cbo_vendedor.FormattingEnabled = True
        Me.cbo_vendedor.ItemHeight = 12
        Me.cbo_vendedor.Location = New System.Drawing.Point(519, 65)
        Me.cbo_vendedor.Name = "cbo_vendedor"
        Me.cbo_vendedor.Size = New System.Drawing.Size(70, 18)
        Me.cbo_vendedor.TabIndex = 214
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(420, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 13)
        Me.Label15.TabIndex = 215
        Me.Label15.Text = "Solicitar Vendedor"
        '
        'cbo_fecha
        '
        Me.cbo_fecha.DisplayMember = "Text"
        Me.cbo_fecha.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_fecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_fecha.FocusHighlightEnabled = True
        Me.cbo_fecha.FormattingEnabled = True
        Me.cbo_fecha.ItemHeight = 12
        Me.cbo_fecha.Location = New System.Drawing.Point(519, 84)
        Me.cbo_fecha.Name = "cbo_fecha"
        Me.cbo_fecha.Size = New System.Drawing.Size(70, 18)
        Me.cbo_fecha.TabIndex = 212
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(420, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 13)
        Me.Label14.TabIndex = 213
        Me.Label14.Text = "Validar Fecha Nac."
        '
        'cbo_factura
        '
        Me.cbo_factura.DisplayMember = "Text"
        Me.cbo_factura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_factura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_factura.FocusHighlightEnabled = True
        Me.cbo_factura.FormattingEnabled = True
        Me.cbo_factura.ItemHeight = 12
        Me.cbo_factura.Location = New System.Drawing.Point(519, 46)
        Me.cbo_factura.Name = "cbo_factura"
        Me.cbo_factura.Size = New System.Drawing.Size(70, 18)
        Me.cbo_factura.TabIndex = 210
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(420, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 211
        Me.Label13.Text = "Factura a crédito"
        '
        'Btn_BusSerieSap
        '
        Me.Btn_BusSerieSap.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusSerieSap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BusSerieSap.Location = New System.Drawing.Point(306, 69)
        Me.Btn_BusSerieSap.Name = "Btn_BusSerieSap"
        Me.Btn_BusSerieSap.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BusSerieSap.TabIndex = 198
        Me.Btn_BusSerieSap.UseVisualStyleBackColor = True
        '
        'Txt_SerieSap
        '
        Me.Txt_SerieSap.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_SerieSap.Location = New System.Drawing.Point(126, 69)
        Me.Txt_SerieSap.MaxLength = 255
        Me.Txt_SerieSap.Name = "Txt_SerieSap"
        Me.Txt_SerieSap.ReadOnly = True
        Me.Txt_SerieSap.Size = New System.Drawing.Size(180, 20)
        Me.Txt_SerieSap.TabIndex = 183
        '
        'Lbl_CodUbicacion
        '
        Me.Lbl_CodUbicacion.AutoSize = True
        Me.Lbl_CodUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Lbl_CodUbicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CodUbicacion.Location = New System.Drawing.Point(300, 48)
        Me.Lbl_CodUbicacion.Name = "Lbl_CodUbicacion"
        Me.Lbl_CodUbicacion.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_CodUbicacion.TabIndex = 197
        '
        'Btn_busubicacion
        '
        Me.Btn_busubicacion.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_busubicacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_busubicacion.Location = New System.Drawing.Point(306, 48)
        Me.Btn_busubicacion.Name = "Btn_busubicacion"
        Me.Btn_busubicacion.Size = New System.Drawing.Size(20, 19)
        Me.Btn_busubicacion.TabIndex = 196
        Me.Btn_busubicacion.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 195
        Me.Label3.Text = "Departamento"
        '
        'Txt_Departamento
        '
        Me.Txt_Departamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Departamento.Location = New System.Drawing.Point(126, 48)
        Me.Txt_Departamento.MaxLength = 255
        Me.Txt_Departamento.Name = "Txt_Departamento"
        Me.Txt_Departamento.ReadOnly = True
        Me.Txt_Departamento.Size = New System.Drawing.Size(180, 20)
        Me.Txt_Departamento.TabIndex = 182
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 194
        Me.Label2.Text = "Serie SAP"
        '
        'Btn_BusCaja
        '
        Me.Btn_BusCaja.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusCaja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BusCaja.Location = New System.Drawing.Point(246, 6)
        Me.Btn_BusCaja.Name = "Btn_BusCaja"
        Me.Btn_BusCaja.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BusCaja.TabIndex = 193
        Me.Btn_BusCaja.UseVisualStyleBackColor = True
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(9, 31)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_descripcion.TabIndex = 181
        Me.Lbl_descripcion.Text = "Descripción"
        '
        'Lbl_idorigen
        '
        Me.Lbl_idorigen.AutoSize = True
        Me.Lbl_idorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_idorigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idorigen.Location = New System.Drawing.Point(9, 10)
        Me.Lbl_idorigen.Name = "Lbl_idorigen"
        Me.Lbl_idorigen.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idorigen.TabIndex = 178
        Me.Lbl_idorigen.Text = "Código"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Cbo_PuertoBalanza)
        Me.GroupBox4.Controls.Add(Me.Cbo_ModeloBalanza)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(328, 196)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(330, 72)
        Me.GroupBox4.TabIndex = 366
        Me.GroupBox4.TabStop = False
        '
        'Cbo_PuertoBalanza
        '
        Me.Cbo_PuertoBalanza.DisplayMember = "Text"
        Me.Cbo_PuertoBalanza.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_PuertoBalanza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_PuertoBalanza.FocusHighlightEnabled = True
        Me.Cbo_PuertoBalanza.FormattingEnabled = True
        Me.Cbo_PuertoBalanza.ItemHeight = 12
        Me.Cbo_PuertoBalanza.Location = New System.Drawing.Point(108, 20)
        Me.Cbo_PuertoBalanza.Name = "Cbo_PuertoBalanza"
        Me.Cbo_PuertoBalanza.Size = New System.Drawing.Size(70, 18)
        Me.Cbo_PuertoBalanza.TabIndex = 351
        '
        'Cbo_ModeloBalanza
        '
        Me.Cbo_ModeloBalanza.DisplayMember = "Text"
        Me.Cbo_ModeloBalanza.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_ModeloBalanza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ModeloBalanza.FocusHighlightEnabled = True
        Me.Cbo_ModeloBalanza.FormattingEnabled = True
        Me.Cbo_ModeloBalanza.ItemHeight = 12
        Me.Cbo_ModeloBalanza.Location = New System.Drawing.Point(108, 39)
        Me.Cbo_ModeloBalanza.Name = "Cbo_ModeloBalanza"
        Me.Cbo_ModeloBalanza.Size = New System.Drawing.Size(181, 18)
        Me.Cbo_ModeloBalanza.TabIndex = 363
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(9, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(79, 13)
        Me.Label31.TabIndex = 352
        Me.Label31.Text = "Puerto Balanza"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(9, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 364
        Me.Label6.Text = "Modelo Balanza"
        '
        'TP_Correlativos
        '
        Me.TP_Correlativos.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Correlativos.Controls.Add(Me.GroupBox3)
        Me.TP_Correlativos.Controls.Add(Me.GroupBox2)
        Me.TP_Correlativos.Controls.Add(Me.GroupBox1)
        Me.TP_Correlativos.Location = New System.Drawing.Point(4, 22)
        Me.TP_Correlativos.Name = "TP_Correlativos"
        Me.TP_Correlativos.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Correlativos.Size = New System.Drawing.Size(664, 525)
        Me.TP_Correlativos.TabIndex = 4
        Me.TP_Correlativos.Text = "Correlativos"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Txt_NroInicialControlFact)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Txt_NroActualControlFact)
        Me.GroupBox3.Controls.Add(Me.Lbl_NroControlFactActual)
        Me.GroupBox3.Controls.Add(Me.Txt_NroFinalControlFact)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(323, 276)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(311, 230)
        Me.GroupBox3.TabIndex = 383
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Correlativo de Control Forma Libre"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(6, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 13)
        Me.Label35.TabIndex = 372
        Me.Label35.Text = "Nro.Incial Control "
        '
        'Lbl_NroControlFactActual
        '
        Me.Lbl_NroControlFactActual.AutoSize = True
        Me.Lbl_NroControlFactActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroControlFactActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroControlFactActual.Location = New System.Drawing.Point(6, 42)
        Me.Lbl_NroControlFactActual.Name = "Lbl_NroControlFactActual"
        Me.Lbl_NroControlFactActual.Size = New System.Drawing.Size(94, 13)
        Me.Lbl_NroControlFactActual.TabIndex = 373
        Me.Lbl_NroControlFactActual.Tag = "4"
        Me.Lbl_NroControlFactActual.Text = "Nro.Actual Control "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(6, 63)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(87, 13)
        Me.Label33.TabIndex = 374
        Me.Label33.Text = "Nro.Final Control "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Txt_CierreX)
        Me.GroupBox2.Controls.Add(Me.Txt_NroInicialND)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Txt_CorteZ)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Txt_NroActualND)
        Me.GroupBox2.Controls.Add(Me.Lbl_NroNDActual)
        Me.GroupBox2.Controls.Add(Me.Txt_NroFinalND)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Txt_NumInicialFact)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Txt_NumActualFact)
        Me.GroupBox2.Controls.Add(Me.Lbl_NroFactActual)
        Me.GroupBox2.Controls.Add(Me.Txt_NumFinalFact)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Txt_NroInicialNC)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Txt_NroActualNC)
        Me.GroupBox2.Controls.Add(Me.Lbl_NroNCActual)
        Me.GroupBox2.Controls.Add(Me.Txt_NroFinalNC)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(323, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(311, 264)
        Me.GroupBox2.TabIndex = 382
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Correlativo Fiscal"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(6, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 384
        Me.Label19.Text = "Cierre X"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(6, 185)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(68, 13)
        Me.Label42.TabIndex = 356
        Me.Label42.Text = "Nro.Incial ND"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 382
        Me.Label1.Text = "Corte Z"
        '
        'Lbl_NroNDActual
        '
        Me.Lbl_NroNDActual.AutoSize = True
        Me.Lbl_NroNDActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroNDActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroNDActual.Location = New System.Drawing.Point(6, 206)
        Me.Lbl_NroNDActual.Name = "Lbl_NroNDActual"
        Me.Lbl_NroNDActual.Size = New System.Drawing.Size(73, 13)
        Me.Lbl_NroNDActual.TabIndex = 357
        Me.Lbl_NroNDActual.Tag = "3"
        Me.Lbl_NroNDActual.Text = "Nro.Actual ND"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(6, 227)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(66, 13)
        Me.Label44.TabIndex = 358
        Me.Label44.Text = "Nro.Final ND"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 347
        Me.Label5.Text = "Nro.Incial factura"
        '
        'Lbl_NroFactActual
        '
        Me.Lbl_NroFactActual.AutoSize = True
        Me.Lbl_NroFactActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroFactActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroFactActual.Location = New System.Drawing.Point(6, 80)
        Me.Lbl_NroFactActual.Name = "Lbl_NroFactActual"
        Me.Lbl_NroFactActual.Size = New System.Drawing.Size(90, 13)
        Me.Lbl_NroFactActual.TabIndex = 348
        Me.Lbl_NroFactActual.Tag = "1"
        Me.Lbl_NroFactActual.Text = "Nro.Actual factura"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 349
        Me.Label7.Text = "Nro.Final factura"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 350
        Me.Label10.Text = "Nro.Incial NC"
        '
        'Lbl_NroNCActual
        '
        Me.Lbl_NroNCActual.AutoSize = True
        Me.Lbl_NroNCActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroNCActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroNCActual.Location = New System.Drawing.Point(6, 143)
        Me.Lbl_NroNCActual.Name = "Lbl_NroNCActual"
        Me.Lbl_NroNCActual.Size = New System.Drawing.Size(72, 13)
        Me.Lbl_NroNCActual.TabIndex = 351
        Me.Lbl_NroNCActual.Tag = "2"
        Me.Lbl_NroNCActual.Text = "Nro.Actual NC"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 352
        Me.Label8.Text = "Nro.Final NC"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_NC_NF)
        Me.GroupBox1.Controls.Add(Me.Txt_NroNC_NF)
        Me.GroupBox1.Controls.Add(Me.Lbl_Fact_NF)
        Me.GroupBox1.Controls.Add(Me.Txt_NroFactura_NF)
        Me.GroupBox1.Controls.Add(Me.Lbl_PaseBobeda)
        Me.GroupBox1.Controls.Add(Me.Txt_NroPaseBoveda)
        Me.GroupBox1.Controls.Add(Me.Lbl_Cotizacion)
        Me.GroupBox1.Controls.Add(Me.Txt_NroCotizacion)
        Me.GroupBox1.Controls.Add(Me.Lbl_Anticipo)
        Me.GroupBox1.Controls.Add(Me.Txt_NroReciboAnticipo)
        Me.GroupBox1.Controls.Add(Me.Lbl_ReciboCobro)
        Me.GroupBox1.Controls.Add(Me.Txt_NroReciboCobro)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroSeriePOS_ND)
        Me.GroupBox1.Controls.Add(Me.Txt_NumSerieNDPOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroND_POS)
        Me.GroupBox1.Controls.Add(Me.Txt_NumNDPOS)
        Me.GroupBox1.Controls.Add(Me.Txt_CodSeriePOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_CodSeriePOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroSeriePOS_Fact)
        Me.GroupBox1.Controls.Add(Me.Txt_NumSerieFactPOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroFact_POS)
        Me.GroupBox1.Controls.Add(Me.Txt_NumFactPOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroSeriePOS_NC)
        Me.GroupBox1.Controls.Add(Me.Txt_NumSerieNCPOS)
        Me.GroupBox1.Controls.Add(Me.Lbl_NroNC_POS)
        Me.GroupBox1.Controls.Add(Me.Txt_NumNCPOS)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 496)
        Me.GroupBox1.TabIndex = 381
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Correlativo Inteno"
        '
        'Lbl_NC_NF
        '
        Me.Lbl_NC_NF.AutoSize = True
        Me.Lbl_NC_NF.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NC_NF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NC_NF.Location = New System.Drawing.Point(6, 293)
        Me.Lbl_NC_NF.Name = "Lbl_NC_NF"
        Me.Lbl_NC_NF.Size = New System.Drawing.Size(97, 13)
        Me.Lbl_NC_NF.TabIndex = 379
        Me.Lbl_NC_NF.Tag = "14"
        Me.Lbl_NC_NF.Text = "Nro.NotaCredito NF"
        '
        'Lbl_Fact_NF
        '
        Me.Lbl_Fact_NF.AutoSize = True
        Me.Lbl_Fact_NF.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Fact_NF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Fact_NF.Location = New System.Drawing.Point(6, 273)
        Me.Lbl_Fact_NF.Name = "Lbl_Fact_NF"
        Me.Lbl_Fact_NF.Size = New System.Drawing.Size(77, 13)
        Me.Lbl_Fact_NF.TabIndex = 377
        Me.Lbl_Fact_NF.Tag = "13"
        Me.Lbl_Fact_NF.Text = "Nro.Factura NF"
        '
        'Lbl_PaseBobeda
        '
        Me.Lbl_PaseBobeda.AutoSize = True
        Me.Lbl_PaseBobeda.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_PaseBobeda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PaseBobeda.Location = New System.Drawing.Point(6, 188)
        Me.Lbl_PaseBobeda.Name = "Lbl_PaseBobeda"
        Me.Lbl_PaseBobeda.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_PaseBobeda.TabIndex = 373
        Me.Lbl_PaseBobeda.Tag = "8"
        Me.Lbl_PaseBobeda.Text = "Nro.Pase a boveda"
        '
        'Lbl_Cotizacion
        '
        Me.Lbl_Cotizacion.AutoSize = True
        Me.Lbl_Cotizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Cotizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Cotizacion.Location = New System.Drawing.Point(6, 230)
        Me.Lbl_Cotizacion.Name = "Lbl_Cotizacion"
        Me.Lbl_Cotizacion.Size = New System.Drawing.Size(74, 13)
        Me.Lbl_Cotizacion.TabIndex = 371
        Me.Lbl_Cotizacion.Tag = "10"
        Me.Lbl_Cotizacion.Text = "Nro.Cotizacion"
        '
        'Lbl_Anticipo
        '
        Me.Lbl_Anticipo.AutoSize = True
        Me.Lbl_Anticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Anticipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Anticipo.Location = New System.Drawing.Point(6, 251)
        Me.Lbl_Anticipo.Name = "Lbl_Anticipo"
        Me.Lbl_Anticipo.Size = New System.Drawing.Size(113, 13)
        Me.Lbl_Anticipo.TabIndex = 369
        Me.Lbl_Anticipo.Tag = "11"
        Me.Lbl_Anticipo.Text = "Nro.Recibo de Anticipo"
        '
        'Lbl_ReciboCobro
        '
        Me.Lbl_ReciboCobro.AutoSize = True
        Me.Lbl_ReciboCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_ReciboCobro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ReciboCobro.Location = New System.Drawing.Point(6, 209)
        Me.Lbl_ReciboCobro.Name = "Lbl_ReciboCobro"
        Me.Lbl_ReciboCobro.Size = New System.Drawing.Size(104, 13)
        Me.Lbl_ReciboCobro.TabIndex = 367
        Me.Lbl_ReciboCobro.Tag = "9"
        Me.Lbl_ReciboCobro.Text = "Nro.Recibo de Cobro"
        '
        'Lbl_NroSeriePOS_ND
        '
        Me.Lbl_NroSeriePOS_ND.AutoSize = True
        Me.Lbl_NroSeriePOS_ND.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroSeriePOS_ND.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroSeriePOS_ND.Location = New System.Drawing.Point(6, 125)
        Me.Lbl_NroSeriePOS_ND.Name = "Lbl_NroSeriePOS_ND"
        Me.Lbl_NroSeriePOS_ND.Size = New System.Drawing.Size(93, 13)
        Me.Lbl_NroSeriePOS_ND.TabIndex = 363
        Me.Lbl_NroSeriePOS_ND.Tag = "4"
        Me.Lbl_NroSeriePOS_ND.Text = "Nro.Serie ND POS"
        '
        'Lbl_NroND_POS
        '
        Me.Lbl_NroND_POS.AutoSize = True
        Me.Lbl_NroND_POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroND_POS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroND_POS.Location = New System.Drawing.Point(6, 146)
        Me.Lbl_NroND_POS.Name = "Lbl_NroND_POS"
        Me.Lbl_NroND_POS.Size = New System.Drawing.Size(104, 13)
        Me.Lbl_NroND_POS.TabIndex = 365
        Me.Lbl_NroND_POS.Tag = "7"
        Me.Lbl_NroND_POS.Text = "Nro.NotaDebito POS"
        '
        'Lbl_CodSeriePOS
        '
        Me.Lbl_CodSeriePOS.AutoSize = True
        Me.Lbl_CodSeriePOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_CodSeriePOS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CodSeriePOS.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_CodSeriePOS.Name = "Lbl_CodSeriePOS"
        Me.Lbl_CodSeriePOS.Size = New System.Drawing.Size(78, 13)
        Me.Lbl_CodSeriePOS.TabIndex = 353
        Me.Lbl_CodSeriePOS.Tag = "1"
        Me.Lbl_CodSeriePOS.Text = "Cod.Serie POS"
        '
        'Lbl_NroSeriePOS_Fact
        '
        Me.Lbl_NroSeriePOS_Fact.AutoSize = True
        Me.Lbl_NroSeriePOS_Fact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroSeriePOS_Fact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroSeriePOS_Fact.Location = New System.Drawing.Point(6, 41)
        Me.Lbl_NroSeriePOS_Fact.Name = "Lbl_NroSeriePOS_Fact"
        Me.Lbl_NroSeriePOS_Fact.Size = New System.Drawing.Size(101, 13)
        Me.Lbl_NroSeriePOS_Fact.TabIndex = 355
        Me.Lbl_NroSeriePOS_Fact.Tag = "2"
        Me.Lbl_NroSeriePOS_Fact.Text = "Nro.Serie Fact. POS"
        '
        'Lbl_NroFact_POS
        '
        Me.Lbl_NroFact_POS.AutoSize = True
        Me.Lbl_NroFact_POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroFact_POS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroFact_POS.Location = New System.Drawing.Point(6, 62)
        Me.Lbl_NroFact_POS.Name = "Lbl_NroFact_POS"
        Me.Lbl_NroFact_POS.Size = New System.Drawing.Size(86, 13)
        Me.Lbl_NroFact_POS.TabIndex = 357
        Me.Lbl_NroFact_POS.Tag = "5"
        Me.Lbl_NroFact_POS.Text = "Nro.Factura POS"
        '
        'Lbl_NroSeriePOS_NC
        '
        Me.Lbl_NroSeriePOS_NC.AutoSize = True
        Me.Lbl_NroSeriePOS_NC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroSeriePOS_NC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroSeriePOS_NC.Location = New System.Drawing.Point(6, 83)
        Me.Lbl_NroSeriePOS_NC.Name = "Lbl_NroSeriePOS_NC"
        Me.Lbl_NroSeriePOS_NC.Size = New System.Drawing.Size(92, 13)
        Me.Lbl_NroSeriePOS_NC.TabIndex = 359
        Me.Lbl_NroSeriePOS_NC.Tag = "3"
        Me.Lbl_NroSeriePOS_NC.Text = "Nro.Serie NC POS"
        '
        'Lbl_NroNC_POS
        '
        Me.Lbl_NroNC_POS.AutoSize = True
        Me.Lbl_NroNC_POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NroNC_POS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NroNC_POS.Location = New System.Drawing.Point(6, 104)
        Me.Lbl_NroNC_POS.Name = "Lbl_NroNC_POS"
        Me.Lbl_NroNC_POS.Size = New System.Drawing.Size(106, 13)
        Me.Lbl_NroNC_POS.TabIndex = 361
        Me.Lbl_NroNC_POS.Tag = "6"
        Me.Lbl_NroNC_POS.Text = "Nro.NotaCredito POS"
        '
        'TP_FormaPago
        '
        Me.TP_FormaPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_FormaPago.Controls.Add(Me.ToolStrip_FPago)
        Me.TP_FormaPago.Controls.Add(Me.Grd_FormaPago)
        Me.TP_FormaPago.Location = New System.Drawing.Point(4, 22)
        Me.TP_FormaPago.Name = "TP_FormaPago"
        Me.TP_FormaPago.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_FormaPago.Size = New System.Drawing.Size(664, 525)
        Me.TP_FormaPago.TabIndex = 1
        Me.TP_FormaPago.Text = "Formas de pago "
        '
        'ToolStrip_FPago
        '
        Me.ToolStrip_FPago.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_FPago.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_FPago.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip_FPago.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.ToolStripLabel5, Me.ToolStripSeparator10, Me.txt_IdFPago, Me.ToolStripSeparator13, Me.btn_BusqFPago, Me.ToolStripSeparator14, Me.ToolStripLabel6, Me.ToolStripSeparator18, Me.txt_DescripcionFPago, Me.ToolStripSeparator21, Me.Btn_AgregarFormaPago, Me.ToolStripSeparator23, Me.Btn_EliminarFormaPago, Me.ToolStripSeparator24})
        Me.ToolStrip_FPago.Location = New System.Drawing.Point(5, 4)
        Me.ToolStrip_FPago.Name = "ToolStrip_FPago"
        Me.ToolStrip_FPago.Size = New System.Drawing.Size(652, 27)
        Me.ToolStrip_FPago.TabIndex = 302
        Me.ToolStrip_FPago.Text = "ToolStrip2"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel5.Text = "Código"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'txt_IdFPago
        '
        Me.txt_IdFPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_IdFPago.Enabled = False
        Me.txt_IdFPago.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_IdFPago.Name = "txt_IdFPago"
        Me.txt_IdFPago.Size = New System.Drawing.Size(100, 27)
        Me.txt_IdFPago.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 27)
        '
        'btn_BusqFPago
        '
        Me.btn_BusqFPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_BusqFPago.Image = My.Resources.Resources.Lupa2
        Me.btn_BusqFPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_BusqFPago.Name = "btn_BusqFPago"
        Me.btn_BusqFPago.Size = New System.Drawing.Size(24, 24)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(67, 24)
        Me.ToolStripLabel6.Text = "Descripción"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 27)
        '
        'txt_DescripcionFPago
        '
        Me.txt_DescripcionFPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_DescripcionFPago.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_DescripcionFPago.MaxLength = 100
        Me.txt_DescripcionFPago.Name = "txt_DescripcionFPago"
        Me.txt_DescripcionFPago.ReadOnly = True
        Me.txt_DescripcionFPago.Size = New System.Drawing.Size(215, 27)
        Me.txt_DescripcionFPago.TextBox.MinimumSize = New System.Drawing.Size(215, 0)
        Me.txt_DescripcionFPago.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_AgregarFormaPago
        '
        Me.Btn_AgregarFormaPago.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_AgregarFormaPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_AgregarFormaPago.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarFormaPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarFormaPago.Name = "Btn_AgregarFormaPago"
        Me.Btn_AgregarFormaPago.Size = New System.Drawing.Size(70, 24)
        Me.Btn_AgregarFormaPago.Text = "Agregar"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_EliminarFormaPago
        '
        Me.Btn_EliminarFormaPago.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_EliminarFormaPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminarFormaPago.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminarFormaPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminarFormaPago.Name = "Btn_EliminarFormaPago"
        Me.Btn_EliminarFormaPago.Size = New System.Drawing.Size(67, 24)
        Me.Btn_EliminarFormaPago.Text = "Eliminar"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 27)
        '
        'Grd_FormaPago
        '
        Me.Grd_FormaPago.AllowUserToAddRows = False
        Me.Grd_FormaPago.AllowUserToDeleteRows = False
        Me.Grd_FormaPago.BackgroundColor = System.Drawing.Color.White
        Me.Grd_FormaPago.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_FormaPago.Location = New System.Drawing.Point(4, 32)
        Me.Grd_FormaPago.Name = "Grd_FormaPago"
        Me.Grd_FormaPago.Size = New System.Drawing.Size(653, 487)
        Me.Grd_FormaPago.TabIndex = 301
        '
        'TP_Reintegro
        '
        Me.TP_Reintegro.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Reintegro.Controls.Add(Me.ToolStrip_FReintegro)
        Me.TP_Reintegro.Controls.Add(Me.Grd_FormaReintegro)
        Me.TP_Reintegro.Location = New System.Drawing.Point(4, 22)
        Me.TP_Reintegro.Name = "TP_Reintegro"
        Me.TP_Reintegro.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Reintegro.Size = New System.Drawing.Size(664, 525)
        Me.TP_Reintegro.TabIndex = 3
        Me.TP_Reintegro.Text = "Formas de Reintegro"
        '
        'ToolStrip_FReintegro
        '
        Me.ToolStrip_FReintegro.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_FReintegro.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_FReintegro.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip_FReintegro.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator25, Me.ToolStripLabel8, Me.ToolStripSeparator26, Me.Txt_ID_FormaReintegro, Me.ToolStripSeparator27, Me.Btn_BuscarFormaReintegro, Me.ToolStripSeparator28, Me.ToolStripLabel10, Me.ToolStripSeparator29, Me.Txt_Nombre_FormaReintegro, Me.ToolStripSeparator30, Me.Btn_AgregarFormaReintegro, Me.ToolStripSeparator31, Me.Btn_EliminarFormaReintegro, Me.ToolStripSeparator32})
        Me.ToolStrip_FReintegro.Location = New System.Drawing.Point(5, 4)
        Me.ToolStrip_FReintegro.Name = "ToolStrip_FReintegro"
        Me.ToolStrip_FReintegro.Size = New System.Drawing.Size(652, 27)
        Me.ToolStrip_FReintegro.TabIndex = 304
        Me.ToolStrip_FReintegro.Text = "ToolStrip3"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel8.Text = "Código"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_ID_FormaReintegro
        '
        Me.Txt_ID_FormaReintegro.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_ID_FormaReintegro.Enabled = False
        Me.Txt_ID_FormaReintegro.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_ID_FormaReintegro.Name = "Txt_ID_FormaReintegro"
        Me.Txt_ID_FormaReintegro.Size = New System.Drawing.Size(100, 27)
        Me.Txt_ID_FormaReintegro.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_BuscarFormaReintegro
        '
        Me.Btn_BuscarFormaReintegro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarFormaReintegro.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarFormaReintegro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarFormaReintegro.Name = "Btn_BuscarFormaReintegro"
        Me.Btn_BuscarFormaReintegro.Size = New System.Drawing.Size(24, 24)
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(67, 24)
        Me.ToolStripLabel10.Text = "Descripción"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_Nombre_FormaReintegro
        '
        Me.Txt_Nombre_FormaReintegro.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Nombre_FormaReintegro.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_Nombre_FormaReintegro.MaxLength = 100
        Me.Txt_Nombre_FormaReintegro.Name = "Txt_Nombre_FormaReintegro"
        Me.Txt_Nombre_FormaReintegro.ReadOnly = True
        Me.Txt_Nombre_FormaReintegro.Size = New System.Drawing.Size(215, 27)
        Me.Txt_Nombre_FormaReintegro.TextBox.MinimumSize = New System.Drawing.Size(215, 0)
        Me.Txt_Nombre_FormaReintegro.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_AgregarFormaReintegro
        '
        Me.Btn_AgregarFormaReintegro.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_AgregarFormaReintegro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_AgregarFormaReintegro.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarFormaReintegro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarFormaReintegro.Name = "Btn_AgregarFormaReintegro"
        Me.Btn_AgregarFormaReintegro.Size = New System.Drawing.Size(70, 24)
        Me.Btn_AgregarFormaReintegro.Text = "Agregar"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_EliminarFormaReintegro
        '
        Me.Btn_EliminarFormaReintegro.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_EliminarFormaReintegro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminarFormaReintegro.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminarFormaReintegro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminarFormaReintegro.Name = "Btn_EliminarFormaReintegro"
        Me.Btn_EliminarFormaReintegro.Size = New System.Drawing.Size(67, 24)
        Me.Btn_EliminarFormaReintegro.Text = "Eliminar"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 27)
        '
        'Grd_FormaReintegro
        '
        Me.Grd_FormaReintegro.AllowUserToAddRows = False
        Me.Grd_FormaReintegro.AllowUserToDeleteRows = False
        Me.Grd_FormaReintegro.BackgroundColor = System.Drawing.Color.White
        Me.Grd_FormaReintegro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_FormaReintegro.Location = New System.Drawing.Point(4, 32)
        Me.Grd_FormaReintegro.Name = "Grd_FormaReintegro"
        Me.Grd_FormaReintegro.Size = New System.Drawing.Size(653, 487)
        Me.Grd_FormaReintegro.TabIndex = 303
        '
        'TP_Almacenes
        '
        Me.TP_Almacenes.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Almacenes.Controls.Add(Me.ToolStrip_Almacenes)
        Me.TP_Almacenes.Controls.Add(Me.Grd_Almacen)
        Me.TP_Almacenes.Location = New System.Drawing.Point(4, 22)
        Me.TP_Almacenes.Name = "TP_Almacenes"
        Me.TP_Almacenes.Size = New System.Drawing.Size(664, 525)
        Me.TP_Almacenes.TabIndex = 2
        Me.TP_Almacenes.Text = "Almacenes"
        '
        'ToolStrip_Almacenes
        '
        Me.ToolStrip_Almacenes.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_Almacenes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_Almacenes.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip_Almacenes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator12, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.txt_IdAlmacen, Me.ToolStripSeparator16, Me.btn_BusqAlmacen, Me.ToolStripSeparator11, Me.ToolStripLabel9, Me.ToolStripSeparator22, Me.txt_DescripcionAlm, Me.ToolStripSeparator17, Me.Btn_AgregarAlmacen, Me.ToolStripSeparator19, Me.Btn_EliminarAlmacen, Me.ToolStripSeparator20})
        Me.ToolStrip_Almacenes.Location = New System.Drawing.Point(5, 4)
        Me.ToolStrip_Almacenes.Name = "ToolStrip_Almacenes"
        Me.ToolStrip_Almacenes.Size = New System.Drawing.Size(652, 27)
        Me.ToolStrip_Almacenes.TabIndex = 300
        Me.ToolStrip_Almacenes.Text = "ToolStrip2"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel7.Text = "Código"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        '
        'txt_IdAlmacen
        '
        Me.txt_IdAlmacen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_IdAlmacen.Enabled = False
        Me.txt_IdAlmacen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_IdAlmacen.Name = "txt_IdAlmacen"
        Me.txt_IdAlmacen.Size = New System.Drawing.Size(100, 27)
        Me.txt_IdAlmacen.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 27)
        '
        'btn_BusqAlmacen
        '
        Me.btn_BusqAlmacen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_BusqAlmacen.Image = My.Resources.Resources.Lupa2
        Me.btn_BusqAlmacen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_BusqAlmacen.Name = "btn_BusqAlmacen"
        Me.btn_BusqAlmacen.Size = New System.Drawing.Size(24, 24)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(67, 24)
        Me.ToolStripLabel9.Text = "Descripción"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 27)
        '
        'txt_DescripcionAlm
        '
        Me.txt_DescripcionAlm.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_DescripcionAlm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_DescripcionAlm.MaxLength = 100
        Me.txt_DescripcionAlm.Name = "txt_DescripcionAlm"
        Me.txt_DescripcionAlm.ReadOnly = True
        Me.txt_DescripcionAlm.Size = New System.Drawing.Size(215, 27)
        Me.txt_DescripcionAlm.TextBox.MinimumSize = New System.Drawing.Size(215, 0)
        Me.txt_DescripcionAlm.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_AgregarAlmacen
        '
        Me.Btn_AgregarAlmacen.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_AgregarAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_AgregarAlmacen.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarAlmacen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarAlmacen.Name = "Btn_AgregarAlmacen"
        Me.Btn_AgregarAlmacen.Size = New System.Drawing.Size(70, 24)
        Me.Btn_AgregarAlmacen.Text = "Agregar"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_EliminarAlmacen
        '
        Me.Btn_EliminarAlmacen.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_EliminarAlmacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminarAlmacen.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminarAlmacen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminarAlmacen.Name = "Btn_EliminarAlmacen"
        Me.Btn_EliminarAlmacen.Size = New System.Drawing.Size(67, 24)
        Me.Btn_EliminarAlmacen.Text = "Eliminar"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 27)
        '
        'Grd_Almacen
        '
        Me.Grd_Almacen.AllowUserToAddRows = False
        Me.Grd_Almacen.AllowUserToDeleteRows = False
        Me.Grd_Almacen.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Almacen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Almacen.Location = New System.Drawing.Point(4, 32)
        Me.Grd_Almacen.Name = "Grd_Almacen"
        Me.Grd_Almacen.Size = New System.Drawing.Size(653, 487)
        Me.Grd_Almacen.TabIndex = 129
        '
        'TP_ListaPrecio
        '
        Me.TP_ListaPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_ListaPrecio.Controls.Add(Me.ToolStrip_ListaPrecio)
        Me.TP_ListaPrecio.Controls.Add(Me.Grd_ListaPrecio)
        Me.TP_ListaPrecio.Location = New System.Drawing.Point(4, 22)
        Me.TP_ListaPrecio.Name = "TP_ListaPrecio"
        Me.TP_ListaPrecio.Size = New System.Drawing.Size(664, 525)
        Me.TP_ListaPrecio.TabIndex = 5
        Me.TP_ListaPrecio.Text = "Lista de Precio"
        '
        'ToolStrip_ListaPrecio
        '
        Me.ToolStrip_ListaPrecio.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_ListaPrecio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ListaPrecio.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip_ListaPrecio.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator33, Me.ToolStripLabel11, Me.ToolStripSeparator34, Me.Txt_CodListaPrecio, Me.ToolStripSeparator35, Me.Btn_BusqListaPrecio, Me.ToolStripSeparator36, Me.ToolStripLabel12, Me.ToolStripSeparator37, Me.Txt_NomListaPrecio, Me.ToolStripSeparator38, Me.Btn_AgregarListaPrecio, Me.ToolStripSeparator39, Me.Btn_EliminarListaPrecio, Me.ToolStripSeparator40})
        Me.ToolStrip_ListaPrecio.Location = New System.Drawing.Point(5, 4)
        Me.ToolStrip_ListaPrecio.Name = "ToolStrip_ListaPrecio"
        Me.ToolStrip_ListaPrecio.Size = New System.Drawing.Size(652, 27)
        Me.ToolStrip_ListaPrecio.TabIndex = 302
        Me.ToolStrip_ListaPrecio.Text = "ToolStrip2"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(45, 24)
        Me.ToolStripLabel11.Text = "Código"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_CodListaPrecio
        '
        Me.Txt_CodListaPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodListaPrecio.Enabled = False
        Me.Txt_CodListaPrecio.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodListaPrecio.Name = "Txt_CodListaPrecio"
        Me.Txt_CodListaPrecio.Size = New System.Drawing.Size(100, 27)
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_BusqListaPrecio
        '
        Me.Btn_BusqListaPrecio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BusqListaPrecio.Image = My.Resources.Resources.Lupa2
        Me.Btn_BusqListaPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BusqListaPrecio.Name = "Btn_BusqListaPrecio"
        Me.Btn_BusqListaPrecio.Size = New System.Drawing.Size(24, 24)
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(67, 24)
        Me.ToolStripLabel12.Text = "Descripción"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_NomListaPrecio
        '
        Me.Txt_NomListaPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_NomListaPrecio.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_NomListaPrecio.MaxLength = 100
        Me.Txt_NomListaPrecio.Name = "Txt_NomListaPrecio"
        Me.Txt_NomListaPrecio.ReadOnly = True
        Me.Txt_NomListaPrecio.Size = New System.Drawing.Size(215, 27)
        Me.Txt_NomListaPrecio.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_AgregarListaPrecio
        '
        Me.Btn_AgregarListaPrecio.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_AgregarListaPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_AgregarListaPrecio.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarListaPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarListaPrecio.Name = "Btn_AgregarListaPrecio"
        Me.Btn_AgregarListaPrecio.Size = New System.Drawing.Size(70, 24)
        Me.Btn_AgregarListaPrecio.Text = "Agregar"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_EliminarListaPrecio
        '
        Me.Btn_EliminarListaPrecio.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_EliminarListaPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminarListaPrecio.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminarListaPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminarListaPrecio.Name = "Btn_EliminarListaPrecio"
        Me.Btn_EliminarListaPrecio.Size = New System.Drawing.Size(67, 24)
        Me.Btn_EliminarListaPrecio.Text = "Eliminar"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(6, 27)
        '
        'Grd_ListaPrecio
        '
        Me.Grd_ListaPrecio.AllowUserToAddRows = False
        Me.Grd_ListaPrecio.AllowUserToDeleteRows = False
        Me.Grd_ListaPrecio.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ListaPrecio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ListaPrecio.Location = New System.Drawing.Point(4, 32)
        Me.Grd_ListaPrecio.Name = "Grd_ListaPrecio"
        Me.Grd_ListaPrecio.Size = New System.Drawing.Size(653, 487)
        Me.Grd_ListaPrecio.TabIndex = 301
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(107, 82)
        Me.TextBox1.MaxLength = 255
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(181, 20)
        Me.TextBox1.TabIndex = 386
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(8, 86)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 13)
        Me.Label43.TabIndex = 385
        Me.Label43.Text = "ID Cashea"
        '
        'Frm_Caja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(675, 623)
        Me.Controls.Add(Me.TapControl_Caja)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(691, 662)
        Me.MinimumSize = New System.Drawing.Size(691, 662)
        Me.Name = "Frm_Caja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cajas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.TapControl_Caja.ResumeLayout(False)
        Me.TP_General.ResumeLayout(False)
        Me.TP_General.PerformLayout()
        Me.GrpBoxPasarelaPago.ResumeLayout(False)
        Me.GrpBoxPasarelaPago.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GrpBox_Sitef.ResumeLayout(False)
        Me.GrpBox_Sitef.PerformLayout()
        Me.GrpBox_Megasoft.ResumeLayout(False)
        Me.GrpBox_Megasoft.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TP_Correlativos.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TP_FormaPago.ResumeLayout(False)
        Me.TP_FormaPago.PerformLayout()
        Me.ToolStrip_FPago.ResumeLayout(False)
        Me.ToolStrip_FPago.PerformLayout()
        CType(Me.Grd_FormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Reintegro.ResumeLayout(False)
        Me.TP_Reintegro.PerformLayout()
        Me.ToolStrip_FReintegro.ResumeLayout(False)
        Me.ToolStrip_FReintegro.PerformLayout()
        CType(Me.Grd_FormaReintegro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Almacenes.ResumeLayout(False)
        Me.TP_Almacenes.PerformLayout()
        Me.ToolStrip_Almacenes.ResumeLayout(False)
        Me.ToolStrip_Almacenes.PerformLayout()
        CType(Me.Grd_Almacen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_ListaPrecio.ResumeLayout(False)
        Me.TP_ListaPrecio.PerformLayout()
        Me.ToolStrip_ListaPrecio.ResumeLayout(False)
        Me.ToolStrip_ListaPrecio.PerformLayout()
        CType(Me.Grd_ListaPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
