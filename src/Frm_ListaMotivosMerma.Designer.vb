<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListaMotivosMerma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListaMotivosMerma))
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
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Rd_grupo = New System.Windows.Forms.RadioButton()
        Me.Rd_articulo = New System.Windows.Forms.RadioButton()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_ttrans = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cbo_GrupoArt = New System.Windows.Forms.ComboBox()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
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
        Me.Data_Auditoria.Location = New System.Drawing.Point(2, 83)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(1105, 506)
        Me.Data_Auditoria.TabIndex = 0
        '
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(53, 54)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(114, 20)
        Me.DateHasta.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(53, 33)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(114, 20)
        Me.DateDesde.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Hasta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(12, 36)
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
        Me.ToolStrip1.Size = New System.Drawing.Size(1110, 25)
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
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.White
        Me.Txt_CodArticulo.Enabled = False
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(300, 33)
        Me.Txt_CodArticulo.MaxLength = 50
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(193, 20)
        Me.Txt_CodArticulo.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.Txt_CodArticulo, "Cantidad max 9 caracteres")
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
        Me.Mensaje.Location = New System.Drawing.Point(0, 627)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1110, 17)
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
        'Rd_grupo
        '
        Me.Rd_grupo.AutoSize = True
        Me.Rd_grupo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_grupo.Location = New System.Drawing.Point(212, 58)
        Me.Rd_grupo.Name = "Rd_grupo"
        Me.Rd_grupo.Size = New System.Drawing.Size(14, 13)
        Me.Rd_grupo.TabIndex = 150
        Me.Rd_grupo.TabStop = True
        Me.Rd_grupo.UseVisualStyleBackColor = True
        '
        'Rd_articulo
        '
        Me.Rd_articulo.AutoSize = True
        Me.Rd_articulo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rd_articulo.Location = New System.Drawing.Point(212, 36)
        Me.Rd_articulo.Name = "Rd_articulo"
        Me.Rd_articulo.Size = New System.Drawing.Size(60, 17)
        Me.Rd_articulo.TabIndex = 151
        Me.Rd_articulo.TabStop = True
        Me.Rd_articulo.Text = "Articulo"
        Me.Rd_articulo.UseVisualStyleBackColor = True
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Enabled = False
        Me.Btn_Busqueda.Location = New System.Drawing.Point(493, 33)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 20)
        Me.Btn_Busqueda.TabIndex = 156
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(854, 599)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 163
        Me.Label6.Text = "Total de Piezas"
        Me.Label6.Visible = False
        '
        'Txt_ttrans
        '
        Me.Txt_ttrans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_ttrans.BackColor = System.Drawing.Color.White
        Me.Txt_ttrans.Location = New System.Drawing.Point(958, 595)
        Me.Txt_ttrans.Name = "Txt_ttrans"
        Me.Txt_ttrans.ReadOnly = True
        Me.Txt_ttrans.Size = New System.Drawing.Size(149, 20)
        Me.Txt_ttrans.TabIndex = 162
        Me.Txt_ttrans.Text = "0"
        Me.Txt_ttrans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_ttrans.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(228, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "Grupo de Art."
        '
        'Cbo_GrupoArt
        '
        Me.Cbo_GrupoArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrupoArt.FormattingEnabled = True
        Me.Cbo_GrupoArt.Location = New System.Drawing.Point(300, 54)
        Me.Cbo_GrupoArt.Name = "Cbo_GrupoArt"
        Me.Cbo_GrupoArt.Size = New System.Drawing.Size(193, 21)
        Me.Cbo_GrupoArt.TabIndex = 166
        '
        'Frm_ListaMotivosMerma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1110, 644)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Cbo_GrupoArt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_ttrans)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Rd_articulo)
        Me.Controls.Add(Me.Rd_grupo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1126, 683)
        Me.Name = "Frm_ListaMotivosMerma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Motivos de Merma"
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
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
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Rd_articulo As RadioButton
    Friend WithEvents Rd_grupo As RadioButton
    Friend WithEvents Btn_Busqueda As Button
    Friend WithEvents Txt_CodArticulo As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_ttrans As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Cbo_GrupoArt As ComboBox
End Class
