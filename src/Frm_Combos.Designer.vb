<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Combos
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
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Combos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Buscar = New System.Windows.Forms.Button()
        Me.Txt_CodCombo = New System.Windows.Forms.TextBox()
        Me.lbl_codigo = New System.Windows.Forms.Label()
        Me.lbl_nombre = New System.Windows.Forms.Label()
        Me.Txt_NombreCombo = New System.Windows.Forms.TextBox()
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
        Me.Btn_Buscarproducto = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_EliminarArticulo = New DevComponents.DotNetBar.ButtonX()
        Me.Txt_Barra = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_TotalDolares = New System.Windows.Forms.TextBox()
        Me.Txt_TotalBolivares = New System.Windows.Forms.TextBox()
        Me.Grd_DataCombos = New System.Windows.Forms.DataGridView()
        Me.Chk_Bloqueado = New System.Windows.Forms.CheckBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt_PVPUSD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chk_PorExistencia = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Dt_FechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Dt_FechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Chk_domingo = New System.Windows.Forms.CheckBox()
        Me.Chk_sabado = New System.Windows.Forms.CheckBox()
        Me.Chk_viernes = New System.Windows.Forms.CheckBox()
        Me.Chk_jueves = New System.Windows.Forms.CheckBox()
        Me.Chk_miercoles = New System.Windows.Forms.CheckBox()
        Me.Chk_martes = New System.Windows.Forms.CheckBox()
        Me.Chk_lunes = New System.Windows.Forms.CheckBox()
        Me.Dt_HoraInicio = New System.Windows.Forms.DateTimePicker()
        Me.Chk_diasTodos = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Dt_HoraFin = New System.Windows.Forms.DateTimePicker()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.Grd_DataCombos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensaje.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(953, 25)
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
        'Btn_Buscar
        '
        Me.Btn_Buscar.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Buscar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Buscar.Location = New System.Drawing.Point(298, 41)
        Me.Btn_Buscar.Name = "Btn_Buscar"
        Me.Btn_Buscar.Size = New System.Drawing.Size(20, 20)
        Me.Btn_Buscar.TabIndex = 60
        Me.Btn_Buscar.UseVisualStyleBackColor = True
        '
        'Txt_CodCombo
        '
        Me.Txt_CodCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodCombo.Location = New System.Drawing.Point(111, 40)
        Me.Txt_CodCombo.MaxLength = 15
        Me.Txt_CodCombo.Name = "Txt_CodCombo"
        Me.Txt_CodCombo.ReadOnly = True
        Me.Txt_CodCombo.Size = New System.Drawing.Size(185, 20)
        Me.Txt_CodCombo.TabIndex = 0
        '
        'lbl_codigo
        '
        Me.lbl_codigo.AutoSize = True
        Me.lbl_codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_codigo.Location = New System.Drawing.Point(9, 43)
        Me.lbl_codigo.Name = "lbl_codigo"
        Me.lbl_codigo.Size = New System.Drawing.Size(93, 13)
        Me.lbl_codigo.TabIndex = 58
        Me.lbl_codigo.Text = "Código del Combo"
        '
        'lbl_nombre
        '
        Me.lbl_nombre.AutoSize = True
        Me.lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lbl_nombre.Location = New System.Drawing.Point(9, 63)
        Me.lbl_nombre.Name = "lbl_nombre"
        Me.lbl_nombre.Size = New System.Drawing.Size(96, 13)
        Me.lbl_nombre.TabIndex = 61
        Me.lbl_nombre.Text = "Nombre del Combo"
        '
        'Txt_NombreCombo
        '
        Me.Txt_NombreCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NombreCombo.Location = New System.Drawing.Point(111, 62)
        Me.Txt_NombreCombo.MaxLength = 30
        Me.Txt_NombreCombo.Name = "Txt_NombreCombo"
        Me.Txt_NombreCombo.Size = New System.Drawing.Size(185, 20)
        Me.Txt_NombreCombo.TabIndex = 1
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.ToolStripSeparator6, Me.ToolStripLabel1, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 553)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(953, 25)
        Me.BindingNavigator1.TabIndex = 63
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
        'Btn_Buscarproducto
        '
        Me.Btn_Buscarproducto.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Buscarproducto.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.Btn_Buscarproducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Buscarproducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Buscarproducto.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Buscarproducto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.Btn_Buscarproducto.Location = New System.Drawing.Point(393, 216)
        Me.Btn_Buscarproducto.Name = "Btn_Buscarproducto"
        Me.Btn_Buscarproducto.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_Buscarproducto.Size = New System.Drawing.Size(131, 22)
        Me.Btn_Buscarproducto.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Buscarproducto.TabIndex = 1046
        Me.Btn_Buscarproducto.TabStop = False
        Me.Btn_Buscarproducto.Text = "Productos (ALT + B)"
        '
        'Btn_EliminarArticulo
        '
        Me.Btn_EliminarArticulo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_EliminarArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_EliminarArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.Btn_EliminarArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminarArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_EliminarArticulo.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminarArticulo.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_EliminarArticulo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.Btn_EliminarArticulo.Location = New System.Drawing.Point(865, 219)
        Me.Btn_EliminarArticulo.Name = "Btn_EliminarArticulo"
        Me.Btn_EliminarArticulo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_EliminarArticulo.Size = New System.Drawing.Size(83, 22)
        Me.Btn_EliminarArticulo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_EliminarArticulo.TabIndex = 1047
        Me.Btn_EliminarArticulo.TabStop = False
        Me.Btn_EliminarArticulo.Text = "Eliminar"
        '
        'Txt_Barra
        '
        '
        '
        '
        Me.Txt_Barra.Border.Class = "TextBoxBorder"
        Me.Txt_Barra.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Barra.Location = New System.Drawing.Point(5, 212)
        Me.Txt_Barra.MaxLength = 30
        Me.Txt_Barra.Name = "Txt_Barra"
        Me.Txt_Barra.Size = New System.Drawing.Size(381, 29)
        Me.Txt_Barra.TabIndex = 1048
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(669, 486)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 1049
        Me.Label1.Text = "Total Dolares"
        '
        'Txt_TotalDolares
        '
        Me.Txt_TotalDolares.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalDolares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalDolares.Location = New System.Drawing.Point(763, 481)
        Me.Txt_TotalDolares.MaxLength = 15
        Me.Txt_TotalDolares.Name = "Txt_TotalDolares"
        Me.Txt_TotalDolares.ReadOnly = True
        Me.Txt_TotalDolares.Size = New System.Drawing.Size(185, 20)
        Me.Txt_TotalDolares.TabIndex = 1050
        Me.Txt_TotalDolares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_TotalBolivares
        '
        Me.Txt_TotalBolivares.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalBolivares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalBolivares.Location = New System.Drawing.Point(478, 482)
        Me.Txt_TotalBolivares.MaxLength = 15
        Me.Txt_TotalBolivares.Name = "Txt_TotalBolivares"
        Me.Txt_TotalBolivares.Size = New System.Drawing.Size(185, 20)
        Me.Txt_TotalBolivares.TabIndex = 1051
        Me.Txt_TotalBolivares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_TotalBolivares.Visible = False
        '
        'Grd_DataCombos
        '
        Me.Grd_DataCombos.AllowUserToAddRows = False
        Me.Grd_DataCombos.AllowUserToDeleteRows = False
        Me.Grd_DataCombos.AllowUserToResizeColumns = False
        Me.Grd_DataCombos.AllowUserToResizeRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        Me.Grd_DataCombos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.Grd_DataCombos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_DataCombos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_DataCombos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grd_DataCombos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd_DataCombos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.Grd_DataCombos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd_DataCombos.DefaultCellStyle = DataGridViewCellStyle31
        Me.Grd_DataCombos.GridColor = System.Drawing.Color.White
        Me.Grd_DataCombos.Location = New System.Drawing.Point(5, 244)
        Me.Grd_DataCombos.MultiSelect = False
        Me.Grd_DataCombos.Name = "Grd_DataCombos"
        Me.Grd_DataCombos.ReadOnly = True
        Me.Grd_DataCombos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd_DataCombos.RowHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.Grd_DataCombos.RowHeadersVisible = False
        Me.Grd_DataCombos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grd_DataCombos.Size = New System.Drawing.Size(943, 232)
        Me.Grd_DataCombos.TabIndex = 1052
        '
        'Chk_Bloqueado
        '
        Me.Chk_Bloqueado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_Bloqueado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_Bloqueado.Location = New System.Drawing.Point(353, 40)
        Me.Chk_Bloqueado.Name = "Chk_Bloqueado"
        Me.Chk_Bloqueado.Size = New System.Drawing.Size(68, 21)
        Me.Chk_Bloqueado.TabIndex = 1053
        Me.Chk_Bloqueado.Text = "Inactivo"
        Me.Chk_Bloqueado.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 536)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(953, 17)
        Me.Mensaje.TabIndex = 1054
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
        'Txt_PVPUSD
        '
        Me.Txt_PVPUSD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_PVPUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PVPUSD.Location = New System.Drawing.Point(763, 502)
        Me.Txt_PVPUSD.MaxLength = 15
        Me.Txt_PVPUSD.Name = "Txt_PVPUSD"
        Me.Txt_PVPUSD.ReadOnly = True
        Me.Txt_PVPUSD.Size = New System.Drawing.Size(185, 20)
        Me.Txt_PVPUSD.TabIndex = 1073
        Me.Txt_PVPUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(670, 507)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 12)
        Me.Label2.TabIndex = 1072
        Me.Label2.Text = "Total PMVP USD"
        '
        'Chk_PorExistencia
        '
        Me.Chk_PorExistencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Chk_PorExistencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_PorExistencia.Location = New System.Drawing.Point(427, 40)
        Me.Chk_PorExistencia.Name = "Chk_PorExistencia"
        Me.Chk_PorExistencia.Size = New System.Drawing.Size(123, 21)
        Me.Chk_PorExistencia.TabIndex = 1074
        Me.Chk_PorExistencia.Text = "Por Existencia"
        Me.Chk_PorExistencia.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaDesde)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaHasta)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Dt_HoraInicio)
        Me.GroupBox3.Controls.Add(Me.Chk_diasTodos)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Dt_HoraFin)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 85)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(588, 121)
        Me.GroupBox3.TabIndex = 1076
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vigencia"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "Fecha inicio"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 204
        Me.Label4.Text = "Fecha fin"
        '
        'Dt_FechaDesde
        '
        Me.Dt_FechaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaDesde.Location = New System.Drawing.Point(92, 19)
        Me.Dt_FechaDesde.Name = "Dt_FechaDesde"
        Me.Dt_FechaDesde.Size = New System.Drawing.Size(106, 20)
        Me.Dt_FechaDesde.TabIndex = 205
        '
        'Dt_FechaHasta
        '
        Me.Dt_FechaHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaHasta.Location = New System.Drawing.Point(92, 41)
        Me.Dt_FechaHasta.Name = "Dt_FechaHasta"
        Me.Dt_FechaHasta.Size = New System.Drawing.Size(106, 20)
        Me.Dt_FechaHasta.TabIndex = 206
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk_domingo)
        Me.GroupBox1.Controls.Add(Me.Chk_sabado)
        Me.GroupBox1.Controls.Add(Me.Chk_viernes)
        Me.GroupBox1.Controls.Add(Me.Chk_jueves)
        Me.GroupBox1.Controls.Add(Me.Chk_miercoles)
        Me.GroupBox1.Controls.Add(Me.Chk_martes)
        Me.GroupBox1.Controls.Add(Me.Chk_lunes)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 44)
        Me.GroupBox1.TabIndex = 208
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Días"
        '
        'Chk_domingo
        '
        Me.Chk_domingo.AutoSize = True
        Me.Chk_domingo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_domingo.Location = New System.Drawing.Point(411, 16)
        Me.Chk_domingo.Name = "Chk_domingo"
        Me.Chk_domingo.Size = New System.Drawing.Size(68, 17)
        Me.Chk_domingo.TabIndex = 6
        Me.Chk_domingo.Text = "Domingo"
        Me.Chk_domingo.UseVisualStyleBackColor = True
        '
        'Chk_sabado
        '
        Me.Chk_sabado.AutoSize = True
        Me.Chk_sabado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_sabado.Location = New System.Drawing.Point(342, 16)
        Me.Chk_sabado.Name = "Chk_sabado"
        Me.Chk_sabado.Size = New System.Drawing.Size(63, 17)
        Me.Chk_sabado.TabIndex = 5
        Me.Chk_sabado.Text = "Sábado"
        Me.Chk_sabado.UseVisualStyleBackColor = True
        '
        'Chk_viernes
        '
        Me.Chk_viernes.AutoSize = True
        Me.Chk_viernes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_viernes.Location = New System.Drawing.Point(275, 16)
        Me.Chk_viernes.Name = "Chk_viernes"
        Me.Chk_viernes.Size = New System.Drawing.Size(61, 17)
        Me.Chk_viernes.TabIndex = 4
        Me.Chk_viernes.Text = "Viernes"
        Me.Chk_viernes.UseVisualStyleBackColor = True
        '
        'Chk_jueves
        '
        Me.Chk_jueves.AutoSize = True
        Me.Chk_jueves.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_jueves.Location = New System.Drawing.Point(209, 16)
        Me.Chk_jueves.Name = "Chk_jueves"
        Me.Chk_jueves.Size = New System.Drawing.Size(60, 17)
        Me.Chk_jueves.TabIndex = 3
        Me.Chk_jueves.Text = "Jueves"
        Me.Chk_jueves.UseVisualStyleBackColor = True
        '
        'Chk_miercoles
        '
        Me.Chk_miercoles.AutoSize = True
        Me.Chk_miercoles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_miercoles.Location = New System.Drawing.Point(132, 16)
        Me.Chk_miercoles.Name = "Chk_miercoles"
        Me.Chk_miercoles.Size = New System.Drawing.Size(71, 17)
        Me.Chk_miercoles.TabIndex = 2
        Me.Chk_miercoles.Text = "Miercoles"
        Me.Chk_miercoles.UseVisualStyleBackColor = True
        '
        'Chk_martes
        '
        Me.Chk_martes.AutoSize = True
        Me.Chk_martes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_martes.Location = New System.Drawing.Point(68, 16)
        Me.Chk_martes.Name = "Chk_martes"
        Me.Chk_martes.Size = New System.Drawing.Size(58, 17)
        Me.Chk_martes.TabIndex = 1
        Me.Chk_martes.Text = "Martes"
        Me.Chk_martes.UseVisualStyleBackColor = True
        '
        'Chk_lunes
        '
        Me.Chk_lunes.AutoSize = True
        Me.Chk_lunes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_lunes.Location = New System.Drawing.Point(7, 16)
        Me.Chk_lunes.Name = "Chk_lunes"
        Me.Chk_lunes.Size = New System.Drawing.Size(55, 17)
        Me.Chk_lunes.TabIndex = 0
        Me.Chk_lunes.Text = "Lunes"
        Me.Chk_lunes.UseVisualStyleBackColor = True
        '
        'Dt_HoraInicio
        '
        Me.Dt_HoraInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_HoraInicio.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Dt_HoraInicio.Location = New System.Drawing.Point(274, 19)
        Me.Dt_HoraInicio.Name = "Dt_HoraInicio"
        Me.Dt_HoraInicio.ShowUpDown = True
        Me.Dt_HoraInicio.Size = New System.Drawing.Size(101, 20)
        Me.Dt_HoraInicio.TabIndex = 209
        '
        'Chk_diasTodos
        '
        Me.Chk_diasTodos.AutoSize = True
        Me.Chk_diasTodos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_diasTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_diasTodos.Location = New System.Drawing.Point(509, 83)
        Me.Chk_diasTodos.Name = "Chk_diasTodos"
        Me.Chk_diasTodos.Size = New System.Drawing.Size(56, 17)
        Me.Chk_diasTodos.TabIndex = 214
        Me.Chk_diasTodos.Text = "Todos"
        Me.Chk_diasTodos.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(211, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 210
        Me.Label7.Text = "Hora inicio"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(211, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "Hora fin"
        '
        'Dt_HoraFin
        '
        Me.Dt_HoraFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_HoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Dt_HoraFin.Location = New System.Drawing.Point(274, 41)
        Me.Dt_HoraFin.Name = "Dt_HoraFin"
        Me.Dt_HoraFin.ShowUpDown = True
        Me.Dt_HoraFin.Size = New System.Drawing.Size(101, 20)
        Me.Dt_HoraFin.TabIndex = 212
        '
        'Frm_Combos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(953, 578)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Chk_PorExistencia)
        Me.Controls.Add(Me.Txt_PVPUSD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Chk_Bloqueado)
        Me.Controls.Add(Me.Grd_DataCombos)
        Me.Controls.Add(Me.Txt_TotalBolivares)
        Me.Controls.Add(Me.Txt_TotalDolares)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Barra)
        Me.Controls.Add(Me.Btn_EliminarArticulo)
        Me.Controls.Add(Me.Btn_Buscarproducto)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Txt_NombreCombo)
        Me.Controls.Add(Me.lbl_nombre)
        Me.Controls.Add(Me.Btn_Buscar)
        Me.Controls.Add(Me.Txt_CodCombo)
        Me.Controls.Add(Me.lbl_codigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(969, 617)
        Me.Name = "Frm_Combos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combo de productos "
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.Grd_DataCombos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents Btn_Buscar As System.Windows.Forms.Button
    Friend WithEvents Txt_CodCombo As System.Windows.Forms.TextBox
    Friend WithEvents lbl_codigo As System.Windows.Forms.Label
    Friend WithEvents lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Txt_NombreCombo As System.Windows.Forms.TextBox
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
    Friend WithEvents Btn_Buscarproducto As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Btn_EliminarArticulo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Txt_Barra As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalDolares As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TotalBolivares As System.Windows.Forms.TextBox
    Friend WithEvents Grd_DataCombos As System.Windows.Forms.DataGridView
    Friend WithEvents Chk_Bloqueado As System.Windows.Forms.CheckBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Txt_PVPUSD As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chk_PorExistencia As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Dt_FechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt_FechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_domingo As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_sabado As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_viernes As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_jueves As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_miercoles As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_martes As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_lunes As System.Windows.Forms.CheckBox
    Friend WithEvents Dt_HoraInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Chk_diasTodos As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Dt_HoraFin As System.Windows.Forms.DateTimePicker
End Class
