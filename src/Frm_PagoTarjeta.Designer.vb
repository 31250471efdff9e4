<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PagoTarjeta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PagoTarjeta))
        Me.Cbo_FormaPago = New System.Windows.Forms.ComboBox()
        Me.Lbl_FormaPago = New System.Windows.Forms.Label()
        Me.Txt_monto = New System.Windows.Forms.TextBox()
        Me.Lbl_monto = New System.Windows.Forms.Label()
        Me.Txt_referencia = New System.Windows.Forms.TextBox()
        Me.Lbl_referencia = New System.Windows.Forms.Label()
        Me.Btn_Cancelar = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_Aceptar = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cbo_FormaPago
        '
        Me.Cbo_FormaPago.BackColor = System.Drawing.Color.White
        Me.Cbo_FormaPago.DropDownHeight = 50
        Me.Cbo_FormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_FormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_FormaPago.ForeColor = System.Drawing.Color.Black
        Me.Cbo_FormaPago.FormattingEnabled = True
        Me.Cbo_FormaPago.IntegralHeight = False
        Me.Cbo_FormaPago.Location = New System.Drawing.Point(108, 12)
        Me.Cbo_FormaPago.Name = "Cbo_FormaPago"
        Me.Cbo_FormaPago.Size = New System.Drawing.Size(232, 28)
        Me.Cbo_FormaPago.TabIndex = 1142
        '
        'Lbl_FormaPago
        '
        Me.Lbl_FormaPago.AutoSize = True
        Me.Lbl_FormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FormaPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_FormaPago.Location = New System.Drawing.Point(10, 18)
        Me.Lbl_FormaPago.Name = "Lbl_FormaPago"
        Me.Lbl_FormaPago.Size = New System.Drawing.Size(92, 13)
        Me.Lbl_FormaPago.TabIndex = 1141
        Me.Lbl_FormaPago.Text = "Forma de Pago"
        '
        'Txt_monto
        '
        Me.Txt_monto.BackColor = System.Drawing.Color.White
        Me.Txt_monto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_monto.Location = New System.Drawing.Point(108, 42)
        Me.Txt_monto.MaxLength = 26
        Me.Txt_monto.Name = "Txt_monto"
        Me.Txt_monto.Size = New System.Drawing.Size(152, 26)
        Me.Txt_monto.TabIndex = 1140
        Me.Txt_monto.Tag = "MONTO"
        Me.Txt_monto.Text = "0,00"
        Me.Txt_monto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_monto
        '
        Me.Lbl_monto.AutoSize = True
        Me.Lbl_monto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_monto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_monto.Location = New System.Drawing.Point(13, 50)
        Me.Lbl_monto.Name = "Lbl_monto"
        Me.Lbl_monto.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_monto.TabIndex = 1139
        Me.Lbl_monto.Text = "Monto"
        '
        'Txt_referencia
        '
        Me.Txt_referencia.BackColor = System.Drawing.Color.White
        Me.Txt_referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_referencia.Location = New System.Drawing.Point(108, 69)
        Me.Txt_referencia.MaxLength = 20
        Me.Txt_referencia.Name = "Txt_referencia"
        Me.Txt_referencia.Size = New System.Drawing.Size(152, 26)
        Me.Txt_referencia.TabIndex = 1138
        Me.Txt_referencia.Tag = "NUMERIC"
        '
        'Lbl_referencia
        '
        Me.Lbl_referencia.AutoSize = True
        Me.Lbl_referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_referencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_referencia.Location = New System.Drawing.Point(13, 77)
        Me.Lbl_referencia.Name = "Lbl_referencia"
        Me.Lbl_referencia.Size = New System.Drawing.Size(69, 13)
        Me.Lbl_referencia.TabIndex = 1137
        Me.Lbl_referencia.Text = "Referencia"
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Cancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Cancelar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Cancelar.Location = New System.Drawing.Point(116, 111)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Cancelar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Cancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Btn_Cancelar.TabIndex = 1147
        Me.Btn_Cancelar.TabStop = False
        Me.Btn_Cancelar.Text = "ESC Cancelar"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Aceptar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Aceptar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Aceptar.Location = New System.Drawing.Point(16, 111)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Aceptar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Aceptar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Btn_Aceptar.TabIndex = 1146
        Me.Btn_Aceptar.TabStop = False
        Me.Btn_Aceptar.Text = "F2 Aceptar"
        '
        'Timer1
        '
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 187)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(352, 17)
        Me.Mensaje.TabIndex = 1148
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
        'Frm_PagoTarjeta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(352, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Cbo_FormaPago)
        Me.Controls.Add(Me.Lbl_FormaPago)
        Me.Controls.Add(Me.Txt_monto)
        Me.Controls.Add(Me.Lbl_monto)
        Me.Controls.Add(Me.Txt_referencia)
        Me.Controls.Add(Me.Lbl_referencia)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(368, 219)
        Me.MinimumSize = New System.Drawing.Size(368, 219)
        Me.Name = "Frm_PagoTarjeta"
        Me.Text = "Tarjeta"
        Me.TopMost = True
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cbo_FormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_FormaPago As System.Windows.Forms.Label
    Friend WithEvents Txt_monto As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_monto As System.Windows.Forms.Label
    Friend WithEvents Txt_referencia As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_referencia As System.Windows.Forms.Label
    Friend WithEvents Btn_Cancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Btn_Aceptar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
End Class
