<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SolicitudTrasladoMercanciaRecibidas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SolicitudTrasladoMercanciaRecibidas))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Grd_Articulos = New System.Windows.Forms.DataGridView()
        Me.Txt_NumDocumento = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarTraslado = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txt_codrecibidos = New System.Windows.Forms.TextBox()
        Me.txt_CantArt = New System.Windows.Forms.TextBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Lbl_NomSucDestino = New System.Windows.Forms.Label()
        Me.Txt_CodSucDestino = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_comentario = New System.Windows.Forms.TextBox()
        Me.ContextMenuPrincipal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.ContextMenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "N° Documento"
        '
        'Grd_Articulos
        '
        Me.Grd_Articulos.AllowUserToAddRows = False
        Me.Grd_Articulos.AllowUserToDeleteRows = False
        Me.Grd_Articulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Articulos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Articulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Articulos.Location = New System.Drawing.Point(3, 82)
        Me.Grd_Articulos.Margin = New System.Windows.Forms.Padding(2)
        Me.Grd_Articulos.Name = "Grd_Articulos"
        Me.Grd_Articulos.ReadOnly = True
        Me.Grd_Articulos.RowTemplate.Height = 24
        Me.Grd_Articulos.Size = New System.Drawing.Size(985, 407)
        Me.Grd_Articulos.TabIndex = 3
        '
        'Txt_NumDocumento
        '
        Me.Txt_NumDocumento.Location = New System.Drawing.Point(118, 36)
        Me.Txt_NumDocumento.Margin = New System.Windows.Forms.Padding(2)
        Me.Txt_NumDocumento.Name = "Txt_NumDocumento"
        Me.Txt_NumDocumento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_NumDocumento.TabIndex = 169
        '
        'Btn_BuscarTraslado
        '
        Me.Btn_BuscarTraslado.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarTraslado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarTraslado.Location = New System.Drawing.Point(238, 36)
        Me.Btn_BuscarTraslado.Name = "Btn_BuscarTraslado"
        Me.Btn_BuscarTraslado.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BuscarTraslado.TabIndex = 170
        Me.Btn_BuscarTraslado.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(991, 27)
        Me.ToolStrip1.TabIndex = 173
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.FlechaDerecha
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(183, 24)
        Me.Btn_Guardar.Text = "Pasar a Orden de Traslado"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(81, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(769, 497)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Códigos Solicitados"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(769, 518)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "Cantidad de Articulos"
        '
        'Timer1
        '
        '
        'txt_codrecibidos
        '
        Me.txt_codrecibidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_codrecibidos.Enabled = False
        Me.txt_codrecibidos.Location = New System.Drawing.Point(881, 493)
        Me.txt_codrecibidos.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_codrecibidos.Name = "txt_codrecibidos"
        Me.txt_codrecibidos.ReadOnly = True
        Me.txt_codrecibidos.Size = New System.Drawing.Size(107, 20)
        Me.txt_codrecibidos.TabIndex = 179
        Me.txt_codrecibidos.Text = "0,00"
        Me.txt_codrecibidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_CantArt
        '
        Me.txt_CantArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_CantArt.Enabled = False
        Me.txt_CantArt.Location = New System.Drawing.Point(881, 514)
        Me.txt_CantArt.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_CantArt.Name = "txt_CantArt"
        Me.txt_CantArt.ReadOnly = True
        Me.txt_CantArt.Size = New System.Drawing.Size(107, 20)
        Me.txt_CantArt.TabIndex = 180
        Me.txt_CantArt.Text = "0,00"
        Me.txt_CantArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator4, Me.ToolStripLabel4, Me.ToolStripSeparator16, Me.ToolStripLabel1, Me.ToolStripSeparator21, Me.ToolStripLabel8, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 619)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(991, 25)
        Me.BindingNavigator1.TabIndex = 1059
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
        Me.ToolStripLabel3.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripLabel3.Text = "F2:&Confirmar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F3:&Cancelar"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel1.Text = "F4:&Buscar Doc."
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 602)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(991, 17)
        Me.Mensaje.TabIndex = 1060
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
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(757, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 1079
        Me.Label8.Text = "Fecha Transacción"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DateDesde
        '
        Me.DateDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateDesde.Enabled = False
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDesde.Location = New System.Drawing.Point(868, 36)
        Me.DateDesde.MaxDate = New Date(2999, 5, 22, 0, 0, 0, 0)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(120, 20)
        Me.DateDesde.TabIndex = 1078
        Me.DateDesde.Value = New Date(2022, 5, 22, 0, 0, 0, 0)
        '
        'Lbl_NomSucDestino
        '
        Me.Lbl_NomSucDestino.AutoSize = True
        Me.Lbl_NomSucDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomSucDestino.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomSucDestino.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lbl_NomSucDestino.Location = New System.Drawing.Point(242, 61)
        Me.Lbl_NomSucDestino.Name = "Lbl_NomSucDestino"
        Me.Lbl_NomSucDestino.Size = New System.Drawing.Size(125, 13)
        Me.Lbl_NomSucDestino.TabIndex = 1075
        Me.Lbl_NomSucDestino.Text = "Nombre Sucursal Destino"
        '
        'Txt_CodSucDestino
        '
        Me.Txt_CodSucDestino.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodSucDestino.Enabled = False
        Me.Txt_CodSucDestino.Location = New System.Drawing.Point(118, 57)
        Me.Txt_CodSucDestino.MaxLength = 50
        Me.Txt_CodSucDestino.Name = "Txt_CodSucDestino"
        Me.Txt_CodSucDestino.ReadOnly = True
        Me.Txt_CodSucDestino.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodSucDestino.TabIndex = 1069
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(7, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 1064
        Me.Label7.Text = "Sucursal Destino"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 500)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 1081
        Me.Label1.Text = "Comentario"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_comentario
        '
        Me.Txt_comentario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_comentario.Location = New System.Drawing.Point(75, 496)
        Me.Txt_comentario.MaxLength = 255
        Me.Txt_comentario.Multiline = True
        Me.Txt_comentario.Name = "Txt_comentario"
        Me.Txt_comentario.ReadOnly = True
        Me.Txt_comentario.Size = New System.Drawing.Size(335, 104)
        Me.Txt_comentario.TabIndex = 1080
        '
        'ContextMenuPrincipal
        '
        Me.ContextMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemGuardar, Me.ToolStripSeparator13, Me.MenuItemCancelar, Me.ToolStripSeparator14})
        Me.ContextMenuPrincipal.Name = "ContextMenuStrip1"
        Me.ContextMenuPrincipal.Size = New System.Drawing.Size(158, 60)
        '
        'MenuItemGuardar
        '
        Me.MenuItemGuardar.Image = My.Resources.Resources.Guardar2
        Me.MenuItemGuardar.Name = "MenuItemGuardar"
        Me.MenuItemGuardar.Size = New System.Drawing.Size(157, 22)
        Me.MenuItemGuardar.Text = "[F2] | Confirmar"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(154, 6)
        '
        'MenuItemCancelar
        '
        Me.MenuItemCancelar.Image = My.Resources.Resources.Cancelar
        Me.MenuItemCancelar.Name = "MenuItemCancelar"
        Me.MenuItemCancelar.Size = New System.Drawing.Size(157, 22)
        Me.MenuItemCancelar.Text = "[F3] | Cancelar"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(154, 6)
        '
        'Frm_SolicitudTrasladoMercanciaRecibidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(991, 644)
        Me.ContextMenuStrip = Me.ContextMenuPrincipal
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_comentario)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Lbl_NomSucDestino)
        Me.Controls.Add(Me.Txt_CodSucDestino)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.txt_CantArt)
        Me.Controls.Add(Me.txt_codrecibidos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Btn_BuscarTraslado)
        Me.Controls.Add(Me.Txt_NumDocumento)
        Me.Controls.Add(Me.Grd_Articulos)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(1007, 683)
        Me.Name = "Frm_SolicitudTrasladoMercanciaRecibidas"
        Me.Text = "Solicitudes de Traslados de Mercancia Recibidas"
        CType(Me.Grd_Articulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ContextMenuPrincipal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Grd_Articulos As DataGridView
    Friend WithEvents Txt_NumDocumento As TextBox
    Friend WithEvents Btn_BuscarTraslado As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Btn_Cancelar As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Btn_Guardar As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents txt_codrecibidos As TextBox
    Friend WithEvents txt_CantArt As TextBox
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents ToolStripLabel8 As ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Label8 As Label
    Friend WithEvents DateDesde As DateTimePicker
    Friend WithEvents Lbl_NomSucDestino As Label
    Friend WithEvents Txt_CodSucDestino As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_comentario As TextBox
    Friend WithEvents ContextMenuPrincipal As ContextMenuStrip
    Friend WithEvents MenuItemGuardar As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents MenuItemCancelar As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
End Class
