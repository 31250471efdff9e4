Partial Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SolicitudTrasladoMercancia))
        Me.Lbl_Doc = New System.Windows.Forms.Label()
        Me.Lbl_AlmOrigen = New System.Windows.Forms.Label()
        Me.Lbl_AlmDes1 = New System.Windows.Forms.Label()
        Me.Grd_Articulos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Preliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Anular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Duplicar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.Lbl_Estatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NumDocumento = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_BuscarTraslado = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_NomSucOrigen = New System.Windows.Forms.Label()
        Me.Lbl_NomSucDestino = New System.Windows.Forms.Label()
        Me.Btn_BuscarAlmOrigen = New System.Windows.Forms.Button()
        Me.Txt_CodAlmOrigen = New System.Windows.Forms.TextBox()
        Me.Txt_CodSucOrigen = New System.Windows.Forms.TextBox()
        Me.Lbl_NomAlmDestino = New System.Windows.Forms.Label()
        Me.Lbl_NomAlmOrigen = New System.Windows.Forms.Label()
        Me.Btn_BuscarAlmDestino = New System.Windows.Forms.Button()
        Me.Btn_BuscarSucDestino = New System.Windows.Forms.Button()
        Me.Txt_CodAlmDestino = New System.Windows.Forms.TextBox()
        Me.Txt_CodSucDestino = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarSucOrigen = New System.Windows.Forms.Button()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.Btn_BusquedaArticulo = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Cantidad = New System.Windows.Forms.TextBox()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_TPiezas = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_total = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_comentario = New System.Windows.Forms.TextBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuPrincipal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemDuplicar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemImprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPreliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAnular = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemReAperturarDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCerrarDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_Tasa = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Barra = New System.Windows.Forms.TextBox()
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.ContextMenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_Doc
        '
        Me.Lbl_Doc.AutoSize = True
        Me.Lbl_Doc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Doc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Doc.Location = New System.Drawing.Point(5, 42)
        Me.Lbl_Doc.Name = "Lbl_Doc"
        Me.Lbl_Doc.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_Doc.TabIndex = 0
        Me.Lbl_Doc.Text = "N° Documento"
        '
        'Lbl_AlmOrigen
        '
        Me.Lbl_AlmOrigen.AutoSize = True
        Me.Lbl_AlmOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_AlmOrigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_AlmOrigen.Location = New System.Drawing.Point(5, 84)
        Me.Lbl_AlmOrigen.Name = "Lbl_AlmOrigen"
        Me.Lbl_AlmOrigen.Size = New System.Drawing.Size(47, 13)
        Me.Lbl_AlmOrigen.TabIndex = 1
        Me.Lbl_AlmOrigen.Text = "Almacen"
        Me.Lbl_AlmOrigen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_AlmDes1
        '
        Me.Lbl_AlmDes1.AutoSize = True
        Me.Lbl_AlmDes1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_AlmDes1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_AlmDes1.Location = New System.Drawing.Point(5, 126)
        Me.Lbl_AlmDes1.Name = "Lbl_AlmDes1"
        Me.Lbl_AlmDes1.Size = New System.Drawing.Size(86, 13)
        Me.Lbl_AlmDes1.TabIndex = 2
        Me.Lbl_AlmDes1.Text = "Almacen Destino"
        Me.Lbl_AlmDes1.Visible = False
        '
        'Grd_Articulos
        '
        Me.Grd_Articulos.AllowUserToAddRows = False
        Me.Grd_Articulos.AllowUserToDeleteRows = False
        Me.Grd_Articulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Articulos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Articulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Articulos.Location = New System.Drawing.Point(3, 199)
        Me.Grd_Articulos.Name = "Grd_Articulos"
        Me.Grd_Articulos.ReadOnly = True
        Me.Grd_Articulos.RowHeadersWidth = 51
        Me.Grd_Articulos.Size = New System.Drawing.Size(984, 314)
        Me.Grd_Articulos.TabIndex = 16
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator5, Me.Btn_Preliminar, Me.ToolStripSeparator4, Me.Btn_Anular, Me.ToolStripSeparator25, Me.Btn_Duplicar, Me.ToolStripSeparator22, Me.Btn_Imprimir, Me.ToolStripSeparator17, Me.ToolStripLabel9, Me.Lbl_Estatus, Me.ToolStripSeparator19})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(991, 27)
        Me.ToolStrip1.TabIndex = 41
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
        'Btn_Preliminar
        '
        Me.Btn_Preliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Preliminar.Image = My.Resources.Resources.Carpeta
        Me.Btn_Preliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Preliminar.Name = "Btn_Preliminar"
        Me.Btn_Preliminar.Size = New System.Drawing.Size(89, 24)
        Me.Btn_Preliminar.Text = "Preliminar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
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
        Me.Btn_Anular.Visible = False
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 27)
        Me.ToolStripSeparator25.Visible = False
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
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(52, 24)
        Me.ToolStripLabel9.Text = "Estatus: "
        '
        'Lbl_Estatus
        '
        Me.Lbl_Estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Estatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Estatus.Name = "Lbl_Estatus"
        Me.Lbl_Estatus.Size = New System.Drawing.Size(94, 24)
        Me.Lbl_Estatus.Text = "Nueva Solicitud"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_NumDocumento
        '
        Me.Txt_NumDocumento.BackColor = System.Drawing.Color.Silver
        Me.Txt_NumDocumento.Location = New System.Drawing.Point(119, 39)
        Me.Txt_NumDocumento.MaxLength = 15
        Me.Txt_NumDocumento.Name = "Txt_NumDocumento"
        Me.Txt_NumDocumento.ReadOnly = True
        Me.Txt_NumDocumento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_NumDocumento.TabIndex = 195
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 314
        Me.Label2.Text = "Suc. Destino Solicitud"
        '
        'Btn_BuscarTraslado
        '
        Me.Btn_BuscarTraslado.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarTraslado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarTraslado.Location = New System.Drawing.Point(239, 39)
        Me.Btn_BuscarTraslado.Name = "Btn_BuscarTraslado"
        Me.Btn_BuscarTraslado.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarTraslado.TabIndex = 194
        Me.Btn_BuscarTraslado.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 366
        Me.Label1.Text = "Sucursal Solicitante"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_NomSucOrigen
        '
        Me.Lbl_NomSucOrigen.AutoSize = True
        Me.Lbl_NomSucOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomSucOrigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomSucOrigen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lbl_NomSucOrigen.Location = New System.Drawing.Point(266, 64)
        Me.Lbl_NomSucOrigen.Name = "Lbl_NomSucOrigen"
        Me.Lbl_NomSucOrigen.Size = New System.Drawing.Size(123, 13)
        Me.Lbl_NomSucOrigen.TabIndex = 382
        Me.Lbl_NomSucOrigen.Text = "Nombre Sucursal Origen "
        '
        'Lbl_NomSucDestino
        '
        Me.Lbl_NomSucDestino.AutoSize = True
        Me.Lbl_NomSucDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomSucDestino.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomSucDestino.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lbl_NomSucDestino.Location = New System.Drawing.Point(266, 106)
        Me.Lbl_NomSucDestino.Name = "Lbl_NomSucDestino"
        Me.Lbl_NomSucDestino.Size = New System.Drawing.Size(125, 13)
        Me.Lbl_NomSucDestino.TabIndex = 381
        Me.Lbl_NomSucDestino.Text = "Nombre Sucursal Destino"
        '
        'Btn_BuscarAlmOrigen
        '
        Me.Btn_BuscarAlmOrigen.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarAlmOrigen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarAlmOrigen.Location = New System.Drawing.Point(239, 81)
        Me.Btn_BuscarAlmOrigen.Name = "Btn_BuscarAlmOrigen"
        Me.Btn_BuscarAlmOrigen.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarAlmOrigen.TabIndex = 374
        Me.Btn_BuscarAlmOrigen.UseVisualStyleBackColor = True
        '
        'Txt_CodAlmOrigen
        '
        Me.Txt_CodAlmOrigen.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodAlmOrigen.Enabled = False
        Me.Txt_CodAlmOrigen.Location = New System.Drawing.Point(119, 81)
        Me.Txt_CodAlmOrigen.MaxLength = 50
        Me.Txt_CodAlmOrigen.Name = "Txt_CodAlmOrigen"
        Me.Txt_CodAlmOrigen.ReadOnly = True
        Me.Txt_CodAlmOrigen.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodAlmOrigen.TabIndex = 373
        Me.Txt_CodAlmOrigen.Text = " "
        '
        'Txt_CodSucOrigen
        '
        Me.Txt_CodSucOrigen.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodSucOrigen.Enabled = False
        Me.Txt_CodSucOrigen.Location = New System.Drawing.Point(119, 60)
        Me.Txt_CodSucOrigen.MaxLength = 50
        Me.Txt_CodSucOrigen.Name = "Txt_CodSucOrigen"
        Me.Txt_CodSucOrigen.ReadOnly = True
        Me.Txt_CodSucOrigen.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodSucOrigen.TabIndex = 372
        Me.Txt_CodSucOrigen.Text = " "
        '
        'Lbl_NomAlmDestino
        '
        Me.Lbl_NomAlmDestino.AutoSize = True
        Me.Lbl_NomAlmDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomAlmDestino.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomAlmDestino.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lbl_NomAlmDestino.Location = New System.Drawing.Point(266, 127)
        Me.Lbl_NomAlmDestino.Name = "Lbl_NomAlmDestino"
        Me.Lbl_NomAlmDestino.Size = New System.Drawing.Size(125, 13)
        Me.Lbl_NomAlmDestino.TabIndex = 380
        Me.Lbl_NomAlmDestino.Text = "Nombre Almacen Destino"
        Me.Lbl_NomAlmDestino.Visible = False
        '
        'Lbl_NomAlmOrigen
        '
        Me.Lbl_NomAlmOrigen.AutoSize = True
        Me.Lbl_NomAlmOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomAlmOrigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomAlmOrigen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lbl_NomAlmOrigen.Location = New System.Drawing.Point(266, 85)
        Me.Lbl_NomAlmOrigen.Name = "Lbl_NomAlmOrigen"
        Me.Lbl_NomAlmOrigen.Size = New System.Drawing.Size(120, 13)
        Me.Lbl_NomAlmOrigen.TabIndex = 379
        Me.Lbl_NomAlmOrigen.Text = "Nombre Almacen Origen"
        '
        'Btn_BuscarAlmDestino
        '
        Me.Btn_BuscarAlmDestino.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarAlmDestino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarAlmDestino.Location = New System.Drawing.Point(239, 123)
        Me.Btn_BuscarAlmDestino.Name = "Btn_BuscarAlmDestino"
        Me.Btn_BuscarAlmDestino.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarAlmDestino.TabIndex = 378
        Me.Btn_BuscarAlmDestino.UseVisualStyleBackColor = True
        Me.Btn_BuscarAlmDestino.Visible = False
        '
        'Btn_BuscarSucDestino
        '
        Me.Btn_BuscarSucDestino.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarSucDestino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarSucDestino.Location = New System.Drawing.Point(239, 102)
        Me.Btn_BuscarSucDestino.Name = "Btn_BuscarSucDestino"
        Me.Btn_BuscarSucDestino.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarSucDestino.TabIndex = 376
        Me.Btn_BuscarSucDestino.UseVisualStyleBackColor = True
        '
        'Txt_CodAlmDestino
        '
        Me.Txt_CodAlmDestino.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodAlmDestino.Enabled = False
        Me.Txt_CodAlmDestino.Location = New System.Drawing.Point(119, 123)
        Me.Txt_CodAlmDestino.MaxLength = 50
        Me.Txt_CodAlmDestino.Name = "Txt_CodAlmDestino"
        Me.Txt_CodAlmDestino.ReadOnly = True
        Me.Txt_CodAlmDestino.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodAlmDestino.TabIndex = 377
        Me.Txt_CodAlmDestino.Visible = False
        '
        'Txt_CodSucDestino
        '
        Me.Txt_CodSucDestino.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodSucDestino.Enabled = False
        Me.Txt_CodSucDestino.Location = New System.Drawing.Point(119, 102)
        Me.Txt_CodSucDestino.MaxLength = 50
        Me.Txt_CodSucDestino.Name = "Txt_CodSucDestino"
        Me.Txt_CodSucDestino.ReadOnly = True
        Me.Txt_CodSucDestino.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodSucDestino.TabIndex = 375
        '
        'Btn_BuscarSucOrigen
        '
        Me.Btn_BuscarSucOrigen.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarSucOrigen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarSucOrigen.Enabled = False
        Me.Btn_BuscarSucOrigen.Location = New System.Drawing.Point(239, 60)
        Me.Btn_BuscarSucOrigen.Name = "Btn_BuscarSucOrigen"
        Me.Btn_BuscarSucOrigen.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarSucOrigen.TabIndex = 383
        Me.Btn_BuscarSucOrigen.Text = " "
        Me.Btn_BuscarSucOrigen.UseVisualStyleBackColor = True
        Me.Btn_BuscarSucOrigen.Visible = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator18, Me.Btn_Agregar, Me.ToolStripSeparator23, Me.Btn_Eliminar})
        Me.ToolStrip3.Location = New System.Drawing.Point(807, 177)
        Me.ToolStrip3.MaximumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.MinimumSize = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStrip3.TabIndex = 406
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
        'Btn_BusquedaArticulo
        '
        Me.Btn_BusquedaArticulo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusquedaArticulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BusquedaArticulo.Location = New System.Drawing.Point(111, 177)
        Me.Btn_BusquedaArticulo.Name = "Btn_BusquedaArticulo"
        Me.Btn_BusquedaArticulo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BusquedaArticulo.TabIndex = 405
        Me.Btn_BusquedaArticulo.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(731, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 403
        Me.Label13.Text = "Cantidad"
        '
        'Txt_Cantidad
        '
        Me.Txt_Cantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Cantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Cantidad.Location = New System.Drawing.Point(731, 177)
        Me.Txt_Cantidad.Name = "Txt_Cantidad"
        Me.Txt_Cantidad.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Cantidad.TabIndex = 399
        Me.Txt_Cantidad.Text = "0,00"
        Me.Txt_Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Descripcion.Enabled = False
        Me.Txt_Descripcion.Location = New System.Drawing.Point(240, 177)
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.ReadOnly = True
        Me.Txt_Descripcion.Size = New System.Drawing.Size(490, 20)
        Me.Txt_Descripcion.TabIndex = 398
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(240, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 402
        Me.Label12.Text = "Descripción"
        '
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodArticulo.Enabled = False
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(131, 177)
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.ReadOnly = True
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(108, 20)
        Me.Txt_CodArticulo.TabIndex = 397
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(131, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 401
        Me.Label11.Text = "Cod. Artículo"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(799, 522)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 410
        Me.Label7.Text = "Total Piezas"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_TPiezas
        '
        Me.txt_TPiezas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TPiezas.BackColor = System.Drawing.Color.White
        Me.txt_TPiezas.Enabled = False
        Me.txt_TPiezas.Location = New System.Drawing.Point(867, 519)
        Me.txt_TPiezas.Name = "txt_TPiezas"
        Me.txt_TPiezas.ReadOnly = True
        Me.txt_TPiezas.Size = New System.Drawing.Size(120, 20)
        Me.txt_TPiezas.TabIndex = 409
        Me.txt_TPiezas.Text = "0,00"
        Me.txt_TPiezas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(829, 543)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 408
        Me.Label3.Text = "Total"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_total
        '
        Me.Txt_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_total.BackColor = System.Drawing.Color.White
        Me.Txt_total.Enabled = False
        Me.Txt_total.Location = New System.Drawing.Point(867, 540)
        Me.Txt_total.Name = "Txt_total"
        Me.Txt_total.ReadOnly = True
        Me.Txt_total.Size = New System.Drawing.Size(120, 20)
        Me.Txt_total.TabIndex = 407
        Me.Txt_total.Text = "0,00"
        Me.Txt_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 523)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 412
        Me.Label4.Text = "Comentario"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_comentario
        '
        Me.Txt_comentario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_comentario.Location = New System.Drawing.Point(70, 519)
        Me.Txt_comentario.MaxLength = 255
        Me.Txt_comentario.Multiline = True
        Me.Txt_comentario.Name = "Txt_comentario"
        Me.Txt_comentario.Size = New System.Drawing.Size(393, 74)
        Me.Txt_comentario.TabIndex = 411
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator1, Me.ToolStripLabel4, Me.ToolStripSeparator12, Me.ToolStripLabel5, Me.ToolStripSeparator11, Me.ToolStripLabel2, Me.ToolStripSeparator16, Me.ToolStripLabel1, Me.ToolStripSeparator24, Me.ToolStripLabel6, Me.ToolStripSeparator21, Me.ToolStripLabel8, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 619)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(991, 25)
        Me.BindingNavigator1.TabIndex = 1058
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
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel5.Text = "F4:&Duplicar"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel2.Text = "F5:&Imprimir"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel1.Text = "F6:&Buscar Doc."
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripLabel6.Text = "F7:&Guardar Como Preliminar"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 602)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(991, 17)
        Me.Mensaje.TabIndex = 1059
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
        'ContextMenuPrincipal
        '
        Me.ContextMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemGuardar, Me.ToolStripSeparator13, Me.MenuItemCancelar, Me.ToolStripSeparator14, Me.MenuItemDuplicar, Me.ToolStripSeparator6, Me.MenuItemImprimir, Me.ToolStripSeparator7, Me.MenuItemPreliminar, Me.ToolStripSeparator10, Me.MenuItemAnular, Me.ToolStripSeparator9, Me.MenuItemReAperturarDocumento, Me.ToolStripSeparator20, Me.MenuItemCerrarDocumento, Me.ToolStripSeparator15})
        Me.ContextMenuPrincipal.Name = "ContextMenuStrip1"
        Me.ContextMenuPrincipal.Size = New System.Drawing.Size(239, 228)
        '
        'MenuItemGuardar
        '
        Me.MenuItemGuardar.Image = My.Resources.Resources.Guardar2
        Me.MenuItemGuardar.Name = "MenuItemGuardar"
        Me.MenuItemGuardar.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemGuardar.Text = "[F2] | Guardar "
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemCancelar
        '
        Me.MenuItemCancelar.Image = My.Resources.Resources.Cancelar
        Me.MenuItemCancelar.Name = "MenuItemCancelar"
        Me.MenuItemCancelar.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemCancelar.Text = "[F3] | Cancelar"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemDuplicar
        '
        Me.MenuItemDuplicar.Image = My.Resources.Resources.Copia
        Me.MenuItemDuplicar.Name = "MenuItemDuplicar"
        Me.MenuItemDuplicar.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemDuplicar.Text = "[F4] | Duplicar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemImprimir
        '
        Me.MenuItemImprimir.Image = My.Resources.Resources.Reimprimir
        Me.MenuItemImprimir.Name = "MenuItemImprimir"
        Me.MenuItemImprimir.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemImprimir.Text = "[F5] | Imprimir"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemPreliminar
        '
        Me.MenuItemPreliminar.Image = My.Resources.Resources.Carpeta
        Me.MenuItemPreliminar.Name = "MenuItemPreliminar"
        Me.MenuItemPreliminar.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemPreliminar.Text = "[F7] | Guardar Como Preliminar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemAnular
        '
        Me.MenuItemAnular.Image = My.Resources.Resources.Eliminar1
        Me.MenuItemAnular.Name = "MenuItemAnular"
        Me.MenuItemAnular.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemAnular.Text = "[F8] | Anular"
        Me.MenuItemAnular.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(235, 6)
        Me.ToolStripSeparator9.Visible = False
        '
        'MenuItemReAperturarDocumento
        '
        Me.MenuItemReAperturarDocumento.Image = My.Resources.Resources.Recuperar
        Me.MenuItemReAperturarDocumento.Name = "MenuItemReAperturarDocumento"
        Me.MenuItemReAperturarDocumento.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemReAperturarDocumento.Text = "Reaperturar Documento"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(235, 6)
        '
        'MenuItemCerrarDocumento
        '
        Me.MenuItemCerrarDocumento.Image = My.Resources.Resources.Candado3
        Me.MenuItemCerrarDocumento.Name = "MenuItemCerrarDocumento"
        Me.MenuItemCerrarDocumento.Size = New System.Drawing.Size(238, 22)
        Me.MenuItemCerrarDocumento.Text = "Cerrar Documento"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(235, 6)
        '
        'Txt_Tasa
        '
        Me.Txt_Tasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Tasa.BackColor = System.Drawing.Color.White
        Me.Txt_Tasa.Location = New System.Drawing.Point(858, 85)
        Me.Txt_Tasa.MaxLength = 15
        Me.Txt_Tasa.Name = "Txt_Tasa"
        Me.Txt_Tasa.Size = New System.Drawing.Size(121, 20)
        Me.Txt_Tasa.TabIndex = 1063
        Me.Txt_Tasa.Text = "0,00"
        Me.Txt_Tasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Tasa.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(804, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 1065
        Me.Label6.Text = "Tasa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label6.Visible = False
        '
        'Cmb_Moneda
        '
        Me.Cmb_Moneda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Moneda.FormattingEnabled = True
        Me.Cmb_Moneda.Location = New System.Drawing.Point(858, 63)
        Me.Cmb_Moneda.Name = "Cmb_Moneda"
        Me.Cmb_Moneda.Size = New System.Drawing.Size(121, 21)
        Me.Cmb_Moneda.TabIndex = 1062
        Me.Cmb_Moneda.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(804, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 1064
        Me.Label5.Text = "Moneda"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(804, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 1061
        Me.Label8.Text = "Fecha"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DateDesde
        '
        Me.DateDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDesde.Location = New System.Drawing.Point(858, 42)
        Me.DateDesde.MaxDate = New Date(2999, 5, 22, 0, 0, 0, 0)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(121, 20)
        Me.DateDesde.TabIndex = 1060
        Me.DateDesde.Value = New Date(2022, 5, 22, 0, 0, 0, 0)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(3, 161)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 13)
        Me.Label9.TabIndex = 1067
        Me.Label9.Text = "Buscar Cod.Art / Barra"
        '
        'Txt_Barra
        '
        Me.Txt_Barra.BackColor = System.Drawing.Color.White
        Me.Txt_Barra.Location = New System.Drawing.Point(3, 177)
        Me.Txt_Barra.MaxLength = 50
        Me.Txt_Barra.Name = "Txt_Barra"
        Me.Txt_Barra.Size = New System.Drawing.Size(108, 20)
        Me.Txt_Barra.TabIndex = 1066
        '
        'Frm_SolicitudTrasladoMercancia
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(991, 644)
        Me.ContextMenuStrip = Me.ContextMenuPrincipal
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt_Barra)
        Me.Controls.Add(Me.Txt_Tasa)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Cmb_Moneda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_comentario)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_TPiezas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_total)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.Btn_BusquedaArticulo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt_Cantidad)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Btn_BuscarSucOrigen)
        Me.Controls.Add(Me.Lbl_NomSucOrigen)
        Me.Controls.Add(Me.Lbl_NomSucDestino)
        Me.Controls.Add(Me.Btn_BuscarAlmOrigen)
        Me.Controls.Add(Me.Txt_CodAlmOrigen)
        Me.Controls.Add(Me.Txt_CodSucOrigen)
        Me.Controls.Add(Me.Lbl_NomAlmDestino)
        Me.Controls.Add(Me.Lbl_NomAlmOrigen)
        Me.Controls.Add(Me.Btn_BuscarAlmDestino)
        Me.Controls.Add(Me.Btn_BuscarSucDestino)
        Me.Controls.Add(Me.Txt_CodAlmDestino)
        Me.Controls.Add(Me.Txt_CodSucDestino)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_NumDocumento)
        Me.Controls.Add(Me.Btn_BuscarTraslado)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Grd_Articulos)
        Me.Controls.Add(Me.Lbl_AlmDes1)
        Me.Controls.Add(Me.Lbl_AlmOrigen)
        Me.Controls.Add(Me.Lbl_Doc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1007, 683)
        Me.Name = "Frm_SolicitudTrasladoMercancia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Solicitud de Traslado  de mercancia"
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ContextMenuPrincipal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
