<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoAnticipos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoAnticipos))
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
        Me.cbo_caja = New System.Windows.Forms.ComboBox()
        Me.cbo_nombre = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_OM = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_bs = New System.Windows.Forms.TextBox()
        Me.Rd_Caja = New System.Windows.Forms.RadioButton()
        Me.Rd_cliente = New System.Windows.Forms.RadioButton()
        Me.lbl_nomcliente = New System.Windows.Forms.Label()
        Me.Cmb_Prefijo = New System.Windows.Forms.ComboBox()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data_Auditoria
        '
        Me.Data_Auditoria.AllowUserToAddRows = False
        Me.Data_Auditoria.AllowUserToDeleteRows = False
        Me.Data_Auditoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Data_Auditoria.BackgroundColor = System.Drawing.Color.White
        Me.Data_Auditoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Auditoria.Location = New System.Drawing.Point(4, 117)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(1001, 433)
        Me.Data_Auditoria.TabIndex = 0
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(584, 64)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(584, 43)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(545, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Hasta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(545, 46)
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
        'Txt_RifCliente
        '
        Me.Txt_RifCliente.Location = New System.Drawing.Point(120, 64)
        Me.Txt_RifCliente.MaxLength = 9
        Me.Txt_RifCliente.Name = "Txt_RifCliente"
        Me.Txt_RifCliente.Size = New System.Drawing.Size(120, 20)
        Me.Txt_RifCliente.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.Txt_RifCliente, "Cantidad max 9 caracteres")
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'cbo_caja
        '
        Me.cbo_caja.FormattingEnabled = True
        Me.cbo_caja.Location = New System.Drawing.Point(1111, 38)
        Me.cbo_caja.Name = "cbo_caja"
        Me.cbo_caja.Size = New System.Drawing.Size(121, 21)
        Me.cbo_caja.TabIndex = 144
        Me.cbo_caja.Visible = False
        '
        'cbo_nombre
        '
        Me.cbo_nombre.FormattingEnabled = True
        Me.cbo_nombre.Location = New System.Drawing.Point(80, 42)
        Me.cbo_nombre.Name = "cbo_nombre"
        Me.cbo_nombre.Size = New System.Drawing.Size(121, 21)
        Me.cbo_nombre.TabIndex = 145
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(784, 559)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = "Total OM"
        Me.Label7.Visible = False
        '
        'Txt_OM
        '
        Me.Txt_OM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_OM.BackColor = System.Drawing.Color.White
        Me.Txt_OM.Location = New System.Drawing.Point(856, 556)
        Me.Txt_OM.Name = "Txt_OM"
        Me.Txt_OM.ReadOnly = True
        Me.Txt_OM.Size = New System.Drawing.Size(149, 20)
        Me.Txt_OM.TabIndex = 153
        Me.Txt_OM.Text = "0"
        Me.Txt_OM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_OM.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(784, 580)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 156
        Me.Label8.Text = "Total Bs."
        Me.Label8.Visible = False
        '
        'Txt_bs
        '
        Me.Txt_bs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_bs.BackColor = System.Drawing.Color.White
        Me.Txt_bs.Location = New System.Drawing.Point(856, 577)
        Me.Txt_bs.Name = "Txt_bs"
        Me.Txt_bs.ReadOnly = True
        Me.Txt_bs.Size = New System.Drawing.Size(149, 20)
        Me.Txt_bs.TabIndex = 155
        Me.Txt_bs.Text = "0"
        Me.Txt_bs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_bs.Visible = False
        '
        'Rd_Caja
        '
        Me.Rd_Caja.AutoSize = True
        Me.Rd_Caja.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_Caja.Location = New System.Drawing.Point(14, 43)
        Me.Rd_Caja.Name = "Rd_Caja"
        Me.Rd_Caja.Size = New System.Drawing.Size(46, 17)
        Me.Rd_Caja.TabIndex = 158
        Me.Rd_Caja.TabStop = True
        Me.Rd_Caja.Text = "Caja"
        Me.Rd_Caja.UseVisualStyleBackColor = True
        '
        'Rd_cliente
        '
        Me.Rd_cliente.AutoSize = True
        Me.Rd_cliente.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_cliente.Location = New System.Drawing.Point(14, 67)
        Me.Rd_cliente.Name = "Rd_cliente"
        Me.Rd_cliente.Size = New System.Drawing.Size(57, 17)
        Me.Rd_cliente.TabIndex = 157
        Me.Rd_cliente.TabStop = True
        Me.Rd_cliente.Text = "Cliente"
        Me.Rd_cliente.UseVisualStyleBackColor = True
        '
        'lbl_nomcliente
        '
        Me.lbl_nomcliente.AutoSize = True
        Me.lbl_nomcliente.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_nomcliente.Location = New System.Drawing.Point(270, 68)
        Me.lbl_nomcliente.Name = "lbl_nomcliente"
        Me.lbl_nomcliente.Size = New System.Drawing.Size(0, 13)
        Me.lbl_nomcliente.TabIndex = 166
        '
        'Cmb_Prefijo
        '
        Me.Cmb_Prefijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Prefijo.FormattingEnabled = True
        Me.Cmb_Prefijo.Items.AddRange(New Object() {"V", "J", "G", "E", "C"})
        Me.Cmb_Prefijo.Location = New System.Drawing.Point(80, 64)
        Me.Cmb_Prefijo.Name = "Cmb_Prefijo"
        Me.Cmb_Prefijo.Size = New System.Drawing.Size(38, 21)
        Me.Cmb_Prefijo.TabIndex = 165
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_Busqueda.Location = New System.Drawing.Point(241, 64)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(23, 20)
        Me.Btn_Busqueda.TabIndex = 164
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 627)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1107, 17)
        Me.Mensaje.TabIndex = 217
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
        'Frm_ListadoAnticipos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 622)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.lbl_nomcliente)
        Me.Controls.Add(Me.Cmb_Prefijo)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_RifCliente)
        Me.Controls.Add(Me.Rd_Caja)
        Me.Controls.Add(Me.Rd_cliente)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt_bs)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_OM)
        Me.Controls.Add(Me.cbo_nombre)
        Me.Controls.Add(Me.cbo_caja)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1251, 661)
        Me.MinimumSize = New System.Drawing.Size(1024, 661)
        Me.Name = "Frm_ListadoAnticipos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado  Anticipos"
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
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
    Friend WithEvents cbo_nombre As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_caja As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_OM As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_bs As System.Windows.Forms.TextBox
    Friend WithEvents Rd_Caja As System.Windows.Forms.RadioButton
    Friend WithEvents Rd_cliente As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_nomcliente As System.Windows.Forms.Label
    Friend WithEvents Cmb_Prefijo As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents Txt_RifCliente As System.Windows.Forms.TextBox
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
