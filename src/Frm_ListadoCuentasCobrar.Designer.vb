<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoCuentasCobrar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoCuentasCobrar))
        Me.Data_Auditoria = New System.Windows.Forms.DataGridView()
        Me.DateHasta = New System.Windows.Forms.DateTimePicker()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_RifCliente = New System.Windows.Forms.TextBox()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Txt_Total = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cmb_Prefijo = New System.Windows.Forms.ComboBox()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Rd_Caja = New System.Windows.Forms.RadioButton()
        Me.Rd_cliente = New System.Windows.Forms.RadioButton()
        Me.cbo_caja = New System.Windows.Forms.ComboBox()
        Me.lbl_nomcliente = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rb_FechaTodas = New System.Windows.Forms.RadioButton()
        Me.Rb_FechaEspec = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_TotalOM = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Restante = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_RestanteOM = New System.Windows.Forms.TextBox()
        Me.Cbo_Vendedor = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Data_Auditoria.Location = New System.Drawing.Point(4, 131)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(1004, 414)
        Me.Data_Auditoria.TabIndex = 0
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(46, 64)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(46, 43)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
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
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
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
        Me.Btn_Salir.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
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
        Me.Btn_Imprimir.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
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
        'Txt_RifCliente
        '
        Me.Txt_RifCliente.Location = New System.Drawing.Point(358, 57)
        Me.Txt_RifCliente.MaxLength = 9
        Me.Txt_RifCliente.Name = "Txt_RifCliente"
        Me.Txt_RifCliente.Size = New System.Drawing.Size(120, 20)
        Me.Txt_RifCliente.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.Txt_RifCliente, "Cantidad max 9 caracteres")
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Txt_Total
        '
        Me.Txt_Total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Total.BackColor = System.Drawing.Color.White
        Me.Txt_Total.Location = New System.Drawing.Point(856, 552)
        Me.Txt_Total.Name = "Txt_Total"
        Me.Txt_Total.ReadOnly = True
        Me.Txt_Total.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Total.TabIndex = 139
        Me.Txt_Total.Text = "0,00"
        Me.Txt_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(736, 555)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Total Ventas"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 627)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(978, 17)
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
        'Timer1
        '
        '
        'Cmb_Prefijo
        '
        Me.Cmb_Prefijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Prefijo.FormattingEnabled = True
        Me.Cmb_Prefijo.Items.AddRange(New Object() {"V", "J", "G", "E", "C"})
        Me.Cmb_Prefijo.Location = New System.Drawing.Point(318, 58)
        Me.Cmb_Prefijo.Name = "Cmb_Prefijo"
        Me.Cmb_Prefijo.Size = New System.Drawing.Size(38, 21)
        Me.Cmb_Prefijo.TabIndex = 171
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = Global.BELRINIA.My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Location = New System.Drawing.Point(479, 57)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(23, 20)
        Me.Btn_Busqueda.TabIndex = 170
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Rd_Caja
        '
        Me.Rd_Caja.AutoSize = True
        Me.Rd_Caja.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_Caja.Location = New System.Drawing.Point(239, 36)
        Me.Rd_Caja.Name = "Rd_Caja"
        Me.Rd_Caja.Size = New System.Drawing.Size(46, 17)
        Me.Rd_Caja.TabIndex = 168
        Me.Rd_Caja.Text = "Caja"
        Me.Rd_Caja.UseVisualStyleBackColor = True
        '
        'Rd_cliente
        '
        Me.Rd_cliente.AutoSize = True
        Me.Rd_cliente.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_cliente.Location = New System.Drawing.Point(239, 60)
        Me.Rd_cliente.Name = "Rd_cliente"
        Me.Rd_cliente.Size = New System.Drawing.Size(57, 17)
        Me.Rd_cliente.TabIndex = 167
        Me.Rd_cliente.Text = "Cliente"
        Me.Rd_cliente.UseVisualStyleBackColor = True
        '
        'cbo_caja
        '
        Me.cbo_caja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_caja.FormattingEnabled = True
        Me.cbo_caja.Location = New System.Drawing.Point(318, 35)
        Me.cbo_caja.Name = "cbo_caja"
        Me.cbo_caja.Size = New System.Drawing.Size(121, 21)
        Me.cbo_caja.TabIndex = 166
        '
        'lbl_nomcliente
        '
        Me.lbl_nomcliente.AutoSize = True
        Me.lbl_nomcliente.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_nomcliente.Location = New System.Drawing.Point(511, 60)
        Me.lbl_nomcliente.Name = "lbl_nomcliente"
        Me.lbl_nomcliente.Size = New System.Drawing.Size(0, 13)
        Me.lbl_nomcliente.TabIndex = 172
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
        Me.GroupBox1.Location = New System.Drawing.Point(4, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 97)
        Me.GroupBox1.TabIndex = 173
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
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(736, 578)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "Total Ventas Usd"
        '
        'Txt_TotalOM
        '
        Me.Txt_TotalOM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalOM.BackColor = System.Drawing.Color.White
        Me.Txt_TotalOM.Location = New System.Drawing.Point(856, 575)
        Me.Txt_TotalOM.Name = "Txt_TotalOM"
        Me.Txt_TotalOM.ReadOnly = True
        Me.Txt_TotalOM.Size = New System.Drawing.Size(149, 20)
        Me.Txt_TotalOM.TabIndex = 174
        Me.Txt_TotalOM.Text = "0,00"
        Me.Txt_TotalOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(736, 602)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 177
        Me.Label5.Text = "Total Restante"
        '
        'Txt_Restante
        '
        Me.Txt_Restante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Restante.BackColor = System.Drawing.Color.White
        Me.Txt_Restante.Location = New System.Drawing.Point(856, 599)
        Me.Txt_Restante.Name = "Txt_Restante"
        Me.Txt_Restante.ReadOnly = True
        Me.Txt_Restante.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Restante.TabIndex = 176
        Me.Txt_Restante.Text = "0,00"
        Me.Txt_Restante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(736, 625)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 179
        Me.Label6.Text = "Total Restante Usd"
        '
        'Txt_RestanteOM
        '
        Me.Txt_RestanteOM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_RestanteOM.BackColor = System.Drawing.Color.White
        Me.Txt_RestanteOM.Location = New System.Drawing.Point(856, 622)
        Me.Txt_RestanteOM.Name = "Txt_RestanteOM"
        Me.Txt_RestanteOM.ReadOnly = True
        Me.Txt_RestanteOM.Size = New System.Drawing.Size(149, 20)
        Me.Txt_RestanteOM.TabIndex = 178
        Me.Txt_RestanteOM.Text = "0,00"
        Me.Txt_RestanteOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Vendedor
        '
        Me.Cbo_Vendedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Vendedor.FormattingEnabled = True
        Me.Cbo_Vendedor.Location = New System.Drawing.Point(318, 81)
        Me.Cbo_Vendedor.Name = "Cbo_Vendedor"
        Me.Cbo_Vendedor.Size = New System.Drawing.Size(219, 21)
        Me.Cbo_Vendedor.TabIndex = 180
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(239, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "Vendedor"
        '
        'Frm_ListadoCuentasCobrar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 671)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Cbo_Vendedor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_RestanteOM)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Restante)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_TotalOM)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_nomcliente)
        Me.Controls.Add(Me.Cmb_Prefijo)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_RifCliente)
        Me.Controls.Add(Me.Rd_Caja)
        Me.Controls.Add(Me.Rd_cliente)
        Me.Controls.Add(Me.cbo_caja)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Total)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(994, 710)
        Me.Name = "Frm_ListadoCuentasCobrar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de ventas por cobrar"
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data_Auditoria As System.Windows.Forms.DataGridView
    Friend WithEvents DateHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents Txt_Total As System.Windows.Forms.TextBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Cmb_Prefijo As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents Txt_RifCliente As System.Windows.Forms.TextBox
    Friend WithEvents Rd_Caja As System.Windows.Forms.RadioButton
    Friend WithEvents Rd_cliente As System.Windows.Forms.RadioButton
    Friend WithEvents cbo_caja As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_nomcliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rb_FechaTodas As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_FechaEspec As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_RestanteOM As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Restante As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalOM As System.Windows.Forms.TextBox
    Friend WithEvents Cbo_Vendedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
