<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Listado_Compras_Proveedores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Listado_Compras_Proveedores))
        Me.grd_Datos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rb_FechaTodas = New System.Windows.Forms.RadioButton()
        Me.Rb_FechaEspec = New System.Windows.Forms.RadioButton()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateHasta = New System.Windows.Forms.DateTimePicker()
        Me.Btn_Limpiar_Articulo = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_NomArticulo = New System.Windows.Forms.Label()
        Me.Btn_BuscarArt = New System.Windows.Forms.Button()
        Me.txt_NombreProveedor = New System.Windows.Forms.TextBox()
        Me.Txt_TotalArticulos = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbo_Estatus = New System.Windows.Forms.ComboBox()
        Me.Txt_TotalBs = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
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
        Me.grd_Datos.Location = New System.Drawing.Point(2, 126)
        Me.grd_Datos.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.ReadOnly = True
        Me.grd_Datos.RowTemplate.Height = 24
        Me.grd_Datos.Size = New System.Drawing.Size(1003, 272)
        Me.grd_Datos.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator2, Me.Btn_Imprimir, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1008, 27)
        Me.ToolStrip1.TabIndex = 138
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(84, 24)
        Me.Btn_Aceptar.Text = "Consultar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Salir
        '
        Me.Btn_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Size = New System.Drawing.Size(81, 24)
        Me.Btn_Salir.Text = "Cancelar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Rb_FechaTodas)
        Me.GroupBox1.Controls.Add(Me.Rb_FechaEspec)
        Me.GroupBox1.Controls.Add(Me.DateDesde)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DateHasta)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 91)
        Me.GroupBox1.TabIndex = 197
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rango de Fechas"
        '
        'Rb_FechaTodas
        '
        Me.Rb_FechaTodas.AutoSize = True
        Me.Rb_FechaTodas.Location = New System.Drawing.Point(153, 20)
        Me.Rb_FechaTodas.Name = "Rb_FechaTodas"
        Me.Rb_FechaTodas.Size = New System.Drawing.Size(55, 17)
        Me.Rb_FechaTodas.TabIndex = 135
        Me.Rb_FechaTodas.Text = "Todas"
        Me.Rb_FechaTodas.UseVisualStyleBackColor = True
        '
        'Rb_FechaEspec
        '
        Me.Rb_FechaEspec.AutoSize = True
        Me.Rb_FechaEspec.Checked = True
        Me.Rb_FechaEspec.Location = New System.Drawing.Point(11, 20)
        Me.Rb_FechaEspec.Name = "Rb_FechaEspec"
        Me.Rb_FechaEspec.Size = New System.Drawing.Size(118, 17)
        Me.Rb_FechaEspec.TabIndex = 134
        Me.Rb_FechaEspec.TabStop = True
        Me.Rb_FechaEspec.Text = "Fechas específicas"
        Me.Rb_FechaEspec.UseVisualStyleBackColor = True
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDesde.Location = New System.Drawing.Point(46, 43)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 132
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(7, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Desde"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(8, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Hasta"
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateHasta.Location = New System.Drawing.Point(46, 64)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 133
        '
        'Btn_Limpiar_Articulo
        '
        Me.Btn_Limpiar_Articulo.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Eliminar1
        Me.Btn_Limpiar_Articulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Limpiar_Articulo.Location = New System.Drawing.Point(516, 47)
        Me.Btn_Limpiar_Articulo.Name = "Btn_Limpiar_Articulo"
        Me.Btn_Limpiar_Articulo.Size = New System.Drawing.Size(21, 21)
        Me.Btn_Limpiar_Articulo.TabIndex = 196
        Me.Btn_Limpiar_Articulo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(244, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 194
        Me.Label5.Text = "Proveedor"
        '
        'Lbl_NomArticulo
        '
        Me.Lbl_NomArticulo.AutoSize = True
        Me.Lbl_NomArticulo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NomArticulo.Location = New System.Drawing.Point(541, 52)
        Me.Lbl_NomArticulo.Name = "Lbl_NomArticulo"
        Me.Lbl_NomArticulo.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_NomArticulo.TabIndex = 192
        '
        'Btn_BuscarArt
        '
        Me.Btn_BuscarArt.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_BuscarArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarArt.Location = New System.Drawing.Point(495, 47)
        Me.Btn_BuscarArt.Name = "Btn_BuscarArt"
        Me.Btn_BuscarArt.Size = New System.Drawing.Size(21, 21)
        Me.Btn_BuscarArt.TabIndex = 191
        Me.Btn_BuscarArt.UseVisualStyleBackColor = True
        '
        'txt_NombreProveedor
        '
        Me.txt_NombreProveedor.Location = New System.Drawing.Point(338, 47)
        Me.txt_NombreProveedor.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_NombreProveedor.Name = "txt_NombreProveedor"
        Me.txt_NombreProveedor.Size = New System.Drawing.Size(157, 20)
        Me.txt_NombreProveedor.TabIndex = 190
        '
        'Txt_TotalArticulos
        '
        Me.Txt_TotalArticulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalArticulos.Location = New System.Drawing.Point(891, 407)
        Me.Txt_TotalArticulos.Margin = New System.Windows.Forms.Padding(2)
        Me.Txt_TotalArticulos.Name = "Txt_TotalArticulos"
        Me.Txt_TotalArticulos.Size = New System.Drawing.Size(105, 20)
        Me.Txt_TotalArticulos.TabIndex = 199
        Me.Txt_TotalArticulos.Text = "0,00"
        Me.Txt_TotalArticulos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(810, 410)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "Total USD"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 712)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1008, 17)
        Me.Mensaje.TabIndex = 200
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(247, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 216
        Me.Label4.Text = "Estatus"
        '
        'cbo_Estatus
        '
        Me.cbo_Estatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Estatus.FormattingEnabled = True
        Me.cbo_Estatus.Location = New System.Drawing.Point(338, 76)
        Me.cbo_Estatus.Name = "cbo_Estatus"
        Me.cbo_Estatus.Size = New System.Drawing.Size(157, 21)
        Me.cbo_Estatus.TabIndex = 215
        '
        'Txt_TotalBs
        '
        Me.Txt_TotalBs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalBs.Location = New System.Drawing.Point(891, 431)
        Me.Txt_TotalBs.Margin = New System.Windows.Forms.Padding(2)
        Me.Txt_TotalBs.Name = "Txt_TotalBs"
        Me.Txt_TotalBs.Size = New System.Drawing.Size(105, 20)
        Me.Txt_TotalBs.TabIndex = 218
        Me.Txt_TotalBs.Text = "0,00"
        Me.Txt_TotalBs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(810, 434)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 217
        Me.Label6.Text = "Total Bs"
        '
        'frm_Listado_Compras_Proveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 461)
        Me.Controls.Add(Me.Txt_TotalBs)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbo_Estatus)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Txt_TotalArticulos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_Limpiar_Articulo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_NomArticulo)
        Me.Controls.Add(Me.Btn_BuscarArt)
        Me.Controls.Add(Me.txt_NombreProveedor)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grd_Datos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(1024, 500)
        Me.Name = "frm_Listado_Compras_Proveedores"
        Me.Text = "Listado Compras a Proveedores"
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd_Datos As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rb_FechaTodas As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_FechaEspec As System.Windows.Forms.RadioButton
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Btn_Limpiar_Articulo As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_NomArticulo As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscarArt As System.Windows.Forms.Button
    Friend WithEvents txt_NombreProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TotalArticulos As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbo_Estatus As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_TotalBs As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
