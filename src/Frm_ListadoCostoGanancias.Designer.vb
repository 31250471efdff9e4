<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoCostoGanancias
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoCostoGanancias))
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
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Txt_TotalUnds = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Rd_GrupoArt = New System.Windows.Forms.RadioButton()
        Me.Rd_Articulo = New System.Windows.Forms.RadioButton()
        Me.Cbo_GrupoArt = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rb_FechaTodas = New System.Windows.Forms.RadioButton()
        Me.Rb_FechaEspec = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Ganancias = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.Cbo_Categoria = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.Data_Auditoria.Location = New System.Drawing.Point(4, 123)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(1004, 422)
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
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(310, 35)
        Me.Txt_CodArticulo.MaxLength = 50
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(203, 20)
        Me.Txt_CodArticulo.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.Txt_CodArticulo, "Cantidad max 9 caracteres")
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Txt_TotalUnds
        '
        Me.Txt_TotalUnds.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalUnds.BackColor = System.Drawing.Color.White
        Me.Txt_TotalUnds.Location = New System.Drawing.Point(856, 552)
        Me.Txt_TotalUnds.Name = "Txt_TotalUnds"
        Me.Txt_TotalUnds.ReadOnly = True
        Me.Txt_TotalUnds.Size = New System.Drawing.Size(149, 20)
        Me.Txt_TotalUnds.TabIndex = 139
        Me.Txt_TotalUnds.Text = "0,00"
        Me.Txt_TotalUnds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(724, 555)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Total unds. vendidas"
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
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Location = New System.Drawing.Point(514, 35)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(23, 20)
        Me.Btn_Busqueda.TabIndex = 170
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Rd_GrupoArt
        '
        Me.Rd_GrupoArt.AutoSize = True
        Me.Rd_GrupoArt.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_GrupoArt.Location = New System.Drawing.Point(242, 66)
        Me.Rd_GrupoArt.Name = "Rd_GrupoArt"
        Me.Rd_GrupoArt.Size = New System.Drawing.Size(14, 13)
        Me.Rd_GrupoArt.TabIndex = 168
        Me.Rd_GrupoArt.TabStop = True
        Me.Rd_GrupoArt.UseVisualStyleBackColor = True
        '
        'Rd_Articulo
        '
        Me.Rd_Articulo.AutoSize = True
        Me.Rd_Articulo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_Articulo.Location = New System.Drawing.Point(242, 38)
        Me.Rd_Articulo.Name = "Rd_Articulo"
        Me.Rd_Articulo.Size = New System.Drawing.Size(62, 17)
        Me.Rd_Articulo.TabIndex = 167
        Me.Rd_Articulo.TabStop = True
        Me.Rd_Articulo.Text = "Artículo"
        Me.Rd_Articulo.UseVisualStyleBackColor = True
        '
        'Cbo_GrupoArt
        '
        Me.Cbo_GrupoArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrupoArt.FormattingEnabled = True
        Me.Cbo_GrupoArt.Location = New System.Drawing.Point(82, 10)
        Me.Cbo_GrupoArt.Name = "Cbo_GrupoArt"
        Me.Cbo_GrupoArt.Size = New System.Drawing.Size(193, 21)
        Me.Cbo_GrupoArt.TabIndex = 166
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
        Me.GroupBox1.Size = New System.Drawing.Size(229, 89)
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
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(724, 577)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 179
        Me.Label6.Text = "Total Ganacia"
        '
        'Txt_Ganancias
        '
        Me.Txt_Ganancias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ganancias.BackColor = System.Drawing.Color.White
        Me.Txt_Ganancias.Location = New System.Drawing.Point(856, 574)
        Me.Txt_Ganancias.Name = "Txt_Ganancias"
        Me.Txt_Ganancias.ReadOnly = True
        Me.Txt_Ganancias.Size = New System.Drawing.Size(149, 20)
        Me.Txt_Ganancias.TabIndex = 178
        Me.Txt_Ganancias.Text = "0,00"
        Me.Txt_Ganancias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(638, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 13)
        Me.Label12.TabIndex = 212
        Me.Label12.Text = "Moneda de Visualización"
        '
        'cmb_Moneda
        '
        Me.cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Moneda.FormattingEnabled = True
        Me.cmb_Moneda.Location = New System.Drawing.Point(768, 41)
        Me.cmb_Moneda.Margin = New System.Windows.Forms.Padding(2)
        Me.cmb_Moneda.Name = "cmb_Moneda"
        Me.cmb_Moneda.Size = New System.Drawing.Size(92, 21)
        Me.cmb_Moneda.TabIndex = 211
        '
        'Cbo_Categoria
        '
        Me.Cbo_Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Categoria.FormattingEnabled = True
        Me.Cbo_Categoria.Location = New System.Drawing.Point(82, 33)
        Me.Cbo_Categoria.Name = "Cbo_Categoria"
        Me.Cbo_Categoria.Size = New System.Drawing.Size(193, 21)
        Me.Cbo_Categoria.TabIndex = 213
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Cbo_Categoria)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Cbo_GrupoArt)
        Me.GroupBox2.Location = New System.Drawing.Point(262, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 60)
        Me.GroupBox2.TabIndex = 214
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(6, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 215
        Me.Label4.Text = "Categoria"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(6, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 216
        Me.Label5.Text = "Grupo de Art."
        '
        'Frm_ListadoCostoGanancias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 619)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb_Moneda)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Ganancias)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Rd_GrupoArt)
        Me.Controls.Add(Me.Rd_Articulo)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_TotalUnds)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 658)
        Me.Name = "Frm_ListadoCostoGanancias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Utilidad(Costo-Ganancia)"
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data_Auditoria As DataGridView
    Friend WithEvents DateHasta As DateTimePicker
    Friend WithEvents DateDesde As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Btn_Aceptar As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Btn_Salir As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Btn_Imprimir As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_TotalUnds As TextBox
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Btn_Busqueda As Button
    Friend WithEvents Txt_CodArticulo As TextBox
    Friend WithEvents Rd_GrupoArt As RadioButton
    Friend WithEvents Rd_Articulo As RadioButton
    Friend WithEvents Cbo_GrupoArt As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Rb_FechaTodas As RadioButton
    Friend WithEvents Rb_FechaEspec As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_Ganancias As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmb_Moneda As ComboBox
    Friend WithEvents Cbo_Categoria As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
