<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Usuarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Usuarios))
        Me.Lbl_idusuario = New System.Windows.Forms.Label()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Txt_idusuario = New System.Windows.Forms.TextBox()
        Me.Txt_nombre = New System.Windows.Forms.TextBox()
        Me.Lbl_password1 = New System.Windows.Forms.Label()
        Me.Lbl_telefono = New System.Windows.Forms.Label()
        Me.Lbl_correo = New System.Windows.Forms.Label()
        Me.Txt_telefono = New System.Windows.Forms.TextBox()
        Me.Txt_correo = New System.Windows.Forms.TextBox()
        Me.Txt_password1 = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_bloqueado = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_codCajeroERP = New System.Windows.Forms.TextBox()
        Me.Txt_VenSap = New System.Windows.Forms.TextBox()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.Cbo_nivel = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Lbl_tipocarga = New System.Windows.Forms.Label()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dt_FechaA = New System.Windows.Forms.DateTimePicker()
        Me.Chk_Autoriza = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Chk_ActivarComision = New System.Windows.Forms.CheckBox()
        Me.Lbl_VendedorSap = New System.Windows.Forms.Label()
        Me.Cbo_Jerarquia = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Chk_visiblePassword = New System.Windows.Forms.CheckBox()
        Me.Chk_ModificaPermisos = New System.Windows.Forms.CheckBox()
        Me.Btn_BusVenSap = New System.Windows.Forms.Button()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_idusuario
        '
        Me.Lbl_idusuario.AutoSize = True
        Me.Lbl_idusuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_idusuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idusuario.Location = New System.Drawing.Point(15, 44)
        Me.Lbl_idusuario.Name = "Lbl_idusuario"
        Me.Lbl_idusuario.Size = New System.Drawing.Size(54, 13)
        Me.Lbl_idusuario.TabIndex = 0
        Me.Lbl_idusuario.Text = "Id Usuario"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(15, 61)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(43, 13)
        Me.Lbl_nombre.TabIndex = 1
        Me.Lbl_nombre.Text = "Nombre"
        '
        'Txt_idusuario
        '
        Me.Txt_idusuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_idusuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_idusuario.Location = New System.Drawing.Point(137, 37)
        Me.Txt_idusuario.MaxLength = 15
        Me.Txt_idusuario.Name = "Txt_idusuario"
        Me.Txt_idusuario.Size = New System.Drawing.Size(185, 20)
        Me.Txt_idusuario.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_idusuario, "Cantidad max 15 caracteres")
        '
        'Txt_nombre
        '
        Me.Txt_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_nombre.Location = New System.Drawing.Point(137, 58)
        Me.Txt_nombre.MaxLength = 70
        Me.Txt_nombre.Multiline = True
        Me.Txt_nombre.Name = "Txt_nombre"
        Me.Txt_nombre.Size = New System.Drawing.Size(185, 17)
        Me.Txt_nombre.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_nombre, "Cantidad max 70 caracteres")
        '
        'Lbl_password1
        '
        Me.Lbl_password1.AutoSize = True
        Me.Lbl_password1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_password1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_password1.Location = New System.Drawing.Point(15, 116)
        Me.Lbl_password1.Name = "Lbl_password1"
        Me.Lbl_password1.Size = New System.Drawing.Size(97, 13)
        Me.Lbl_password1.TabIndex = 4
        Me.Lbl_password1.Text = "Password (Max 30)"
        '
        'Lbl_telefono
        '
        Me.Lbl_telefono.AutoSize = True
        Me.Lbl_telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_telefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_telefono.Location = New System.Drawing.Point(15, 80)
        Me.Lbl_telefono.Name = "Lbl_telefono"
        Me.Lbl_telefono.Size = New System.Drawing.Size(47, 13)
        Me.Lbl_telefono.TabIndex = 5
        Me.Lbl_telefono.Text = "Teléfono"
        '
        'Lbl_correo
        '
        Me.Lbl_correo.AutoSize = True
        Me.Lbl_correo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_correo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_correo.Location = New System.Drawing.Point(15, 97)
        Me.Lbl_correo.Name = "Lbl_correo"
        Me.Lbl_correo.Size = New System.Drawing.Size(91, 13)
        Me.Lbl_correo.TabIndex = 8
        Me.Lbl_correo.Text = "Correo electrónico"
        '
        'Txt_telefono
        '
        Me.Txt_telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_telefono.Location = New System.Drawing.Point(137, 76)
        Me.Txt_telefono.MaxLength = 20
        Me.Txt_telefono.Multiline = True
        Me.Txt_telefono.Name = "Txt_telefono"
        Me.Txt_telefono.Size = New System.Drawing.Size(185, 17)
        Me.Txt_telefono.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Txt_telefono, "Cantidad max 20 caracteres")
        '
        'Txt_correo
        '
        Me.Txt_correo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_correo.Location = New System.Drawing.Point(137, 94)
        Me.Txt_correo.MaxLength = 100
        Me.Txt_correo.Multiline = True
        Me.Txt_correo.Name = "Txt_correo"
        Me.Txt_correo.Size = New System.Drawing.Size(185, 17)
        Me.Txt_correo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Txt_correo, "Cantidad max 100 caracteres")
        '
        'Txt_password1
        '
        Me.Txt_password1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_password1.Location = New System.Drawing.Point(137, 112)
        Me.Txt_password1.MaxLength = 30
        Me.Txt_password1.Name = "Txt_password1"
        Me.Txt_password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_password1.Size = New System.Drawing.Size(185, 20)
        Me.Txt_password1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Txt_password1, "Cantidad max 30 caracteres")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(450, 25)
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
        'Chk_bloqueado
        '
        Me.Chk_bloqueado.AutoSize = True
        Me.Chk_bloqueado.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_bloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_bloqueado.Location = New System.Drawing.Point(18, 203)
        Me.Chk_bloqueado.Name = "Chk_bloqueado"
        Me.Chk_bloqueado.Size = New System.Drawing.Size(67, 16)
        Me.Chk_bloqueado.TabIndex = 8
        Me.Chk_bloqueado.Text = "Bloqueado"
        Me.Chk_bloqueado.UseVisualStyleBackColor = True
        '
        'txt_codCajeroERP
        '
        Me.txt_codCajeroERP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codCajeroERP.Location = New System.Drawing.Point(137, 173)
        Me.txt_codCajeroERP.MaxLength = 20
        Me.txt_codCajeroERP.Multiline = True
        Me.txt_codCajeroERP.Name = "txt_codCajeroERP"
        Me.txt_codCajeroERP.Size = New System.Drawing.Size(185, 17)
        Me.txt_codCajeroERP.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.txt_codCajeroERP, "Cantidad max 20 caracteres")
        '
        'Txt_VenSap
        '
        Me.Txt_VenSap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VenSap.Location = New System.Drawing.Point(137, 152)
        Me.Txt_VenSap.MaxLength = 15
        Me.Txt_VenSap.Name = "Txt_VenSap"
        Me.Txt_VenSap.Size = New System.Drawing.Size(185, 20)
        Me.Txt_VenSap.TabIndex = 138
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
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.ToolStripSeparator6, Me.ToolStripLabel1, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 292)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(450, 25)
        Me.BindingNavigator1.TabIndex = 49
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'Cbo_nivel
        '
        Me.Cbo_nivel.DisplayMember = "Text"
        Me.Cbo_nivel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_nivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_nivel.FocusHighlightEnabled = True
        Me.Cbo_nivel.FormattingEnabled = True
        Me.Cbo_nivel.ItemHeight = 12
        Me.Cbo_nivel.Location = New System.Drawing.Point(137, 133)
        Me.Cbo_nivel.Name = "Cbo_nivel"
        Me.Cbo_nivel.Size = New System.Drawing.Size(185, 18)
        Me.Cbo_nivel.TabIndex = 10
        '
        'Lbl_tipocarga
        '
        Me.Lbl_tipocarga.AutoSize = True
        Me.Lbl_tipocarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_tipocarga.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_tipocarga.Location = New System.Drawing.Point(16, 139)
        Me.Lbl_tipocarga.Name = "Lbl_tipocarga"
        Me.Lbl_tipocarga.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_tipocarga.TabIndex = 61
        Me.Lbl_tipocarga.Text = "Nivel de seguridad"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 229)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(390, 17)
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 12)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Vendedor SAP"
        '
        'Dt_FechaA
        '
        Me.Dt_FechaA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaA.Location = New System.Drawing.Point(462, 139)
        Me.Dt_FechaA.Name = "Dt_FechaA"
        Me.Dt_FechaA.Size = New System.Drawing.Size(194, 20)
        Me.Dt_FechaA.TabIndex = 144
        Me.Dt_FechaA.Visible = False
        '
        'Chk_Autoriza
        '
        Me.Chk_Autoriza.AutoSize = True
        Me.Chk_Autoriza.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Autoriza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Autoriza.Location = New System.Drawing.Point(310, 269)
        Me.Chk_Autoriza.Name = "Chk_Autoriza"
        Me.Chk_Autoriza.Size = New System.Drawing.Size(128, 16)
        Me.Chk_Autoriza.TabIndex = 145
        Me.Chk_Autoriza.Text = "Permitir modificar precios"
        Me.Chk_Autoriza.UseVisualStyleBackColor = True
        Me.Chk_Autoriza.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(323, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 146
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Chk_ActivarComision
        '
        Me.Chk_ActivarComision.AutoSize = True
        Me.Chk_ActivarComision.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ActivarComision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ActivarComision.Location = New System.Drawing.Point(18, 247)
        Me.Chk_ActivarComision.Name = "Chk_ActivarComision"
        Me.Chk_ActivarComision.Size = New System.Drawing.Size(94, 16)
        Me.Chk_ActivarComision.TabIndex = 148
        Me.Chk_ActivarComision.Text = "Activar comisión"
        Me.Chk_ActivarComision.UseVisualStyleBackColor = True
        Me.Chk_ActivarComision.Visible = False
        '
        'Lbl_VendedorSap
        '
        Me.Lbl_VendedorSap.AutoSize = True
        Me.Lbl_VendedorSap.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VendedorSap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VendedorSap.Location = New System.Drawing.Point(135, 173)
        Me.Lbl_VendedorSap.Name = "Lbl_VendedorSap"
        Me.Lbl_VendedorSap.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_VendedorSap.TabIndex = 149
        Me.Lbl_VendedorSap.Visible = False
        '
        'Cbo_Jerarquia
        '
        Me.Cbo_Jerarquia.DisplayMember = "Text"
        Me.Cbo_Jerarquia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Jerarquia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Jerarquia.FocusHighlightEnabled = True
        Me.Cbo_Jerarquia.FormattingEnabled = True
        Me.Cbo_Jerarquia.ItemHeight = 12
        Me.Cbo_Jerarquia.Location = New System.Drawing.Point(107, 133)
        Me.Cbo_Jerarquia.Name = "Cbo_Jerarquia"
        Me.Cbo_Jerarquia.Size = New System.Drawing.Size(28, 18)
        Me.Cbo_Jerarquia.TabIndex = 150
        Me.Cbo_Jerarquia.Visible = False
        '
        'Chk_visiblePassword
        '
        Me.Chk_visiblePassword.AutoSize = True
        Me.Chk_visiblePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_visiblePassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_visiblePassword.Location = New System.Drawing.Point(323, 115)
        Me.Chk_visiblePassword.Name = "Chk_visiblePassword"
        Me.Chk_visiblePassword.Size = New System.Drawing.Size(15, 14)
        Me.Chk_visiblePassword.TabIndex = 151
        Me.Chk_visiblePassword.UseVisualStyleBackColor = True
        '
        'Chk_ModificaPermisos
        '
        Me.Chk_ModificaPermisos.AutoSize = True
        Me.Chk_ModificaPermisos.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ModificaPermisos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_ModificaPermisos.Location = New System.Drawing.Point(18, 225)
        Me.Chk_ModificaPermisos.Name = "Chk_ModificaPermisos"
        Me.Chk_ModificaPermisos.Size = New System.Drawing.Size(136, 16)
        Me.Chk_ModificaPermisos.TabIndex = 152
        Me.Chk_ModificaPermisos.Text = "Permitir modificar permisos"
        Me.Chk_ModificaPermisos.UseVisualStyleBackColor = True
        '
        'Btn_BusVenSap
        '
        Me.Btn_BusVenSap.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusVenSap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BusVenSap.Location = New System.Drawing.Point(323, 152)
        Me.Btn_BusVenSap.Name = "Btn_BusVenSap"
        Me.Btn_BusVenSap.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BusVenSap.TabIndex = 139
        Me.Btn_BusVenSap.UseVisualStyleBackColor = True
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Busqueda.Location = New System.Drawing.Point(323, 37)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 57
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 12)
        Me.Label2.TabIndex = 157
        Me.Label2.Text = "Cod. Cajero ERP"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(135, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 155
        Me.Label3.Visible = False
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(344, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 20)
        Me.Button2.TabIndex = 158
        Me.Button2.Text = "Imp. etiqueta"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Frm_Usuarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(450, 317)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txt_codCajeroERP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Chk_ModificaPermisos)
        Me.Controls.Add(Me.Chk_visiblePassword)
        Me.Controls.Add(Me.Cbo_Jerarquia)
        Me.Controls.Add(Me.Lbl_VendedorSap)
        Me.Controls.Add(Me.Chk_ActivarComision)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Chk_Autoriza)
        Me.Controls.Add(Me.Dt_FechaA)
        Me.Controls.Add(Me.Btn_BusVenSap)
        Me.Controls.Add(Me.Txt_VenSap)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cbo_nivel)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Lbl_tipocarga)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Chk_bloqueado)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_password1)
        Me.Controls.Add(Me.Txt_correo)
        Me.Controls.Add(Me.Txt_telefono)
        Me.Controls.Add(Me.Lbl_correo)
        Me.Controls.Add(Me.Lbl_telefono)
        Me.Controls.Add(Me.Txt_nombre)
        Me.Controls.Add(Me.Txt_idusuario)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Lbl_idusuario)
        Me.Controls.Add(Me.Lbl_password1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(466, 356)
        Me.MinimumSize = New System.Drawing.Size(466, 356)
        Me.Name = "Frm_Usuarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Usuarios"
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
    Friend WithEvents Lbl_idusuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Txt_idusuario As System.Windows.Forms.TextBox
    Friend WithEvents Txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_password1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_telefono As System.Windows.Forms.Label
    Friend WithEvents Lbl_correo As System.Windows.Forms.Label
    Friend WithEvents Txt_telefono As System.Windows.Forms.TextBox
    Friend WithEvents Txt_correo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_password1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_bloqueado As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents Cbo_nivel As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Lbl_tipocarga As System.Windows.Forms.Label
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_VenSap As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BusVenSap As System.Windows.Forms.Button
    Friend WithEvents Dt_FechaA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Chk_Autoriza As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Chk_ActivarComision As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_VendedorSap As System.Windows.Forms.Label
    Friend WithEvents Cbo_Jerarquia As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Chk_visiblePassword As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ModificaPermisos As System.Windows.Forms.CheckBox
    Friend WithEvents txt_codCajeroERP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
