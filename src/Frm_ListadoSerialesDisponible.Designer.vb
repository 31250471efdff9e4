<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoSerialesDisponible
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoSerialesDisponible))
        Me.Grd_Seriales = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_bi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.datalinea2 = New System.Windows.Forms.DataGridView()
        Me.Cbo_StatusSerial = New System.Windows.Forms.ComboBox()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarArticulo = New System.Windows.Forms.Button()
        Me.Cbo_Almacen = New System.Windows.Forms.ComboBox()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.Cbo_SubGrupo = New System.Windows.Forms.ComboBox()
        Me.Cbo_Categoria = New System.Windows.Forms.ComboBox()
        Me.Cbo_GrpArtc = New System.Windows.Forms.ComboBox()
        Me.Cbo_Departamento = New System.Windows.Forms.ComboBox()
        Me.Cbo_Marca = New System.Windows.Forms.ComboBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_Filtro = New System.Windows.Forms.TextBox()
        Me.ColorGroupBox1 = New BELRINIA.ColorGroupBox()
        CType(Me.Grd_Seriales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.ColorGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Seriales
        '
        Me.Grd_Seriales.AllowUserToAddRows = False
        Me.Grd_Seriales.AllowUserToDeleteRows = False
        Me.Grd_Seriales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Seriales.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Seriales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Seriales.Location = New System.Drawing.Point(320, 57)
        Me.Grd_Seriales.MultiSelect = False
        Me.Grd_Seriales.Name = "Grd_Seriales"
        Me.Grd_Seriales.ReadOnly = True
        Me.Grd_Seriales.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Seriales.Size = New System.Drawing.Size(684, 415)
        Me.Grd_Seriales.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator2, Me.Btn_Imprimir, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 25)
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
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 457)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(678, 17)
        Me.Mensaje.TabIndex = 149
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
        'Cbo_StatusSerial
        '
        Me.Cbo_StatusSerial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_StatusSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_StatusSerial.FormattingEnabled = True
        Me.Cbo_StatusSerial.Location = New System.Drawing.Point(93, 31)
        Me.Cbo_StatusSerial.Name = "Cbo_StatusSerial"
        Me.Cbo_StatusSerial.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_StatusSerial.TabIndex = 5
        '
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.White
        Me.Txt_CodArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(93, 7)
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(193, 21)
        Me.Txt_CodArticulo.TabIndex = 1
        '
        'Btn_BuscarArticulo
        '
        Me.Btn_BuscarArticulo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarArticulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarArticulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_BuscarArticulo.Location = New System.Drawing.Point(287, 7)
        Me.Btn_BuscarArticulo.Name = "Btn_BuscarArticulo"
        Me.Btn_BuscarArticulo.Size = New System.Drawing.Size(21, 21)
        Me.Btn_BuscarArticulo.TabIndex = 2
        Me.Btn_BuscarArticulo.UseVisualStyleBackColor = True
        '
        'Cbo_Almacen
        '
        Me.Cbo_Almacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Almacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Almacen.FormattingEnabled = True
        Me.Cbo_Almacen.Location = New System.Drawing.Point(93, 57)
        Me.Cbo_Almacen.Name = "Cbo_Almacen"
        Me.Cbo_Almacen.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Almacen.TabIndex = 153
        '
        'LabelX11
        '
        Me.LabelX11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(3, 161)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(87, 23)
        Me.LabelX11.TabIndex = 1163
        Me.LabelX11.Text = "SubGrupo Art."
        '
        'Cbo_SubGrupo
        '
        Me.Cbo_SubGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_SubGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_SubGrupo.FormattingEnabled = True
        Me.Cbo_SubGrupo.Location = New System.Drawing.Point(93, 161)
        Me.Cbo_SubGrupo.Name = "Cbo_SubGrupo"
        Me.Cbo_SubGrupo.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_SubGrupo.TabIndex = 1156
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.DisplayMember = "Text"
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.ItemHeight = 15
        Me.Cbo_Categoria.Location = New System.Drawing.Point(93, 187)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Categoria.TabIndex = 1154
        '
        'Cbo_GrpArtc
        '
        Me.Cbo_GrpArtc.DisplayMember = "Text"
        Me.Cbo_GrpArtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrpArtc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_GrpArtc.FormattingEnabled = True
        Me.Cbo_GrpArtc.ItemHeight = 15
        Me.Cbo_GrpArtc.Location = New System.Drawing.Point(93, 135)
        Me.Cbo_GrpArtc.Name = "Cbo_GrpArtc"
        Me.Cbo_GrpArtc.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_GrpArtc.TabIndex = 1153
        '
        'Cbo_Departamento
        '
        Me.Cbo_Departamento.DisplayMember = "Text"
        Me.Cbo_Departamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Departamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Departamento.FormattingEnabled = True
        Me.Cbo_Departamento.ItemHeight = 15
        Me.Cbo_Departamento.Location = New System.Drawing.Point(93, 109)
        Me.Cbo_Departamento.Name = "Cbo_Departamento"
        Me.Cbo_Departamento.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Departamento.TabIndex = 1152
        '
        'Cbo_Marca
        '
        Me.Cbo_Marca.DisplayMember = "Text"
        Me.Cbo_Marca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Marca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Marca.FormattingEnabled = True
        Me.Cbo_Marca.ItemHeight = 15
        Me.Cbo_Marca.Location = New System.Drawing.Point(93, 83)
        Me.Cbo_Marca.Name = "Cbo_Marca"
        Me.Cbo_Marca.Size = New System.Drawing.Size(215, 23)
        Me.Cbo_Marca.TabIndex = 1151
        '
        'LabelX5
        '
        Me.LabelX5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX5.Location = New System.Drawing.Point(3, 187)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(87, 23)
        Me.LabelX5.TabIndex = 1150
        Me.LabelX5.Text = "Categoria"
        '
        'LabelX4
        '
        Me.LabelX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX4.Location = New System.Drawing.Point(3, 135)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(87, 23)
        Me.LabelX4.TabIndex = 1149
        Me.LabelX4.Text = "Grupo Art."
        '
        'LabelX3
        '
        Me.LabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX3.Location = New System.Drawing.Point(3, 109)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(87, 23)
        Me.LabelX3.TabIndex = 1148
        Me.LabelX3.Text = "Departamento"
        '
        'LabelX7
        '
        Me.LabelX7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX7.Location = New System.Drawing.Point(3, 82)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(87, 23)
        Me.LabelX7.TabIndex = 1146
        Me.LabelX7.Text = "Marca"
        '
        'LabelX1
        '
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(3, 57)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(87, 23)
        Me.LabelX1.TabIndex = 1164
        Me.LabelX1.Text = "Almacen"
        '
        'LabelX2
        '
        Me.LabelX2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX2.Location = New System.Drawing.Point(3, 31)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(87, 23)
        Me.LabelX2.TabIndex = 1165
        Me.LabelX2.Text = "Estatus"
        '
        'LabelX6
        '
        Me.LabelX6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX6.Location = New System.Drawing.Point(3, 7)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(87, 23)
        Me.LabelX6.TabIndex = 1166
        Me.LabelX6.Text = "Cod. Artículo"
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LabelX8.Location = New System.Drawing.Point(578, 32)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(60, 19)
        Me.LabelX8.TabIndex = 1168
        Me.LabelX8.Text = "Serial/IMEI"
        '
        'Txt_Filtro
        '
        Me.Txt_Filtro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Filtro.BackColor = System.Drawing.Color.White
        Me.Txt_Filtro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Filtro.Location = New System.Drawing.Point(644, 33)
        Me.Txt_Filtro.Name = "Txt_Filtro"
        Me.Txt_Filtro.Size = New System.Drawing.Size(360, 21)
        Me.Txt_Filtro.TabIndex = 1167
        '
        'ColorGroupBox1
        '
        Me.ColorGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ColorGroupBox1.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.ColorGroupBox1.Controls.Add(Me.Txt_CodArticulo)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_StatusSerial)
        Me.ColorGroupBox1.Controls.Add(Me.Btn_BuscarArticulo)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX6)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_Almacen)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX2)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX7)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX1)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX3)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX11)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX4)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_SubGrupo)
        Me.ColorGroupBox1.Controls.Add(Me.LabelX5)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_Categoria)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_Marca)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_GrpArtc)
        Me.ColorGroupBox1.Controls.Add(Me.Cbo_Departamento)
        Me.ColorGroupBox1.Location = New System.Drawing.Point(3, 27)
        Me.ColorGroupBox1.Name = "ColorGroupBox1"
        Me.ColorGroupBox1.Size = New System.Drawing.Size(314, 444)
        Me.ColorGroupBox1.TabIndex = 1169
        Me.ColorGroupBox1.TabStop = False
        '
        'Frm_ListadoSerialesDisponible
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 497)
        Me.Controls.Add(Me.ColorGroupBox1)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.Txt_Filtro)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Grd_Seriales)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 385)
        Me.Name = "Frm_ListadoSerialesDisponible"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Seriales"
        CType(Me.Grd_Seriales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ColorGroupBox1.ResumeLayout(False)
        Me.ColorGroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grd_Seriales As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_total As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_bi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents datalinea2 As System.Windows.Forms.DataGridView
    Friend WithEvents Cbo_StatusSerial As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_CodArticulo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents Cbo_Almacen As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cbo_SubGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Categoria As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_GrpArtc As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Departamento As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Marca As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Txt_Filtro As System.Windows.Forms.TextBox
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ColorGroupBox1 As ColorGroupBox
End Class
