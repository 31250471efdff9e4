<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListaVentas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListaVentas))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateHasta = New System.Windows.Forms.DateTimePicker()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Articulos = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_Facturas = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_MontoMasAlto = New System.Windows.Forms.TextBox()
        Me.datalinea2 = New System.Windows.Forms.DataGridView()
        Me.data_linea1 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Impuesto = New System.Windows.Forms.TextBox()
        Me.Cbo_Caja = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_BaseImponible = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Total = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gridListadoVentas = New System.Windows.Forms.DataGridView()
        Me.Txt_Descuento = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.TimerRisize = New System.Windows.Forms.Timer(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_SubTotal = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_Exento = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Cbo_CondicionPago = New System.Windows.Forms.ComboBox()
        Me.Lbl_TipoFiscal = New System.Windows.Forms.Label()
        Me.Cbo_TipoFisacal = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cbo_FormatoReporte = New System.Windows.Forms.ComboBox()
        Me.Txt_Turno = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Btn_QuitarFiltroUsuario = New System.Windows.Forms.Button()
        Me.Btn_BuscarUsuario = New System.Windows.Forms.Button()
        Me.Txt_IdUsuario = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        CType(Me.datalinea2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.data_linea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridListadoVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator2, Me.Btn_Imprimir, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip1.TabIndex = 137
        Me.ToolStrip1.Text = "v"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(80, 22)
        Me.Btn_Aceptar.Text = "Consultar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Salir
        '
        Me.Btn_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Size = New System.Drawing.Size(77, 22)
        Me.Btn_Salir.Text = "Cancelar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(70, 22)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(44, 55)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 184
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(44, 34)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 639)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(978, 17)
        Me.Mensaje.TabIndex = 149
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
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(729, 628)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 201
        Me.Label7.Tag = "8989"
        Me.Label7.Text = "Articulos vendidos"
        '
        'Txt_Articulos
        '
        Me.Txt_Articulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Articulos.BackColor = System.Drawing.Color.White
        Me.Txt_Articulos.Location = New System.Drawing.Point(855, 625)
        Me.Txt_Articulos.Name = "Txt_Articulos"
        Me.Txt_Articulos.ReadOnly = True
        Me.Txt_Articulos.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Articulos.TabIndex = 200
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(729, 608)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 199
        Me.Label8.Text = "N° operaciones"
        '
        'Txt_Facturas
        '
        Me.Txt_Facturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Facturas.BackColor = System.Drawing.Color.White
        Me.Txt_Facturas.Location = New System.Drawing.Point(855, 604)
        Me.Txt_Facturas.Name = "Txt_Facturas"
        Me.Txt_Facturas.ReadOnly = True
        Me.Txt_Facturas.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Facturas.TabIndex = 198
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(729, 649)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 197
        Me.Label9.Text = "Monto más alto"
        '
        'Txt_MontoMasAlto
        '
        Me.Txt_MontoMasAlto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_MontoMasAlto.BackColor = System.Drawing.Color.White
        Me.Txt_MontoMasAlto.Location = New System.Drawing.Point(855, 646)
        Me.Txt_MontoMasAlto.Name = "Txt_MontoMasAlto"
        Me.Txt_MontoMasAlto.ReadOnly = True
        Me.Txt_MontoMasAlto.Size = New System.Drawing.Size(149, 20)
        Me.Txt_MontoMasAlto.TabIndex = 196
        '
        'datalinea2
        '
        Me.datalinea2.AllowUserToAddRows = False
        Me.datalinea2.AllowUserToDeleteRows = False
        Me.datalinea2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.datalinea2.BackgroundColor = System.Drawing.Color.White
        Me.datalinea2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datalinea2.Location = New System.Drawing.Point(1, 478)
        Me.datalinea2.MultiSelect = False
        Me.datalinea2.Name = "datalinea2"
        Me.datalinea2.ReadOnly = True
        Me.datalinea2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.datalinea2.Size = New System.Drawing.Size(672, 188)
        Me.datalinea2.TabIndex = 195
        '
        'data_linea1
        '
        Me.data_linea1.AllowUserToAddRows = False
        Me.data_linea1.AllowUserToDeleteRows = False
        Me.data_linea1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.data_linea1.BackgroundColor = System.Drawing.Color.White
        Me.data_linea1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.data_linea1.Location = New System.Drawing.Point(0, 291)
        Me.data_linea1.MultiSelect = False
        Me.data_linea1.Name = "data_linea1"
        Me.data_linea1.ReadOnly = True
        Me.data_linea1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.data_linea1.Size = New System.Drawing.Size(1008, 183)
        Me.data_linea1.TabIndex = 194
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(729, 566)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 193
        Me.Label6.Text = "Total impuesto"
        '
        'Txt_Impuesto
        '
        Me.Txt_Impuesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Impuesto.BackColor = System.Drawing.Color.White
        Me.Txt_Impuesto.Location = New System.Drawing.Point(855, 562)
        Me.Txt_Impuesto.Name = "Txt_Impuesto"
        Me.Txt_Impuesto.ReadOnly = True
        Me.Txt_Impuesto.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Impuesto.TabIndex = 192
        '
        'Cbo_Caja
        '
        Me.Cbo_Caja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Caja.FormattingEnabled = True
        Me.Cbo_Caja.Location = New System.Drawing.Point(225, 57)
        Me.Cbo_Caja.Name = "Cbo_Caja"
        Me.Cbo_Caja.Size = New System.Drawing.Size(138, 21)
        Me.Cbo_Caja.TabIndex = 191
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(167, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "Caja"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(729, 544)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 188
        Me.Label4.Text = "Total base imponible"
        '
        'Txt_BaseImponible
        '
        Me.Txt_BaseImponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_BaseImponible.BackColor = System.Drawing.Color.White
        Me.Txt_BaseImponible.Location = New System.Drawing.Point(855, 541)
        Me.Txt_BaseImponible.Name = "Txt_BaseImponible"
        Me.Txt_BaseImponible.ReadOnly = True
        Me.Txt_BaseImponible.Size = New System.Drawing.Size(149, 20)
        Me.Txt_BaseImponible.TabIndex = 187
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(729, 586)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 186
        Me.Label1.Text = "Total ventas"
        '
        'Txt_Total
        '
        Me.Txt_Total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total.BackColor = System.Drawing.Color.White
        Me.Txt_Total.Location = New System.Drawing.Point(855, 583)
        Me.Txt_Total.Name = "Txt_Total"
        Me.Txt_Total.ReadOnly = True
        Me.Txt_Total.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Total.TabIndex = 185
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(5, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 182
        Me.Label2.Text = "Hasta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(5, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "Desde"
        '
        'gridListadoVentas
        '
        Me.gridListadoVentas.AllowUserToAddRows = False
        Me.gridListadoVentas.AllowUserToDeleteRows = False
        Me.gridListadoVentas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridListadoVentas.BackgroundColor = System.Drawing.Color.White
        Me.gridListadoVentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridListadoVentas.Location = New System.Drawing.Point(0, 107)
        Me.gridListadoVentas.MultiSelect = False
        Me.gridListadoVentas.Name = "gridListadoVentas"
        Me.gridListadoVentas.ReadOnly = True
        Me.gridListadoVentas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridListadoVentas.Size = New System.Drawing.Size(1008, 180)
        Me.gridListadoVentas.TabIndex = 180
        '
        'Txt_Descuento
        '
        Me.Txt_Descuento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descuento.BackColor = System.Drawing.Color.White
        Me.Txt_Descuento.Location = New System.Drawing.Point(855, 499)
        Me.Txt_Descuento.Name = "Txt_Descuento"
        Me.Txt_Descuento.ReadOnly = True
        Me.Txt_Descuento.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Descuento.TabIndex = 202
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(729, 502)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 203
        Me.Label10.Text = "Total descuento"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(449, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 13)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "Moneda de Visualización"
        '
        'cmb_Moneda
        '
        Me.cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Moneda.FormattingEnabled = True
        Me.cmb_Moneda.Location = New System.Drawing.Point(579, 34)
        Me.cmb_Moneda.Margin = New System.Windows.Forms.Padding(2)
        Me.cmb_Moneda.Name = "cmb_Moneda"
        Me.cmb_Moneda.Size = New System.Drawing.Size(92, 21)
        Me.cmb_Moneda.TabIndex = 209
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(729, 481)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 215
        Me.Label13.Text = "SubTotal"
        '
        'Txt_SubTotal
        '
        Me.Txt_SubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_SubTotal.BackColor = System.Drawing.Color.White
        Me.Txt_SubTotal.Location = New System.Drawing.Point(855, 478)
        Me.Txt_SubTotal.Name = "Txt_SubTotal"
        Me.Txt_SubTotal.ReadOnly = True
        Me.Txt_SubTotal.Size = New System.Drawing.Size(149, 20)
        Me.Txt_SubTotal.TabIndex = 214
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(729, 523)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 217
        Me.Label14.Text = "Total exento"
        '
        'Txt_Exento
        '
        Me.Txt_Exento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Exento.BackColor = System.Drawing.Color.White
        Me.Txt_Exento.Location = New System.Drawing.Point(855, 520)
        Me.Txt_Exento.Name = "Txt_Exento"
        Me.Txt_Exento.ReadOnly = True
        Me.Txt_Exento.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Exento.TabIndex = 216
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(449, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 219
        Me.Label15.Text = "Condicion de Pago"
        '
        'Cbo_CondicionPago
        '
        Me.Cbo_CondicionPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_CondicionPago.FormattingEnabled = True
        Me.Cbo_CondicionPago.Location = New System.Drawing.Point(551, 57)
        Me.Cbo_CondicionPago.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_CondicionPago.Name = "Cbo_CondicionPago"
        Me.Cbo_CondicionPago.Size = New System.Drawing.Size(120, 21)
        Me.Cbo_CondicionPago.TabIndex = 218
        '
        'Lbl_TipoFiscal
        '
        Me.Lbl_TipoFiscal.AutoSize = True
        Me.Lbl_TipoFiscal.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_TipoFiscal.Location = New System.Drawing.Point(775, 37)
        Me.Lbl_TipoFiscal.Name = "Lbl_TipoFiscal"
        Me.Lbl_TipoFiscal.Size = New System.Drawing.Size(101, 13)
        Me.Lbl_TipoFiscal.TabIndex = 221
        Me.Lbl_TipoFiscal.Text = "Tipo de Documento"
        Me.Lbl_TipoFiscal.Visible = False
        '
        'Cbo_TipoFisacal
        '
        Me.Cbo_TipoFisacal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoFisacal.FormattingEnabled = True
        Me.Cbo_TipoFisacal.Location = New System.Drawing.Point(881, 33)
        Me.Cbo_TipoFisacal.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_TipoFisacal.Name = "Cbo_TipoFisacal"
        Me.Cbo_TipoFisacal.Size = New System.Drawing.Size(116, 21)
        Me.Cbo_TipoFisacal.TabIndex = 220
        Me.Cbo_TipoFisacal.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(167, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 223
        Me.Label11.Text = "Formato Reporte"
        '
        'Cbo_FormatoReporte
        '
        Me.Cbo_FormatoReporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormatoReporte.FormattingEnabled = True
        Me.Cbo_FormatoReporte.Location = New System.Drawing.Point(258, 34)
        Me.Cbo_FormatoReporte.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_FormatoReporte.Name = "Cbo_FormatoReporte"
        Me.Cbo_FormatoReporte.Size = New System.Drawing.Size(105, 21)
        Me.Cbo_FormatoReporte.TabIndex = 222
        '
        'Txt_Turno
        '
        Me.Txt_Turno.Location = New System.Drawing.Point(44, 80)
        Me.Txt_Turno.Name = "Txt_Turno"
        Me.Txt_Turno.Size = New System.Drawing.Size(76, 20)
        Me.Txt_Turno.TabIndex = 250
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label17.Location = New System.Drawing.Point(5, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 249
        Me.Label17.Text = "Turno"
        '
        'Btn_QuitarFiltroUsuario
        '
        Me.Btn_QuitarFiltroUsuario.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Eliminar1
        Me.Btn_QuitarFiltroUsuario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_QuitarFiltroUsuario.Location = New System.Drawing.Point(384, 80)
        Me.Btn_QuitarFiltroUsuario.Name = "Btn_QuitarFiltroUsuario"
        Me.Btn_QuitarFiltroUsuario.Size = New System.Drawing.Size(20, 19)
        Me.Btn_QuitarFiltroUsuario.TabIndex = 248
        Me.Btn_QuitarFiltroUsuario.UseVisualStyleBackColor = True
        '
        'Btn_BuscarUsuario
        '
        Me.Btn_BuscarUsuario.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarUsuario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarUsuario.Location = New System.Drawing.Point(363, 80)
        Me.Btn_BuscarUsuario.Name = "Btn_BuscarUsuario"
        Me.Btn_BuscarUsuario.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarUsuario.TabIndex = 247
        Me.Btn_BuscarUsuario.UseVisualStyleBackColor = True
        '
        'Txt_IdUsuario
        '
        Me.Txt_IdUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_IdUsuario.Enabled = False
        Me.Txt_IdUsuario.Location = New System.Drawing.Point(225, 80)
        Me.Txt_IdUsuario.MaxLength = 15
        Me.Txt_IdUsuario.Name = "Txt_IdUsuario"
        Me.Txt_IdUsuario.Size = New System.Drawing.Size(138, 20)
        Me.Txt_IdUsuario.TabIndex = 246
        Me.ToolTip1.SetToolTip(Me.Txt_IdUsuario, "Ingrese R.I.F")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(167, 83)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 245
        Me.Label18.Text = "Cajero"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_nombre.Location = New System.Drawing.Point(407, 83)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_nombre.TabIndex = 251
        '
        'Frm_ListaVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 691)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Txt_Turno)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Btn_QuitarFiltroUsuario)
        Me.Controls.Add(Me.Btn_BuscarUsuario)
        Me.Controls.Add(Me.Txt_IdUsuario)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Cbo_FormatoReporte)
        Me.Controls.Add(Me.Lbl_TipoFiscal)
        Me.Controls.Add(Me.Cbo_TipoFisacal)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Cbo_CondicionPago)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txt_Exento)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt_SubTotal)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb_Moneda)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Txt_Descuento)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_Articulos)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt_Facturas)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt_MontoMasAlto)
        Me.Controls.Add(Me.datalinea2)
        Me.Controls.Add(Me.data_linea1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Impuesto)
        Me.Controls.Add(Me.Cbo_Caja)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_BaseImponible)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Total)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gridListadoVentas)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 730)
        Me.Name = "Frm_ListaVentas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Ventas General"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        CType(Me.datalinea2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.data_linea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridListadoVentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Articulos As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_Facturas As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_MontoMasAlto As System.Windows.Forms.TextBox
    Friend WithEvents datalinea2 As System.Windows.Forms.DataGridView
    Friend WithEvents data_linea1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Impuesto As System.Windows.Forms.TextBox
    Friend WithEvents Cbo_Caja As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_BaseImponible As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Total As System.Windows.Forms.TextBox
    Friend WithEvents DateHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gridListadoVentas As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_Descuento As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents TimerRisize As System.Windows.Forms.Timer
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Exento As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_SubTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Cbo_CondicionPago As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_TipoFiscal As System.Windows.Forms.Label
    Friend WithEvents Cbo_TipoFisacal As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cbo_FormatoReporte As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Turno As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Btn_QuitarFiltroUsuario As System.Windows.Forms.Button
    Friend WithEvents Btn_BuscarUsuario As System.Windows.Forms.Button
    Friend WithEvents Txt_IdUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
End Class
