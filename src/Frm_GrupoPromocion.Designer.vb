<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GrupoPromocion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GrupoPromocion))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Cbo_Composicion = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Cbo_SubGrupo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cbo_Marca = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cbo_Departamento = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cbo_Categoria = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cbo_GrupoArticulo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TS_IncluyeArt = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodArticulo_Incluir = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarArticulo_Incluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Elimina_Incluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasivaIncluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_ArticuloIncluir = New System.Windows.Forms.DataGridView()
        Me.GrpBox_IncluyeArt = New System.Windows.Forms.GroupBox()
        Me.GrpBox_ExcluyeArt = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CodArticulo_Excluir = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarArticulo_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Elimina_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasivaExcluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Grd_ArticuloExcluir = New System.Windows.Forms.DataGridView()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_duplicar = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Nuevo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo = New System.Windows.Forms.TextBox()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.GrpBox_Caracteristicas = New System.Windows.Forms.GroupBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_BuscaGrupoPromo = New System.Windows.Forms.Button()
        Me.Chk_SoloArtcSelect = New System.Windows.Forms.CheckBox()
        Me.TS_IncluyeArt.SuspendLayout()
        CType(Me.Grd_ArticuloIncluir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBox_IncluyeArt.SuspendLayout()
        Me.GrpBox_ExcluyeArt.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Grd_ArticuloExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GrpBox_Caracteristicas.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(7, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 330
        Me.Label15.Text = "Composición"
        '
        'Cbo_Composicion
        '
        Me.Cbo_Composicion.DisplayMember = "Text"
        Me.Cbo_Composicion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Composicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Composicion.FocusHighlightEnabled = True
        Me.Cbo_Composicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_Composicion.FormattingEnabled = True
        Me.Cbo_Composicion.ItemHeight = 14
        Me.Cbo_Composicion.Location = New System.Drawing.Point(82, 117)
        Me.Cbo_Composicion.Name = "Cbo_Composicion"
        Me.Cbo_Composicion.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_Composicion.TabIndex = 329
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(7, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 328
        Me.Label14.Text = "SubGrupo"
        '
        'Cbo_SubGrupo
        '
        Me.Cbo_SubGrupo.DisplayMember = "Text"
        Me.Cbo_SubGrupo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_SubGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_SubGrupo.FocusHighlightEnabled = True
        Me.Cbo_SubGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_SubGrupo.FormattingEnabled = True
        Me.Cbo_SubGrupo.ItemHeight = 14
        Me.Cbo_SubGrupo.Location = New System.Drawing.Point(82, 33)
        Me.Cbo_SubGrupo.Name = "Cbo_SubGrupo"
        Me.Cbo_SubGrupo.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_SubGrupo.TabIndex = 327
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 326
        Me.Label12.Text = "Marca"
        '
        'Cbo_Marca
        '
        Me.Cbo_Marca.DisplayMember = "Text"
        Me.Cbo_Marca.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Marca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Marca.FocusHighlightEnabled = True
        Me.Cbo_Marca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_Marca.FormattingEnabled = True
        Me.Cbo_Marca.ItemHeight = 14
        Me.Cbo_Marca.Location = New System.Drawing.Point(82, 75)
        Me.Cbo_Marca.Name = "Cbo_Marca"
        Me.Cbo_Marca.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_Marca.TabIndex = 325
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(7, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 324
        Me.Label11.Text = "Departamento"
        '
        'Cbo_Departamento
        '
        Me.Cbo_Departamento.DisplayMember = "Text"
        Me.Cbo_Departamento.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Departamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Departamento.FocusHighlightEnabled = True
        Me.Cbo_Departamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_Departamento.FormattingEnabled = True
        Me.Cbo_Departamento.ItemHeight = 14
        Me.Cbo_Departamento.Location = New System.Drawing.Point(82, 96)
        Me.Cbo_Departamento.Name = "Cbo_Departamento"
        Me.Cbo_Departamento.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_Departamento.TabIndex = 323
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 322
        Me.Label5.Text = "Categoria"
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.DisplayMember = "Text"
        Me.Cbo_Categoria.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.FocusHighlightEnabled = True
        Me.Cbo_Categoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.ItemHeight = 14
        Me.Cbo_Categoria.Location = New System.Drawing.Point(82, 54)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_Categoria.TabIndex = 321
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "Grupo"
        '
        'Cbo_GrupoArticulo
        '
        Me.Cbo_GrupoArticulo.DisplayMember = "Text"
        Me.Cbo_GrupoArticulo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cbo_GrupoArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrupoArticulo.FocusHighlightEnabled = True
        Me.Cbo_GrupoArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_GrupoArticulo.FormattingEnabled = True
        Me.Cbo_GrupoArticulo.ItemHeight = 14
        Me.Cbo_GrupoArticulo.Location = New System.Drawing.Point(82, 12)
        Me.Cbo_GrupoArticulo.Name = "Cbo_GrupoArticulo"
        Me.Cbo_GrupoArticulo.Size = New System.Drawing.Size(179, 20)
        Me.Cbo_GrupoArticulo.TabIndex = 319
        '
        'TS_IncluyeArt
        '
        Me.TS_IncluyeArt.AutoSize = False
        Me.TS_IncluyeArt.Dock = System.Windows.Forms.DockStyle.None
        Me.TS_IncluyeArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_IncluyeArt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripSeparator10, Me.Txt_CodArticulo_Incluir, Me.ToolStripSeparator13, Me.Btn_BuscarArticulo_Incluir, Me.ToolStripSeparator14, Me.Btn_Elimina_Incluir, Me.ToolStripSeparator25, Me.Btn_CargaMasivaIncluir, Me.ToolStripSeparator18})
        Me.TS_IncluyeArt.Location = New System.Drawing.Point(3, 16)
        Me.TS_IncluyeArt.Name = "TS_IncluyeArt"
        Me.TS_IncluyeArt.Size = New System.Drawing.Size(453, 25)
        Me.TS_IncluyeArt.TabIndex = 332
        Me.TS_IncluyeArt.Text = "ToolStrip3"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel5.Text = "Código"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CodArticulo_Incluir
        '
        Me.Txt_CodArticulo_Incluir.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticulo_Incluir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodArticulo_Incluir.Name = "Txt_CodArticulo_Incluir"
        Me.Txt_CodArticulo_Incluir.Size = New System.Drawing.Size(140, 25)
        Me.Txt_CodArticulo_Incluir.TextBox.MinimumSize = New System.Drawing.Size(140, 0)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_BuscarArticulo_Incluir
        '
        Me.Btn_BuscarArticulo_Incluir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarArticulo_Incluir.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArticulo_Incluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarArticulo_Incluir.Name = "Btn_BuscarArticulo_Incluir"
        Me.Btn_BuscarArticulo_Incluir.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Elimina_Incluir
        '
        Me.Btn_Elimina_Incluir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Elimina_Incluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Elimina_Incluir.Image = My.Resources.Resources.Eliminar
        Me.Btn_Elimina_Incluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Elimina_Incluir.Name = "Btn_Elimina_Incluir"
        Me.Btn_Elimina_Incluir.Size = New System.Drawing.Size(72, 22)
        Me.Btn_Elimina_Incluir.Text = "Eliminar"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasivaIncluir
        '
        Me.Btn_CargaMasivaIncluir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasivaIncluir.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasivaIncluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasivaIncluir.Name = "Btn_CargaMasivaIncluir"
        Me.Btn_CargaMasivaIncluir.Size = New System.Drawing.Size(111, 22)
        Me.Btn_CargaMasivaIncluir.Text = "Cargar Archivo"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'Grd_ArticuloIncluir
        '
        Me.Grd_ArticuloIncluir.AllowUserToAddRows = False
        Me.Grd_ArticuloIncluir.AllowUserToDeleteRows = False
        Me.Grd_ArticuloIncluir.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ArticuloIncluir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ArticuloIncluir.Location = New System.Drawing.Point(3, 42)
        Me.Grd_ArticuloIncluir.Name = "Grd_ArticuloIncluir"
        Me.Grd_ArticuloIncluir.ReadOnly = True
        Me.Grd_ArticuloIncluir.Size = New System.Drawing.Size(453, 148)
        Me.Grd_ArticuloIncluir.TabIndex = 331
        '
        'GrpBox_IncluyeArt
        '
        Me.GrpBox_IncluyeArt.Controls.Add(Me.TS_IncluyeArt)
        Me.GrpBox_IncluyeArt.Controls.Add(Me.Grd_ArticuloIncluir)
        Me.GrpBox_IncluyeArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBox_IncluyeArt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_IncluyeArt.Location = New System.Drawing.Point(2, 246)
        Me.GrpBox_IncluyeArt.Name = "GrpBox_IncluyeArt"
        Me.GrpBox_IncluyeArt.Size = New System.Drawing.Size(460, 197)
        Me.GrpBox_IncluyeArt.TabIndex = 333
        Me.GrpBox_IncluyeArt.TabStop = False
        Me.GrpBox_IncluyeArt.Text = "Tambien incluir articulos"
        '
        'GrpBox_ExcluyeArt
        '
        Me.GrpBox_ExcluyeArt.Controls.Add(Me.ToolStrip1)
        Me.GrpBox_ExcluyeArt.Controls.Add(Me.Grd_ArticuloExcluir)
        Me.GrpBox_ExcluyeArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBox_ExcluyeArt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_ExcluyeArt.Location = New System.Drawing.Point(465, 246)
        Me.GrpBox_ExcluyeArt.Name = "GrpBox_ExcluyeArt"
        Me.GrpBox_ExcluyeArt.Size = New System.Drawing.Size(460, 197)
        Me.GrpBox_ExcluyeArt.TabIndex = 334
        Me.GrpBox_ExcluyeArt.TabStop = False
        Me.GrpBox_ExcluyeArt.Text = "Excluir artículos"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.Txt_CodArticulo_Excluir, Me.ToolStripSeparator2, Me.Btn_BuscarArticulo_Excluir, Me.ToolStripSeparator3, Me.Btn_Elimina_Excluir, Me.ToolStripSeparator4, Me.Btn_CargaMasivaExcluir, Me.ToolStripSeparator19})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(453, 25)
        Me.ToolStrip1.TabIndex = 334
        Me.ToolStrip1.Text = "ToolStrip3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel1.Text = "Código"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CodArticulo_Excluir
        '
        Me.Txt_CodArticulo_Excluir.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodArticulo_Excluir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CodArticulo_Excluir.Name = "Txt_CodArticulo_Excluir"
        Me.Txt_CodArticulo_Excluir.Size = New System.Drawing.Size(140, 25)
        Me.Txt_CodArticulo_Excluir.TextBox.MinimumSize = New System.Drawing.Size(140, 0)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_BuscarArticulo_Excluir
        '
        Me.Btn_BuscarArticulo_Excluir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarArticulo_Excluir.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArticulo_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarArticulo_Excluir.Name = "Btn_BuscarArticulo_Excluir"
        Me.Btn_BuscarArticulo_Excluir.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Elimina_Excluir
        '
        Me.Btn_Elimina_Excluir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Elimina_Excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Elimina_Excluir.Image = My.Resources.Resources.Eliminar
        Me.Btn_Elimina_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Elimina_Excluir.Name = "Btn_Elimina_Excluir"
        Me.Btn_Elimina_Excluir.Size = New System.Drawing.Size(72, 22)
        Me.Btn_Elimina_Excluir.Text = "Eliminar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasivaExcluir
        '
        Me.Btn_CargaMasivaExcluir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasivaExcluir.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasivaExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasivaExcluir.Name = "Btn_CargaMasivaExcluir"
        Me.Btn_CargaMasivaExcluir.Size = New System.Drawing.Size(111, 22)
        Me.Btn_CargaMasivaExcluir.Text = "Cargar Archivo"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'Grd_ArticuloExcluir
        '
        Me.Grd_ArticuloExcluir.AllowUserToAddRows = False
        Me.Grd_ArticuloExcluir.AllowUserToDeleteRows = False
        Me.Grd_ArticuloExcluir.BackgroundColor = System.Drawing.Color.White
        Me.Grd_ArticuloExcluir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_ArticuloExcluir.Location = New System.Drawing.Point(3, 42)
        Me.Grd_ArticuloExcluir.Name = "Grd_ArticuloExcluir"
        Me.Grd_ArticuloExcluir.ReadOnly = True
        Me.Grd_ArticuloExcluir.Size = New System.Drawing.Size(453, 148)
        Me.Grd_ArticuloExcluir.TabIndex = 333
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel3, Me.ToolStripSeparator6, Me.ToolStripLabel7, Me.ToolStripSeparator17, Me.ToolStripLabel4, Me.ToolStripSeparator7, Me.ToolStripLabel6, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 467)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(933, 25)
        Me.BindingNavigator1.TabIndex = 335
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel2.Text = "F2:Guardar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel3.Text = "F3:Buscar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel7.Text = "F4:Duplicar"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F5:Cancelar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel6.Text = "Esc:Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.Btn_Guardar, Me.ToolStripSeparator11, Me.Btn_Cancelar, Me.ToolStripSeparator12, Me.Btn_duplicar, Me.Btn_Nuevo, Me.ToolStripSeparator15, Me.ToolStripSeparator16})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(933, 25)
        Me.ToolStrip2.TabIndex = 336
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(73, 22)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_duplicar
        '
        Me.Btn_duplicar.Enabled = False
        Me.Btn_duplicar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_duplicar.Image = My.Resources.Resources.Recuperar2
        Me.Btn_duplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_duplicar.Name = "Btn_duplicar"
        Me.Btn_duplicar.Size = New System.Drawing.Size(73, 22)
        Me.Btn_duplicar.Text = "Duplicar"
        '
        'Btn_Nuevo
        '
        Me.Btn_Nuevo.Enabled = False
        Me.Btn_Nuevo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Nuevo.Image = My.Resources.Resources.Agregar2
        Me.Btn_Nuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Nuevo.Name = "Btn_Nuevo"
        Me.Btn_Nuevo.Size = New System.Drawing.Size(62, 22)
        Me.Btn_Nuevo.Text = "Nuevo"
        Me.Btn_Nuevo.Visible = False
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator15.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descripcion.Location = New System.Drawing.Point(67, 49)
        Me.Txt_Descripcion.MaxLength = 255
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.Size = New System.Drawing.Size(451, 20)
        Me.Txt_Descripcion.TabIndex = 339
        '
        'Txt_Codigo
        '
        Me.Txt_Codigo.BackColor = System.Drawing.Color.Silver
        Me.Txt_Codigo.Location = New System.Drawing.Point(67, 28)
        Me.Txt_Codigo.MaxLength = 15
        Me.Txt_Codigo.Name = "Txt_Codigo"
        Me.Txt_Codigo.ReadOnly = True
        Me.Txt_Codigo.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Codigo.TabIndex = 338
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(8, 52)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_descripcion.TabIndex = 340
        Me.Lbl_descripcion.Text = "Nombre"
        '
        'Lbl_idorigen
        '
        Me.Lbl_idorigen.AutoSize = True
        Me.Lbl_idorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_idorigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idorigen.Location = New System.Drawing.Point(8, 31)
        Me.Lbl_idorigen.Name = "Lbl_idorigen"
        Me.Lbl_idorigen.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_idorigen.TabIndex = 337
        Me.Lbl_idorigen.Text = "Código"
        '
        'GrpBox_Caracteristicas
        '
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_GrupoArticulo)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label1)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_Categoria)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label5)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_Departamento)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label11)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_Marca)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label12)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_SubGrupo)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label15)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Label14)
        Me.GrpBox_Caracteristicas.Controls.Add(Me.Cbo_Composicion)
        Me.GrpBox_Caracteristicas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBox_Caracteristicas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBox_Caracteristicas.Location = New System.Drawing.Point(2, 75)
        Me.GrpBox_Caracteristicas.Name = "GrpBox_Caracteristicas"
        Me.GrpBox_Caracteristicas.Size = New System.Drawing.Size(274, 146)
        Me.GrpBox_Caracteristicas.TabIndex = 341
        Me.GrpBox_Caracteristicas.TabStop = False
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 450)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(826, 17)
        Me.Mensaje.TabIndex = 342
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
        'Btn_BuscaGrupoPromo
        '
        Me.Btn_BuscaGrupoPromo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscaGrupoPromo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscaGrupoPromo.Location = New System.Drawing.Point(187, 28)
        Me.Btn_BuscaGrupoPromo.Name = "Btn_BuscaGrupoPromo"
        Me.Btn_BuscaGrupoPromo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscaGrupoPromo.TabIndex = 343
        Me.Btn_BuscaGrupoPromo.UseVisualStyleBackColor = True
        '
        'Chk_SoloArtcSelect
        '
        Me.Chk_SoloArtcSelect.AutoSize = True
        Me.Chk_SoloArtcSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_SoloArtcSelect.Location = New System.Drawing.Point(295, 85)
        Me.Chk_SoloArtcSelect.Name = "Chk_SoloArtcSelect"
        Me.Chk_SoloArtcSelect.Size = New System.Drawing.Size(163, 17)
        Me.Chk_SoloArtcSelect.TabIndex = 344
        Me.Chk_SoloArtcSelect.Text = "Solo Articulos Seleccionados"
        Me.Chk_SoloArtcSelect.UseVisualStyleBackColor = True
        '
        'Frm_GrupoPromocion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 492)
        Me.Controls.Add(Me.Chk_SoloArtcSelect)
        Me.Controls.Add(Me.Btn_BuscaGrupoPromo)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.GrpBox_Caracteristicas)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Txt_Codigo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idorigen)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.GrpBox_ExcluyeArt)
        Me.Controls.Add(Me.GrpBox_IncluyeArt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(949, 531)
        Me.MinimumSize = New System.Drawing.Size(949, 531)
        Me.Name = "Frm_GrupoPromocion"
        Me.Text = "Grupos de Promoción"
        Me.TS_IncluyeArt.ResumeLayout(False)
        Me.TS_IncluyeArt.PerformLayout()
        CType(Me.Grd_ArticuloIncluir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBox_IncluyeArt.ResumeLayout(False)
        Me.GrpBox_ExcluyeArt.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Grd_ArticuloExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GrpBox_Caracteristicas.ResumeLayout(False)
        Me.GrpBox_Caracteristicas.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents Cbo_Composicion As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label14 As Label
    Friend WithEvents Cbo_SubGrupo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label12 As Label
    Friend WithEvents Cbo_Marca As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label11 As Label
    Friend WithEvents Cbo_Departamento As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label5 As Label
    Friend WithEvents Cbo_Categoria As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As Label
    Friend WithEvents Cbo_GrupoArticulo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TS_IncluyeArt As ToolStrip
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Txt_CodArticulo_Incluir As ToolStripTextBox
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents Btn_BuscarArticulo_Incluir As ToolStripButton
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents Btn_Elimina_Incluir As ToolStripButton
    Friend WithEvents ToolStripSeparator25 As ToolStripSeparator
    Friend WithEvents Grd_ArticuloIncluir As DataGridView
    Friend WithEvents GrpBox_IncluyeArt As GroupBox
    Friend WithEvents GrpBox_ExcluyeArt As GroupBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Txt_CodArticulo_Excluir As ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Btn_BuscarArticulo_Excluir As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Btn_Elimina_Excluir As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Grd_ArticuloExcluir As DataGridView
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Btn_Guardar As ToolStripButton
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Btn_Cancelar As ToolStripButton
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents Btn_duplicar As ToolStripButton
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents Txt_Descripcion As TextBox
    Friend WithEvents Txt_Codigo As TextBox
    Friend WithEvents Lbl_descripcion As Label
    Friend WithEvents Lbl_idorigen As Label
    Friend WithEvents GrpBox_Caracteristicas As GroupBox
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Btn_BuscaGrupoPromo As Button
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents Btn_Nuevo As ToolStripButton
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents Chk_SoloArtcSelect As CheckBox
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents Btn_CargaMasivaIncluir As ToolStripButton
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents Btn_CargaMasivaExcluir As ToolStripButton
End Class
