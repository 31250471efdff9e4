<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Acerca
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
        Me.Lbl_Producto = New System.Windows.Forms.Label()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_Empresa = New System.Windows.Forms.Label()
        Me.Lbl_Rif = New System.Windows.Forms.Label()
        Me.Lbl_Copyright = New System.Windows.Forms.Label()
        Me.Btn_Aceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Producto
        '
        Me.Lbl_Producto.AutoSize = True
        Me.Lbl_Producto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Producto.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_Producto.Location = New System.Drawing.Point(20, 18)
        Me.Lbl_Producto.Name = "Lbl_Producto"
        Me.Lbl_Producto.Size = New System.Drawing.Size(0, 24)
        Me.Lbl_Producto.TabIndex = 0
        '
        'Lbl_Version
        '
        Me.Lbl_Version.AutoSize = True
        Me.Lbl_Version.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_Version.Location = New System.Drawing.Point(22, 50)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Version.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(22, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Licenciado a:"
        '
        'Lbl_Empresa
        '
        Me.Lbl_Empresa.AutoSize = True
        Me.Lbl_Empresa.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_Empresa.Location = New System.Drawing.Point(22, 102)
        Me.Lbl_Empresa.Name = "Lbl_Empresa"
        Me.Lbl_Empresa.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Empresa.TabIndex = 3
        '
        'Lbl_Rif
        '
        Me.Lbl_Rif.AutoSize = True
        Me.Lbl_Rif.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_Rif.Location = New System.Drawing.Point(22, 120)
        Me.Lbl_Rif.Name = "Lbl_Rif"
        Me.Lbl_Rif.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Rif.TabIndex = 4
        '
        'Lbl_Copyright
        '
        Me.Lbl_Copyright.AutoSize = True
        Me.Lbl_Copyright.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_Copyright.Location = New System.Drawing.Point(22, 150)
        Me.Lbl_Copyright.Name = "Lbl_Copyright"
        Me.Lbl_Copyright.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Copyright.TabIndex = 5
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Btn_Aceptar.Location = New System.Drawing.Point(277, 176)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Aceptar.TabIndex = 6
        Me.Btn_Aceptar.Text = "Aceptar"
        Me.Btn_Aceptar.UseVisualStyleBackColor = True
        '
        'Frm_Acerca
        '
        Me.AcceptButton = Me.Btn_Aceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.CancelButton = Me.Btn_Aceptar
        Me.ClientSize = New System.Drawing.Size(364, 211)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Lbl_Copyright)
        Me.Controls.Add(Me.Lbl_Rif)
        Me.Controls.Add(Me.Lbl_Empresa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_Producto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Acerca"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Producto As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Empresa As System.Windows.Forms.Label
    Friend WithEvents Lbl_Rif As System.Windows.Forms.Label
    Friend WithEvents Lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents Btn_Aceptar As System.Windows.Forms.Button
End Class
