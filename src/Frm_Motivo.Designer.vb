<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Motivo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Motivo))
        Me.Lbl_nombre = New System.Windows.Forms.Label()
        Me.Btn_Cancelar = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_Aceptar = New DevComponents.DotNetBar.ButtonX()
        Me.Txt_Motivo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuspendLayout()
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.AutoSize = True
        Me.Lbl_nombre.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(5, 18)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_nombre.TabIndex = 197
        Me.Lbl_nombre.Text = "Motivo "
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Cancelar.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = Global.BELRINIA.My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Cancelar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Cancelar.Location = New System.Drawing.Point(108, 127)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Cancelar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Cancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Btn_Cancelar.TabIndex = 200
        Me.Btn_Cancelar.TabStop = False
        Me.Btn_Cancelar.Text = "ESC Cancelar"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Aceptar.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Aceptar.Image = Global.BELRINIA.My.Resources.Resources.Aceptar
        Me.Btn_Aceptar.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_Aceptar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Aceptar.Location = New System.Drawing.Point(8, 127)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Aceptar.Size = New System.Drawing.Size(94, 42)
        Me.Btn_Aceptar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Btn_Aceptar.TabIndex = 199
        Me.Btn_Aceptar.TabStop = False
        Me.Btn_Aceptar.Text = "F2 Aceptar"
        '
        'Txt_Motivo
        '
        Me.Txt_Motivo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Motivo.Border.Class = "TextBoxBorder"
        Me.Txt_Motivo.FocusHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.Txt_Motivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Motivo.Location = New System.Drawing.Point(88, 18)
        Me.Txt_Motivo.MaxLength = 100
        Me.Txt_Motivo.Multiline = True
        Me.Txt_Motivo.Name = "Txt_Motivo"
        Me.Txt_Motivo.Size = New System.Drawing.Size(303, 103)
        Me.Txt_Motivo.TabIndex = 201
        '
        'Frm_Motivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(403, 194)
        Me.ControlBox = False
        Me.Controls.Add(Me.Txt_Motivo)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Lbl_nombre)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(419, 233)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(419, 233)
        Me.Name = "Frm_Motivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Motivo Rechazo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Btn_Cancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Btn_Aceptar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Txt_Motivo As DevComponents.DotNetBar.Controls.TextBoxX
End Class
