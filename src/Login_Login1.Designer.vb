<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login_Login1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login_Login1))
        Me.ColorWithAlpha1 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha2 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_Pass = New System.Windows.Forms.TextBox()
        Me.Combo_Servers = New System.Windows.Forms.ComboBox()
        Me.PtrLogin = New System.Windows.Forms.Button()
        Me.ColorWithAlpha3 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha4 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.PtrLogo = New NORVALOR_ComponentesVisuales.CustomPictureBox()
        Me.PtrFondoIncio = New NORVALOR_ComponentesVisuales.CustomPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_Aceptar = New NORVALOR_ComponentesVisuales.Buttons.RJButton()
        Me.Btn_Cancelar = New System.Windows.Forms.Label()
        CType(Me.PtrLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PtrFondoIncio.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorWithAlpha1
        '
        Me.ColorWithAlpha1.Alpha = 255
        Me.ColorWithAlpha1.Color = System.Drawing.Color.Transparent
        Me.ColorWithAlpha1.Parent = Nothing
        '
        'ColorWithAlpha2
        '
        Me.ColorWithAlpha2.Alpha = 255
        Me.ColorWithAlpha2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ColorWithAlpha2.Parent = Nothing
        '
        'Txt_Pass
        '
        Me.Txt_Pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_Pass.Location = New System.Drawing.Point(399, 194)
        Me.Txt_Pass.MaxLength = 10
        Me.Txt_Pass.Multiline = False
        Me.Txt_Pass.Name = "Txt_Pass"
        Me.Txt_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_Pass.Size = New System.Drawing.Size(216, 24)
        Me.Txt_Pass.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_Pass, "Ingrese una contraseña")
        '
        'Combo_Servers
        '
        Me.Combo_Servers.BackColor = System.Drawing.Color.White
        Me.Combo_Servers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Servers.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Combo_Servers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Servers.ForeColor = System.Drawing.Color.Black
        Me.Combo_Servers.FormattingEnabled = True
        Me.Combo_Servers.Location = New System.Drawing.Point(432, 146)
        Me.Combo_Servers.Name = "Combo_Servers"
        Me.Combo_Servers.Size = New System.Drawing.Size(183, 23)
        Me.Combo_Servers.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Combo_Servers, "Seleccione un servidor")
        '
        'PtrLogin
        '
        Me.PtrLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.PtrLogin.BackgroundImage = My.Resources.Resources.Monitor
        Me.PtrLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PtrLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PtrLogin.FlatAppearance.BorderSize = 0
        Me.PtrLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PtrLogin.Location = New System.Drawing.Point(399, 142)
        Me.PtrLogin.Name = "PtrLogin"
        Me.PtrLogin.Size = New System.Drawing.Size(30, 30)
        Me.PtrLogin.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.PtrLogin, "Configurar una nueva conexión")
        Me.PtrLogin.UseVisualStyleBackColor = False
        '
        'ColorWithAlpha3
        '
        Me.ColorWithAlpha3.Alpha = 255
        Me.ColorWithAlpha3.Color = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ColorWithAlpha3.Parent = Nothing
        '
        'ColorWithAlpha4
        '
        Me.ColorWithAlpha4.Alpha = 255
        Me.ColorWithAlpha4.Color = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ColorWithAlpha4.Parent = Nothing
        '
        'Timer1
        '
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Version.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Version.ForeColor = System.Drawing.Color.White
        Me.lbl_Version.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Version.Location = New System.Drawing.Point(120, 326)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(113, 21)
        Me.lbl_Version.TabIndex = 39
        Me.lbl_Version.Text = "Versión 4.0.1.7"
        '
        'PtrLogo
        '
        Me.PtrLogo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PtrLogo.BorderColor = System.Drawing.Color.Transparent
        Me.PtrLogo.BorderRadius = 147
        Me.PtrLogo.BorderThickness = 2
        Me.PtrLogo.Image = My.Resources.Resources.Logos
        Me.PtrLogo.IsCircular = False
        Me.PtrLogo.Location = New System.Drawing.Point(30, 26)
        Me.PtrLogo.Name = "PtrLogo"
        Me.PtrLogo.Size = New System.Drawing.Size(294, 294)
        Me.PtrLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PtrLogo.TabIndex = 38
        Me.PtrLogo.TabStop = False
        '
        'PtrFondoIncio
        '
        Me.PtrFondoIncio.BackColor = System.Drawing.Color.Transparent
        Me.PtrFondoIncio.BackgroundImage = CType(resources.GetObject("PtrFondoIncio.BackgroundImage"), System.Drawing.Image)
        Me.PtrFondoIncio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PtrFondoIncio.BorderColor = System.Drawing.Color.Transparent
        Me.PtrFondoIncio.BorderRadius = 1
        Me.PtrFondoIncio.BorderThickness = 1
        Me.PtrFondoIncio.Controls.Add(Me.lbl_Version)
        Me.PtrFondoIncio.Controls.Add(Me.PtrLogo)
        Me.PtrFondoIncio.GradientBottomLeft = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.PtrFondoIncio.GradientTopLeft = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.PtrFondoIncio.Location = New System.Drawing.Point(0, -1)
        Me.PtrFondoIncio.Name = "PtrFondoIncio"
        Me.PtrFondoIncio.Size = New System.Drawing.Size(355, 404)
        Me.PtrFondoIncio.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(397, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(218, 34)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "© Todos los Derechos Reservados " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          NORVALOR Sistemas" & _
            " C.A 2024"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(369, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 41)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "NORVALOR BACKOFFICE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(368, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 50)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Login"
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Btn_Aceptar.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Aceptar.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.Btn_Aceptar.BackgroundColorChecked = System.Drawing.SystemColors.Highlight
        Me.Btn_Aceptar.BackgroundColorDisabled = System.Drawing.Color.LightGray
        Me.Btn_Aceptar.BackgroundColorHover = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.Btn_Aceptar.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_Aceptar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Btn_Aceptar.BorderRadius = 20
        Me.Btn_Aceptar.BorderSize = 1
        Me.Btn_Aceptar.ButtonImage = Nothing
        Me.Btn_Aceptar.Checked = False
        Me.Btn_Aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Aceptar.FlatAppearance.BorderSize = 0
        Me.Btn_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Aceptar.ForeColor = System.Drawing.Color.White
        Me.Btn_Aceptar.ImageAlignCustom = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Aceptar.ImageSizeCustom = New System.Drawing.Size(25, 25)
        Me.Btn_Aceptar.Location = New System.Drawing.Point(432, 240)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.ShortcutBackColor = System.Drawing.Color.White
        Me.Btn_Aceptar.ShortcutFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Aceptar.ShortcutLocation = NORVALOR_ComponentesVisuales.Buttons.RJButton.BadgeLocation.TopLeft
        Me.Btn_Aceptar.ShortcutText = "F2"
        Me.Btn_Aceptar.ShortcutTextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Btn_Aceptar.ShowShortcut = False
        Me.Btn_Aceptar.Size = New System.Drawing.Size(150, 39)
        Me.Btn_Aceptar.TabIndex = 1170
        Me.Btn_Aceptar.Text = "Ingresar"
        Me.Btn_Aceptar.TextColor = System.Drawing.Color.Empty
        Me.Btn_Aceptar.TextColorChecked = System.Drawing.Color.White
        Me.Btn_Aceptar.TextColorDisabled = System.Drawing.Color.DarkGray
        Me.Btn_Aceptar.TextColorHover = System.Drawing.Color.Empty
        Me.Btn_Aceptar.TextColorPressed = System.Drawing.Color.Empty
        Me.Btn_Aceptar.UseVisualStyleBackColor = False
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.AutoSize = True
        Me.Btn_Cancelar.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.Btn_Cancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_Cancelar.Location = New System.Drawing.Point(468, 293)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(76, 21)
        Me.Btn_Cancelar.TabIndex = 1169
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'Login_Login1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(652, 402)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PtrLogin)
        Me.Controls.Add(Me.Txt_Pass)
        Me.Controls.Add(Me.Combo_Servers)
        Me.Controls.Add(Me.PtrFondoIncio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(652, 402)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(652, 402)
        Me.Name = "Login_Login1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inicio de sesión"
        CType(Me.PtrLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PtrFondoIncio.ResumeLayout(False)
        Me.PtrFondoIncio.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColorWithAlpha1 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha2 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColorWithAlpha3 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha4 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents Txt_Pass As System.Windows.Forms.TextBox
    Friend WithEvents Combo_Servers As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PtrLogin As System.Windows.Forms.Button
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents PtrLogo As NORVALOR_ComponentesVisuales.CustomPictureBox
    Friend WithEvents PtrFondoIncio As NORVALOR_ComponentesVisuales.CustomPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Aceptar As NORVALOR_ComponentesVisuales.Buttons.RJButton
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.Label
End Class
