<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CambioDePrecio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CambioDePrecio))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_Preliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasiva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_Codigo = New System.Windows.Forms.Label()
        Me.cmb_ListaPrecio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_BuscarDepartamento = New System.Windows.Forms.Button()
        Me.txt_Departamento = New System.Windows.Forms.TextBox()
        Me.btn_BuscarGrupo = New System.Windows.Forms.Button()
        Me.txt_Grupo = New System.Windows.Forms.TextBox()
        Me.btn_BuscarSubGrupo = New System.Windows.Forms.Button()
        Me.txt_SubGrupo = New System.Windows.Forms.TextBox()
        Me.btn_BuscarMarca = New System.Windows.Forms.Button()
        Me.txt_Marca = New System.Windows.Forms.TextBox()
        Me.txt_Busqueda = New System.Windows.Forms.TextBox()
        Me.grd_Datos = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Rb_PorPorcentaje = New System.Windows.Forms.RadioButton()
        Me.Rb_PorPrecio = New System.Windows.Forms.RadioButton()
        Me.Txt_Porcentaje = New System.Windows.Forms.TextBox()
        Me.btn_BorrarDepartamento = New System.Windows.Forms.Button()
        Me.btn_BorrarGrupo = New System.Windows.Forms.Button()
        Me.btn_BorrarSubGrupo = New System.Windows.Forms.Button()
        Me.btn_BorrarMarca = New System.Windows.Forms.Button()
        Me.Btn_CPPorcentaje = New System.Windows.Forms.Button()
        Me.Txt_Precio = New System.Windows.Forms.TextBox()
        Me.Btn_CPPrecio = New System.Windows.Forms.Button()
        Me.chk_Todas = New System.Windows.Forms.CheckBox()
        Me.cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.Btn_Aceptar = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rd_CPIndividual = New System.Windows.Forms.RadioButton()
        Me.Rd_CPMasivo = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Txt_MargenGanancia = New System.Windows.Forms.TextBox()
        Me.Rb_PorMargenGanancia = New System.Windows.Forms.RadioButton()
        Me.Btn_CPMargenGanancia = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.Btn_Guardar, Me.ToolStripSeparator4, Me.Btn_Cancelar, Me.ToolStripSeparator5, Me.btn_Preliminar, Me.ToolStripSeparator9, Me.Btn_CargaMasiva, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 27)
        Me.ToolStrip1.TabIndex = 352
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'btn_Preliminar
        '
        Me.btn_Preliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Preliminar.Image = My.Resources.Resources.NotaCredito
        Me.btn_Preliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_Preliminar.Name = "btn_Preliminar"
        Me.btn_Preliminar.Size = New System.Drawing.Size(111, 24)
        Me.btn_Preliminar.Text = "Ver Preliminar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.ToolStripLabel8, Me.ToolStripSeparator16})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 607)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1008, 25)
        Me.BindingNavigator1.TabIndex = 353
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel3.Text = "F2:&Guardar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel1.Text = "F3:&Buscar"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel7.Text = "F4:&Cancelar"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'Lbl_Codigo
        '
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(12, 44)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_Codigo.TabIndex = 354
        Me.Lbl_Codigo.Text = "Lista de precios"
        '
        'cmb_ListaPrecio
        '
        Me.cmb_ListaPrecio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ListaPrecio.FormattingEnabled = True
        Me.cmb_ListaPrecio.Location = New System.Drawing.Point(112, 40)
        Me.cmb_ListaPrecio.Name = "cmb_ListaPrecio"
        Me.cmb_ListaPrecio.Size = New System.Drawing.Size(310, 21)
        Me.cmb_ListaPrecio.TabIndex = 356
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 357
        Me.Label2.Text = "Departamento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 358
        Me.Label3.Text = "Grupo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 359
        Me.Label4.Text = "Subgrupo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 360
        Me.Label5.Text = "Marca"
        '
        'btn_BuscarDepartamento
        '
        Me.btn_BuscarDepartamento.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_BuscarDepartamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BuscarDepartamento.Location = New System.Drawing.Point(206, 20)
        Me.btn_BuscarDepartamento.Name = "btn_BuscarDepartamento"
        Me.btn_BuscarDepartamento.Size = New System.Drawing.Size(20, 19)
        Me.btn_BuscarDepartamento.TabIndex = 366
        Me.btn_BuscarDepartamento.UseVisualStyleBackColor = True
        '
        'txt_Departamento
        '
        Me.txt_Departamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_Departamento.Enabled = False
        Me.txt_Departamento.Location = New System.Drawing.Point(86, 20)
        Me.txt_Departamento.MaxLength = 15
        Me.txt_Departamento.Name = "txt_Departamento"
        Me.txt_Departamento.ReadOnly = True
        Me.txt_Departamento.Size = New System.Drawing.Size(120, 20)
        Me.txt_Departamento.TabIndex = 365
        '
        'btn_BuscarGrupo
        '
        Me.btn_BuscarGrupo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_BuscarGrupo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BuscarGrupo.Location = New System.Drawing.Point(206, 41)
        Me.btn_BuscarGrupo.Name = "btn_BuscarGrupo"
        Me.btn_BuscarGrupo.Size = New System.Drawing.Size(20, 19)
        Me.btn_BuscarGrupo.TabIndex = 368
        Me.btn_BuscarGrupo.UseVisualStyleBackColor = True
        '
        'txt_Grupo
        '
        Me.txt_Grupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_Grupo.Enabled = False
        Me.txt_Grupo.Location = New System.Drawing.Point(86, 41)
        Me.txt_Grupo.MaxLength = 15
        Me.txt_Grupo.Name = "txt_Grupo"
        Me.txt_Grupo.ReadOnly = True
        Me.txt_Grupo.Size = New System.Drawing.Size(120, 20)
        Me.txt_Grupo.TabIndex = 367
        '
        'btn_BuscarSubGrupo
        '
        Me.btn_BuscarSubGrupo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_BuscarSubGrupo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BuscarSubGrupo.Location = New System.Drawing.Point(206, 62)
        Me.btn_BuscarSubGrupo.Name = "btn_BuscarSubGrupo"
        Me.btn_BuscarSubGrupo.Size = New System.Drawing.Size(20, 19)
        Me.btn_BuscarSubGrupo.TabIndex = 370
        Me.btn_BuscarSubGrupo.UseVisualStyleBackColor = True
        '
        'txt_SubGrupo
        '
        Me.txt_SubGrupo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_SubGrupo.Enabled = False
        Me.txt_SubGrupo.Location = New System.Drawing.Point(86, 62)
        Me.txt_SubGrupo.MaxLength = 15
        Me.txt_SubGrupo.Name = "txt_SubGrupo"
        Me.txt_SubGrupo.ReadOnly = True
        Me.txt_SubGrupo.Size = New System.Drawing.Size(120, 20)
        Me.txt_SubGrupo.TabIndex = 369
        '
        'btn_BuscarMarca
        '
        Me.btn_BuscarMarca.BackgroundImage = My.Resources.Resources.Lupa2
        Me.btn_BuscarMarca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BuscarMarca.Location = New System.Drawing.Point(206, 83)
        Me.btn_BuscarMarca.Name = "btn_BuscarMarca"
        Me.btn_BuscarMarca.Size = New System.Drawing.Size(20, 19)
        Me.btn_BuscarMarca.TabIndex = 372
        Me.btn_BuscarMarca.UseVisualStyleBackColor = True
        '
        'txt_Marca
        '
        Me.txt_Marca.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_Marca.Enabled = False
        Me.txt_Marca.Location = New System.Drawing.Point(86, 83)
        Me.txt_Marca.MaxLength = 15
        Me.txt_Marca.Name = "txt_Marca"
        Me.txt_Marca.ReadOnly = True
        Me.txt_Marca.Size = New System.Drawing.Size(120, 20)
        Me.txt_Marca.TabIndex = 371
        '
        'txt_Busqueda
        '
        Me.txt_Busqueda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_Busqueda.Location = New System.Drawing.Point(220, 5)
        Me.txt_Busqueda.Name = "txt_Busqueda"
        Me.txt_Busqueda.Size = New System.Drawing.Size(600, 20)
        Me.txt_Busqueda.TabIndex = 373
        '
        'grd_Datos
        '
        Me.grd_Datos.AllowUserToAddRows = False
        Me.grd_Datos.AllowUserToDeleteRows = False
        Me.grd_Datos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd_Datos.BackgroundColor = System.Drawing.Color.White
        Me.grd_Datos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_Datos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.grd_Datos.Location = New System.Drawing.Point(3, 244)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Size = New System.Drawing.Size(999, 336)
        Me.grd_Datos.TabIndex = 374
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(133, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 378
        Me.Label7.Text = "Cod/Descripción"
        '
        'Rb_PorPorcentaje
        '
        Me.Rb_PorPorcentaje.AutoSize = True
        Me.Rb_PorPorcentaje.Enabled = False
        Me.Rb_PorPorcentaje.Location = New System.Drawing.Point(8, 12)
        Me.Rb_PorPorcentaje.Name = "Rb_PorPorcentaje"
        Me.Rb_PorPorcentaje.Size = New System.Drawing.Size(95, 17)
        Me.Rb_PorPorcentaje.TabIndex = 380
        Me.Rb_PorPorcentaje.TabStop = True
        Me.Rb_PorPorcentaje.Text = "Por Porcentaje"
        Me.Rb_PorPorcentaje.UseVisualStyleBackColor = True
        '
        'Rb_PorPrecio
        '
        Me.Rb_PorPrecio.AutoSize = True
        Me.Rb_PorPrecio.Enabled = False
        Me.Rb_PorPrecio.Location = New System.Drawing.Point(8, 54)
        Me.Rb_PorPrecio.Name = "Rb_PorPrecio"
        Me.Rb_PorPrecio.Size = New System.Drawing.Size(74, 17)
        Me.Rb_PorPrecio.TabIndex = 381
        Me.Rb_PorPrecio.TabStop = True
        Me.Rb_PorPrecio.Text = "Por PMVP"
        Me.Rb_PorPrecio.UseVisualStyleBackColor = True
        '
        'Txt_Porcentaje
        '
        Me.Txt_Porcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Porcentaje.Enabled = False
        Me.Txt_Porcentaje.Location = New System.Drawing.Point(109, 12)
        Me.Txt_Porcentaje.MaxLength = 15
        Me.Txt_Porcentaje.Name = "Txt_Porcentaje"
        Me.Txt_Porcentaje.Size = New System.Drawing.Size(74, 20)
        Me.Txt_Porcentaje.TabIndex = 382
        Me.Txt_Porcentaje.Text = "0,00"
        Me.Txt_Porcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_BorrarDepartamento
        '
        Me.btn_BorrarDepartamento.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.btn_BorrarDepartamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BorrarDepartamento.Location = New System.Drawing.Point(226, 20)
        Me.btn_BorrarDepartamento.Name = "btn_BorrarDepartamento"
        Me.btn_BorrarDepartamento.Size = New System.Drawing.Size(20, 19)
        Me.btn_BorrarDepartamento.TabIndex = 383
        Me.btn_BorrarDepartamento.UseVisualStyleBackColor = True
        '
        'btn_BorrarGrupo
        '
        Me.btn_BorrarGrupo.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.btn_BorrarGrupo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BorrarGrupo.Location = New System.Drawing.Point(226, 41)
        Me.btn_BorrarGrupo.Name = "btn_BorrarGrupo"
        Me.btn_BorrarGrupo.Size = New System.Drawing.Size(20, 19)
        Me.btn_BorrarGrupo.TabIndex = 384
        Me.btn_BorrarGrupo.UseVisualStyleBackColor = True
        '
        'btn_BorrarSubGrupo
        '
        Me.btn_BorrarSubGrupo.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.btn_BorrarSubGrupo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BorrarSubGrupo.Location = New System.Drawing.Point(226, 62)
        Me.btn_BorrarSubGrupo.Name = "btn_BorrarSubGrupo"
        Me.btn_BorrarSubGrupo.Size = New System.Drawing.Size(20, 19)
        Me.btn_BorrarSubGrupo.TabIndex = 385
        Me.btn_BorrarSubGrupo.UseVisualStyleBackColor = True
        '
        'btn_BorrarMarca
        '
        Me.btn_BorrarMarca.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.btn_BorrarMarca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_BorrarMarca.Location = New System.Drawing.Point(226, 83)
        Me.btn_BorrarMarca.Name = "btn_BorrarMarca"
        Me.btn_BorrarMarca.Size = New System.Drawing.Size(20, 19)
        Me.btn_BorrarMarca.TabIndex = 386
        Me.btn_BorrarMarca.UseVisualStyleBackColor = True
        '
        'Btn_CPPorcentaje
        '
        Me.Btn_CPPorcentaje.BackgroundImage = My.Resources.Resources.Aceptar2
        Me.Btn_CPPorcentaje.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CPPorcentaje.Enabled = False
        Me.Btn_CPPorcentaje.Location = New System.Drawing.Point(184, 12)
        Me.Btn_CPPorcentaje.Name = "Btn_CPPorcentaje"
        Me.Btn_CPPorcentaje.Size = New System.Drawing.Size(20, 19)
        Me.Btn_CPPorcentaje.TabIndex = 387
        Me.Btn_CPPorcentaje.UseVisualStyleBackColor = True
        '
        'Txt_Precio
        '
        Me.Txt_Precio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_Precio.Enabled = False
        Me.Txt_Precio.Location = New System.Drawing.Point(109, 54)
        Me.Txt_Precio.MaxLength = 15
        Me.Txt_Precio.Name = "Txt_Precio"
        Me.Txt_Precio.Size = New System.Drawing.Size(74, 20)
        Me.Txt_Precio.TabIndex = 388
        Me.Txt_Precio.Text = "0,00"
        Me.Txt_Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_CPPrecio
        '
        Me.Btn_CPPrecio.BackgroundImage = My.Resources.Resources.Aceptar2
        Me.Btn_CPPrecio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CPPrecio.Enabled = False
        Me.Btn_CPPrecio.Location = New System.Drawing.Point(184, 55)
        Me.Btn_CPPrecio.Name = "Btn_CPPrecio"
        Me.Btn_CPPrecio.Size = New System.Drawing.Size(20, 19)
        Me.Btn_CPPrecio.TabIndex = 389
        Me.Btn_CPPrecio.UseVisualStyleBackColor = True
        '
        'chk_Todas
        '
        Me.chk_Todas.AutoSize = True
        Me.chk_Todas.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.chk_Todas.Location = New System.Drawing.Point(16, 8)
        Me.chk_Todas.Name = "chk_Todas"
        Me.chk_Todas.Size = New System.Drawing.Size(103, 16)
        Me.chk_Todas.TabIndex = 390
        Me.chk_Todas.Text = "Marcar/Desmarcar"
        Me.chk_Todas.UseVisualStyleBackColor = True
        '
        'cmb_Moneda
        '
        Me.cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Moneda.Enabled = False
        Me.cmb_Moneda.FormattingEnabled = True
        Me.cmb_Moneda.Location = New System.Drawing.Point(210, 53)
        Me.cmb_Moneda.Name = "cmb_Moneda"
        Me.cmb_Moneda.Size = New System.Drawing.Size(65, 21)
        Me.cmb_Moneda.TabIndex = 393
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Aceptar.Location = New System.Drawing.Point(914, 4)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_Aceptar.Size = New System.Drawing.Size(79, 25)
        Me.Btn_Aceptar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Aceptar.TabIndex = 394
        Me.Btn_Aceptar.TabStop = False
        Me.Btn_Aceptar.Text = "Aceptar"
        Me.Btn_Aceptar.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_MargenGanancia)
        Me.GroupBox1.Controls.Add(Me.Rb_PorMargenGanancia)
        Me.GroupBox1.Controls.Add(Me.Btn_CPMargenGanancia)
        Me.GroupBox1.Controls.Add(Me.Txt_Porcentaje)
        Me.GroupBox1.Controls.Add(Me.Rb_PorPorcentaje)
        Me.GroupBox1.Controls.Add(Me.cmb_Moneda)
        Me.GroupBox1.Controls.Add(Me.Rb_PorPrecio)
        Me.GroupBox1.Controls.Add(Me.Btn_CPPorcentaje)
        Me.GroupBox1.Controls.Add(Me.Txt_Precio)
        Me.GroupBox1.Controls.Add(Me.Btn_CPPrecio)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(284, 80)
        Me.GroupBox1.TabIndex = 395
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rd_CPIndividual)
        Me.GroupBox2.Controls.Add(Me.Rd_CPMasivo)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(283, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 139)
        Me.GroupBox2.TabIndex = 396
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo da cambio"
        '
        'Rd_CPIndividual
        '
        Me.Rd_CPIndividual.AutoSize = True
        Me.Rd_CPIndividual.Enabled = False
        Me.Rd_CPIndividual.Location = New System.Drawing.Point(6, 20)
        Me.Rd_CPIndividual.Name = "Rd_CPIndividual"
        Me.Rd_CPIndividual.Size = New System.Drawing.Size(123, 17)
        Me.Rd_CPIndividual.TabIndex = 396
        Me.Rd_CPIndividual.TabStop = True
        Me.Rd_CPIndividual.Text = "Cambios individuales"
        Me.Rd_CPIndividual.UseVisualStyleBackColor = True
        '
        'Rd_CPMasivo
        '
        Me.Rd_CPMasivo.AutoSize = True
        Me.Rd_CPMasivo.Enabled = False
        Me.Rd_CPMasivo.Location = New System.Drawing.Point(6, 41)
        Me.Rd_CPMasivo.Name = "Rd_CPMasivo"
        Me.Rd_CPMasivo.Size = New System.Drawing.Size(106, 17)
        Me.Rd_CPMasivo.TabIndex = 397
        Me.Rd_CPMasivo.TabStop = True
        Me.Rd_CPMasivo.Text = "Cambios masivos"
        Me.Rd_CPMasivo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chk_Todas)
        Me.Panel1.Controls.Add(Me.Btn_Aceptar)
        Me.Panel1.Controls.Add(Me.txt_Busqueda)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(3, 212)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(999, 31)
        Me.Panel1.TabIndex = 397
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(824, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 20)
        Me.Label6.TabIndex = 400
        Me.Label6.Text = "|"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(118, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 20)
        Me.Label1.TabIndex = 399
        Me.Label1.Text = "|"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.btn_BorrarMarca)
        Me.GroupBox3.Controls.Add(Me.txt_Departamento)
        Me.GroupBox3.Controls.Add(Me.btn_BorrarSubGrupo)
        Me.GroupBox3.Controls.Add(Me.btn_BuscarDepartamento)
        Me.GroupBox3.Controls.Add(Me.btn_BorrarGrupo)
        Me.GroupBox3.Controls.Add(Me.txt_Grupo)
        Me.GroupBox3.Controls.Add(Me.btn_BorrarDepartamento)
        Me.GroupBox3.Controls.Add(Me.btn_BuscarGrupo)
        Me.GroupBox3.Controls.Add(Me.txt_SubGrupo)
        Me.GroupBox3.Controls.Add(Me.btn_BuscarMarca)
        Me.GroupBox3.Controls.Add(Me.btn_BuscarSubGrupo)
        Me.GroupBox3.Controls.Add(Me.txt_Marca)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 139)
        Me.GroupBox3.TabIndex = 398
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtros"
        '
        'Txt_MargenGanancia
        '
        Me.Txt_MargenGanancia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Txt_MargenGanancia.Enabled = False
        Me.Txt_MargenGanancia.Location = New System.Drawing.Point(109, 33)
        Me.Txt_MargenGanancia.MaxLength = 15
        Me.Txt_MargenGanancia.Name = "Txt_MargenGanancia"
        Me.Txt_MargenGanancia.Size = New System.Drawing.Size(74, 20)
        Me.Txt_MargenGanancia.TabIndex = 395
        Me.Txt_MargenGanancia.Text = "0,00"
        Me.Txt_MargenGanancia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Rb_PorMargenGanancia
        '
        Me.Rb_PorMargenGanancia.AutoSize = True
        Me.Rb_PorMargenGanancia.Enabled = False
        Me.Rb_PorMargenGanancia.Location = New System.Drawing.Point(8, 33)
        Me.Rb_PorMargenGanancia.Name = "Rb_PorMargenGanancia"
        Me.Rb_PorMargenGanancia.Size = New System.Drawing.Size(95, 17)
        Me.Rb_PorMargenGanancia.TabIndex = 394
        Me.Rb_PorMargenGanancia.TabStop = True
        Me.Rb_PorMargenGanancia.Text = "Por % Ganacia"
        Me.Rb_PorMargenGanancia.UseVisualStyleBackColor = True
        '
        'Btn_CPMargenGanancia
        '
        Me.Btn_CPMargenGanancia.BackgroundImage = My.Resources.Resources.Aceptar2
        Me.Btn_CPMargenGanancia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_CPMargenGanancia.Enabled = False
        Me.Btn_CPMargenGanancia.Location = New System.Drawing.Point(184, 33)
        Me.Btn_CPMargenGanancia.Name = "Btn_CPMargenGanancia"
        Me.Btn_CPMargenGanancia.Size = New System.Drawing.Size(20, 19)
        Me.Btn_CPMargenGanancia.TabIndex = 396
        Me.Btn_CPMargenGanancia.UseVisualStyleBackColor = True
        '
        'Frm_CambioDePrecio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 632)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.cmb_ListaPrecio)
        Me.Controls.Add(Me.Lbl_Codigo)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(854, 662)
        Me.Name = "Frm_CambioDePrecio"
        Me.Text = "Cambio de Precios"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lbl_Codigo As System.Windows.Forms.Label
    Friend WithEvents cmb_ListaPrecio As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btn_BuscarDepartamento As System.Windows.Forms.Button
    Friend WithEvents txt_Departamento As System.Windows.Forms.TextBox
    Friend WithEvents btn_BuscarGrupo As System.Windows.Forms.Button
    Friend WithEvents txt_Grupo As System.Windows.Forms.TextBox
    Friend WithEvents btn_BuscarSubGrupo As System.Windows.Forms.Button
    Friend WithEvents txt_SubGrupo As System.Windows.Forms.TextBox
    Friend WithEvents btn_BuscarMarca As System.Windows.Forms.Button
    Friend WithEvents txt_Marca As System.Windows.Forms.TextBox
    Friend WithEvents txt_Busqueda As System.Windows.Forms.TextBox
    Friend WithEvents grd_Datos As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Rb_PorPorcentaje As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_PorPrecio As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_Porcentaje As System.Windows.Forms.TextBox
    Friend WithEvents btn_BorrarDepartamento As System.Windows.Forms.Button
    Friend WithEvents btn_BorrarGrupo As System.Windows.Forms.Button
    Friend WithEvents btn_BorrarSubGrupo As System.Windows.Forms.Button
    Friend WithEvents btn_BorrarMarca As System.Windows.Forms.Button
    Friend WithEvents Btn_CPPorcentaje As System.Windows.Forms.Button
    Friend WithEvents Txt_Precio As System.Windows.Forms.TextBox
    Friend WithEvents Btn_CPPrecio As System.Windows.Forms.Button
    Friend WithEvents chk_Todas As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Aceptar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Preliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rd_CPIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents Rd_CPMasivo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_CargaMasiva As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_MargenGanancia As System.Windows.Forms.TextBox
    Friend WithEvents Rb_PorMargenGanancia As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_CPMargenGanancia As System.Windows.Forms.Button
End Class
