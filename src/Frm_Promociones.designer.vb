Partial Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Promociones))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_duplicar = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarPromo = New System.Windows.Forms.Button()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo = New System.Windows.Forms.TextBox()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_PrecioMax = New System.Windows.Forms.TextBox()
        Me.Txt_PrecioMin = New System.Windows.Forms.TextBox()
        Me.Chk_EntrePrecios = New System.Windows.Forms.CheckBox()
        Me.GrpBx_ApartirUnidades = New System.Windows.Forms.GroupBox()
        Me.Grd_SegunUndPorcDesc = New System.Windows.Forms.DataGridView()
        Me.TlStpSegunUndPorcDesc = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_SegunUnds = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_SegunUndsPorcDesc = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarSegunUndsPorcDesc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaSegunUndsPorcDesc = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaArticulo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_PorcArticuloDescuento = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_PorcUnidades = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_PorcUnidadesDescuento = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_PorCadaPagar = New System.Windows.Forms.TextBox()
        Me.Chk_diasTodos = New System.Windows.Forms.CheckBox()
        Me.Dt_HoraFin = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Dt_HoraInicio = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Chk_domingo = New System.Windows.Forms.CheckBox()
        Me.Chk_sabado = New System.Windows.Forms.CheckBox()
        Me.Chk_viernes = New System.Windows.Forms.CheckBox()
        Me.Chk_jueves = New System.Windows.Forms.CheckBox()
        Me.Chk_miercoles = New System.Windows.Forms.CheckBox()
        Me.Chk_martes = New System.Windows.Forms.CheckBox()
        Me.Chk_lunes = New System.Windows.Forms.CheckBox()
        Me.Dt_FechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.Dt_FechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_estatus = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Txt_MensajePromo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Chk_Fidelizacion = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Chk_PorExistencia = New System.Windows.Forms.CheckBox()
        Me.Txt_UndRestPromo = New System.Windows.Forms.TextBox()
        Me.Rd_Stocktotal = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Rd_StockEspecifico = New System.Windows.Forms.RadioButton()
        Me.txt_CantidadEnPromo = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Btn_BuscarFidelizaciones = New System.Windows.Forms.Button()
        Me.Txt_Fidelizaciones = New System.Windows.Forms.TextBox()
        Me.Rb_FidelizacionesSeleccionadas = New System.Windows.Forms.RadioButton()
        Me.Rb_TodasFidelizaciones = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rd_Iguales = New System.Windows.Forms.RadioButton()
        Me.Rd_Diferentes = New System.Windows.Forms.RadioButton()
        Me.Rd_IgualesDiferentes = New System.Windows.Forms.RadioButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Btn_CrearEditarGrupo = New System.Windows.Forms.Button()
        Me.Btn_BuscarGrupoPromo = New System.Windows.Forms.Button()
        Me.Txt_GrupoPromo = New System.Windows.Forms.TextBox()
        Me.Btn_ListasPrecios = New System.Windows.Forms.Button()
        Me.Txt_ListasPrecio = New System.Windows.Forms.TextBox()
        Me.Chk_AplicaraListasPrecio = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Cbo_TipoPromo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Grp_Bx_Default = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GrpBx_PorCadaUndPagarUnd = New System.Windows.Forms.GroupBox()
        Me.GrpBx_AplicarDesc = New System.Windows.Forms.GroupBox()
        Me.GrpBx_AplicarListaPrecioPorPagoUSD = New System.Windows.Forms.GroupBox()
        Me.Lbl_Unidades = New System.Windows.Forms.Label()
        Me.Lbl_ListaPrecio = New System.Windows.Forms.Label()
        Me.Cbo_ListaPrecioPorPagoUSD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Lbl_aPartirDe = New System.Windows.Forms.Label()
        Me.Txt_CantidadListaPrecioPorPagoUSD = New System.Windows.Forms.TextBox()
        Me.GrpBx_PorCadaUndDescUnd = New System.Windows.Forms.GroupBox()
        Me.Grp_UndPrecio = New System.Windows.Forms.GroupBox()
        Me.Grd_UndPrecio = New System.Windows.Forms.DataGridView()
        Me.TlStpUndPrecio = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CantidadUndPrecio = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_PrecioUndPrecio = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarUndPrecio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminarUndPrecio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_Condiciones = New System.Windows.Forms.TabPage()
        Me.GrpBx_PorFormaPago = New System.Windows.Forms.GroupBox()
        Me.Txt_PorcDescFormaPago = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Btn_BurcarFormaPago = New System.Windows.Forms.Button()
        Me.Txt_FormasPago = New System.Windows.Forms.TextBox()
        Me.GrpBx_AplicarListaPrecioEspecial = New System.Windows.Forms.GroupBox()
        Me.Btn_CargarListaPrecioEspecial = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_CantidadListaPrecioEspecial = New System.Windows.Forms.TextBox()
        Me.TP_Cliente = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Btn_EliminarTipoCliente = New System.Windows.Forms.Button()
        Me.Btn_BuscarTipoCliente = New System.Windows.Forms.Button()
        Me.Txt_TipoCliente = New System.Windows.Forms.TextBox()
        Me.Chk_Cumpleanos = New System.Windows.Forms.CheckBox()
        Me.GrpBox_Cumpleanos = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RB_IntervaloDiasCumple = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RB_SoloDiaCumple = New System.Windows.Forms.RadioButton()
        Me.Txt_DiasDespuesCumple = New System.Windows.Forms.TextBox()
        Me.RB_MesCumple = New System.Windows.Forms.RadioButton()
        Me.Txt_DiasAntesCumple = New System.Windows.Forms.TextBox()
        Me.RB_SemanaCumple = New System.Windows.Forms.RadioButton()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.GrpBx_ApartirUnidades.SuspendLayout()
        CType(Me.Grd_SegunUndPorcDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpSegunUndPorcDesc.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Grp_Bx_Default.SuspendLayout()
        Me.GrpBx_PorCadaUndPagarUnd.SuspendLayout()
        Me.GrpBx_AplicarDesc.SuspendLayout()
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.SuspendLayout()
        Me.GrpBx_PorCadaUndDescUnd.SuspendLayout()
        Me.Grp_UndPrecio.SuspendLayout()
        CType(Me.Grd_UndPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpUndPrecio.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Condiciones.SuspendLayout()
        Me.GrpBx_PorFormaPago.SuspendLayout()
        Me.GrpBx_AplicarListaPrecioEspecial.SuspendLayout()
        Me.TP_Cliente.SuspendLayout()
        Me.GrpBox_Cumpleanos.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4, Me.Btn_duplicar, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.ToolStripSeparator11})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1007, 27)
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
        'Btn_duplicar
        '
        Me.Btn_duplicar.Enabled = False
        Me.Btn_duplicar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_duplicar.Image = Global.BELRINIA.My.Resources.Resources.Recuperar2
        Me.Btn_duplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_duplicar.Name = "Btn_duplicar"
        Me.Btn_duplicar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_duplicar.Text = "Duplicar"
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
        Me.Btn_Eliminar.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        Me.ToolStripSeparator11.Visible = False
        '
        'Btn_BuscarPromo
        '
        Me.Btn_BuscarPromo.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarPromo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarPromo.Location = New System.Drawing.Point(188, 37)
        Me.Btn_BuscarPromo.Name = "Btn_BuscarPromo"
        Me.Btn_BuscarPromo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarPromo.TabIndex = 198
        Me.Btn_BuscarPromo.UseVisualStyleBackColor = True
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descripcion.Location = New System.Drawing.Point(68, 58)
        Me.Txt_Descripcion.MaxLength = 255
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.Size = New System.Drawing.Size(456, 20)
        Me.Txt_Descripcion.TabIndex = 196
        '
        'Txt_Codigo
        '
        Me.Txt_Codigo.BackColor = System.Drawing.Color.Silver
        Me.Txt_Codigo.Location = New System.Drawing.Point(68, 37)
        Me.Txt_Codigo.MaxLength = 15
        Me.Txt_Codigo.Name = "Txt_Codigo"
        Me.Txt_Codigo.ReadOnly = True
        Me.Txt_Codigo.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Codigo.TabIndex = 195
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(9, 61)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_descripcion.TabIndex = 197
        Me.Lbl_descripcion.Text = "Nombre"
        '
        'Lbl_idorigen
        '
        Me.Lbl_idorigen.AutoSize = True
        Me.Lbl_idorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_idorigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idorigen.Location = New System.Drawing.Point(9, 40)
        Me.Lbl_idorigen.Name = "Lbl_idorigen"
        Me.Lbl_idorigen.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_idorigen.TabIndex = 194
        Me.Lbl_idorigen.Text = "Código"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(749, 161)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 13)
        Me.Label29.TabIndex = 323
        Me.Label29.Text = "y "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(631, 161)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 322
        Me.Label28.Text = "USD:"
        '
        'Txt_PrecioMax
        '
        Me.Txt_PrecioMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PrecioMax.Location = New System.Drawing.Point(770, 158)
        Me.Txt_PrecioMax.MaxLength = 255
        Me.Txt_PrecioMax.Name = "Txt_PrecioMax"
        Me.Txt_PrecioMax.Size = New System.Drawing.Size(63, 20)
        Me.Txt_PrecioMax.TabIndex = 321
        Me.Txt_PrecioMax.Text = "0,00"
        Me.Txt_PrecioMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PrecioMin
        '
        Me.Txt_PrecioMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PrecioMin.Location = New System.Drawing.Point(677, 158)
        Me.Txt_PrecioMin.MaxLength = 255
        Me.Txt_PrecioMin.Name = "Txt_PrecioMin"
        Me.Txt_PrecioMin.Size = New System.Drawing.Size(63, 20)
        Me.Txt_PrecioMin.TabIndex = 320
        Me.Txt_PrecioMin.Text = "0,00"
        Me.Txt_PrecioMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_EntrePrecios
        '
        Me.Chk_EntrePrecios.AutoSize = True
        Me.Chk_EntrePrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_EntrePrecios.Location = New System.Drawing.Point(620, 135)
        Me.Chk_EntrePrecios.Name = "Chk_EntrePrecios"
        Me.Chk_EntrePrecios.Size = New System.Drawing.Size(112, 17)
        Me.Chk_EntrePrecios.TabIndex = 319
        Me.Chk_EntrePrecios.Text = "Con precios entre:"
        Me.Chk_EntrePrecios.UseVisualStyleBackColor = True
        '
        'GrpBx_ApartirUnidades
        '
        Me.GrpBx_ApartirUnidades.Controls.Add(Me.Grd_SegunUndPorcDesc)
        Me.GrpBx_ApartirUnidades.Controls.Add(Me.TlStpSegunUndPorcDesc)
        Me.GrpBx_ApartirUnidades.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_ApartirUnidades.Name = "GrpBx_ApartirUnidades"
        Me.GrpBx_ApartirUnidades.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_ApartirUnidades.TabIndex = 206
        Me.GrpBx_ApartirUnidades.TabStop = False
        '
        'Grd_SegunUndPorcDesc
        '
        Me.Grd_SegunUndPorcDesc.AllowUserToAddRows = False
        Me.Grd_SegunUndPorcDesc.AllowUserToDeleteRows = False
        Me.Grd_SegunUndPorcDesc.BackgroundColor = System.Drawing.Color.White
        Me.Grd_SegunUndPorcDesc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_SegunUndPorcDesc.Location = New System.Drawing.Point(4, 36)
        Me.Grd_SegunUndPorcDesc.Name = "Grd_SegunUndPorcDesc"
        Me.Grd_SegunUndPorcDesc.ReadOnly = True
        Me.Grd_SegunUndPorcDesc.Size = New System.Drawing.Size(556, 143)
        Me.Grd_SegunUndPorcDesc.TabIndex = 332
        '
        'TlStpSegunUndPorcDesc
        '
        Me.TlStpSegunUndPorcDesc.AutoSize = False
        Me.TlStpSegunUndPorcDesc.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpSegunUndPorcDesc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpSegunUndPorcDesc.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpSegunUndPorcDesc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.ToolStripSeparator12, Me.Txt_SegunUnds, Me.ToolStripSeparator14, Me.ToolStripLabel8, Me.ToolStripSeparator17, Me.Txt_SegunUndsPorcDesc, Me.ToolStripSeparator16, Me.Btn_AgregarSegunUndsPorcDesc, Me.ToolStripSeparator10, Me.Btn_EliminaSegunUndsPorcDesc, Me.ToolStripSeparator22})
        Me.TlStpSegunUndPorcDesc.Location = New System.Drawing.Point(4, 10)
        Me.TlStpSegunUndPorcDesc.Name = "TlStpSegunUndPorcDesc"
        Me.TlStpSegunUndPorcDesc.Size = New System.Drawing.Size(556, 25)
        Me.TlStpSegunUndPorcDesc.TabIndex = 333
        Me.TlStpSegunUndPorcDesc.Text = "ToolStrip2"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripLabel7.Text = "A partir de Unds."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_SegunUnds
        '
        Me.Txt_SegunUnds.BackColor = System.Drawing.Color.Silver
        Me.Txt_SegunUnds.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_SegunUnds.Name = "Txt_SegunUnds"
        Me.Txt_SegunUnds.Size = New System.Drawing.Size(70, 25)
        Me.Txt_SegunUnds.Text = "0,00"
        Me.Txt_SegunUnds.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel8.Text = "%Descuento"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_SegunUndsPorcDesc
        '
        Me.Txt_SegunUndsPorcDesc.BackColor = System.Drawing.Color.Silver
        Me.Txt_SegunUndsPorcDesc.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_SegunUndsPorcDesc.Name = "Txt_SegunUndsPorcDesc"
        Me.Txt_SegunUndsPorcDesc.Size = New System.Drawing.Size(60, 25)
        Me.Txt_SegunUndsPorcDesc.Text = "0,00"
        Me.Txt_SegunUndsPorcDesc.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarSegunUndsPorcDesc
        '
        Me.Btn_AgregarSegunUndsPorcDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarSegunUndsPorcDesc.Image = Global.BELRINIA.My.Resources.Resources.Agregar
        Me.Btn_AgregarSegunUndsPorcDesc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarSegunUndsPorcDesc.Name = "Btn_AgregarSegunUndsPorcDesc"
        Me.Btn_AgregarSegunUndsPorcDesc.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarSegunUndsPorcDesc.Text = "Agregar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaSegunUndsPorcDesc
        '
        Me.Btn_EliminaSegunUndsPorcDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaSegunUndsPorcDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaSegunUndsPorcDesc.Image = Global.BELRINIA.My.Resources.Resources.Eliminar
        Me.Btn_EliminaSegunUndsPorcDesc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaSegunUndsPorcDesc.Name = "Btn_EliminaSegunUndsPorcDesc"
        Me.Btn_EliminaSegunUndsPorcDesc.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaSegunUndsPorcDesc.Text = "Eliminar"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 312
        Me.Label4.Text = "Und. Artículo"
        '
        'Txt_PorCadaArticulo
        '
        Me.Txt_PorCadaArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaArticulo.Location = New System.Drawing.Point(79, 19)
        Me.Txt_PorCadaArticulo.MaxLength = 255
        Me.Txt_PorCadaArticulo.Name = "Txt_PorCadaArticulo"
        Me.Txt_PorCadaArticulo.Size = New System.Drawing.Size(50, 20)
        Me.Txt_PorCadaArticulo.TabIndex = 311
        Me.Txt_PorCadaArticulo.Text = "0"
        Me.Txt_PorCadaArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(14, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 310
        Me.Label13.Text = "%Dscto."
        '
        'Txt_PorcArticuloDescuento
        '
        Me.Txt_PorcArticuloDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcArticuloDescuento.Location = New System.Drawing.Point(65, 19)
        Me.Txt_PorcArticuloDescuento.MaxLength = 255
        Me.Txt_PorcArticuloDescuento.Name = "Txt_PorcArticuloDescuento"
        Me.Txt_PorcArticuloDescuento.Size = New System.Drawing.Size(51, 20)
        Me.Txt_PorcArticuloDescuento.TabIndex = 309
        Me.Txt_PorcArticuloDescuento.Text = "0"
        Me.Txt_PorcArticuloDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(17, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 212
        Me.Label10.Text = "Unidades"
        '
        'Txt_PorcUnidades
        '
        Me.Txt_PorcUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcUnidades.Location = New System.Drawing.Point(70, 19)
        Me.Txt_PorcUnidades.MaxLength = 255
        Me.Txt_PorcUnidades.Name = "Txt_PorcUnidades"
        Me.Txt_PorcUnidades.Size = New System.Drawing.Size(50, 20)
        Me.Txt_PorcUnidades.TabIndex = 211
        Me.Txt_PorcUnidades.Text = "0"
        Me.Txt_PorcUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(126, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 210
        Me.Label9.Text = "%Dscto."
        '
        'Txt_PorcUnidadesDescuento
        '
        Me.Txt_PorcUnidadesDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcUnidadesDescuento.Location = New System.Drawing.Point(174, 19)
        Me.Txt_PorcUnidadesDescuento.MaxLength = 255
        Me.Txt_PorcUnidadesDescuento.Name = "Txt_PorcUnidadesDescuento"
        Me.Txt_PorcUnidadesDescuento.Size = New System.Drawing.Size(51, 20)
        Me.Txt_PorcUnidadesDescuento.TabIndex = 209
        Me.Txt_PorcUnidadesDescuento.Text = "0"
        Me.Txt_PorcUnidadesDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(139, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 207
        Me.Label6.Text = "Und. a Pagar"
        '
        'Txt_PorCadaPagar
        '
        Me.Txt_PorCadaPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaPagar.Location = New System.Drawing.Point(213, 19)
        Me.Txt_PorCadaPagar.MaxLength = 255
        Me.Txt_PorCadaPagar.Name = "Txt_PorCadaPagar"
        Me.Txt_PorCadaPagar.Size = New System.Drawing.Size(52, 20)
        Me.Txt_PorCadaPagar.TabIndex = 207
        Me.Txt_PorCadaPagar.Text = "0"
        Me.Txt_PorCadaPagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_diasTodos
        '
        Me.Chk_diasTodos.AutoSize = True
        Me.Chk_diasTodos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_diasTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_diasTodos.Location = New System.Drawing.Point(509, 83)
        Me.Chk_diasTodos.Name = "Chk_diasTodos"
        Me.Chk_diasTodos.Size = New System.Drawing.Size(56, 17)
        Me.Chk_diasTodos.TabIndex = 214
        Me.Chk_diasTodos.Text = "Todos"
        Me.Chk_diasTodos.UseVisualStyleBackColor = True
        '
        'Dt_HoraFin
        '
        Me.Dt_HoraFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_HoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Dt_HoraFin.Location = New System.Drawing.Point(274, 41)
        Me.Dt_HoraFin.Name = "Dt_HoraFin"
        Me.Dt_HoraFin.ShowUpDown = True
        Me.Dt_HoraFin.Size = New System.Drawing.Size(101, 20)
        Me.Dt_HoraFin.TabIndex = 212
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(211, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "Hora fin"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(211, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 210
        Me.Label7.Text = "Hora inicio"
        '
        'Dt_HoraInicio
        '
        Me.Dt_HoraInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_HoraInicio.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Dt_HoraInicio.Location = New System.Drawing.Point(274, 19)
        Me.Dt_HoraInicio.Name = "Dt_HoraInicio"
        Me.Dt_HoraInicio.ShowUpDown = True
        Me.Dt_HoraInicio.Size = New System.Drawing.Size(101, 20)
        Me.Dt_HoraInicio.TabIndex = 209
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk_domingo)
        Me.GroupBox1.Controls.Add(Me.Chk_sabado)
        Me.GroupBox1.Controls.Add(Me.Chk_viernes)
        Me.GroupBox1.Controls.Add(Me.Chk_jueves)
        Me.GroupBox1.Controls.Add(Me.Chk_miercoles)
        Me.GroupBox1.Controls.Add(Me.Chk_martes)
        Me.GroupBox1.Controls.Add(Me.Chk_lunes)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 44)
        Me.GroupBox1.TabIndex = 208
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Días"
        '
        'Chk_domingo
        '
        Me.Chk_domingo.AutoSize = True
        Me.Chk_domingo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_domingo.Location = New System.Drawing.Point(411, 16)
        Me.Chk_domingo.Name = "Chk_domingo"
        Me.Chk_domingo.Size = New System.Drawing.Size(68, 17)
        Me.Chk_domingo.TabIndex = 6
        Me.Chk_domingo.Text = "Domingo"
        Me.Chk_domingo.UseVisualStyleBackColor = True
        '
        'Chk_sabado
        '
        Me.Chk_sabado.AutoSize = True
        Me.Chk_sabado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_sabado.Location = New System.Drawing.Point(342, 16)
        Me.Chk_sabado.Name = "Chk_sabado"
        Me.Chk_sabado.Size = New System.Drawing.Size(63, 17)
        Me.Chk_sabado.TabIndex = 5
        Me.Chk_sabado.Text = "Sábado"
        Me.Chk_sabado.UseVisualStyleBackColor = True
        '
        'Chk_viernes
        '
        Me.Chk_viernes.AutoSize = True
        Me.Chk_viernes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_viernes.Location = New System.Drawing.Point(275, 16)
        Me.Chk_viernes.Name = "Chk_viernes"
        Me.Chk_viernes.Size = New System.Drawing.Size(61, 17)
        Me.Chk_viernes.TabIndex = 4
        Me.Chk_viernes.Text = "Viernes"
        Me.Chk_viernes.UseVisualStyleBackColor = True
        '
        'Chk_jueves
        '
        Me.Chk_jueves.AutoSize = True
        Me.Chk_jueves.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_jueves.Location = New System.Drawing.Point(209, 16)
        Me.Chk_jueves.Name = "Chk_jueves"
        Me.Chk_jueves.Size = New System.Drawing.Size(60, 17)
        Me.Chk_jueves.TabIndex = 3
        Me.Chk_jueves.Text = "Jueves"
        Me.Chk_jueves.UseVisualStyleBackColor = True
        '
        'Chk_miercoles
        '
        Me.Chk_miercoles.AutoSize = True
        Me.Chk_miercoles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_miercoles.Location = New System.Drawing.Point(132, 16)
        Me.Chk_miercoles.Name = "Chk_miercoles"
        Me.Chk_miercoles.Size = New System.Drawing.Size(71, 17)
        Me.Chk_miercoles.TabIndex = 2
        Me.Chk_miercoles.Text = "Miercoles"
        Me.Chk_miercoles.UseVisualStyleBackColor = True
        '
        'Chk_martes
        '
        Me.Chk_martes.AutoSize = True
        Me.Chk_martes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_martes.Location = New System.Drawing.Point(68, 16)
        Me.Chk_martes.Name = "Chk_martes"
        Me.Chk_martes.Size = New System.Drawing.Size(58, 17)
        Me.Chk_martes.TabIndex = 1
        Me.Chk_martes.Text = "Martes"
        Me.Chk_martes.UseVisualStyleBackColor = True
        '
        'Chk_lunes
        '
        Me.Chk_lunes.AutoSize = True
        Me.Chk_lunes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_lunes.Location = New System.Drawing.Point(7, 16)
        Me.Chk_lunes.Name = "Chk_lunes"
        Me.Chk_lunes.Size = New System.Drawing.Size(55, 17)
        Me.Chk_lunes.TabIndex = 0
        Me.Chk_lunes.Text = "Lunes"
        Me.Chk_lunes.UseVisualStyleBackColor = True
        '
        'Dt_FechaHasta
        '
        Me.Dt_FechaHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaHasta.Location = New System.Drawing.Point(92, 41)
        Me.Dt_FechaHasta.Name = "Dt_FechaHasta"
        Me.Dt_FechaHasta.Size = New System.Drawing.Size(106, 20)
        Me.Dt_FechaHasta.TabIndex = 206
        '
        'Dt_FechaDesde
        '
        Me.Dt_FechaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaDesde.Location = New System.Drawing.Point(92, 19)
        Me.Dt_FechaDesde.Name = "Dt_FechaDesde"
        Me.Dt_FechaDesde.Size = New System.Drawing.Size(106, 20)
        Me.Dt_FechaDesde.TabIndex = 205
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "Fecha fin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "Fecha inicio"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel6, Me.ToolStripSeparator9, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 505)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1007, 25)
        Me.BindingNavigator1.TabIndex = 201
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
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel6.Text = "F4:Duplicar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel3.Text = "F5:Cancelar"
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
        'Chk_estatus
        '
        Me.Chk_estatus.AutoSize = True
        Me.Chk_estatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_estatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_estatus.Location = New System.Drawing.Point(452, 37)
        Me.Chk_estatus.Name = "Chk_estatus"
        Me.Chk_estatus.Size = New System.Drawing.Size(72, 17)
        Me.Chk_estatus.TabIndex = 208
        Me.Chk_estatus.Text = "Inactivo"
        Me.Chk_estatus.UseVisualStyleBackColor = True
        '
        'Txt_MensajePromo
        '
        Me.Txt_MensajePromo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_MensajePromo.Location = New System.Drawing.Point(609, 40)
        Me.Txt_MensajePromo.MaxLength = 255
        Me.Txt_MensajePromo.Multiline = True
        Me.Txt_MensajePromo.Name = "Txt_MensajePromo"
        Me.Txt_MensajePromo.Size = New System.Drawing.Size(394, 62)
        Me.Txt_MensajePromo.TabIndex = 211
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(549, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 212
        Me.Label16.Text = "Mensaje"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaDesde)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaHasta)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Dt_HoraInicio)
        Me.GroupBox3.Controls.Add(Me.Chk_diasTodos)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Dt_HoraFin)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 81)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(588, 120)
        Me.GroupBox3.TabIndex = 217
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vigencia"
        '
        'Chk_Fidelizacion
        '
        Me.Chk_Fidelizacion.AutoSize = True
        Me.Chk_Fidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Fidelizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Fidelizacion.Location = New System.Drawing.Point(12, 17)
        Me.Chk_Fidelizacion.Name = "Chk_Fidelizacion"
        Me.Chk_Fidelizacion.Size = New System.Drawing.Size(163, 17)
        Me.Chk_Fidelizacion.TabIndex = 310
        Me.Chk_Fidelizacion.Text = "Solo clientes fidelizados"
        Me.Chk_Fidelizacion.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Chk_PorExistencia)
        Me.GroupBox6.Controls.Add(Me.Txt_UndRestPromo)
        Me.GroupBox6.Controls.Add(Me.Rd_Stocktotal)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Rd_StockEspecifico)
        Me.GroupBox6.Controls.Add(Me.txt_CantidadEnPromo)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(15, 249)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(451, 81)
        Me.GroupBox6.TabIndex = 353
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(296, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 13)
        Me.Label18.TabIndex = 313
        Me.Label18.Text = "Unidades restantes"
        Me.Label18.Visible = False
        '
        'Chk_PorExistencia
        '
        Me.Chk_PorExistencia.AutoSize = True
        Me.Chk_PorExistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PorExistencia.Location = New System.Drawing.Point(8, 1)
        Me.Chk_PorExistencia.Name = "Chk_PorExistencia"
        Me.Chk_PorExistencia.Size = New System.Drawing.Size(93, 17)
        Me.Chk_PorExistencia.TabIndex = 213
        Me.Chk_PorExistencia.Text = "Por Existencia"
        Me.Chk_PorExistencia.UseVisualStyleBackColor = True
        Me.Chk_PorExistencia.Visible = False
        '
        'Txt_UndRestPromo
        '
        Me.Txt_UndRestPromo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_UndRestPromo.Location = New System.Drawing.Point(395, 45)
        Me.Txt_UndRestPromo.MaxLength = 255
        Me.Txt_UndRestPromo.Name = "Txt_UndRestPromo"
        Me.Txt_UndRestPromo.Size = New System.Drawing.Size(51, 20)
        Me.Txt_UndRestPromo.TabIndex = 312
        Me.Txt_UndRestPromo.Text = "0"
        Me.Txt_UndRestPromo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_UndRestPromo.Visible = False
        '
        'Rd_Stocktotal
        '
        Me.Rd_Stocktotal.AutoSize = True
        Me.Rd_Stocktotal.Checked = True
        Me.Rd_Stocktotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Stocktotal.Location = New System.Drawing.Point(6, 23)
        Me.Rd_Stocktotal.Name = "Rd_Stocktotal"
        Me.Rd_Stocktotal.Size = New System.Drawing.Size(80, 17)
        Me.Rd_Stocktotal.TabIndex = 310
        Me.Rd_Stocktotal.TabStop = True
        Me.Rd_Stocktotal.Text = "Stock Total"
        Me.Rd_Stocktotal.UseVisualStyleBackColor = True
        Me.Rd_Stocktotal.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(121, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 216
        Me.Label17.Text = "Cant. en Promoción"
        Me.Label17.Visible = False
        '
        'Rd_StockEspecifico
        '
        Me.Rd_StockEspecifico.AutoSize = True
        Me.Rd_StockEspecifico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_StockEspecifico.Location = New System.Drawing.Point(6, 46)
        Me.Rd_StockEspecifico.Name = "Rd_StockEspecifico"
        Me.Rd_StockEspecifico.Size = New System.Drawing.Size(105, 17)
        Me.Rd_StockEspecifico.TabIndex = 311
        Me.Rd_StockEspecifico.Text = "Stock Especifico"
        Me.Rd_StockEspecifico.UseVisualStyleBackColor = True
        Me.Rd_StockEspecifico.Visible = False
        '
        'txt_CantidadEnPromo
        '
        Me.txt_CantidadEnPromo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CantidadEnPromo.Location = New System.Drawing.Point(222, 45)
        Me.txt_CantidadEnPromo.MaxLength = 255
        Me.txt_CantidadEnPromo.Name = "txt_CantidadEnPromo"
        Me.txt_CantidadEnPromo.Size = New System.Drawing.Size(51, 20)
        Me.txt_CantidadEnPromo.TabIndex = 215
        Me.txt_CantidadEnPromo.Text = "0"
        Me.txt_CantidadEnPromo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CantidadEnPromo.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Btn_BuscarFidelizaciones)
        Me.GroupBox7.Controls.Add(Me.Txt_Fidelizaciones)
        Me.GroupBox7.Controls.Add(Me.Rb_FidelizacionesSeleccionadas)
        Me.GroupBox7.Controls.Add(Me.Rb_TodasFidelizaciones)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 18)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(337, 44)
        Me.GroupBox7.TabIndex = 327
        Me.GroupBox7.TabStop = False
        '
        'Btn_BuscarFidelizaciones
        '
        Me.Btn_BuscarFidelizaciones.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarFidelizaciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarFidelizaciones.Location = New System.Drawing.Point(310, 18)
        Me.Btn_BuscarFidelizaciones.Name = "Btn_BuscarFidelizaciones"
        Me.Btn_BuscarFidelizaciones.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarFidelizaciones.TabIndex = 327
        Me.Btn_BuscarFidelizaciones.UseVisualStyleBackColor = True
        '
        'Txt_Fidelizaciones
        '
        Me.Txt_Fidelizaciones.Enabled = False
        Me.Txt_Fidelizaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fidelizaciones.Location = New System.Drawing.Point(185, 18)
        Me.Txt_Fidelizaciones.MaxLength = 255
        Me.Txt_Fidelizaciones.Name = "Txt_Fidelizaciones"
        Me.Txt_Fidelizaciones.ReadOnly = True
        Me.Txt_Fidelizaciones.Size = New System.Drawing.Size(124, 20)
        Me.Txt_Fidelizaciones.TabIndex = 327
        '
        'Rb_FidelizacionesSeleccionadas
        '
        Me.Rb_FidelizacionesSeleccionadas.AutoSize = True
        Me.Rb_FidelizacionesSeleccionadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Rb_FidelizacionesSeleccionadas.Location = New System.Drawing.Point(77, 20)
        Me.Rb_FidelizacionesSeleccionadas.Name = "Rb_FidelizacionesSeleccionadas"
        Me.Rb_FidelizacionesSeleccionadas.Size = New System.Drawing.Size(108, 17)
        Me.Rb_FidelizacionesSeleccionadas.TabIndex = 1
        Me.Rb_FidelizacionesSeleccionadas.Text = "Seleccionados"
        Me.Rb_FidelizacionesSeleccionadas.UseVisualStyleBackColor = True
        '
        'Rb_TodasFidelizaciones
        '
        Me.Rb_TodasFidelizaciones.AutoSize = True
        Me.Rb_TodasFidelizaciones.Checked = True
        Me.Rb_TodasFidelizaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Rb_TodasFidelizaciones.Location = New System.Drawing.Point(7, 20)
        Me.Rb_TodasFidelizaciones.Name = "Rb_TodasFidelizaciones"
        Me.Rb_TodasFidelizaciones.Size = New System.Drawing.Size(60, 17)
        Me.Rb_TodasFidelizaciones.TabIndex = 0
        Me.Rb_TodasFidelizaciones.TabStop = True
        Me.Rb_TodasFidelizaciones.Text = "Todos"
        Me.Rb_TodasFidelizaciones.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rd_Iguales)
        Me.GroupBox2.Controls.Add(Me.Rd_Diferentes)
        Me.GroupBox2.Controls.Add(Me.Rd_IgualesDiferentes)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(620, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 89)
        Me.GroupBox2.TabIndex = 352
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aplicar para artículos:"
        '
        'Rd_Iguales
        '
        Me.Rd_Iguales.AutoSize = True
        Me.Rd_Iguales.Checked = True
        Me.Rd_Iguales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Iguales.Location = New System.Drawing.Point(7, 19)
        Me.Rd_Iguales.Name = "Rd_Iguales"
        Me.Rd_Iguales.Size = New System.Drawing.Size(66, 17)
        Me.Rd_Iguales.TabIndex = 349
        Me.Rd_Iguales.TabStop = True
        Me.Rd_Iguales.Text = "Iguales"
        Me.Rd_Iguales.UseVisualStyleBackColor = True
        '
        'Rd_Diferentes
        '
        Me.Rd_Diferentes.AutoSize = True
        Me.Rd_Diferentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Diferentes.Location = New System.Drawing.Point(7, 65)
        Me.Rd_Diferentes.Name = "Rd_Diferentes"
        Me.Rd_Diferentes.Size = New System.Drawing.Size(83, 17)
        Me.Rd_Diferentes.TabIndex = 351
        Me.Rd_Diferentes.Text = "Diferentes"
        Me.Rd_Diferentes.UseVisualStyleBackColor = True
        Me.Rd_Diferentes.Visible = False
        '
        'Rd_IgualesDiferentes
        '
        Me.Rd_IgualesDiferentes.AutoSize = True
        Me.Rd_IgualesDiferentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_IgualesDiferentes.Location = New System.Drawing.Point(7, 42)
        Me.Rd_IgualesDiferentes.Name = "Rd_IgualesDiferentes"
        Me.Rd_IgualesDiferentes.Size = New System.Drawing.Size(136, 17)
        Me.Rd_IgualesDiferentes.TabIndex = 350
        Me.Rd_IgualesDiferentes.Text = "Iguales y diferentes"
        Me.Rd_IgualesDiferentes.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(620, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 13)
        Me.Label32.TabIndex = 347
        Me.Label32.Text = "Aplicar al grupo de promoción:"
        '
        'Btn_CrearEditarGrupo
        '
        Me.Btn_CrearEditarGrupo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CrearEditarGrupo.Image = CType(resources.GetObject("Btn_CrearEditarGrupo.Image"), System.Drawing.Image)
        Me.Btn_CrearEditarGrupo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CrearEditarGrupo.Location = New System.Drawing.Point(885, 30)
        Me.Btn_CrearEditarGrupo.Name = "Btn_CrearEditarGrupo"
        Me.Btn_CrearEditarGrupo.Size = New System.Drawing.Size(96, 20)
        Me.Btn_CrearEditarGrupo.TabIndex = 346
        Me.Btn_CrearEditarGrupo.Text = "Crear/Editar"
        Me.Btn_CrearEditarGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CrearEditarGrupo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_CrearEditarGrupo.UseVisualStyleBackColor = True
        '
        'Btn_BuscarGrupoPromo
        '
        Me.Btn_BuscarGrupoPromo.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarGrupoPromo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarGrupoPromo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_BuscarGrupoPromo.Location = New System.Drawing.Point(885, 9)
        Me.Btn_BuscarGrupoPromo.Name = "Btn_BuscarGrupoPromo"
        Me.Btn_BuscarGrupoPromo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarGrupoPromo.TabIndex = 345
        Me.Btn_BuscarGrupoPromo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_BuscarGrupoPromo.UseVisualStyleBackColor = True
        '
        'Txt_GrupoPromo
        '
        Me.Txt_GrupoPromo.Enabled = False
        Me.Txt_GrupoPromo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GrupoPromo.Location = New System.Drawing.Point(773, 9)
        Me.Txt_GrupoPromo.MaxLength = 255
        Me.Txt_GrupoPromo.Name = "Txt_GrupoPromo"
        Me.Txt_GrupoPromo.Size = New System.Drawing.Size(112, 20)
        Me.Txt_GrupoPromo.TabIndex = 344
        '
        'Btn_ListasPrecios
        '
        Me.Btn_ListasPrecios.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_ListasPrecios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_ListasPrecios.Enabled = False
        Me.Btn_ListasPrecios.Location = New System.Drawing.Point(908, 184)
        Me.Btn_ListasPrecios.Name = "Btn_ListasPrecios"
        Me.Btn_ListasPrecios.Size = New System.Drawing.Size(20, 20)
        Me.Btn_ListasPrecios.TabIndex = 343
        Me.Btn_ListasPrecios.UseVisualStyleBackColor = True
        '
        'Txt_ListasPrecio
        '
        Me.Txt_ListasPrecio.Enabled = False
        Me.Txt_ListasPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ListasPrecio.Location = New System.Drawing.Point(796, 184)
        Me.Txt_ListasPrecio.MaxLength = 255
        Me.Txt_ListasPrecio.Name = "Txt_ListasPrecio"
        Me.Txt_ListasPrecio.Size = New System.Drawing.Size(112, 20)
        Me.Txt_ListasPrecio.TabIndex = 342
        '
        'Chk_AplicaraListasPrecio
        '
        Me.Chk_AplicaraListasPrecio.AutoSize = True
        Me.Chk_AplicaraListasPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AplicaraListasPrecio.Location = New System.Drawing.Point(620, 186)
        Me.Chk_AplicaraListasPrecio.Name = "Chk_AplicaraListasPrecio"
        Me.Chk_AplicaraListasPrecio.Size = New System.Drawing.Size(174, 17)
        Me.Chk_AplicaraListasPrecio.TabIndex = 341
        Me.Chk_AplicaraListasPrecio.Text = "Aplicar solo a Listas de precios:"
        Me.Chk_AplicaraListasPrecio.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(9, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 13)
        Me.Label26.TabIndex = 335
        Me.Label26.Text = "Tipo promoción"
        '
        'Cbo_TipoPromo
        '
        Me.Cbo_TipoPromo.DisplayMember = "Text"
        Me.Cbo_TipoPromo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_TipoPromo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoPromo.FocusHighlightEnabled = True
        Me.Cbo_TipoPromo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_TipoPromo.FormattingEnabled = True
        Me.Cbo_TipoPromo.ItemHeight = 14
        Me.Cbo_TipoPromo.Location = New System.Drawing.Point(95, 7)
        Me.Cbo_TipoPromo.Name = "Cbo_TipoPromo"
        Me.Cbo_TipoPromo.Size = New System.Drawing.Size(484, 20)
        Me.Cbo_TipoPromo.TabIndex = 334
        '
        'Grp_Bx_Default
        '
        Me.Grp_Bx_Default.Controls.Add(Me.Label27)
        Me.Grp_Bx_Default.Controls.Add(Me.Label30)
        Me.Grp_Bx_Default.Location = New System.Drawing.Point(12, 33)
        Me.Grp_Bx_Default.Name = "Grp_Bx_Default"
        Me.Grp_Bx_Default.Size = New System.Drawing.Size(566, 187)
        Me.Grp_Bx_Default.TabIndex = 339
        Me.Grp_Bx_Default.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Enabled = False
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(188, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(162, 13)
        Me.Label27.TabIndex = 312
        Me.Label27.Text = "Seleccione un tipo de promoción"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Enabled = False
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(93, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(410, 13)
        Me.Label30.TabIndex = 339
        Me.Label30.Text = "OJO aqui hay varios groupbox superpuesto que cambian con el groupbox Tipo Promo"
        Me.Label30.Visible = False
        '
        'GrpBx_PorCadaUndPagarUnd
        '
        Me.GrpBx_PorCadaUndPagarUnd.Controls.Add(Me.Label4)
        Me.GrpBx_PorCadaUndPagarUnd.Controls.Add(Me.Txt_PorCadaPagar)
        Me.GrpBx_PorCadaUndPagarUnd.Controls.Add(Me.Label6)
        Me.GrpBx_PorCadaUndPagarUnd.Controls.Add(Me.Txt_PorCadaArticulo)
        Me.GrpBx_PorCadaUndPagarUnd.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_PorCadaUndPagarUnd.Name = "GrpBx_PorCadaUndPagarUnd"
        Me.GrpBx_PorCadaUndPagarUnd.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_PorCadaUndPagarUnd.TabIndex = 336
        Me.GrpBx_PorCadaUndPagarUnd.TabStop = False
        '
        'GrpBx_AplicarDesc
        '
        Me.GrpBx_AplicarDesc.Controls.Add(Me.Txt_PorcArticuloDescuento)
        Me.GrpBx_AplicarDesc.Controls.Add(Me.Label13)
        Me.GrpBx_AplicarDesc.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_AplicarDesc.Name = "GrpBx_AplicarDesc"
        Me.GrpBx_AplicarDesc.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_AplicarDesc.TabIndex = 338
        Me.GrpBx_AplicarDesc.TabStop = False
        '
        'GrpBx_AplicarListaPrecioPorPagoUSD
        '
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Controls.Add(Me.Lbl_Unidades)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Controls.Add(Me.Lbl_ListaPrecio)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Controls.Add(Me.Cbo_ListaPrecioPorPagoUSD)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Controls.Add(Me.Lbl_aPartirDe)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Controls.Add(Me.Txt_CantidadListaPrecioPorPagoUSD)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Name = "GrpBx_AplicarListaPrecioPorPagoUSD"
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.TabIndex = 338
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.TabStop = False
        '
        'Lbl_Unidades
        '
        Me.Lbl_Unidades.AutoSize = True
        Me.Lbl_Unidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Unidades.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Unidades.Location = New System.Drawing.Point(139, 28)
        Me.Lbl_Unidades.Name = "Lbl_Unidades"
        Me.Lbl_Unidades.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_Unidades.TabIndex = 338
        Me.Lbl_Unidades.Text = "unidades"
        '
        'Lbl_ListaPrecio
        '
        Me.Lbl_ListaPrecio.AutoSize = True
        Me.Lbl_ListaPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ListaPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ListaPrecio.Location = New System.Drawing.Point(4, 57)
        Me.Lbl_ListaPrecio.Name = "Lbl_ListaPrecio"
        Me.Lbl_ListaPrecio.Size = New System.Drawing.Size(76, 13)
        Me.Lbl_ListaPrecio.TabIndex = 337
        Me.Lbl_ListaPrecio.Text = "Lista de precio"
        '
        'Cbo_ListaPrecioPorPagoUSD
        '
        Me.Cbo_ListaPrecioPorPagoUSD.DisplayMember = "Text"
        Me.Cbo_ListaPrecioPorPagoUSD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_ListaPrecioPorPagoUSD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ListaPrecioPorPagoUSD.FocusHighlightEnabled = True
        Me.Cbo_ListaPrecioPorPagoUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_ListaPrecioPorPagoUSD.FormattingEnabled = True
        Me.Cbo_ListaPrecioPorPagoUSD.ItemHeight = 14
        Me.Cbo_ListaPrecioPorPagoUSD.Location = New System.Drawing.Point(85, 54)
        Me.Cbo_ListaPrecioPorPagoUSD.Name = "Cbo_ListaPrecioPorPagoUSD"
        Me.Cbo_ListaPrecioPorPagoUSD.Size = New System.Drawing.Size(160, 20)
        Me.Cbo_ListaPrecioPorPagoUSD.TabIndex = 336
        '
        'Lbl_aPartirDe
        '
        Me.Lbl_aPartirDe.AutoSize = True
        Me.Lbl_aPartirDe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_aPartirDe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_aPartirDe.Location = New System.Drawing.Point(4, 28)
        Me.Lbl_aPartirDe.Name = "Lbl_aPartirDe"
        Me.Lbl_aPartirDe.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_aPartirDe.TabIndex = 314
        Me.Lbl_aPartirDe.Text = "A partir de"
        '
        'Txt_CantidadListaPrecioPorPagoUSD
        '
        Me.Txt_CantidadListaPrecioPorPagoUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CantidadListaPrecioPorPagoUSD.Location = New System.Drawing.Point(85, 25)
        Me.Txt_CantidadListaPrecioPorPagoUSD.MaxLength = 255
        Me.Txt_CantidadListaPrecioPorPagoUSD.Name = "Txt_CantidadListaPrecioPorPagoUSD"
        Me.Txt_CantidadListaPrecioPorPagoUSD.Size = New System.Drawing.Size(50, 20)
        Me.Txt_CantidadListaPrecioPorPagoUSD.TabIndex = 313
        Me.Txt_CantidadListaPrecioPorPagoUSD.Text = "0"
        Me.Txt_CantidadListaPrecioPorPagoUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrpBx_PorCadaUndDescUnd
        '
        Me.GrpBx_PorCadaUndDescUnd.Controls.Add(Me.Txt_PorcUnidadesDescuento)
        Me.GrpBx_PorCadaUndDescUnd.Controls.Add(Me.Label9)
        Me.GrpBx_PorCadaUndDescUnd.Controls.Add(Me.Txt_PorcUnidades)
        Me.GrpBx_PorCadaUndDescUnd.Controls.Add(Me.Label10)
        Me.GrpBx_PorCadaUndDescUnd.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_PorCadaUndDescUnd.Name = "GrpBx_PorCadaUndDescUnd"
        Me.GrpBx_PorCadaUndDescUnd.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_PorCadaUndDescUnd.TabIndex = 337
        Me.GrpBx_PorCadaUndDescUnd.TabStop = False
        '
        'Grp_UndPrecio
        '
        Me.Grp_UndPrecio.Controls.Add(Me.Grd_UndPrecio)
        Me.Grp_UndPrecio.Controls.Add(Me.TlStpUndPrecio)
        Me.Grp_UndPrecio.Location = New System.Drawing.Point(12, 33)
        Me.Grp_UndPrecio.Name = "Grp_UndPrecio"
        Me.Grp_UndPrecio.Size = New System.Drawing.Size(566, 187)
        Me.Grp_UndPrecio.TabIndex = 340
        Me.Grp_UndPrecio.TabStop = False
        '
        'Grd_UndPrecio
        '
        Me.Grd_UndPrecio.AllowUserToAddRows = False
        Me.Grd_UndPrecio.AllowUserToDeleteRows = False
        Me.Grd_UndPrecio.BackgroundColor = System.Drawing.Color.White
        Me.Grd_UndPrecio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_UndPrecio.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.Grd_UndPrecio.Location = New System.Drawing.Point(3, 37)
        Me.Grd_UndPrecio.Name = "Grd_UndPrecio"
        Me.Grd_UndPrecio.ReadOnly = True
        Me.Grd_UndPrecio.Size = New System.Drawing.Size(556, 143)
        Me.Grd_UndPrecio.TabIndex = 334
        '
        'TlStpUndPrecio
        '
        Me.TlStpUndPrecio.AutoSize = False
        Me.TlStpUndPrecio.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpUndPrecio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpUndPrecio.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpUndPrecio.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripSeparator13, Me.Txt_CantidadUndPrecio, Me.ToolStripSeparator15, Me.ToolStripLabel9, Me.ToolStripSeparator18, Me.Txt_PrecioUndPrecio, Me.ToolStripSeparator21, Me.Btn_AgregarUndPrecio, Me.ToolStripSeparator19, Me.Btn_EliminarUndPrecio, Me.ToolStripSeparator20})
        Me.TlStpUndPrecio.Location = New System.Drawing.Point(3, 11)
        Me.TlStpUndPrecio.Name = "TlStpUndPrecio"
        Me.TlStpUndPrecio.Size = New System.Drawing.Size(556, 25)
        Me.TlStpUndPrecio.TabIndex = 335
        Me.TlStpUndPrecio.Text = "ToolStrip3"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripLabel5.Text = "Und. Artículo"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CantidadUndPrecio
        '
        Me.Txt_CantidadUndPrecio.BackColor = System.Drawing.Color.Silver
        Me.Txt_CantidadUndPrecio.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CantidadUndPrecio.Name = "Txt_CantidadUndPrecio"
        Me.Txt_CantidadUndPrecio.Size = New System.Drawing.Size(70, 25)
        Me.Txt_CantidadUndPrecio.Text = "0,00"
        Me.Txt_CantidadUndPrecio.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripLabel9.Text = "Precio Total Pagar USD"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_PrecioUndPrecio
        '
        Me.Txt_PrecioUndPrecio.BackColor = System.Drawing.Color.Silver
        Me.Txt_PrecioUndPrecio.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_PrecioUndPrecio.Name = "Txt_PrecioUndPrecio"
        Me.Txt_PrecioUndPrecio.Size = New System.Drawing.Size(80, 25)
        Me.Txt_PrecioUndPrecio.Text = "0,00"
        Me.Txt_PrecioUndPrecio.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarUndPrecio
        '
        Me.Btn_AgregarUndPrecio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarUndPrecio.Image = Global.BELRINIA.My.Resources.Resources.Agregar
        Me.Btn_AgregarUndPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarUndPrecio.Name = "Btn_AgregarUndPrecio"
        Me.Btn_AgregarUndPrecio.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarUndPrecio.Text = "Agregar"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminarUndPrecio
        '
        Me.Btn_EliminarUndPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Btn_EliminarUndPrecio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminarUndPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminarUndPrecio.Image = Global.BELRINIA.My.Resources.Resources.Eliminar
        Me.Btn_EliminarUndPrecio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminarUndPrecio.Name = "Btn_EliminarUndPrecio"
        Me.Btn_EliminarUndPrecio.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminarUndPrecio.Text = "Eliminar"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_Condiciones)
        Me.TabControl1.Controls.Add(Me.TP_Cliente)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 207)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 274)
        Me.TabControl1.TabIndex = 328
        '
        'TP_Condiciones
        '
        Me.TP_Condiciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Condiciones.Controls.Add(Me.GroupBox6)
        Me.TP_Condiciones.Controls.Add(Me.Cbo_TipoPromo)
        Me.TP_Condiciones.Controls.Add(Me.GroupBox2)
        Me.TP_Condiciones.Controls.Add(Me.Label32)
        Me.TP_Condiciones.Controls.Add(Me.Btn_CrearEditarGrupo)
        Me.TP_Condiciones.Controls.Add(Me.Btn_BuscarGrupoPromo)
        Me.TP_Condiciones.Controls.Add(Me.Txt_GrupoPromo)
        Me.TP_Condiciones.Controls.Add(Me.Btn_ListasPrecios)
        Me.TP_Condiciones.Controls.Add(Me.Txt_ListasPrecio)
        Me.TP_Condiciones.Controls.Add(Me.Chk_EntrePrecios)
        Me.TP_Condiciones.Controls.Add(Me.Chk_AplicaraListasPrecio)
        Me.TP_Condiciones.Controls.Add(Me.Txt_PrecioMin)
        Me.TP_Condiciones.Controls.Add(Me.Label29)
        Me.TP_Condiciones.Controls.Add(Me.Label26)
        Me.TP_Condiciones.Controls.Add(Me.Label28)
        Me.TP_Condiciones.Controls.Add(Me.Txt_PrecioMax)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_PorFormaPago)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_AplicarListaPrecioPorPagoUSD)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_AplicarDesc)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_PorCadaUndPagarUnd)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_AplicarListaPrecioEspecial)
        Me.TP_Condiciones.Controls.Add(Me.Grp_Bx_Default)
        Me.TP_Condiciones.Controls.Add(Me.Grp_UndPrecio)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_PorCadaUndDescUnd)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_ApartirUnidades)
        Me.TP_Condiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TP_Condiciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TP_Condiciones.Location = New System.Drawing.Point(4, 22)
        Me.TP_Condiciones.Name = "TP_Condiciones"
        Me.TP_Condiciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Condiciones.Size = New System.Drawing.Size(992, 248)
        Me.TP_Condiciones.TabIndex = 0
        Me.TP_Condiciones.Text = "Condiciones de la Promoción"
        '
        'GrpBx_PorFormaPago
        '
        Me.GrpBx_PorFormaPago.Controls.Add(Me.Txt_PorcDescFormaPago)
        Me.GrpBx_PorFormaPago.Controls.Add(Me.Label23)
        Me.GrpBx_PorFormaPago.Controls.Add(Me.Label22)
        Me.GrpBx_PorFormaPago.Controls.Add(Me.Btn_BurcarFormaPago)
        Me.GrpBx_PorFormaPago.Controls.Add(Me.Txt_FormasPago)
        Me.GrpBx_PorFormaPago.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_PorFormaPago.Name = "GrpBx_PorFormaPago"
        Me.GrpBx_PorFormaPago.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_PorFormaPago.TabIndex = 341
        Me.GrpBx_PorFormaPago.TabStop = False
        '
        'Txt_PorcDescFormaPago
        '
        Me.Txt_PorcDescFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcDescFormaPago.Location = New System.Drawing.Point(137, 17)
        Me.Txt_PorcDescFormaPago.MaxLength = 255
        Me.Txt_PorcDescFormaPago.Name = "Txt_PorcDescFormaPago"
        Me.Txt_PorcDescFormaPago.Size = New System.Drawing.Size(60, 20)
        Me.Txt_PorcDescFormaPago.TabIndex = 338
        Me.Txt_PorcDescFormaPago.Text = "0"
        Me.Txt_PorcDescFormaPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(10, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 13)
        Me.Label23.TabIndex = 339
        Me.Label23.Text = "Porcentaje  de Dscto."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(10, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 13)
        Me.Label22.TabIndex = 337
        Me.Label22.Text = "Aplicar a formas de pago:"
        '
        'Btn_BurcarFormaPago
        '
        Me.Btn_BurcarFormaPago.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BurcarFormaPago.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BurcarFormaPago.Location = New System.Drawing.Point(446, 41)
        Me.Btn_BurcarFormaPago.Name = "Btn_BurcarFormaPago"
        Me.Btn_BurcarFormaPago.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BurcarFormaPago.TabIndex = 334
        Me.Btn_BurcarFormaPago.UseVisualStyleBackColor = True
        '
        'Txt_FormasPago
        '
        Me.Txt_FormasPago.Enabled = False
        Me.Txt_FormasPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FormasPago.Location = New System.Drawing.Point(137, 39)
        Me.Txt_FormasPago.MaxLength = 500
        Me.Txt_FormasPago.Multiline = True
        Me.Txt_FormasPago.Name = "Txt_FormasPago"
        Me.Txt_FormasPago.ReadOnly = True
        Me.Txt_FormasPago.Size = New System.Drawing.Size(308, 43)
        Me.Txt_FormasPago.TabIndex = 335
        '
        'GrpBx_AplicarListaPrecioEspecial
        '
        Me.GrpBx_AplicarListaPrecioEspecial.Controls.Add(Me.Btn_CargarListaPrecioEspecial)
        Me.GrpBx_AplicarListaPrecioEspecial.Controls.Add(Me.Label19)
        Me.GrpBx_AplicarListaPrecioEspecial.Controls.Add(Me.Label20)
        Me.GrpBx_AplicarListaPrecioEspecial.Controls.Add(Me.Label21)
        Me.GrpBx_AplicarListaPrecioEspecial.Controls.Add(Me.Txt_CantidadListaPrecioEspecial)
        Me.GrpBx_AplicarListaPrecioEspecial.Location = New System.Drawing.Point(12, 33)
        Me.GrpBx_AplicarListaPrecioEspecial.Name = "GrpBx_AplicarListaPrecioEspecial"
        Me.GrpBx_AplicarListaPrecioEspecial.Size = New System.Drawing.Size(566, 187)
        Me.GrpBx_AplicarListaPrecioEspecial.TabIndex = 339
        Me.GrpBx_AplicarListaPrecioEspecial.TabStop = False
        '
        'Btn_CargarListaPrecioEspecial
        '
        Me.Btn_CargarListaPrecioEspecial.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Carpeta
        Me.Btn_CargarListaPrecioEspecial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CargarListaPrecioEspecial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CargarListaPrecioEspecial.Location = New System.Drawing.Point(169, 54)
        Me.Btn_CargarListaPrecioEspecial.Name = "Btn_CargarListaPrecioEspecial"
        Me.Btn_CargarListaPrecioEspecial.Size = New System.Drawing.Size(22, 22)
        Me.Btn_CargarListaPrecioEspecial.TabIndex = 349
        Me.Btn_CargarListaPrecioEspecial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CargarListaPrecioEspecial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_CargarListaPrecioEspecial.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(126, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "unidades"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(4, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(163, 13)
        Me.Label20.TabIndex = 337
        Me.Label20.Text = "Cargar Lista de precio especiales"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(4, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 314
        Me.Label21.Text = "A partir de"
        '
        'Txt_CantidadListaPrecioEspecial
        '
        Me.Txt_CantidadListaPrecioEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CantidadListaPrecioEspecial.Location = New System.Drawing.Point(65, 24)
        Me.Txt_CantidadListaPrecioEspecial.MaxLength = 255
        Me.Txt_CantidadListaPrecioEspecial.Name = "Txt_CantidadListaPrecioEspecial"
        Me.Txt_CantidadListaPrecioEspecial.Size = New System.Drawing.Size(50, 20)
        Me.Txt_CantidadListaPrecioEspecial.TabIndex = 313
        Me.Txt_CantidadListaPrecioEspecial.Text = "0"
        Me.Txt_CantidadListaPrecioEspecial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TP_Cliente
        '
        Me.TP_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Cliente.Controls.Add(Me.Chk_Fidelizacion)
        Me.TP_Cliente.Controls.Add(Me.Label25)
        Me.TP_Cliente.Controls.Add(Me.Btn_EliminarTipoCliente)
        Me.TP_Cliente.Controls.Add(Me.GroupBox7)
        Me.TP_Cliente.Controls.Add(Me.Btn_BuscarTipoCliente)
        Me.TP_Cliente.Controls.Add(Me.Txt_TipoCliente)
        Me.TP_Cliente.Controls.Add(Me.Chk_Cumpleanos)
        Me.TP_Cliente.Controls.Add(Me.GrpBox_Cumpleanos)
        Me.TP_Cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TP_Cliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TP_Cliente.Location = New System.Drawing.Point(4, 22)
        Me.TP_Cliente.Name = "TP_Cliente"
        Me.TP_Cliente.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Cliente.Size = New System.Drawing.Size(992, 248)
        Me.TP_Cliente.TabIndex = 1
        Me.TP_Cliente.Text = "Clientes"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(419, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(149, 13)
        Me.Label25.TabIndex = 333
        Me.Label25.Text = "Aplicar Solo a Tipo de Cliente:"
        '
        'Btn_EliminarTipoCliente
        '
        Me.Btn_EliminarTipoCliente.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Eliminar1
        Me.Btn_EliminarTipoCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_EliminarTipoCliente.Location = New System.Drawing.Point(756, 38)
        Me.Btn_EliminarTipoCliente.Name = "Btn_EliminarTipoCliente"
        Me.Btn_EliminarTipoCliente.Size = New System.Drawing.Size(20, 20)
        Me.Btn_EliminarTipoCliente.TabIndex = 331
        Me.Btn_EliminarTipoCliente.UseVisualStyleBackColor = True
        '
        'Btn_BuscarTipoCliente
        '
        Me.Btn_BuscarTipoCliente.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarTipoCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarTipoCliente.Location = New System.Drawing.Point(736, 38)
        Me.Btn_BuscarTipoCliente.Name = "Btn_BuscarTipoCliente"
        Me.Btn_BuscarTipoCliente.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarTipoCliente.TabIndex = 329
        Me.Btn_BuscarTipoCliente.UseVisualStyleBackColor = True
        '
        'Txt_TipoCliente
        '
        Me.Txt_TipoCliente.Enabled = False
        Me.Txt_TipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TipoCliente.Location = New System.Drawing.Point(568, 38)
        Me.Txt_TipoCliente.MaxLength = 255
        Me.Txt_TipoCliente.Name = "Txt_TipoCliente"
        Me.Txt_TipoCliente.ReadOnly = True
        Me.Txt_TipoCliente.Size = New System.Drawing.Size(167, 20)
        Me.Txt_TipoCliente.TabIndex = 330
        '
        'Chk_Cumpleanos
        '
        Me.Chk_Cumpleanos.AutoSize = True
        Me.Chk_Cumpleanos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Cumpleanos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Cumpleanos.Location = New System.Drawing.Point(12, 76)
        Me.Chk_Cumpleanos.Name = "Chk_Cumpleanos"
        Me.Chk_Cumpleanos.Size = New System.Drawing.Size(245, 17)
        Me.Chk_Cumpleanos.TabIndex = 328
        Me.Chk_Cumpleanos.Text = "Aplicar Solo en Cumpleaños de Cliente"
        Me.Chk_Cumpleanos.UseVisualStyleBackColor = True
        '
        'GrpBox_Cumpleanos
        '
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Label31)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.RB_IntervaloDiasCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Label33)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.RB_SoloDiaCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Txt_DiasDespuesCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.RB_MesCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Txt_DiasAntesCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.RB_SemanaCumple)
        Me.GrpBox_Cumpleanos.Location = New System.Drawing.Point(6, 79)
        Me.GrpBox_Cumpleanos.Name = "GrpBox_Cumpleanos"
        Me.GrpBox_Cumpleanos.Size = New System.Drawing.Size(381, 131)
        Me.GrpBox_Cumpleanos.TabIndex = 327
        Me.GrpBox_Cumpleanos.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(104, 103)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 13)
        Me.Label31.TabIndex = 332
        Me.Label31.Text = "días antes y"
        '
        'RB_IntervaloDiasCumple
        '
        Me.RB_IntervaloDiasCumple.AutoSize = True
        Me.RB_IntervaloDiasCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_IntervaloDiasCumple.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RB_IntervaloDiasCumple.Location = New System.Drawing.Point(8, 101)
        Me.RB_IntervaloDiasCumple.Name = "RB_IntervaloDiasCumple"
        Me.RB_IntervaloDiasCumple.Size = New System.Drawing.Size(50, 17)
        Me.RB_IntervaloDiasCumple.TabIndex = 332
        Me.RB_IntervaloDiasCumple.Text = "Entre"
        Me.RB_IntervaloDiasCumple.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(216, 103)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(160, 13)
        Me.Label33.TabIndex = 331
        Me.Label33.Text = "días después de su cumpleaños"
        '
        'RB_SoloDiaCumple
        '
        Me.RB_SoloDiaCumple.AutoSize = True
        Me.RB_SoloDiaCumple.Checked = True
        Me.RB_SoloDiaCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SoloDiaCumple.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RB_SoloDiaCumple.Location = New System.Drawing.Point(8, 20)
        Me.RB_SoloDiaCumple.Name = "RB_SoloDiaCumple"
        Me.RB_SoloDiaCumple.Size = New System.Drawing.Size(165, 17)
        Me.RB_SoloDiaCumple.TabIndex = 330
        Me.RB_SoloDiaCumple.TabStop = True
        Me.RB_SoloDiaCumple.Text = "Solo el día de su cumpleaños"
        Me.RB_SoloDiaCumple.UseVisualStyleBackColor = True
        '
        'Txt_DiasDespuesCumple
        '
        Me.Txt_DiasDespuesCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DiasDespuesCumple.Location = New System.Drawing.Point(173, 99)
        Me.Txt_DiasDespuesCumple.MaxLength = 255
        Me.Txt_DiasDespuesCumple.Name = "Txt_DiasDespuesCumple"
        Me.Txt_DiasDespuesCumple.Size = New System.Drawing.Size(37, 20)
        Me.Txt_DiasDespuesCumple.TabIndex = 330
        Me.Txt_DiasDespuesCumple.Text = "1"
        Me.Txt_DiasDespuesCumple.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RB_MesCumple
        '
        Me.RB_MesCumple.AutoSize = True
        Me.RB_MesCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_MesCumple.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RB_MesCumple.Location = New System.Drawing.Point(8, 74)
        Me.RB_MesCumple.Name = "RB_MesCumple"
        Me.RB_MesCumple.Size = New System.Drawing.Size(172, 17)
        Me.RB_MesCumple.TabIndex = 331
        Me.RB_MesCumple.Text = "Todo el mes de su cumpleaños"
        Me.RB_MesCumple.UseVisualStyleBackColor = True
        '
        'Txt_DiasAntesCumple
        '
        Me.Txt_DiasAntesCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DiasAntesCumple.Location = New System.Drawing.Point(61, 99)
        Me.Txt_DiasAntesCumple.MaxLength = 255
        Me.Txt_DiasAntesCumple.Name = "Txt_DiasAntesCumple"
        Me.Txt_DiasAntesCumple.Size = New System.Drawing.Size(37, 20)
        Me.Txt_DiasAntesCumple.TabIndex = 329
        Me.Txt_DiasAntesCumple.Text = "1"
        Me.Txt_DiasAntesCumple.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RB_SemanaCumple
        '
        Me.RB_SemanaCumple.AutoSize = True
        Me.RB_SemanaCumple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SemanaCumple.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RB_SemanaCumple.Location = New System.Drawing.Point(8, 47)
        Me.RB_SemanaCumple.Name = "RB_SemanaCumple"
        Me.RB_SemanaCumple.Size = New System.Drawing.Size(190, 17)
        Me.RB_SemanaCumple.TabIndex = 329
        Me.RB_SemanaCumple.Text = "Toda la semana de su cumpleaños"
        Me.RB_SemanaCumple.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 488)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1007, 17)
        Me.Mensaje.TabIndex = 329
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
        'Frm_Promociones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1007, 530)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Txt_MensajePromo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Chk_estatus)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Btn_BuscarPromo)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Txt_Codigo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idorigen)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1023, 569)
        Me.MinimumSize = New System.Drawing.Size(1023, 569)
        Me.Name = "Frm_Promociones"
        Me.Text = "Promociones y descuentos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GrpBx_ApartirUnidades.ResumeLayout(False)
        CType(Me.Grd_SegunUndPorcDesc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpSegunUndPorcDesc.ResumeLayout(False)
        Me.TlStpSegunUndPorcDesc.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Grp_Bx_Default.ResumeLayout(False)
        Me.Grp_Bx_Default.PerformLayout()
        Me.GrpBx_PorCadaUndPagarUnd.ResumeLayout(False)
        Me.GrpBx_PorCadaUndPagarUnd.PerformLayout()
        Me.GrpBx_AplicarDesc.ResumeLayout(False)
        Me.GrpBx_AplicarDesc.PerformLayout()
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.ResumeLayout(False)
        Me.GrpBx_AplicarListaPrecioPorPagoUSD.PerformLayout()
        Me.GrpBx_PorCadaUndDescUnd.ResumeLayout(False)
        Me.GrpBx_PorCadaUndDescUnd.PerformLayout()
        Me.Grp_UndPrecio.ResumeLayout(False)
        CType(Me.Grd_UndPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpUndPrecio.ResumeLayout(False)
        Me.TlStpUndPrecio.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_Condiciones.ResumeLayout(False)
        Me.TP_Condiciones.PerformLayout()
        Me.GrpBx_PorFormaPago.ResumeLayout(False)
        Me.GrpBx_PorFormaPago.PerformLayout()
        Me.GrpBx_AplicarListaPrecioEspecial.ResumeLayout(False)
        Me.GrpBx_AplicarListaPrecioEspecial.PerformLayout()
        Me.TP_Cliente.ResumeLayout(False)
        Me.TP_Cliente.PerformLayout()
        Me.GrpBox_Cumpleanos.ResumeLayout(False)
        Me.GrpBox_Cumpleanos.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
