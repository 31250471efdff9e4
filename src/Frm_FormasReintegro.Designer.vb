<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FormasReintegro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FormasReintegro))
        Me.Lbl_idusuario = New System.Windows.Forms.Label()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Txt_codfpago = New System.Windows.Forms.TextBox()
        Me.Txt_descripcion = New System.Windows.Forms.TextBox()
        Me.Lbl_Islr = New System.Windows.Forms.Label()
        Me.Lbl_tipo = New System.Windows.Forms.Label()
        Me.Lbl_ctasap = New System.Windows.Forms.Label()
        Me.Txt_CodCtaSAP = New System.Windows.Forms.TextBox()
        Me.Txt_ISLR = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_activo = New System.Windows.Forms.CheckBox()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_PorcDBancario = New System.Windows.Forms.TextBox()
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
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CtaSAP = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cbo_formapago = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Lbl_CuentaSap = New System.Windows.Forms.Label()
        Me.Cbo_Moneda = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Lbl_idusuario.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idusuario.TabIndex = 0
        Me.Lbl_idusuario.Text = "Código"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(15, 61)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_nombre.TabIndex = 1
        Me.Lbl_nombre.Text = "Descripción"
        '
        'Txt_codfpago
        '
        Me.Txt_codfpago.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_codfpago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_codfpago.Location = New System.Drawing.Point(137, 37)
        Me.Txt_codfpago.MaxLength = 15
        Me.Txt_codfpago.Name = "Txt_codfpago"
        Me.Txt_codfpago.Size = New System.Drawing.Size(185, 20)
        Me.Txt_codfpago.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_codfpago, "Cantidad max 15 caracteres")
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_descripcion.Location = New System.Drawing.Point(137, 58)
        Me.Txt_descripcion.MaxLength = 70
        Me.Txt_descripcion.Multiline = True
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(185, 17)
        Me.Txt_descripcion.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_descripcion, "Cantidad max 70 caracteres")
        '
        'Lbl_Islr
        '
        Me.Lbl_Islr.AutoSize = True
        Me.Lbl_Islr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Islr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Islr.Location = New System.Drawing.Point(15, 156)
        Me.Lbl_Islr.Name = "Lbl_Islr"
        Me.Lbl_Islr.Size = New System.Drawing.Size(57, 13)
        Me.Lbl_Islr.TabIndex = 4
        Me.Lbl_Islr.Text = "Porc. ISLR"
        Me.Lbl_Islr.Visible = False
        '
        'Lbl_tipo
        '
        Me.Lbl_tipo.AutoSize = True
        Me.Lbl_tipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_tipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_tipo.Location = New System.Drawing.Point(15, 79)
        Me.Lbl_tipo.Name = "Lbl_tipo"
        Me.Lbl_tipo.Size = New System.Drawing.Size(99, 13)
        Me.Lbl_tipo.TabIndex = 5
        Me.Lbl_tipo.Text = "Tipo forma reintegro"
        '
        'Lbl_ctasap
        '
        Me.Lbl_ctasap.AutoSize = True
        Me.Lbl_ctasap.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_ctasap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ctasap.Location = New System.Drawing.Point(15, 116)
        Me.Lbl_ctasap.Name = "Lbl_ctasap"
        Me.Lbl_ctasap.Size = New System.Drawing.Size(65, 13)
        Me.Lbl_ctasap.TabIndex = 8
        Me.Lbl_ctasap.Text = "Cuenta SAP"
        '
        'Txt_CodCtaSAP
        '
        Me.Txt_CodCtaSAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodCtaSAP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodCtaSAP.Location = New System.Drawing.Point(137, 113)
        Me.Txt_CodCtaSAP.MaxLength = 100
        Me.Txt_CodCtaSAP.Multiline = True
        Me.Txt_CodCtaSAP.Name = "Txt_CodCtaSAP"
        Me.Txt_CodCtaSAP.ReadOnly = True
        Me.Txt_CodCtaSAP.Size = New System.Drawing.Size(185, 17)
        Me.Txt_CodCtaSAP.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Txt_CodCtaSAP, "Cantidad max 100 caracteres")
        '
        'Txt_ISLR
        '
        Me.Txt_ISLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_ISLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ISLR.Location = New System.Drawing.Point(137, 152)
        Me.Txt_ISLR.MaxLength = 10
        Me.Txt_ISLR.Name = "Txt_ISLR"
        Me.Txt_ISLR.Size = New System.Drawing.Size(78, 20)
        Me.Txt_ISLR.TabIndex = 4
        Me.Txt_ISLR.Text = "0"
        Me.Txt_ISLR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_ISLR, "Cantidad max 30 caracteres")
        Me.Txt_ISLR.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(365, 25)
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
        'Chk_activo
        '
        Me.Chk_activo.AutoSize = True
        Me.Chk_activo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_activo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_activo.Location = New System.Drawing.Point(18, 200)
        Me.Chk_activo.Name = "Chk_activo"
        Me.Chk_activo.Size = New System.Drawing.Size(67, 16)
        Me.Chk_activo.TabIndex = 6
        Me.Chk_activo.Text = "Bloqueado"
        Me.Chk_activo.UseVisualStyleBackColor = True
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
        'Txt_PorcDBancario
        '
        Me.Txt_PorcDBancario.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_PorcDBancario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcDBancario.Location = New System.Drawing.Point(137, 173)
        Me.Txt_PorcDBancario.MaxLength = 10
        Me.Txt_PorcDBancario.Name = "Txt_PorcDBancario"
        Me.Txt_PorcDBancario.Size = New System.Drawing.Size(78, 20)
        Me.Txt_PorcDBancario.TabIndex = 5
        Me.Txt_PorcDBancario.Text = "0"
        Me.Txt_PorcDBancario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_PorcDBancario, "Cantidad max 30 caracteres")
        Me.Txt_PorcDBancario.Visible = False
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
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 221)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(365, 25)
        Me.BindingNavigator1.TabIndex = 49
        Me.BindingNavigator1.Text = "BindingNavigator1"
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
        'Btn_CtaSAP
        '
        Me.Btn_CtaSAP.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_CtaSAP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CtaSAP.Location = New System.Drawing.Point(322, 111)
        Me.Btn_CtaSAP.Name = "Btn_CtaSAP"
        Me.Btn_CtaSAP.Size = New System.Drawing.Size(20, 19)
        Me.Btn_CtaSAP.TabIndex = 145
        Me.Btn_CtaSAP.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(15, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "Porc. débito bancario"
        Me.Label2.Visible = False
        '
        'Cbo_formapago
        '
        Me.Cbo_formapago.DisplayMember = "Text"
        Me.Cbo_formapago.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_formapago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_formapago.FocusHighlightEnabled = True
        Me.Cbo_formapago.FormattingEnabled = True
        Me.Cbo_formapago.ItemHeight = 12
        Me.Cbo_formapago.Location = New System.Drawing.Point(137, 75)
        Me.Cbo_formapago.Name = "Cbo_formapago"
        Me.Cbo_formapago.Size = New System.Drawing.Size(185, 18)
        Me.Cbo_formapago.TabIndex = 2
        '
        'Lbl_CuentaSap
        '
        Me.Lbl_CuentaSap.AutoSize = True
        Me.Lbl_CuentaSap.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_CuentaSap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CuentaSap.Location = New System.Drawing.Point(134, 136)
        Me.Lbl_CuentaSap.Name = "Lbl_CuentaSap"
        Me.Lbl_CuentaSap.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_CuentaSap.TabIndex = 147
        '
        'Cbo_Moneda
        '
        Me.Cbo_Moneda.DisplayMember = "Text"
        Me.Cbo_Moneda.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Moneda.FocusHighlightEnabled = True
        Me.Cbo_Moneda.FormattingEnabled = True
        Me.Cbo_Moneda.ItemHeight = 12
        Me.Cbo_Moneda.Location = New System.Drawing.Point(137, 94)
        Me.Cbo_Moneda.Name = "Cbo_Moneda"
        Me.Cbo_Moneda.Size = New System.Drawing.Size(185, 18)
        Me.Cbo_Moneda.TabIndex = 148
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Moneda"
        '
        'Frm_FormasReintegro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(365, 246)
        Me.Controls.Add(Me.Cbo_Moneda)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_CuentaSap)
        Me.Controls.Add(Me.Cbo_formapago)
        Me.Controls.Add(Me.Txt_PorcDBancario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn_CtaSAP)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Chk_activo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_ISLR)
        Me.Controls.Add(Me.Txt_CodCtaSAP)
        Me.Controls.Add(Me.Lbl_ctasap)
        Me.Controls.Add(Me.Lbl_tipo)
        Me.Controls.Add(Me.Txt_descripcion)
        Me.Controls.Add(Me.Txt_codfpago)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Lbl_idusuario)
        Me.Controls.Add(Me.Lbl_Islr)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(381, 285)
        Me.MinimumSize = New System.Drawing.Size(381, 285)
        Me.Name = "Frm_FormasReintegro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formas reintegro"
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
    Friend WithEvents Txt_codfpago As System.Windows.Forms.TextBox
    Friend WithEvents Txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Islr As System.Windows.Forms.Label
    Friend WithEvents Lbl_tipo As System.Windows.Forms.Label
    Friend WithEvents Lbl_ctasap As System.Windows.Forms.Label
    Friend WithEvents Txt_CodCtaSAP As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ISLR As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_activo As System.Windows.Forms.CheckBox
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
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Btn_CtaSAP As System.Windows.Forms.Button
    Friend WithEvents Txt_PorcDBancario As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cbo_formapago As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Lbl_CuentaSap As Label
    Friend WithEvents Cbo_Moneda As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As Label
End Class
