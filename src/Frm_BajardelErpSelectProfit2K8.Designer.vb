<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BajardelErpSelectProfit2K8
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BajardelErpSelectProfit2K8))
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkRetenciones = New System.Windows.Forms.CheckBox()
        Me.Chk_CondicionCredito = New System.Windows.Forms.CheckBox()
        Me.Chk_Cajas = New System.Windows.Forms.CheckBox()
        Me.Chk_Tarjetas = New System.Windows.Forms.CheckBox()
        Me.Chk_CuentasBancos = New System.Windows.Forms.CheckBox()
        Me.Chk_Almacenes = New System.Windows.Forms.CheckBox()
        Me.Chk_Impuestos = New System.Windows.Forms.CheckBox()
        Me.Chk_Bancos = New System.Windows.Forms.CheckBox()
        Me.Chk_Monedas = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Chk_Vendedores = New System.Windows.Forms.CheckBox()
        Me.Chk_Precios = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Chk_ExisLote = New System.Windows.Forms.CheckBox()
        Me.Chk_Articulos = New System.Windows.Forms.CheckBox()
        Me.Chk_Existencia = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_seleccionar = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Chk_TasaCambio = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(557, 27)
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
        Me.Mensaje.Location = New System.Drawing.Point(0, 404)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(556, 17)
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
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkRetenciones)
        Me.GroupBox4.Controls.Add(Me.Chk_CondicionCredito)
        Me.GroupBox4.Controls.Add(Me.Chk_Cajas)
        Me.GroupBox4.Controls.Add(Me.Chk_Tarjetas)
        Me.GroupBox4.Controls.Add(Me.Chk_CuentasBancos)
        Me.GroupBox4.Controls.Add(Me.Chk_Almacenes)
        Me.GroupBox4.Controls.Add(Me.Chk_Impuestos)
        Me.GroupBox4.Controls.Add(Me.Chk_Bancos)
        Me.GroupBox4.Controls.Add(Me.Chk_Monedas)
        Me.GroupBox4.Location = New System.Drawing.Point(295, 93)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 228)
        Me.GroupBox4.TabIndex = 176
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Datos maestros"
        '
        'chkRetenciones
        '
        Me.chkRetenciones.AutoSize = True
        Me.chkRetenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRetenciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.chkRetenciones.Location = New System.Drawing.Point(6, 204)
        Me.chkRetenciones.Name = "chkRetenciones"
        Me.chkRetenciones.Size = New System.Drawing.Size(97, 17)
        Me.chkRetenciones.TabIndex = 185
        Me.chkRetenciones.Text = "Retenciones"
        Me.chkRetenciones.UseVisualStyleBackColor = True
        '
        'Chk_CondicionCredito
        '
        Me.Chk_CondicionCredito.AutoSize = True
        Me.Chk_CondicionCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CondicionCredito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CondicionCredito.Location = New System.Drawing.Point(6, 181)
        Me.Chk_CondicionCredito.Name = "Chk_CondicionCredito"
        Me.Chk_CondicionCredito.Size = New System.Drawing.Size(139, 17)
        Me.Chk_CondicionCredito.TabIndex = 184
        Me.Chk_CondicionCredito.Text = "Condiciones Credito"
        Me.Chk_CondicionCredito.UseVisualStyleBackColor = True
        '
        'Chk_Cajas
        '
        Me.Chk_Cajas.AutoSize = True
        Me.Chk_Cajas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Cajas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Cajas.Location = New System.Drawing.Point(6, 114)
        Me.Chk_Cajas.Name = "Chk_Cajas"
        Me.Chk_Cajas.Size = New System.Drawing.Size(57, 17)
        Me.Chk_Cajas.TabIndex = 180
        Me.Chk_Cajas.Text = "Cajas"
        Me.Chk_Cajas.UseVisualStyleBackColor = True
        '
        'Chk_Tarjetas
        '
        Me.Chk_Tarjetas.AutoSize = True
        Me.Chk_Tarjetas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Tarjetas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Tarjetas.Location = New System.Drawing.Point(6, 92)
        Me.Chk_Tarjetas.Name = "Chk_Tarjetas"
        Me.Chk_Tarjetas.Size = New System.Drawing.Size(72, 17)
        Me.Chk_Tarjetas.TabIndex = 181
        Me.Chk_Tarjetas.Text = "Tarjetas"
        Me.Chk_Tarjetas.UseVisualStyleBackColor = True
        '
        'Chk_CuentasBancos
        '
        Me.Chk_CuentasBancos.AutoSize = True
        Me.Chk_CuentasBancos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CuentasBancos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_CuentasBancos.Location = New System.Drawing.Point(6, 69)
        Me.Chk_CuentasBancos.Name = "Chk_CuentasBancos"
        Me.Chk_CuentasBancos.Size = New System.Drawing.Size(131, 17)
        Me.Chk_CuentasBancos.TabIndex = 180
        Me.Chk_CuentasBancos.Text = "Cuentas bancarias"
        Me.Chk_CuentasBancos.UseVisualStyleBackColor = True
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
        Me.Chk_Impuestos.Location = New System.Drawing.Point(6, 158)
        Me.Chk_Impuestos.Name = "Chk_Impuestos"
        Me.Chk_Impuestos.Size = New System.Drawing.Size(83, 17)
        Me.Chk_Impuestos.TabIndex = 153
        Me.Chk_Impuestos.Text = "Impuestos"
        Me.Chk_Impuestos.UseVisualStyleBackColor = True
        '
        'Chk_Bancos
        '
        Me.Chk_Bancos.AutoSize = True
        Me.Chk_Bancos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Bancos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Bancos.Location = New System.Drawing.Point(6, 46)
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
        Me.Chk_Monedas.Location = New System.Drawing.Point(6, 136)
        Me.Chk_Monedas.Name = "Chk_Monedas"
        Me.Chk_Monedas.Size = New System.Drawing.Size(77, 17)
        Me.Chk_Monedas.TabIndex = 159
        Me.Chk_Monedas.Text = "Monedas"
        Me.Chk_Monedas.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Chk_Vendedores)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 295)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(226, 50)
        Me.GroupBox3.TabIndex = 175
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Creación de asesores"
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
        Me.Chk_Precios.Location = New System.Drawing.Point(6, 92)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk_ExisLote)
        Me.GroupBox1.Controls.Add(Me.Chk_Articulos)
        Me.GroupBox1.Controls.Add(Me.Chk_Precios)
        Me.GroupBox1.Controls.Add(Me.Chk_Existencia)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 118)
        Me.GroupBox1.TabIndex = 172
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entrada de mercancia"
        '
        'Chk_ExisLote
        '
        Me.Chk_ExisLote.AutoSize = True
        Me.Chk_ExisLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ExisLote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ExisLote.Location = New System.Drawing.Point(7, 69)
        Me.Chk_ExisLote.Name = "Chk_ExisLote"
        Me.Chk_ExisLote.Size = New System.Drawing.Size(57, 17)
        Me.Chk_ExisLote.TabIndex = 153
        Me.Chk_ExisLote.Text = "Lotes"
        Me.Chk_ExisLote.UseVisualStyleBackColor = True
        '
        'Chk_Articulos
        '
        Me.Chk_Articulos.AutoSize = True
        Me.Chk_Articulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Articulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Articulos.Location = New System.Drawing.Point(7, 24)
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
        Me.Chk_Existencia.Location = New System.Drawing.Point(7, 47)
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
        Me.Label1.Location = New System.Drawing.Point(17, 477)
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
        Me.chk_seleccionar.Location = New System.Drawing.Point(16, 35)
        Me.chk_seleccionar.Name = "chk_seleccionar"
        Me.chk_seleccionar.Size = New System.Drawing.Size(122, 17)
        Me.chk_seleccionar.TabIndex = 170
        Me.chk_seleccionar.Text = "Seleccionar todo"
        Me.chk_seleccionar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(119, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "0%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 381)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "Completado:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 362)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(535, 16)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 183
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(10, 295)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 16)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "."
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chk_TasaCambio)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 228)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 50)
        Me.GroupBox2.TabIndex = 188
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tasa de Cambio USD"
        '
        'Chk_TasaCambio
        '
        Me.Chk_TasaCambio.AutoSize = True
        Me.Chk_TasaCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TasaCambio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_TasaCambio.Location = New System.Drawing.Point(4, 21)
        Me.Chk_TasaCambio.Name = "Chk_TasaCambio"
        Me.Chk_TasaCambio.Size = New System.Drawing.Size(99, 17)
        Me.Chk_TasaCambio.TabIndex = 160
        Me.Chk_TasaCambio.Text = "Tasa Cambio"
        Me.Chk_TasaCambio.UseVisualStyleBackColor = True
        '
        'Frm_BajardelErpSelectProfit2K8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(557, 411)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chk_seleccionar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(573, 450)
        Me.MinimumSize = New System.Drawing.Size(573, 450)
        Me.Name = "Frm_BajardelErpSelectProfit2K8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bajar del ERP"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Almacenes As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Impuestos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Bancos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Monedas As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Vendedores As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Precios As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Articulos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Existencia As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_seleccionar As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CuentasBancos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Tarjetas As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Cajas As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Chk_CondicionCredito As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ExisLote As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_TasaCambio As System.Windows.Forms.CheckBox
    Friend WithEvents chkRetenciones As System.Windows.Forms.CheckBox
End Class
