<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CtaMerchant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CtaMerchant))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CtaSAP = New System.Windows.Forms.Button()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Txt_CodCtaSAP = New System.Windows.Forms.TextBox()
        Me.Lbl_ctasap = New System.Windows.Forms.Label()
        Me.Txt_CodAfiliacion = New System.Windows.Forms.TextBox()
        Me.Txt_codigo = New System.Windows.Forms.TextBox()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Lbl_idusuario = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Descripcion = New System.Windows.Forms.Label()
        Me.Txt_nombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cbo_Banco = New System.Windows.Forms.ComboBox()
        Me.Cbo_Moneda = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_tarjeta = New System.Windows.Forms.Label()
        Me.btn_tarjeta = New System.Windows.Forms.Button()
        Me.Txt_tarjeta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_CuentaBanco = New System.Windows.Forms.Label()
        Me.btn_cuentaBancaria = New System.Windows.Forms.Button()
        Me.txt_cuentaBancaria = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_caja = New System.Windows.Forms.Button()
        Me.txt_caja = New System.Windows.Forms.TextBox()
        Me.lbl_caja1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_caja = New System.Windows.Forms.Label()
        Me.lbl_banco = New System.Windows.Forms.Label()
        Me.btn_banco = New System.Windows.Forms.Button()
        Me.txt_banco = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_PorcDebitoBancario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_ISLR = New System.Windows.Forms.TextBox()
        Me.Lbl_Islr = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cbo_TipoFormaPagoMerchant = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Cbo_TipoTarjeta = New System.Windows.Forms.ComboBox()
        Me.Cbo_FormaPagoERP = New System.Windows.Forms.ComboBox()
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(442, 25)
        Me.ToolStrip1.TabIndex = 41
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
        'Btn_CtaSAP
        '
        Me.Btn_CtaSAP.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_CtaSAP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CtaSAP.Location = New System.Drawing.Point(351, 231)
        Me.Btn_CtaSAP.Name = "Btn_CtaSAP"
        Me.Btn_CtaSAP.Size = New System.Drawing.Size(20, 19)
        Me.Btn_CtaSAP.TabIndex = 153
        Me.Btn_CtaSAP.UseVisualStyleBackColor = True
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Busqueda.Location = New System.Drawing.Point(224, 37)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 152
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Txt_CodCtaSAP
        '
        Me.Txt_CodCtaSAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_CodCtaSAP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodCtaSAP.Location = New System.Drawing.Point(117, 230)
        Me.Txt_CodCtaSAP.MaxLength = 100
        Me.Txt_CodCtaSAP.Name = "Txt_CodCtaSAP"
        Me.Txt_CodCtaSAP.ReadOnly = True
        Me.Txt_CodCtaSAP.Size = New System.Drawing.Size(233, 20)
        Me.Txt_CodCtaSAP.TabIndex = 150
        '
        'Lbl_ctasap
        '
        Me.Lbl_ctasap.AutoSize = True
        Me.Lbl_ctasap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Lbl_ctasap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ctasap.Location = New System.Drawing.Point(5, 233)
        Me.Lbl_ctasap.Name = "Lbl_ctasap"
        Me.Lbl_ctasap.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_ctasap.TabIndex = 151
        Me.Lbl_ctasap.Text = "Cuenta ERP"
        '
        'Txt_CodAfiliacion
        '
        Me.Txt_CodAfiliacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodAfiliacion.Location = New System.Drawing.Point(117, 79)
        Me.Txt_CodAfiliacion.MaxLength = 70
        Me.Txt_CodAfiliacion.Name = "Txt_CodAfiliacion"
        Me.Txt_CodAfiliacion.Size = New System.Drawing.Size(185, 20)
        Me.Txt_CodAfiliacion.TabIndex = 148
        '
        'Txt_codigo
        '
        Me.Txt_codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_codigo.Location = New System.Drawing.Point(117, 37)
        Me.Txt_codigo.MaxLength = 15
        Me.Txt_codigo.Name = "Txt_codigo"
        Me.Txt_codigo.ReadOnly = True
        Me.Txt_codigo.Size = New System.Drawing.Size(107, 20)
        Me.Txt_codigo.TabIndex = 146
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(5, 82)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(99, 13)
        Me.Lbl_nombre.TabIndex = 149
        Me.Lbl_nombre.Text = "Código de afiliación"
        '
        'Lbl_idusuario
        '
        Me.Lbl_idusuario.AutoSize = True
        Me.Lbl_idusuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Lbl_idusuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idusuario.Location = New System.Drawing.Point(5, 40)
        Me.Lbl_idusuario.Name = "Lbl_idusuario"
        Me.Lbl_idusuario.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idusuario.TabIndex = 147
        Me.Lbl_idusuario.Text = "Código"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.ToolStripSeparator6, Me.ToolStripLabel1, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 485)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(442, 25)
        Me.BindingNavigator1.TabIndex = 154
        Me.BindingNavigator1.Text = "BindingNavigator1"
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
        'Timer1
        '
        '
        'Lbl_Descripcion
        '
        Me.Lbl_Descripcion.AutoSize = True
        Me.Lbl_Descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Lbl_Descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Descripcion.Location = New System.Drawing.Point(117, 253)
        Me.Lbl_Descripcion.Name = "Lbl_Descripcion"
        Me.Lbl_Descripcion.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Descripcion.TabIndex = 157
        '
        'Txt_nombre
        '
        Me.Txt_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_nombre.Location = New System.Drawing.Point(117, 58)
        Me.Txt_nombre.MaxLength = 70
        Me.Txt_nombre.Name = "Txt_nombre"
        Me.Txt_nombre.Size = New System.Drawing.Size(254, 20)
        Me.Txt_nombre.TabIndex = 159
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Nombre"
        '
        'Cbo_Banco
        '
        Me.Cbo_Banco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Banco.FormattingEnabled = True
        Me.Cbo_Banco.Location = New System.Drawing.Point(117, 100)
        Me.Cbo_Banco.Name = "Cbo_Banco"
        Me.Cbo_Banco.Size = New System.Drawing.Size(254, 21)
        Me.Cbo_Banco.TabIndex = 161
        '
        'Cbo_Moneda
        '
        Me.Cbo_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Moneda.FormattingEnabled = True
        Me.Cbo_Moneda.Location = New System.Drawing.Point(117, 122)
        Me.Cbo_Moneda.Name = "Cbo_Moneda"
        Me.Cbo_Moneda.Size = New System.Drawing.Size(121, 21)
        Me.Cbo_Moneda.TabIndex = 162
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "Banco afiliado"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "Moneda"
        '
        'Lbl_tarjeta
        '
        Me.Lbl_tarjeta.AutoSize = True
        Me.Lbl_tarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_tarjeta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_tarjeta.Location = New System.Drawing.Point(117, 448)
        Me.Lbl_tarjeta.Name = "Lbl_tarjeta"
        Me.Lbl_tarjeta.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_tarjeta.TabIndex = 175
        '
        'btn_tarjeta
        '
        Me.btn_tarjeta.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_tarjeta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_tarjeta.Location = New System.Drawing.Point(351, 425)
        Me.btn_tarjeta.Name = "btn_tarjeta"
        Me.btn_tarjeta.Size = New System.Drawing.Size(20, 19)
        Me.btn_tarjeta.TabIndex = 174
        Me.btn_tarjeta.UseVisualStyleBackColor = True
        '
        'Txt_tarjeta
        '
        Me.Txt_tarjeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_tarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_tarjeta.Location = New System.Drawing.Point(117, 424)
        Me.Txt_tarjeta.MaxLength = 100
        Me.Txt_tarjeta.Multiline = True
        Me.Txt_tarjeta.Name = "Txt_tarjeta"
        Me.Txt_tarjeta.ReadOnly = True
        Me.Txt_tarjeta.Size = New System.Drawing.Size(233, 20)
        Me.Txt_tarjeta.TabIndex = 172
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 428)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Tarjeta"
        '
        'Lbl_CuentaBanco
        '
        Me.Lbl_CuentaBanco.AutoSize = True
        Me.Lbl_CuentaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_CuentaBanco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CuentaBanco.Location = New System.Drawing.Point(117, 407)
        Me.Lbl_CuentaBanco.Name = "Lbl_CuentaBanco"
        Me.Lbl_CuentaBanco.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_CuentaBanco.TabIndex = 171
        '
        'btn_cuentaBancaria
        '
        Me.btn_cuentaBancaria.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_cuentaBancaria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_cuentaBancaria.Location = New System.Drawing.Point(351, 384)
        Me.btn_cuentaBancaria.Name = "btn_cuentaBancaria"
        Me.btn_cuentaBancaria.Size = New System.Drawing.Size(20, 19)
        Me.btn_cuentaBancaria.TabIndex = 170
        Me.btn_cuentaBancaria.UseVisualStyleBackColor = True
        '
        'txt_cuentaBancaria
        '
        Me.txt_cuentaBancaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_cuentaBancaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cuentaBancaria.Location = New System.Drawing.Point(117, 383)
        Me.txt_cuentaBancaria.MaxLength = 100
        Me.txt_cuentaBancaria.Multiline = True
        Me.txt_cuentaBancaria.Name = "txt_cuentaBancaria"
        Me.txt_cuentaBancaria.ReadOnly = True
        Me.txt_cuentaBancaria.Size = New System.Drawing.Size(233, 20)
        Me.txt_cuentaBancaria.TabIndex = 168
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 387)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Cuenta Bancaria"
        '
        'btn_caja
        '
        Me.btn_caja.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_caja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_caja.Location = New System.Drawing.Point(351, 302)
        Me.btn_caja.Name = "btn_caja"
        Me.btn_caja.Size = New System.Drawing.Size(20, 19)
        Me.btn_caja.TabIndex = 211
        Me.btn_caja.UseVisualStyleBackColor = True
        '
        'txt_caja
        '
        Me.txt_caja.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_caja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caja.Location = New System.Drawing.Point(117, 301)
        Me.txt_caja.MaxLength = 100
        Me.txt_caja.Multiline = True
        Me.txt_caja.Name = "txt_caja"
        Me.txt_caja.ReadOnly = True
        Me.txt_caja.Size = New System.Drawing.Size(233, 20)
        Me.txt_caja.TabIndex = 209
        '
        'lbl_caja1
        '
        Me.lbl_caja1.AutoSize = True
        Me.lbl_caja1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_caja1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_caja1.Location = New System.Drawing.Point(5, 305)
        Me.lbl_caja1.Name = "lbl_caja1"
        Me.lbl_caja1.Size = New System.Drawing.Size(28, 13)
        Me.lbl_caja1.TabIndex = 210
        Me.lbl_caja1.Text = "Caja"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 278)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "Tipo forma pago ERP"
        '
        'lbl_caja
        '
        Me.lbl_caja.AutoSize = True
        Me.lbl_caja.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_caja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_caja.Location = New System.Drawing.Point(117, 326)
        Me.lbl_caja.Name = "lbl_caja"
        Me.lbl_caja.Size = New System.Drawing.Size(0, 13)
        Me.lbl_caja.TabIndex = 206
        '
        'lbl_banco
        '
        Me.lbl_banco.AutoSize = True
        Me.lbl_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_banco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_banco.Location = New System.Drawing.Point(117, 366)
        Me.lbl_banco.Name = "lbl_banco"
        Me.lbl_banco.Size = New System.Drawing.Size(0, 13)
        Me.lbl_banco.TabIndex = 205
        '
        'btn_banco
        '
        Me.btn_banco.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_banco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_banco.Location = New System.Drawing.Point(351, 343)
        Me.btn_banco.Name = "btn_banco"
        Me.btn_banco.Size = New System.Drawing.Size(20, 19)
        Me.btn_banco.TabIndex = 203
        Me.btn_banco.UseVisualStyleBackColor = True
        '
        'txt_banco
        '
        Me.txt_banco.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_banco.Location = New System.Drawing.Point(117, 342)
        Me.txt_banco.MaxLength = 100
        Me.txt_banco.Multiline = True
        Me.txt_banco.Name = "txt_banco"
        Me.txt_banco.ReadOnly = True
        Me.txt_banco.Size = New System.Drawing.Size(233, 20)
        Me.txt_banco.TabIndex = 201
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(5, 346)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 202
        Me.Label8.Text = "Banco"
        '
        'Txt_PorcDebitoBancario
        '
        Me.Txt_PorcDebitoBancario.BackColor = System.Drawing.Color.White
        Me.Txt_PorcDebitoBancario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PorcDebitoBancario.Location = New System.Drawing.Point(117, 209)
        Me.Txt_PorcDebitoBancario.MaxLength = 10
        Me.Txt_PorcDebitoBancario.Name = "Txt_PorcDebitoBancario"
        Me.Txt_PorcDebitoBancario.Size = New System.Drawing.Size(78, 20)
        Me.Txt_PorcDebitoBancario.TabIndex = 214
        Me.Txt_PorcDebitoBancario.Text = "0,00"
        Me.Txt_PorcDebitoBancario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 215
        Me.Label4.Text = "Porc. Débito Bancario"
        '
        'Txt_ISLR
        '
        Me.Txt_ISLR.BackColor = System.Drawing.Color.White
        Me.Txt_ISLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ISLR.Location = New System.Drawing.Point(117, 188)
        Me.Txt_ISLR.MaxLength = 10
        Me.Txt_ISLR.Name = "Txt_ISLR"
        Me.Txt_ISLR.Size = New System.Drawing.Size(78, 20)
        Me.Txt_ISLR.TabIndex = 212
        Me.Txt_ISLR.Text = "0,00"
        Me.Txt_ISLR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Islr
        '
        Me.Lbl_Islr.AutoSize = True
        Me.Lbl_Islr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Islr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Islr.Location = New System.Drawing.Point(5, 192)
        Me.Lbl_Islr.Name = "Lbl_Islr"
        Me.Lbl_Islr.Size = New System.Drawing.Size(57, 13)
        Me.Lbl_Islr.TabIndex = 213
        Me.Lbl_Islr.Text = "Porc. ISLR"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(5, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "Tipo Forma de Pago"
        '
        'Cbo_TipoFormaPagoMerchant
        '
        Me.Cbo_TipoFormaPagoMerchant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoFormaPagoMerchant.FormattingEnabled = True
        Me.Cbo_TipoFormaPagoMerchant.Location = New System.Drawing.Point(117, 144)
        Me.Cbo_TipoFormaPagoMerchant.Name = "Cbo_TipoFormaPagoMerchant"
        Me.Cbo_TipoFormaPagoMerchant.Size = New System.Drawing.Size(160, 21)
        Me.Cbo_TipoFormaPagoMerchant.TabIndex = 216
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(5, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 219
        Me.Label10.Text = "Tipo de Tarjeta"
        '
        'Cbo_TipoTarjeta
        '
        Me.Cbo_TipoTarjeta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoTarjeta.FormattingEnabled = True
        Me.Cbo_TipoTarjeta.Location = New System.Drawing.Point(117, 166)
        Me.Cbo_TipoTarjeta.Name = "Cbo_TipoTarjeta"
        Me.Cbo_TipoTarjeta.Size = New System.Drawing.Size(121, 21)
        Me.Cbo_TipoTarjeta.TabIndex = 218
        '
        'Cbo_FormaPagoERP
        '
        Me.Cbo_FormaPagoERP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormaPagoERP.FormattingEnabled = True
        Me.Cbo_FormaPagoERP.Location = New System.Drawing.Point(117, 274)
        Me.Cbo_FormaPagoERP.Name = "Cbo_FormaPagoERP"
        Me.Cbo_FormaPagoERP.Size = New System.Drawing.Size(185, 21)
        Me.Cbo_FormaPagoERP.TabIndex = 220
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 283)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(442, 17)
        Me.Mensaje.TabIndex = 221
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
        'Frm_CtaMerchant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(442, 510)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Cbo_FormaPagoERP)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Cbo_TipoTarjeta)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Cbo_TipoFormaPagoMerchant)
        Me.Controls.Add(Me.Txt_PorcDebitoBancario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_ISLR)
        Me.Controls.Add(Me.Lbl_Islr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cbo_Moneda)
        Me.Controls.Add(Me.Cbo_Banco)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_nombre)
        Me.Controls.Add(Me.Lbl_Descripcion)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Btn_CtaSAP)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_CodCtaSAP)
        Me.Controls.Add(Me.Lbl_ctasap)
        Me.Controls.Add(Me.Txt_CodAfiliacion)
        Me.Controls.Add(Me.Txt_codigo)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Lbl_idusuario)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btn_caja)
        Me.Controls.Add(Me.txt_caja)
        Me.Controls.Add(Me.lbl_caja1)
        Me.Controls.Add(Me.lbl_caja)
        Me.Controls.Add(Me.lbl_banco)
        Me.Controls.Add(Me.btn_banco)
        Me.Controls.Add(Me.txt_banco)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_tarjeta)
        Me.Controls.Add(Me.btn_tarjeta)
        Me.Controls.Add(Me.Txt_tarjeta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_CuentaBanco)
        Me.Controls.Add(Me.btn_cuentaBancaria)
        Me.Controls.Add(Me.txt_cuentaBancaria)
        Me.Controls.Add(Me.Label6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(458, 549)
        Me.Name = "Frm_CtaMerchant"
        Me.Text = "Código cuenta"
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
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_CtaSAP As System.Windows.Forms.Button
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents Txt_CodCtaSAP As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ctasap As System.Windows.Forms.Label
    Friend WithEvents Txt_CodAfiliacion As System.Windows.Forms.TextBox
    Friend WithEvents Txt_codigo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Lbl_idusuario As System.Windows.Forms.Label
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Descripcion As System.Windows.Forms.Label
    Friend WithEvents Txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Banco As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_tarjeta As System.Windows.Forms.Label
    Friend WithEvents btn_tarjeta As System.Windows.Forms.Button
    Friend WithEvents Txt_tarjeta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CuentaBanco As System.Windows.Forms.Label
    Friend WithEvents btn_cuentaBancaria As System.Windows.Forms.Button
    Friend WithEvents txt_cuentaBancaria As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_caja As System.Windows.Forms.Button
    Friend WithEvents txt_caja As System.Windows.Forms.TextBox
    Friend WithEvents lbl_caja1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_caja As System.Windows.Forms.Label
    Friend WithEvents lbl_banco As System.Windows.Forms.Label
    Friend WithEvents btn_banco As System.Windows.Forms.Button
    Friend WithEvents txt_banco As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_PorcDebitoBancario As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_ISLR As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Islr As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cbo_TipoFormaPagoMerchant As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cbo_TipoTarjeta As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_FormaPagoERP As System.Windows.Forms.ComboBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
End Class
