<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Seleccion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Seleccion))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Dt_modificacion = New System.Windows.Forms.DateTimePicker()
        Me.Dt_creacion = New System.Windows.Forms.DateTimePicker()
        Me.Txt_usuario = New System.Windows.Forms.TextBox()
        Me.Lbl_usuario = New System.Windows.Forms.Label()
        Me.Lbl_modificacion = New System.Windows.Forms.Label()
        Me.Lbl_creacion = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Btn_Aceptar = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_Cancelar = New DevComponents.DotNetBar.ButtonX()
        Me.RadioBtn_Horizontal = New System.Windows.Forms.RadioButton()
        Me.RadioBtn_Vertical = New System.Windows.Forms.RadioButton()
        Me.Lbl_Orientacion = New System.Windows.Forms.Label()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dt_modificacion
        '
        Me.Dt_modificacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_modificacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_modificacion.Location = New System.Drawing.Point(461, 53)
        Me.Dt_modificacion.Name = "Dt_modificacion"
        Me.Dt_modificacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_modificacion.TabIndex = 123
        Me.Dt_modificacion.Visible = False
        '
        'Dt_creacion
        '
        Me.Dt_creacion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Dt_creacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_creacion.Location = New System.Drawing.Point(461, 35)
        Me.Dt_creacion.Name = "Dt_creacion"
        Me.Dt_creacion.Size = New System.Drawing.Size(120, 18)
        Me.Dt_creacion.TabIndex = 121
        Me.Dt_creacion.Visible = False
        '
        'Txt_usuario
        '
        Me.Txt_usuario.Location = New System.Drawing.Point(461, 71)
        Me.Txt_usuario.Multiline = True
        Me.Txt_usuario.Name = "Txt_usuario"
        Me.Txt_usuario.Size = New System.Drawing.Size(120, 17)
        Me.Txt_usuario.TabIndex = 125
        Me.Txt_usuario.Visible = False
        '
        'Lbl_usuario
        '
        Me.Lbl_usuario.AutoSize = True
        Me.Lbl_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_usuario.Location = New System.Drawing.Point(348, 73)
        Me.Lbl_usuario.Name = "Lbl_usuario"
        Me.Lbl_usuario.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_usuario.TabIndex = 126
        Me.Lbl_usuario.Text = "Usuario"
        Me.Lbl_usuario.Visible = False
        '
        'Lbl_modificacion
        '
        Me.Lbl_modificacion.AutoSize = True
        Me.Lbl_modificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_modificacion.Location = New System.Drawing.Point(348, 54)
        Me.Lbl_modificacion.Name = "Lbl_modificacion"
        Me.Lbl_modificacion.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_modificacion.TabIndex = 124
        Me.Lbl_modificacion.Text = "Fecha de Modificación"
        Me.Lbl_modificacion.Visible = False
        '
        'Lbl_creacion
        '
        Me.Lbl_creacion.AutoSize = True
        Me.Lbl_creacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_creacion.Location = New System.Drawing.Point(348, 38)
        Me.Lbl_creacion.Name = "Lbl_creacion"
        Me.Lbl_creacion.Size = New System.Drawing.Size(95, 13)
        Me.Lbl_creacion.TabIndex = 122
        Me.Lbl_creacion.Text = "Fecha de Creación"
        Me.Lbl_creacion.Visible = False
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 89)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(349, 17)
        Me.Mensaje.TabIndex = 137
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
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Aceptar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = My.Resources.Resources.CodigoBarra
        Me.Btn_Aceptar.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.Btn_Aceptar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Aceptar.Location = New System.Drawing.Point(25, 32)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Aceptar.Size = New System.Drawing.Size(116, 70)
        Me.Btn_Aceptar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Aceptar.TabIndex = 141
        Me.Btn_Aceptar.Text = "F3 Etiqueta"
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Cancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cheque3
        Me.Btn_Cancelar.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.Btn_Cancelar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Cancelar.Location = New System.Drawing.Point(145, 32)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Cancelar.Size = New System.Drawing.Size(116, 70)
        Me.Btn_Cancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Cancelar.TabIndex = 142
        Me.Btn_Cancelar.Text = "F4 Hablador"
        '
        'RadioBtn_Horizontal
        '
        Me.RadioBtn_Horizontal.AutoSize = True
        Me.RadioBtn_Horizontal.Location = New System.Drawing.Point(25, 111)
        Me.RadioBtn_Horizontal.Name = "RadioBtn_Horizontal"
        Me.RadioBtn_Horizontal.Size = New System.Drawing.Size(72, 17)
        Me.RadioBtn_Horizontal.TabIndex = 143
        Me.RadioBtn_Horizontal.TabStop = True
        Me.RadioBtn_Horizontal.Text = "Horizontal"
        Me.RadioBtn_Horizontal.UseVisualStyleBackColor = True
        '
        'RadioBtn_Vertical
        '
        Me.RadioBtn_Vertical.AutoSize = True
        Me.RadioBtn_Vertical.Location = New System.Drawing.Point(145, 111)
        Me.RadioBtn_Vertical.Name = "RadioBtn_Vertical"
        Me.RadioBtn_Vertical.Size = New System.Drawing.Size(60, 17)
        Me.RadioBtn_Vertical.TabIndex = 144
        Me.RadioBtn_Vertical.TabStop = True
        Me.RadioBtn_Vertical.Text = "Vertical"
        Me.RadioBtn_Vertical.UseVisualStyleBackColor = True
        '
        'Lbl_Orientacion
        '
        Me.Lbl_Orientacion.AutoSize = True
        Me.Lbl_Orientacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Orientacion.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Orientacion.Location = New System.Drawing.Point(22, 10)
        Me.Lbl_Orientacion.Name = "Lbl_Orientacion"
        Me.Lbl_Orientacion.Size = New System.Drawing.Size(233, 13)
        Me.Lbl_Orientacion.TabIndex = 145
        Me.Lbl_Orientacion.Text = "Seleccione la orientación de la etiqueta"
        '
        'Frm_Seleccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 138)
        Me.Controls.Add(Me.Lbl_Orientacion)
        Me.Controls.Add(Me.RadioBtn_Vertical)
        Me.Controls.Add(Me.RadioBtn_Horizontal)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Dt_modificacion)
        Me.Controls.Add(Me.Dt_creacion)
        Me.Controls.Add(Me.Txt_usuario)
        Me.Controls.Add(Me.Lbl_usuario)
        Me.Controls.Add(Me.Lbl_modificacion)
        Me.Controls.Add(Me.Lbl_creacion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(310, 177)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(310, 177)
        Me.Name = "Frm_Seleccion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipo de formato"
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Dt_modificacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt_creacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_usuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_modificacion As System.Windows.Forms.Label
    Friend WithEvents Lbl_creacion As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents Btn_Aceptar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Btn_Cancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RadioBtn_Horizontal As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBtn_Vertical As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Orientacion As System.Windows.Forms.Label
End Class
