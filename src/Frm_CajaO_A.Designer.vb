<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CajaO_A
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CajaO_A))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_movimientos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.lbl_estatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.Txt_fecha = New System.Windows.Forms.TextBox()
        Me.Txt_descripcioncaja = New System.Windows.Forms.TextBox()
        Me.Btn_buscarcaja = New System.Windows.Forms.Button()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Txt_totalapertura = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_montoapertura = New System.Windows.Forms.TextBox()
        Me.Txt_codigoapertura = New System.Windows.Forms.TextBox()
        Me.Txt_saldoanterior = New System.Windows.Forms.TextBox()
        Me.Lbl_flete = New System.Windows.Forms.Label()
        Me.Lbl_comida = New System.Windows.Forms.Label()
        Me.Lbl_aumento = New System.Windows.Forms.Label()
        Me.Lbl_caleta = New System.Windows.Forms.Label()
        Me.Lbl_soborno = New System.Windows.Forms.Label()
        Me.Dt_modificacion = New System.Windows.Forms.DateTimePicker()
        Me.Dt_creacion = New System.Windows.Forms.DateTimePicker()
        Me.Txt_usuario = New System.Windows.Forms.TextBox()
        Me.Lbl_usuario = New System.Windows.Forms.Label()
        Me.Lbl_modificacion = New System.Windows.Forms.Label()
        Me.Lbl_creacion = New System.Windows.Forms.Label()
        Me.Txt_codigocaja = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_saldototal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_montorestante = New System.Windows.Forms.TextBox()
        Me.txt_transferencia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_visualizar_tranf = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_transferido = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator9, Me.btn_movimientos, Me.ToolStripSeparator2, Me.ToolStripLabel5, Me.lbl_estatus, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(559, 25)
        Me.ToolStrip1.TabIndex = 62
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'btn_movimientos
        '
        Me.btn_movimientos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_movimientos.Image = My.Resources.Resources.Listado
        Me.btn_movimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_movimientos.Name = "btn_movimientos"
        Me.btn_movimientos.Size = New System.Drawing.Size(100, 22)
        Me.btn_movimientos.Text = "Movimientos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel5.Text = "Estatus:"
        '
        'lbl_estatus
        '
        Me.lbl_estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_estatus.ForeColor = System.Drawing.Color.Red
        Me.lbl_estatus.Name = "lbl_estatus"
        Me.lbl_estatus.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 282)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(559, 25)
        Me.BindingNavigator1.TabIndex = 140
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
        Me.ToolStripLabel1.Text = "F1:Guardar"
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
        Me.ToolStripLabel2.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripLabel2.Text = "F2:Buscar caja"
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
        Me.ToolStripLabel3.Text = "F3:Cancelar"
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
        Me.ToolStripLabel4.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel4.Text = "Esc: Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_fecha
        '
        Me.Txt_fecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_fecha.Location = New System.Drawing.Point(149, 94)
        Me.Txt_fecha.MaxLength = 70
        Me.Txt_fecha.Name = "Txt_fecha"
        Me.Txt_fecha.ReadOnly = True
        Me.Txt_fecha.Size = New System.Drawing.Size(100, 20)
        Me.Txt_fecha.TabIndex = 2
        '
        'Txt_descripcioncaja
        '
        Me.Txt_descripcioncaja.BackColor = System.Drawing.Color.Silver
        Me.Txt_descripcioncaja.Location = New System.Drawing.Point(149, 75)
        Me.Txt_descripcioncaja.MaxLength = 70
        Me.Txt_descripcioncaja.Name = "Txt_descripcioncaja"
        Me.Txt_descripcioncaja.ReadOnly = True
        Me.Txt_descripcioncaja.Size = New System.Drawing.Size(239, 20)
        Me.Txt_descripcioncaja.TabIndex = 1
        '
        'Btn_buscarcaja
        '
        Me.Btn_buscarcaja.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_buscarcaja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_buscarcaja.Location = New System.Drawing.Point(388, 75)
        Me.Btn_buscarcaja.Name = "Btn_buscarcaja"
        Me.Btn_buscarcaja.Size = New System.Drawing.Size(20, 19)
        Me.Btn_buscarcaja.TabIndex = 100
        Me.Btn_buscarcaja.UseVisualStyleBackColor = True
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Busqueda.Location = New System.Drawing.Point(249, 56)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 154
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Txt_totalapertura
        '
        Me.Txt_totalapertura.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_totalapertura.Location = New System.Drawing.Point(149, 155)
        Me.Txt_totalapertura.MaxLength = 100
        Me.Txt_totalapertura.Name = "Txt_totalapertura"
        Me.Txt_totalapertura.ReadOnly = True
        Me.Txt_totalapertura.Size = New System.Drawing.Size(100, 20)
        Me.Txt_totalapertura.TabIndex = 5
        Me.Txt_totalapertura.Text = "0"
        Me.Txt_totalapertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(28, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 153
        Me.Label1.Text = "Total apertura"
        '
        'Txt_montoapertura
        '
        Me.Txt_montoapertura.Location = New System.Drawing.Point(149, 134)
        Me.Txt_montoapertura.MaxLength = 15
        Me.Txt_montoapertura.Name = "Txt_montoapertura"
        Me.Txt_montoapertura.Size = New System.Drawing.Size(100, 20)
        Me.Txt_montoapertura.TabIndex = 4
        Me.Txt_montoapertura.Text = "0"
        Me.Txt_montoapertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_codigoapertura
        '
        Me.Txt_codigoapertura.BackColor = System.Drawing.Color.Silver
        Me.Txt_codigoapertura.Location = New System.Drawing.Point(149, 56)
        Me.Txt_codigoapertura.MaxLength = 15
        Me.Txt_codigoapertura.Name = "Txt_codigoapertura"
        Me.Txt_codigoapertura.ReadOnly = True
        Me.Txt_codigoapertura.Size = New System.Drawing.Size(100, 20)
        Me.Txt_codigoapertura.TabIndex = 0
        '
        'Txt_saldoanterior
        '
        Me.Txt_saldoanterior.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_saldoanterior.Location = New System.Drawing.Point(149, 114)
        Me.Txt_saldoanterior.MaxLength = 100
        Me.Txt_saldoanterior.Name = "Txt_saldoanterior"
        Me.Txt_saldoanterior.ReadOnly = True
        Me.Txt_saldoanterior.Size = New System.Drawing.Size(100, 20)
        Me.Txt_saldoanterior.TabIndex = 3
        Me.Txt_saldoanterior.Text = "0"
        Me.Txt_saldoanterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_flete
        '
        Me.Lbl_flete.AutoSize = True
        Me.Lbl_flete.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_flete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_flete.Location = New System.Drawing.Point(28, 59)
        Me.Lbl_flete.Name = "Lbl_flete"
        Me.Lbl_flete.Size = New System.Drawing.Size(60, 13)
        Me.Lbl_flete.TabIndex = 151
        Me.Lbl_flete.Text = "N° apertura"
        '
        'Lbl_comida
        '
        Me.Lbl_comida.AutoSize = True
        Me.Lbl_comida.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_comida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_comida.Location = New System.Drawing.Point(28, 117)
        Me.Lbl_comida.Name = "Lbl_comida"
        Me.Lbl_comida.Size = New System.Drawing.Size(72, 13)
        Me.Lbl_comida.TabIndex = 150
        Me.Lbl_comida.Text = "Saldo anterior"
        '
        'Lbl_aumento
        '
        Me.Lbl_aumento.AutoSize = True
        Me.Lbl_aumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_aumento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_aumento.Location = New System.Drawing.Point(28, 78)
        Me.Lbl_aumento.Name = "Lbl_aumento"
        Me.Lbl_aumento.Size = New System.Drawing.Size(79, 12)
        Me.Lbl_aumento.TabIndex = 149
        Me.Lbl_aumento.Text = "Caja operativa"
        '
        'Lbl_caleta
        '
        Me.Lbl_caleta.AutoSize = True
        Me.Lbl_caleta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_caleta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_caleta.Location = New System.Drawing.Point(28, 99)
        Me.Lbl_caleta.Name = "Lbl_caleta"
        Me.Lbl_caleta.Size = New System.Drawing.Size(36, 13)
        Me.Lbl_caleta.TabIndex = 148
        Me.Lbl_caleta.Text = "Fecha"
        '
        'Lbl_soborno
        '
        Me.Lbl_soborno.AutoSize = True
        Me.Lbl_soborno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_soborno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_soborno.Location = New System.Drawing.Point(28, 139)
        Me.Lbl_soborno.Name = "Lbl_soborno"
        Me.Lbl_soborno.Size = New System.Drawing.Size(79, 13)
        Me.Lbl_soborno.TabIndex = 146
        Me.Lbl_soborno.Text = "Monto apertura"
        '
        'Dt_modificacion
        '
        Me.Dt_modificacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_modificacion.Location = New System.Drawing.Point(620, 258)
        Me.Dt_modificacion.Name = "Dt_modificacion"
        Me.Dt_modificacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_modificacion.TabIndex = 162
        Me.Dt_modificacion.Visible = False
        '
        'Dt_creacion
        '
        Me.Dt_creacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_creacion.Location = New System.Drawing.Point(620, 240)
        Me.Dt_creacion.Name = "Dt_creacion"
        Me.Dt_creacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_creacion.TabIndex = 160
        Me.Dt_creacion.Visible = False
        '
        'Txt_usuario
        '
        Me.Txt_usuario.Location = New System.Drawing.Point(620, 282)
        Me.Txt_usuario.Multiline = True
        Me.Txt_usuario.Name = "Txt_usuario"
        Me.Txt_usuario.Size = New System.Drawing.Size(120, 17)
        Me.Txt_usuario.TabIndex = 164
        Me.Txt_usuario.Visible = False
        '
        'Lbl_usuario
        '
        Me.Lbl_usuario.AutoSize = True
        Me.Lbl_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_usuario.Location = New System.Drawing.Point(507, 278)
        Me.Lbl_usuario.Name = "Lbl_usuario"
        Me.Lbl_usuario.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_usuario.TabIndex = 165
        Me.Lbl_usuario.Text = "Usuario"
        Me.Lbl_usuario.Visible = False
        '
        'Lbl_modificacion
        '
        Me.Lbl_modificacion.AutoSize = True
        Me.Lbl_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_modificacion.Location = New System.Drawing.Point(507, 259)
        Me.Lbl_modificacion.Name = "Lbl_modificacion"
        Me.Lbl_modificacion.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_modificacion.TabIndex = 163
        Me.Lbl_modificacion.Text = "Fecha de Modificación"
        Me.Lbl_modificacion.Visible = False
        '
        'Lbl_creacion
        '
        Me.Lbl_creacion.AutoSize = True
        Me.Lbl_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_creacion.Location = New System.Drawing.Point(507, 243)
        Me.Lbl_creacion.Name = "Lbl_creacion"
        Me.Lbl_creacion.Size = New System.Drawing.Size(95, 13)
        Me.Lbl_creacion.TabIndex = 161
        Me.Lbl_creacion.Text = "Fecha de Creación"
        Me.Lbl_creacion.Visible = False
        '
        'Txt_codigocaja
        '
        Me.Txt_codigocaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_codigocaja.Location = New System.Drawing.Point(428, 117)
        Me.Txt_codigocaja.MaxLength = 15
        Me.Txt_codigocaja.Multiline = True
        Me.Txt_codigocaja.Name = "Txt_codigocaja"
        Me.Txt_codigocaja.ReadOnly = True
        Me.Txt_codigocaja.Size = New System.Drawing.Size(109, 17)
        Me.Txt_codigocaja.TabIndex = 166
        Me.Txt_codigocaja.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.Location = New System.Drawing.Point(510, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "Codigo Caja Operativa"
        Me.Label2.Visible = False
        '
        'Txt_saldototal
        '
        Me.Txt_saldototal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_saldototal.Location = New System.Drawing.Point(149, 237)
        Me.Txt_saldototal.MaxLength = 100
        Me.Txt_saldototal.Name = "Txt_saldototal"
        Me.Txt_saldototal.ReadOnly = True
        Me.Txt_saldototal.Size = New System.Drawing.Size(100, 20)
        Me.Txt_saldototal.TabIndex = 9
        Me.Txt_saldototal.Text = "0"
        Me.Txt_saldototal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(28, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Saldo en caja"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(28, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Gastos"
        '
        'Txt_montorestante
        '
        Me.Txt_montorestante.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_montorestante.Location = New System.Drawing.Point(149, 217)
        Me.Txt_montorestante.MaxLength = 15
        Me.Txt_montorestante.Name = "Txt_montorestante"
        Me.Txt_montorestante.ReadOnly = True
        Me.Txt_montorestante.Size = New System.Drawing.Size(100, 20)
        Me.Txt_montorestante.TabIndex = 8
        Me.Txt_montorestante.Text = "0"
        Me.Txt_montorestante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_transferencia
        '
        Me.txt_transferencia.BackColor = System.Drawing.Color.White
        Me.txt_transferencia.Location = New System.Drawing.Point(149, 175)
        Me.txt_transferencia.MaxLength = 15
        Me.txt_transferencia.Name = "txt_transferencia"
        Me.txt_transferencia.ReadOnly = True
        Me.txt_transferencia.Size = New System.Drawing.Size(100, 20)
        Me.txt_transferencia.TabIndex = 6
        Me.txt_transferencia.Text = "0"
        Me.txt_transferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(28, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 174
        Me.Label5.Text = "Monto transferencia"
        '
        'Timer1
        '
        '
        'Btn_visualizar_tranf
        '
        Me.Btn_visualizar_tranf.BackgroundImage = My.Resources.Resources.FlechaDerecha
        Me.Btn_visualizar_tranf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_visualizar_tranf.Location = New System.Drawing.Point(249, 197)
        Me.Btn_visualizar_tranf.Name = "Btn_visualizar_tranf"
        Me.Btn_visualizar_tranf.Size = New System.Drawing.Size(20, 19)
        Me.Btn_visualizar_tranf.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.Btn_visualizar_tranf, "Visualizar transferencias")
        Me.Btn_visualizar_tranf.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(28, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 13)
        Me.Label6.TabIndex = 178
        Me.Label6.Text = "Monto transferido"
        '
        'txt_transferido
        '
        Me.txt_transferido.BackColor = System.Drawing.Color.Silver
        Me.txt_transferido.Location = New System.Drawing.Point(149, 196)
        Me.txt_transferido.MaxLength = 15
        Me.txt_transferido.Name = "txt_transferido"
        Me.txt_transferido.ReadOnly = True
        Me.txt_transferido.Size = New System.Drawing.Size(100, 20)
        Me.txt_transferido.TabIndex = 7
        Me.txt_transferido.Text = "0"
        Me.txt_transferido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 265)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(559, 17)
        Me.Mensaje.TabIndex = 179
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
        'Frm_CajaO_A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(559, 307)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_transferido)
        Me.Controls.Add(Me.Btn_visualizar_tranf)
        Me.Controls.Add(Me.txt_transferencia)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_montorestante)
        Me.Controls.Add(Me.Txt_saldototal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_codigocaja)
        Me.Controls.Add(Me.Dt_modificacion)
        Me.Controls.Add(Me.Dt_creacion)
        Me.Controls.Add(Me.Txt_usuario)
        Me.Controls.Add(Me.Lbl_usuario)
        Me.Controls.Add(Me.Lbl_modificacion)
        Me.Controls.Add(Me.Lbl_creacion)
        Me.Controls.Add(Me.Txt_fecha)
        Me.Controls.Add(Me.Txt_descripcioncaja)
        Me.Controls.Add(Me.Btn_buscarcaja)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_totalapertura)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_montoapertura)
        Me.Controls.Add(Me.Txt_codigoapertura)
        Me.Controls.Add(Me.Txt_saldoanterior)
        Me.Controls.Add(Me.Lbl_flete)
        Me.Controls.Add(Me.Lbl_comida)
        Me.Controls.Add(Me.Lbl_aumento)
        Me.Controls.Add(Me.Lbl_caleta)
        Me.Controls.Add(Me.Lbl_soborno)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(575, 346)
        Me.MinimumSize = New System.Drawing.Size(575, 346)
        Me.Name = "Frm_CajaO_A"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Apertura de caja "
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents Txt_fecha As System.Windows.Forms.TextBox
    Friend WithEvents Txt_descripcioncaja As System.Windows.Forms.TextBox
    Friend WithEvents Btn_buscarcaja As System.Windows.Forms.Button
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents Txt_totalapertura As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_montoapertura As System.Windows.Forms.TextBox
    Friend WithEvents Txt_codigoapertura As System.Windows.Forms.TextBox
    Friend WithEvents Txt_saldoanterior As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_flete As System.Windows.Forms.Label
    Friend WithEvents Lbl_comida As System.Windows.Forms.Label
    Friend WithEvents Lbl_aumento As System.Windows.Forms.Label
    Friend WithEvents Lbl_caleta As System.Windows.Forms.Label
    Friend WithEvents Lbl_soborno As System.Windows.Forms.Label
    Friend WithEvents Dt_modificacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt_creacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_usuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_modificacion As System.Windows.Forms.Label
    Friend WithEvents Lbl_creacion As System.Windows.Forms.Label
    Friend WithEvents Txt_codigocaja As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_saldototal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_montorestante As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbl_estatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txt_transferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Btn_visualizar_tranf As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_transferido As System.Windows.Forms.TextBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btn_movimientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
