<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ImprimeEtiquetasPeso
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ImprimeEtiquetasPeso))
        Me.Lbl_idorigen = New System.Windows.Forms.Label()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Txt_descripcion = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_cantidad = New System.Windows.Forms.TextBox()
        Me.Txt_CodBarra = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Data_Auditoria = New System.Windows.Forms.DataGridView()
        Me.ToolStrip_Servicios = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Del = New System.Windows.Forms.ToolStripButton()
        Me.Cbo_TipoEtiqueta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cbo_ListaPrecio = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip_Servicios.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_idorigen
        '
        Me.Lbl_idorigen.AutoSize = True
        Me.Lbl_idorigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_idorigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_idorigen.Location = New System.Drawing.Point(13, 36)
        Me.Lbl_idorigen.Name = "Lbl_idorigen"
        Me.Lbl_idorigen.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_idorigen.TabIndex = 0
        Me.Lbl_idorigen.Text = "Código"
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(13, 55)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(61, 13)
        Me.Lbl_descripcion.TabIndex = 1
        Me.Lbl_descripcion.Text = "Descripción"
        '
        'Txt_CodArticulo
        '
        Me.Txt_CodArticulo.BackColor = System.Drawing.Color.White
        Me.Txt_CodArticulo.Location = New System.Drawing.Point(113, 33)
        Me.Txt_CodArticulo.MaxLength = 50
        Me.Txt_CodArticulo.Name = "Txt_CodArticulo"
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(155, 20)
        Me.Txt_CodArticulo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_CodArticulo, "Cantidad max 15 caracteres")
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Enabled = False
        Me.Txt_descripcion.Location = New System.Drawing.Point(113, 54)
        Me.Txt_descripcion.MaxLength = 255
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(277, 20)
        Me.Txt_descripcion.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_descripcion, "Cantidad max 255 caracteres")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(690, 25)
        Me.ToolStrip1.TabIndex = 40
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(96, 22)
        Me.Btn_Guardar.Text = "F2: Imprimir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(76, 22)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Location = New System.Drawing.Point(269, 33)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 116
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Txt_cantidad
        '
        Me.Txt_cantidad.BackColor = System.Drawing.Color.White
        Me.Txt_cantidad.Location = New System.Drawing.Point(354, 99)
        Me.Txt_cantidad.MaxLength = 6
        Me.Txt_cantidad.Name = "Txt_cantidad"
        Me.Txt_cantidad.Size = New System.Drawing.Size(66, 20)
        Me.Txt_cantidad.TabIndex = 2
        Me.Txt_cantidad.Text = "0,000"
        Me.Txt_cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_cantidad, "Cantidad max 15 caracteres")
        '
        'Txt_CodBarra
        '
        Me.Txt_CodBarra.BackColor = System.Drawing.Color.White
        Me.Txt_CodBarra.Location = New System.Drawing.Point(295, 33)
        Me.Txt_CodBarra.MaxLength = 50
        Me.Txt_CodBarra.Name = "Txt_CodBarra"
        Me.Txt_CodBarra.Size = New System.Drawing.Size(155, 20)
        Me.Txt_CodBarra.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.Txt_CodBarra, "Cantidad max 15 caracteres")
        Me.Txt_CodBarra.Visible = False
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 412)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(690, 17)
        Me.Mensaje.TabIndex = 136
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(317, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "Peso"
        '
        'Data_Auditoria
        '
        Me.Data_Auditoria.AllowUserToAddRows = False
        Me.Data_Auditoria.AllowUserToDeleteRows = False
        Me.Data_Auditoria.BackgroundColor = System.Drawing.Color.White
        Me.Data_Auditoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Auditoria.Location = New System.Drawing.Point(2, 125)
        Me.Data_Auditoria.MultiSelect = False
        Me.Data_Auditoria.Name = "Data_Auditoria"
        Me.Data_Auditoria.ReadOnly = True
        Me.Data_Auditoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Data_Auditoria.Size = New System.Drawing.Size(686, 285)
        Me.Data_Auditoria.TabIndex = 146
        '
        'ToolStrip_Servicios
        '
        Me.ToolStrip_Servicios.BackColor = System.Drawing.Color.White
        Me.ToolStrip_Servicios.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_Servicios.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip_Servicios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.Btn_Del})
        Me.ToolStrip_Servicios.Location = New System.Drawing.Point(606, 99)
        Me.ToolStrip_Servicios.Name = "ToolStrip_Servicios"
        Me.ToolStrip_Servicios.Size = New System.Drawing.Size(81, 25)
        Me.ToolStrip_Servicios.TabIndex = 147
        Me.ToolStrip_Servicios.Text = "ToolStrip2"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Del
        '
        Me.Btn_Del.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Del.Image = My.Resources.Resources.Eliminar
        Me.Btn_Del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Del.Name = "Btn_Del"
        Me.Btn_Del.Size = New System.Drawing.Size(63, 22)
        Me.Btn_Del.Text = "Eliminar"
        '
        'Cbo_TipoEtiqueta
        '
        Me.Cbo_TipoEtiqueta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoEtiqueta.FormattingEnabled = True
        Me.Cbo_TipoEtiqueta.Location = New System.Drawing.Point(113, 75)
        Me.Cbo_TipoEtiqueta.Name = "Cbo_TipoEtiqueta"
        Me.Cbo_TipoEtiqueta.Size = New System.Drawing.Size(196, 21)
        Me.Cbo_TipoEtiqueta.TabIndex = 148
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Tipo de código"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Lista de Precio"
        '
        'Cbo_ListaPrecio
        '
        Me.Cbo_ListaPrecio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_ListaPrecio.FormattingEnabled = True
        Me.Cbo_ListaPrecio.Location = New System.Drawing.Point(113, 98)
        Me.Cbo_ListaPrecio.Name = "Cbo_ListaPrecio"
        Me.Cbo_ListaPrecio.Size = New System.Drawing.Size(196, 21)
        Me.Cbo_ListaPrecio.TabIndex = 153
        '
        'Frm_ImprimeEtiquetasPeso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(690, 429)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cbo_ListaPrecio)
        Me.Controls.Add(Me.Txt_CodBarra)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cbo_TipoEtiqueta)
        Me.Controls.Add(Me.ToolStrip_Servicios)
        Me.Controls.Add(Me.Data_Auditoria)
        Me.Controls.Add(Me.Txt_cantidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_descripcion)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_idorigen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(706, 468)
        Me.MinimumSize = New System.Drawing.Size(706, 468)
        Me.Name = "Frm_ImprimeEtiquetasPeso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas Productos Pesables"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        CType(Me.Data_Auditoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip_Servicios.ResumeLayout(False)
        Me.ToolStrip_Servicios.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_idorigen As System.Windows.Forms.Label
    Friend WithEvents Lbl_descripcion As System.Windows.Forms.Label
    Friend WithEvents Txt_CodArticulo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Busqueda As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Txt_cantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Data_Auditoria As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip_Servicios As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Del As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cbo_TipoEtiqueta As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_CodBarra As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cbo_ListaPrecio As System.Windows.Forms.ComboBox
End Class
