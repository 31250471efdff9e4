Partial Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Fidelizacion))
        Me.Chk_Bloqueado = New System.Windows.Forms.CheckBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NombreFidelizacion = New System.Windows.Forms.TextBox()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Btn_Buscar = New System.Windows.Forms.Button()
        Me.Txt_CodFidelizacion = New System.Windows.Forms.TextBox()
        Me.lbl_codigo = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_Descuento = New System.Windows.Forms.CheckBox()
        Me.Chk_AcumulaPuntos = New System.Windows.Forms.CheckBox()
        Me.Rb_ConsumoEnFactura = New System.Windows.Forms.RadioButton()
        Me.GrpBx_GananciaPuntos = New System.Windows.Forms.GroupBox()
        Me.GrpBx_GananciaConsumo = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_PuntosGanarPorConsumo = New System.Windows.Forms.TextBox()
        Me.Txt_MinConsumo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaUsdConsumo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Rb_ProdSeleccionado = New System.Windows.Forms.RadioButton()
        Me.Txt_MaxPuntosAGanar = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GrpBx_GananciaArtSeleccionados = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_UnidadesProductoSelecionado = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_PuntosGanarProdSelecionado = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GrpBx_FormaCanje = New System.Windows.Forms.GroupBox()
        Me.Chk_CashBack = New System.Windows.Forms.CheckBox()
        Me.GrpBx_CashBackCanje = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaPtoCashBackUsd = New System.Windows.Forms.TextBox()
        Me.Txt_MaxMontUsdCashBack = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Txt_MontUsdCashBack = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Chk_PagoUsdPorCanje = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrpBx_PagoEnCompraCanje = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaPtoCanjeFPUsd = New System.Windows.Forms.TextBox()
        Me.Txt_MaxMontUsdCanje = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_MontUsdCanje = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Chk_DescAdicionalPorCanje = New System.Windows.Forms.CheckBox()
        Me.GrpBx_DescAdicionalCanje = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaPtoCanje = New System.Windows.Forms.TextBox()
        Me.Txt_MaxPorcDescCanje = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_PorcDescCanje = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Chk_ProducctosPorPuntos = New System.Windows.Forms.CheckBox()
        Me.Txt_MinPtosCanje = New System.Windows.Forms.TextBox()
        Me.Txt_PorcDescFidelidad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrpBx_DescuentoFidelidad = New System.Windows.Forms.GroupBox()
        Me.GrpBx_AcumulacionPuntos = New System.Windows.Forms.GroupBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_PtosParaNivel = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Cbo_Nivel = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GrpBx_GananciaPuntos.SuspendLayout()
        Me.GrpBx_GananciaConsumo.SuspendLayout()
        Me.GrpBx_GananciaArtSeleccionados.SuspendLayout()
        Me.GrpBx_FormaCanje.SuspendLayout()
        Me.GrpBx_CashBackCanje.SuspendLayout()
        Me.GrpBx_PagoEnCompraCanje.SuspendLayout()
        Me.GrpBx_DescAdicionalCanje.SuspendLayout()
        Me.GrpBx_DescuentoFidelidad.SuspendLayout()
        Me.GrpBx_AcumulacionPuntos.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chk_Bloqueado
        '
        Me.Chk_Bloqueado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Bloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Bloqueado.Location = New System.Drawing.Point(366, 28)
        Me.Chk_Bloqueado.Name = "Chk_Bloqueado"
        Me.Chk_Bloqueado.Size = New System.Drawing.Size(68, 21)
        Me.Chk_Bloqueado.TabIndex = 19
        Me.Chk_Bloqueado.Text = "Inactivo"
        Me.Chk_Bloqueado.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.ToolStripSeparator6, Me.ToolStripLabel1, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 532)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(891, 25)
        Me.BindingNavigator1.TabIndex = 1060
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel2.Text = "F2:&Guardar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel4.Text = "F3:&Buscar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel1.Text = "F4:&Cancelar"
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
        Me.ToolStripLabel3.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel3.Text = "Esc:&Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_NombreFidelizacion
        '
        Me.Txt_NombreFidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NombreFidelizacion.Location = New System.Drawing.Point(54, 53)
        Me.Txt_NombreFidelizacion.MaxLength = 30
        Me.Txt_NombreFidelizacion.Name = "Txt_NombreFidelizacion"
        Me.Txt_NombreFidelizacion.Size = New System.Drawing.Size(380, 20)
        Me.Txt_NombreFidelizacion.TabIndex = 1
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(5, 53)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(43, 13)
        Me.Lbl_nombre.TabIndex = 1059
        Me.Lbl_nombre.Text = "Nombre"
        '
        'Btn_Buscar
        '
        Me.Btn_Buscar.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Buscar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Buscar.Location = New System.Drawing.Point(167, 31)
        Me.Btn_Buscar.Name = "Btn_Buscar"
        Me.Btn_Buscar.Size = New System.Drawing.Size(20, 20)
        Me.Btn_Buscar.TabIndex = 1058
        Me.Btn_Buscar.UseVisualStyleBackColor = True
        '
        'Txt_CodFidelizacion
        '
        Me.Txt_CodFidelizacion.Enabled = False
        Me.Txt_CodFidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodFidelizacion.Location = New System.Drawing.Point(54, 31)
        Me.Txt_CodFidelizacion.MaxLength = 15
        Me.Txt_CodFidelizacion.Name = "Txt_CodFidelizacion"
        Me.Txt_CodFidelizacion.ReadOnly = True
        Me.Txt_CodFidelizacion.Size = New System.Drawing.Size(112, 20)
        Me.Txt_CodFidelizacion.TabIndex = 1054
        '
        'lbl_codigo
        '
        Me.lbl_codigo.AutoSize = True
        Me.lbl_codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_codigo.Location = New System.Drawing.Point(5, 33)
        Me.lbl_codigo.Name = "lbl_codigo"
        Me.lbl_codigo.Size = New System.Drawing.Size(40, 13)
        Me.lbl_codigo.TabIndex = 1057
        Me.lbl_codigo.Text = "Código"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(891, 25)
        Me.ToolStrip1.TabIndex = 1056
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(73, 22)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(76, 22)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Chk_Descuento
        '
        Me.Chk_Descuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Descuento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Descuento.Location = New System.Drawing.Point(19, 83)
        Me.Chk_Descuento.Name = "Chk_Descuento"
        Me.Chk_Descuento.Size = New System.Drawing.Size(154, 21)
        Me.Chk_Descuento.TabIndex = 13
        Me.Chk_Descuento.Text = "Descuento en compra"
        Me.Chk_Descuento.UseVisualStyleBackColor = True
        '
        'Chk_AcumulaPuntos
        '
        Me.Chk_AcumulaPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AcumulaPuntos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_AcumulaPuntos.Location = New System.Drawing.Point(19, 157)
        Me.Chk_AcumulaPuntos.Name = "Chk_AcumulaPuntos"
        Me.Chk_AcumulaPuntos.Size = New System.Drawing.Size(170, 21)
        Me.Chk_AcumulaPuntos.TabIndex = 14
        Me.Chk_AcumulaPuntos.Text = "Acumulación de Puntos"
        Me.Chk_AcumulaPuntos.UseVisualStyleBackColor = True
        '
        'Rb_ConsumoEnFactura
        '
        Me.Rb_ConsumoEnFactura.AutoSize = True
        Me.Rb_ConsumoEnFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rb_ConsumoEnFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Rb_ConsumoEnFactura.Location = New System.Drawing.Point(15, 51)
        Me.Rb_ConsumoEnFactura.Name = "Rb_ConsumoEnFactura"
        Me.Rb_ConsumoEnFactura.Size = New System.Drawing.Size(99, 17)
        Me.Rb_ConsumoEnFactura.TabIndex = 15
        Me.Rb_ConsumoEnFactura.TabStop = True
        Me.Rb_ConsumoEnFactura.Text = "Por Consumo"
        Me.Rb_ConsumoEnFactura.UseVisualStyleBackColor = True
        '
        'GrpBx_GananciaPuntos
        '
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.Rb_ConsumoEnFactura)
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.GrpBx_GananciaConsumo)
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.Rb_ProdSeleccionado)
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.Txt_MaxPuntosAGanar)
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.Label3)
        Me.GrpBx_GananciaPuntos.Controls.Add(Me.GrpBx_GananciaArtSeleccionados)
        Me.GrpBx_GananciaPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.GrpBx_GananciaPuntos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBx_GananciaPuntos.Location = New System.Drawing.Point(6, 25)
        Me.GrpBx_GananciaPuntos.Name = "GrpBx_GananciaPuntos"
        Me.GrpBx_GananciaPuntos.Size = New System.Drawing.Size(423, 317)
        Me.GrpBx_GananciaPuntos.TabIndex = 1078
        Me.GrpBx_GananciaPuntos.TabStop = False
        Me.GrpBx_GananciaPuntos.Text = "Tipo de Ganancia de Puntos"
        '
        'GrpBx_GananciaConsumo
        '
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Label12)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Txt_PuntosGanarPorConsumo)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Txt_MinConsumo)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Label1)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Label2)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Txt_PorCadaUsdConsumo)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Label6)
        Me.GrpBx_GananciaConsumo.Controls.Add(Me.Label17)
        Me.GrpBx_GananciaConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBx_GananciaConsumo.Location = New System.Drawing.Point(6, 54)
        Me.GrpBx_GananciaConsumo.Name = "GrpBx_GananciaConsumo"
        Me.GrpBx_GananciaConsumo.Size = New System.Drawing.Size(411, 69)
        Me.GrpBx_GananciaConsumo.TabIndex = 580
        Me.GrpBx_GananciaConsumo.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(344, 44)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 574
        Me.Label12.Text = "Ptos."
        '
        'Txt_PuntosGanarPorConsumo
        '
        Me.Txt_PuntosGanarPorConsumo.BackColor = System.Drawing.Color.White
        Me.Txt_PuntosGanarPorConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PuntosGanarPorConsumo.Location = New System.Drawing.Point(267, 40)
        Me.Txt_PuntosGanarPorConsumo.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PuntosGanarPorConsumo.Name = "Txt_PuntosGanarPorConsumo"
        Me.Txt_PuntosGanarPorConsumo.Size = New System.Drawing.Size(75, 21)
        Me.Txt_PuntosGanarPorConsumo.TabIndex = 6
        Me.Txt_PuntosGanarPorConsumo.Text = "0,00"
        Me.Txt_PuntosGanarPorConsumo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_MinConsumo
        '
        Me.Txt_MinConsumo.BackColor = System.Drawing.Color.White
        Me.Txt_MinConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MinConsumo.Location = New System.Drawing.Point(139, 17)
        Me.Txt_MinConsumo.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MinConsumo.Name = "Txt_MinConsumo"
        Me.Txt_MinConsumo.Size = New System.Drawing.Size(90, 21)
        Me.Txt_MinConsumo.TabIndex = 4
        Me.Txt_MinConsumo.Text = "0,00"
        Me.Txt_MinConsumo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 568
        Me.Label1.Text = "Monto Minimo de Consumo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 570
        Me.Label2.Text = "Por Cada"
        '
        'Txt_PorCadaUsdConsumo
        '
        Me.Txt_PorCadaUsdConsumo.BackColor = System.Drawing.Color.White
        Me.Txt_PorCadaUsdConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaUsdConsumo.Location = New System.Drawing.Point(59, 40)
        Me.Txt_PorCadaUsdConsumo.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorCadaUsdConsumo.Name = "Txt_PorCadaUsdConsumo"
        Me.Txt_PorCadaUsdConsumo.Size = New System.Drawing.Size(79, 21)
        Me.Txt_PorCadaUsdConsumo.TabIndex = 5
        Me.Txt_PorCadaUsdConsumo.Text = "0,00"
        Me.Txt_PorCadaUsdConsumo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(138, 44)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 572
        Me.Label6.Text = "Usd consumido ---> Gana"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(229, 21)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 13)
        Me.Label17.TabIndex = 575
        Me.Label17.Text = "Usd"
        '
        'Rb_ProdSeleccionado
        '
        Me.Rb_ProdSeleccionado.AutoSize = True
        Me.Rb_ProdSeleccionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rb_ProdSeleccionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Rb_ProdSeleccionado.Location = New System.Drawing.Point(15, 127)
        Me.Rb_ProdSeleccionado.Name = "Rb_ProdSeleccionado"
        Me.Rb_ProdSeleccionado.Size = New System.Drawing.Size(169, 17)
        Me.Rb_ProdSeleccionado.TabIndex = 16
        Me.Rb_ProdSeleccionado.TabStop = True
        Me.Rb_ProdSeleccionado.Text = "Productos Seleccionados"
        Me.Rb_ProdSeleccionado.UseVisualStyleBackColor = True
        Me.Rb_ProdSeleccionado.Visible = False
        '
        'Txt_MaxPuntosAGanar
        '
        Me.Txt_MaxPuntosAGanar.BackColor = System.Drawing.Color.White
        Me.Txt_MaxPuntosAGanar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MaxPuntosAGanar.Location = New System.Drawing.Point(156, 24)
        Me.Txt_MaxPuntosAGanar.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MaxPuntosAGanar.Name = "Txt_MaxPuntosAGanar"
        Me.Txt_MaxPuntosAGanar.Size = New System.Drawing.Size(105, 21)
        Me.Txt_MaxPuntosAGanar.TabIndex = 3
        Me.Txt_MaxPuntosAGanar.Text = "0,00"
        Me.Txt_MaxPuntosAGanar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(13, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 13)
        Me.Label3.TabIndex = 575
        Me.Label3.Text = "Puntos Maximos Por Factura"
        '
        'GrpBx_GananciaArtSeleccionados
        '
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Label14)
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Label13)
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Txt_UnidadesProductoSelecionado)
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Label4)
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Txt_PuntosGanarProdSelecionado)
        Me.GrpBx_GananciaArtSeleccionados.Controls.Add(Me.Label5)
        Me.GrpBx_GananciaArtSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBx_GananciaArtSeleccionados.Location = New System.Drawing.Point(6, 130)
        Me.GrpBx_GananciaArtSeleccionados.Name = "GrpBx_GananciaArtSeleccionados"
        Me.GrpBx_GananciaArtSeleccionados.Size = New System.Drawing.Size(411, 71)
        Me.GrpBx_GananciaArtSeleccionados.TabIndex = 581
        Me.GrpBx_GananciaArtSeleccionados.TabStop = False
        Me.GrpBx_GananciaArtSeleccionados.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(136, 46)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 581
        Me.Label14.Text = "Ptos."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(136, 24)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 580
        Me.Label13.Text = "Unidades"
        '
        'Txt_UnidadesProductoSelecionado
        '
        Me.Txt_UnidadesProductoSelecionado.BackColor = System.Drawing.Color.White
        Me.Txt_UnidadesProductoSelecionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UnidadesProductoSelecionado.Location = New System.Drawing.Point(59, 20)
        Me.Txt_UnidadesProductoSelecionado.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_UnidadesProductoSelecionado.Name = "Txt_UnidadesProductoSelecionado"
        Me.Txt_UnidadesProductoSelecionado.Size = New System.Drawing.Size(77, 21)
        Me.Txt_UnidadesProductoSelecionado.TabIndex = 7
        Me.Txt_UnidadesProductoSelecionado.Text = "0,00"
        Me.Txt_UnidadesProductoSelecionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 46)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 576
        Me.Label4.Text = "Gana "
        '
        'Txt_PuntosGanarProdSelecionado
        '
        Me.Txt_PuntosGanarProdSelecionado.BackColor = System.Drawing.Color.White
        Me.Txt_PuntosGanarProdSelecionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PuntosGanarProdSelecionado.Location = New System.Drawing.Point(59, 43)
        Me.Txt_PuntosGanarProdSelecionado.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PuntosGanarProdSelecionado.Name = "Txt_PuntosGanarProdSelecionado"
        Me.Txt_PuntosGanarProdSelecionado.Size = New System.Drawing.Size(77, 21)
        Me.Txt_PuntosGanarProdSelecionado.TabIndex = 8
        Me.Txt_PuntosGanarProdSelecionado.Text = "0,00"
        Me.Txt_PuntosGanarProdSelecionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 579
        Me.Label5.Text = "Por Cada "
        '
        'GrpBx_FormaCanje
        '
        Me.GrpBx_FormaCanje.Controls.Add(Me.Chk_CashBack)
        Me.GrpBx_FormaCanje.Controls.Add(Me.GrpBx_CashBackCanje)
        Me.GrpBx_FormaCanje.Controls.Add(Me.Chk_PagoUsdPorCanje)
        Me.GrpBx_FormaCanje.Controls.Add(Me.Label10)
        Me.GrpBx_FormaCanje.Controls.Add(Me.GrpBx_PagoEnCompraCanje)
        Me.GrpBx_FormaCanje.Controls.Add(Me.Chk_DescAdicionalPorCanje)
        Me.GrpBx_FormaCanje.Controls.Add(Me.GrpBx_DescAdicionalCanje)
        Me.GrpBx_FormaCanje.Controls.Add(Me.Chk_ProducctosPorPuntos)
        Me.GrpBx_FormaCanje.Controls.Add(Me.Txt_MinPtosCanje)
        Me.GrpBx_FormaCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.GrpBx_FormaCanje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBx_FormaCanje.Location = New System.Drawing.Point(435, 25)
        Me.GrpBx_FormaCanje.Name = "GrpBx_FormaCanje"
        Me.GrpBx_FormaCanje.Size = New System.Drawing.Size(423, 317)
        Me.GrpBx_FormaCanje.TabIndex = 1079
        Me.GrpBx_FormaCanje.TabStop = False
        Me.GrpBx_FormaCanje.Text = "Forma de Canje de Puntos"
        '
        'Chk_CashBack
        '
        Me.Chk_CashBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CashBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CashBack.Location = New System.Drawing.Point(15, 206)
        Me.Chk_CashBack.Name = "Chk_CashBack"
        Me.Chk_CashBack.Size = New System.Drawing.Size(210, 21)
        Me.Chk_CashBack.TabIndex = 1086
        Me.Chk_CashBack.Text = "CashBack"
        Me.Chk_CashBack.UseVisualStyleBackColor = True
        '
        'GrpBx_CashBackCanje
        '
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Label21)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Label27)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Label28)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Txt_PorCadaPtoCashBackUsd)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Txt_MaxMontUsdCashBack)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Label29)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Txt_MontUsdCashBack)
        Me.GrpBx_CashBackCanje.Controls.Add(Me.Label30)
        Me.GrpBx_CashBackCanje.Location = New System.Drawing.Point(6, 207)
        Me.GrpBx_CashBackCanje.Name = "GrpBx_CashBackCanje"
        Me.GrpBx_CashBackCanje.Size = New System.Drawing.Size(411, 72)
        Me.GrpBx_CashBackCanje.TabIndex = 1087
        Me.GrpBx_CashBackCanje.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(176, 50)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 13)
        Me.Label21.TabIndex = 1080
        Me.Label21.Text = "Usd"
        Me.Label21.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(20, 26)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 13)
        Me.Label27.TabIndex = 583
        Me.Label27.Text = "Por Cada"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(252, 26)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 13)
        Me.Label28.TabIndex = 1079
        Me.Label28.Text = "Usd de CashBack"
        '
        'Txt_PorCadaPtoCashBackUsd
        '
        Me.Txt_PorCadaPtoCashBackUsd.BackColor = System.Drawing.Color.White
        Me.Txt_PorCadaPtoCashBackUsd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaPtoCashBackUsd.Location = New System.Drawing.Point(71, 22)
        Me.Txt_PorCadaPtoCashBackUsd.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorCadaPtoCashBackUsd.Name = "Txt_PorCadaPtoCashBackUsd"
        Me.Txt_PorCadaPtoCashBackUsd.Size = New System.Drawing.Size(52, 21)
        Me.Txt_PorCadaPtoCashBackUsd.TabIndex = 16
        Me.Txt_PorCadaPtoCashBackUsd.Text = "0,00"
        Me.Txt_PorCadaPtoCashBackUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_MaxMontUsdCashBack
        '
        Me.Txt_MaxMontUsdCashBack.BackColor = System.Drawing.Color.White
        Me.Txt_MaxMontUsdCashBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MaxMontUsdCashBack.Location = New System.Drawing.Point(126, 45)
        Me.Txt_MaxMontUsdCashBack.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MaxMontUsdCashBack.Name = "Txt_MaxMontUsdCashBack"
        Me.Txt_MaxMontUsdCashBack.Size = New System.Drawing.Size(47, 21)
        Me.Txt_MaxMontUsdCashBack.TabIndex = 18
        Me.Txt_MaxMontUsdCashBack.Text = "0,00"
        Me.Txt_MaxMontUsdCashBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_MaxMontUsdCashBack.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(20, 50)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 13)
        Me.Label29.TabIndex = 587
        Me.Label29.Text = "Hasta un Maximo de"
        Me.Label29.Visible = False
        '
        'Txt_MontUsdCashBack
        '
        Me.Txt_MontUsdCashBack.BackColor = System.Drawing.Color.White
        Me.Txt_MontUsdCashBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MontUsdCashBack.Location = New System.Drawing.Point(204, 22)
        Me.Txt_MontUsdCashBack.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MontUsdCashBack.Name = "Txt_MontUsdCashBack"
        Me.Txt_MontUsdCashBack.Size = New System.Drawing.Size(47, 21)
        Me.Txt_MontUsdCashBack.TabIndex = 17
        Me.Txt_MontUsdCashBack.Text = "0,00"
        Me.Txt_MontUsdCashBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(123, 26)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(81, 13)
        Me.Label30.TabIndex = 584
        Me.Label30.Text = "Ptos. ---> Obten"
        '
        'Chk_PagoUsdPorCanje
        '
        Me.Chk_PagoUsdPorCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PagoUsdPorCanje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_PagoUsdPorCanje.Location = New System.Drawing.Point(15, 128)
        Me.Chk_PagoUsdPorCanje.Name = "Chk_PagoUsdPorCanje"
        Me.Chk_PagoUsdPorCanje.Size = New System.Drawing.Size(210, 21)
        Me.Chk_PagoUsdPorCanje.TabIndex = 1081
        Me.Chk_PagoUsdPorCanje.Text = "Pago en Compra"
        Me.Chk_PagoUsdPorCanje.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(9, 29)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 13)
        Me.Label10.TabIndex = 581
        Me.Label10.Text = "Minimo de Ptos. para cambio"
        '
        'GrpBx_PagoEnCompraCanje
        '
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Label22)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Label23)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Label24)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Txt_PorCadaPtoCanjeFPUsd)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Txt_MaxMontUsdCanje)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Label25)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Txt_MontUsdCanje)
        Me.GrpBx_PagoEnCompraCanje.Controls.Add(Me.Label26)
        Me.GrpBx_PagoEnCompraCanje.Location = New System.Drawing.Point(6, 129)
        Me.GrpBx_PagoEnCompraCanje.Name = "GrpBx_PagoEnCompraCanje"
        Me.GrpBx_PagoEnCompraCanje.Size = New System.Drawing.Size(411, 72)
        Me.GrpBx_PagoEnCompraCanje.TabIndex = 1085
        Me.GrpBx_PagoEnCompraCanje.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(176, 50)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 13)
        Me.Label22.TabIndex = 1080
        Me.Label22.Text = "Usd"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(20, 26)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 583
        Me.Label23.Text = "Por Cada"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(252, 26)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 13)
        Me.Label24.TabIndex = 1079
        Me.Label24.Text = "Usd En Pago"
        '
        'Txt_PorCadaPtoCanjeFPUsd
        '
        Me.Txt_PorCadaPtoCanjeFPUsd.BackColor = System.Drawing.Color.White
        Me.Txt_PorCadaPtoCanjeFPUsd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaPtoCanjeFPUsd.Location = New System.Drawing.Point(71, 22)
        Me.Txt_PorCadaPtoCanjeFPUsd.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorCadaPtoCanjeFPUsd.Name = "Txt_PorCadaPtoCanjeFPUsd"
        Me.Txt_PorCadaPtoCanjeFPUsd.Size = New System.Drawing.Size(52, 21)
        Me.Txt_PorCadaPtoCanjeFPUsd.TabIndex = 13
        Me.Txt_PorCadaPtoCanjeFPUsd.Text = "0,00"
        Me.Txt_PorCadaPtoCanjeFPUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_MaxMontUsdCanje
        '
        Me.Txt_MaxMontUsdCanje.BackColor = System.Drawing.Color.White
        Me.Txt_MaxMontUsdCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MaxMontUsdCanje.Location = New System.Drawing.Point(126, 45)
        Me.Txt_MaxMontUsdCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MaxMontUsdCanje.Name = "Txt_MaxMontUsdCanje"
        Me.Txt_MaxMontUsdCanje.Size = New System.Drawing.Size(47, 21)
        Me.Txt_MaxMontUsdCanje.TabIndex = 15
        Me.Txt_MaxMontUsdCanje.Text = "0,00"
        Me.Txt_MaxMontUsdCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(20, 50)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 587
        Me.Label25.Text = "Hasta un Maximo de"
        '
        'Txt_MontUsdCanje
        '
        Me.Txt_MontUsdCanje.BackColor = System.Drawing.Color.White
        Me.Txt_MontUsdCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MontUsdCanje.Location = New System.Drawing.Point(204, 22)
        Me.Txt_MontUsdCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MontUsdCanje.Name = "Txt_MontUsdCanje"
        Me.Txt_MontUsdCanje.Size = New System.Drawing.Size(47, 21)
        Me.Txt_MontUsdCanje.TabIndex = 14
        Me.Txt_MontUsdCanje.Text = "0,00"
        Me.Txt_MontUsdCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(123, 26)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 13)
        Me.Label26.TabIndex = 584
        Me.Label26.Text = "Ptos. ---> Obten"
        '
        'Chk_DescAdicionalPorCanje
        '
        Me.Chk_DescAdicionalPorCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_DescAdicionalPorCanje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_DescAdicionalPorCanje.Location = New System.Drawing.Point(13, 51)
        Me.Chk_DescAdicionalPorCanje.Name = "Chk_DescAdicionalPorCanje"
        Me.Chk_DescAdicionalPorCanje.Size = New System.Drawing.Size(210, 21)
        Me.Chk_DescAdicionalPorCanje.TabIndex = 17
        Me.Chk_DescAdicionalPorCanje.Text = "Descuento Adicional en Compra"
        Me.Chk_DescAdicionalPorCanje.UseVisualStyleBackColor = True
        '
        'GrpBx_DescAdicionalCanje
        '
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Label16)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Label9)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Label15)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Txt_PorCadaPtoCanje)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Txt_MaxPorcDescCanje)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Label7)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Txt_PorcDescCanje)
        Me.GrpBx_DescAdicionalCanje.Controls.Add(Me.Label8)
        Me.GrpBx_DescAdicionalCanje.Location = New System.Drawing.Point(6, 52)
        Me.GrpBx_DescAdicionalCanje.Name = "GrpBx_DescAdicionalCanje"
        Me.GrpBx_DescAdicionalCanje.Size = New System.Drawing.Size(411, 71)
        Me.GrpBx_DescAdicionalCanje.TabIndex = 1084
        Me.GrpBx_DescAdicionalCanje.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(176, 49)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 1080
        Me.Label16.Text = "% Descuento"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(20, 25)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 583
        Me.Label9.Text = "Por Cada"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(252, 25)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 1079
        Me.Label15.Text = "% Descuento"
        '
        'Txt_PorCadaPtoCanje
        '
        Me.Txt_PorCadaPtoCanje.BackColor = System.Drawing.Color.White
        Me.Txt_PorCadaPtoCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaPtoCanje.Location = New System.Drawing.Point(71, 21)
        Me.Txt_PorCadaPtoCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorCadaPtoCanje.Name = "Txt_PorCadaPtoCanje"
        Me.Txt_PorCadaPtoCanje.Size = New System.Drawing.Size(52, 21)
        Me.Txt_PorCadaPtoCanje.TabIndex = 10
        Me.Txt_PorCadaPtoCanje.Text = "0,00"
        Me.Txt_PorCadaPtoCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_MaxPorcDescCanje
        '
        Me.Txt_MaxPorcDescCanje.BackColor = System.Drawing.Color.White
        Me.Txt_MaxPorcDescCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MaxPorcDescCanje.Location = New System.Drawing.Point(126, 44)
        Me.Txt_MaxPorcDescCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MaxPorcDescCanje.Name = "Txt_MaxPorcDescCanje"
        Me.Txt_MaxPorcDescCanje.Size = New System.Drawing.Size(47, 21)
        Me.Txt_MaxPorcDescCanje.TabIndex = 12
        Me.Txt_MaxPorcDescCanje.Text = "0,00"
        Me.Txt_MaxPorcDescCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 49)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 587
        Me.Label7.Text = "Hasta un Maximo de"
        '
        'Txt_PorcDescCanje
        '
        Me.Txt_PorcDescCanje.BackColor = System.Drawing.Color.White
        Me.Txt_PorcDescCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcDescCanje.Location = New System.Drawing.Point(204, 23)
        Me.Txt_PorcDescCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorcDescCanje.Name = "Txt_PorcDescCanje"
        Me.Txt_PorcDescCanje.Size = New System.Drawing.Size(47, 21)
        Me.Txt_PorcDescCanje.TabIndex = 11
        Me.Txt_PorcDescCanje.Text = "0,00"
        Me.Txt_PorcDescCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(123, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 584
        Me.Label8.Text = "Ptos. ---> Obten"
        '
        'Chk_ProducctosPorPuntos
        '
        Me.Chk_ProducctosPorPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ProducctosPorPuntos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ProducctosPorPuntos.Location = New System.Drawing.Point(15, 290)
        Me.Chk_ProducctosPorPuntos.Name = "Chk_ProducctosPorPuntos"
        Me.Chk_ProducctosPorPuntos.Size = New System.Drawing.Size(181, 21)
        Me.Chk_ProducctosPorPuntos.TabIndex = 18
        Me.Chk_ProducctosPorPuntos.Text = "Canje de Productos"
        Me.Chk_ProducctosPorPuntos.UseVisualStyleBackColor = True
        Me.Chk_ProducctosPorPuntos.Visible = False
        '
        'Txt_MinPtosCanje
        '
        Me.Txt_MinPtosCanje.BackColor = System.Drawing.Color.White
        Me.Txt_MinPtosCanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MinPtosCanje.Location = New System.Drawing.Point(152, 24)
        Me.Txt_MinPtosCanje.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_MinPtosCanje.Name = "Txt_MinPtosCanje"
        Me.Txt_MinPtosCanje.Size = New System.Drawing.Size(88, 21)
        Me.Txt_MinPtosCanje.TabIndex = 9
        Me.Txt_MinPtosCanje.Text = "0,00"
        Me.Txt_MinPtosCanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PorcDescFidelidad
        '
        Me.Txt_PorcDescFidelidad.BackColor = System.Drawing.Color.White
        Me.Txt_PorcDescFidelidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcDescFidelidad.Location = New System.Drawing.Point(102, 24)
        Me.Txt_PorcDescFidelidad.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PorcDescFidelidad.Name = "Txt_PorcDescFidelidad"
        Me.Txt_PorcDescFidelidad.Size = New System.Drawing.Size(75, 21)
        Me.Txt_PorcDescFidelidad.TabIndex = 2
        Me.Txt_PorcDescFidelidad.Text = "0,00"
        Me.Txt_PorcDescFidelidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(4, 28)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.TabIndex = 1080
        Me.Label11.Text = "Porc.% Descuento"
        '
        'GrpBx_DescuentoFidelidad
        '
        Me.GrpBx_DescuentoFidelidad.Controls.Add(Me.Label11)
        Me.GrpBx_DescuentoFidelidad.Controls.Add(Me.Txt_PorcDescFidelidad)
        Me.GrpBx_DescuentoFidelidad.Location = New System.Drawing.Point(12, 86)
        Me.GrpBx_DescuentoFidelidad.Name = "GrpBx_DescuentoFidelidad"
        Me.GrpBx_DescuentoFidelidad.Size = New System.Drawing.Size(429, 62)
        Me.GrpBx_DescuentoFidelidad.TabIndex = 1082
        Me.GrpBx_DescuentoFidelidad.TabStop = False
        '
        'GrpBx_AcumulacionPuntos
        '
        Me.GrpBx_AcumulacionPuntos.Controls.Add(Me.GrpBx_FormaCanje)
        Me.GrpBx_AcumulacionPuntos.Controls.Add(Me.GrpBx_GananciaPuntos)
        Me.GrpBx_AcumulacionPuntos.Location = New System.Drawing.Point(12, 159)
        Me.GrpBx_AcumulacionPuntos.Name = "GrpBx_AcumulacionPuntos"
        Me.GrpBx_AcumulacionPuntos.Size = New System.Drawing.Size(867, 348)
        Me.GrpBx_AcumulacionPuntos.TabIndex = 1083
        Me.GrpBx_AcumulacionPuntos.TabStop = False
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 515)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(891, 17)
        Me.Mensaje.TabIndex = 1084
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
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(709, 84)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 1086
        Me.Label18.Text = "Al acumular"
        '
        'Txt_PtosParaNivel
        '
        Me.Txt_PtosParaNivel.BackColor = System.Drawing.Color.White
        Me.Txt_PtosParaNivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PtosParaNivel.Location = New System.Drawing.Point(774, 80)
        Me.Txt_PtosParaNivel.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_PtosParaNivel.Name = "Txt_PtosParaNivel"
        Me.Txt_PtosParaNivel.Size = New System.Drawing.Size(75, 21)
        Me.Txt_PtosParaNivel.TabIndex = 1085
        Me.Txt_PtosParaNivel.Text = "0,00"
        Me.Txt_PtosParaNivel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(709, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 1088
        Me.Label19.Text = "Nivel"
        '
        'Cbo_Nivel
        '
        Me.Cbo_Nivel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Nivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Nivel.FormattingEnabled = True
        Me.Cbo_Nivel.Location = New System.Drawing.Point(774, 53)
        Me.Cbo_Nivel.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_Nivel.Name = "Cbo_Nivel"
        Me.Cbo_Nivel.Size = New System.Drawing.Size(105, 21)
        Me.Cbo_Nivel.TabIndex = 1087
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(852, 84)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 1089
        Me.Label20.Text = "Ptos."
        '
        'Frm_Fidelizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(891, 557)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Cbo_Nivel)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Txt_PtosParaNivel)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Chk_AcumulaPuntos)
        Me.Controls.Add(Me.Chk_Descuento)
        Me.Controls.Add(Me.Chk_Bloqueado)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Txt_NombreFidelizacion)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Btn_Buscar)
        Me.Controls.Add(Me.Txt_CodFidelizacion)
        Me.Controls.Add(Me.lbl_codigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrpBx_DescuentoFidelidad)
        Me.Controls.Add(Me.GrpBx_AcumulacionPuntos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(907, 520)
        Me.Name = "Frm_Fidelizacion"
        Me.Text = "Fidelización"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GrpBx_GananciaPuntos.ResumeLayout(False)
        Me.GrpBx_GananciaPuntos.PerformLayout()
        Me.GrpBx_GananciaConsumo.ResumeLayout(False)
        Me.GrpBx_GananciaConsumo.PerformLayout()
        Me.GrpBx_GananciaArtSeleccionados.ResumeLayout(False)
        Me.GrpBx_GananciaArtSeleccionados.PerformLayout()
        Me.GrpBx_FormaCanje.ResumeLayout(False)
        Me.GrpBx_FormaCanje.PerformLayout()
        Me.GrpBx_CashBackCanje.ResumeLayout(False)
        Me.GrpBx_CashBackCanje.PerformLayout()
        Me.GrpBx_PagoEnCompraCanje.ResumeLayout(False)
        Me.GrpBx_PagoEnCompraCanje.PerformLayout()
        Me.GrpBx_DescAdicionalCanje.ResumeLayout(False)
        Me.GrpBx_DescAdicionalCanje.PerformLayout()
        Me.GrpBx_DescuentoFidelidad.ResumeLayout(False)
        Me.GrpBx_DescuentoFidelidad.PerformLayout()
        Me.GrpBx_AcumulacionPuntos.ResumeLayout(False)
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
