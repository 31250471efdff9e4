<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMensaje_TresOpciones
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnSi = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnNo = New DevComponents.DotNetBar.ButtonX()
        Me.RatingItem1 = New DevComponents.DotNetBar.RatingItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblMensaje = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "MessageBox Personalizado"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Monitor
        Me.PictureBox1.Location = New System.Drawing.Point(476, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'BtnSi
        '
        Me.BtnSi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.BtnSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSi.Image = My.Resources.Resources.Aceptar
        Me.BtnSi.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.BtnSi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnSi.Location = New System.Drawing.Point(154, 165)
        Me.BtnSi.Name = "BtnSi"
        Me.BtnSi.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.BtnSi.Size = New System.Drawing.Size(116, 70)
        Me.BtnSi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSi.TabIndex = 0
        Me.BtnSi.Text = "F2 --> Si"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.BtnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.Image = My.Resources.Resources.Atras
        Me.BtnCancelar.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.BtnCancelar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCancelar.Location = New System.Drawing.Point(392, 165)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.BtnCancelar.Size = New System.Drawing.Size(116, 70)
        Me.BtnCancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancelar.TabIndex = 1
        Me.BtnCancelar.Text = "Esc --> Cancelar"
        '
        'BtnNo
        '
        Me.BtnNo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnNo.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.BtnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.Image = My.Resources.Resources.Cancelar
        Me.BtnNo.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.BtnNo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnNo.Location = New System.Drawing.Point(273, 165)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.BtnNo.Size = New System.Drawing.Size(116, 70)
        Me.BtnNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnNo.TabIndex = 5
        Me.BtnNo.Text = "F3 --> No"
        '
        'RatingItem1
        '
        Me.RatingItem1.GlobalItem = False
        Me.RatingItem1.Name = "RatingItem1"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.LblMensaje)
        Me.Panel1.Location = New System.Drawing.Point(11, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 116)
        Me.Panel1.TabIndex = 11
        '
        'LblMensaje
        '
        Me.LblMensaje.AutoSize = True
        Me.LblMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMensaje.Location = New System.Drawing.Point(3, 4)
        Me.LblMensaje.MaximumSize = New System.Drawing.Size(470, 0)
        Me.LblMensaje.Name = "LblMensaje"
        Me.LblMensaje.Size = New System.Drawing.Size(0, 20)
        Me.LblMensaje.TabIndex = 9
        Me.LblMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMensaje_TresOpciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnNo)
        Me.Controls.Add(Me.BtnSi)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(520, 240)
        Me.MinimumSize = New System.Drawing.Size(520, 240)
        Me.Name = "FrmMensaje_TresOpciones"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnCancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnNo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RatingItem1 As DevComponents.DotNetBar.RatingItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblMensaje As System.Windows.Forms.Label
End Class
