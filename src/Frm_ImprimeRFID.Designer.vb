<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ImprimeRFID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ImprimeRFID))
        Me.Lbl_CodArticulo = New System.Windows.Forms.Label()
        Me.Lbl_descripcion = New System.Windows.Forms.Label()
        Me.Txt_CodArticulo = New System.Windows.Forms.TextBox()
        Me.Txt_descripcion = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_CardNumLeidas = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_CardNumEscritas = New System.Windows.Forms.ToolStripLabel()
        Me.Btn_Busqueda = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_CodBarra = New System.Windows.Forms.TextBox()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_CodArticulo
        '
        Me.Lbl_CodArticulo.AutoSize = True
        Me.Lbl_CodArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_CodArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CodArticulo.Location = New System.Drawing.Point(13, 36)
        Me.Lbl_CodArticulo.Name = "Lbl_CodArticulo"
        Me.Lbl_CodArticulo.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_CodArticulo.TabIndex = 0
        Me.Lbl_CodArticulo.Text = "Cód. Articulo"
        '
        'Lbl_descripcion
        '
        Me.Lbl_descripcion.AutoSize = True
        Me.Lbl_descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_descripcion.Location = New System.Drawing.Point(13, 76)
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
        Me.Txt_CodArticulo.Size = New System.Drawing.Size(197, 20)
        Me.Txt_CodArticulo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_CodArticulo, "Cantidad max 15 caracteres")
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Enabled = False
        Me.Txt_descripcion.Location = New System.Drawing.Point(113, 75)
        Me.Txt_descripcion.MaxLength = 255
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(402, 20)
        Me.Txt_descripcion.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_descripcion, "Cantidad max 255 caracteres")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator4, Me.Lbl_CardNumLeidas, Me.ToolStripSeparator3, Me.Lbl_CardNumEscritas})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(527, 25)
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
        Me.Btn_Guardar.Image = My.Resources.Resources.Cheque3
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(87, 22)
        Me.Btn_Guardar.Text = "F2: Escribir"
        Me.Btn_Guardar.ToolTipText = "F2: Escribir"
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
        'Lbl_CardNumLeidas
        '
        Me.Lbl_CardNumLeidas.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CardNumLeidas.Name = "Lbl_CardNumLeidas"
        Me.Lbl_CardNumLeidas.Size = New System.Drawing.Size(104, 22)
        Me.Lbl_CardNumLeidas.Text = "Etiquetas Leidas: 0"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Lbl_CardNumEscritas
        '
        Me.Lbl_CardNumEscritas.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CardNumEscritas.Name = "Lbl_CardNumEscritas"
        Me.Lbl_CardNumEscritas.Size = New System.Drawing.Size(110, 22)
        Me.Lbl_CardNumEscritas.Text = "Etiquetas Escritas: 0"
        '
        'Btn_Busqueda
        '
        Me.Btn_Busqueda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Busqueda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Busqueda.Location = New System.Drawing.Point(310, 33)
        Me.Btn_Busqueda.Name = "Btn_Busqueda"
        Me.Btn_Busqueda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Busqueda.TabIndex = 116
        Me.Btn_Busqueda.UseVisualStyleBackColor = True
        '
        'Txt_CodBarra
        '
        Me.Txt_CodBarra.BackColor = System.Drawing.Color.White
        Me.Txt_CodBarra.Location = New System.Drawing.Point(113, 54)
        Me.Txt_CodBarra.MaxLength = 50
        Me.Txt_CodBarra.Name = "Txt_CodBarra"
        Me.Txt_CodBarra.Size = New System.Drawing.Size(197, 20)
        Me.Txt_CodBarra.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.Txt_CodBarra, "Cantidad max 15 caracteres")
        '
        'Txt_Password
        '
        Me.Txt_Password.BackColor = System.Drawing.Color.White
        Me.Txt_Password.Location = New System.Drawing.Point(113, 96)
        Me.Txt_Password.MaxLength = 8
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(197, 20)
        Me.Txt_Password.TabIndex = 152
        Me.ToolTip1.SetToolTip(Me.Txt_Password, "Cantidad max 15 caracteres")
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Código de Barras"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "Contraseña"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(355, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 21)
        Me.Button1.TabIndex = 154
        Me.Button1.Text = "Desbloquear Etiqueta"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Location = New System.Drawing.Point(355, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(121, 19)
        Me.Button2.TabIndex = 155
        Me.Button2.Text = "Bloquear Etiqueta"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Frm_ImprimeRFID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(527, 139)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Txt_Password)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_CodBarra)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Btn_Busqueda)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Txt_descripcion)
        Me.Controls.Add(Me.Txt_CodArticulo)
        Me.Controls.Add(Me.Lbl_descripcion)
        Me.Controls.Add(Me.Lbl_CodArticulo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_ImprimeRFID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_CodArticulo As Label
    Friend WithEvents Lbl_descripcion As Label
    Friend WithEvents Txt_CodArticulo As TextBox
    Friend WithEvents Txt_descripcion As TextBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Btn_Guardar As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Btn_Cancelar As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Btn_Busqueda As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Txt_CodBarra As TextBox
    Friend WithEvents Lbl_CardNumLeidas As ToolStripLabel
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Lbl_CardNumEscritas As ToolStripLabel
    Friend WithEvents Txt_Password As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
