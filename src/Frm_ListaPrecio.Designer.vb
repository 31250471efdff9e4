<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListaPrecio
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
        Dim LabelX2 As DevComponents.DotNetBar.LabelX
        Dim LabelX1 As DevComponents.DotNetBar.LabelX
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListaPrecio))
        Me.Data_Auditoria = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Txt_Filtro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cmb_Alm = New System.Windows.Forms.ComboBox()
        Me.Cmb_List = New System.Windows.Forms.ComboBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.Cbo_TipoArticulo = New System.Windows.Forms.ComboBox()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Cbo_Color = New System.Windows.Forms.ComboBox()
        Me.Cbo_Composicion = New System.Windows.Forms.ComboBox()
        Me.Cbo_SubGrupo = New System.Windows.Forms.ComboBox()
        Me.Cbo_Existencia = New System.Windows.Forms.ComboBox()
        Me.Cbo_Categoria = New System.Windows.Forms.ComboBox()
        Me.Cbo_GrpArtc = New System.Windows.Forms.ComboBox()
        Me.Cbo_Departamento = New System.Windows.Forms.ComboBox()
        Me.Cbo_Marca = New System.Windows.Forms.ComboBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        LabelX2 = New DevComponents.DotNetBar.LabelX()
        LabelX1 = New DevComponents.DotNetBar.LabelX()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX2
        '
        LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Left
        LabelX2.Location = New System.Drawing.Point(4, 28)
        LabelX2.Name = "LabelX2"
        LabelX2.Size = New System.Drawing.Size(85, 23)
        LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        LabelX2.TabIndex = 1110
        LabelX2.Text = "Lista de Precios"
        '
        'LabelX1
        '
        LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        LabelX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Left
        LabelX1.Location = New System.Drawing.Point(315, 28)
        LabelX1.Name = "LabelX1"
        LabelX1.Size = New System.Drawing.Size(50, 23)
        LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        LabelX1.TabIndex = 1108
        LabelX1.Text = "Almacen"
        '
        'Data_Auditoria
        '
        Me.Data_Auditoria.AllowUserToAddRows = False
        Me.Data_Auditoria.AllowUserToDeleteRows = False
        Me.Data_Auditoria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Data_Auditoria.BackgroundColor = System.Drawing.Color.White
        Me.Data_Auditoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Auditoria.Location = New System.Drawing.Point(2, 55)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(946, 445)
        Me.Data_Auditoria.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator2, Me.Btn_Imprimir, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.Txt_Filtro, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(979, 25)
        Me.ToolStrip1.TabIndex = 137
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(80, 22)
        Me.Btn_Aceptar.Text = "Consultar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Salir
        '
        Me.Btn_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Image = My.Resources.Resources.Cancelar
        Me.Btn_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Size = New System.Drawing.Size(77, 22)
        Me.Btn_Salir.Text = "Cancelar"
        Me.Btn_Salir.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(70, 22)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(198, 22)
        Me.ToolStripLabel1.Text = "Código/Código Barra/Descripción"
        '
        'Txt_Filtro
        '
        Me.Txt_Filtro.BackColor = System.Drawing.Color.White
        Me.Txt_Filtro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Filtro.MaxLength = 100
        Me.Txt_Filtro.Name = "Txt_Filtro"
        Me.Txt_Filtro.Size = New System.Drawing.Size(500, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Cmb_Alm
        '
        Me.Cmb_Alm.DisplayMember = "Text"
        Me.Cmb_Alm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Alm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cmb_Alm.FormattingEnabled = True
        Me.Cmb_Alm.ItemHeight = 15
        Me.Cmb_Alm.Location = New System.Drawing.Point(371, 28)
        Me.Cmb_Alm.Name = "Cmb_Alm"
        Me.Cmb_Alm.Size = New System.Drawing.Size(275, 23)
        Me.Cmb_Alm.TabIndex = 1107
        '
        'Cmb_List
        '
        Me.Cmb_List.DisplayMember = "Text"
        Me.Cmb_List.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cmb_List.FormattingEnabled = True
        Me.Cmb_List.ItemHeight = 15
        Me.Cmb_List.Location = New System.Drawing.Point(91, 28)
        Me.Cmb_List.Name = "Cmb_List"
        Me.Cmb_List.Size = New System.Drawing.Size(220, 23)
        Me.Cmb_List.TabIndex = 1109
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.LabelX11)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX10)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX9)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_TipoArticulo)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX8)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Color)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Composicion)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_SubGrupo)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Existencia)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Categoria)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_GrpArtc)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Departamento)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Marca)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX5)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX4)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX3)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX6)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX7)
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel1.ExpandedBounds = New System.Drawing.Rectangle(652, 26, 327, 474)
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(949, 26)
        Me.ExpandablePanel1.MinimumSize = New System.Drawing.Size(30, 474)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(30, 474)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 1111
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Mas Filtros"
        '
        'LabelX11
        '
        Me.LabelX11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(8, 159)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(87, 23)
        Me.LabelX11.TabIndex = 1145
        Me.LabelX11.Text = "SubGrupo Art."
        '
        'LabelX10
        '
        Me.LabelX10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX10.Location = New System.Drawing.Point(8, 211)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(84, 23)
        Me.LabelX10.TabIndex = 1144
        Me.LabelX10.Text = "Composición"
        '
        'LabelX9
        '
        Me.LabelX9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX9.Location = New System.Drawing.Point(8, 237)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(42, 23)
        Me.LabelX9.TabIndex = 1143
        Me.LabelX9.Text = "Color"
        '
        'Cbo_TipoArticulo
        '
        Me.Cbo_TipoArticulo.DisplayMember = "Text"
        Me.Cbo_TipoArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_TipoArticulo.FormattingEnabled = True
        Me.Cbo_TipoArticulo.ItemHeight = 15
        Me.Cbo_TipoArticulo.Location = New System.Drawing.Point(101, 55)
        Me.Cbo_TipoArticulo.Name = "Cbo_TipoArticulo"
        Me.Cbo_TipoArticulo.Size = New System.Drawing.Size(159, 23)
        Me.Cbo_TipoArticulo.TabIndex = 1142
        '
        'LabelX8
        '
        Me.LabelX8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX8.Location = New System.Drawing.Point(8, 55)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(63, 23)
        Me.LabelX8.TabIndex = 1141
        Me.LabelX8.Text = "Tipo Art."
        '
        'Cbo_Color
        '
        Me.Cbo_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Color.FormattingEnabled = True
        Me.Cbo_Color.Location = New System.Drawing.Point(101, 237)
        Me.Cbo_Color.Name = "Cbo_Color"
        Me.Cbo_Color.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Color.TabIndex = 1140
        '
        'Cbo_Composicion
        '
        Me.Cbo_Composicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Composicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Composicion.FormattingEnabled = True
        Me.Cbo_Composicion.Location = New System.Drawing.Point(101, 211)
        Me.Cbo_Composicion.Name = "Cbo_Composicion"
        Me.Cbo_Composicion.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Composicion.TabIndex = 1139
        '
        'Cbo_SubGrupo
        '
        Me.Cbo_SubGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_SubGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_SubGrupo.FormattingEnabled = True
        Me.Cbo_SubGrupo.Location = New System.Drawing.Point(101, 159)
        Me.Cbo_SubGrupo.Name = "Cbo_SubGrupo"
        Me.Cbo_SubGrupo.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_SubGrupo.TabIndex = 1138
        '
        'Cbo_Existencia
        '
        Me.Cbo_Existencia.DisplayMember = "Text"
        Me.Cbo_Existencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Existencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Existencia.FormattingEnabled = True
        Me.Cbo_Existencia.ItemHeight = 15
        Me.Cbo_Existencia.Location = New System.Drawing.Point(101, 29)
        Me.Cbo_Existencia.Name = "Cbo_Existencia"
        Me.Cbo_Existencia.Size = New System.Drawing.Size(159, 23)
        Me.Cbo_Existencia.TabIndex = 1137
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.DisplayMember = "Text"
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.ItemHeight = 15
        Me.Cbo_Categoria.Location = New System.Drawing.Point(101, 185)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Categoria.TabIndex = 1136
        '
        'Cbo_GrpArtc
        '
        Me.Cbo_GrpArtc.DisplayMember = "Text"
        Me.Cbo_GrpArtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrpArtc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_GrpArtc.FormattingEnabled = True
        Me.Cbo_GrpArtc.ItemHeight = 15
        Me.Cbo_GrpArtc.Location = New System.Drawing.Point(101, 133)
        Me.Cbo_GrpArtc.Name = "Cbo_GrpArtc"
        Me.Cbo_GrpArtc.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_GrpArtc.TabIndex = 1135
        '
        'Cbo_Departamento
        '
        Me.Cbo_Departamento.DisplayMember = "Text"
        Me.Cbo_Departamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Departamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Departamento.FormattingEnabled = True
        Me.Cbo_Departamento.ItemHeight = 15
        Me.Cbo_Departamento.Location = New System.Drawing.Point(101, 107)
        Me.Cbo_Departamento.Name = "Cbo_Departamento"
        Me.Cbo_Departamento.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Departamento.TabIndex = 1134
        '
        'Cbo_Marca
        '
        Me.Cbo_Marca.DisplayMember = "Text"
        Me.Cbo_Marca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Marca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Marca.FormattingEnabled = True
        Me.Cbo_Marca.ItemHeight = 15
        Me.Cbo_Marca.Location = New System.Drawing.Point(101, 81)
        Me.Cbo_Marca.Name = "Cbo_Marca"
        Me.Cbo_Marca.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Marca.TabIndex = 1133
        '
        'LabelX5
        '
        Me.LabelX5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX5.Location = New System.Drawing.Point(8, 185)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(63, 23)
        Me.LabelX5.TabIndex = 1132
        Me.LabelX5.Text = "Categoria"
        '
        'LabelX4
        '
        Me.LabelX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX4.Location = New System.Drawing.Point(8, 133)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(63, 23)
        Me.LabelX4.TabIndex = 1131
        Me.LabelX4.Text = "Grupo Art."
        '
        'LabelX3
        '
        Me.LabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX3.Location = New System.Drawing.Point(8, 107)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(87, 23)
        Me.LabelX3.TabIndex = 1130
        Me.LabelX3.Text = "Departamento"
        '
        'LabelX6
        '
        Me.LabelX6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX6.Location = New System.Drawing.Point(8, 29)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(63, 23)
        Me.LabelX6.TabIndex = 1129
        Me.LabelX6.Text = "Existencia"
        '
        'LabelX7
        '
        Me.LabelX7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX7.Location = New System.Drawing.Point(8, 80)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(47, 23)
        Me.LabelX7.TabIndex = 1128
        Me.LabelX7.Text = "Marca"
        '
        'Frm_ListaPrecio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(979, 506)
        Me.Controls.Add(Me.ExpandablePanel1)
        Me.Controls.Add(LabelX2)
        Me.Controls.Add(Me.Cmb_List)
        Me.Controls.Add(LabelX1)
        Me.Controls.Add(Me.Cmb_Alm)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(995, 545)
        Me.Name = "Frm_ListaPrecio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de precios"
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data_Auditoria As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Txt_Filtro As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Cmb_List As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Alm As System.Windows.Forms.ComboBox
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cbo_TipoArticulo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cbo_Color As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Composicion As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_SubGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Existencia As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Categoria As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_GrpArtc As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Departamento As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Marca As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
