<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ActivacionMasivaGiftCard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ActivacionMasivaGiftCard))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_LeerData = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_uploadPOS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_ExportarPlantilla = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Btn_BuscArchivo = New System.Windows.Forms.Button()
        Me.Txt_RutaData = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.grd_Datos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_LeerData, Me.ToolStripSeparator2, Me.Btn_uploadPOS, Me.ToolStripSeparator4, Me.Btn_Cancelar, Me.ToolStripSeparator3, Me.Btn_ExportarPlantilla})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(977, 27)
        Me.ToolStrip1.TabIndex = 41
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_LeerData
        '
        Me.Btn_LeerData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_LeerData.Image = My.Resources.Resources.NotaCredito
        Me.Btn_LeerData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_LeerData.Name = "Btn_LeerData"
        Me.Btn_LeerData.Size = New System.Drawing.Size(56, 24)
        Me.Btn_LeerData.Text = "Leer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_uploadPOS
        '
        Me.Btn_uploadPOS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_uploadPOS.Image = My.Resources.Resources.Aceptar
        Me.Btn_uploadPOS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_uploadPOS.Name = "Btn_uploadPOS"
        Me.Btn_uploadPOS.Size = New System.Drawing.Size(83, 24)
        Me.Btn_uploadPOS.Text = "Recargar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_ExportarPlantilla
        '
        Me.Btn_ExportarPlantilla.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ExportarPlantilla.Image = My.Resources.Resources.Factura
        Me.Btn_ExportarPlantilla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_ExportarPlantilla.Name = "Btn_ExportarPlantilla"
        Me.Btn_ExportarPlantilla.Size = New System.Drawing.Size(128, 24)
        Me.Btn_ExportarPlantilla.Text = "Exportar Plantilla"
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(4, 36)
        Me.Lbl_descripcion.Name = "Lbl_descripcion"
        Me.Lbl_descripcion.Size = New System.Drawing.Size(120, 13)
        Me.Lbl_descripcion.TabIndex = 203
        Me.Lbl_descripcion.Text = "Seleccionar archivo"
        '
        'Btn_BuscArchivo
        '
        Me.Btn_BuscArchivo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscArchivo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BuscArchivo.Location = New System.Drawing.Point(529, 33)
        Me.Btn_BuscArchivo.Name = "Btn_BuscArchivo"
        Me.Btn_BuscArchivo.Size = New System.Drawing.Size(23, 20)
        Me.Btn_BuscArchivo.TabIndex = 202
        Me.Btn_BuscArchivo.UseVisualStyleBackColor = True
        '
        'Txt_RutaData
        '
        Me.Txt_RutaData.Enabled = False
        Me.Txt_RutaData.Location = New System.Drawing.Point(130, 33)
        Me.Txt_RutaData.Name = "Txt_RutaData"
        Me.Txt_RutaData.Size = New System.Drawing.Size(398, 20)
        Me.Txt_RutaData.TabIndex = 201
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Timer3
        '
        '
        'grd_Datos
        '
        Me.grd_Datos.AllowUserToAddRows = False
        Me.grd_Datos.AllowUserToDeleteRows = False
        Me.grd_Datos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd_Datos.BackgroundColor = System.Drawing.Color.White
        Me.grd_Datos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_Datos.Location = New System.Drawing.Point(3, 59)
        Me.grd_Datos.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.ReadOnly = True
        Me.grd_Datos.RowHeadersWidth = 51
        Me.grd_Datos.RowTemplate.Height = 24
        Me.grd_Datos.Size = New System.Drawing.Size(971, 364)
        Me.grd_Datos.TabIndex = 204
        '
        'Frm_ActivacionMasivaGiftCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(977, 447)
        Me.Controls.Add(Me.Txt_RutaData)
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.Btn_BuscArchivo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(993, 486)
        Me.Name = "Frm_ActivacionMasivaGiftCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asistente para activación/Bloqueo masivo de Gift Cards"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_LeerData As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_uploadPOS As System.Windows.Forms.ToolStripButton
    Friend WithEvents Lbl_descripcion As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscArchivo As System.Windows.Forms.Button
    Friend WithEvents Txt_RutaData As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents grd_Datos As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_ExportarPlantilla As System.Windows.Forms.ToolStripButton
End Class
