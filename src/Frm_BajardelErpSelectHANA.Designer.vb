<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_BajardelErpSelectHANA
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BajardelErpSelectHANA))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GrpBox_Maestros = New System.Windows.Forms.GroupBox()
        Me.Chk_Almacenes = New System.Windows.Forms.CheckBox()
        Me.Chk_Impuestos = New System.Windows.Forms.CheckBox()
        Me.Chk_ListaPrecios = New System.Windows.Forms.CheckBox()
        Me.Chk_Bancos = New System.Windows.Forms.CheckBox()
        Me.Chk_Monedas = New System.Windows.Forms.CheckBox()
        Me.Chk_CuentasContables = New System.Windows.Forms.CheckBox()
        Me.Chk_CodRetencion = New System.Windows.Forms.CheckBox()
        Me.Chk_Series = New System.Windows.Forms.CheckBox()
        Me.GrpBox_Asesores = New System.Windows.Forms.GroupBox()
        Me.Chk_Vendedores = New System.Windows.Forms.CheckBox()
        Me.Chk_Precios = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GrpBox_DatosArticulos = New System.Windows.Forms.GroupBox()
        Me.Chk_CodBarra = New System.Windows.Forms.CheckBox()
        Me.GrpBox_Precios = New System.Windows.Forms.GroupBox()
        Me.Btn_SeleccionarListas = New System.Windows.Forms.Button()
        Me.Txt_ListasPrecioSelected = New System.Windows.Forms.TextBox()
        Me.RdB_SeleccionarListPrecio = New System.Windows.Forms.RadioButton()
        Me.RdB_TodasListPrecio = New System.Windows.Forms.RadioButton()
        Me.Chk_Articulos = New System.Windows.Forms.CheckBox()
        Me.Chk_Existencia = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_seleccionar = New System.Windows.Forms.CheckBox()
        Me.GrpBox_DocInv = New System.Windows.Forms.GroupBox()
        Me.Chk_NDProveedor = New System.Windows.Forms.CheckBox()
        Me.Chk_ContInv = New System.Windows.Forms.CheckBox()
        Me.Chk_FactProveedor = New System.Windows.Forms.CheckBox()
        Me.Chk_TransfStock = New System.Windows.Forms.CheckBox()
        Me.Chk_NCProveedor = New System.Windows.Forms.CheckBox()
        Me.Chk_SalInventario = New System.Windows.Forms.CheckBox()
        Me.Chk_DevCompra = New System.Windows.Forms.CheckBox()
        Me.Chk_EntInventario = New System.Windows.Forms.CheckBox()
        Me.ChK_EntCompra = New System.Windows.Forms.CheckBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GrpBox_Maestros.SuspendLayout()
        Me.GrpBox_Asesores.SuspendLayout()
        Me.GrpBox_DatosArticulos.SuspendLayout()
        Me.GrpBox_Precios.SuspendLayout()
        Me.GrpBox_DocInv.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(604, 27)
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
        Me.Btn_Guardar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(78, 24)
        Me.Btn_Guardar.Text = "Ejecutar"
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 540)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(605, 17)
        Me.Mensaje.TabIndex = 136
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
        'Timer1
        '
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(292, 66)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(85, 13)
        Me.LinkLabel2.TabIndex = 177
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Configuración"
        '
        'GrpBox_Maestros
        '
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_Almacenes)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_Impuestos)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_ListaPrecios)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_Bancos)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_Monedas)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_CuentasContables)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_CodRetencion)
        Me.GrpBox_Maestros.Controls.Add(Me.Chk_Series)
        Me.GrpBox_Maestros.Location = New System.Drawing.Point(295, 93)
        Me.GrpBox_Maestros.Name = "GrpBox_Maestros"
        Me.GrpBox_Maestros.Size = New System.Drawing.Size(298, 208)
        Me.GrpBox_Maestros.TabIndex = 176
        Me.GrpBox_Maestros.TabStop = False
        Me.GrpBox_Maestros.Text = "Datos maestros"
        '
        'Chk_Almacenes
        '
        Me.Chk_Almacenes.AutoSize = True
        Me.Chk_Almacenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Almacenes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Almacenes.Location = New System.Drawing.Point(6, 24)
        Me.Chk_Almacenes.Name = "Chk_Almacenes"
        Me.Chk_Almacenes.Size = New System.Drawing.Size(87, 17)
        Me.Chk_Almacenes.TabIndex = 147
        Me.Chk_Almacenes.Text = "Almacenes"
        Me.Chk_Almacenes.UseVisualStyleBackColor = True
        '
        'Chk_Impuestos
        '
        Me.Chk_Impuestos.AutoSize = True
        Me.Chk_Impuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Impuestos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Impuestos.Location = New System.Drawing.Point(6, 46)
        Me.Chk_Impuestos.Name = "Chk_Impuestos"
        Me.Chk_Impuestos.Size = New System.Drawing.Size(83, 17)
        Me.Chk_Impuestos.TabIndex = 153
        Me.Chk_Impuestos.Text = "Impuestos"
        Me.Chk_Impuestos.UseVisualStyleBackColor = True
        '
        'Chk_ListaPrecios
        '
        Me.Chk_ListaPrecios.AutoSize = True
        Me.Chk_ListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ListaPrecios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ListaPrecios.Location = New System.Drawing.Point(6, 68)
        Me.Chk_ListaPrecios.Name = "Chk_ListaPrecios"
        Me.Chk_ListaPrecios.Size = New System.Drawing.Size(116, 17)
        Me.Chk_ListaPrecios.TabIndex = 154
        Me.Chk_ListaPrecios.Text = "Listas de precio"
        Me.Chk_ListaPrecios.UseVisualStyleBackColor = True
        '
        'Chk_Bancos
        '
        Me.Chk_Bancos.AutoSize = True
        Me.Chk_Bancos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Bancos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Bancos.Location = New System.Drawing.Point(6, 90)
        Me.Chk_Bancos.Name = "Chk_Bancos"
        Me.Chk_Bancos.Size = New System.Drawing.Size(68, 17)
        Me.Chk_Bancos.TabIndex = 155
        Me.Chk_Bancos.Text = "Bancos"
        Me.Chk_Bancos.UseVisualStyleBackColor = True
        '
        'Chk_Monedas
        '
        Me.Chk_Monedas.AutoSize = True
        Me.Chk_Monedas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Monedas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Monedas.Location = New System.Drawing.Point(6, 134)
        Me.Chk_Monedas.Name = "Chk_Monedas"
        Me.Chk_Monedas.Size = New System.Drawing.Size(77, 17)
        Me.Chk_Monedas.TabIndex = 159
        Me.Chk_Monedas.Text = "Monedas"
        Me.Chk_Monedas.UseVisualStyleBackColor = True
        '
        'Chk_CuentasContables
        '
        Me.Chk_CuentasContables.AutoSize = True
        Me.Chk_CuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CuentasContables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CuentasContables.Location = New System.Drawing.Point(6, 112)
        Me.Chk_CuentasContables.Name = "Chk_CuentasContables"
        Me.Chk_CuentasContables.Size = New System.Drawing.Size(131, 17)
        Me.Chk_CuentasContables.TabIndex = 156
        Me.Chk_CuentasContables.Text = "Cuentas contables"
        Me.Chk_CuentasContables.UseVisualStyleBackColor = True
        '
        'Chk_CodRetencion
        '
        Me.Chk_CodRetencion.AutoSize = True
        Me.Chk_CodRetencion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CodRetencion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CodRetencion.Location = New System.Drawing.Point(6, 156)
        Me.Chk_CodRetencion.Name = "Chk_CodRetencion"
        Me.Chk_CodRetencion.Size = New System.Drawing.Size(146, 17)
        Me.Chk_CodRetencion.TabIndex = 161
        Me.Chk_CodRetencion.Text = "Codigos de retención"
        Me.Chk_CodRetencion.UseVisualStyleBackColor = True
        '
        'Chk_Series
        '
        Me.Chk_Series.AutoSize = True
        Me.Chk_Series.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Series.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Series.Location = New System.Drawing.Point(6, 178)
        Me.Chk_Series.Name = "Chk_Series"
        Me.Chk_Series.Size = New System.Drawing.Size(145, 17)
        Me.Chk_Series.TabIndex = 162
        Me.Chk_Series.Text = "Series de documento"
        Me.Chk_Series.UseVisualStyleBackColor = True
        '
        'GrpBox_Asesores
        '
        Me.GrpBox_Asesores.Controls.Add(Me.Chk_Vendedores)
        Me.GrpBox_Asesores.Location = New System.Drawing.Point(295, 308)
        Me.GrpBox_Asesores.Name = "GrpBox_Asesores"
        Me.GrpBox_Asesores.Size = New System.Drawing.Size(226, 50)
        Me.GrpBox_Asesores.TabIndex = 175
        Me.GrpBox_Asesores.TabStop = False
        Me.GrpBox_Asesores.Text = "Creación de asesores"
        '
        'Chk_Vendedores
        '
        Me.Chk_Vendedores.AutoSize = True
        Me.Chk_Vendedores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Vendedores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Vendedores.Location = New System.Drawing.Point(4, 21)
        Me.Chk_Vendedores.Name = "Chk_Vendedores"
        Me.Chk_Vendedores.Size = New System.Drawing.Size(93, 17)
        Me.Chk_Vendedores.TabIndex = 160
        Me.Chk_Vendedores.Text = "Vendedores"
        Me.Chk_Vendedores.UseVisualStyleBackColor = True
        '
        'Chk_Precios
        '
        Me.Chk_Precios.AutoSize = True
        Me.Chk_Precios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Precios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Precios.Location = New System.Drawing.Point(12, 95)
        Me.Chk_Precios.Name = "Chk_Precios"
        Me.Chk_Precios.Size = New System.Drawing.Size(68, 17)
        Me.Chk_Precios.TabIndex = 150
        Me.Chk_Precios.Text = "Precios"
        Me.Chk_Precios.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(16, 66)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 13)
        Me.LinkLabel1.TabIndex = 173
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Procesos de tienda"
        '
        'GrpBox_DatosArticulos
        '
        Me.GrpBox_DatosArticulos.Controls.Add(Me.Chk_CodBarra)
        Me.GrpBox_DatosArticulos.Controls.Add(Me.Chk_Precios)
        Me.GrpBox_DatosArticulos.Controls.Add(Me.GrpBox_Precios)
        Me.GrpBox_DatosArticulos.Controls.Add(Me.Chk_Articulos)
        Me.GrpBox_DatosArticulos.Controls.Add(Me.Chk_Existencia)
        Me.GrpBox_DatosArticulos.Location = New System.Drawing.Point(13, 93)
        Me.GrpBox_DatosArticulos.Name = "GrpBox_DatosArticulos"
        Me.GrpBox_DatosArticulos.Size = New System.Drawing.Size(229, 172)
        Me.GrpBox_DatosArticulos.TabIndex = 172
        Me.GrpBox_DatosArticulos.TabStop = False
        Me.GrpBox_DatosArticulos.Text = "Dastos De Articulo"
        '
        'Chk_CodBarra
        '
        Me.Chk_CodBarra.AutoSize = True
        Me.Chk_CodBarra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CodBarra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CodBarra.Location = New System.Drawing.Point(12, 71)
        Me.Chk_CodBarra.Name = "Chk_CodBarra"
        Me.Chk_CodBarra.Size = New System.Drawing.Size(123, 17)
        Me.Chk_CodBarra.TabIndex = 182
        Me.Chk_CodBarra.Text = "Codigos de Barra"
        Me.Chk_CodBarra.UseVisualStyleBackColor = True
        '
        'GrpBox_Precios
        '
        Me.GrpBox_Precios.Controls.Add(Me.Btn_SeleccionarListas)
        Me.GrpBox_Precios.Controls.Add(Me.Txt_ListasPrecioSelected)
        Me.GrpBox_Precios.Controls.Add(Me.RdB_SeleccionarListPrecio)
        Me.GrpBox_Precios.Controls.Add(Me.RdB_TodasListPrecio)
        Me.GrpBox_Precios.Location = New System.Drawing.Point(6, 99)
        Me.GrpBox_Precios.Name = "GrpBox_Precios"
        Me.GrpBox_Precios.Size = New System.Drawing.Size(217, 65)
        Me.GrpBox_Precios.TabIndex = 182
        Me.GrpBox_Precios.TabStop = False
        '
        'Btn_SeleccionarListas
        '
        Me.Btn_SeleccionarListas.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_SeleccionarListas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_SeleccionarListas.Enabled = False
        Me.Btn_SeleccionarListas.Location = New System.Drawing.Point(187, 39)
        Me.Btn_SeleccionarListas.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Btn_SeleccionarListas.Name = "Btn_SeleccionarListas"
        Me.Btn_SeleccionarListas.Size = New System.Drawing.Size(21, 20)
        Me.Btn_SeleccionarListas.TabIndex = 1062
        Me.Btn_SeleccionarListas.UseVisualStyleBackColor = True
        '
        'Txt_ListasPrecioSelected
        '
        Me.Txt_ListasPrecioSelected.Enabled = False
        Me.Txt_ListasPrecioSelected.Location = New System.Drawing.Point(95, 38)
        Me.Txt_ListasPrecioSelected.Name = "Txt_ListasPrecioSelected"
        Me.Txt_ListasPrecioSelected.ReadOnly = True
        Me.Txt_ListasPrecioSelected.Size = New System.Drawing.Size(91, 20)
        Me.Txt_ListasPrecioSelected.TabIndex = 3
        '
        'RdB_SeleccionarListPrecio
        '
        Me.RdB_SeleccionarListPrecio.AutoSize = True
        Me.RdB_SeleccionarListPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RdB_SeleccionarListPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RdB_SeleccionarListPrecio.Location = New System.Drawing.Point(6, 39)
        Me.RdB_SeleccionarListPrecio.Name = "RdB_SeleccionarListPrecio"
        Me.RdB_SeleccionarListPrecio.Size = New System.Drawing.Size(92, 17)
        Me.RdB_SeleccionarListPrecio.TabIndex = 1
        Me.RdB_SeleccionarListPrecio.Text = "Seleccionar"
        Me.RdB_SeleccionarListPrecio.UseVisualStyleBackColor = True
        '
        'RdB_TodasListPrecio
        '
        Me.RdB_TodasListPrecio.AutoSize = True
        Me.RdB_TodasListPrecio.Checked = True
        Me.RdB_TodasListPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RdB_TodasListPrecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.RdB_TodasListPrecio.Location = New System.Drawing.Point(6, 18)
        Me.RdB_TodasListPrecio.Name = "RdB_TodasListPrecio"
        Me.RdB_TodasListPrecio.Size = New System.Drawing.Size(60, 17)
        Me.RdB_TodasListPrecio.TabIndex = 0
        Me.RdB_TodasListPrecio.TabStop = True
        Me.RdB_TodasListPrecio.Text = "Todas"
        Me.RdB_TodasListPrecio.UseVisualStyleBackColor = True
        '
        'Chk_Articulos
        '
        Me.Chk_Articulos.AutoSize = True
        Me.Chk_Articulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Articulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Articulos.Location = New System.Drawing.Point(12, 24)
        Me.Chk_Articulos.Name = "Chk_Articulos"
        Me.Chk_Articulos.Size = New System.Drawing.Size(75, 17)
        Me.Chk_Articulos.TabIndex = 148
        Me.Chk_Articulos.Text = "Articulos"
        Me.Chk_Articulos.UseVisualStyleBackColor = True
        '
        'Chk_Existencia
        '
        Me.Chk_Existencia.AutoSize = True
        Me.Chk_Existencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Existencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Existencia.Location = New System.Drawing.Point(12, 48)
        Me.Chk_Existencia.Name = "Chk_Existencia"
        Me.Chk_Existencia.Size = New System.Drawing.Size(90, 17)
        Me.Chk_Existencia.TabIndex = 149
        Me.Chk_Existencia.Text = "Existencias"
        Me.Chk_Existencia.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(17, 495)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 16)
        Me.Label1.TabIndex = 171
        Me.Label1.Text = "."
        '
        'chk_seleccionar
        '
        Me.chk_seleccionar.AutoSize = True
        Me.chk_seleccionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_seleccionar.ForeColor = System.Drawing.Color.Black
        Me.chk_seleccionar.Location = New System.Drawing.Point(13, 34)
        Me.chk_seleccionar.Name = "chk_seleccionar"
        Me.chk_seleccionar.Size = New System.Drawing.Size(122, 17)
        Me.chk_seleccionar.TabIndex = 170
        Me.chk_seleccionar.Text = "Seleccionar todo"
        Me.chk_seleccionar.UseVisualStyleBackColor = True
        '
        'GrpBox_DocInv
        '
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_NDProveedor)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_ContInv)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_FactProveedor)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_TransfStock)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_NCProveedor)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_SalInventario)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_DevCompra)
        Me.GrpBox_DocInv.Controls.Add(Me.Chk_EntInventario)
        Me.GrpBox_DocInv.Controls.Add(Me.ChK_EntCompra)
        Me.GrpBox_DocInv.Location = New System.Drawing.Point(16, 271)
        Me.GrpBox_DocInv.Name = "GrpBox_DocInv"
        Me.GrpBox_DocInv.Size = New System.Drawing.Size(226, 216)
        Me.GrpBox_DocInv.TabIndex = 178
        Me.GrpBox_DocInv.TabStop = False
        Me.GrpBox_DocInv.Text = "Sincronizar documentos SAP"
        '
        'Chk_NDProveedor
        '
        Me.Chk_NDProveedor.AutoSize = True
        Me.Chk_NDProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_NDProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_NDProveedor.Location = New System.Drawing.Point(12, 189)
        Me.Chk_NDProveedor.Name = "Chk_NDProveedor"
        Me.Chk_NDProveedor.Size = New System.Drawing.Size(153, 17)
        Me.Chk_NDProveedor.TabIndex = 179
        Me.Chk_NDProveedor.Text = "Nota dèbito proveedor"
        Me.Chk_NDProveedor.UseVisualStyleBackColor = True
        '
        'Chk_ContInv
        '
        Me.Chk_ContInv.AutoSize = True
        Me.Chk_ContInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ContInv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ContInv.Location = New System.Drawing.Point(12, 147)
        Me.Chk_ContInv.Name = "Chk_ContInv"
        Me.Chk_ContInv.Size = New System.Drawing.Size(112, 17)
        Me.Chk_ContInv.TabIndex = 166
        Me.Chk_ContInv.Text = "Contabilización"
        Me.Chk_ContInv.UseVisualStyleBackColor = True
        '
        'Chk_FactProveedor
        '
        Me.Chk_FactProveedor.AutoSize = True
        Me.Chk_FactProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FactProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_FactProveedor.Location = New System.Drawing.Point(12, 168)
        Me.Chk_FactProveedor.Name = "Chk_FactProveedor"
        Me.Chk_FactProveedor.Size = New System.Drawing.Size(130, 17)
        Me.Chk_FactProveedor.TabIndex = 167
        Me.Chk_FactProveedor.Text = "Factura proveedor"
        Me.Chk_FactProveedor.UseVisualStyleBackColor = True
        '
        'Chk_TransfStock
        '
        Me.Chk_TransfStock.AutoSize = True
        Me.Chk_TransfStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TransfStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_TransfStock.Location = New System.Drawing.Point(12, 126)
        Me.Chk_TransfStock.Name = "Chk_TransfStock"
        Me.Chk_TransfStock.Size = New System.Drawing.Size(97, 17)
        Me.Chk_TransfStock.TabIndex = 165
        Me.Chk_TransfStock.Text = "Trasferencia"
        Me.Chk_TransfStock.UseVisualStyleBackColor = True
        '
        'Chk_NCProveedor
        '
        Me.Chk_NCProveedor.AutoSize = True
        Me.Chk_NCProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_NCProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_NCProveedor.Location = New System.Drawing.Point(12, 105)
        Me.Chk_NCProveedor.Name = "Chk_NCProveedor"
        Me.Chk_NCProveedor.Size = New System.Drawing.Size(109, 17)
        Me.Chk_NCProveedor.TabIndex = 164
        Me.Chk_NCProveedor.Text = "NC. Proveedor"
        Me.Chk_NCProveedor.UseVisualStyleBackColor = True
        '
        'Chk_SalInventario
        '
        Me.Chk_SalInventario.AutoSize = True
        Me.Chk_SalInventario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SalInventario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_SalInventario.Location = New System.Drawing.Point(12, 84)
        Me.Chk_SalInventario.Name = "Chk_SalInventario"
        Me.Chk_SalInventario.Size = New System.Drawing.Size(109, 17)
        Me.Chk_SalInventario.TabIndex = 163
        Me.Chk_SalInventario.Text = "Sal. Inventario"
        Me.Chk_SalInventario.UseVisualStyleBackColor = True
        '
        'Chk_DevCompra
        '
        Me.Chk_DevCompra.AutoSize = True
        Me.Chk_DevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_DevCompra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_DevCompra.Location = New System.Drawing.Point(12, 63)
        Me.Chk_DevCompra.Name = "Chk_DevCompra"
        Me.Chk_DevCompra.Size = New System.Drawing.Size(99, 17)
        Me.Chk_DevCompra.TabIndex = 162
        Me.Chk_DevCompra.Text = "Dev. Compra"
        Me.Chk_DevCompra.UseVisualStyleBackColor = True
        '
        'Chk_EntInventario
        '
        Me.Chk_EntInventario.AutoSize = True
        Me.Chk_EntInventario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_EntInventario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_EntInventario.Location = New System.Drawing.Point(12, 42)
        Me.Chk_EntInventario.Name = "Chk_EntInventario"
        Me.Chk_EntInventario.Size = New System.Drawing.Size(110, 17)
        Me.Chk_EntInventario.TabIndex = 161
        Me.Chk_EntInventario.Text = "Ent. Inventario"
        Me.Chk_EntInventario.UseVisualStyleBackColor = True
        '
        'ChK_EntCompra
        '
        Me.ChK_EntCompra.AutoSize = True
        Me.ChK_EntCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChK_EntCompra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ChK_EntCompra.Location = New System.Drawing.Point(12, 21)
        Me.ChK_EntCompra.Name = "ChK_EntCompra"
        Me.ChK_EntCompra.Size = New System.Drawing.Size(95, 17)
        Me.ChK_EntCompra.TabIndex = 160
        Me.ChK_EntCompra.Text = "Ent. Compra"
        Me.ChK_EntCompra.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(126, 534)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "0%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 534)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Completado:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 515)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(577, 16)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 179
        '
        'Frm_BajardelErpSelectHANA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 556)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GrpBox_DocInv)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.GrpBox_Maestros)
        Me.Controls.Add(Me.GrpBox_Asesores)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GrpBox_DatosArticulos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_seleccionar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(620, 595)
        Me.MinimumSize = New System.Drawing.Size(620, 595)
        Me.Name = "Frm_BajardelErpSelectHANA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bajar del ERP"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GrpBox_Maestros.ResumeLayout(False)
        Me.GrpBox_Maestros.PerformLayout()
        Me.GrpBox_Asesores.ResumeLayout(False)
        Me.GrpBox_Asesores.PerformLayout()
        Me.GrpBox_DatosArticulos.ResumeLayout(False)
        Me.GrpBox_DatosArticulos.PerformLayout()
        Me.GrpBox_Precios.ResumeLayout(False)
        Me.GrpBox_Precios.PerformLayout()
        Me.GrpBox_DocInv.ResumeLayout(False)
        Me.GrpBox_DocInv.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GrpBox_Maestros As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Almacenes As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Impuestos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ListaPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Bancos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Monedas As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CuentasContables As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CodRetencion As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Series As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBox_Asesores As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Vendedores As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Precios As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GrpBox_DatosArticulos As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Articulos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Existencia As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_seleccionar As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBox_DocInv As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_EntInventario As System.Windows.Forms.CheckBox
    Friend WithEvents ChK_EntCompra As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SalInventario As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_DevCompra As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_NCProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ContInv As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_TransfStock As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_FactProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_NDProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GrpBox_Precios As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_ListasPrecioSelected As System.Windows.Forms.TextBox
    Friend WithEvents RdB_SeleccionarListPrecio As System.Windows.Forms.RadioButton
    Friend WithEvents RdB_TodasListPrecio As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_SeleccionarListas As System.Windows.Forms.Button
    Friend WithEvents Chk_CodBarra As System.Windows.Forms.CheckBox
End Class
