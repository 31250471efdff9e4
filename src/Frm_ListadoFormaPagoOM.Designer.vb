<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoFormaPagoOM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoFormaPagoOM))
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
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbo_caja = New System.Windows.Forms.ComboBox()
        Me.cbo_nombre = New System.Windows.Forms.ComboBox()
        Me.Cbo_fpago = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_USD = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_bs = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_COP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_EUR = New System.Windows.Forms.TextBox()
        Me.Cbo_FpagoIGTF = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cbo_TipoMoneda = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt_eurBS = New System.Windows.Forms.TextBox()
        Me.Txt_copBS = New System.Windows.Forms.TextBox()
        Me.Txt_usdBS = New System.Windows.Forms.TextBox()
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
        Me.Data_Auditoria.Size = New System.Drawing.Size(1100, 433)
        Me.Data_Auditoria.TabIndex = 0
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(549, 63)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(549, 42)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(501, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Hasta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(500, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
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
        Me.ToolStrip1.Size = New System.Drawing.Size(1107, 25)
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Caja"
        '
        'cbo_caja
        '
        Me.cbo_caja.FormattingEnabled = True
        Me.cbo_caja.Location = New System.Drawing.Point(925, 39)
        Me.cbo_caja.Name = "cbo_caja"
        Me.cbo_caja.Size = New System.Drawing.Size(121, 21)
        Me.cbo_caja.TabIndex = 144
        Me.cbo_caja.Visible = False
        '
        'cbo_nombre
        '
        Me.cbo_nombre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_nombre.FormattingEnabled = True
        Me.cbo_nombre.Location = New System.Drawing.Point(82, 42)
        Me.cbo_nombre.Name = "cbo_nombre"
        Me.cbo_nombre.Size = New System.Drawing.Size(121, 21)
        Me.cbo_nombre.TabIndex = 145
        '
        'Cbo_fpago
        '
        Me.Cbo_fpago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_fpago.FormattingEnabled = True
        Me.Cbo_fpago.Location = New System.Drawing.Point(82, 64)
        Me.Cbo_fpago.Name = "Cbo_fpago"
        Me.Cbo_fpago.Size = New System.Drawing.Size(121, 21)
        Me.Cbo_fpago.TabIndex = 152
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 151
        Me.Label6.Text = "Forma pago"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(883, 559)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = "Total USD"
        '
        'Txt_USD
        '
        Me.Txt_USD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_USD.BackColor = System.Drawing.Color.White
        Me.Txt_USD.Location = New System.Drawing.Point(955, 556)
        Me.Txt_USD.Name = "Txt_USD"
        Me.Txt_USD.ReadOnly = True
        Me.Txt_USD.Size = New System.Drawing.Size(149, 20)
        Me.Txt_USD.TabIndex = 153
        Me.Txt_USD.Text = "0,00"
        Me.Txt_USD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(883, 622)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 156
        Me.Label8.Text = "Total Bs."
        '
        'Txt_bs
        '
        Me.Txt_bs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_bs.BackColor = System.Drawing.Color.White
        Me.Txt_bs.Location = New System.Drawing.Point(955, 619)
        Me.Txt_bs.Name = "Txt_bs"
        Me.Txt_bs.ReadOnly = True
        Me.Txt_bs.Size = New System.Drawing.Size(149, 20)
        Me.Txt_bs.TabIndex = 155
        Me.Txt_bs.Text = "0,00"
        Me.Txt_bs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(883, 601)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Total COP"
        '
        'Txt_COP
        '
        Me.Txt_COP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_COP.BackColor = System.Drawing.Color.White
        Me.Txt_COP.Location = New System.Drawing.Point(955, 598)
        Me.Txt_COP.Name = "Txt_COP"
        Me.Txt_COP.ReadOnly = True
        Me.Txt_COP.Size = New System.Drawing.Size(149, 20)
        Me.Txt_COP.TabIndex = 157
        Me.Txt_COP.Text = "0,00"
        Me.Txt_COP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(883, 580)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 160
        Me.Label4.Text = "Total EUR"
        '
        'Txt_EUR
        '
        Me.Txt_EUR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_EUR.BackColor = System.Drawing.Color.White
        Me.Txt_EUR.Location = New System.Drawing.Point(955, 577)
        Me.Txt_EUR.Name = "Txt_EUR"
        Me.Txt_EUR.ReadOnly = True
        Me.Txt_EUR.Size = New System.Drawing.Size(149, 20)
        Me.Txt_EUR.TabIndex = 159
        Me.Txt_EUR.Text = "0,00"
        Me.Txt_EUR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_FpagoIGTF
        '
        Me.Cbo_FpagoIGTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FpagoIGTF.Enabled = False
        Me.Cbo_FpagoIGTF.FormattingEnabled = True
        Me.Cbo_FpagoIGTF.Location = New System.Drawing.Point(305, 67)
        Me.Cbo_FpagoIGTF.Name = "Cbo_FpagoIGTF"
        Me.Cbo_FpagoIGTF.Size = New System.Drawing.Size(121, 21)
        Me.Cbo_FpagoIGTF.TabIndex = 162
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(217, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "F. pago IGTF"
        '
        'Cbo_TipoMoneda
        '
        Me.Cbo_TipoMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoMoneda.FormattingEnabled = True
        Me.Cbo_TipoMoneda.Location = New System.Drawing.Point(82, 86)
        Me.Cbo_TipoMoneda.Name = "Cbo_TipoMoneda"
        Me.Cbo_TipoMoneda.Size = New System.Drawing.Size(121, 21)
        Me.Cbo_TipoMoneda.TabIndex = 164
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "Moneda"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 642)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1107, 17)
        Me.Mensaje.TabIndex = 165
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
        'Txt_eurBS
        '
        Me.Txt_eurBS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_eurBS.BackColor = System.Drawing.Color.White
        Me.Txt_eurBS.Location = New System.Drawing.Point(858, 580)
        Me.Txt_eurBS.Name = "Txt_eurBS"
        Me.Txt_eurBS.ReadOnly = True
        Me.Txt_eurBS.Size = New System.Drawing.Size(19, 20)
        Me.Txt_eurBS.TabIndex = 168
        Me.Txt_eurBS.Text = "0,00"
        Me.Txt_eurBS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_eurBS.Visible = False
        '
        'Txt_copBS
        '
        Me.Txt_copBS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_copBS.BackColor = System.Drawing.Color.White
        Me.Txt_copBS.Location = New System.Drawing.Point(858, 601)
        Me.Txt_copBS.Name = "Txt_copBS"
        Me.Txt_copBS.ReadOnly = True
        Me.Txt_copBS.Size = New System.Drawing.Size(19, 20)
        Me.Txt_copBS.TabIndex = 167
        Me.Txt_copBS.Text = "0,00"
        Me.Txt_copBS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_copBS.Visible = False
        '
        'Txt_usdBS
        '
        Me.Txt_usdBS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_usdBS.BackColor = System.Drawing.Color.White
        Me.Txt_usdBS.Location = New System.Drawing.Point(858, 559)
        Me.Txt_usdBS.Name = "Txt_usdBS"
        Me.Txt_usdBS.ReadOnly = True
        Me.Txt_usdBS.Size = New System.Drawing.Size(19, 20)
        Me.Txt_usdBS.TabIndex = 166
        Me.Txt_usdBS.Text = "0,00"
        Me.Txt_usdBS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_usdBS.Visible = False
        '
        'Frm_ListadoFormaPagoOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1107, 659)
        Me.Controls.Add(Me.Txt_eurBS)
        Me.Controls.Add(Me.Txt_copBS)
        Me.Controls.Add(Me.Txt_usdBS)
        Me.Controls.Add(Me.Cbo_TipoMoneda)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Cbo_FpagoIGTF)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_EUR)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_COP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt_bs)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_USD)
        Me.Controls.Add(Me.Cbo_fpago)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbo_nombre)
        Me.Controls.Add(Me.cbo_caja)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1123, 698)
        Me.MinimumSize = New System.Drawing.Size(1123, 698)
        Me.Name = "Frm_ListadoFormaPagoOM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado  forma de pago otras monedas"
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbo_nombre As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_caja As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_fpago As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_USD As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_bs As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_EUR As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_COP As System.Windows.Forms.TextBox
    Friend WithEvents Cbo_TipoMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cbo_FpagoIGTF As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Txt_eurBS As System.Windows.Forms.TextBox
    Friend WithEvents Txt_copBS As System.Windows.Forms.TextBox
    Friend WithEvents Txt_usdBS As System.Windows.Forms.TextBox
End Class
