<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AsignarGrupoWallet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_AsignarGrupoWallet))
        Me.ToolStrip_FPago = New System.Windows.Forms.ToolStrip()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsl_Usuario = New System.Windows.Forms.ToolStripLabel()
        Me.tstb_Usuario = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsb_BusquedaUsuario = New System.Windows.Forms.ToolStripButton()
        Me.grd_GrupoWallet = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip_FPago.SuspendLayout()
        CType(Me.grd_GrupoWallet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip_FPago
        '
        Me.ToolStrip_FPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip_FPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip_FPago.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_FPago.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip_FPago.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Guardar, Me.ToolStripSeparator9, Me.tsl_Usuario, Me.tstb_Usuario, Me.ToolStripSeparator13, Me.tsb_BusquedaUsuario})
        Me.ToolStrip_FPago.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_FPago.Name = "ToolStrip_FPago"
        Me.ToolStrip_FPago.Size = New System.Drawing.Size(800, 27)
        Me.ToolStrip_FPago.TabIndex = 303
        Me.ToolStrip_FPago.Text = "ToolStrip2"
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(76, 24)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'tsl_Usuario
        '
        Me.tsl_Usuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.tsl_Usuario.Name = "tsl_Usuario"
        Me.tsl_Usuario.Size = New System.Drawing.Size(43, 24)
        Me.tsl_Usuario.Text = "Usuario"
        '
        'tstb_Usuario
        '
        Me.tstb_Usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tstb_Usuario.Enabled = False
        Me.tstb_Usuario.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tstb_Usuario.Name = "tstb_Usuario"
        Me.tstb_Usuario.Size = New System.Drawing.Size(128, 27)
        Me.tstb_Usuario.TextBox.MinimumSize = New System.Drawing.Size(128, 0)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 27)
        '
        'tsb_BusquedaUsuario
        '
        Me.tsb_BusquedaUsuario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_BusquedaUsuario.Image = My.Resources.Resources.Lupa2
        Me.tsb_BusquedaUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb_BusquedaUsuario.Name = "tsb_BusquedaUsuario"
        Me.tsb_BusquedaUsuario.Size = New System.Drawing.Size(24, 24)
        '
        'grd_GrupoWallet
        '
        Me.grd_GrupoWallet.AllowUserToAddRows = False
        Me.grd_GrupoWallet.AllowUserToDeleteRows = False
        Me.grd_GrupoWallet.AllowUserToResizeRows = False
        Me.grd_GrupoWallet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd_GrupoWallet.BackgroundColor = System.Drawing.Color.White
        Me.grd_GrupoWallet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_GrupoWallet.Location = New System.Drawing.Point(9, 39)
        Me.grd_GrupoWallet.MultiSelect = False
        Me.grd_GrupoWallet.Name = "grd_GrupoWallet"
        Me.grd_GrupoWallet.RowHeadersVisible = False
        Me.grd_GrupoWallet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd_GrupoWallet.Size = New System.Drawing.Size(779, 381)
        Me.grd_GrupoWallet.TabIndex = 304
        '
        'Timer1
        '
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 433)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(800, 17)
        Me.Mensaje.TabIndex = 305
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
        'Frm_AsignarGrupoWallet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.grd_GrupoWallet)
        Me.Controls.Add(Me.ToolStrip_FPago)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_AsignarGrupoWallet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignar Grupo Wallet"
        Me.ToolStrip_FPago.ResumeLayout(False)
        Me.ToolStrip_FPago.PerformLayout()
        CType(Me.grd_GrupoWallet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip_FPago As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_Usuario As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstb_Usuario As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsb_BusquedaUsuario As System.Windows.Forms.ToolStripButton
    Friend WithEvents grd_GrupoWallet As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
End Class
