<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoVueltos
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoVueltos))
        ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Btn_Salir = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        DateHasta = New System.Windows.Forms.DateTimePicker()
        DateDesde = New System.Windows.Forms.DateTimePicker()
        Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        cbo_nombre = New System.Windows.Forms.ComboBox()
        Label5 = New System.Windows.Forms.Label()
        cbo_caja = New System.Windows.Forms.ComboBox()
        Data_Auditoria = New System.Windows.Forms.DataGridView()
        Label8 = New System.Windows.Forms.Label()
        Txt_bs = New System.Windows.Forms.TextBox()
        Label7 = New System.Windows.Forms.Label()
        Txt_EUR = New System.Windows.Forms.TextBox()
        Label1 = New System.Windows.Forms.Label()
        rb_Caja = New System.Windows.Forms.RadioButton()
        rb_TipoCobro = New System.Windows.Forms.RadioButton()
        Lbl_TCOP = New System.Windows.Forms.Label()
        Txt_COP = New System.Windows.Forms.TextBox()
        Label6 = New System.Windows.Forms.Label()
        cbo_moneda = New System.Windows.Forms.ComboBox()
        Cbo_Codmoneda = New System.Windows.Forms.ComboBox()
        Label9 = New System.Windows.Forms.Label()
        Txt_USD = New System.Windows.Forms.TextBox()
        ToolStrip1.SuspendLayout()
        CType(Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ToolStrip1
        ' 
        ToolStrip1.BackColor = Color.FromArgb(CByte(140), CByte(177), CByte(218))
        ToolStrip1.Font = New Font("Microsoft Sans Serif", 8.25F)
        ToolStrip1.ImageScalingSize = New Size(20, 20)
        ToolStrip1.Items.AddRange(New ToolStripItem() {Btn_Aceptar, ToolStripSeparator1, Btn_Salir, ToolStripSeparator2, Btn_Imprimir, ToolStripSeparator3})
        ToolStrip1.Location = New Point(0, 0)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New Size(1115, 27)
        ToolStrip1.TabIndex = 138
        ToolStrip1.Text = "ToolStrip1"
        ' 
        ' Btn_Aceptar
        ' 
        Btn_Aceptar.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Btn_Aceptar.Image = My.Resources.Resources.Aceptar
        Btn_Aceptar.ImageTransparentColor = Color.Magenta
        Btn_Aceptar.Name = "Btn_Aceptar"
        Btn_Aceptar.Size = New Size(84, 24)
        Btn_Aceptar.Text = "Consultar"
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(6, 27)
        ' 
        ' Btn_Salir
        ' 
        Btn_Salir.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Btn_Salir.Image = My.Resources.Resources.Cancelar
        Btn_Salir.ImageTransparentColor = Color.Magenta
        Btn_Salir.Name = "Btn_Salir"
        Btn_Salir.Size = New Size(81, 24)
        Btn_Salir.Text = "Cancelar"
        ' 
        ' ToolStripSeparator2
        ' 
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New Size(6, 27)
        ' 
        ' Btn_Imprimir
        ' 
        Btn_Imprimir.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Btn_Imprimir.ImageTransparentColor = Color.Magenta
        Btn_Imprimir.Name = "Btn_Imprimir"
        Btn_Imprimir.Size = New Size(74, 24)
        Btn_Imprimir.Text = "Imprimir"
        ' 
        ' ToolStripSeparator3
        ' 
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New Size(6, 27)
        ' 
        ' DateHasta
        ' 
        DateHasta.Format = DateTimePickerFormat.[Short]
        Highlighter1.SetHighlightOnFocus(DateHasta, True)
        DateHasta.Location = New Point(56, 61)
        DateHasta.Name = "DateHasta"
        DateHasta.Size = New Size(106, 20)
        DateHasta.TabIndex = 142
        ToolTip1.SetToolTip(DateHasta, "Fecha fin")
        ' 
        ' DateDesde
        ' 
        DateDesde.Format = DateTimePickerFormat.[Short]
        Highlighter1.SetHighlightOnFocus(DateDesde, True)
        DateDesde.Location = New Point(56, 40)
        DateDesde.Name = "DateDesde"
        DateDesde.Size = New Size(106, 20)
        DateDesde.TabIndex = 141
        ToolTip1.SetToolTip(DateDesde, "Fecha inicio")
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.DarkBlue
        Label2.Location = New Point(18, 63)
        Label2.Name = "Label2"
        Label2.Size = New Size(35, 13)
        Label2.TabIndex = 140
        Label2.Text = "Hasta"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.ForeColor = Color.DarkBlue
        Label3.Location = New Point(16, 42)
        Label3.Name = "Label3"
        Label3.Size = New Size(38, 13)
        Label3.TabIndex = 139
        Label3.Text = "Desde"
        ' 
        ' cbo_nombre
        ' 
        cbo_nombre.DropDownStyle = ComboBoxStyle.DropDownList
        cbo_nombre.FormattingEnabled = True
        cbo_nombre.Location = New Point(258, 40)
        cbo_nombre.Name = "cbo_nombre"
        cbo_nombre.Size = New Size(121, 21)
        cbo_nombre.TabIndex = 147
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.ForeColor = Color.DarkBlue
        Label5.Location = New Point(184, 42)
        Label5.Name = "Label5"
        Label5.Size = New Size(28, 13)
        Label5.TabIndex = 146
        Label5.Text = "Caja"
        ' 
        ' cbo_caja
        ' 
        cbo_caja.FormattingEnabled = True
        cbo_caja.Location = New Point(944, 41)
        cbo_caja.Name = "cbo_caja"
        cbo_caja.Size = New Size(121, 21)
        cbo_caja.TabIndex = 148
        cbo_caja.Visible = False
        ' 
        ' Data_Auditoria
        ' 
        Data_Auditoria.AllowUserToAddRows = False
        Data_Auditoria.AllowUserToDeleteRows = False
        Data_Auditoria.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Data_Auditoria.BackgroundColor = Color.White
        Data_Auditoria.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Data_Auditoria.Location = New Point(4, 106)
        Data_Auditoria.MultiSelect = False
        Data_Auditoria.Name = "Data_Auditoria"
        Data_Auditoria.ReadOnly = True
        Data_Auditoria.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Data_Auditoria.Size = New Size(1111, 418)
        Data_Auditoria.TabIndex = 149
        ' 
        ' Label8
        ' 
        Label8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label8.AutoSize = True
        Label8.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label8.ForeColor = Color.DarkBlue
        Label8.Location = New Point(894, 533)
        Label8.Name = "Label8"
        Label8.Size = New Size(58, 13)
        Label8.TabIndex = 160
        Label8.Text = "Total Bs."
        ' 
        ' Txt_bs
        ' 
        Txt_bs.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Txt_bs.BackColor = Color.White
        Txt_bs.Location = New Point(966, 530)
        Txt_bs.Name = "Txt_bs"
        Txt_bs.ReadOnly = True
        Txt_bs.Size = New Size(149, 20)
        Txt_bs.TabIndex = 159
        Txt_bs.Text = "0,00"
        Txt_bs.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label7
        ' 
        Label7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label7.AutoSize = True
        Label7.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label7.ForeColor = Color.DarkBlue
        Label7.Location = New Point(894, 577)
        Label7.Name = "Label7"
        Label7.Size = New Size(66, 13)
        Label7.TabIndex = 158
        Label7.Text = "Total EUR"
        ' 
        ' Txt_EUR
        ' 
        Txt_EUR.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Txt_EUR.BackColor = Color.White
        Txt_EUR.Location = New Point(966, 574)
        Txt_EUR.Name = "Txt_EUR"
        Txt_EUR.ReadOnly = True
        Txt_EUR.Size = New Size(149, 20)
        Txt_EUR.TabIndex = 157
        Txt_EUR.Text = "0,00"
        Txt_EUR.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = Color.DarkBlue
        Label1.Location = New Point(391, 44)
        Label1.Name = "Label1"
        Label1.Size = New Size(61, 13)
        Label1.TabIndex = 161
        Label1.Text = "Agrupacion"
        ' 
        ' rb_Caja
        ' 
        rb_Caja.AutoSize = True
        rb_Caja.Location = New Point(469, 42)
        rb_Caja.Margin = New Padding(2)
        rb_Caja.Name = "rb_Caja"
        rb_Caja.Size = New Size(46, 17)
        rb_Caja.TabIndex = 164
        rb_Caja.TabStop = True
        rb_Caja.Text = "Caja"
        rb_Caja.UseVisualStyleBackColor = True
        ' 
        ' rb_TipoCobro
        ' 
        rb_TipoCobro.AutoSize = True
        rb_TipoCobro.Location = New Point(469, 61)
        rb_TipoCobro.Margin = New Padding(2)
        rb_TipoCobro.Name = "rb_TipoCobro"
        rb_TipoCobro.Size = New Size(77, 17)
        rb_TipoCobro.TabIndex = 165
        rb_TipoCobro.TabStop = True
        rb_TipoCobro.Text = "Tipo Cobro"
        rb_TipoCobro.UseVisualStyleBackColor = True
        ' 
        ' Lbl_TCOP
        ' 
        Lbl_TCOP.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Lbl_TCOP.AutoSize = True
        Lbl_TCOP.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Lbl_TCOP.ForeColor = Color.DarkBlue
        Lbl_TCOP.Location = New Point(894, 599)
        Lbl_TCOP.Name = "Lbl_TCOP"
        Lbl_TCOP.Size = New Size(65, 13)
        Lbl_TCOP.TabIndex = 166
        Lbl_TCOP.Text = "Total COP"
        ' 
        ' Txt_COP
        ' 
        Txt_COP.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Txt_COP.BackColor = Color.White
        Txt_COP.Location = New Point(966, 596)
        Txt_COP.Name = "Txt_COP"
        Txt_COP.ReadOnly = True
        Txt_COP.Size = New Size(149, 20)
        Txt_COP.TabIndex = 167
        Txt_COP.Text = "0,00"
        Txt_COP.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.ForeColor = Color.DarkBlue
        Label6.Location = New Point(184, 68)
        Label6.Name = "Label6"
        Label6.Size = New Size(70, 13)
        Label6.TabIndex = 168
        Label6.Text = "Tipo Moneda"
        ' 
        ' cbo_moneda
        ' 
        cbo_moneda.DropDownStyle = ComboBoxStyle.DropDownList
        cbo_moneda.FormattingEnabled = True
        cbo_moneda.Location = New Point(258, 64)
        cbo_moneda.Name = "cbo_moneda"
        cbo_moneda.Size = New Size(121, 21)
        cbo_moneda.TabIndex = 169
        ' 
        ' Cbo_Codmoneda
        ' 
        Cbo_Codmoneda.FormattingEnabled = True
        Cbo_Codmoneda.Location = New Point(944, 65)
        Cbo_Codmoneda.Name = "Cbo_Codmoneda"
        Cbo_Codmoneda.Size = New Size(121, 21)
        Cbo_Codmoneda.TabIndex = 170
        Cbo_Codmoneda.Visible = False
        ' 
        ' Label9
        ' 
        Label9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label9.AutoSize = True
        Label9.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label9.ForeColor = Color.DarkBlue
        Label9.Location = New Point(894, 555)
        Label9.Name = "Label9"
        Label9.Size = New Size(66, 13)
        Label9.TabIndex = 172
        Label9.Text = "Total USD"
        ' 
        ' Txt_USD
        ' 
        Txt_USD.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Txt_USD.BackColor = Color.White
        Txt_USD.Location = New Point(966, 552)
        Txt_USD.Name = "Txt_USD"
        Txt_USD.ReadOnly = True
        Txt_USD.Size = New Size(149, 20)
        Txt_USD.TabIndex = 171
        Txt_USD.Text = "0,00"
        Txt_USD.TextAlign = HorizontalAlignment.Right
        ' 
        ' Frm_ListadoVueltos
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(234), CByte(241), CByte(246))
        ClientSize = New Size(1115, 629)
        Controls.Add(Label9)
        Controls.Add(Txt_USD)
        Controls.Add(Cbo_Codmoneda)
        Controls.Add(cbo_moneda)
        Controls.Add(Label6)
        Controls.Add(Txt_COP)
        Controls.Add(Lbl_TCOP)
        Controls.Add(rb_TipoCobro)
        Controls.Add(rb_Caja)
        Controls.Add(Label1)
        Controls.Add(Label8)
        Controls.Add(Txt_bs)
        Controls.Add(Label7)
        Controls.Add(Txt_EUR)
        Controls.Add(Data_Auditoria)
        Controls.Add(cbo_caja)
        Controls.Add(cbo_nombre)
        Controls.Add(Label5)
        Controls.Add(DateHasta)
        Controls.Add(DateDesde)
        Controls.Add(Label2)
        Controls.Add(Label3)
        Controls.Add(ToolStrip1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Margin = New Padding(2)
        MaximumSize = New Size(1131, 668)
        MinimumSize = New Size(1131, 668)
        Name = "Frm_ListadoVueltos"
        Text = "Listado de Vueltos"
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        CType(Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents DateHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbo_nombre As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbo_caja As System.Windows.Forms.ComboBox
    Friend WithEvents Data_Auditoria As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_bs As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_EUR As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb_Caja As System.Windows.Forms.RadioButton
    Friend WithEvents rb_TipoCobro As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_TCOP As System.Windows.Forms.Label
    Friend WithEvents Txt_COP As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbo_moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Codmoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_USD As System.Windows.Forms.TextBox
End Class
