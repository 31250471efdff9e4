<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListaPaseBoveda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListaPaseBoveda))
        Me.Data_Auditoria = New System.Windows.Forms.DataGridView()
        Me.DateHasta = New System.Windows.Forms.DateTimePicker()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_aprueba = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn_rechaza = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbo_EstatusPase = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbo_nombre = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbo_caja = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_USDaprobado = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_COPaprobado = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_EURaprobado = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_BSaprobado = New System.Windows.Forms.TextBox()
        Me.txt_USDpendiente = New System.Windows.Forms.TextBox()
        Me.txt_COPpendiente = New System.Windows.Forms.TextBox()
        Me.txt_EURpendiente = New System.Windows.Forms.TextBox()
        Me.txt_BSpendiente = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_USDrechazado = New System.Windows.Forms.TextBox()
        Me.txt_COPrechazado = New System.Windows.Forms.TextBox()
        Me.txt_EURrechazado = New System.Windows.Forms.TextBox()
        Me.txt_BSrechazado = New System.Windows.Forms.TextBox()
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
        Me.Data_Auditoria.Location = New System.Drawing.Point(4, 88)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(974, 443)
        Me.Data_Auditoria.TabIndex = 0
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(139, 39)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(31, 39)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(11, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Hasta"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(10, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Al:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator4, Me.btn_imprimir, Me.ToolStripSeparator3, Me.btn_aprueba, Me.ToolStripSeparator2, Me.btn_rechaza, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(978, 25)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator4.Visible = False
        '
        'btn_imprimir
        '
        Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_imprimir.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.btn_imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(70, 22)
        Me.btn_imprimir.Text = "Imprimir"
        Me.btn_imprimir.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btn_aprueba
        '
        Me.btn_aprueba.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aprueba.Image = Global.BELRINIA.My.Resources.Resources.Aceptar2
        Me.btn_aprueba.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_aprueba.Name = "btn_aprueba"
        Me.btn_aprueba.Size = New System.Drawing.Size(71, 22)
        Me.btn_aprueba.Text = "Aprobar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btn_rechaza
        '
        Me.btn_rechaza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_rechaza.Image = Global.BELRINIA.My.Resources.Resources.Eliminar1
        Me.btn_rechaza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_rechaza.Name = "btn_rechaza"
        Me.btn_rechaza.Size = New System.Drawing.Size(81, 22)
        Me.btn_rechaza.Text = "Rechazar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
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
        Me.Mensaje.Location = New System.Drawing.Point(0, 628)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(978, 17)
        Me.Mensaje.TabIndex = 148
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
        'cbo_EstatusPase
        '
        Me.cbo_EstatusPase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_EstatusPase.FormattingEnabled = True
        Me.cbo_EstatusPase.Location = New System.Drawing.Point(340, 39)
        Me.cbo_EstatusPase.Name = "cbo_EstatusPase"
        Me.cbo_EstatusPase.Size = New System.Drawing.Size(121, 21)
        Me.cbo_EstatusPase.TabIndex = 165
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(258, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "Estatus Pase"
        '
        'cbo_nombre
        '
        Me.cbo_nombre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_nombre.FormattingEnabled = True
        Me.cbo_nombre.Location = New System.Drawing.Point(502, 39)
        Me.cbo_nombre.Name = "cbo_nombre"
        Me.cbo_nombre.Size = New System.Drawing.Size(121, 21)
        Me.cbo_nombre.TabIndex = 167
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(471, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Caja"
        '
        'cbo_caja
        '
        Me.cbo_caja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_caja.FormattingEnabled = True
        Me.cbo_caja.Location = New System.Drawing.Point(501, 62)
        Me.cbo_caja.Name = "cbo_caja"
        Me.cbo_caja.Size = New System.Drawing.Size(121, 21)
        Me.cbo_caja.TabIndex = 168
        Me.cbo_caja.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(444, 560)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 211
        Me.Label10.Text = "Total USD"
        '
        'txt_USDaprobado
        '
        Me.txt_USDaprobado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_USDaprobado.BackColor = System.Drawing.Color.White
        Me.txt_USDaprobado.Location = New System.Drawing.Point(672, 557)
        Me.txt_USDaprobado.Name = "txt_USDaprobado"
        Me.txt_USDaprobado.ReadOnly = True
        Me.txt_USDaprobado.Size = New System.Drawing.Size(149, 20)
        Me.txt_USDaprobado.TabIndex = 210
        Me.txt_USDaprobado.Text = "0,00"
        Me.txt_USDaprobado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(444, 602)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 209
        Me.Label6.Text = "Total COP"
        '
        'txt_COPaprobado
        '
        Me.txt_COPaprobado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_COPaprobado.BackColor = System.Drawing.Color.White
        Me.txt_COPaprobado.Location = New System.Drawing.Point(672, 599)
        Me.txt_COPaprobado.Name = "txt_COPaprobado"
        Me.txt_COPaprobado.ReadOnly = True
        Me.txt_COPaprobado.Size = New System.Drawing.Size(149, 20)
        Me.txt_COPaprobado.TabIndex = 208
        Me.txt_COPaprobado.Text = "0,00"
        Me.txt_COPaprobado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(444, 581)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 207
        Me.Label4.Text = "Total EUR"
        '
        'txt_EURaprobado
        '
        Me.txt_EURaprobado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_EURaprobado.BackColor = System.Drawing.Color.White
        Me.txt_EURaprobado.Location = New System.Drawing.Point(672, 578)
        Me.txt_EURaprobado.Name = "txt_EURaprobado"
        Me.txt_EURaprobado.ReadOnly = True
        Me.txt_EURaprobado.Size = New System.Drawing.Size(149, 20)
        Me.txt_EURaprobado.TabIndex = 206
        Me.txt_EURaprobado.Text = "0,00"
        Me.txt_EURaprobado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(444, 623)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "Total Bs"
        '
        'txt_BSaprobado
        '
        Me.txt_BSaprobado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BSaprobado.BackColor = System.Drawing.Color.White
        Me.txt_BSaprobado.Location = New System.Drawing.Point(672, 620)
        Me.txt_BSaprobado.Name = "txt_BSaprobado"
        Me.txt_BSaprobado.ReadOnly = True
        Me.txt_BSaprobado.Size = New System.Drawing.Size(149, 20)
        Me.txt_BSaprobado.TabIndex = 204
        Me.txt_BSaprobado.Text = "0,00"
        Me.txt_BSaprobado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_USDpendiente
        '
        Me.txt_USDpendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_USDpendiente.BackColor = System.Drawing.Color.White
        Me.txt_USDpendiente.Location = New System.Drawing.Point(516, 557)
        Me.txt_USDpendiente.Name = "txt_USDpendiente"
        Me.txt_USDpendiente.ReadOnly = True
        Me.txt_USDpendiente.Size = New System.Drawing.Size(149, 20)
        Me.txt_USDpendiente.TabIndex = 215
        Me.txt_USDpendiente.Text = "0,00"
        Me.txt_USDpendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_COPpendiente
        '
        Me.txt_COPpendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_COPpendiente.BackColor = System.Drawing.Color.White
        Me.txt_COPpendiente.Location = New System.Drawing.Point(516, 599)
        Me.txt_COPpendiente.Name = "txt_COPpendiente"
        Me.txt_COPpendiente.ReadOnly = True
        Me.txt_COPpendiente.Size = New System.Drawing.Size(149, 20)
        Me.txt_COPpendiente.TabIndex = 214
        Me.txt_COPpendiente.Text = "0,00"
        Me.txt_COPpendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_EURpendiente
        '
        Me.txt_EURpendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_EURpendiente.BackColor = System.Drawing.Color.White
        Me.txt_EURpendiente.Location = New System.Drawing.Point(516, 578)
        Me.txt_EURpendiente.Name = "txt_EURpendiente"
        Me.txt_EURpendiente.ReadOnly = True
        Me.txt_EURpendiente.Size = New System.Drawing.Size(149, 20)
        Me.txt_EURpendiente.TabIndex = 213
        Me.txt_EURpendiente.Text = "0,00"
        Me.txt_EURpendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_BSpendiente
        '
        Me.txt_BSpendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BSpendiente.BackColor = System.Drawing.Color.White
        Me.txt_BSpendiente.Location = New System.Drawing.Point(516, 620)
        Me.txt_BSpendiente.Name = "txt_BSpendiente"
        Me.txt_BSpendiente.ReadOnly = True
        Me.txt_BSpendiente.Size = New System.Drawing.Size(149, 20)
        Me.txt_BSpendiente.TabIndex = 212
        Me.txt_BSpendiente.Text = "0,00"
        Me.txt_BSpendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(513, 541)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "Total Pendiente"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(669, 541)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "Total Aprobado"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(824, 541)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 13)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "Total Rechazado"
        '
        'txt_USDrechazado
        '
        Me.txt_USDrechazado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_USDrechazado.BackColor = System.Drawing.Color.White
        Me.txt_USDrechazado.Location = New System.Drawing.Point(827, 557)
        Me.txt_USDrechazado.Name = "txt_USDrechazado"
        Me.txt_USDrechazado.ReadOnly = True
        Me.txt_USDrechazado.Size = New System.Drawing.Size(149, 20)
        Me.txt_USDrechazado.TabIndex = 221
        Me.txt_USDrechazado.Text = "0,00"
        Me.txt_USDrechazado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_COPrechazado
        '
        Me.txt_COPrechazado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_COPrechazado.BackColor = System.Drawing.Color.White
        Me.txt_COPrechazado.Location = New System.Drawing.Point(827, 599)
        Me.txt_COPrechazado.Name = "txt_COPrechazado"
        Me.txt_COPrechazado.ReadOnly = True
        Me.txt_COPrechazado.Size = New System.Drawing.Size(149, 20)
        Me.txt_COPrechazado.TabIndex = 220
        Me.txt_COPrechazado.Text = "0,00"
        Me.txt_COPrechazado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_EURrechazado
        '
        Me.txt_EURrechazado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_EURrechazado.BackColor = System.Drawing.Color.White
        Me.txt_EURrechazado.Location = New System.Drawing.Point(827, 578)
        Me.txt_EURrechazado.Name = "txt_EURrechazado"
        Me.txt_EURrechazado.ReadOnly = True
        Me.txt_EURrechazado.Size = New System.Drawing.Size(149, 20)
        Me.txt_EURrechazado.TabIndex = 219
        Me.txt_EURrechazado.Text = "0,00"
        Me.txt_EURrechazado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_BSrechazado
        '
        Me.txt_BSrechazado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BSrechazado.BackColor = System.Drawing.Color.White
        Me.txt_BSrechazado.Location = New System.Drawing.Point(827, 620)
        Me.txt_BSrechazado.Name = "txt_BSrechazado"
        Me.txt_BSrechazado.ReadOnly = True
        Me.txt_BSrechazado.Size = New System.Drawing.Size(149, 20)
        Me.txt_BSrechazado.TabIndex = 218
        Me.txt_BSrechazado.Text = "0,00"
        Me.txt_BSrechazado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frm_ListaPaseBoveda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(978, 663)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_USDrechazado)
        Me.Controls.Add(Me.txt_COPrechazado)
        Me.Controls.Add(Me.txt_EURrechazado)
        Me.Controls.Add(Me.txt_BSrechazado)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_USDpendiente)
        Me.Controls.Add(Me.txt_COPpendiente)
        Me.Controls.Add(Me.txt_EURpendiente)
        Me.Controls.Add(Me.txt_BSpendiente)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_USDaprobado)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_COPaprobado)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_EURaprobado)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_BSaprobado)
        Me.Controls.Add(Me.cbo_caja)
        Me.Controls.Add(Me.cbo_nombre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbo_EstatusPase)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ListaPaseBoveda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de confirmación y verificación de pases a boveda"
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btn_rechaza As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cbo_EstatusPase As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_aprueba As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbo_nombre As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbo_caja As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_USDpendiente As System.Windows.Forms.TextBox
    Friend WithEvents txt_COPpendiente As System.Windows.Forms.TextBox
    Friend WithEvents txt_EURpendiente As System.Windows.Forms.TextBox
    Friend WithEvents txt_BSpendiente As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_USDaprobado As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_COPaprobado As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_EURaprobado As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_BSaprobado As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_USDrechazado As System.Windows.Forms.TextBox
    Friend WithEvents txt_COPrechazado As System.Windows.Forms.TextBox
    Friend WithEvents txt_EURrechazado As System.Windows.Forms.TextBox
    Friend WithEvents txt_BSrechazado As System.Windows.Forms.TextBox
End Class
