<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Donaciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Donaciones))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Eliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_duplicar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Buscar = New System.Windows.Forms.Button()
        Me.Txt_Descripcion = New System.Windows.Forms.TextBox()
        Me.Txt_Codigo = New System.Windows.Forms.TextBox()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.Dt_FechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.Dt_FechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chk_estatus = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Txt_Mensaje = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Btn_BuscarArticulo = New System.Windows.Forms.Button()
        Me.Txt_ArtServicio = New System.Windows.Forms.TextBox()
        Me.Grd_MontosDonacion = New System.Windows.Forms.DataGridView()
        Me.TlStpDonativos = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_MontoDonativo = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_AgregarGrd = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_EliminaGrd = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CargaMasiva = New System.Windows.Forms.ToolStripButton()
        Me.GrpBx_SorteoTipo07 = New System.Windows.Forms.GroupBox()
        Me.Chk_IncluirEnFactura = New System.Windows.Forms.CheckBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Grd_MontosDonacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStpDonativos.SuspendLayout()
        Me.GrpBx_SorteoTipo07.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator11, Me.Btn_Eliminar, Me.ToolStripSeparator3, Me.Btn_duplicar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(558, 27)
        Me.ToolStrip1.TabIndex = 41
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        Me.ToolStripSeparator11.Visible = False
        '
        'Btn_Eliminar
        '
        Me.Btn_Eliminar.Enabled = False
        Me.Btn_Eliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Eliminar.Image = My.Resources.Resources.Eliminar1
        Me.Btn_Eliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.Size = New System.Drawing.Size(76, 24)
        Me.Btn_Eliminar.Text = "Eliminar"
        Me.Btn_Eliminar.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_duplicar
        '
        Me.Btn_duplicar.Enabled = False
        Me.Btn_duplicar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_duplicar.Image = My.Resources.Resources.Recuperar2
        Me.Btn_duplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_duplicar.Name = "Btn_duplicar"
        Me.Btn_duplicar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_duplicar.Text = "Duplicar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Buscar
        '
        Me.Btn_Buscar.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Buscar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Buscar.Location = New System.Drawing.Point(265, 37)
        Me.Btn_Buscar.Name = "Btn_Buscar"
        Me.Btn_Buscar.Size = New System.Drawing.Size(20, 20)
        Me.Btn_Buscar.TabIndex = 198
        Me.Btn_Buscar.UseVisualStyleBackColor = True
        '
        'Txt_Descripcion
        '
        Me.Txt_Descripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descripcion.Location = New System.Drawing.Point(105, 59)
        Me.Txt_Descripcion.MaxLength = 255
        Me.Txt_Descripcion.Multiline = True
        Me.Txt_Descripcion.Name = "Txt_Descripcion"
        Me.Txt_Descripcion.Size = New System.Drawing.Size(338, 41)
        Me.Txt_Descripcion.TabIndex = 196
        '
        'Txt_Codigo
        '
        Me.Txt_Codigo.BackColor = System.Drawing.Color.Silver
        Me.Txt_Codigo.Location = New System.Drawing.Point(105, 37)
        Me.Txt_Codigo.MaxLength = 15
        Me.Txt_Codigo.Name = "Txt_Codigo"
        Me.Txt_Codigo.ReadOnly = True
        Me.Txt_Codigo.Size = New System.Drawing.Size(160, 20)
        Me.Txt_Codigo.TabIndex = 195
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(9, 62)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_descripcion.TabIndex = 197
        Me.Lbl_descripcion.Text = "Nombre"
        '
        'Lbl_idorigen
        '
        Me.Lbl_idorigen.AutoSize = True
        Me.Lbl_idorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_idorigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idorigen.Location = New System.Drawing.Point(9, 40)
        Me.Lbl_idorigen.Name = "Lbl_idorigen"
        Me.Lbl_idorigen.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_idorigen.TabIndex = 194
        Me.Lbl_idorigen.Text = "Código"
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
        'Dt_FechaDesde
        '
        Me.Dt_FechaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_FechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_FechaDesde.Location = New System.Drawing.Point(92, 19)
        Me.Dt_FechaDesde.Name = "Dt_FechaDesde"
        Me.Dt_FechaDesde.Size = New System.Drawing.Size(106, 20)
        Me.Dt_FechaDesde.TabIndex = 205
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "Fecha fin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "Fecha inicio"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel6, Me.ToolStripSeparator9, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 510)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(558, 25)
        Me.BindingNavigator1.TabIndex = 201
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
        Me.ToolStripLabel1.Text = "F2:Guardar"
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
        Me.ToolStripLabel2.Text = "F3:Buscar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel6.Text = "F4:Duplicar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel3.Text = "F5:Cancelar"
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
        'Chk_estatus
        '
        Me.Chk_estatus.AutoSize = True
        Me.Chk_estatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_estatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_estatus.Location = New System.Drawing.Point(471, 36)
        Me.Chk_estatus.Name = "Chk_estatus"
        Me.Chk_estatus.Size = New System.Drawing.Size(72, 17)
        Me.Chk_estatus.TabIndex = 208
        Me.Chk_estatus.Text = "Inactivo"
        Me.Chk_estatus.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Txt_Mensaje
        '
        Me.Txt_Mensaje.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Mensaje.Location = New System.Drawing.Point(105, 102)
        Me.Txt_Mensaje.MaxLength = 255
        Me.Txt_Mensaje.Multiline = True
        Me.Txt_Mensaje.Name = "Txt_Mensaje"
        Me.Txt_Mensaje.Size = New System.Drawing.Size(338, 79)
        Me.Txt_Mensaje.TabIndex = 211
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(9, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 212
        Me.Label16.Text = "Mensaje"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaDesde)
        Me.GroupBox3.Controls.Add(Me.Dt_FechaHasta)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 228)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox3.TabIndex = 217
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vigencia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(12, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 333
        Me.Label9.Text = "Cod. Servicio:"
        '
        'Btn_BuscarArticulo
        '
        Me.Btn_BuscarArticulo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArticulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscarArticulo.Location = New System.Drawing.Point(265, 182)
        Me.Btn_BuscarArticulo.Name = "Btn_BuscarArticulo"
        Me.Btn_BuscarArticulo.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarArticulo.TabIndex = 329
        Me.Btn_BuscarArticulo.UseVisualStyleBackColor = True
        '
        'Txt_ArtServicio
        '
        Me.Txt_ArtServicio.Enabled = False
        Me.Txt_ArtServicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ArtServicio.Location = New System.Drawing.Point(105, 182)
        Me.Txt_ArtServicio.MaxLength = 255
        Me.Txt_ArtServicio.Name = "Txt_ArtServicio"
        Me.Txt_ArtServicio.ReadOnly = True
        Me.Txt_ArtServicio.Size = New System.Drawing.Size(160, 20)
        Me.Txt_ArtServicio.TabIndex = 330
        '
        'Grd_MontosDonacion
        '
        Me.Grd_MontosDonacion.AllowUserToAddRows = False
        Me.Grd_MontosDonacion.AllowUserToDeleteRows = False
        Me.Grd_MontosDonacion.BackgroundColor = System.Drawing.Color.White
        Me.Grd_MontosDonacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_MontosDonacion.Location = New System.Drawing.Point(4, 44)
        Me.Grd_MontosDonacion.Name = "Grd_MontosDonacion"
        Me.Grd_MontosDonacion.ReadOnly = True
        Me.Grd_MontosDonacion.Size = New System.Drawing.Size(527, 127)
        Me.Grd_MontosDonacion.TabIndex = 332
        '
        'TlStpDonativos
        '
        Me.TlStpDonativos.AutoSize = False
        Me.TlStpDonativos.Dock = System.Windows.Forms.DockStyle.None
        Me.TlStpDonativos.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStpDonativos.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TlStpDonativos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel18, Me.ToolStripSeparator41, Me.Txt_MontoDonativo, Me.ToolStripSeparator44, Me.Btn_AgregarGrd, Me.ToolStripSeparator49, Me.Btn_EliminaGrd, Me.ToolStripSeparator50, Me.Btn_CargaMasiva})
        Me.TlStpDonativos.Location = New System.Drawing.Point(4, 18)
        Me.TlStpDonativos.Name = "TlStpDonativos"
        Me.TlStpDonativos.Size = New System.Drawing.Size(527, 25)
        Me.TlStpDonativos.TabIndex = 333
        Me.TlStpDonativos.Text = "ToolStrip2"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripLabel18.Text = "Monto Donativo"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_MontoDonativo
        '
        Me.Txt_MontoDonativo.BackColor = System.Drawing.Color.White
        Me.Txt_MontoDonativo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_MontoDonativo.MaxLength = 26
        Me.Txt_MontoDonativo.Name = "Txt_MontoDonativo"
        Me.Txt_MontoDonativo.Size = New System.Drawing.Size(100, 25)
        Me.Txt_MontoDonativo.Text = "0,00"
        Me.Txt_MontoDonativo.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_AgregarGrd
        '
        Me.Btn_AgregarGrd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_AgregarGrd.Image = My.Resources.Resources.Agregar
        Me.Btn_AgregarGrd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_AgregarGrd.Name = "Btn_AgregarGrd"
        Me.Btn_AgregarGrd.Size = New System.Drawing.Size(77, 22)
        Me.Btn_AgregarGrd.Text = "Agregar"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_EliminaGrd
        '
        Me.Btn_EliminaGrd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EliminaGrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_EliminaGrd.Image = My.Resources.Resources.Eliminar
        Me.Btn_EliminaGrd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_EliminaGrd.Name = "Btn_EliminaGrd"
        Me.Btn_EliminaGrd.Size = New System.Drawing.Size(76, 22)
        Me.Btn_EliminaGrd.Text = "Eliminar"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CargaMasiva
        '
        Me.Btn_CargaMasiva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CargaMasiva.Image = My.Resources.Resources.Carpeta
        Me.Btn_CargaMasiva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CargaMasiva.Name = "Btn_CargaMasiva"
        Me.Btn_CargaMasiva.Size = New System.Drawing.Size(115, 22)
        Me.Btn_CargaMasiva.Text = "Cargar Archivo"
        Me.Btn_CargaMasiva.Visible = False
        '
        'GrpBx_SorteoTipo07
        '
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.Grd_MontosDonacion)
        Me.GrpBx_SorteoTipo07.Controls.Add(Me.TlStpDonativos)
        Me.GrpBx_SorteoTipo07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBx_SorteoTipo07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.GrpBx_SorteoTipo07.Location = New System.Drawing.Point(12, 310)
        Me.GrpBx_SorteoTipo07.Name = "GrpBx_SorteoTipo07"
        Me.GrpBx_SorteoTipo07.Size = New System.Drawing.Size(536, 177)
        Me.GrpBx_SorteoTipo07.TabIndex = 329
        Me.GrpBx_SorteoTipo07.TabStop = False
        Me.GrpBx_SorteoTipo07.Text = "Montos de Donactivos"
        '
        'Chk_IncluirEnFactura
        '
        Me.Chk_IncluirEnFactura.AutoSize = True
        Me.Chk_IncluirEnFactura.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_IncluirEnFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_IncluirEnFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Chk_IncluirEnFactura.Location = New System.Drawing.Point(12, 208)
        Me.Chk_IncluirEnFactura.Name = "Chk_IncluirEnFactura"
        Me.Chk_IncluirEnFactura.Size = New System.Drawing.Size(127, 17)
        Me.Chk_IncluirEnFactura.TabIndex = 334
        Me.Chk_IncluirEnFactura.Text = "Incluir En Factura"
        Me.Chk_IncluirEnFactura.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 416)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(672, 17)
        Me.Mensaje.TabIndex = 335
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
        'Frm_Donaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(558, 535)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Chk_IncluirEnFactura)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GrpBx_SorteoTipo07)
        Me.Controls.Add(Me.Btn_BuscarArticulo)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Txt_ArtServicio)
        Me.Controls.Add(Me.Txt_Mensaje)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Chk_estatus)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Btn_Buscar)
        Me.Controls.Add(Me.Txt_Descripcion)
        Me.Controls.Add(Me.Txt_Codigo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idorigen)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Donaciones"
        Me.Text = "Donaciones"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Grd_MontosDonacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStpDonativos.ResumeLayout(False)
        Me.TlStpDonativos.PerformLayout()
        Me.GrpBx_SorteoTipo07.ResumeLayout(False)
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
    Friend WithEvents Btn_Buscar As System.Windows.Forms.Button
    Friend WithEvents Txt_Descripcion As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Codigo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_descripcion As System.Windows.Forms.Label
    Friend WithEvents Lbl_idorigen As System.Windows.Forms.Label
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dt_FechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt_FechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Chk_estatus As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_duplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Txt_Mensaje As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents Txt_ArtServicio As System.Windows.Forms.TextBox
    Friend WithEvents Grd_MontosDonacion As System.Windows.Forms.DataGridView
    Friend WithEvents TlStpDonativos As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_MontoDonativo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_AgregarGrd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_EliminaGrd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_CargaMasiva As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpBx_SorteoTipo07 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_IncluirEnFactura As System.Windows.Forms.CheckBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
End Class
