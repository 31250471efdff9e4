Partial Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PagoProveedores))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Anular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Lbl_Estatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NumDocumento = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo = New System.Windows.Forms.Label()
        Me.Lbl_NomProvedor = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Txt_CodProveedor = New System.Windows.Forms.TextBox()
        Me.Txt_TotalPago = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_comentario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_BuscarPago = New System.Windows.Forms.Button()
        Me.Btn_Provedor = New System.Windows.Forms.Button()
        Me.Grd_Pagos = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DP_FechaContabilizacion = New System.Windows.Forms.DateTimePicker()
        Me.ContextMenuPrincipal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAnular = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemImprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_Rif = New System.Windows.Forms.TextBox()
        Me.Txt_NombreProveedor = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Grd_Documentos = New System.Windows.Forms.DataGridView()
        Me.Txt_MotivoAnulacion = New System.Windows.Forms.TextBox()
        Me.Lbl_MotivoAnulacion = New System.Windows.Forms.Label()
        Me.Lbl_FechaAnulacion = New System.Windows.Forms.Label()
        Me.DP_FechaAnulacion = New System.Windows.Forms.DateTimePicker()
        Me.Txt_TasaUsd = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Grp_DetallePago = New System.Windows.Forms.GroupBox()
        Me.Cmb_FormaPago = New System.Windows.Forms.ComboBox()
        Me.Lbl_FormaPago = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Total_APagar = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_TotalPagoUsd = New System.Windows.Forms.TextBox()
        Me.Txt_TasaEur = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_TasaCop = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_Total_APagarUsd = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_Total_AbonadoUsd = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_Total_Abonado = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.Grd_Pagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPrincipal.SuspendLayout()
        CType(Me.Grd_Documentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_DetallePago.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        'ToolStrip1
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator5, Me.Btn_Anular, Me.ToolStripSeparator4, Me.Btn_Imprimir, Me.ToolStripSeparator28, Me.ToolStripLabel1, Me.Lbl_Estatus, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 27)
        Me.ToolStrip1.TabIndex = 42
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        'Btn_Guardar
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_Guardar.Text = "Guardar"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        'Btn_Cancelar
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        'Btn_Anular
        Me.Btn_Anular.Enabled = False
        Me.Btn_Anular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Anular.Image = My.Resources.Resources.Alerta2
        Me.Btn_Anular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Anular.Name = "Btn_Anular"
        Me.Btn_Anular.Size = New System.Drawing.Size(68, 24)
        Me.Btn_Anular.Text = "Anular"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        'Btn_Imprimir
        Me.Btn_Imprimir.Enabled = False
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        'ToolStripSeparator28
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 27)
        'ToolStripLabel1
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 24)
        Me.ToolStripLabel1.Text = "Estatus: "
        'Lbl_Estatus
        Me.Lbl_Estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Estatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Estatus.Name = "Lbl_Estatus"
        Me.Lbl_Estatus.Size = New System.Drawing.Size(89, 24)
        Me.Lbl_Estatus.Text = "Nuevo Entrada"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        'Txt_NumDocumento
        Me.Txt_NumDocumento.BackColor = System.Drawing.Color.Silver
        Me.Txt_NumDocumento.Enabled = False
        Me.Txt_NumDocumento.Location = New System.Drawing.Point(100, 36)
        Me.Txt_NumDocumento.MaxLength = 15
        Me.Txt_NumDocumento.Name = "Txt_NumDocumento"
        Me.Txt_NumDocumento.ReadOnly = True
        Me.Txt_NumDocumento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_NumDocumento.TabIndex = 198
        'Lbl_Codigo
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(10, 40)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_Codigo.TabIndex = 196
        Me.Lbl_Codigo.Text = "N° Pago"
        'Lbl_NomProvedor
        Me.Lbl_NomProvedor.AutoSize = True
        Me.Lbl_NomProvedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomProvedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomProvedor.Location = New System.Drawing.Point(10, 61)
        Me.Lbl_NomProvedor.Name = "Lbl_NomProvedor"
        Me.Lbl_NomProvedor.Size = New System.Drawing.Size(56, 13)
        Me.Lbl_NomProvedor.TabIndex = 202
        Me.Lbl_NomProvedor.Text = "Proveedor"
        Me.Lbl_NomProvedor.TextAlign = System.Drawing.ContentAlignment.TopRight
        'BindingNavigator1
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator1, Me.ToolStripLabel4, Me.ToolStripSeparator12, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.ToolStripLabel5, Me.ToolStripSeparator10, Me.ToolStripLabel2, Me.ToolStripSeparator16, Me.ToolStripLabel6, Me.ToolStripSeparator11, Me.ToolStripLabel8, Me.ToolStripSeparator9})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 676)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1013, 25)
        Me.BindingNavigator1.TabIndex = 305
        Me.BindingNavigator1.Text = "BindingNavigator1"
        'BindingNavigatorSeparator2
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel3
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel3.Text = "F2:&Guardar"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel4
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F3:&Cancelar"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel7
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripLabel7.Text = "F4:&Anular"
        'ToolStripSeparator15
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel5
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel5.Text = "F5:&Duplicar"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel2
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel2.Text = "F6:&Imprimir"
        'ToolStripSeparator16
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel6
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel6.Text = "F7:&Buscar Doc."
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        'ToolStripLabel8
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        'Txt_CodProveedor
        Me.Txt_CodProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodProveedor.Enabled = False
        Me.Txt_CodProveedor.Location = New System.Drawing.Point(100, 57)
        Me.Txt_CodProveedor.MaxLength = 15
        Me.Txt_CodProveedor.Name = "Txt_CodProveedor"
        Me.Txt_CodProveedor.ReadOnly = True
        Me.Txt_CodProveedor.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodProveedor.TabIndex = 313
        'Txt_TotalPago
        Me.Txt_TotalPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalPago.BackColor = System.Drawing.Color.White
        Me.Txt_TotalPago.Enabled = False
        Me.Txt_TotalPago.Location = New System.Drawing.Point(889, 606)
        Me.Txt_TotalPago.Name = "Txt_TotalPago"
        Me.Txt_TotalPago.ReadOnly = True
        Me.Txt_TotalPago.Size = New System.Drawing.Size(120, 20)
        Me.Txt_TotalPago.TabIndex = 317
        Me.Txt_TotalPago.Text = "0.00"
        Me.Txt_TotalPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(811, 631)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Total Usd"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_comentario
        Me.Txt_comentario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_comentario.BackColor = System.Drawing.Color.White
        Me.Txt_comentario.Location = New System.Drawing.Point(71, 588)
        Me.Txt_comentario.MaxLength = 255
        Me.Txt_comentario.Multiline = True
        Me.Txt_comentario.Name = "Txt_comentario"
        Me.Txt_comentario.Size = New System.Drawing.Size(309, 59)
        Me.Txt_comentario.TabIndex = 307
        'Label4
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 591)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 320
        Me.Label4.Text = "Comentario"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Btn_BuscarPago
        Me.Btn_BuscarPago.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarPago.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarPago.Location = New System.Drawing.Point(220, 35)
        Me.Btn_BuscarPago.Name = "Btn_BuscarPago"
        Me.Btn_BuscarPago.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarPago.TabIndex = 321
        Me.Btn_BuscarPago.UseVisualStyleBackColor = True
        'Btn_Provedor
        Me.Btn_Provedor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Provedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Provedor.Location = New System.Drawing.Point(220, 56)
        Me.Btn_Provedor.Name = "Btn_Provedor"
        Me.Btn_Provedor.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Provedor.TabIndex = 322
        Me.Btn_Provedor.UseVisualStyleBackColor = True
        'Grd_Pagos
        Me.Grd_Pagos.AllowUserToAddRows = False
        Me.Grd_Pagos.AllowUserToDeleteRows = False
        Me.Grd_Pagos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Pagos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Pagos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Pagos.Location = New System.Drawing.Point(3, 462)
        Me.Grd_Pagos.Name = "Grd_Pagos"
        Me.Grd_Pagos.ReadOnly = True
        Me.Grd_Pagos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Pagos.Size = New System.Drawing.Size(1006, 120)
        Me.Grd_Pagos.TabIndex = 324
        'Label2
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(804, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 393
        Me.Label2.Text = "Fecha"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        'DP_FechaContabilizacion
        Me.DP_FechaContabilizacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DP_FechaContabilizacion.Enabled = False
        Me.DP_FechaContabilizacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_FechaContabilizacion.Location = New System.Drawing.Point(885, 36)
        Me.DP_FechaContabilizacion.Name = "DP_FechaContabilizacion"
        Me.DP_FechaContabilizacion.Size = New System.Drawing.Size(123, 20)
        Me.DP_FechaContabilizacion.TabIndex = 390
        'ContextMenuPrincipal
        Me.ContextMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemGuardar, Me.ToolStripSeparator13, Me.MenuItemCancelar, Me.ToolStripSeparator14, Me.MenuItemAnular, Me.ToolStripSeparator17, Me.MenuItemImprimir, Me.ToolStripSeparator20})
        Me.ContextMenuPrincipal.Name = "ContextMenuStrip1"
        Me.ContextMenuPrincipal.Size = New System.Drawing.Size(150, 116)
        'MenuItemGuardar
        Me.MenuItemGuardar.Name = "MenuItemGuardar"
        Me.MenuItemGuardar.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemGuardar.Text = "[F2] | Guardar "
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(146, 6)
        'MenuItemCancelar
        Me.MenuItemCancelar.Name = "MenuItemCancelar"
        Me.MenuItemCancelar.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemCancelar.Text = "[F3] | Cancelar"
        'ToolStripSeparator14
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(146, 6)
        'MenuItemAnular
        Me.MenuItemAnular.Name = "MenuItemAnular"
        Me.MenuItemAnular.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemAnular.Text = "[F4] | Anular"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(146, 6)
        'MenuItemImprimir
        Me.MenuItemImprimir.Name = "MenuItemImprimir"
        Me.MenuItemImprimir.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemImprimir.Text = "[F6] | Imprimir"
        'ToolStripSeparator20
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(146, 6)
        'Txt_Rif
        Me.Txt_Rif.BackColor = System.Drawing.Color.Silver
        Me.Txt_Rif.Enabled = False
        Me.Txt_Rif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_Rif.Location = New System.Drawing.Point(100, 78)
        Me.Txt_Rif.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Rif.MaxLength = 12
        Me.Txt_Rif.Name = "Txt_Rif"
        Me.Txt_Rif.ShortcutsEnabled = False
        Me.Txt_Rif.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Rif.TabIndex = 1068
        'Txt_NombreProveedor
        Me.Txt_NombreProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_NombreProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_NombreProveedor.Enabled = False
        Me.Txt_NombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_NombreProveedor.Location = New System.Drawing.Point(100, 99)
        Me.Txt_NombreProveedor.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_NombreProveedor.MaxLength = 100
        Me.Txt_NombreProveedor.Name = "Txt_NombreProveedor"
        Me.Txt_NombreProveedor.Size = New System.Drawing.Size(249, 20)
        Me.Txt_NombreProveedor.TabIndex = 1069
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(10, 102)
        Me.Label19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 1073
        Me.Label19.Text = "Nombre"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 84)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 1077
        Me.Label3.Text = "Rif"
        'Grd_Documentos
        Me.Grd_Documentos.AllowUserToAddRows = False
        Me.Grd_Documentos.AllowUserToDeleteRows = False
        Me.Grd_Documentos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Documentos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Documentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Documentos.Location = New System.Drawing.Point(3, 126)
        Me.Grd_Documentos.Name = "Grd_Documentos"
        Me.Grd_Documentos.Size = New System.Drawing.Size(1006, 226)
        Me.Grd_Documentos.TabIndex = 1091
        'Txt_MotivoAnulacion
        Me.Txt_MotivoAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_MotivoAnulacion.BackColor = System.Drawing.Color.White
        Me.Txt_MotivoAnulacion.Enabled = False
        Me.Txt_MotivoAnulacion.Location = New System.Drawing.Point(482, 610)
        Me.Txt_MotivoAnulacion.MaxLength = 255
        Me.Txt_MotivoAnulacion.Multiline = True
        Me.Txt_MotivoAnulacion.Name = "Txt_MotivoAnulacion"
        Me.Txt_MotivoAnulacion.Size = New System.Drawing.Size(175, 37)
        Me.Txt_MotivoAnulacion.TabIndex = 1092
        Me.Txt_MotivoAnulacion.Visible = False
        'Lbl_MotivoAnulacion
        Me.Lbl_MotivoAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_MotivoAnulacion.AutoSize = True
        Me.Lbl_MotivoAnulacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_MotivoAnulacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_MotivoAnulacion.Location = New System.Drawing.Point(388, 615)
        Me.Lbl_MotivoAnulacion.Name = "Lbl_MotivoAnulacion"
        Me.Lbl_MotivoAnulacion.Size = New System.Drawing.Size(88, 13)
        Me.Lbl_MotivoAnulacion.TabIndex = 1093
        Me.Lbl_MotivoAnulacion.Text = "Motivo Anulación"
        Me.Lbl_MotivoAnulacion.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lbl_MotivoAnulacion.Visible = False
        'Lbl_FechaAnulacion
        Me.Lbl_FechaAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_FechaAnulacion.AutoSize = True
        Me.Lbl_FechaAnulacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_FechaAnulacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_FechaAnulacion.Location = New System.Drawing.Point(388, 592)
        Me.Lbl_FechaAnulacion.Name = "Lbl_FechaAnulacion"
        Me.Lbl_FechaAnulacion.Size = New System.Drawing.Size(85, 13)
        Me.Lbl_FechaAnulacion.TabIndex = 1095
        Me.Lbl_FechaAnulacion.Text = "Fecha Anulación"
        Me.Lbl_FechaAnulacion.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lbl_FechaAnulacion.Visible = False
        'DP_FechaAnulacion
        Me.DP_FechaAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DP_FechaAnulacion.Enabled = False
        Me.DP_FechaAnulacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_FechaAnulacion.Location = New System.Drawing.Point(534, 588)
        Me.DP_FechaAnulacion.Name = "DP_FechaAnulacion"
        Me.DP_FechaAnulacion.Size = New System.Drawing.Size(123, 20)
        Me.DP_FechaAnulacion.TabIndex = 1094
        Me.DP_FechaAnulacion.Visible = False
        'Txt_TasaUsd
        Me.Txt_TasaUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TasaUsd.BackColor = System.Drawing.Color.White
        Me.Txt_TasaUsd.Location = New System.Drawing.Point(885, 57)
        Me.Txt_TasaUsd.MaxLength = 15
        Me.Txt_TasaUsd.Name = "Txt_TasaUsd"
        Me.Txt_TasaUsd.Size = New System.Drawing.Size(123, 20)
        Me.Txt_TasaUsd.TabIndex = 1096
        Me.Txt_TasaUsd.Text = "0,00"
        Me.Txt_TasaUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label6
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(804, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 1097
        Me.Label6.Text = "Tasa Usd"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Grp_DetallePago
        Me.Grp_DetallePago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grp_DetallePago.Controls.Add(Me.Cmb_FormaPago)
        Me.Grp_DetallePago.Controls.Add(Me.Lbl_FormaPago)
        Me.Grp_DetallePago.Controls.Add(Me.ToolStrip3)
        Me.Grp_DetallePago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Grp_DetallePago.Location = New System.Drawing.Point(3, 414)
        Me.Grp_DetallePago.Name = "Grp_DetallePago"
        Me.Grp_DetallePago.Size = New System.Drawing.Size(1006, 46)
        Me.Grp_DetallePago.TabIndex = 1100
        Me.Grp_DetallePago.TabStop = False
        Me.Grp_DetallePago.Text = "Agregar Detalle de Pago"
        'Cmb_FormaPago
        Me.Cmb_FormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FormaPago.FormattingEnabled = True
        Me.Cmb_FormaPago.Location = New System.Drawing.Point(88, 18)
        Me.Cmb_FormaPago.Name = "Cmb_FormaPago"
        Me.Cmb_FormaPago.Size = New System.Drawing.Size(202, 21)
        Me.Cmb_FormaPago.TabIndex = 8
        'Lbl_FormaPago
        Me.Lbl_FormaPago.AutoSize = True
        Me.Lbl_FormaPago.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_FormaPago.Name = "Lbl_FormaPago"
        Me.Lbl_FormaPago.Size = New System.Drawing.Size(67, 13)
        Me.Lbl_FormaPago.TabIndex = 9
        Me.Lbl_FormaPago.Text = "Forma Pago:"
        'ToolStrip3
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator18, Me.Btn_Agregar, Me.ToolStripSeparator23, Me.Btn_Eliminar})
        Me.ToolStrip3.Location = New System.Drawing.Point(293, 17)
        Me.ToolStrip3.MaximumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.MinimumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.TabIndex = 1101
        Me.ToolStrip3.Text = "ToolStrip3"
        'ToolStripSeparator18
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 22)
        'Btn_Agregar
        Me.Btn_Agregar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Agregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Agregar.Image = My.Resources.Resources.Agregar
        Me.Btn_Agregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Agregar.Name = "Btn_Agregar"
        Me.Btn_Agregar.Size = New System.Drawing.Size(70, 19)
        Me.Btn_Agregar.Text = "Agregar"
        'ToolStripSeparator23
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 22)
        'Btn_Eliminar
        Me.Btn_Eliminar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Eliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Eliminar.Image = My.Resources.Resources.Eliminar
        Me.Btn_Eliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.Size = New System.Drawing.Size(67, 19)
        Me.Btn_Eliminar.Text = "Eliminar"
        'Label5
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(534, 362)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 1102
        Me.Label5.Text = "Total por Pagar"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_Total_APagar
        Me.Txt_Total_APagar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total_APagar.BackColor = System.Drawing.Color.White
        Me.Txt_Total_APagar.Enabled = False
        Me.Txt_Total_APagar.Location = New System.Drawing.Point(643, 358)
        Me.Txt_Total_APagar.Name = "Txt_Total_APagar"
        Me.Txt_Total_APagar.ReadOnly = True
        Me.Txt_Total_APagar.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Total_APagar.TabIndex = 1101
        Me.Txt_Total_APagar.Text = "0.00"
        Me.Txt_Total_APagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label7
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(811, 610)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 1104
        Me.Label7.Text = "Total"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_TotalPagoUsd
        Me.Txt_TotalPagoUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalPagoUsd.BackColor = System.Drawing.Color.White
        Me.Txt_TotalPagoUsd.Enabled = False
        Me.Txt_TotalPagoUsd.Location = New System.Drawing.Point(889, 627)
        Me.Txt_TotalPagoUsd.Name = "Txt_TotalPagoUsd"
        Me.Txt_TotalPagoUsd.ReadOnly = True
        Me.Txt_TotalPagoUsd.Size = New System.Drawing.Size(120, 20)
        Me.Txt_TotalPagoUsd.TabIndex = 1103
        Me.Txt_TotalPagoUsd.Text = "0.00"
        Me.Txt_TotalPagoUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Txt_TasaEur
        Me.Txt_TasaEur.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TasaEur.BackColor = System.Drawing.Color.White
        Me.Txt_TasaEur.Location = New System.Drawing.Point(885, 78)
        Me.Txt_TasaEur.MaxLength = 15
        Me.Txt_TasaEur.Name = "Txt_TasaEur"
        Me.Txt_TasaEur.Size = New System.Drawing.Size(123, 20)
        Me.Txt_TasaEur.TabIndex = 1105
        Me.Txt_TasaEur.Text = "0,00"
        Me.Txt_TasaEur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(804, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 1106
        Me.Label8.Text = "Tasa Eur"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_TasaCop
        Me.Txt_TasaCop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TasaCop.BackColor = System.Drawing.Color.White
        Me.Txt_TasaCop.Location = New System.Drawing.Point(885, 99)
        Me.Txt_TasaCop.MaxLength = 15
        Me.Txt_TasaCop.Name = "Txt_TasaCop"
        Me.Txt_TasaCop.Size = New System.Drawing.Size(123, 20)
        Me.Txt_TasaCop.TabIndex = 1107
        Me.Txt_TasaCop.Text = "0,00"
        Me.Txt_TasaCop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_TasaCop.Visible = False
        'Label9
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(804, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 1108
        Me.Label9.Text = "Tasa Cop"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.Visible = False
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator7, Me.ToolStripMenuItem2, Me.ToolStripSeparator8, Me.ToolStripMenuItem3, Me.ToolStripSeparator19, Me.ToolStripMenuItem4, Me.ToolStripSeparator22})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(150, 116)
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.Guardar2
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItem1.Text = "[F2] | Guardar "
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(146, 6)
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.Cancelar
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItem2.Text = "[F3] | Cancelar"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(146, 6)
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.Alerta2
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItem3.Text = "[F4] | Anular"
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(146, 6)
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.Reimprimir
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItem4.Text = "[F5] | Imprimir"
        'ToolStripSeparator22
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(146, 6)
        'Label10
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(534, 383)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 1110
        Me.Label10.Text = "Total por Pagar Usd"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_Total_APagarUsd
        Me.Txt_Total_APagarUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total_APagarUsd.BackColor = System.Drawing.Color.White
        Me.Txt_Total_APagarUsd.Enabled = False
        Me.Txt_Total_APagarUsd.Location = New System.Drawing.Point(643, 379)
        Me.Txt_Total_APagarUsd.Name = "Txt_Total_APagarUsd"
        Me.Txt_Total_APagarUsd.ReadOnly = True
        Me.Txt_Total_APagarUsd.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Total_APagarUsd.TabIndex = 1109
        Me.Txt_Total_APagarUsd.Text = "0.00"
        Me.Txt_Total_APagarUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Mensaje
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 659)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1013, 17)
        Me.Mensaje.TabIndex = 1111
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        'Etiqueta
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 12)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        'Label11
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(786, 383)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 13)
        Me.Label11.TabIndex = 1115
        Me.Label11.Text = "Total Abonado Usd"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_Total_AbonadoUsd
        Me.Txt_Total_AbonadoUsd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total_AbonadoUsd.BackColor = System.Drawing.Color.White
        Me.Txt_Total_AbonadoUsd.Enabled = False
        Me.Txt_Total_AbonadoUsd.Location = New System.Drawing.Point(888, 379)
        Me.Txt_Total_AbonadoUsd.Name = "Txt_Total_AbonadoUsd"
        Me.Txt_Total_AbonadoUsd.ReadOnly = True
        Me.Txt_Total_AbonadoUsd.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Total_AbonadoUsd.TabIndex = 1114
        Me.Txt_Total_AbonadoUsd.Text = "0.00"
        Me.Txt_Total_AbonadoUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label12
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(786, 362)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 1113
        Me.Label12.Text = "Total Abonado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Txt_Total_Abonado
        Me.Txt_Total_Abonado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total_Abonado.BackColor = System.Drawing.Color.White
        Me.Txt_Total_Abonado.Enabled = False
        Me.Txt_Total_Abonado.Location = New System.Drawing.Point(888, 358)
        Me.Txt_Total_Abonado.Name = "Txt_Total_Abonado"
        Me.Txt_Total_Abonado.ReadOnly = True
        Me.Txt_Total_Abonado.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Total_Abonado.TabIndex = 1112
        Me.Txt_Total_Abonado.Text = "0.00"
        Me.Txt_Total_Abonado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Frm_PagoProveedores
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 701)
        Me.ContextMenuStrip = Me.ContextMenuPrincipal
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Txt_Total_AbonadoUsd)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Txt_Total_Abonado)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Txt_Total_APagarUsd)
        Me.Controls.Add(Me.Txt_TasaCop)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt_TasaEur)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_TotalPagoUsd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Total_APagar)
        Me.Controls.Add(Me.Grp_DetallePago)
        Me.Controls.Add(Me.Txt_TasaUsd)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbl_FechaAnulacion)
        Me.Controls.Add(Me.DP_FechaAnulacion)
        Me.Controls.Add(Me.Txt_MotivoAnulacion)
        Me.Controls.Add(Me.Lbl_MotivoAnulacion)
        Me.Controls.Add(Me.Grd_Documentos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Rif)
        Me.Controls.Add(Me.Txt_NombreProveedor)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Txt_comentario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DP_FechaContabilizacion)
        Me.Controls.Add(Me.Grd_Pagos)
        Me.Controls.Add(Me.Btn_Provedor)
        Me.Controls.Add(Me.Btn_BuscarPago)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_TotalPago)
        Me.Controls.Add(Me.Txt_CodProveedor)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Lbl_NomProvedor)
        Me.Controls.Add(Me.Txt_NumDocumento)
        Me.Controls.Add(Me.Lbl_Codigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(675, 540)
        Me.Name = "Frm_PagoProveedores"
        Me.Text = "Pago Proveedores"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.Grd_Pagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPrincipal.ResumeLayout(False)
        CType(Me.Grd_Documentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_DetallePago.ResumeLayout(False)
        Me.Grp_DetallePago.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
