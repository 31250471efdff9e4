<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BusquedaArtRFID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BusquedaArtRFID))
        Me.Grd_Busqueda = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Txt_Filtro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Consultar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.Cbo_Color = New System.Windows.Forms.ComboBox()
        Me.Cbo_Composicion = New System.Windows.Forms.ComboBox()
        Me.Cbo_SubGrupo = New System.Windows.Forms.ComboBox()
        Me.Cbo_Categoria = New System.Windows.Forms.ComboBox()
        Me.Cbo_GrpArtc = New System.Windows.Forms.ComboBox()
        Me.Cbo_Departamento = New System.Windows.Forms.ComboBox()
        Me.Cbo_Marca = New System.Windows.Forms.ComboBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Cbo_Existencia = New System.Windows.Forms.ComboBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_FiltroDataset = New System.Windows.Forms.TextBox()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.TimerSearch = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Grd_Busqueda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Busqueda
        '
        Me.Grd_Busqueda.AllowUserToAddRows = False
        Me.Grd_Busqueda.AllowUserToDeleteRows = False
        Me.Grd_Busqueda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Busqueda.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Busqueda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Busqueda.Location = New System.Drawing.Point(32, 54)
        Me.Grd_Busqueda.Name = "Grd_Busqueda"
        Me.Grd_Busqueda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Busqueda.Size = New System.Drawing.Size(972, 455)
        Me.Grd_Busqueda.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.ToolStripLabel1, Me.Txt_Filtro, Me.ToolStripSeparator1, Me.Btn_Consultar, Me.ToolStripSeparator4, Me.Btn_Aceptar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator3})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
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
        Me.Txt_Filtro.Size = New System.Drawing.Size(300, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Consultar
        '
        Me.Btn_Consultar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Consultar.ForeColor = System.Drawing.Color.Black
        Me.Btn_Consultar.Image = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_Consultar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Consultar.Name = "Btn_Consultar"
        Me.Btn_Consultar.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Consultar.Text = "Consultar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.ForeColor = System.Drawing.Color.Black
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(72, 22)
        Me.Btn_Aceptar.Text = "Aceptar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.ForeColor = System.Drawing.Color.Black
        Me.Btn_Cancelar.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(76, 22)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        Me.ToolStripLabel2.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripLabel2.Text = "F2:&Aceptar"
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
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F3:&Cancelar"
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
        Me.ToolStripLabel3.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel3.Text = "Esc:&Salir"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 512)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1008, 25)
        Me.BindingNavigator1.TabIndex = 50
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.LabelX11)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX10)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX9)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Color)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Composicion)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_SubGrupo)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Categoria)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_GrpArtc)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Departamento)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Marca)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX5)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX4)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX3)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX7)
        Me.ExpandablePanel1.Controls.Add(Me.Cbo_Existencia)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX2)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel1.ExpandedBounds = New System.Drawing.Rectangle(0, 25, 321, 487)
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 25)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(30, 487)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 51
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
        Me.LabelX11.Location = New System.Drawing.Point(4, 55)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(87, 23)
        Me.LabelX11.TabIndex = 1157
        Me.LabelX11.Text = "SubGrupo Art."
        '
        'LabelX10
        '
        Me.LabelX10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX10.Location = New System.Drawing.Point(4, 159)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(84, 23)
        Me.LabelX10.TabIndex = 1156
        Me.LabelX10.Text = "Composición"
        '
        'LabelX9
        '
        Me.LabelX9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX9.Location = New System.Drawing.Point(4, 185)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(42, 23)
        Me.LabelX9.TabIndex = 1155
        Me.LabelX9.Text = "Color"
        '
        'Cbo_Color
        '
        Me.Cbo_Color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Color.FormattingEnabled = True
        Me.Cbo_Color.Location = New System.Drawing.Point(97, 185)
        Me.Cbo_Color.Name = "Cbo_Color"
        Me.Cbo_Color.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Color.TabIndex = 1154
        '
        'Cbo_Composicion
        '
        Me.Cbo_Composicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Composicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Composicion.FormattingEnabled = True
        Me.Cbo_Composicion.Location = New System.Drawing.Point(97, 159)
        Me.Cbo_Composicion.Name = "Cbo_Composicion"
        Me.Cbo_Composicion.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Composicion.TabIndex = 1153
        '
        'Cbo_SubGrupo
        '
        Me.Cbo_SubGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_SubGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_SubGrupo.FormattingEnabled = True
        Me.Cbo_SubGrupo.Location = New System.Drawing.Point(97, 55)
        Me.Cbo_SubGrupo.Name = "Cbo_SubGrupo"
        Me.Cbo_SubGrupo.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_SubGrupo.TabIndex = 1152
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.DisplayMember = "Text"
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.ItemHeight = 15
        Me.Cbo_Categoria.Location = New System.Drawing.Point(97, 133)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Categoria.TabIndex = 1151
        '
        'Cbo_GrpArtc
        '
        Me.Cbo_GrpArtc.DisplayMember = "Text"
        Me.Cbo_GrpArtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrpArtc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_GrpArtc.FormattingEnabled = True
        Me.Cbo_GrpArtc.ItemHeight = 15
        Me.Cbo_GrpArtc.Location = New System.Drawing.Point(97, 29)
        Me.Cbo_GrpArtc.Name = "Cbo_GrpArtc"
        Me.Cbo_GrpArtc.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_GrpArtc.TabIndex = 1150
        '
        'Cbo_Departamento
        '
        Me.Cbo_Departamento.DisplayMember = "Text"
        Me.Cbo_Departamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Departamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Departamento.FormattingEnabled = True
        Me.Cbo_Departamento.ItemHeight = 15
        Me.Cbo_Departamento.Location = New System.Drawing.Point(97, 107)
        Me.Cbo_Departamento.Name = "Cbo_Departamento"
        Me.Cbo_Departamento.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Departamento.TabIndex = 1149
        '
        'Cbo_Marca
        '
        Me.Cbo_Marca.DisplayMember = "Text"
        Me.Cbo_Marca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Marca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Marca.FormattingEnabled = True
        Me.Cbo_Marca.ItemHeight = 15
        Me.Cbo_Marca.Location = New System.Drawing.Point(97, 81)
        Me.Cbo_Marca.Name = "Cbo_Marca"
        Me.Cbo_Marca.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Marca.TabIndex = 1148
        '
        'LabelX5
        '
        Me.LabelX5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX5.Location = New System.Drawing.Point(4, 133)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(63, 23)
        Me.LabelX5.TabIndex = 1147
        Me.LabelX5.Text = "Categoria"
        '
        'LabelX4
        '
        Me.LabelX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX4.Location = New System.Drawing.Point(4, 29)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(63, 23)
        Me.LabelX4.TabIndex = 1146
        Me.LabelX4.Text = "Grupo Art."
        '
        'LabelX3
        '
        Me.LabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX3.Location = New System.Drawing.Point(4, 107)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(87, 23)
        Me.LabelX3.TabIndex = 1145
        Me.LabelX3.Text = "Departamento"
        '
        'LabelX7
        '
        Me.LabelX7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX7.Location = New System.Drawing.Point(4, 80)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(47, 23)
        Me.LabelX7.TabIndex = 1144
        Me.LabelX7.Text = "Marca"
        '
        'Cbo_Existencia
        '
        Me.Cbo_Existencia.DisplayMember = "Text"
        Me.Cbo_Existencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Existencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Existencia.FormattingEnabled = True
        Me.Cbo_Existencia.ItemHeight = 15
        Me.Cbo_Existencia.Location = New System.Drawing.Point(97, 211)
        Me.Cbo_Existencia.Name = "Cbo_Existencia"
        Me.Cbo_Existencia.Size = New System.Drawing.Size(159, 23)
        Me.Cbo_Existencia.TabIndex = 1143
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(4, 211)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(63, 23)
        Me.LabelX2.TabIndex = 1142
        Me.LabelX2.Text = "Existencia"
        '
        'Txt_FiltroDataset
        '
        Me.Txt_FiltroDataset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FiltroDataset.Location = New System.Drawing.Point(217, 28)
        Me.Txt_FiltroDataset.Name = "Txt_FiltroDataset"
        Me.Txt_FiltroDataset.Size = New System.Drawing.Size(787, 24)
        Me.Txt_FiltroDataset.TabIndex = 59
        '
        'LabelX6
        '
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX6.Location = New System.Drawing.Point(36, 28)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(175, 23)
        Me.LabelX6.TabIndex = 58
        Me.LabelX6.Text = "Código/Código Barra/Descripción"
        '
        'TimerSearch
        '
        Me.TimerSearch.Interval = 200
        '
        'Frm_BusquedaArtRFID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 537)
        Me.Controls.Add(Me.ExpandablePanel1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_FiltroDataset)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.Grd_Busqueda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 576)
        Me.MinimumSize = New System.Drawing.Size(1024, 576)
        Me.Name = "Frm_BusquedaArtRFID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar"
        CType(Me.Grd_Busqueda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Grd_Busqueda As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Txt_Filtro As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Consultar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_FiltroDataset As System.Windows.Forms.TextBox
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cbo_Color As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Composicion As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_SubGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Categoria As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_GrpArtc As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Departamento As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Marca As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cbo_Existencia As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerSearch As System.Windows.Forms.Timer
End Class
