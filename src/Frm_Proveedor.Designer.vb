<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Proveedor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Proveedor))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_Codigo = New System.Windows.Forms.Label()
        Me.Btn_BusRif = New System.Windows.Forms.Button()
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
        Me.Txt_CodProveedor = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GrpBx_Retenciones = New BELRINIA.ColorGroupBox()
        Me.Btn_RetencionesMunicipales = New System.Windows.Forms.Button()
        Me.Chk_RetencionMunicipal = New System.Windows.Forms.CheckBox()
        Me.Btn_RetencionesISLR = New System.Windows.Forms.Button()
        Me.Chk_RetencionISLR = New System.Windows.Forms.CheckBox()
        Me.Chk_AgenteRetencionIVA = New System.Windows.Forms.CheckBox()
        Me.GrpBx_RetencionIVA = New BELRINIA.ColorGroupBox()
        Me.Btn_RetencionesIVA = New System.Windows.Forms.Button()
        Me.Txt_CodigoRetencionIVA = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_PorcRetencionIVA = New System.Windows.Forms.TextBox()
        Me.GrpBx_RetencionISLR = New BELRINIA.ColorGroupBox()
        Me.Cbo_TipoContribuyente = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GrpBx_Credito = New BELRINIA.ColorGroupBox()
        Me.Cbo_CondicionCredito = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_DiasCredito = New System.Windows.Forms.TextBox()
        Me.Txt_LimiteCredito = New System.Windows.Forms.TextBox()
        Me.GrpBx_InfoCliente = New BELRINIA.ColorGroupBox()
        Me.Btn_Estado = New System.Windows.Forms.Button()
        Me.Btn_Pais = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_CodPostal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_Pais = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Latitud = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Longitud = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Ciudad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Estado = New System.Windows.Forms.TextBox()
        Me.Txt_CuentaBanco = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_PersonaContacto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_TipoProveedor = New System.Windows.Forms.Button()
        Me.Txt_TipoProveedor = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_Rif = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txt_Direccion = New System.Windows.Forms.TextBox()
        Me.Txt_NombreProvedor = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_Telefono = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Correo = New System.Windows.Forms.TextBox()
        Me.Cmb_Prefijo = New System.Windows.Forms.ComboBox()
        Me.Txt_TelefonoLocal = New System.Windows.Forms.TextBox()
        Me.Chk_Bloqueado = New System.Windows.Forms.CheckBox()
        Me.Btn_LimpiarTipoProveedor = New System.Windows.Forms.Button()
        Me.Btn_LimpiarPais = New System.Windows.Forms.Button()
        Me.Btn_LimpiarEstado = New System.Windows.Forms.Button()
        Me.Btn_LimpiarCondicionCredito = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GrpBx_Retenciones.SuspendLayout()
        Me.GrpBx_RetencionIVA.SuspendLayout()
        Me.GrpBx_RetencionISLR.SuspendLayout()
        Me.GrpBx_Credito.SuspendLayout()
        Me.GrpBx_InfoCliente.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip1.TabIndex = 42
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
        'Btn_Eliminar
        '
        Me.Btn_Eliminar.Enabled = False
        Me.Btn_Eliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Eliminar.Image = My.Resources.Resources.Eliminar1
        Me.Btn_Eliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.Size = New System.Drawing.Size(72, 22)
        Me.Btn_Eliminar.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        'Lbl_Codigo
        '
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(10, 15)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Codigo.TabIndex = 185
        Me.Lbl_Codigo.Text = "Codigo"
        '
        'Btn_BusRif
        '
        Me.Btn_BusRif.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusRif.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BusRif.Location = New System.Drawing.Point(351, 11)
        Me.Btn_BusRif.Name = "Btn_BusRif"
        Me.Btn_BusRif.Size = New System.Drawing.Size(21, 21)
        Me.Btn_BusRif.TabIndex = 205
        Me.Btn_BusRif.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 528)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1008, 25)
        Me.BindingNavigator1.TabIndex = 207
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
        'Txt_CodProveedor
        '
        Me.Txt_CodProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_CodProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodProveedor.Location = New System.Drawing.Point(165, 11)
        Me.Txt_CodProveedor.MaxLength = 255
        Me.Txt_CodProveedor.Name = "Txt_CodProveedor"
        Me.Txt_CodProveedor.Size = New System.Drawing.Size(186, 21)
        Me.Txt_CodProveedor.TabIndex = 0
        '
        'Mensaje
        '
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 209)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(380, 22)
        Me.Mensaje.TabIndex = 215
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
        Me.GrpBx_Retenciones.Location = New System.Drawing.Point(572, 42)
        Me.GrpBx_Retenciones.Name = "GrpBx_Retenciones"
        Me.GrpBx_Retenciones.Size = New System.Drawing.Size(424, 184)
        Me.GrpBx_Retenciones.TabIndex = 1132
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
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Btn_RetencionesIVA)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Txt_CodigoRetencionIVA)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Label8)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Label10)
        Me.GrpBx_RetencionIVA.Controls.Add(Me.Txt_PorcRetencionIVA)
        Me.GrpBx_RetencionIVA.Location = New System.Drawing.Point(6, 23)
        Me.GrpBx_RetencionIVA.Name = "GrpBx_RetencionIVA"
        Me.GrpBx_RetencionIVA.Size = New System.Drawing.Size(409, 65)
        Me.GrpBx_RetencionIVA.TabIndex = 1135
        Me.GrpBx_RetencionIVA.TabStop = False
        '
        'Btn_RetencionesIVA
        '
        Me.Btn_RetencionesIVA.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_RetencionesIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_RetencionesIVA.Enabled = False
        Me.Btn_RetencionesIVA.Location = New System.Drawing.Point(271, 13)
        Me.Btn_RetencionesIVA.Name = "Btn_RetencionesIVA"
        Me.Btn_RetencionesIVA.Size = New System.Drawing.Size(21, 21)
        Me.Btn_RetencionesIVA.TabIndex = 1130
        Me.Btn_RetencionesIVA.UseVisualStyleBackColor = True
        '
        'Txt_CodigoRetencionIVA
        '
        Me.Txt_CodigoRetencionIVA.BackColor = System.Drawing.Color.White
        Me.Txt_CodigoRetencionIVA.Enabled = False
        Me.Txt_CodigoRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodigoRetencionIVA.Location = New System.Drawing.Point(166, 13)
        Me.Txt_CodigoRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_CodigoRetencionIVA.MaxLength = 15
        Me.Txt_CodigoRetencionIVA.Name = "Txt_CodigoRetencionIVA"
        Me.Txt_CodigoRetencionIVA.ReadOnly = True
        Me.Txt_CodigoRetencionIVA.ShortcutsEnabled = False
        Me.Txt_CodigoRetencionIVA.Size = New System.Drawing.Size(105, 21)
        Me.Txt_CodigoRetencionIVA.TabIndex = 10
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
        'Txt_PorcRetencionIVA
        '
        Me.Txt_PorcRetencionIVA.BackColor = System.Drawing.Color.White
        Me.Txt_PorcRetencionIVA.Enabled = False
        Me.Txt_PorcRetencionIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcRetencionIVA.Location = New System.Drawing.Point(166, 35)
        Me.Txt_PorcRetencionIVA.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_PorcRetencionIVA.MaxLength = 15
        Me.Txt_PorcRetencionIVA.Name = "Txt_PorcRetencionIVA"
        Me.Txt_PorcRetencionIVA.ReadOnly = True
        Me.Txt_PorcRetencionIVA.ShortcutsEnabled = False
        Me.Txt_PorcRetencionIVA.Size = New System.Drawing.Size(105, 21)
        Me.Txt_PorcRetencionIVA.TabIndex = 12
        Me.Txt_PorcRetencionIVA.Text = "0,00"
        Me.Txt_PorcRetencionIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'GrpBx_Credito
        '
        Me.GrpBx_Credito.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_Credito.Controls.Add(Me.Btn_LimpiarCondicionCredito)
        Me.GrpBx_Credito.Controls.Add(Me.Cbo_CondicionCredito)
        Me.GrpBx_Credito.Controls.Add(Me.Label16)
        Me.GrpBx_Credito.Controls.Add(Me.Label7)
        Me.GrpBx_Credito.Controls.Add(Me.Label11)
        Me.GrpBx_Credito.Controls.Add(Me.Txt_DiasCredito)
        Me.GrpBx_Credito.Controls.Add(Me.Txt_LimiteCredito)
        Me.GrpBx_Credito.Location = New System.Drawing.Point(572, 232)
        Me.GrpBx_Credito.Name = "GrpBx_Credito"
        Me.GrpBx_Credito.Size = New System.Drawing.Size(424, 87)
        Me.GrpBx_Credito.TabIndex = 1134
        Me.GrpBx_Credito.TabStop = False
        '
        'Cbo_CondicionCredito
        '
        Me.Cbo_CondicionCredito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_CondicionCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_CondicionCredito.FormattingEnabled = True
        Me.Cbo_CondicionCredito.Location = New System.Drawing.Point(172, 10)
        Me.Cbo_CondicionCredito.Name = "Cbo_CondicionCredito"
        Me.Cbo_CondicionCredito.Size = New System.Drawing.Size(220, 23)
        Me.Cbo_CondicionCredito.TabIndex = 1107
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(23, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 15)
        Me.Label16.TabIndex = 1106
        Me.Label16.Text = "Condición de Crédito"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(23, 60)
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
        Me.Label11.Location = New System.Drawing.Point(23, 38)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 15)
        Me.Label11.TabIndex = 1089
        Me.Label11.Text = "Dias de crédito"
        '
        'Txt_DiasCredito
        '
        Me.Txt_DiasCredito.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_DiasCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DiasCredito.Location = New System.Drawing.Point(172, 35)
        Me.Txt_DiasCredito.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_DiasCredito.MaxLength = 15
        Me.Txt_DiasCredito.Name = "Txt_DiasCredito"
        Me.Txt_DiasCredito.ShortcutsEnabled = False
        Me.Txt_DiasCredito.Size = New System.Drawing.Size(105, 21)
        Me.Txt_DiasCredito.TabIndex = 1090
        Me.Txt_DiasCredito.Text = "0"
        Me.Txt_DiasCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_LimiteCredito
        '
        Me.Txt_LimiteCredito.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_LimiteCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_LimiteCredito.Location = New System.Drawing.Point(172, 57)
        Me.Txt_LimiteCredito.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_LimiteCredito.MaxLength = 15
        Me.Txt_LimiteCredito.Name = "Txt_LimiteCredito"
        Me.Txt_LimiteCredito.ShortcutsEnabled = False
        Me.Txt_LimiteCredito.Size = New System.Drawing.Size(105, 21)
        Me.Txt_LimiteCredito.TabIndex = 1091
        Me.Txt_LimiteCredito.Text = "0,00"
        Me.Txt_LimiteCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrpBx_InfoCliente
        '
        Me.GrpBx_InfoCliente.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_LimpiarEstado)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_LimpiarPais)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_LimpiarTipoProveedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_Estado)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_Pais)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label15)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_CodPostal)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_CodProveedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Lbl_Codigo)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label12)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_BusRif)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Pais)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label5)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Latitud)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label4)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Longitud)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label2)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Ciudad)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label1)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Estado)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_CuentaBanco)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label6)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_PersonaContacto)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label3)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Btn_TipoProveedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_TipoProveedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label20)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Rif)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label22)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Direccion)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_NombreProvedor)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label19)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label18)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label14)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Telefono)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Label13)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_Correo)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Cmb_Prefijo)
        Me.GrpBx_InfoCliente.Controls.Add(Me.Txt_TelefonoLocal)
        Me.GrpBx_InfoCliente.Location = New System.Drawing.Point(10, 49)
        Me.GrpBx_InfoCliente.Name = "GrpBx_InfoCliente"
        Me.GrpBx_InfoCliente.Size = New System.Drawing.Size(556, 455)
        Me.GrpBx_InfoCliente.TabIndex = 1135
        Me.GrpBx_InfoCliente.TabStop = False
        '
        'Btn_Estado
        '
        Me.Btn_Estado.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Estado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Estado.Location = New System.Drawing.Point(496, 293)
        Me.Btn_Estado.Name = "Btn_Estado"
        Me.Btn_Estado.Size = New System.Drawing.Size(21, 21)
        Me.Btn_Estado.TabIndex = 1149
        Me.Btn_Estado.UseVisualStyleBackColor = True
        '
        'Btn_Pais
        '
        Me.Btn_Pais.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Pais.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Pais.Location = New System.Drawing.Point(496, 271)
        Me.Btn_Pais.Name = "Btn_Pais"
        Me.Btn_Pais.Size = New System.Drawing.Size(21, 21)
        Me.Btn_Pais.TabIndex = 1148
        Me.Btn_Pais.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(9, 384)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 15)
        Me.Label15.TabIndex = 1147
        Me.Label15.Text = "Codigo Postal"
        '
        'Txt_CodPostal
        '
        Me.Txt_CodPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_CodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodPostal.Location = New System.Drawing.Point(165, 381)
        Me.Txt_CodPostal.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_CodPostal.MaxLength = 15
        Me.Txt_CodPostal.Name = "Txt_CodPostal"
        Me.Txt_CodPostal.ShortcutsEnabled = False
        Me.Txt_CodPostal.Size = New System.Drawing.Size(114, 21)
        Me.Txt_CodPostal.TabIndex = 1146
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(9, 274)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 15)
        Me.Label12.TabIndex = 1145
        Me.Label12.Text = "Pais"
        '
        'Txt_Pais
        '
        Me.Txt_Pais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Pais.Enabled = False
        Me.Txt_Pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pais.Location = New System.Drawing.Point(165, 271)
        Me.Txt_Pais.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Pais.MaxLength = 15
        Me.Txt_Pais.Name = "Txt_Pais"
        Me.Txt_Pais.ReadOnly = True
        Me.Txt_Pais.ShortcutsEnabled = False
        Me.Txt_Pais.Size = New System.Drawing.Size(331, 21)
        Me.Txt_Pais.TabIndex = 1144
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 362)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 1143
        Me.Label5.Text = "Latitud"
        '
        'Txt_Latitud
        '
        Me.Txt_Latitud.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Latitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Latitud.Location = New System.Drawing.Point(165, 359)
        Me.Txt_Latitud.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Latitud.MaxLength = 15
        Me.Txt_Latitud.Name = "Txt_Latitud"
        Me.Txt_Latitud.ShortcutsEnabled = False
        Me.Txt_Latitud.Size = New System.Drawing.Size(114, 21)
        Me.Txt_Latitud.TabIndex = 1142
        Me.Txt_Latitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 340)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 15)
        Me.Label4.TabIndex = 1141
        Me.Label4.Text = "Longitud"
        '
        'Txt_Longitud
        '
        Me.Txt_Longitud.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Longitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Longitud.Location = New System.Drawing.Point(165, 337)
        Me.Txt_Longitud.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Longitud.MaxLength = 15
        Me.Txt_Longitud.Name = "Txt_Longitud"
        Me.Txt_Longitud.ShortcutsEnabled = False
        Me.Txt_Longitud.Size = New System.Drawing.Size(114, 21)
        Me.Txt_Longitud.TabIndex = 1140
        Me.Txt_Longitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 318)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 1139
        Me.Label2.Text = "Ciudad"
        '
        'Txt_Ciudad
        '
        Me.Txt_Ciudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Ciudad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ciudad.Location = New System.Drawing.Point(165, 315)
        Me.Txt_Ciudad.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Ciudad.MaxLength = 15
        Me.Txt_Ciudad.Name = "Txt_Ciudad"
        Me.Txt_Ciudad.ShortcutsEnabled = False
        Me.Txt_Ciudad.Size = New System.Drawing.Size(331, 21)
        Me.Txt_Ciudad.TabIndex = 1138
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 296)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 15)
        Me.Label1.TabIndex = 1137
        Me.Label1.Text = "Estado/Provincia"
        '
        'Txt_Estado
        '
        Me.Txt_Estado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Estado.Enabled = False
        Me.Txt_Estado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Estado.Location = New System.Drawing.Point(165, 293)
        Me.Txt_Estado.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Estado.MaxLength = 15
        Me.Txt_Estado.Name = "Txt_Estado"
        Me.Txt_Estado.ReadOnly = True
        Me.Txt_Estado.ShortcutsEnabled = False
        Me.Txt_Estado.Size = New System.Drawing.Size(331, 21)
        Me.Txt_Estado.TabIndex = 1136
        '
        'Txt_CuentaBanco
        '
        Me.Txt_CuentaBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_CuentaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_CuentaBanco.Location = New System.Drawing.Point(165, 183)
        Me.Txt_CuentaBanco.MaxLength = 20
        Me.Txt_CuentaBanco.Name = "Txt_CuentaBanco"
        Me.Txt_CuentaBanco.ShortcutsEnabled = False
        Me.Txt_CuentaBanco.Size = New System.Drawing.Size(186, 21)
        Me.Txt_CuentaBanco.TabIndex = 1133
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(9, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 15)
        Me.Label6.TabIndex = 1134
        Me.Label6.Text = "Cuenta Banco"
        '
        'Txt_PersonaContacto
        '
        Me.Txt_PersonaContacto.BackColor = System.Drawing.Color.White
        Me.Txt_PersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PersonaContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_PersonaContacto.Location = New System.Drawing.Point(165, 205)
        Me.Txt_PersonaContacto.MaxLength = 100
        Me.Txt_PersonaContacto.Name = "Txt_PersonaContacto"
        Me.Txt_PersonaContacto.ShortcutsEnabled = False
        Me.Txt_PersonaContacto.Size = New System.Drawing.Size(186, 21)
        Me.Txt_PersonaContacto.TabIndex = 1132
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 15)
        Me.Label3.TabIndex = 1131
        Me.Label3.Text = "Persona de Contacto"
        '
        'Btn_TipoProveedor
        '
        Me.Btn_TipoProveedor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_TipoProveedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_TipoProveedor.Location = New System.Drawing.Point(352, 161)
        Me.Btn_TipoProveedor.Name = "Btn_TipoProveedor"
        Me.Btn_TipoProveedor.Size = New System.Drawing.Size(21, 21)
        Me.Btn_TipoProveedor.TabIndex = 1129
        Me.Btn_TipoProveedor.UseVisualStyleBackColor = True
        '
        'Txt_TipoProveedor
        '
        Me.Txt_TipoProveedor.BackColor = System.Drawing.Color.White
        Me.Txt_TipoProveedor.Enabled = False
        Me.Txt_TipoProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_TipoProveedor.Location = New System.Drawing.Point(165, 161)
        Me.Txt_TipoProveedor.MaxLength = 15
        Me.Txt_TipoProveedor.Name = "Txt_TipoProveedor"
        Me.Txt_TipoProveedor.ReadOnly = True
        Me.Txt_TipoProveedor.ShortcutsEnabled = False
        Me.Txt_TipoProveedor.Size = New System.Drawing.Size(186, 21)
        Me.Txt_TipoProveedor.TabIndex = 1127
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(9, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 15)
        Me.Label20.TabIndex = 1128
        Me.Label20.Text = "Tipo Proveedor"
        '
        'Txt_Rif
        '
        Me.Txt_Rif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Rif.Location = New System.Drawing.Point(208, 34)
        Me.Txt_Rif.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Rif.MaxLength = 12
        Me.Txt_Rif.Name = "Txt_Rif"
        Me.Txt_Rif.ShortcutsEnabled = False
        Me.Txt_Rif.Size = New System.Drawing.Size(186, 22)
        Me.Txt_Rif.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(9, 83)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 15)
        Me.Label22.TabIndex = 189
        Me.Label22.Text = "Dirección"
        '
        'Txt_Direccion
        '
        Me.Txt_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Direccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Direccion.Location = New System.Drawing.Point(165, 80)
        Me.Txt_Direccion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Direccion.MaxLength = 254
        Me.Txt_Direccion.Multiline = True
        Me.Txt_Direccion.Name = "Txt_Direccion"
        Me.Txt_Direccion.ShortcutsEnabled = False
        Me.Txt_Direccion.Size = New System.Drawing.Size(374, 58)
        Me.Txt_Direccion.TabIndex = 3
        '
        'Txt_NombreProvedor
        '
        Me.Txt_NombreProvedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_NombreProvedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NombreProvedor.Location = New System.Drawing.Point(165, 58)
        Me.Txt_NombreProvedor.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_NombreProvedor.MaxLength = 100
        Me.Txt_NombreProvedor.Name = "Txt_NombreProvedor"
        Me.Txt_NombreProvedor.Size = New System.Drawing.Size(374, 21)
        Me.Txt_NombreProvedor.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(9, 61)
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
        Me.Label18.Location = New System.Drawing.Point(9, 38)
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
        Me.Label14.Location = New System.Drawing.Point(9, 230)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 15)
        Me.Label14.TabIndex = 188
        Me.Label14.Text = "Teléfono"
        '
        'Txt_Telefono
        '
        Me.Txt_Telefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Telefono.Location = New System.Drawing.Point(165, 227)
        Me.Txt_Telefono.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Telefono.MaxLength = 15
        Me.Txt_Telefono.Name = "Txt_Telefono"
        Me.Txt_Telefono.ShortcutsEnabled = False
        Me.Txt_Telefono.Size = New System.Drawing.Size(186, 21)
        Me.Txt_Telefono.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(9, 142)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 15)
        Me.Label13.TabIndex = 1067
        Me.Label13.Text = "E-Mail"
        '
        'Txt_Correo
        '
        Me.Txt_Correo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Correo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Correo.Location = New System.Drawing.Point(165, 139)
        Me.Txt_Correo.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Correo.MaxLength = 100
        Me.Txt_Correo.Name = "Txt_Correo"
        Me.Txt_Correo.ShortcutsEnabled = False
        Me.Txt_Correo.Size = New System.Drawing.Size(374, 21)
        Me.Txt_Correo.TabIndex = 5
        '
        'Cmb_Prefijo
        '
        Me.Cmb_Prefijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Prefijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Prefijo.FormattingEnabled = True
        Me.Cmb_Prefijo.Items.AddRange(New Object() {"V", "J", "G", "E", "C"})
        Me.Cmb_Prefijo.Location = New System.Drawing.Point(165, 34)
        Me.Cmb_Prefijo.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Cmb_Prefijo.Name = "Cmb_Prefijo"
        Me.Cmb_Prefijo.Size = New System.Drawing.Size(40, 23)
        Me.Cmb_Prefijo.TabIndex = 1087
        '
        'Txt_TelefonoLocal
        '
        Me.Txt_TelefonoLocal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_TelefonoLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TelefonoLocal.Location = New System.Drawing.Point(165, 249)
        Me.Txt_TelefonoLocal.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_TelefonoLocal.MaxLength = 15
        Me.Txt_TelefonoLocal.Name = "Txt_TelefonoLocal"
        Me.Txt_TelefonoLocal.ShortcutsEnabled = False
        Me.Txt_TelefonoLocal.Size = New System.Drawing.Size(186, 21)
        Me.Txt_TelefonoLocal.TabIndex = 1096
        '
        'Chk_Bloqueado
        '
        Me.Chk_Bloqueado.AutoSize = True
        Me.Chk_Bloqueado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Bloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_Bloqueado.Location = New System.Drawing.Point(901, 28)
        Me.Chk_Bloqueado.Name = "Chk_Bloqueado"
        Me.Chk_Bloqueado.Size = New System.Drawing.Size(95, 19)
        Me.Chk_Bloqueado.TabIndex = 1136
        Me.Chk_Bloqueado.Text = "Bloqueado"
        Me.Chk_Bloqueado.UseVisualStyleBackColor = True
        '
        'Btn_LimpiarTipoProveedor
        '
        Me.Btn_LimpiarTipoProveedor.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_LimpiarTipoProveedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_LimpiarTipoProveedor.Location = New System.Drawing.Point(373, 161)
        Me.Btn_LimpiarTipoProveedor.Name = "Btn_LimpiarTipoProveedor"
        Me.Btn_LimpiarTipoProveedor.Size = New System.Drawing.Size(21, 21)
        Me.Btn_LimpiarTipoProveedor.TabIndex = 1150
        Me.Btn_LimpiarTipoProveedor.UseVisualStyleBackColor = True
        '
        'Btn_LimpiarPais
        '
        Me.Btn_LimpiarPais.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_LimpiarPais.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_LimpiarPais.Location = New System.Drawing.Point(518, 271)
        Me.Btn_LimpiarPais.Name = "Btn_LimpiarPais"
        Me.Btn_LimpiarPais.Size = New System.Drawing.Size(21, 21)
        Me.Btn_LimpiarPais.TabIndex = 1151
        Me.Btn_LimpiarPais.UseVisualStyleBackColor = True
        '
        'Btn_LimpiarEstado
        '
        Me.Btn_LimpiarEstado.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_LimpiarEstado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_LimpiarEstado.Location = New System.Drawing.Point(518, 293)
        Me.Btn_LimpiarEstado.Name = "Btn_LimpiarEstado"
        Me.Btn_LimpiarEstado.Size = New System.Drawing.Size(21, 21)
        Me.Btn_LimpiarEstado.TabIndex = 1152
        Me.Btn_LimpiarEstado.UseVisualStyleBackColor = True
        '
        'Btn_LimpiarCondicionCredito
        '
        Me.Btn_LimpiarCondicionCredito.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_LimpiarCondicionCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_LimpiarCondicionCredito.Location = New System.Drawing.Point(394, 11)
        Me.Btn_LimpiarCondicionCredito.Name = "Btn_LimpiarCondicionCredito"
        Me.Btn_LimpiarCondicionCredito.Size = New System.Drawing.Size(21, 21)
        Me.Btn_LimpiarCondicionCredito.TabIndex = 1152
        Me.Btn_LimpiarCondicionCredito.UseVisualStyleBackColor = True
        '
        'Frm_Proveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 553)
        Me.Controls.Add(Me.Chk_Bloqueado)
        Me.Controls.Add(Me.GrpBx_InfoCliente)
        Me.Controls.Add(Me.GrpBx_Credito)
        Me.Controls.Add(Me.GrpBx_Retenciones)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 592)
        Me.MinimumSize = New System.Drawing.Size(1024, 592)
        Me.Name = "Frm_Proveedor"
        Me.Text = "Proveedor"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GrpBx_Retenciones.ResumeLayout(False)
        Me.GrpBx_Retenciones.PerformLayout()
        Me.GrpBx_RetencionIVA.ResumeLayout(False)
        Me.GrpBx_RetencionIVA.PerformLayout()
        Me.GrpBx_RetencionISLR.ResumeLayout(False)
        Me.GrpBx_RetencionISLR.PerformLayout()
        Me.GrpBx_Credito.ResumeLayout(False)
        Me.GrpBx_Credito.PerformLayout()
        Me.GrpBx_InfoCliente.ResumeLayout(False)
        Me.GrpBx_InfoCliente.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lbl_Codigo As System.Windows.Forms.Label
    Friend WithEvents Btn_BusRif As System.Windows.Forms.Button
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_CodProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GrpBx_Retenciones As BELRINIA.ColorGroupBox
    Friend WithEvents Btn_RetencionesMunicipales As System.Windows.Forms.Button
    Friend WithEvents Chk_RetencionMunicipal As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_RetencionesISLR As System.Windows.Forms.Button
    Friend WithEvents Chk_RetencionISLR As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AgenteRetencionIVA As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBx_RetencionIVA As BELRINIA.ColorGroupBox
    Friend WithEvents Txt_CodigoRetencionIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_PorcRetencionIVA As System.Windows.Forms.TextBox
    Friend WithEvents GrpBx_RetencionISLR As BELRINIA.ColorGroupBox
    Friend WithEvents Cbo_TipoContribuyente As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GrpBx_Credito As BELRINIA.ColorGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_DiasCredito As System.Windows.Forms.TextBox
    Friend WithEvents Txt_LimiteCredito As System.Windows.Forms.TextBox
    Friend WithEvents GrpBx_InfoCliente As BELRINIA.ColorGroupBox
    Friend WithEvents Txt_CuentaBanco As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_PersonaContacto As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_TipoProveedor As System.Windows.Forms.Button
    Friend WithEvents Txt_TipoProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Rif As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Direccion As System.Windows.Forms.TextBox
    Friend WithEvents Txt_NombreProvedor As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Telefono As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Correo As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Prefijo As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_TelefonoLocal As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_CodPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pais As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Latitud As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Longitud As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ciudad As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Estado As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Pais As System.Windows.Forms.Button
    Friend WithEvents Btn_Estado As System.Windows.Forms.Button
    Friend WithEvents Cbo_CondicionCredito As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Chk_Bloqueado As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_RetencionesIVA As System.Windows.Forms.Button
    Friend WithEvents Btn_LimpiarEstado As System.Windows.Forms.Button
    Friend WithEvents Btn_LimpiarPais As System.Windows.Forms.Button
    Friend WithEvents Btn_LimpiarTipoProveedor As System.Windows.Forms.Button
    Friend WithEvents Btn_LimpiarCondicionCredito As System.Windows.Forms.Button
End Class
