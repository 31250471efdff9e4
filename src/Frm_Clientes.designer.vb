Partial Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Clientes))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_TipoFidelizacion = New System.Windows.Forms.TextBox()
        Me.Txt_SaldoAcumulado = New System.Windows.Forms.TextBox()
        Me.Txt_PuntosCambiados = New System.Windows.Forms.TextBox()
        Me.Txt_PuntosAcumulados = New System.Windows.Forms.TextBox()
        Me.Txt_CuentaBanco = New System.Windows.Forms.TextBox()
        Me.Txt_Vendedor = New System.Windows.Forms.TextBox()
        Me.Txt_Facebook = New System.Windows.Forms.TextBox()
        Me.Txt_Twitter = New System.Windows.Forms.TextBox()
        Me.Txt_Instagram = New System.Windows.Forms.TextBox()
        Me.Txt_DescTipoCliente = New System.Windows.Forms.TextBox()
        Me.Txt_CodTipoCliente = New System.Windows.Forms.TextBox()
        Me.Txt_Rif = New System.Windows.Forms.TextBox()
        Me.Txt_Direccion = New System.Windows.Forms.TextBox()
        Me.Txt_Nombre = New System.Windows.Forms.TextBox()
        Me.Btn_ValidarRif = New DevComponents.DotNetBar.ButtonX()
        Me.Txt_Telefono = New System.Windows.Forms.TextBox()
        Me.Txt_Correo = New System.Windows.Forms.TextBox()
        Me.Txt_TelefonoLocal = New System.Windows.Forms.TextBox()
        Me.Txt_CodigoRetencionIVA = New System.Windows.Forms.TextBox()
        Me.Txt_NombreRetencionIVA = New System.Windows.Forms.TextBox()
        Me.Txt_PorcRetencionIVA = New System.Windows.Forms.TextBox()
        Me.Txt_CodListaPrecio = New System.Windows.Forms.TextBox()
        Me.Txt_DescListaPrecios = New System.Windows.Forms.TextBox()
        Me.Txt_DiasCredito = New System.Windows.Forms.TextBox()
        Me.Txt_LimiteCredito = New System.Windows.Forms.TextBox()
        Me.Txt_OtraReferencia = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Crear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Busqueda = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasiva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_VentasaCredito = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Chk_Bloqueado = New System.Windows.Forms.CheckBox()
        Me.Chk_Fidelizacion = New System.Windows.Forms.CheckBox()
        Me.GrpBx_Fidelizacion = New BELRINIA.ColorGroupBox()
        Me.Btn_BuscarFidelizacion = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GrpBx_InfoCliente = New BELRINIA.ColorGroupBox()
        Me.Btn_LibretaDirecciones = New NORVALOR_ComponentesVisuales.Buttons.RJButton()
        Me.Cbo_ReferenciaCiente = New System.Windows.Forms.ComboBox()
        Me.Lbl_Referencia = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_BuscarVendedor = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_TipoCliente = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DTP_FechaNacimiento = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cmb_Prefijo = New System.Windows.Forms.ComboBox()
        Me.Lbl_IdCliente = New System.Windows.Forms.Label()
        Me.GrpBx_Retenciones = New BELRINIA.ColorGroupBox()
        Me.Btn_RetencionesMunicipales = New System.Windows.Forms.Button()
        Me.Chk_RetencionMunicipal = New System.Windows.Forms.CheckBox()
        Me.Btn_RetencionesISLR = New System.Windows.Forms.Button()
        Me.Chk_RetencionISLR = New System.Windows.Forms.CheckBox()
        Me.Chk_AgenteRetencionIVA = New System.Windows.Forms.CheckBox()
        Me.GrpBx_RetencionIVA = New BELRINIA.ColorGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrpBx_RetencionISLR = New BELRINIA.ColorGroupBox()
        Me.Cbo_TipoContribuyente = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GrpBx_ListaPrecios = New BELRINIA.ColorGroupBox()
        Me.Btn_ListaPrecios = New System.Windows.Forms.Button()
        Me.GrpBx_Credito = New BELRINIA.ColorGroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GrpBx_Fidelizacion.SuspendLayout()
        Me.GrpBx_InfoCliente.SuspendLayout()
        Me.GrpBx_Retenciones.SuspendLayout()
        Me.GrpBx_RetencionIVA.SuspendLayout()
        Me.GrpBx_RetencionISLR.SuspendLayout()
        Me.GrpBx_ListaPrecios.SuspendLayout()
        Me.GrpBx_Credito.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_TipoFidelizacion
        '
        Me.Txt_TipoFidelizacion.BackColor = System.Drawing.Color.White
        Me.Txt_TipoFidelizacion.Enabled = False
        Me.Txt_TipoFidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_TipoFidelizacion, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_TipoFidelizacion, True)
        Me.Txt_TipoFidelizacion.Location = New System.Drawing.Point(172, 14)
        Me.Txt_TipoFidelizacion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_TipoFidelizacion.MaxLength = 15
        Me.Txt_TipoFidelizacion.Name = "Txt_TipoFidelizacion"
        Me.Txt_TipoFidelizacion.ReadOnly = True
        Me.Txt_TipoFidelizacion.ShortcutsEnabled = False
        Me.Txt_TipoFidelizacion.Size = New System.Drawing.Size(198, 21)
        Me.Txt_TipoFidelizacion.TabIndex = 1121
        Me.ToolTip1.SetToolTip(Me.Txt_TipoFidelizacion, "Cantidad max 15 caracteres")
        '
        'Txt_SaldoAcumulado
        '
        Me.Txt_SaldoAcumulado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_SaldoAcumulado.Enabled = False
        Me.Txt_SaldoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_SaldoAcumulado, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_SaldoAcumulado, True)
        Me.Txt_SaldoAcumulado.Location = New System.Drawing.Point(326, 59)
        Me.Txt_SaldoAcumulado.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_SaldoAcumulado.MaxLength = 15
        Me.Txt_SaldoAcumulado.Name = "Txt_SaldoAcumulado"
        Me.Txt_SaldoAcumulado.ReadOnly = True
        Me.Txt_SaldoAcumulado.ShortcutsEnabled = False
        Me.Txt_SaldoAcumulado.Size = New System.Drawing.Size(33, 21)
        Me.Txt_SaldoAcumulado.TabIndex = 1120
        Me.Txt_SaldoAcumulado.Text = "0,00"
        Me.Txt_SaldoAcumulado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_SaldoAcumulado, "Cantidad max 15 caracteres")
        Me.Txt_SaldoAcumulado.Visible = False
        '
        'Txt_PuntosCambiados
        '
        Me.Txt_PuntosCambiados.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PuntosCambiados.Enabled = False
        Me.Txt_PuntosCambiados.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_PuntosCambiados, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_PuntosCambiados, True)
        Me.Txt_PuntosCambiados.Location = New System.Drawing.Point(172, 59)
        Me.Txt_PuntosCambiados.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_PuntosCambiados.MaxLength = 15
        Me.Txt_PuntosCambiados.Name = "Txt_PuntosCambiados"
        Me.Txt_PuntosCambiados.ReadOnly = True
        Me.Txt_PuntosCambiados.ShortcutsEnabled = False
        Me.Txt_PuntosCambiados.Size = New System.Drawing.Size(105, 21)
        Me.Txt_PuntosCambiados.TabIndex = 1116
        Me.Txt_PuntosCambiados.Text = "0,00"
        Me.Txt_PuntosCambiados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_PuntosCambiados, "Cantidad max 15 caracteres")
        '
        'Txt_PuntosAcumulados
        '
        Me.Txt_PuntosAcumulados.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PuntosAcumulados.Enabled = False
        Me.Txt_PuntosAcumulados.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_PuntosAcumulados, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_PuntosAcumulados, True)
        Me.Txt_PuntosAcumulados.Location = New System.Drawing.Point(172, 37)
        Me.Txt_PuntosAcumulados.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_PuntosAcumulados.MaxLength = 15
        Me.Txt_PuntosAcumulados.Name = "Txt_PuntosAcumulados"
        Me.Txt_PuntosAcumulados.ReadOnly = True
        Me.Txt_PuntosAcumulados.ShortcutsEnabled = False
        Me.Txt_PuntosAcumulados.Size = New System.Drawing.Size(105, 21)
        Me.Txt_PuntosAcumulados.TabIndex = 1118
        Me.Txt_PuntosAcumulados.Text = "0,00"
        Me.Txt_PuntosAcumulados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_PuntosAcumulados, "Cantidad max 15 caracteres")
        '
        'Txt_CuentaBanco
        '
        Me.Txt_CuentaBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_CuentaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Highlighter1.SetHighlightColor(Me.Txt_CuentaBanco, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_CuentaBanco, True)
        Me.Txt_CuentaBanco.Location = New System.Drawing.Point(163, 290)
        Me.Txt_CuentaBanco.MaxLength = 20
        Me.Txt_CuentaBanco.Name = "Txt_CuentaBanco"
        Me.Txt_CuentaBanco.ShortcutsEnabled = False
        Me.Txt_CuentaBanco.Size = New System.Drawing.Size(186, 21)
        Me.Txt_CuentaBanco.TabIndex = 1133
        Me.ToolTip1.SetToolTip(Me.Txt_CuentaBanco, "Cantidad max 15 caracteres")
        '
        'Txt_Vendedor
        '
        Me.Txt_Vendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Vendedor.Enabled = False
        Me.Txt_Vendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Highlighter1.SetHighlightColor(Me.Txt_Vendedor, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Vendedor, True)
        Me.Txt_Vendedor.Location = New System.Drawing.Point(163, 268)
        Me.Txt_Vendedor.MaxLength = 15
        Me.Txt_Vendedor.Name = "Txt_Vendedor"
        Me.Txt_Vendedor.ReadOnly = True
        Me.Txt_Vendedor.ShortcutsEnabled = False
        Me.Txt_Vendedor.Size = New System.Drawing.Size(186, 21)
        Me.Txt_Vendedor.TabIndex = 1132
        Me.ToolTip1.SetToolTip(Me.Txt_Vendedor, "Cantidad max 15 caracteres")
        '
        'Txt_Facebook
        '
        Me.Txt_Facebook.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Facebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Facebook, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Facebook, True)
        Me.Txt_Facebook.Location = New System.Drawing.Point(524, 226)
        Me.Txt_Facebook.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Facebook.MaxLength = 50
        Me.Txt_Facebook.Name = "Txt_Facebook"
        Me.Txt_Facebook.ShortcutsEnabled = False
        Me.Txt_Facebook.Size = New System.Drawing.Size(23, 21)
        Me.Txt_Facebook.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Txt_Facebook, "Cantidad max 40 caracteres")
        Me.Txt_Facebook.Visible = False
        '
        'Txt_Twitter
        '
        Me.Txt_Twitter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Twitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Twitter, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Twitter, True)
        Me.Txt_Twitter.Location = New System.Drawing.Point(524, 248)
        Me.Txt_Twitter.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Twitter.MaxLength = 50
        Me.Txt_Twitter.Name = "Txt_Twitter"
        Me.Txt_Twitter.ShortcutsEnabled = False
        Me.Txt_Twitter.Size = New System.Drawing.Size(23, 21)
        Me.Txt_Twitter.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Txt_Twitter, "Cantidad max 40 caracteres")
        Me.Txt_Twitter.Visible = False
        '
        'Txt_Instagram
        '
        Me.Txt_Instagram.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Instagram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Instagram, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Instagram, True)
        Me.Txt_Instagram.Location = New System.Drawing.Point(524, 270)
        Me.Txt_Instagram.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Instagram.MaxLength = 50
        Me.Txt_Instagram.Name = "Txt_Instagram"
        Me.Txt_Instagram.ShortcutsEnabled = False
        Me.Txt_Instagram.Size = New System.Drawing.Size(23, 21)
        Me.Txt_Instagram.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Txt_Instagram, "Cantidad max 40 caracteres")
        Me.Txt_Instagram.Visible = False
        '
        'Txt_DescTipoCliente
        '
        Me.Txt_DescTipoCliente.BackColor = System.Drawing.Color.White
        Me.Txt_DescTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Highlighter1.SetHighlightColor(Me.Txt_DescTipoCliente, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_DescTipoCliente, True)
        Me.Txt_DescTipoCliente.Location = New System.Drawing.Point(163, 223)
        Me.Txt_DescTipoCliente.MaxLength = 15
        Me.Txt_DescTipoCliente.Name = "Txt_DescTipoCliente"
        Me.Txt_DescTipoCliente.ReadOnly = True
        Me.Txt_DescTipoCliente.ShortcutsEnabled = False
        Me.Txt_DescTipoCliente.Size = New System.Drawing.Size(186, 21)
        Me.Txt_DescTipoCliente.TabIndex = 1127
        Me.ToolTip1.SetToolTip(Me.Txt_DescTipoCliente, "Cantidad max 15 caracteres")
        '
        'Txt_CodTipoCliente
        '
        Me.Txt_CodTipoCliente.BackColor = System.Drawing.Color.White
        Me.Txt_CodTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Highlighter1.SetHighlightColor(Me.Txt_CodTipoCliente, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_CodTipoCliente, True)
        Me.Txt_CodTipoCliente.Location = New System.Drawing.Point(145, 223)
        Me.Txt_CodTipoCliente.MaxLength = 15
        Me.Txt_CodTipoCliente.Name = "Txt_CodTipoCliente"
        Me.Txt_CodTipoCliente.ReadOnly = True
        Me.Txt_CodTipoCliente.ShortcutsEnabled = False
        Me.Txt_CodTipoCliente.Size = New System.Drawing.Size(17, 21)
        Me.Txt_CodTipoCliente.TabIndex = 1126
        Me.ToolTip1.SetToolTip(Me.Txt_CodTipoCliente, "Cantidad max 15 caracteres")
        Me.Txt_CodTipoCliente.Visible = False
        '
        'Txt_Rif
        '
        Me.Txt_Rif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Rif, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Rif, True)
        Me.Txt_Rif.Location = New System.Drawing.Point(163, 10)
        Me.Txt_Rif.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Rif.MaxLength = 12
        Me.Txt_Rif.Name = "Txt_Rif"
        Me.Txt_Rif.ShortcutsEnabled = False
        Me.Txt_Rif.Size = New System.Drawing.Size(186, 21)
        Me.Txt_Rif.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_Rif, "Cantidad Max 12 caracteres")
        '
        'Txt_Direccion
        '
        Me.Txt_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Direccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Direccion, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Direccion, True)
        Me.Txt_Direccion.Location = New System.Drawing.Point(163, 54)
        Me.Txt_Direccion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Direccion.MaxLength = 254
        Me.Txt_Direccion.Multiline = True
        Me.Txt_Direccion.Name = "Txt_Direccion"
        Me.Txt_Direccion.ShortcutsEnabled = False
        Me.Txt_Direccion.Size = New System.Drawing.Size(374, 102)
        Me.Txt_Direccion.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Txt_Direccion, "Cantidad max 255 caracteres")
        '
        'Txt_Nombre
        '
        Me.Txt_Nombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Nombre, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Nombre, True)
        Me.Txt_Nombre.Location = New System.Drawing.Point(163, 32)
        Me.Txt_Nombre.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Nombre.MaxLength = 100
        Me.Txt_Nombre.Name = "Txt_Nombre"
        Me.Txt_Nombre.Size = New System.Drawing.Size(374, 21)
        Me.Txt_Nombre.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_Nombre, "Cantidad max 100 caracteres")
        '
        'Btn_ValidarRif
        '
        Me.Btn_ValidarRif.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_ValidarRif.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.Btn_ValidarRif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ValidarRif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ValidarRif.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.Btn_ValidarRif.Location = New System.Drawing.Point(351, 8)
        Me.Btn_ValidarRif.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Btn_ValidarRif.Name = "Btn_ValidarRif"
        Me.Btn_ValidarRif.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_ValidarRif.Size = New System.Drawing.Size(100, 23)
        Me.Btn_ValidarRif.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Btn_ValidarRif.TabIndex = 194
        Me.Btn_ValidarRif.TabStop = False
        Me.Btn_ValidarRif.Text = "F3 ->Validar"
        Me.ToolTip1.SetToolTip(Me.Btn_ValidarRif, "Validar Rif Seniat.")
        '
        'Txt_Telefono
        '
        Me.Txt_Telefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Telefono, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Telefono, True)
        Me.Txt_Telefono.Location = New System.Drawing.Point(163, 157)
        Me.Txt_Telefono.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Telefono.MaxLength = 15
        Me.Txt_Telefono.Name = "Txt_Telefono"
        Me.Txt_Telefono.ShortcutsEnabled = False
        Me.Txt_Telefono.Size = New System.Drawing.Size(186, 21)
        Me.Txt_Telefono.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Txt_Telefono, "Cantidad max 15 caracteres")
        '
        'Txt_Correo
        '
        Me.Txt_Correo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Correo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_Correo, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_Correo, True)
        Me.Txt_Correo.Location = New System.Drawing.Point(163, 201)
        Me.Txt_Correo.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Correo.MaxLength = 100
        Me.Txt_Correo.Name = "Txt_Correo"
        Me.Txt_Correo.ShortcutsEnabled = False
        Me.Txt_Correo.Size = New System.Drawing.Size(374, 21)
        Me.Txt_Correo.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Txt_Correo, "Cantidad max 40 caracteres")
        '
        'Txt_TelefonoLocal
        '
        Me.Txt_TelefonoLocal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_TelefonoLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_TelefonoLocal, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_TelefonoLocal, True)
        Me.Txt_TelefonoLocal.Location = New System.Drawing.Point(163, 179)
        Me.Txt_TelefonoLocal.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_TelefonoLocal.MaxLength = 15
        Me.Txt_TelefonoLocal.Name = "Txt_TelefonoLocal"
        Me.Txt_TelefonoLocal.ShortcutsEnabled = False
        Me.Txt_TelefonoLocal.Size = New System.Drawing.Size(186, 21)
        Me.Txt_TelefonoLocal.TabIndex = 1096
        Me.ToolTip1.SetToolTip(Me.Txt_TelefonoLocal, "Cantidad max 15 caracteres")
        '
        'Txt_CodigoRetencionIVA
        '
        Me.Txt_CodigoRetencionIVA.BackColor = System.Drawing.Color.White
        Me.Txt_CodigoRetencionIVA.Enabled = False
        Me.Txt_CodigoRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_CodigoRetencionIVA, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_CodigoRetencionIVA, True)
        Me.Txt_CodigoRetencionIVA.Location = New System.Drawing.Point(166, 13)
        Me.Txt_CodigoRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_CodigoRetencionIVA.MaxLength = 15
        Me.Txt_CodigoRetencionIVA.Name = "Txt_CodigoRetencionIVA"
        Me.Txt_CodigoRetencionIVA.ReadOnly = True
        Me.Txt_CodigoRetencionIVA.ShortcutsEnabled = False
        Me.Txt_CodigoRetencionIVA.Size = New System.Drawing.Size(56, 21)
        Me.Txt_CodigoRetencionIVA.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Txt_CodigoRetencionIVA, "Cantidad max 15 caracteres")
        '
        'Txt_NombreRetencionIVA
        '
        Me.Txt_NombreRetencionIVA.BackColor = System.Drawing.Color.White
        Me.Txt_NombreRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_NombreRetencionIVA, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_NombreRetencionIVA, True)
        Me.Txt_NombreRetencionIVA.Location = New System.Drawing.Point(381, 13)
        Me.Txt_NombreRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_NombreRetencionIVA.MaxLength = 15
        Me.Txt_NombreRetencionIVA.Name = "Txt_NombreRetencionIVA"
        Me.Txt_NombreRetencionIVA.ReadOnly = True
        Me.Txt_NombreRetencionIVA.ShortcutsEnabled = False
        Me.Txt_NombreRetencionIVA.Size = New System.Drawing.Size(14, 21)
        Me.Txt_NombreRetencionIVA.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Txt_NombreRetencionIVA, "Cantidad max 15 caracteres")
        Me.Txt_NombreRetencionIVA.Visible = False
        '
        'Txt_PorcRetencionIVA
        '
        Me.Txt_PorcRetencionIVA.BackColor = System.Drawing.Color.White
        Me.Txt_PorcRetencionIVA.Enabled = False
        Me.Txt_PorcRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_PorcRetencionIVA, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_PorcRetencionIVA, True)
        Me.Txt_PorcRetencionIVA.Location = New System.Drawing.Point(166, 35)
        Me.Txt_PorcRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_PorcRetencionIVA.MaxLength = 15
        Me.Txt_PorcRetencionIVA.Name = "Txt_PorcRetencionIVA"
        Me.Txt_PorcRetencionIVA.ReadOnly = True
        Me.Txt_PorcRetencionIVA.ShortcutsEnabled = False
        Me.Txt_PorcRetencionIVA.Size = New System.Drawing.Size(56, 21)
        Me.Txt_PorcRetencionIVA.TabIndex = 12
        Me.Txt_PorcRetencionIVA.Text = "0,00"
        Me.Txt_PorcRetencionIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_PorcRetencionIVA, "Cantidad max 15 caracteres")
        '
        'Txt_CodListaPrecio
        '
        Me.Txt_CodListaPrecio.BackColor = System.Drawing.Color.White
        Me.Txt_CodListaPrecio.Enabled = False
        Me.Txt_CodListaPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_CodListaPrecio, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_CodListaPrecio, True)
        Me.Txt_CodListaPrecio.Location = New System.Drawing.Point(17, 21)
        Me.Txt_CodListaPrecio.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_CodListaPrecio.MaxLength = 15
        Me.Txt_CodListaPrecio.Name = "Txt_CodListaPrecio"
        Me.Txt_CodListaPrecio.ReadOnly = True
        Me.Txt_CodListaPrecio.ShortcutsEnabled = False
        Me.Txt_CodListaPrecio.Size = New System.Drawing.Size(238, 21)
        Me.Txt_CodListaPrecio.TabIndex = 1081
        Me.ToolTip1.SetToolTip(Me.Txt_CodListaPrecio, "Cantidad max 15 caracteres")
        '
        'Txt_DescListaPrecios
        '
        Me.Txt_DescListaPrecios.BackColor = System.Drawing.Color.White
        Me.Txt_DescListaPrecios.Enabled = False
        Me.Txt_DescListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_DescListaPrecios, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_DescListaPrecios, True)
        Me.Txt_DescListaPrecios.Location = New System.Drawing.Point(17, 43)
        Me.Txt_DescListaPrecios.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_DescListaPrecios.MaxLength = 15
        Me.Txt_DescListaPrecios.Name = "Txt_DescListaPrecios"
        Me.Txt_DescListaPrecios.ReadOnly = True
        Me.Txt_DescListaPrecios.ShortcutsEnabled = False
        Me.Txt_DescListaPrecios.Size = New System.Drawing.Size(260, 21)
        Me.Txt_DescListaPrecios.TabIndex = 1082
        Me.ToolTip1.SetToolTip(Me.Txt_DescListaPrecios, "Cantidad max 15 caracteres")
        '
        'Txt_DiasCredito
        '
        Me.Txt_DiasCredito.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_DiasCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_DiasCredito, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_DiasCredito, True)
        Me.Txt_DiasCredito.Location = New System.Drawing.Point(172, 14)
        Me.Txt_DiasCredito.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_DiasCredito.MaxLength = 15
        Me.Txt_DiasCredito.Name = "Txt_DiasCredito"
        Me.Txt_DiasCredito.ShortcutsEnabled = False
        Me.Txt_DiasCredito.Size = New System.Drawing.Size(105, 21)
        Me.Txt_DiasCredito.TabIndex = 1090
        Me.Txt_DiasCredito.Text = "0"
        Me.Txt_DiasCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_DiasCredito, "Cantidad max 15 caracteres")
        '
        'Txt_LimiteCredito
        '
        Me.Txt_LimiteCredito.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_LimiteCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_LimiteCredito, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_LimiteCredito, True)
        Me.Txt_LimiteCredito.Location = New System.Drawing.Point(172, 36)
        Me.Txt_LimiteCredito.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_LimiteCredito.MaxLength = 15
        Me.Txt_LimiteCredito.Name = "Txt_LimiteCredito"
        Me.Txt_LimiteCredito.ShortcutsEnabled = False
        Me.Txt_LimiteCredito.Size = New System.Drawing.Size(105, 21)
        Me.Txt_LimiteCredito.TabIndex = 1091
        Me.Txt_LimiteCredito.Text = "0,00"
        Me.Txt_LimiteCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_LimiteCredito, "Cantidad max 15 caracteres")
        '
        'Txt_OtraReferencia
        '
        Me.Txt_OtraReferencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_OtraReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightColor(Me.Txt_OtraReferencia, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.Txt_OtraReferencia, True)
        Me.Txt_OtraReferencia.Location = New System.Drawing.Point(351, 312)
        Me.Txt_OtraReferencia.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_OtraReferencia.MaxLength = 50
        Me.Txt_OtraReferencia.Name = "Txt_OtraReferencia"
        Me.Txt_OtraReferencia.ShortcutsEnabled = False
        Me.Txt_OtraReferencia.Size = New System.Drawing.Size(186, 21)
        Me.Txt_OtraReferencia.TabIndex = 1137
        Me.ToolTip1.SetToolTip(Me.Txt_OtraReferencia, "Cantidad max 40 caracteres")
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 528)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1008, 25)
        Me.BindingNavigator1.TabIndex = 1093
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Crear, Me.ToolStripSeparator10, Me.Btn_Busqueda, Me.ToolStripSeparator9, Me.Btn_Cancelar, Me.ToolStripSeparator4, Me.Btn_guardar, Me.ToolStripSeparator2, Me.Btn_CargaMasiva, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 27)
        Me.ToolStrip1.TabIndex = 1092
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Crear
        '
        Me.Btn_Crear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Crear.Image = My.Resources.Resources.Usuario
        Me.Btn_Crear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Crear.Name = "Btn_Crear"
        Me.Btn_Crear.Size = New System.Drawing.Size(62, 24)
        Me.Btn_Crear.Text = "Crear"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Busqueda.Image = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(69, 24)
        Me.Btn_Busqueda.Text = "Buscar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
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
        'Btn_guardar
        '
        Me.Btn_guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_guardar.Name = "Btn_guardar"
        Me.Btn_guardar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_guardar.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_CargaMasiva
        '
        Me.Btn_CargaMasiva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasiva.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasiva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasiva.Name = "Btn_CargaMasiva"
        Me.Btn_CargaMasiva.Size = New System.Drawing.Size(115, 24)
        Me.Btn_CargaMasiva.Text = "Cargar Archivo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Chk_VentasaCredito
        '
        Me.Chk_VentasaCredito.AutoSize = True
        Me.Chk_VentasaCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Chk_VentasaCredito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_VentasaCredito.Location = New System.Drawing.Point(577, 318)
        Me.Chk_VentasaCredito.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Chk_VentasaCredito.Name = "Chk_VentasaCredito"
        Me.Chk_VentasaCredito.Size = New System.Drawing.Size(140, 19)
        Me.Chk_VentasaCredito.TabIndex = 1094
        Me.Chk_VentasaCredito.Text = "Condición Crédito"
        Me.Chk_VentasaCredito.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 182)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 15)
        Me.Label12.TabIndex = 1097
        Me.Label12.Text = "Teléfono Local"
        '
        'Chk_Bloqueado
        '
        Me.Chk_Bloqueado.AutoSize = True
        Me.Chk_Bloqueado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Bloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_Bloqueado.Location = New System.Drawing.Point(896, 30)
        Me.Chk_Bloqueado.Name = "Chk_Bloqueado"
        Me.Chk_Bloqueado.Size = New System.Drawing.Size(95, 19)
        Me.Chk_Bloqueado.TabIndex = 1113
        Me.Chk_Bloqueado.Text = "Bloqueado"
        Me.Chk_Bloqueado.UseVisualStyleBackColor = True
        '
        'Chk_Fidelizacion
        '
        Me.Chk_Fidelizacion.AutoSize = True
        Me.Chk_Fidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Chk_Fidelizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Fidelizacion.Location = New System.Drawing.Point(577, 392)
        Me.Chk_Fidelizacion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Chk_Fidelizacion.Name = "Chk_Fidelizacion"
        Me.Chk_Fidelizacion.Size = New System.Drawing.Size(104, 19)
        Me.Chk_Fidelizacion.TabIndex = 1117
        Me.Chk_Fidelizacion.Text = "Fidelización"
        Me.Chk_Fidelizacion.UseVisualStyleBackColor = True
        '
        'GrpBx_Fidelizacion
        '
        Me.GrpBx_Fidelizacion.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Txt_TipoFidelizacion)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Btn_BuscarFidelizacion)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Label16)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Txt_SaldoAcumulado)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Label13)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Label15)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Label17)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Txt_PuntosCambiados)
        Me.GrpBx_Fidelizacion.Controls.Add(Me.Txt_PuntosAcumulados)
        Me.GrpBx_Fidelizacion.Location = New System.Drawing.Point(567, 399)
        Me.GrpBx_Fidelizacion.Name = "GrpBx_Fidelizacion"
        Me.GrpBx_Fidelizacion.Size = New System.Drawing.Size(424, 100)
        Me.GrpBx_Fidelizacion.TabIndex = 1134
        Me.GrpBx_Fidelizacion.TabStop = False
        '
        'Btn_BuscarFidelizacion
        '
        Me.Btn_BuscarFidelizacion.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarFidelizacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarFidelizacion.Location = New System.Drawing.Point(371, 14)
        Me.Btn_BuscarFidelizacion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Btn_BuscarFidelizacion.Name = "Btn_BuscarFidelizacion"
        Me.Btn_BuscarFidelizacion.Size = New System.Drawing.Size(21, 21)
        Me.Btn_BuscarFidelizacion.TabIndex = 1123
        Me.Btn_BuscarFidelizacion.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(23, 62)
        Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 15)
        Me.Label16.TabIndex = 1114
        Me.Label16.Text = "Puntos cambiados"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(23, 40)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 15)
        Me.Label13.TabIndex = 1115
        Me.Label13.Text = "Puntos acumulados"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(296, 65)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 15)
        Me.Label15.TabIndex = 1119
        Me.Label15.Text = "Saldo acumulado"
        Me.Label15.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(23, 17)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 15)
        Me.Label17.TabIndex = 1122
        Me.Label17.Text = "Tipo Fidelización"
        '
        'GrpBx_InfoCliente
        '
        Me.GrpBx_InfoCliente.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_LibretaDirecciones)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_OtraReferencia)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Cbo_ReferenciaCiente)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Lbl_Referencia)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_CuentaBanco)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label6)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_BuscarVendedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Vendedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label1)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Facebook)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label3)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Twitter)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_TipoCliente)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Instagram)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_DescTipoCliente)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label4)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_CodTipoCliente)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label5)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label20)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Rif)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label21)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label22)
        Me.GrpBx_InfoCliente.Controls.Add(Me.DTP_FechaNacimiento)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Direccion)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Nombre)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label19)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label18)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label14)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_ValidarRif)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Telefono)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label2)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Correo)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Cmb_Prefijo)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Lbl_IdCliente)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_TelefonoLocal)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label12)
        Me.GrpBx_InfoCliente.Location = New System.Drawing.Point(5, 52)
        Me.GrpBx_InfoCliente.Name = "GrpBx_InfoCliente"
        Me.GrpBx_InfoCliente.Size = New System.Drawing.Size(556, 447)
        Me.GrpBx_InfoCliente.TabIndex = 1130
        Me.GrpBx_InfoCliente.TabStop = False
        '
        'Btn_LibretaDirecciones
        '
        Me.Btn_LibretaDirecciones.BackColor = System.Drawing.Color.Transparent
        Me.Btn_LibretaDirecciones.BackgroundColor = System.Drawing.Color.Transparent
        Me.Btn_LibretaDirecciones.BackgroundColorChecked = System.Drawing.SystemColors.Highlight
        Me.Btn_LibretaDirecciones.BackgroundColorDisabled = System.Drawing.Color.LightGray
        Me.Btn_LibretaDirecciones.BackgroundColorHover = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Btn_LibretaDirecciones.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_LibretaDirecciones.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Btn_LibretaDirecciones.BorderRadius = 10
        Me.Btn_LibretaDirecciones.BorderSize = 1
        Me.Btn_LibretaDirecciones.ButtonImage = My.Resources.Resources.LibretaDirecciones
        Me.Btn_LibretaDirecciones.Checked = False
        Me.Btn_LibretaDirecciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_LibretaDirecciones.FlatAppearance.BorderSize = 0
        Me.Btn_LibretaDirecciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_LibretaDirecciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_LibretaDirecciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Btn_LibretaDirecciones.ImageAlignCustom = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_LibretaDirecciones.ImageSizeCustom = New System.Drawing.Size(38, 38)
        Me.Btn_LibretaDirecciones.Location = New System.Drawing.Point(10, 81)
        Me.Btn_LibretaDirecciones.MinimumSize = New System.Drawing.Size(30, 29)
        Me.Btn_LibretaDirecciones.Name = "Btn_LibretaDirecciones"
        Me.Btn_LibretaDirecciones.ShortcutBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Btn_LibretaDirecciones.ShortcutFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_LibretaDirecciones.ShortcutLocation = NORVALOR_ComponentesVisuales.Buttons.RJButton.BadgeLocation.TopLeft
        Me.Btn_LibretaDirecciones.ShortcutText = ""
        Me.Btn_LibretaDirecciones.ShortcutTextColor = System.Drawing.Color.White
        Me.Btn_LibretaDirecciones.ShowShortcut = False
        Me.Btn_LibretaDirecciones.Size = New System.Drawing.Size(41, 41)
        Me.Btn_LibretaDirecciones.TabIndex = 1180
        Me.Btn_LibretaDirecciones.TextColor = System.Drawing.Color.Empty
        Me.Btn_LibretaDirecciones.TextColorChecked = System.Drawing.Color.White
        Me.Btn_LibretaDirecciones.TextColorDisabled = System.Drawing.Color.DarkGray
        Me.Btn_LibretaDirecciones.TextColorHover = System.Drawing.Color.Empty
        Me.Btn_LibretaDirecciones.TextColorPressed = System.Drawing.Color.Empty
        Me.Btn_LibretaDirecciones.UseVisualStyleBackColor = False
        '
        'Cbo_ReferenciaCiente
        '
        Me.Cbo_ReferenciaCiente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ReferenciaCiente.Enabled = False
        Me.Cbo_ReferenciaCiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_ReferenciaCiente.FormattingEnabled = True
        Me.Cbo_ReferenciaCiente.Location = New System.Drawing.Point(163, 312)
        Me.Cbo_ReferenciaCiente.Name = "Cbo_ReferenciaCiente"
        Me.Cbo_ReferenciaCiente.Size = New System.Drawing.Size(186, 23)
        Me.Cbo_ReferenciaCiente.TabIndex = 1136
        '
        'Lbl_Referencia
        '
        Me.Lbl_Referencia.AutoSize = True
        Me.Lbl_Referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Referencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Referencia.Location = New System.Drawing.Point(7, 315)
        Me.Lbl_Referencia.Name = "Lbl_Referencia"
        Me.Lbl_Referencia.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_Referencia.TabIndex = 1135
        Me.Lbl_Referencia.Text = "Referencia"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 293)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 15)
        Me.Label6.TabIndex = 1134
        Me.Label6.Text = "Cuenta Banco"
        '
        'Btn_BuscarVendedor
        '
        Me.Btn_BuscarVendedor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarVendedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarVendedor.Location = New System.Drawing.Point(350, 268)
        Me.Btn_BuscarVendedor.Name = "Btn_BuscarVendedor"
        Me.Btn_BuscarVendedor.Size = New System.Drawing.Size(21, 21)
        Me.Btn_BuscarVendedor.TabIndex = 1130
        Me.Btn_BuscarVendedor.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 271)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 15)
        Me.Label1.TabIndex = 1131
        Me.Label1.Text = "Vendedor Asignado"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(443, 229)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 1069
        Me.Label3.Text = "Facebook" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label3.Visible = False
        '
        'Btn_TipoCliente
        '
        Me.Btn_TipoCliente.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_TipoCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_TipoCliente.Location = New System.Drawing.Point(350, 223)
        Me.Btn_TipoCliente.Name = "Btn_TipoCliente"
        Me.Btn_TipoCliente.Size = New System.Drawing.Size(21, 21)
        Me.Btn_TipoCliente.TabIndex = 1129
        Me.Btn_TipoCliente.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(443, 251)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 1073
        Me.Label4.Text = "Twitter"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(443, 273)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 15)
        Me.Label5.TabIndex = 1074
        Me.Label5.Text = "Instagram"
        Me.Label5.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(7, 226)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 15)
        Me.Label20.TabIndex = 1128
        Me.Label20.Text = "Tipo Cliente"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(7, 248)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 15)
        Me.Label21.TabIndex = 1125
        Me.Label21.Text = "Fecha Nacimiento"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(7, 57)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 15)
        Me.Label22.TabIndex = 189
        Me.Label22.Text = "Dirección"
        '
        'DTP_FechaNacimiento
        '
        Me.DTP_FechaNacimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_FechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FechaNacimiento.Location = New System.Drawing.Point(163, 245)
        Me.DTP_FechaNacimiento.Name = "DTP_FechaNacimiento"
        Me.DTP_FechaNacimiento.Size = New System.Drawing.Size(140, 22)
        Me.DTP_FechaNacimiento.TabIndex = 1124
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 35)
        Me.Label19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 15)
        Me.Label19.TabIndex = 187
        Me.Label19.Text = "Nombre"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(7, 10)
        Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 15)
        Me.Label18.TabIndex = 186
        Me.Label18.Text = "Cédula/Rif"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(7, 160)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 15)
        Me.Label14.TabIndex = 188
        Me.Label14.Text = "Teléfono"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 204)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 1067
        Me.Label2.Text = "E-Mail"
        '
        'Cmb_Prefijo
        '
        Me.Cmb_Prefijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Prefijo.FormattingEnabled = True
        Me.Cmb_Prefijo.Items.AddRange(New Object() {"V", "J", "G", "E", "C"})
        Me.Cmb_Prefijo.Location = New System.Drawing.Point(105, 8)
        Me.Cmb_Prefijo.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Cmb_Prefijo.Name = "Cmb_Prefijo"
        Me.Cmb_Prefijo.Size = New System.Drawing.Size(55, 23)
        Me.Cmb_Prefijo.TabIndex = 1087
        '
        'Lbl_IdCliente
        '
        Me.Lbl_IdCliente.AutoSize = True
        Me.Lbl_IdCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IdCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_IdCliente.Location = New System.Drawing.Point(463, 8)
        Me.Lbl_IdCliente.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Lbl_IdCliente.Name = "Lbl_IdCliente"
        Me.Lbl_IdCliente.Size = New System.Drawing.Size(74, 15)
        Me.Lbl_IdCliente.TabIndex = 1095
        Me.Lbl_IdCliente.Text = "Cédula/Rif"
        Me.Lbl_IdCliente.Visible = False
        '
        'GrpBx_Retenciones
        '
        Me.GrpBx_Retenciones.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_Retenciones.Controls.Add(Me.Btn_RetencionesMunicipales)
        Me.GrpBx_Retenciones.Controls.Add(Me.Chk_RetencionMunicipal)
        Me.GrpBx_Retenciones.Controls.Add(Me.Btn_RetencionesISLR)
        Me.GrpBx_Retenciones.Controls.Add(Me.Chk_RetencionISLR)
        Me.GrpBx_Retenciones.Controls.Add(Me.Chk_AgenteRetencionIVA)
        Me.GrpBx_Retenciones.Controls.Add(Me.GrpBx_RetencionIVA)
        Me.GrpBx_Retenciones.Controls.Add(Me.GrpBx_RetencionISLR)
        Me.GrpBx_Retenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GrpBx_Retenciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBx_Retenciones.Location = New System.Drawing.Point(567, 52)
        Me.GrpBx_Retenciones.Name = "GrpBx_Retenciones"
        Me.GrpBx_Retenciones.Size = New System.Drawing.Size(424, 184)
        Me.GrpBx_Retenciones.TabIndex = 1131
        Me.GrpBx_Retenciones.TabStop = False
        Me.GrpBx_Retenciones.Text = "Retenciones"
        '
        'Btn_RetencionesMunicipales
        '
        Me.Btn_RetencionesMunicipales.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_RetencionesMunicipales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_RetencionesMunicipales.Enabled = False
        Me.Btn_RetencionesMunicipales.Location = New System.Drawing.Point(207, 157)
        Me.Btn_RetencionesMunicipales.Name = "Btn_RetencionesMunicipales"
        Me.Btn_RetencionesMunicipales.Size = New System.Drawing.Size(21, 21)
        Me.Btn_RetencionesMunicipales.TabIndex = 1138
        Me.Btn_RetencionesMunicipales.UseVisualStyleBackColor = True
        '
        'Chk_RetencionMunicipal
        '
        Me.Chk_RetencionMunicipal.AutoSize = True
        Me.Chk_RetencionMunicipal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Chk_RetencionMunicipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_RetencionMunicipal.Location = New System.Drawing.Point(17, 157)
        Me.Chk_RetencionMunicipal.Name = "Chk_RetencionMunicipal"
        Me.Chk_RetencionMunicipal.Size = New System.Drawing.Size(188, 19)
        Me.Chk_RetencionMunicipal.TabIndex = 1137
        Me.Chk_RetencionMunicipal.Text = "Retenciones Municipales"
        Me.Chk_RetencionMunicipal.UseVisualStyleBackColor = True
        '
        'Btn_RetencionesISLR
        '
        Me.Btn_RetencionesISLR.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_RetencionesISLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_RetencionesISLR.Enabled = False
        Me.Btn_RetencionesISLR.Location = New System.Drawing.Point(163, 90)
        Me.Btn_RetencionesISLR.Name = "Btn_RetencionesISLR"
        Me.Btn_RetencionesISLR.Size = New System.Drawing.Size(21, 21)
        Me.Btn_RetencionesISLR.TabIndex = 1107
        Me.Btn_RetencionesISLR.UseVisualStyleBackColor = True
        '
        'Chk_RetencionISLR
        '
        Me.Chk_RetencionISLR.AutoSize = True
        Me.Chk_RetencionISLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Chk_RetencionISLR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_RetencionISLR.Location = New System.Drawing.Point(17, 92)
        Me.Chk_RetencionISLR.Name = "Chk_RetencionISLR"
        Me.Chk_RetencionISLR.Size = New System.Drawing.Size(146, 19)
        Me.Chk_RetencionISLR.TabIndex = 1106
        Me.Chk_RetencionISLR.Text = "Retención de ISLR"
        Me.Chk_RetencionISLR.UseVisualStyleBackColor = True
        '
        'Chk_AgenteRetencionIVA
        '
        Me.Chk_AgenteRetencionIVA.AutoSize = True
        Me.Chk_AgenteRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Chk_AgenteRetencionIVA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_AgenteRetencionIVA.Location = New System.Drawing.Point(17, 17)
        Me.Chk_AgenteRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Chk_AgenteRetencionIVA.Name = "Chk_AgenteRetencionIVA"
        Me.Chk_AgenteRetencionIVA.Size = New System.Drawing.Size(154, 19)
        Me.Chk_AgenteRetencionIVA.TabIndex = 1075
        Me.Chk_AgenteRetencionIVA.Text = "Agente de retención"
        Me.Chk_AgenteRetencionIVA.UseVisualStyleBackColor = True
        '
        'GrpBx_RetencionIVA
        '
        Me.GrpBx_RetencionIVA.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Label9)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Txt_CodigoRetencionIVA)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Txt_NombreRetencionIVA)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Label8)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Label10)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Txt_PorcRetencionIVA)
        Me.GrpBx_RetencionIVA.Location = New System.Drawing.Point(6, 23)
        Me.GrpBx_RetencionIVA.Name = "GrpBx_RetencionIVA"
        Me.GrpBx_RetencionIVA.Size = New System.Drawing.Size(409, 65)
        Me.GrpBx_RetencionIVA.TabIndex = 1135
        Me.GrpBx_RetencionIVA.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(292, 13)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 1059
        Me.Label9.Text = "Descripción"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(17, 16)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 15)
        Me.Label8.TabIndex = 1058
        Me.Label8.Text = "Código de retención"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(17, 38)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 15)
        Me.Label10.TabIndex = 1060
        Me.Label10.Text = "Porcentaje retención"
        '
        'GrpBx_RetencionISLR
        '
        Me.GrpBx_RetencionISLR.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_RetencionISLR.Controls.Add(Me.Cbo_TipoContribuyente)
        Me.GrpBx_RetencionISLR.Controls.Add(Me.Label23)
        Me.GrpBx_RetencionISLR.Location = New System.Drawing.Point(6, 98)
        Me.GrpBx_RetencionISLR.Name = "GrpBx_RetencionISLR"
        Me.GrpBx_RetencionISLR.Size = New System.Drawing.Size(409, 51)
        Me.GrpBx_RetencionISLR.TabIndex = 1136
        Me.GrpBx_RetencionISLR.TabStop = False
        '
        'Cbo_TipoContribuyente
        '
        Me.Cbo_TipoContribuyente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoContribuyente.Enabled = False
        Me.Cbo_TipoContribuyente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_TipoContribuyente.FormattingEnabled = True
        Me.Cbo_TipoContribuyente.Location = New System.Drawing.Point(157, 17)
        Me.Cbo_TipoContribuyente.Name = "Cbo_TipoContribuyente"
        Me.Cbo_TipoContribuyente.Size = New System.Drawing.Size(229, 23)
        Me.Cbo_TipoContribuyente.TabIndex = 1105
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(17, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 15)
        Me.Label23.TabIndex = 1104
        Me.Label23.Text = "Tipo Contribuyente"
        '
        'GrpBx_ListaPrecios
        '
        Me.GrpBx_ListaPrecios.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_ListaPrecios.Controls.Add(Me.Txt_CodListaPrecio)
        Me.GrpBx_ListaPrecios.Controls.Add(Me.Txt_DescListaPrecios)
        Me.GrpBx_ListaPrecios.Controls.Add(Me.Btn_ListaPrecios)
        Me.GrpBx_ListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GrpBx_ListaPrecios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBx_ListaPrecios.Location = New System.Drawing.Point(567, 242)
        Me.GrpBx_ListaPrecios.Name = "GrpBx_ListaPrecios"
        Me.GrpBx_ListaPrecios.Size = New System.Drawing.Size(424, 72)
        Me.GrpBx_ListaPrecios.TabIndex = 1132
        Me.GrpBx_ListaPrecios.TabStop = False
        Me.GrpBx_ListaPrecios.Text = "Lista de Precios"
        '
        'Btn_ListaPrecios
        '
        Me.Btn_ListaPrecios.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_ListaPrecios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_ListaPrecios.Location = New System.Drawing.Point(256, 21)
        Me.Btn_ListaPrecios.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Btn_ListaPrecios.Name = "Btn_ListaPrecios"
        Me.Btn_ListaPrecios.Size = New System.Drawing.Size(21, 21)
        Me.Btn_ListaPrecios.TabIndex = 1084
        Me.Btn_ListaPrecios.UseVisualStyleBackColor = True
        '
        'GrpBx_Credito
        '
        Me.GrpBx_Credito.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_Credito.Controls.Add(Me.Label7)
        Me.GrpBx_Credito.Controls.Add(Me.Label11)
        Me.GrpBx_Credito.Controls.Add(Me.Txt_DiasCredito)
        Me.GrpBx_Credito.Controls.Add(Me.Txt_LimiteCredito)
        Me.GrpBx_Credito.Location = New System.Drawing.Point(567, 325)
        Me.GrpBx_Credito.Name = "GrpBx_Credito"
        Me.GrpBx_Credito.Size = New System.Drawing.Size(424, 64)
        Me.GrpBx_Credito.TabIndex = 1133
        Me.GrpBx_Credito.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(23, 39)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 15)
        Me.Label7.TabIndex = 1088
        Me.Label7.Text = "Limite de crédito"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(23, 17)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 15)
        Me.Label11.TabIndex = 1089
        Me.Label11.Text = "Dias de crédito"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 504)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Padding = New System.Windows.Forms.Padding(1, 0, 21, 0)
        Me.Mensaje.Size = New System.Drawing.Size(1008, 24)
        Me.Mensaje.TabIndex = 1135
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 19)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        '
        'Frm_Clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 553)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Chk_Fidelizacion)
        Me.Controls.Add(Me.Chk_VentasaCredito)
        Me.Controls.Add(Me.GrpBx_Fidelizacion)
        Me.Controls.Add(Me.Chk_Bloqueado)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrpBx_InfoCliente)
        Me.Controls.Add(Me.GrpBx_Retenciones)
        Me.Controls.Add(Me.GrpBx_ListaPrecios)
        Me.Controls.Add(Me.GrpBx_Credito)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 592)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1024, 592)
        Me.Name = "Frm_Clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GrpBx_Fidelizacion.ResumeLayout(False)
        Me.GrpBx_Fidelizacion.PerformLayout()
        Me.GrpBx_InfoCliente.ResumeLayout(False)
        Me.GrpBx_InfoCliente.PerformLayout()
        Me.GrpBx_Retenciones.ResumeLayout(False)
        Me.GrpBx_Retenciones.PerformLayout()
        Me.GrpBx_RetencionIVA.ResumeLayout(False)
        Me.GrpBx_RetencionIVA.PerformLayout()
        Me.GrpBx_RetencionISLR.ResumeLayout(False)
        Me.GrpBx_RetencionISLR.PerformLayout()
        Me.GrpBx_ListaPrecios.ResumeLayout(False)
        Me.GrpBx_ListaPrecios.PerformLayout()
        Me.GrpBx_Credito.ResumeLayout(False)
        Me.GrpBx_Credito.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
