Partial Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RifasYSorteos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_duplicar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarSorteo = New System.Windows.Forms.Button()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo = New System.Windows.Forms.TextBox()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.GrpBx_SorteoTipo02 = New System.Windows.Forms.GroupBox()
        Me.Grd_ArticulosSorteoTipo02 = New System.Windows.Forms.DataGridView()
        Me.TlStpSorteoTipo02 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodArticuloSorteoTipo02 = New System.Windows.Forms.ToolStripTextBox()
        Me.Btn_BuscarArticuloSorteoTipo02 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_DescripcionArticuloSorteoTipo02 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CantidadSorteoTipo02 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cbo_ArtOpcionalSorteoTipo02 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarArticuloSorteoTipo02 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaArticuloSorteoTipo02 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasivaSorteoTipo02 = New System.Windows.Forms.ToolStripButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_TotalUsdSorteoTipo01 = New System.Windows.Forms.TextBox()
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
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt_MensajeSorteo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Cbo_TipoSorteo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Grp_Bx_Default = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GrpBx_SorteoTipo03 = New System.Windows.Forms.GroupBox()
        Me.Txt_PorCadaUsdSorteoTipo03 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrpBx_SorteoTipo01 = New System.Windows.Forms.GroupBox()
        Me.GrpBx_SorteoTipo04 = New System.Windows.Forms.GroupBox()
        Me.Grd_TicketsSorteoTipo04 = New System.Windows.Forms.DataGridView()
        Me.TlStpSorteoTipo04 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_APartirDeUsdSorteoTipo04 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CantidadTicketsSorteoTipo04 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarSorteoTipo04 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaSorteoTipo04 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_Fidelizacion = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_NumeroDeGanadores = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Btn_BuscarFidelizaciones = New System.Windows.Forms.Button()
        Me.Txt_Fidelizaciones = New System.Windows.Forms.TextBox()
        Me.Rb_FidelizacionesSeleccionadas = New System.Windows.Forms.RadioButton()
        Me.Rb_TodasFidelizaciones = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_Cliente = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Btn_EliminarTipoCliente = New System.Windows.Forms.Button()
        Me.Btn_BuscarTipoCliente = New System.Windows.Forms.Button()
        Me.Txt_TipoCliente = New System.Windows.Forms.TextBox()
        Me.Chk_Cumpleanos = New System.Windows.Forms.CheckBox()
        Me.GrpBox_Cumpleanos = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RB_IntervaloDiasCumple = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RB_SoloDiaCumple = New System.Windows.Forms.RadioButton()
        Me.Txt_DiasDespuesCumple = New System.Windows.Forms.TextBox()
        Me.RB_MesCumple = New System.Windows.Forms.RadioButton()
        Me.Txt_DiasAntesCumple = New System.Windows.Forms.TextBox()
        Me.RB_SemanaCumple = New System.Windows.Forms.RadioButton()
        Me.TP_Condiciones = New System.Windows.Forms.TabPage()
        Me.GrpBx_SorteoTipo05 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05 = New System.Windows.Forms.Button()
        Me.Txt_FormasPagoGrpBx_SorteoTipo05 = New System.Windows.Forms.TextBox()
        Me.GrpBx_SorteoTipo07 = New System.Windows.Forms.GroupBox()
        Me.Txt_CantidadMinArtSorteoTipo07 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_TotalUsdSorteoTipo07 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Grd_ArticulosSorteoTipo07 = New System.Windows.Forms.DataGridView()
        Me.TlStpSorteoTipo07 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodArticuloSorteoTipo07 = New System.Windows.Forms.ToolStripTextBox()
        Me.Btn_BuscarArtSorteoTipo07 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_DescArtSorteoTipo07 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cbo_ArtOpcionalSorteoTipo07 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarArtSorteoTipo07 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaArtSorteoTipo07 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasivaSorteoTipo07 = New System.Windows.Forms.ToolStripButton()
        Me.GrpBx_SorteoTipo06 = New System.Windows.Forms.GroupBox()
        Me.Txt_TotalUsdSorteoTipo06 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Grd_ArticulosSorteoTipo06 = New System.Windows.Forms.DataGridView()
        Me.TlStpSorteoTipo06 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodArticuloSorteoTipo06 = New System.Windows.Forms.ToolStripTextBox()
        Me.Btn_BuscarArtSorteoTipo06 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_DescArtSorteoTipo06 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CantidadSorteoTipo06 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cbo_ArtOpcionalSorteoTipo06 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarArtSorteoTipo06 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaArtSorteoTipo06 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasivaSorteoTipo06 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.GrpBx_SorteoTipo02.SuspendLayout()
        CType(Me.Grd_ArticulosSorteoTipo02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpSorteoTipo02.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Grp_Bx_Default.SuspendLayout()
        Me.GrpBx_SorteoTipo03.SuspendLayout()
        Me.GrpBx_SorteoTipo01.SuspendLayout()
        Me.GrpBx_SorteoTipo04.SuspendLayout()
        CType(Me.Grd_TicketsSorteoTipo04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpSorteoTipo04.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Cliente.SuspendLayout()
        Me.GrpBox_Cumpleanos.SuspendLayout()
        Me.TP_Condiciones.SuspendLayout()
        Me.GrpBx_SorteoTipo05.SuspendLayout()
        Me.GrpBx_SorteoTipo07.SuspendLayout()
        CType(Me.Grd_ArticulosSorteoTipo07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpSorteoTipo07.SuspendLayout()
        Me.GrpBx_SorteoTipo06.SuspendLayout()
        CType(Me.Grd_ArticulosSorteoTipo06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpSorteoTipo06.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator11, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_duplicar, Me.ToolStripSeparator4})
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
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        Me.ToolStripSeparator11.Visible = False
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
        Me.Btn_Eliminar.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_duplicar
        '
        Me.Btn_duplicar.Enabled = False
        Me.Btn_duplicar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_duplicar.Image = My.Resources.Resources.Recuperar2
        Me.Btn_duplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_duplicar.Name = "Btn_duplicar"
        Me.Btn_duplicar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_duplicar.Text = "Duplicar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_BuscarSorteo
        '
        Me.Btn_BuscarSorteo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarSorteo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarSorteo.Location = New System.Drawing.Point(188, 30)
        Me.Btn_BuscarSorteo.Name = "Btn_BuscarSorteo"
        Me.Btn_BuscarSorteo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarSorteo.TabIndex = 198
        Me.Btn_BuscarSorteo.UseVisualStyleBackColor = True
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descripcion.Location = New System.Drawing.Point(68, 52)
        Me.Txt_Descripcion.MaxLength = 255
        Me.Txt_Descripcion.Multiline = True
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.Size = New System.Drawing.Size(338, 41)
        Me.Txt_Descripcion.TabIndex = 196
        '
        'Txt_Codigo
        '
        Me.Txt_Codigo.BackColor = System.Drawing.Color.Silver
        Me.Txt_Codigo.Location = New System.Drawing.Point(68, 30)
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
        Me.Lbl_descripcion.Location = New System.Drawing.Point(9, 55)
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
        'GrpBx_SorteoTipo02
        '
        Me.GrpBx_SorteoTipo02.Controls.Add(Me.Grd_ArticulosSorteoTipo02)
        Me.GrpBx_SorteoTipo02.Controls.Add(Me.TlStpSorteoTipo02)
        Me.GrpBx_SorteoTipo02.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo02.Name = "GrpBx_SorteoTipo02"
        Me.GrpBx_SorteoTipo02.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo02.TabIndex = 206
        Me.GrpBx_SorteoTipo02.TabStop = False
        '
        'Grd_ArticulosSorteoTipo02
        '
        Me.Grd_ArticulosSorteoTipo02.AllowUserToAddRows = False
        Me.Grd_ArticulosSorteoTipo02.AllowUserToDeleteRows = False
        Me.Grd_ArticulosSorteoTipo02.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ArticulosSorteoTipo02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ArticulosSorteoTipo02.Location = New System.Drawing.Point(4, 36)
        Me.Grd_ArticulosSorteoTipo02.Name = "Grd_ArticulosSorteoTipo02"
        Me.Grd_ArticulosSorteoTipo02.ReadOnly = True
        Me.Grd_ArticulosSorteoTipo02.Size = New System.Drawing.Size(973, 143)
        Me.Grd_ArticulosSorteoTipo02.TabIndex = 332
        '
        'TlStpSorteoTipo02
        '
        Me.TlStpSorteoTipo02.AutoSize = False
        Me.TlStpSorteoTipo02.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpSorteoTipo02.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpSorteoTipo02.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpSorteoTipo02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel7, Me.ToolStripSeparator12, Me.Txt_CodArticuloSorteoTipo02, Me.Btn_BuscarArticuloSorteoTipo02, Me.ToolStripSeparator14, Me.ToolStripLabel5, Me.ToolStripSeparator15, Me.Txt_DescripcionArticuloSorteoTipo02, Me.ToolStripSeparator13, Me.ToolStripLabel8, Me.ToolStripSeparator17, Me.Txt_CantidadSorteoTipo02, Me.ToolStripSeparator16, Me.ToolStripLabel9, Me.ToolStripSeparator18, Me.Cbo_ArtOpcionalSorteoTipo02, Me.ToolStripSeparator19, Me.Btn_AgregarArticuloSorteoTipo02, Me.ToolStripSeparator10, Me.Btn_EliminaArticuloSorteoTipo02, Me.ToolStripSeparator22, Me.ToolStripSeparator29, Me.Btn_CargaMasivaSorteoTipo02})
        Me.TlStpSorteoTipo02.Location = New System.Drawing.Point(4, 10)
        Me.TlStpSorteoTipo02.Name = "TlStpSorteoTipo02"
        Me.TlStpSorteoTipo02.Size = New System.Drawing.Size(973, 25)
        Me.TlStpSorteoTipo02.TabIndex = 333
        Me.TlStpSorteoTipo02.Text = "ToolStrip2"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel7.Text = "Cod.Articulo"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CodArticuloSorteoTipo02
        '
        Me.Txt_CodArticuloSorteoTipo02.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticuloSorteoTipo02.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodArticuloSorteoTipo02.Name = "Txt_CodArticuloSorteoTipo02"
        Me.Txt_CodArticuloSorteoTipo02.Size = New System.Drawing.Size(110, 25)
        Me.Txt_CodArticuloSorteoTipo02.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_BuscarArticuloSorteoTipo02
        '
        Me.Btn_BuscarArticuloSorteoTipo02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_BuscarArticuloSorteoTipo02.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarArticuloSorteoTipo02.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArticuloSorteoTipo02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarArticuloSorteoTipo02.Name = "Btn_BuscarArticuloSorteoTipo02"
        Me.Btn_BuscarArticuloSorteoTipo02.Size = New System.Drawing.Size(24, 22)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabel5.Text = "Desc."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_DescripcionArticuloSorteoTipo02
        '
        Me.Txt_DescripcionArticuloSorteoTipo02.BackColor = System.Drawing.Color.Silver
        Me.Txt_DescripcionArticuloSorteoTipo02.Enabled = False
        Me.Txt_DescripcionArticuloSorteoTipo02.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_DescripcionArticuloSorteoTipo02.Name = "Txt_DescripcionArticuloSorteoTipo02"
        Me.Txt_DescripcionArticuloSorteoTipo02.Size = New System.Drawing.Size(230, 25)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel8.Text = "Cantidad"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CantidadSorteoTipo02
        '
        Me.Txt_CantidadSorteoTipo02.BackColor = System.Drawing.Color.Silver
        Me.Txt_CantidadSorteoTipo02.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CantidadSorteoTipo02.Name = "Txt_CantidadSorteoTipo02"
        Me.Txt_CantidadSorteoTipo02.Size = New System.Drawing.Size(60, 25)
        Me.Txt_CantidadSorteoTipo02.Text = "0,00"
        Me.Txt_CantidadSorteoTipo02.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel9.Text = "Obligatorio"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'Cbo_ArtOpcionalSorteoTipo02
        '
        Me.Cbo_ArtOpcionalSorteoTipo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ArtOpcionalSorteoTipo02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cbo_ArtOpcionalSorteoTipo02.Items.AddRange(New Object() {"Si", "No"})
        Me.Cbo_ArtOpcionalSorteoTipo02.Name = "Cbo_ArtOpcionalSorteoTipo02"
        Me.Cbo_ArtOpcionalSorteoTipo02.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarArticuloSorteoTipo02
        '
        Me.Btn_AgregarArticuloSorteoTipo02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarArticuloSorteoTipo02.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarArticuloSorteoTipo02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarArticuloSorteoTipo02.Name = "Btn_AgregarArticuloSorteoTipo02"
        Me.Btn_AgregarArticuloSorteoTipo02.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarArticuloSorteoTipo02.Text = "Agregar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaArticuloSorteoTipo02
        '
        Me.Btn_EliminaArticuloSorteoTipo02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaArticuloSorteoTipo02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaArticuloSorteoTipo02.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminaArticuloSorteoTipo02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaArticuloSorteoTipo02.Name = "Btn_EliminaArticuloSorteoTipo02"
        Me.Btn_EliminaArticuloSorteoTipo02.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaArticuloSorteoTipo02.Text = "Eliminar"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasivaSorteoTipo02
        '
        Me.Btn_CargaMasivaSorteoTipo02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasivaSorteoTipo02.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasivaSorteoTipo02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasivaSorteoTipo02.Name = "Btn_CargaMasivaSorteoTipo02"
        Me.Btn_CargaMasivaSorteoTipo02.Size = New System.Drawing.Size(115, 24)
        Me.Btn_CargaMasivaSorteoTipo02.Text = "Cargar Archivo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(17, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 212
        Me.Label10.Text = "Monto minimo Usd:"
        '
        'Txt_TotalUsdSorteoTipo01
        '
        Me.Txt_TotalUsdSorteoTipo01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalUsdSorteoTipo01.Location = New System.Drawing.Point(120, 19)
        Me.Txt_TotalUsdSorteoTipo01.MaxLength = 255
        Me.Txt_TotalUsdSorteoTipo01.Name = "Txt_TotalUsdSorteoTipo01"
        Me.Txt_TotalUsdSorteoTipo01.Size = New System.Drawing.Size(111, 20)
        Me.Txt_TotalUsdSorteoTipo01.TabIndex = 211
        Me.Txt_TotalUsdSorteoTipo01.Text = "0"
        Me.Txt_TotalUsdSorteoTipo01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 488)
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
        Me.Chk_estatus.Location = New System.Drawing.Point(928, 32)
        Me.Chk_estatus.Name = "Chk_estatus"
        Me.Chk_estatus.Size = New System.Drawing.Size(72, 17)
        Me.Chk_estatus.TabIndex = 208
        Me.Chk_estatus.Text = "Inactivo"
        Me.Chk_estatus.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 670)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1008, 17)
        Me.Mensaje.TabIndex = 210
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
        'Txt_MensajeSorteo
        '
        Me.Txt_MensajeSorteo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_MensajeSorteo.Location = New System.Drawing.Point(68, 95)
        Me.Txt_MensajeSorteo.MaxLength = 255
        Me.Txt_MensajeSorteo.Multiline = True
        Me.Txt_MensajeSorteo.Name = "Txt_MensajeSorteo"
        Me.Txt_MensajeSorteo.Size = New System.Drawing.Size(338, 79)
        Me.Txt_MensajeSorteo.TabIndex = 211
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(9, 101)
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
        Me.GroupBox3.Location = New System.Drawing.Point(412, 54)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(588, 120)
        Me.GroupBox3.TabIndex = 217
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vigencia"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(2, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 335
        Me.Label26.Text = "Tipo Sorteo"
        '
        'Cbo_TipoSorteo
        '
        Me.Cbo_TipoSorteo.DisplayMember = "Text"
        Me.Cbo_TipoSorteo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_TipoSorteo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoSorteo.FocusHighlightEnabled = True
        Me.Cbo_TipoSorteo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_TipoSorteo.FormattingEnabled = True
        Me.Cbo_TipoSorteo.ItemHeight = 14
        Me.Cbo_TipoSorteo.Location = New System.Drawing.Point(88, 10)
        Me.Cbo_TipoSorteo.Name = "Cbo_TipoSorteo"
        Me.Cbo_TipoSorteo.Size = New System.Drawing.Size(315, 20)
        Me.Cbo_TipoSorteo.TabIndex = 334
        '
        'Grp_Bx_Default
        '
        Me.Grp_Bx_Default.Controls.Add(Me.Label27)
        Me.Grp_Bx_Default.Controls.Add(Me.Label30)
        Me.Grp_Bx_Default.Location = New System.Drawing.Point(5, 36)
        Me.Grp_Bx_Default.Name = "Grp_Bx_Default"
        Me.Grp_Bx_Default.Size = New System.Drawing.Size(982, 187)
        Me.Grp_Bx_Default.TabIndex = 339
        Me.Grp_Bx_Default.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Enabled = False
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(426, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 13)
        Me.Label27.TabIndex = 312
        Me.Label27.Text = "Seleccione un tipo de Sorteo"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Enabled = False
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(293, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(411, 13)
        Me.Label30.TabIndex = 339
        Me.Label30.Text = "OJO aqui hay varios groupbox superpuesto que cambian con el groupbox Tipo Sorteo"
        Me.Label30.Visible = False
        '
        'GrpBx_SorteoTipo03
        '
        Me.GrpBx_SorteoTipo03.Controls.Add(Me.Txt_PorCadaUsdSorteoTipo03)
        Me.GrpBx_SorteoTipo03.Controls.Add(Me.Label1)
        Me.GrpBx_SorteoTipo03.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo03.Name = "GrpBx_SorteoTipo03"
        Me.GrpBx_SorteoTipo03.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo03.TabIndex = 340
        Me.GrpBx_SorteoTipo03.TabStop = False
        '
        'Txt_PorCadaUsdSorteoTipo03
        '
        Me.Txt_PorCadaUsdSorteoTipo03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorCadaUsdSorteoTipo03.Location = New System.Drawing.Point(99, 19)
        Me.Txt_PorCadaUsdSorteoTipo03.MaxLength = 255
        Me.Txt_PorCadaUsdSorteoTipo03.Name = "Txt_PorCadaUsdSorteoTipo03"
        Me.Txt_PorCadaUsdSorteoTipo03.Size = New System.Drawing.Size(111, 20)
        Me.Txt_PorCadaUsdSorteoTipo03.TabIndex = 211
        Me.Txt_PorCadaUsdSorteoTipo03.Text = "0"
        Me.Txt_PorCadaUsdSorteoTipo03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 212
        Me.Label1.Text = "Por Cada Usd:"
        '
        'GrpBx_SorteoTipo01
        '
        Me.GrpBx_SorteoTipo01.Controls.Add(Me.Txt_TotalUsdSorteoTipo01)
        Me.GrpBx_SorteoTipo01.Controls.Add(Me.Label10)
        Me.GrpBx_SorteoTipo01.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo01.Name = "GrpBx_SorteoTipo01"
        Me.GrpBx_SorteoTipo01.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo01.TabIndex = 337
        Me.GrpBx_SorteoTipo01.TabStop = False
        '
        'GrpBx_SorteoTipo04
        '
        Me.GrpBx_SorteoTipo04.Controls.Add(Me.Grd_TicketsSorteoTipo04)
        Me.GrpBx_SorteoTipo04.Controls.Add(Me.TlStpSorteoTipo04)
        Me.GrpBx_SorteoTipo04.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo04.Name = "GrpBx_SorteoTipo04"
        Me.GrpBx_SorteoTipo04.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo04.TabIndex = 341
        Me.GrpBx_SorteoTipo04.TabStop = False
        '
        'Grd_TicketsSorteoTipo04
        '
        Me.Grd_TicketsSorteoTipo04.AllowUserToAddRows = False
        Me.Grd_TicketsSorteoTipo04.AllowUserToDeleteRows = False
        Me.Grd_TicketsSorteoTipo04.BackgroundColor = System.Drawing.Color.White
        Me.Grd_TicketsSorteoTipo04.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_TicketsSorteoTipo04.Location = New System.Drawing.Point(4, 36)
        Me.Grd_TicketsSorteoTipo04.Name = "Grd_TicketsSorteoTipo04"
        Me.Grd_TicketsSorteoTipo04.ReadOnly = True
        Me.Grd_TicketsSorteoTipo04.Size = New System.Drawing.Size(973, 143)
        Me.Grd_TicketsSorteoTipo04.TabIndex = 334
        '
        'TlStpSorteoTipo04
        '
        Me.TlStpSorteoTipo04.AutoSize = False
        Me.TlStpSorteoTipo04.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpSorteoTipo04.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpSorteoTipo04.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpSorteoTipo04.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel10, Me.ToolStripSeparator20, Me.Txt_APartirDeUsdSorteoTipo04, Me.ToolStripSeparator26, Me.ToolStripLabel13, Me.ToolStripSeparator21, Me.ToolStripLabel11, Me.ToolStripSeparator23, Me.Txt_CantidadTicketsSorteoTipo04, Me.ToolStripSeparator27, Me.ToolStripLabel12, Me.ToolStripSeparator24, Me.Btn_AgregarSorteoTipo04, Me.ToolStripSeparator25, Me.Btn_EliminaSorteoTipo04, Me.ToolStripSeparator28})
        Me.TlStpSorteoTipo04.Location = New System.Drawing.Point(4, 10)
        Me.TlStpSorteoTipo04.Name = "TlStpSorteoTipo04"
        Me.TlStpSorteoTipo04.Size = New System.Drawing.Size(973, 25)
        Me.TlStpSorteoTipo04.TabIndex = 335
        Me.TlStpSorteoTipo04.Text = "ToolStrip2"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel10.Text = "A partir de "
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_APartirDeUsdSorteoTipo04
        '
        Me.Txt_APartirDeUsdSorteoTipo04.BackColor = System.Drawing.Color.Silver
        Me.Txt_APartirDeUsdSorteoTipo04.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_APartirDeUsdSorteoTipo04.Name = "Txt_APartirDeUsdSorteoTipo04"
        Me.Txt_APartirDeUsdSorteoTipo04.Size = New System.Drawing.Size(70, 25)
        Me.Txt_APartirDeUsdSorteoTipo04.Text = "0,00"
        Me.Txt_APartirDeUsdSorteoTipo04.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripLabel13.Text = "Usd"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(39, 22)
        Me.ToolStripLabel11.Text = "Obten"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CantidadTicketsSorteoTipo04
        '
        Me.Txt_CantidadTicketsSorteoTipo04.BackColor = System.Drawing.Color.Silver
        Me.Txt_CantidadTicketsSorteoTipo04.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CantidadTicketsSorteoTipo04.Name = "Txt_CantidadTicketsSorteoTipo04"
        Me.Txt_CantidadTicketsSorteoTipo04.Size = New System.Drawing.Size(60, 25)
        Me.Txt_CantidadTicketsSorteoTipo04.Text = "0"
        Me.Txt_CantidadTicketsSorteoTipo04.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel12.Text = "Tickets"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarSorteoTipo04
        '
        Me.Btn_AgregarSorteoTipo04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarSorteoTipo04.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarSorteoTipo04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarSorteoTipo04.Name = "Btn_AgregarSorteoTipo04"
        Me.Btn_AgregarSorteoTipo04.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarSorteoTipo04.Text = "Agregar"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaSorteoTipo04
        '
        Me.Btn_EliminaSorteoTipo04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaSorteoTipo04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaSorteoTipo04.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminaSorteoTipo04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaSorteoTipo04.Name = "Btn_EliminaSorteoTipo04"
        Me.Btn_EliminaSorteoTipo04.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaSorteoTipo04.Text = "Eliminar"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'Chk_Fidelizacion
        '
        Me.Chk_Fidelizacion.AutoSize = True
        Me.Chk_Fidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Fidelizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Fidelizacion.Location = New System.Drawing.Point(12, 17)
        Me.Chk_Fidelizacion.Name = "Chk_Fidelizacion"
        Me.Chk_Fidelizacion.Size = New System.Drawing.Size(163, 17)
        Me.Chk_Fidelizacion.TabIndex = 311
        Me.Chk_Fidelizacion.Text = "Solo clientes fidelizados"
        Me.Chk_Fidelizacion.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 13)
        Me.Label4.TabIndex = 324
        Me.Label4.Text = "Cantidad de Ganadores"
        '
        'Txt_NumeroDeGanadores
        '
        Me.Txt_NumeroDeGanadores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NumeroDeGanadores.Location = New System.Drawing.Point(155, 180)
        Me.Txt_NumeroDeGanadores.MaxLength = 10
        Me.Txt_NumeroDeGanadores.Name = "Txt_NumeroDeGanadores"
        Me.Txt_NumeroDeGanadores.Size = New System.Drawing.Size(63, 20)
        Me.Txt_NumeroDeGanadores.TabIndex = 325
        Me.Txt_NumeroDeGanadores.Text = "1"
        Me.Txt_NumeroDeGanadores.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_BuscarFidelizaciones)
        Me.GroupBox2.Controls.Add(Me.Txt_Fidelizaciones)
        Me.GroupBox2.Controls.Add(Me.Rb_FidelizacionesSeleccionadas)
        Me.GroupBox2.Controls.Add(Me.Rb_TodasFidelizaciones)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 44)
        Me.GroupBox2.TabIndex = 326
        Me.GroupBox2.TabStop = False
        '
        'Btn_BuscarFidelizaciones
        '
        Me.Btn_BuscarFidelizaciones.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarFidelizaciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarFidelizaciones.Location = New System.Drawing.Point(358, 18)
        Me.Btn_BuscarFidelizaciones.Name = "Btn_BuscarFidelizaciones"
        Me.Btn_BuscarFidelizaciones.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarFidelizaciones.TabIndex = 327
        Me.Btn_BuscarFidelizaciones.UseVisualStyleBackColor = True
        '
        'Txt_Fidelizaciones
        '
        Me.Txt_Fidelizaciones.Enabled = False
        Me.Txt_Fidelizaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fidelizaciones.Location = New System.Drawing.Point(190, 18)
        Me.Txt_Fidelizaciones.MaxLength = 255
        Me.Txt_Fidelizaciones.Name = "Txt_Fidelizaciones"
        Me.Txt_Fidelizaciones.ReadOnly = True
        Me.Txt_Fidelizaciones.Size = New System.Drawing.Size(167, 20)
        Me.Txt_Fidelizaciones.TabIndex = 327
        '
        'Rb_FidelizacionesSeleccionadas
        '
        Me.Rb_FidelizacionesSeleccionadas.AutoSize = True
        Me.Rb_FidelizacionesSeleccionadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Rb_FidelizacionesSeleccionadas.Location = New System.Drawing.Point(85, 20)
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
        Me.Rb_TodasFidelizaciones.Location = New System.Drawing.Point(9, 20)
        Me.Rb_TodasFidelizaciones.Name = "Rb_TodasFidelizaciones"
        Me.Rb_TodasFidelizaciones.Size = New System.Drawing.Size(60, 17)
        Me.Rb_TodasFidelizaciones.TabIndex = 0
        Me.Rb_TodasFidelizaciones.TabStop = True
        Me.Rb_TodasFidelizaciones.Text = "Todos"
        Me.Rb_TodasFidelizaciones.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_Cliente)
        Me.TabControl1.Controls.Add(Me.TP_Condiciones)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(2, 206)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 256)
        Me.TabControl1.TabIndex = 327
        '
        'TP_Cliente
        '
        Me.TP_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Cliente.Controls.Add(Me.Label9)
        Me.TP_Cliente.Controls.Add(Me.Btn_EliminarTipoCliente)
        Me.TP_Cliente.Controls.Add(Me.Btn_BuscarTipoCliente)
        Me.TP_Cliente.Controls.Add(Me.Txt_TipoCliente)
        Me.TP_Cliente.Controls.Add(Me.Chk_Cumpleanos)
        Me.TP_Cliente.Controls.Add(Me.GrpBox_Cumpleanos)
        Me.TP_Cliente.Controls.Add(Me.Chk_Fidelizacion)
        Me.TP_Cliente.Controls.Add(Me.GroupBox2)
        Me.TP_Cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TP_Cliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TP_Cliente.Location = New System.Drawing.Point(4, 22)
        Me.TP_Cliente.Name = "TP_Cliente"
        Me.TP_Cliente.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Cliente.Size = New System.Drawing.Size(992, 230)
        Me.TP_Cliente.TabIndex = 1
        Me.TP_Cliente.Text = "Clientes"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(419, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 13)
        Me.Label9.TabIndex = 333
        Me.Label9.Text = "Aplicar Solo a Tipo de Cliente:"
        '
        'Btn_EliminarTipoCliente
        '
        Me.Btn_EliminarTipoCliente.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_EliminarTipoCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_EliminarTipoCliente.Location = New System.Drawing.Point(756, 38)
        Me.Btn_EliminarTipoCliente.Name = "Btn_EliminarTipoCliente"
        Me.Btn_EliminarTipoCliente.Size = New System.Drawing.Size(20, 20)
        Me.Btn_EliminarTipoCliente.TabIndex = 331
        Me.Btn_EliminarTipoCliente.UseVisualStyleBackColor = True
        '
        'Btn_BuscarTipoCliente
        '
        Me.Btn_BuscarTipoCliente.BackgroundImage = My.Resources.Resources.Lupa2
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
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Label6)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.RB_IntervaloDiasCumple)
        Me.GrpBox_Cumpleanos.Controls.Add(Me.Label5)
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(104, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 332
        Me.Label6.Text = "días antes y"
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(216, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 331
        Me.Label5.Text = "días después de su cumpleaños"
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
        'TP_Condiciones
        '
        Me.TP_Condiciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TP_Condiciones.Controls.Add(Me.Label26)
        Me.TP_Condiciones.Controls.Add(Me.Cbo_TipoSorteo)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo07)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo06)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo02)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo04)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo01)
        Me.TP_Condiciones.Controls.Add(Me.Grp_Bx_Default)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo03)
        Me.TP_Condiciones.Controls.Add(Me.GrpBx_SorteoTipo05)
        Me.TP_Condiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TP_Condiciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TP_Condiciones.Location = New System.Drawing.Point(4, 22)
        Me.TP_Condiciones.Name = "TP_Condiciones"
        Me.TP_Condiciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Condiciones.Size = New System.Drawing.Size(992, 230)
        Me.TP_Condiciones.TabIndex = 0
        Me.TP_Condiciones.Text = "Condiciones del Sorteo"
        '
        'GrpBx_SorteoTipo05
        '
        Me.GrpBx_SorteoTipo05.Controls.Add(Me.Label11)
        Me.GrpBx_SorteoTipo05.Controls.Add(Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05)
        Me.GrpBx_SorteoTipo05.Controls.Add(Me.Txt_FormasPagoGrpBx_SorteoTipo05)
        Me.GrpBx_SorteoTipo05.Location = New System.Drawing.Point(6, 36)
        Me.GrpBx_SorteoTipo05.Name = "GrpBx_SorteoTipo05"
        Me.GrpBx_SorteoTipo05.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo05.TabIndex = 340
        Me.GrpBx_SorteoTipo05.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 13)
        Me.Label11.TabIndex = 337
        Me.Label11.Text = "Aplicar a formas de pago:"
        '
        'Btn_BurcarFormaPagoGrpBx_SorteoTipo05
        '
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Location = New System.Drawing.Point(442, 19)
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Name = "Btn_BurcarFormaPagoGrpBx_SorteoTipo05"
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.TabIndex = 334
        Me.Btn_BurcarFormaPagoGrpBx_SorteoTipo05.UseVisualStyleBackColor = True
        '
        'Txt_FormasPagoGrpBx_SorteoTipo05
        '
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Enabled = False
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Location = New System.Drawing.Point(133, 17)
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.MaxLength = 500
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Multiline = True
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Name = "Txt_FormasPagoGrpBx_SorteoTipo05"
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.ReadOnly = True
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.Size = New System.Drawing.Size(308, 80)
        Me.Txt_FormasPagoGrpBx_SorteoTipo05.TabIndex = 335
        '
        'GrpBx_SorteoTipo07
        '
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Txt_CantidadMinArtSorteoTipo07)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Label14)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Txt_TotalUsdSorteoTipo07)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Label13)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Grd_ArticulosSorteoTipo07)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.TlStpSorteoTipo07)
        Me.GrpBx_SorteoTipo07.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo07.Name = "GrpBx_SorteoTipo07"
        Me.GrpBx_SorteoTipo07.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo07.TabIndex = 329
        Me.GrpBx_SorteoTipo07.TabStop = False
        '
        'Txt_CantidadMinArtSorteoTipo07
        '
        Me.Txt_CantidadMinArtSorteoTipo07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CantidadMinArtSorteoTipo07.Location = New System.Drawing.Point(348, 14)
        Me.Txt_CantidadMinArtSorteoTipo07.MaxLength = 255
        Me.Txt_CantidadMinArtSorteoTipo07.Name = "Txt_CantidadMinArtSorteoTipo07"
        Me.Txt_CantidadMinArtSorteoTipo07.Size = New System.Drawing.Size(111, 20)
        Me.Txt_CantidadMinArtSorteoTipo07.TabIndex = 336
        Me.Txt_CantidadMinArtSorteoTipo07.Text = "0"
        Me.Txt_CantidadMinArtSorteoTipo07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(248, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.TabIndex = 337
        Me.Label14.Text = "Cantidad Min. Art.:"
        '
        'Txt_TotalUsdSorteoTipo07
        '
        Me.Txt_TotalUsdSorteoTipo07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalUsdSorteoTipo07.Location = New System.Drawing.Point(114, 14)
        Me.Txt_TotalUsdSorteoTipo07.MaxLength = 255
        Me.Txt_TotalUsdSorteoTipo07.Name = "Txt_TotalUsdSorteoTipo07"
        Me.Txt_TotalUsdSorteoTipo07.Size = New System.Drawing.Size(111, 20)
        Me.Txt_TotalUsdSorteoTipo07.TabIndex = 334
        Me.Txt_TotalUsdSorteoTipo07.Text = "0"
        Me.Txt_TotalUsdSorteoTipo07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(11, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 13)
        Me.Label13.TabIndex = 335
        Me.Label13.Text = "Monto minimo Usd:"
        '
        'Grd_ArticulosSorteoTipo07
        '
        Me.Grd_ArticulosSorteoTipo07.AllowUserToAddRows = False
        Me.Grd_ArticulosSorteoTipo07.AllowUserToDeleteRows = False
        Me.Grd_ArticulosSorteoTipo07.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ArticulosSorteoTipo07.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ArticulosSorteoTipo07.Location = New System.Drawing.Point(4, 67)
        Me.Grd_ArticulosSorteoTipo07.Name = "Grd_ArticulosSorteoTipo07"
        Me.Grd_ArticulosSorteoTipo07.ReadOnly = True
        Me.Grd_ArticulosSorteoTipo07.Size = New System.Drawing.Size(973, 114)
        Me.Grd_ArticulosSorteoTipo07.TabIndex = 332
        '
        'TlStpSorteoTipo07
        '
        Me.TlStpSorteoTipo07.AutoSize = False
        Me.TlStpSorteoTipo07.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpSorteoTipo07.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpSorteoTipo07.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpSorteoTipo07.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel18, Me.ToolStripSeparator41, Me.Txt_CodArticuloSorteoTipo07, Me.Btn_BuscarArtSorteoTipo07, Me.ToolStripSeparator42, Me.ToolStripLabel19, Me.ToolStripSeparator43, Me.Txt_DescArtSorteoTipo07, Me.ToolStripSeparator44, Me.ToolStripLabel21, Me.ToolStripSeparator47, Me.Cbo_ArtOpcionalSorteoTipo07, Me.ToolStripSeparator48, Me.Btn_AgregarArtSorteoTipo07, Me.ToolStripSeparator49, Me.Btn_EliminaArtSorteoTipo07, Me.ToolStripSeparator50, Me.Btn_CargaMasivaSorteoTipo07})
        Me.TlStpSorteoTipo07.Location = New System.Drawing.Point(4, 41)
        Me.TlStpSorteoTipo07.Name = "TlStpSorteoTipo07"
        Me.TlStpSorteoTipo07.Size = New System.Drawing.Size(973, 25)
        Me.TlStpSorteoTipo07.TabIndex = 333
        Me.TlStpSorteoTipo07.Text = "ToolStrip2"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel18.Text = "Cod.Articulo"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CodArticuloSorteoTipo07
        '
        Me.Txt_CodArticuloSorteoTipo07.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticuloSorteoTipo07.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodArticuloSorteoTipo07.Name = "Txt_CodArticuloSorteoTipo07"
        Me.Txt_CodArticuloSorteoTipo07.Size = New System.Drawing.Size(110, 25)
        Me.Txt_CodArticuloSorteoTipo07.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_BuscarArtSorteoTipo07
        '
        Me.Btn_BuscarArtSorteoTipo07.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_BuscarArtSorteoTipo07.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarArtSorteoTipo07.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArtSorteoTipo07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarArtSorteoTipo07.Name = "Btn_BuscarArtSorteoTipo07"
        Me.Btn_BuscarArtSorteoTipo07.Size = New System.Drawing.Size(24, 22)
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabel19.Text = "Desc."
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_DescArtSorteoTipo07
        '
        Me.Txt_DescArtSorteoTipo07.BackColor = System.Drawing.Color.Silver
        Me.Txt_DescArtSorteoTipo07.Enabled = False
        Me.Txt_DescArtSorteoTipo07.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_DescArtSorteoTipo07.Name = "Txt_DescArtSorteoTipo07"
        Me.Txt_DescArtSorteoTipo07.Size = New System.Drawing.Size(230, 25)
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel21.Text = "Obligatorio"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(6, 25)
        '
        'Cbo_ArtOpcionalSorteoTipo07
        '
        Me.Cbo_ArtOpcionalSorteoTipo07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ArtOpcionalSorteoTipo07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cbo_ArtOpcionalSorteoTipo07.Items.AddRange(New Object() {"Si", "No"})
        Me.Cbo_ArtOpcionalSorteoTipo07.Name = "Cbo_ArtOpcionalSorteoTipo07"
        Me.Cbo_ArtOpcionalSorteoTipo07.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarArtSorteoTipo07
        '
        Me.Btn_AgregarArtSorteoTipo07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarArtSorteoTipo07.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarArtSorteoTipo07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarArtSorteoTipo07.Name = "Btn_AgregarArtSorteoTipo07"
        Me.Btn_AgregarArtSorteoTipo07.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarArtSorteoTipo07.Text = "Agregar"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaArtSorteoTipo07
        '
        Me.Btn_EliminaArtSorteoTipo07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaArtSorteoTipo07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaArtSorteoTipo07.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminaArtSorteoTipo07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaArtSorteoTipo07.Name = "Btn_EliminaArtSorteoTipo07"
        Me.Btn_EliminaArtSorteoTipo07.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaArtSorteoTipo07.Text = "Eliminar"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasivaSorteoTipo07
        '
        Me.Btn_CargaMasivaSorteoTipo07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasivaSorteoTipo07.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasivaSorteoTipo07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasivaSorteoTipo07.Name = "Btn_CargaMasivaSorteoTipo07"
        Me.Btn_CargaMasivaSorteoTipo07.Size = New System.Drawing.Size(115, 22)
        Me.Btn_CargaMasivaSorteoTipo07.Text = "Cargar Archivo"
        '
        'GrpBx_SorteoTipo06
        '
        Me.GrpBx_SorteoTipo06.Controls.Add(Me.Txt_TotalUsdSorteoTipo06)
        Me.GrpBx_SorteoTipo06.Controls.Add(Me.Label12)
        Me.GrpBx_SorteoTipo06.Controls.Add(Me.Grd_ArticulosSorteoTipo06)
        Me.GrpBx_SorteoTipo06.Controls.Add(Me.TlStpSorteoTipo06)
        Me.GrpBx_SorteoTipo06.Location = New System.Drawing.Point(5, 36)
        Me.GrpBx_SorteoTipo06.Name = "GrpBx_SorteoTipo06"
        Me.GrpBx_SorteoTipo06.Size = New System.Drawing.Size(982, 187)
        Me.GrpBx_SorteoTipo06.TabIndex = 328
        Me.GrpBx_SorteoTipo06.TabStop = False
        '
        'Txt_TotalUsdSorteoTipo06
        '
        Me.Txt_TotalUsdSorteoTipo06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalUsdSorteoTipo06.Location = New System.Drawing.Point(114, 14)
        Me.Txt_TotalUsdSorteoTipo06.MaxLength = 255
        Me.Txt_TotalUsdSorteoTipo06.Name = "Txt_TotalUsdSorteoTipo06"
        Me.Txt_TotalUsdSorteoTipo06.Size = New System.Drawing.Size(111, 20)
        Me.Txt_TotalUsdSorteoTipo06.TabIndex = 334
        Me.Txt_TotalUsdSorteoTipo06.Text = "0"
        Me.Txt_TotalUsdSorteoTipo06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(11, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 13)
        Me.Label12.TabIndex = 335
        Me.Label12.Text = "Monto minimo Usd:"
        '
        'Grd_ArticulosSorteoTipo06
        '
        Me.Grd_ArticulosSorteoTipo06.AllowUserToAddRows = False
        Me.Grd_ArticulosSorteoTipo06.AllowUserToDeleteRows = False
        Me.Grd_ArticulosSorteoTipo06.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ArticulosSorteoTipo06.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ArticulosSorteoTipo06.Location = New System.Drawing.Point(4, 67)
        Me.Grd_ArticulosSorteoTipo06.Name = "Grd_ArticulosSorteoTipo06"
        Me.Grd_ArticulosSorteoTipo06.ReadOnly = True
        Me.Grd_ArticulosSorteoTipo06.Size = New System.Drawing.Size(973, 114)
        Me.Grd_ArticulosSorteoTipo06.TabIndex = 332
        '
        'TlStpSorteoTipo06
        '
        Me.TlStpSorteoTipo06.AutoSize = False
        Me.TlStpSorteoTipo06.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpSorteoTipo06.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpSorteoTipo06.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpSorteoTipo06.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel14, Me.ToolStripSeparator30, Me.Txt_CodArticuloSorteoTipo06, Me.Btn_BuscarArtSorteoTipo06, Me.ToolStripSeparator31, Me.ToolStripLabel15, Me.ToolStripSeparator32, Me.Txt_DescArtSorteoTipo06, Me.ToolStripSeparator33, Me.ToolStripLabel16, Me.ToolStripSeparator34, Me.Txt_CantidadSorteoTipo06, Me.ToolStripSeparator35, Me.ToolStripLabel17, Me.ToolStripSeparator36, Me.Cbo_ArtOpcionalSorteoTipo06, Me.ToolStripSeparator37, Me.Btn_AgregarArtSorteoTipo06, Me.ToolStripSeparator38, Me.Btn_EliminaArtSorteoTipo06, Me.ToolStripSeparator39, Me.ToolStripSeparator40, Me.Btn_CargaMasivaSorteoTipo06})
        Me.TlStpSorteoTipo06.Location = New System.Drawing.Point(4, 41)
        Me.TlStpSorteoTipo06.Name = "TlStpSorteoTipo06"
        Me.TlStpSorteoTipo06.Size = New System.Drawing.Size(973, 25)
        Me.TlStpSorteoTipo06.TabIndex = 333
        Me.TlStpSorteoTipo06.Text = "ToolStrip2"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel14.Text = "Cod.Articulo"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CodArticuloSorteoTipo06
        '
        Me.Txt_CodArticuloSorteoTipo06.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticuloSorteoTipo06.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodArticuloSorteoTipo06.Name = "Txt_CodArticuloSorteoTipo06"
        Me.Txt_CodArticuloSorteoTipo06.Size = New System.Drawing.Size(110, 25)
        Me.Txt_CodArticuloSorteoTipo06.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_BuscarArtSorteoTipo06
        '
        Me.Btn_BuscarArtSorteoTipo06.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_BuscarArtSorteoTipo06.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarArtSorteoTipo06.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArtSorteoTipo06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarArtSorteoTipo06.Name = "Btn_BuscarArtSorteoTipo06"
        Me.Btn_BuscarArtSorteoTipo06.Size = New System.Drawing.Size(24, 22)
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabel15.Text = "Desc."
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_DescArtSorteoTipo06
        '
        Me.Txt_DescArtSorteoTipo06.BackColor = System.Drawing.Color.Silver
        Me.Txt_DescArtSorteoTipo06.Enabled = False
        Me.Txt_DescArtSorteoTipo06.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_DescArtSorteoTipo06.Name = "Txt_DescArtSorteoTipo06"
        Me.Txt_DescArtSorteoTipo06.Size = New System.Drawing.Size(230, 25)
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel16.Text = "Cantidad"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CantidadSorteoTipo06
        '
        Me.Txt_CantidadSorteoTipo06.BackColor = System.Drawing.Color.Silver
        Me.Txt_CantidadSorteoTipo06.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CantidadSorteoTipo06.Name = "Txt_CantidadSorteoTipo06"
        Me.Txt_CantidadSorteoTipo06.Size = New System.Drawing.Size(60, 25)
        Me.Txt_CantidadSorteoTipo06.Text = "0,00"
        Me.Txt_CantidadSorteoTipo06.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel17.Text = "Obligatorio"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 25)
        '
        'Cbo_ArtOpcionalSorteoTipo06
        '
        Me.Cbo_ArtOpcionalSorteoTipo06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ArtOpcionalSorteoTipo06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cbo_ArtOpcionalSorteoTipo06.Items.AddRange(New Object() {"Si", "No"})
        Me.Cbo_ArtOpcionalSorteoTipo06.Name = "Cbo_ArtOpcionalSorteoTipo06"
        Me.Cbo_ArtOpcionalSorteoTipo06.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarArtSorteoTipo06
        '
        Me.Btn_AgregarArtSorteoTipo06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarArtSorteoTipo06.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarArtSorteoTipo06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarArtSorteoTipo06.Name = "Btn_AgregarArtSorteoTipo06"
        Me.Btn_AgregarArtSorteoTipo06.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarArtSorteoTipo06.Text = "Agregar"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaArtSorteoTipo06
        '
        Me.Btn_EliminaArtSorteoTipo06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaArtSorteoTipo06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaArtSorteoTipo06.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminaArtSorteoTipo06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaArtSorteoTipo06.Name = "Btn_EliminaArtSorteoTipo06"
        Me.Btn_EliminaArtSorteoTipo06.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaArtSorteoTipo06.Text = "Eliminar"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasivaSorteoTipo06
        '
        Me.Btn_CargaMasivaSorteoTipo06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasivaSorteoTipo06.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasivaSorteoTipo06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasivaSorteoTipo06.Name = "Btn_CargaMasivaSorteoTipo06"
        Me.Btn_CargaMasivaSorteoTipo06.Size = New System.Drawing.Size(115, 24)
        Me.Btn_CargaMasivaSorteoTipo06.Text = "Cargar Archivo"
        '
        'Frm_RifasYSorteos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1007, 513)
        Me.Controls.Add(Me.Txt_NumeroDeGanadores)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Txt_MensajeSorteo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Chk_estatus)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Btn_BuscarSorteo)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Txt_Codigo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idorigen)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1023, 552)
        Me.MinimumSize = New System.Drawing.Size(1023, 552)
        Me.Name = "Frm_RifasYSorteos"
        Me.Text = "Rifas y Sorteos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GrpBx_SorteoTipo02.ResumeLayout(False)
        CType(Me.Grd_ArticulosSorteoTipo02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpSorteoTipo02.ResumeLayout(False)
        Me.TlStpSorteoTipo02.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Grp_Bx_Default.ResumeLayout(False)
        Me.Grp_Bx_Default.PerformLayout()
        Me.GrpBx_SorteoTipo03.ResumeLayout(False)
        Me.GrpBx_SorteoTipo03.PerformLayout()
        Me.GrpBx_SorteoTipo01.ResumeLayout(False)
        Me.GrpBx_SorteoTipo01.PerformLayout()
        Me.GrpBx_SorteoTipo04.ResumeLayout(False)
        CType(Me.Grd_TicketsSorteoTipo04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpSorteoTipo04.ResumeLayout(False)
        Me.TlStpSorteoTipo04.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_Cliente.ResumeLayout(False)
        Me.TP_Cliente.PerformLayout()
        Me.GrpBox_Cumpleanos.ResumeLayout(False)
        Me.GrpBox_Cumpleanos.PerformLayout()
        Me.TP_Condiciones.ResumeLayout(False)
        Me.TP_Condiciones.PerformLayout()
        Me.GrpBx_SorteoTipo05.ResumeLayout(False)
        Me.GrpBx_SorteoTipo05.PerformLayout()
        Me.GrpBx_SorteoTipo07.ResumeLayout(False)
        Me.GrpBx_SorteoTipo07.PerformLayout()
        CType(Me.Grd_ArticulosSorteoTipo07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpSorteoTipo07.ResumeLayout(False)
        Me.TlStpSorteoTipo07.PerformLayout()
        Me.GrpBx_SorteoTipo06.ResumeLayout(False)
        Me.GrpBx_SorteoTipo06.PerformLayout()
        CType(Me.Grd_ArticulosSorteoTipo06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpSorteoTipo06.ResumeLayout(False)
        Me.TlStpSorteoTipo06.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
