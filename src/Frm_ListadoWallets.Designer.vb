<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListadoWallets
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListadoWallets))
        Me.Grd_Wallets = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_cedula = New System.Windows.Forms.TextBox()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Btn_BuscarCliente = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Btn_QuitarFiltroCliente = New System.Windows.Forms.Button()
        Me.Cbo_GrpWallets = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cbo_Estatus = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cbo_Moneda = New System.Windows.Forms.ComboBox()
        CType(Me.Grd_Wallets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Wallets
        '
        Me.Grd_Wallets.AllowUserToAddRows = False
        Me.Grd_Wallets.AllowUserToDeleteRows = False
        Me.Grd_Wallets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Wallets.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Wallets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Wallets.Location = New System.Drawing.Point(4, 109)
        Me.Grd_Wallets.MultiSelect = False
        Me.Grd_Wallets.Name = "Grd_Wallets"
        Me.Grd_Wallets.ReadOnly = True
        Me.Grd_Wallets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Wallets.Size = New System.Drawing.Size(1001, 443)
        Me.Grd_Wallets.TabIndex = 0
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
        'txt_cedula
        '
        Me.txt_cedula.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_cedula.Enabled = False
        Me.txt_cedula.Location = New System.Drawing.Point(91, 32)
        Me.txt_cedula.MaxLength = 15
        Me.txt_cedula.Name = "txt_cedula"
        Me.txt_cedula.Size = New System.Drawing.Size(128, 20)
        Me.txt_cedula.TabIndex = 223
        Me.ToolTip1.SetToolTip(Me.txt_cedula, "Ingrese R.I.F")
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
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_nombre.Location = New System.Drawing.Point(267, 36)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_nombre.TabIndex = 225
        '
        'Btn_BuscarCliente
        '
        Me.Btn_BuscarCliente.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarCliente.Location = New System.Drawing.Point(220, 33)
        Me.Btn_BuscarCliente.Name = "Btn_BuscarCliente"
        Me.Btn_BuscarCliente.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarCliente.TabIndex = 224
        Me.Btn_BuscarCliente.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(6, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 222
        Me.Label8.Text = "Cédula/Rif"
        '
        'Btn_QuitarFiltroCliente
        '
        Me.Btn_QuitarFiltroCliente.BackgroundImage = My.Resources.Resources.Eliminar1
        Me.Btn_QuitarFiltroCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_QuitarFiltroCliente.Location = New System.Drawing.Point(241, 33)
        Me.Btn_QuitarFiltroCliente.Name = "Btn_QuitarFiltroCliente"
        Me.Btn_QuitarFiltroCliente.Size = New System.Drawing.Size(20, 19)
        Me.Btn_QuitarFiltroCliente.TabIndex = 226
        Me.Btn_QuitarFiltroCliente.UseVisualStyleBackColor = True
        '
        'Cbo_GrpWallets
        '
        Me.Cbo_GrpWallets.DisplayMember = "Text"
        Me.Cbo_GrpWallets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_GrpWallets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_GrpWallets.FormattingEnabled = True
        Me.Cbo_GrpWallets.ItemHeight = 15
        Me.Cbo_GrpWallets.Location = New System.Drawing.Point(336, 55)
        Me.Cbo_GrpWallets.Name = "Cbo_GrpWallets"
        Me.Cbo_GrpWallets.Size = New System.Drawing.Size(164, 23)
        Me.Cbo_GrpWallets.TabIndex = 1114
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(241, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 1115
        Me.Label1.Text = "Grupo de Wallets"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(6, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 1117
        Me.Label2.Text = "Estatus"
        '
        'Cbo_Estatus
        '
        Me.Cbo_Estatus.DisplayMember = "Text"
        Me.Cbo_Estatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Estatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Estatus.FormattingEnabled = True
        Me.Cbo_Estatus.ItemHeight = 15
        Me.Cbo_Estatus.Location = New System.Drawing.Point(91, 55)
        Me.Cbo_Estatus.Name = "Cbo_Estatus"
        Me.Cbo_Estatus.Size = New System.Drawing.Size(128, 23)
        Me.Cbo_Estatus.TabIndex = 1116
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(6, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 1119
        Me.Label3.Text = "Moneda Wallet"
        '
        'Cbo_Moneda
        '
        Me.Cbo_Moneda.DisplayMember = "Text"
        Me.Cbo_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Moneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Cbo_Moneda.FormattingEnabled = True
        Me.Cbo_Moneda.ItemHeight = 15
        Me.Cbo_Moneda.Location = New System.Drawing.Point(91, 80)
        Me.Cbo_Moneda.Name = "Cbo_Moneda"
        Me.Cbo_Moneda.Size = New System.Drawing.Size(128, 23)
        Me.Cbo_Moneda.TabIndex = 1118
        '
        'Frm_ListadoWallets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 574)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Cbo_Moneda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cbo_Estatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cbo_GrpWallets)
        Me.Controls.Add(Me.Btn_QuitarFiltroCliente)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Controls.Add(Me.Btn_BuscarCliente)
        Me.Controls.Add(Me.txt_cedula)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Grd_Wallets)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 613)
        Me.Name = "Frm_ListadoWallets"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Wallets"
        CType(Me.Grd_Wallets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grd_Wallets As System.Windows.Forms.DataGridView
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
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txt_cedula As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Btn_QuitarFiltroCliente As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Estatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cbo_GrpWallets As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Moneda As System.Windows.Forms.ComboBox
End Class
