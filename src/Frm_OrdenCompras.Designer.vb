Partial Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_OrdenCompra))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Anular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Duplicar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Importar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Lbl_Estatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NumDocumento = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo = New System.Windows.Forms.Label()
        Me.Lbl_NomProvedor = New System.Windows.Forms.Label()
        Me.Lbl_Referencia = New System.Windows.Forms.Label()
        Me.Txt_Referencia = New System.Windows.Forms.TextBox()
        Me.Lbl_Sucursal = New System.Windows.Forms.Label()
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
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt_CodProveedor = New System.Windows.Forms.TextBox()
        Me.Txt_CodAlmacen = New System.Windows.Forms.TextBox()
        Me.Lbl_Almacen = New System.Windows.Forms.Label()
        Me.lbl_NombreProveedor = New System.Windows.Forms.Label()
        Me.Txt_total = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_comentario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_BuscarOrden = New System.Windows.Forms.Button()
        Me.Btn_Provedor = New System.Windows.Forms.Button()
        Me.Btn_BucarAlmacen = New System.Windows.Forms.Button()
        Me.Grd_Articulos = New System.Windows.Forms.DataGridView()
        Me.btn_BusquedaArticulo = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Costo = New System.Windows.Forms.TextBox()
        Me.Txt_Cantidad = New System.Windows.Forms.TextBox()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.Txt_Tasa = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_TPiezas = New System.Windows.Forms.TextBox()
        Me.ContextMenuPrincipal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAnular = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemDuplicar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemImprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemImportarPlantilla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemExportarPlantilla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCerrarDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemReAperturarDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_Barra = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.ContextMenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator5, Me.Btn_Anular, Me.ToolStripSeparator4, Me.Btn_Duplicar, Me.ToolStripSeparator8, Me.Btn_Imprimir, Me.ToolStripSeparator28, Me.Btn_Importar, Me.ToolStripSeparator7, Me.ToolStripLabel1, Me.Lbl_Estatus, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 27)
        Me.ToolStrip1.TabIndex = 42
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Anular
        '
        Me.Btn_Anular.Enabled = False
        Me.Btn_Anular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Anular.Image = My.Resources.Resources.Alerta2
        Me.Btn_Anular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Anular.Name = "Btn_Anular"
        Me.Btn_Anular.Size = New System.Drawing.Size(68, 24)
        Me.Btn_Anular.Text = "Anular"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Duplicar
        '
        Me.Btn_Duplicar.Enabled = False
        Me.Btn_Duplicar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_Duplicar.Image = My.Resources.Resources.Copia
        Me.Btn_Duplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Duplicar.Name = "Btn_Duplicar"
        Me.Btn_Duplicar.Size = New System.Drawing.Size(78, 24)
        Me.Btn_Duplicar.Text = "Duplicar"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Enabled = False
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Importar
        '
        Me.Btn_Importar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Importar.Image = CType(resources.GetObject("Btn_Importar.Image"), System.Drawing.Image)
        Me.Btn_Importar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Importar.Name = "Btn_Importar"
        Me.Btn_Importar.Size = New System.Drawing.Size(81, 24)
        Me.Btn_Importar.Text = "Importar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 24)
        Me.ToolStripLabel1.Text = "Estatus: "
        '
        'Lbl_Estatus
        '
        Me.Lbl_Estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Estatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Estatus.Name = "Lbl_Estatus"
        Me.Lbl_Estatus.Size = New System.Drawing.Size(81, 24)
        Me.Lbl_Estatus.Text = "Nueva Orden"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_NumDocumento
        '
        Me.Txt_NumDocumento.BackColor = System.Drawing.Color.Silver
        Me.Txt_NumDocumento.Enabled = False
        Me.Txt_NumDocumento.Location = New System.Drawing.Point(89, 36)
        Me.Txt_NumDocumento.MaxLength = 15
        Me.Txt_NumDocumento.Name = "Txt_NumDocumento"
        Me.Txt_NumDocumento.ReadOnly = True
        Me.Txt_NumDocumento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_NumDocumento.TabIndex = 198
        '
        'Lbl_Codigo
        '
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(10, 40)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_Codigo.TabIndex = 196
        Me.Lbl_Codigo.Text = "N° Documento"
        '
        'Lbl_NomProvedor
        '
        Me.Lbl_NomProvedor.AutoSize = True
        Me.Lbl_NomProvedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomProvedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomProvedor.Location = New System.Drawing.Point(10, 61)
        Me.Lbl_NomProvedor.Name = "Lbl_NomProvedor"
        Me.Lbl_NomProvedor.Size = New System.Drawing.Size(56, 13)
        Me.Lbl_NomProvedor.TabIndex = 202
        Me.Lbl_NomProvedor.Text = "Proveedor"
        Me.Lbl_NomProvedor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Referencia
        '
        Me.Lbl_Referencia.AutoSize = True
        Me.Lbl_Referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Referencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Referencia.Location = New System.Drawing.Point(10, 103)
        Me.Lbl_Referencia.Name = "Lbl_Referencia"
        Me.Lbl_Referencia.Size = New System.Drawing.Size(57, 13)
        Me.Lbl_Referencia.TabIndex = 204
        Me.Lbl_Referencia.Text = "Referencia"
        Me.Lbl_Referencia.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Referencia
        '
        Me.Txt_Referencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Referencia.Location = New System.Drawing.Point(89, 99)
        Me.Txt_Referencia.Name = "Txt_Referencia"
        Me.Txt_Referencia.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Referencia.TabIndex = 205
        '
        'Lbl_Sucursal
        '
        Me.Lbl_Sucursal.AutoSize = True
        Me.Lbl_Sucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Sucursal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Sucursal.Location = New System.Drawing.Point(10, 82)
        Me.Lbl_Sucursal.Name = "Lbl_Sucursal"
        Me.Lbl_Sucursal.Size = New System.Drawing.Size(47, 13)
        Me.Lbl_Sucursal.TabIndex = 206
        Me.Lbl_Sucursal.Text = "Almacen"
        Me.Lbl_Sucursal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator1, Me.ToolStripLabel4, Me.ToolStripSeparator12, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.ToolStripLabel5, Me.ToolStripSeparator10, Me.ToolStripLabel2, Me.ToolStripSeparator16, Me.ToolStripLabel6, Me.ToolStripSeparator11, Me.ToolStripLabel8, Me.ToolStripSeparator9})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 476)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1013, 25)
        Me.BindingNavigator1.TabIndex = 305
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel3.Text = "F2:&Guardar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F3:&Cancelar"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripLabel7.Text = "F4:&Anular"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel5.Text = "F5:&Duplicar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel2.Text = "F6:&Imprimir"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel6.Text = "F7:&Buscar Doc."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 459)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1013, 17)
        Me.Mensaje.TabIndex = 309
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
        'Txt_CodProveedor
        '
        Me.Txt_CodProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodProveedor.Enabled = False
        Me.Txt_CodProveedor.Location = New System.Drawing.Point(89, 57)
        Me.Txt_CodProveedor.MaxLength = 15
        Me.Txt_CodProveedor.Name = "Txt_CodProveedor"
        Me.Txt_CodProveedor.ReadOnly = True
        Me.Txt_CodProveedor.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodProveedor.TabIndex = 313
        '
        'Txt_CodAlmacen
        '
        Me.Txt_CodAlmacen.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodAlmacen.Enabled = False
        Me.Txt_CodAlmacen.Location = New System.Drawing.Point(89, 78)
        Me.Txt_CodAlmacen.MaxLength = 15
        Me.Txt_CodAlmacen.Name = "Txt_CodAlmacen"
        Me.Txt_CodAlmacen.ReadOnly = True
        Me.Txt_CodAlmacen.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodAlmacen.TabIndex = 314
        '
        'Lbl_Almacen
        '
        Me.Lbl_Almacen.AutoSize = True
        Me.Lbl_Almacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Almacen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Almacen.Location = New System.Drawing.Point(232, 80)
        Me.Lbl_Almacen.Name = "Lbl_Almacen"
        Me.Lbl_Almacen.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Almacen.TabIndex = 315
        Me.Lbl_Almacen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_NombreProveedor
        '
        Me.lbl_NombreProveedor.AutoSize = True
        Me.lbl_NombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_NombreProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_NombreProveedor.Location = New System.Drawing.Point(233, 62)
        Me.lbl_NombreProveedor.Name = "lbl_NombreProveedor"
        Me.lbl_NombreProveedor.Size = New System.Drawing.Size(0, 13)
        Me.lbl_NombreProveedor.TabIndex = 316
        Me.lbl_NombreProveedor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_total
        '
        Me.Txt_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_total.BackColor = System.Drawing.Color.White
        Me.Txt_total.Enabled = False
        Me.Txt_total.Location = New System.Drawing.Point(888, 427)
        Me.Txt_total.Name = "Txt_total"
        Me.Txt_total.ReadOnly = True
        Me.Txt_total.Size = New System.Drawing.Size(120, 20)
        Me.Txt_total.TabIndex = 317
        Me.Txt_total.Text = "0.00"
        Me.Txt_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(850, 429)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_comentario
        '
        Me.Txt_comentario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_comentario.BackColor = System.Drawing.Color.White
        Me.Txt_comentario.Location = New System.Drawing.Point(84, 406)
        Me.Txt_comentario.MaxLength = 255
        Me.Txt_comentario.Multiline = True
        Me.Txt_comentario.Name = "Txt_comentario"
        Me.Txt_comentario.Size = New System.Drawing.Size(309, 45)
        Me.Txt_comentario.TabIndex = 307
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 409)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 320
        Me.Label4.Text = "Comentario"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_BuscarOrden
        '
        Me.Btn_BuscarOrden.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarOrden.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarOrden.Location = New System.Drawing.Point(209, 35)
        Me.Btn_BuscarOrden.Name = "Btn_BuscarOrden"
        Me.Btn_BuscarOrden.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarOrden.TabIndex = 321
        Me.Btn_BuscarOrden.UseVisualStyleBackColor = True
        '
        'Btn_Provedor
        '
        Me.Btn_Provedor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Provedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Provedor.Location = New System.Drawing.Point(209, 56)
        Me.Btn_Provedor.Name = "Btn_Provedor"
        Me.Btn_Provedor.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Provedor.TabIndex = 322
        Me.Btn_Provedor.UseVisualStyleBackColor = True
        '
        'Btn_BucarAlmacen
        '
        Me.Btn_BucarAlmacen.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BucarAlmacen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BucarAlmacen.Location = New System.Drawing.Point(209, 77)
        Me.Btn_BucarAlmacen.Name = "Btn_BucarAlmacen"
        Me.Btn_BucarAlmacen.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BucarAlmacen.TabIndex = 323
        Me.Btn_BucarAlmacen.UseVisualStyleBackColor = True
        '
        'Grd_Articulos
        '
        Me.Grd_Articulos.AllowUserToAddRows = False
        Me.Grd_Articulos.AllowUserToDeleteRows = False
        Me.Grd_Articulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Articulos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Articulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Articulos.Location = New System.Drawing.Point(4, 174)
        Me.Grd_Articulos.Name = "Grd_Articulos"
        Me.Grd_Articulos.ReadOnly = True
        Me.Grd_Articulos.Size = New System.Drawing.Size(1006, 225)
        Me.Grd_Articulos.TabIndex = 324
        '
        'btn_BusquedaArticulo
        '
        Me.btn_BusquedaArticulo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_BusquedaArticulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_BusquedaArticulo.Location = New System.Drawing.Point(112, 153)
        Me.btn_BusquedaArticulo.Name = "btn_BusquedaArticulo"
        Me.btn_BusquedaArticulo.Size = New System.Drawing.Size(20, 19)
        Me.btn_BusquedaArticulo.TabIndex = 381
        Me.btn_BusquedaArticulo.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(752, 137)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 389
        Me.Label14.Text = "Costo"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(704, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 388
        Me.Label13.Text = "Cantidad"
        '
        'Txt_Costo
        '
        Me.Txt_Costo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Costo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Costo.Location = New System.Drawing.Point(754, 153)
        Me.Txt_Costo.Name = "Txt_Costo"
        Me.Txt_Costo.Size = New System.Drawing.Size(74, 20)
        Me.Txt_Costo.TabIndex = 384
        Me.Txt_Costo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Cantidad
        '
        Me.Txt_Cantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Cantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Cantidad.Location = New System.Drawing.Point(706, 153)
        Me.Txt_Cantidad.Name = "Txt_Cantidad"
        Me.Txt_Cantidad.Size = New System.Drawing.Size(47, 20)
        Me.Txt_Cantidad.TabIndex = 383
        Me.Txt_Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Descripcion.Location = New System.Drawing.Point(235, 153)
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.ReadOnly = True
        Me.Txt_Descripcion.Size = New System.Drawing.Size(470, 20)
        Me.Txt_Descripcion.TabIndex = 382
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(235, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 387
        Me.Label12.Text = "Descripción"
        '
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(132, 153)
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.ReadOnly = True
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(102, 20)
        Me.Txt_CodArticulo.TabIndex = 380
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(132, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 386
        Me.Label11.Text = "Cod. Artículo"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator18, Me.Btn_Agregar, Me.ToolStripSeparator23, Me.Btn_Eliminar})
        Me.ToolStrip3.Location = New System.Drawing.Point(830, 152)
        Me.ToolStrip3.MaximumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.MinimumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.TabIndex = 385
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 22)
        '
        'Btn_Agregar
        '
        Me.Btn_Agregar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Agregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Agregar.Image = My.Resources.Resources.Agregar
        Me.Btn_Agregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Agregar.Name = "Btn_Agregar"
        Me.Btn_Agregar.Size = New System.Drawing.Size(70, 19)
        Me.Btn_Agregar.Text = "Agregar"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 22)
        '
        'Btn_Eliminar
        '
        Me.Btn_Eliminar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Eliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Eliminar.Image = My.Resources.Resources.Eliminar
        Me.Btn_Eliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.Size = New System.Drawing.Size(67, 19)
        Me.Btn_Eliminar.Text = "Eliminar"
        '
        'Txt_Tasa
        '
        Me.Txt_Tasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Tasa.BackColor = System.Drawing.Color.White
        Me.Txt_Tasa.Location = New System.Drawing.Point(885, 79)
        Me.Txt_Tasa.MaxLength = 15
        Me.Txt_Tasa.Name = "Txt_Tasa"
        Me.Txt_Tasa.Size = New System.Drawing.Size(123, 20)
        Me.Txt_Tasa.TabIndex = 392
        Me.Txt_Tasa.Text = "0.00"
        Me.Txt_Tasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(830, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 395
        Me.Label6.Text = "Tasa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Cmb_Moneda
        '
        Me.Cmb_Moneda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Moneda.FormattingEnabled = True
        Me.Cmb_Moneda.Location = New System.Drawing.Point(885, 57)
        Me.Cmb_Moneda.Name = "Cmb_Moneda"
        Me.Cmb_Moneda.Size = New System.Drawing.Size(123, 21)
        Me.Cmb_Moneda.TabIndex = 391
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(830, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 394
        Me.Label5.Text = "Moneda"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(830, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 393
        Me.Label2.Text = "Fecha"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DateDesde
        '
        Me.DateDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDesde.Location = New System.Drawing.Point(885, 36)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(123, 20)
        Me.DateDesde.TabIndex = 390
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(820, 409)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 397
        Me.Label7.Text = "Total Piezas"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_TPiezas
        '
        Me.txt_TPiezas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TPiezas.BackColor = System.Drawing.Color.White
        Me.txt_TPiezas.Enabled = False
        Me.txt_TPiezas.Location = New System.Drawing.Point(888, 406)
        Me.txt_TPiezas.Name = "txt_TPiezas"
        Me.txt_TPiezas.ReadOnly = True
        Me.txt_TPiezas.Size = New System.Drawing.Size(120, 20)
        Me.txt_TPiezas.TabIndex = 396
        Me.txt_TPiezas.Text = "0,00"
        Me.txt_TPiezas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextMenuPrincipal
        '
        Me.ContextMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemGuardar, Me.ToolStripSeparator13, Me.MenuItemCancelar, Me.ToolStripSeparator14, Me.MenuItemAnular, Me.ToolStripSeparator17, Me.MenuItemDuplicar, Me.ToolStripSeparator19, Me.MenuItemImprimir, Me.ToolStripSeparator20, Me.ToolStripMenuItem1, Me.ToolStripSeparator29, Me.MenuItemCerrarDocumento, Me.ToolStripSeparator21, Me.MenuItemReAperturarDocumento, Me.ToolStripSeparator22})
        Me.ContextMenuPrincipal.Name = "ContextMenuStrip1"
        Me.ContextMenuPrincipal.Size = New System.Drawing.Size(202, 228)
        '
        'MenuItemGuardar
        '
        Me.MenuItemGuardar.Image = My.Resources.Resources.Guardar2
        Me.MenuItemGuardar.Name = "MenuItemGuardar"
        Me.MenuItemGuardar.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemGuardar.Text = "[F2] | Guardar "
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemCancelar
        '
        Me.MenuItemCancelar.Image = My.Resources.Resources.Cancelar
        Me.MenuItemCancelar.Name = "MenuItemCancelar"
        Me.MenuItemCancelar.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemCancelar.Text = "[F3] | Cancelar"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemAnular
        '
        Me.MenuItemAnular.Image = My.Resources.Resources.Alerta2
        Me.MenuItemAnular.Name = "MenuItemAnular"
        Me.MenuItemAnular.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemAnular.Text = "[F4] | Anular"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemDuplicar
        '
        Me.MenuItemDuplicar.Image = My.Resources.Resources.Copia
        Me.MenuItemDuplicar.Name = "MenuItemDuplicar"
        Me.MenuItemDuplicar.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemDuplicar.Text = "[F5] | Duplicar"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemImprimir
        '
        Me.MenuItemImprimir.Image = My.Resources.Resources.Reimprimir
        Me.MenuItemImprimir.Name = "MenuItemImprimir"
        Me.MenuItemImprimir.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemImprimir.Text = "[F6] | Imprimir"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(198, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemImportarPlantilla, Me.MenuItemExportarPlantilla})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.FacturaContingencia
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 22)
        Me.ToolStripMenuItem1.Text = "Opciones de Plantilla"
        '
        'MenuItemImportarPlantilla
        '
        Me.MenuItemImportarPlantilla.Image = CType(resources.GetObject("MenuItemImportarPlantilla.Image"), System.Drawing.Image)
        Me.MenuItemImportarPlantilla.Name = "MenuItemImportarPlantilla"
        Me.MenuItemImportarPlantilla.Size = New System.Drawing.Size(228, 22)
        Me.MenuItemImportarPlantilla.Text = "[F8] | Importar desde Plantilla"
        '
        'MenuItemExportarPlantilla
        '
        Me.MenuItemExportarPlantilla.Image = My.Resources.Resources.Excel
        Me.MenuItemExportarPlantilla.Name = "MenuItemExportarPlantilla"
        Me.MenuItemExportarPlantilla.Size = New System.Drawing.Size(228, 22)
        Me.MenuItemExportarPlantilla.Text = "[F9] | Exportar desde Plantilla"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemCerrarDocumento
        '
        Me.MenuItemCerrarDocumento.Image = My.Resources.Resources.Candado3
        Me.MenuItemCerrarDocumento.Name = "MenuItemCerrarDocumento"
        Me.MenuItemCerrarDocumento.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemCerrarDocumento.Text = "Cerrar Documento"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemReAperturarDocumento
        '
        Me.MenuItemReAperturarDocumento.Image = My.Resources.Resources.Recuperar
        Me.MenuItemReAperturarDocumento.Name = "MenuItemReAperturarDocumento"
        Me.MenuItemReAperturarDocumento.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemReAperturarDocumento.Text = "Reaperturar Documento"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(198, 6)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(4, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 13)
        Me.Label8.TabIndex = 1061
        Me.Label8.Text = "Buscar Cod.Art / Barra"
        '
        'Txt_Barra
        '
        Me.Txt_Barra.BackColor = System.Drawing.Color.White
        Me.Txt_Barra.Location = New System.Drawing.Point(4, 153)
        Me.Txt_Barra.MaxLength = 50
        Me.Txt_Barra.Name = "Txt_Barra"
        Me.Txt_Barra.Size = New System.Drawing.Size(108, 20)
        Me.Txt_Barra.TabIndex = 1060
        '
        'Frm_OrdenCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 501)
        Me.ContextMenuStrip = Me.ContextMenuPrincipal
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt_Barra)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_TPiezas)
        Me.Controls.Add(Me.Txt_comentario)
        Me.Controls.Add(Me.Txt_Tasa)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Cmb_Moneda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.btn_BusquedaArticulo)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt_Costo)
        Me.Controls.Add(Me.Txt_Cantidad)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.Grd_Articulos)
        Me.Controls.Add(Me.Btn_BucarAlmacen)
        Me.Controls.Add(Me.Btn_Provedor)
        Me.Controls.Add(Me.Btn_BuscarOrden)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_total)
        Me.Controls.Add(Me.lbl_NombreProveedor)
        Me.Controls.Add(Me.Lbl_Almacen)
        Me.Controls.Add(Me.Txt_CodAlmacen)
        Me.Controls.Add(Me.Txt_CodProveedor)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Lbl_Sucursal)
        Me.Controls.Add(Me.Txt_Referencia)
        Me.Controls.Add(Me.Lbl_Referencia)
        Me.Controls.Add(Me.Lbl_NomProvedor)
        Me.Controls.Add(Me.Txt_NumDocumento)
        Me.Controls.Add(Me.Lbl_Codigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(675, 540)
        Me.Name = "Frm_OrdenCompra"
        Me.Text = "Orden de compra"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ContextMenuPrincipal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
