<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CajaOperativa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CajaOperativa))
        Me.Lbl_idcajaoperativa = New System.Windows.Forms.Label()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Txt_idcajaoperativa = New System.Windows.Forms.TextBox()
        Me.Txt_descripcion = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_cuenta = New System.Windows.Forms.TextBox()
        Me.txt_contra = New System.Windows.Forms.TextBox()
        Me.Dt_modificacion = New System.Windows.Forms.DateTimePicker()
        Me.Dt_creacion = New System.Windows.Forms.DateTimePicker()
        Me.Txt_usuario = New System.Windows.Forms.TextBox()
        Me.Lbl_usuario = New System.Windows.Forms.Label()
        Me.Lbl_modificacion = New System.Windows.Forms.Label()
        Me.Lbl_creacion = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chk_TipoCaja = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_idcajaoperativa
        '
        Me.Lbl_idcajaoperativa.AutoSize = True
        Me.Lbl_idcajaoperativa.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_idcajaoperativa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idcajaoperativa.Location = New System.Drawing.Point(13, 39)
        Me.Lbl_idcajaoperativa.Name = "Lbl_idcajaoperativa"
        Me.Lbl_idcajaoperativa.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idcajaoperativa.TabIndex = 0
        Me.Lbl_idcajaoperativa.Text = "Código"
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(13, 57)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_descripcion.TabIndex = 1
        Me.Lbl_descripcion.Text = "Descripción"
        '
        'Txt_idcajaoperativa
        '
        Me.Txt_idcajaoperativa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_idcajaoperativa.Location = New System.Drawing.Point(105, 32)
        Me.Txt_idcajaoperativa.MaxLength = 15
        Me.Txt_idcajaoperativa.Name = "Txt_idcajaoperativa"
        Me.Txt_idcajaoperativa.Size = New System.Drawing.Size(142, 20)
        Me.Txt_idcajaoperativa.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_idcajaoperativa, "Cantidad max 15 caracteres")
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Location = New System.Drawing.Point(105, 53)
        Me.Txt_descripcion.MaxLength = 255
        Me.Txt_descripcion.Multiline = True
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(264, 41)
        Me.Txt_descripcion.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_descripcion, "Cantidad max 255 caracteres")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(413, 25)
        Me.ToolStrip1.TabIndex = 40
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
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 161)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(413, 25)
        Me.BindingNavigator1.TabIndex = 114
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
        Me.ToolStripLabel2.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel2.Text = "F2:Buscar"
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
        Me.ToolStripLabel4.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel4.Text = "Esc:Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Location = New System.Drawing.Point(247, 32)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 120
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'txt_cuenta
        '
        Me.txt_cuenta.BackColor = System.Drawing.Color.White
        Me.txt_cuenta.Location = New System.Drawing.Point(106, 96)
        Me.txt_cuenta.MaxLength = 15
        Me.txt_cuenta.Name = "txt_cuenta"
        Me.txt_cuenta.Size = New System.Drawing.Size(142, 20)
        Me.txt_cuenta.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_cuenta, "Cantidad max 30 caracteres")
        '
        'txt_contra
        '
        Me.txt_contra.BackColor = System.Drawing.Color.White
        Me.txt_contra.Location = New System.Drawing.Point(106, 117)
        Me.txt_contra.MaxLength = 15
        Me.txt_contra.Name = "txt_contra"
        Me.txt_contra.Size = New System.Drawing.Size(142, 20)
        Me.txt_contra.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_contra, "Cantidad max 30 caracteres")
        '
        'Dt_modificacion
        '
        Me.Dt_modificacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_modificacion.Location = New System.Drawing.Point(753, 50)
        Me.Dt_modificacion.Name = "Dt_modificacion"
        Me.Dt_modificacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_modificacion.TabIndex = 123
        Me.Dt_modificacion.Visible = False
        '
        'Dt_creacion
        '
        Me.Dt_creacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_creacion.Location = New System.Drawing.Point(753, 32)
        Me.Dt_creacion.Name = "Dt_creacion"
        Me.Dt_creacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_creacion.TabIndex = 121
        Me.Dt_creacion.Visible = False
        '
        'Txt_usuario
        '
        Me.Txt_usuario.Location = New System.Drawing.Point(753, 68)
        Me.Txt_usuario.Multiline = True
        Me.Txt_usuario.Name = "Txt_usuario"
        Me.Txt_usuario.Size = New System.Drawing.Size(120, 17)
        Me.Txt_usuario.TabIndex = 125
        Me.Txt_usuario.Visible = False
        '
        'Lbl_usuario
        '
        Me.Lbl_usuario.AutoSize = True
        Me.Lbl_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_usuario.Location = New System.Drawing.Point(640, 70)
        Me.Lbl_usuario.Name = "Lbl_usuario"
        Me.Lbl_usuario.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_usuario.TabIndex = 126
        Me.Lbl_usuario.Text = "Usuario"
        Me.Lbl_usuario.Visible = False
        '
        'Lbl_modificacion
        '
        Me.Lbl_modificacion.AutoSize = True
        Me.Lbl_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_modificacion.Location = New System.Drawing.Point(640, 51)
        Me.Lbl_modificacion.Name = "Lbl_modificacion"
        Me.Lbl_modificacion.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_modificacion.TabIndex = 124
        Me.Lbl_modificacion.Text = "Fecha de Modificación"
        Me.Lbl_modificacion.Visible = False
        '
        'Lbl_creacion
        '
        Me.Lbl_creacion.AutoSize = True
        Me.Lbl_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_creacion.Location = New System.Drawing.Point(640, 35)
        Me.Lbl_creacion.Name = "Lbl_creacion"
        Me.Lbl_creacion.Size = New System.Drawing.Size(95, 13)
        Me.Lbl_creacion.TabIndex = 122
        Me.Lbl_creacion.Text = "Fecha de Creación"
        Me.Lbl_creacion.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 12)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Cuenta contable"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 12)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "Contrapartida"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(248, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 19)
        Me.Button1.TabIndex = 130
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Location = New System.Drawing.Point(248, 117)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 19)
        Me.Button2.TabIndex = 131
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(271, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 132
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(271, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 133
        '
        'Timer1
        '
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 129)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(613, 17)
        Me.Mensaje.TabIndex = 134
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
        'chk_TipoCaja
        '
        Me.chk_TipoCaja.AutoSize = True
        Me.chk_TipoCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.chk_TipoCaja.Location = New System.Drawing.Point(274, 120)
        Me.chk_TipoCaja.Name = "chk_TipoCaja"
        Me.chk_TipoCaja.Size = New System.Drawing.Size(89, 17)
        Me.chk_TipoCaja.TabIndex = 136
        Me.chk_TipoCaja.Text = "Caja principal"
        Me.chk_TipoCaja.UseVisualStyleBackColor = True
        '
        'Frm_CajaOperativa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(413, 186)
        Me.Controls.Add(Me.chk_TipoCaja)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt_contra)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_cuenta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dt_modificacion)
        Me.Controls.Add(Me.Dt_creacion)
        Me.Controls.Add(Me.Txt_usuario)
        Me.Controls.Add(Me.Lbl_usuario)
        Me.Controls.Add(Me.Lbl_modificacion)
        Me.Controls.Add(Me.Lbl_creacion)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_descripcion)
        Me.Controls.Add(Me.Txt_idcajaoperativa)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idcajaoperativa)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(429, 225)
        Me.MinimumSize = New System.Drawing.Size(429, 225)
        Me.Name = "Frm_CajaOperativa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipos de caja "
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
    Friend WithEvents Lbl_idcajaoperativa As System.Windows.Forms.Label
    Friend WithEvents Lbl_descripcion As System.Windows.Forms.Label
    Friend WithEvents Txt_idcajaoperativa As System.Windows.Forms.TextBox
    Friend WithEvents Txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Dt_modificacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt_creacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_usuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_modificacion As System.Windows.Forms.Label
    Friend WithEvents Lbl_creacion As System.Windows.Forms.Label
    Friend WithEvents txt_cuenta As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_contra As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chk_TipoCaja As System.Windows.Forms.CheckBox
End Class
