<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_ListadoArqueoDeCajaPorCierreDeTurno
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoArqueoDeCajaPorCierreDeTurno))
        Me.Grd_Cierres = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateHasta = New System.Windows.Forms.DateTimePicker()
        Me.DateDesde = New System.Windows.Forms.DateTimePicker()
        Me.Txt_IdUsuario = New System.Windows.Forms.TextBox()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Grd_CierresDetalle = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_Moneda = New System.Windows.Forms.ComboBox()
        Me.Cbo_Caja = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_QuitarFiltroUsuario = New System.Windows.Forms.Button()
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Btn_BuscarUsuario = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Turno = New System.Windows.Forms.TextBox()
        Me.rb_FechaCierre = New System.Windows.Forms.RadioButton()
        Me.rb_FechaApertura = New System.Windows.Forms.RadioButton()
        Me.Cbo_FormatoReporte = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cbo_FormatoVista = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.Grd_Cierres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        CType(Me.Grd_CierresDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd_Cierres
        '
        Me.Grd_Cierres.AllowUserToAddRows = False
        Me.Grd_Cierres.AllowUserToDeleteRows = False
        Me.Grd_Cierres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Cierres.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Cierres.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Cierres.Location = New System.Drawing.Point(4, 105)
        Me.Grd_Cierres.MultiSelect = False
        Me.Grd_Cierres.Name = "Grd_Cierres"
        Me.Grd_Cierres.ReadOnly = True
        Me.Grd_Cierres.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Cierres.Size = New System.Drawing.Size(1001, 165)
        Me.Grd_Cierres.TabIndex = 0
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
        'DateHasta
        '
        Me.DateHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateHasta, True)
        Me.DateHasta.Location = New System.Drawing.Point(48, 55)
        Me.DateHasta.Name = "DateHasta"
        Me.DateHasta.Size = New System.Drawing.Size(106, 20)
        Me.DateHasta.TabIndex = 233
        Me.ToolTip1.SetToolTip(Me.DateHasta, "Fecha fin")
        '
        'DateDesde
        '
        Me.DateDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Highlighter1.SetHighlightOnFocus(Me.DateDesde, True)
        Me.DateDesde.Location = New System.Drawing.Point(48, 34)
        Me.DateDesde.Name = "DateDesde"
        Me.DateDesde.Size = New System.Drawing.Size(106, 20)
        Me.DateDesde.TabIndex = 232
        Me.ToolTip1.SetToolTip(Me.DateDesde, "Fecha inicio")
        '
        'Txt_IdUsuario
        '
        Me.Txt_IdUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_IdUsuario.Enabled = False
        Me.Txt_IdUsuario.Location = New System.Drawing.Point(343, 57)
        Me.Txt_IdUsuario.MaxLength = 15
        Me.Txt_IdUsuario.Name = "Txt_IdUsuario"
        Me.Txt_IdUsuario.Size = New System.Drawing.Size(128, 20)
        Me.Txt_IdUsuario.TabIndex = 239
        Me.ToolTip1.SetToolTip(Me.Txt_IdUsuario, "Ingrese R.I.F")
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
        Me.Mensaje.Location = New System.Drawing.Point(0, 557)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1008, 17)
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
        'Grd_CierresDetalle
        '
        Me.Grd_CierresDetalle.AllowUserToAddRows = False
        Me.Grd_CierresDetalle.AllowUserToDeleteRows = False
        Me.Grd_CierresDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_CierresDetalle.BackgroundColor = System.Drawing.Color.White
        Me.Grd_CierresDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_CierresDetalle.Location = New System.Drawing.Point(4, 276)
        Me.Grd_CierresDetalle.MultiSelect = False
        Me.Grd_CierresDetalle.Name = "Grd_CierresDetalle"
        Me.Grd_CierresDetalle.ReadOnly = True
        Me.Grd_CierresDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_CierresDetalle.Size = New System.Drawing.Size(1001, 273)
        Me.Grd_CierresDetalle.TabIndex = 229
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(760, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 13)
        Me.Label12.TabIndex = 237
        Me.Label12.Text = "Moneda Visulización"
        '
        'cmb_Moneda
        '
        Me.cmb_Moneda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Moneda.FormattingEnabled = True
        Me.cmb_Moneda.Location = New System.Drawing.Point(872, 33)
        Me.cmb_Moneda.Margin = New System.Windows.Forms.Padding(2)
        Me.cmb_Moneda.Name = "cmb_Moneda"
        Me.cmb_Moneda.Size = New System.Drawing.Size(133, 21)
        Me.cmb_Moneda.TabIndex = 236
        '
        'Cbo_Caja
        '
        Me.Cbo_Caja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Caja.FormattingEnabled = True
        Me.Cbo_Caja.Location = New System.Drawing.Point(343, 34)
        Me.Cbo_Caja.Name = "Cbo_Caja"
        Me.Cbo_Caja.Size = New System.Drawing.Size(128, 21)
        Me.Cbo_Caja.TabIndex = 235
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(300, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 234
        Me.Label5.Text = "Caja"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(9, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Hasta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(9, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 230
        Me.Label3.Text = "Desde"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(300, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 238
        Me.Label1.Text = "Cajero"
        '
        'Btn_QuitarFiltroUsuario
        '
        Me.Btn_QuitarFiltroUsuario.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_QuitarFiltroUsuario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_QuitarFiltroUsuario.Location = New System.Drawing.Point(493, 58)
        Me.Btn_QuitarFiltroUsuario.Name = "Btn_QuitarFiltroUsuario"
        Me.Btn_QuitarFiltroUsuario.Size = New System.Drawing.Size(20, 19)
        Me.Btn_QuitarFiltroUsuario.TabIndex = 242
        Me.Btn_QuitarFiltroUsuario.UseVisualStyleBackColor = True
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_nombre.Location = New System.Drawing.Point(519, 61)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_nombre.TabIndex = 241
        '
        'Btn_BuscarUsuario
        '
        Me.Btn_BuscarUsuario.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarUsuario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarUsuario.Location = New System.Drawing.Point(472, 58)
        Me.Btn_BuscarUsuario.Name = "Btn_BuscarUsuario"
        Me.Btn_BuscarUsuario.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarUsuario.TabIndex = 240
        Me.Btn_BuscarUsuario.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(300, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 243
        Me.Label4.Text = "Turno"
        '
        'Txt_Turno
        '
        Me.Txt_Turno.Location = New System.Drawing.Point(343, 79)
        Me.Txt_Turno.Name = "Txt_Turno"
        Me.Txt_Turno.Size = New System.Drawing.Size(128, 20)
        Me.Txt_Turno.TabIndex = 244
        '
        'rb_FechaCierre
        '
        Me.rb_FechaCierre.AutoSize = True
        Me.rb_FechaCierre.Location = New System.Drawing.Point(170, 55)
        Me.rb_FechaCierre.Name = "rb_FechaCierre"
        Me.rb_FechaCierre.Size = New System.Drawing.Size(100, 17)
        Me.rb_FechaCierre.TabIndex = 246
        Me.rb_FechaCierre.Text = "Fecha de Cierre"
        Me.rb_FechaCierre.UseVisualStyleBackColor = True
        '
        'rb_FechaApertura
        '
        Me.rb_FechaApertura.AutoSize = True
        Me.rb_FechaApertura.Checked = True
        Me.rb_FechaApertura.Cursor = System.Windows.Forms.Cursors.Default
        Me.rb_FechaApertura.Location = New System.Drawing.Point(170, 36)
        Me.rb_FechaApertura.Name = "rb_FechaApertura"
        Me.rb_FechaApertura.Size = New System.Drawing.Size(113, 17)
        Me.rb_FechaApertura.TabIndex = 245
        Me.rb_FechaApertura.TabStop = True
        Me.rb_FechaApertura.Text = "Fecha de Apertura"
        Me.rb_FechaApertura.UseVisualStyleBackColor = True
        '
        'Cbo_FormatoReporte
        '
        Me.Cbo_FormatoReporte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cbo_FormatoReporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormatoReporte.FormattingEnabled = True
        Me.Cbo_FormatoReporte.Location = New System.Drawing.Point(872, 80)
        Me.Cbo_FormatoReporte.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_FormatoReporte.Name = "Cbo_FormatoReporte"
        Me.Cbo_FormatoReporte.Size = New System.Drawing.Size(133, 21)
        Me.Cbo_FormatoReporte.TabIndex = 1084
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(761, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 1085
        Me.Label11.Text = "Formato Reporte"
        '
        'Cbo_FormatoVista
        '
        Me.Cbo_FormatoVista.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cbo_FormatoVista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormatoVista.FormattingEnabled = True
        Me.Cbo_FormatoVista.Location = New System.Drawing.Point(872, 56)
        Me.Cbo_FormatoVista.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_FormatoVista.Name = "Cbo_FormatoVista"
        Me.Cbo_FormatoVista.Size = New System.Drawing.Size(133, 21)
        Me.Cbo_FormatoVista.TabIndex = 1086
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(761, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 1087
        Me.Label6.Text = "Formato de Vista"
        '
        'Frm_ListadoArqueoDeCajaPorCierreDeTurno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 574)
        Me.Controls.Add(Me.Cbo_FormatoVista)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Cbo_FormatoReporte)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rb_FechaCierre)
        Me.Controls.Add(Me.rb_FechaApertura)
        Me.Controls.Add(Me.Txt_Turno)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_QuitarFiltroUsuario)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Btn_BuscarUsuario)
        Me.Controls.Add(Me.Txt_IdUsuario)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb_Moneda)
        Me.Controls.Add(Me.Cbo_Caja)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateHasta)
        Me.Controls.Add(Me.DateDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Grd_CierresDetalle)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Grd_Cierres)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 613)
        Me.Name = "Frm_ListadoArqueoDeCajaPorCierreDeTurno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Denominaciones Por Cierre de Turno"
        CType(Me.Grd_Cierres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        CType(Me.Grd_CierresDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grd_Cierres As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Salir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Grd_CierresDetalle As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Caja As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DateHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_QuitarFiltroUsuario As System.Windows.Forms.Button
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscarUsuario As System.Windows.Forms.Button
    Friend WithEvents Txt_IdUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Turno As System.Windows.Forms.TextBox
    Friend WithEvents rb_FechaCierre As System.Windows.Forms.RadioButton
    Friend WithEvents rb_FechaApertura As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cbo_FormatoReporte As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_FormatoVista As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
