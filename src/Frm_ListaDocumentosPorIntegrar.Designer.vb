<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ListaDocumentosPorIntegrar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ListaDocumentosPorIntegrar))
        Me.Grd_Datos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Aceptar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Salir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cbo_TipoDoc = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_NomVendedor = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cbo_Sucursal = New System.Windows.Forms.ComboBox()
        CType(Me.Grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Datos
        '
        Me.Grd_Datos.AllowUserToAddRows = False
        Me.Grd_Datos.AllowUserToDeleteRows = False
        Me.Grd_Datos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Datos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Datos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Datos.Location = New System.Drawing.Point(3, 91)
        Me.Grd_Datos.MultiSelect = False
        Me.Grd_Datos.Name = "Grd_Datos"
        Me.Grd_Datos.ReadOnly = True
        Me.Grd_Datos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Datos.Size = New System.Drawing.Size(1034, 414)
        Me.Grd_Datos.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Aceptar, Me.ToolStripSeparator1, Me.Btn_Salir, Me.ToolStripSeparator2, Me.Btn_Imprimir, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1040, 27)
        Me.ToolStrip1.TabIndex = 137
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(84, 24)
        Me.Btn_Aceptar.Text = "Consultar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Salir
        '
        Me.Btn_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Salir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Size = New System.Drawing.Size(81, 24)
        Me.Btn_Salir.Text = "Cancelar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        Me.Btn_Imprimir.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        Me.ToolStripSeparator3.Visible = False
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 628)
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
        'Cbo_TipoDoc
        '
        Me.Cbo_TipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoDoc.FormattingEnabled = True
        Me.Cbo_TipoDoc.Location = New System.Drawing.Point(105, 40)
        Me.Cbo_TipoDoc.Name = "Cbo_TipoDoc"
        Me.Cbo_TipoDoc.Size = New System.Drawing.Size(161, 21)
        Me.Cbo_TipoDoc.TabIndex = 153
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Tipo Documento"
        '
        'lbl_NomVendedor
        '
        Me.lbl_NomVendedor.AutoSize = True
        Me.lbl_NomVendedor.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_NomVendedor.Location = New System.Drawing.Point(212, 72)
        Me.lbl_NomVendedor.Name = "lbl_NomVendedor"
        Me.lbl_NomVendedor.Size = New System.Drawing.Size(0, 13)
        Me.lbl_NomVendedor.TabIndex = 164
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(12, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "Sucursal"
        '
        'Cbo_Sucursal
        '
        Me.Cbo_Sucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Sucursal.FormattingEnabled = True
        Me.Cbo_Sucursal.Location = New System.Drawing.Point(105, 65)
        Me.Cbo_Sucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.Cbo_Sucursal.Name = "Cbo_Sucursal"
        Me.Cbo_Sucursal.Size = New System.Drawing.Size(161, 21)
        Me.Cbo_Sucursal.TabIndex = 209
        '
        'Frm_ListaDocumentosPorIntegrar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1040, 534)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Cbo_Sucursal)
        Me.Controls.Add(Me.lbl_NomVendedor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cbo_TipoDoc)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Grd_Datos)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ListaDocumentosPorIntegrar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Documentos por Integrar"
        CType(Me.Grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grd_Datos As System.Windows.Forms.DataGridView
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
    Friend WithEvents Cbo_TipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_NomVendedor As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Sucursal As System.Windows.Forms.ComboBox
End Class
