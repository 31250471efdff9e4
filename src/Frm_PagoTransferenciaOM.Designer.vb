<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PagoTransferenciaOM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PagoTransferenciaOM))
        Me.Txt_Referencia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cbo_BancoDestinatario = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_monto = New System.Windows.Forms.Label()
        Me.Dt_fecha = New System.Windows.Forms.DateTimePicker()
        Me.Txt_monto = New System.Windows.Forms.TextBox()
        Me.Lbl_fecha = New System.Windows.Forms.Label()
        Me.Btn_Cancelar = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_Aceptar = New DevComponents.DotNetBar.ButtonX()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cbo_BancoEmisor = New System.Windows.Forms.ComboBox()
        Me.Lbl_banco = New System.Windows.Forms.Label()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Referencia
        '
        Me.Txt_Referencia.BackColor = System.Drawing.Color.White
        Me.Txt_Referencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Referencia.Location = New System.Drawing.Point(131, 98)
        Me.Txt_Referencia.MaxLength = 20
        Me.Txt_Referencia.Name = "Txt_Referencia"
        Me.Txt_Referencia.Size = New System.Drawing.Size(212, 26)
        Me.Txt_Referencia.TabIndex = 1142
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 1141
        Me.Label2.Text = "Referencia"
        '
        'Cbo_BancoDestinatario
        '
        Me.Cbo_BancoDestinatario.BackColor = System.Drawing.Color.White
        Me.Cbo_BancoDestinatario.DropDownHeight = 80
        Me.Cbo_BancoDestinatario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_BancoDestinatario.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_BancoDestinatario.ForeColor = System.Drawing.Color.Black
        Me.Cbo_BancoDestinatario.FormattingEnabled = True
        Me.Cbo_BancoDestinatario.IntegralHeight = False
        Me.Cbo_BancoDestinatario.Location = New System.Drawing.Point(131, 41)
        Me.Cbo_BancoDestinatario.Name = "Cbo_BancoDestinatario"
        Me.Cbo_BancoDestinatario.Size = New System.Drawing.Size(260, 28)
        Me.Cbo_BancoDestinatario.TabIndex = 1140
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 1139
        Me.Label1.Text = "Banco Destinatario"
        '
        'Lbl_monto
        '
        Me.Lbl_monto.AutoSize = True
        Me.Lbl_monto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_monto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_monto.Location = New System.Drawing.Point(5, 79)
        Me.Lbl_monto.Name = "Lbl_monto"
        Me.Lbl_monto.Size = New System.Drawing.Size(68, 13)
        Me.Lbl_monto.TabIndex = 1133
        Me.Lbl_monto.Text = "Monto Usd"
        '
        'Dt_fecha
        '
        Me.Dt_fecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dt_fecha.Location = New System.Drawing.Point(131, 125)
        Me.Dt_fecha.Margin = New System.Windows.Forms.Padding(2)
        Me.Dt_fecha.Name = "Dt_fecha"
        Me.Dt_fecha.Size = New System.Drawing.Size(126, 26)
        Me.Dt_fecha.TabIndex = 1138
        '
        'Txt_monto
        '
        Me.Txt_monto.BackColor = System.Drawing.Color.White
        Me.Txt_monto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_monto.Location = New System.Drawing.Point(131, 71)
        Me.Txt_monto.MaxLength = 26
        Me.Txt_monto.Name = "Txt_monto"
        Me.Txt_monto.Size = New System.Drawing.Size(212, 26)
        Me.Txt_monto.TabIndex = 1134
        Me.Txt_monto.Tag = "MONTO"
        Me.Txt_monto.Text = "0,00"
        Me.Txt_monto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_fecha
        '
        Me.Lbl_fecha.AutoSize = True
        Me.Lbl_fecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_fecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_fecha.Location = New System.Drawing.Point(5, 135)
        Me.Lbl_fecha.Name = "Lbl_fecha"
        Me.Lbl_fecha.Size = New System.Drawing.Size(42, 13)
        Me.Lbl_fecha.TabIndex = 1137
        Me.Lbl_fecha.Text = "Fecha"
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Cancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Cancelar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Cancelar.Location = New System.Drawing.Point(108, 173)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Cancelar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Cancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Cancelar.TabIndex = 1147
        Me.Btn_Cancelar.TabStop = False
        Me.Btn_Cancelar.Text = "ESC Cancelar"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Aceptar.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Aceptar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Aceptar.Location = New System.Drawing.Point(8, 173)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Aceptar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Aceptar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Aceptar.TabIndex = 1146
        Me.Btn_Aceptar.TabStop = False
        Me.Btn_Aceptar.Text = "F2 Aceptar"
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 221)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(366, 17)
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
        'Timer1
        '
        '
        'Cbo_BancoEmisor
        '
        Me.Cbo_BancoEmisor.BackColor = System.Drawing.Color.White
        Me.Cbo_BancoEmisor.DropDownHeight = 50
        Me.Cbo_BancoEmisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_BancoEmisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_BancoEmisor.ForeColor = System.Drawing.Color.Black
        Me.Cbo_BancoEmisor.FormattingEnabled = True
        Me.Cbo_BancoEmisor.IntegralHeight = False
        Me.Cbo_BancoEmisor.Location = New System.Drawing.Point(131, 11)
        Me.Cbo_BancoEmisor.Name = "Cbo_BancoEmisor"
        Me.Cbo_BancoEmisor.Size = New System.Drawing.Size(260, 28)
        Me.Cbo_BancoEmisor.TabIndex = 1150
        '
        'Lbl_banco
        '
        Me.Lbl_banco.AutoSize = True
        Me.Lbl_banco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_banco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Lbl_banco.Location = New System.Drawing.Point(5, 19)
        Me.Lbl_banco.Name = "Lbl_banco"
        Me.Lbl_banco.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_banco.TabIndex = 1149
        Me.Lbl_banco.Text = "Banco Emisor"
        '
        'Frm_PagoTransferenciaOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(422, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cbo_BancoEmisor)
        Me.Controls.Add(Me.Lbl_banco)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Txt_Referencia)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cbo_BancoDestinatario)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_monto)
        Me.Controls.Add(Me.Dt_fecha)
        Me.Controls.Add(Me.Txt_monto)
        Me.Controls.Add(Me.Lbl_fecha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(438, 278)
        Me.MinimumSize = New System.Drawing.Size(438, 278)
        Me.Name = "Frm_PagoTransferenciaOM"
        Me.Text = "Transferencia OM"
        Me.TopMost = True
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Referencia As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Cbo_BancoDestinatario As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Lbl_monto As Label
    Friend WithEvents Dt_fecha As DateTimePicker
    Friend WithEvents Txt_monto As TextBox
    Friend WithEvents Lbl_fecha As Label
    Friend WithEvents Btn_Cancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Btn_Aceptar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Mensaje As StatusStrip
    Friend WithEvents Etiqueta As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Cbo_BancoEmisor As ComboBox
    Friend WithEvents Lbl_banco As Label
End Class
