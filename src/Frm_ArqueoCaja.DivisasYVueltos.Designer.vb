Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentDivisasYVueltos()
        Me.lnl_transf.Size = New System.Drawing.Size(22, 13)
        Me.lnl_transf.TabIndex = 29
        Me.lnl_transf.TabStop = True
        Me.lnl_transf.Tag = "L"
        Me.lnl_transf.Text = "(0)"
        '
        'lnk_nc
        '
        Me.lnk_nc.AutoSize = True
        Me.lnk_nc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_nc.LinkColor = System.Drawing.Color.Red
        Me.lnk_nc.Location = New System.Drawing.Point(138, 70)
        Me.lnk_nc.Name = "lnk_nc"
        Me.lnk_nc.Size = New System.Drawing.Size(22, 13)
        Me.lnk_nc.TabIndex = 1140
        Me.lnk_nc.TabStop = True
        Me.lnk_nc.Text = "(0)"
        '
        'Lbl_SubTotal
        '
        Me.Lbl_SubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_SubTotal.AutoSize = True
        Me.Lbl_SubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_SubTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_SubTotal.Location = New System.Drawing.Point(18, 481)
        Me.Lbl_SubTotal.Name = "Lbl_SubTotal"
        Me.Lbl_SubTotal.Size = New System.Drawing.Size(168, 24)
        Me.Lbl_SubTotal.TabIndex = 1141
        Me.Lbl_SubTotal.Text = "SubTotal Arqueo"
        '
        'Txt_SubTotalArqueo2
        '
        Me.Txt_SubTotalArqueo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_SubTotalArqueo2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_SubTotalArqueo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SubTotalArqueo2.ForeColor = System.Drawing.Color.Red
        Me.Txt_SubTotalArqueo2.Location = New System.Drawing.Point(488, 478)
        Me.Txt_SubTotalArqueo2.MaxLength = 15
        Me.Txt_SubTotalArqueo2.Multiline = True
        Me.Txt_SubTotalArqueo2.Name = "Txt_SubTotalArqueo2"
        Me.Txt_SubTotalArqueo2.ReadOnly = True
        Me.Txt_SubTotalArqueo2.Size = New System.Drawing.Size(144, 27)
        Me.Txt_SubTotalArqueo2.TabIndex = 1144
        Me.Txt_SubTotalArqueo2.Text = "0,00"
        Me.Txt_SubTotalArqueo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_SubTotalArqueo1
        '
        Me.Txt_SubTotalArqueo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_SubTotalArqueo1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_SubTotalArqueo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SubTotalArqueo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_SubTotalArqueo1.Location = New System.Drawing.Point(342, 478)
        Me.Txt_SubTotalArqueo1.MaxLength = 15
        Me.Txt_SubTotalArqueo1.Multiline = True
        Me.Txt_SubTotalArqueo1.Name = "Txt_SubTotalArqueo1"
        Me.Txt_SubTotalArqueo1.Size = New System.Drawing.Size(144, 27)
        Me.Txt_SubTotalArqueo1.TabIndex = 1143
        Me.Txt_SubTotalArqueo1.Text = "0,00"
        Me.Txt_SubTotalArqueo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_SubTotalArqueoT
        '
        Me.Txt_SubTotalArqueoT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_SubTotalArqueoT.BackColor = System.Drawing.Color.OldLace
        Me.Txt_SubTotalArqueoT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SubTotalArqueoT.Location = New System.Drawing.Point(196, 478)
        Me.Txt_SubTotalArqueoT.MaxLength = 15
        Me.Txt_SubTotalArqueoT.Multiline = True
        Me.Txt_SubTotalArqueoT.Name = "Txt_SubTotalArqueoT"
        Me.Txt_SubTotalArqueoT.ReadOnly = True
        Me.Txt_SubTotalArqueoT.Size = New System.Drawing.Size(144, 27)
        Me.Txt_SubTotalArqueoT.TabIndex = 1142
        Me.Txt_SubTotalArqueoT.TabStop = False
        Me.Txt_SubTotalArqueoT.Text = "0,00"
        Me.Txt_SubTotalArqueoT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CantFactCont
        '
        Me.Lbl_CantFactCont.AutoSize = True
        Me.Lbl_CantFactCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CantFactCont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CantFactCont.Location = New System.Drawing.Point(28, 33)
        Me.Lbl_CantFactCont.Name = "Lbl_CantFactCont"
        Me.Lbl_CantFactCont.Size = New System.Drawing.Size(83, 13)
        Me.Lbl_CantFactCont.TabIndex = 1146
        Me.Lbl_CantFactCont.Text = "Fact.Contado"
        '
        'Txt_facturas
        '
        Me.Txt_facturas.BackColor = System.Drawing.Color.OldLace
        Me.Txt_facturas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_facturas.ForeColor = System.Drawing.Color.Black
        Me.Txt_facturas.Location = New System.Drawing.Point(117, 25)
        Me.Txt_facturas.MaxLength = 15
        Me.Txt_facturas.Multiline = True
        Me.Txt_facturas.Name = "Txt_facturas"
        Me.Txt_facturas.ReadOnly = True
        Me.Txt_facturas.Size = New System.Drawing.Size(91, 24)
        Me.Txt_facturas.TabIndex = 1145
        Me.Txt_facturas.Text = "0"
        Me.Txt_facturas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CantNC
        '
        Me.Lbl_CantNC.AutoSize = True
        Me.Lbl_CantNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CantNC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CantNC.Location = New System.Drawing.Point(230, 33)
        Me.Lbl_CantNC.Name = "Lbl_CantNC"
        Me.Lbl_CantNC.Size = New System.Drawing.Size(101, 13)
        Me.Lbl_CantNC.TabIndex = 1148
        Me.Lbl_CantNC.Text = "Notas de crédito"
        '
        'lnk_egresos
        '
        Me.lnk_egresos.AutoSize = True
        Me.lnk_egresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_egresos.LinkColor = System.Drawing.Color.Red
        Me.lnk_egresos.Location = New System.Drawing.Point(145, 586)
        Me.lnk_egresos.Name = "lnk_egresos"
        Me.lnk_egresos.Size = New System.Drawing.Size(22, 13)
        Me.lnk_egresos.TabIndex = 1153
        Me.lnk_egresos.TabStop = True
        Me.lnk_egresos.Tag = "L"
        Me.lnk_egresos.Text = "(0)"
        '
        'Txt_Egresos2
        '
        Me.Txt_Egresos2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Egresos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Egresos2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Egresos2.Location = New System.Drawing.Point(473, 578)
        Me.Txt_Egresos2.MaxLength = 15
        Me.Txt_Egresos2.Multiline = True
        Me.Txt_Egresos2.Name = "Txt_Egresos2"
        Me.Txt_Egresos2.ReadOnly = True
        Me.Txt_Egresos2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Egresos2.TabIndex = 1152
        Me.Txt_Egresos2.Tag = "D"
        Me.Txt_Egresos2.Text = "0,00"
        Me.Txt_Egresos2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Egresos1
        '
        Me.Txt_Egresos1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Egresos1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Egresos1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Egresos1.Location = New System.Drawing.Point(327, 578)
        Me.Txt_Egresos1.MaxLength = 20
        Me.Txt_Egresos1.Multiline = True
        Me.Txt_Egresos1.Name = "Txt_Egresos1"
        Me.Txt_Egresos1.ReadOnly = True
        Me.Txt_Egresos1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Egresos1.TabIndex = 13
        Me.Txt_Egresos1.Tag = "A"
        Me.Txt_Egresos1.Text = "0,00"
        Me.Txt_Egresos1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Egresos
        '
        Me.Lbl_Egresos.AutoSize = True
        Me.Lbl_Egresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Egresos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Egresos.Location = New System.Drawing.Point(4, 586)
        Me.Lbl_Egresos.Name = "Lbl_Egresos"
        Me.Lbl_Egresos.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_Egresos.TabIndex = 1150
        Me.Lbl_Egresos.Text = "Egresos de caja"
        '
        'Txt_Egresos
        '
        Me.Txt_Egresos.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Egresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Egresos.Location = New System.Drawing.Point(181, 578)
        Me.Txt_Egresos.MaxLength = 15
        Me.Txt_Egresos.Multiline = True
        Me.Txt_Egresos.Name = "Txt_Egresos"
        Me.Txt_Egresos.ReadOnly = True
        Me.Txt_Egresos.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Egresos.TabIndex = 1149
        Me.Txt_Egresos.TabStop = False
        Me.Txt_Egresos.Tag = "T"
        Me.Txt_Egresos.Text = "0,00"
        Me.Txt_Egresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_FactCred
        '
        Me.lnk_FactCred.AutoSize = True
        Me.lnk_FactCred.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_FactCred.LinkColor = System.Drawing.Color.Red
        Me.lnk_FactCred.Location = New System.Drawing.Point(138, 44)
        Me.lnk_FactCred.Name = "lnk_FactCred"
        Me.lnk_FactCred.Size = New System.Drawing.Size(22, 13)
        Me.lnk_FactCred.TabIndex = 1154
        Me.lnk_FactCred.TabStop = True
        Me.lnk_FactCred.Text = "(0)"
        '
        'lnk_retenciones
        '
        Me.lnk_retenciones.AutoSize = True
        Me.lnk_retenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_retenciones.LinkColor = System.Drawing.Color.Red
        Me.lnk_retenciones.Location = New System.Drawing.Point(138, 95)
        Me.lnk_retenciones.Name = "lnk_retenciones"
        Me.lnk_retenciones.Size = New System.Drawing.Size(22, 13)
        Me.lnk_retenciones.TabIndex = 1155
        Me.lnk_retenciones.TabStop = True
        Me.lnk_retenciones.Text = "(0)"
        '
        'txt_ret2
        '
        Me.txt_ret2.BackColor = System.Drawing.Color.OldLace
        Me.txt_ret2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ret2.ForeColor = System.Drawing.Color.Red
        Me.txt_ret2.Location = New System.Drawing.Point(367, 86)
        Me.txt_ret2.MaxLength = 15
        Me.txt_ret2.Multiline = True
        Me.txt_ret2.Name = "txt_ret2"
        Me.txt_ret2.ReadOnly = True
        Me.txt_ret2.Size = New System.Drawing.Size(40, 24)
        Me.txt_ret2.TabIndex = 1159
        Me.txt_ret2.Text = "0,00"
        Me.txt_ret2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_ret2.Visible = False
        '
        'txt_ret1
        '
        Me.txt_ret1.BackColor = System.Drawing.Color.OldLace
        Me.txt_ret1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ret1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.txt_ret1.Location = New System.Drawing.Point(322, 86)
        Me.txt_ret1.MaxLength = 20
        Me.txt_ret1.Multiline = True
        Me.txt_ret1.Name = "txt_ret1"
        Me.txt_ret1.ReadOnly = True
        Me.txt_ret1.Size = New System.Drawing.Size(44, 24)
        Me.txt_ret1.TabIndex = 12
        Me.txt_ret1.Text = "0,00"
        Me.txt_ret1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_ret1.Visible = False
        '
        'txt_fc2
        '
        Me.txt_fc2.BackColor = System.Drawing.Color.OldLace
        Me.txt_fc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fc2.ForeColor = System.Drawing.Color.Red
        Me.txt_fc2.Location = New System.Drawing.Point(367, 36)
        Me.txt_fc2.MaxLength = 15
        Me.txt_fc2.Multiline = True
        Me.txt_fc2.Name = "txt_fc2"
        Me.txt_fc2.ReadOnly = True
        Me.txt_fc2.Size = New System.Drawing.Size(40, 24)
        Me.txt_fc2.TabIndex = 1157
        Me.txt_fc2.Text = "0,00"
        Me.txt_fc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_fc2.Visible = False
        '
        'txt_fc1
        '
        Me.txt_fc1.BackColor = System.Drawing.Color.OldLace
        Me.txt_fc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.txt_fc1.Location = New System.Drawing.Point(322, 36)
        Me.txt_fc1.MaxLength = 20
        Me.txt_fc1.Multiline = True
        Me.txt_fc1.Name = "txt_fc1"
        Me.txt_fc1.ReadOnly = True
        Me.txt_fc1.Size = New System.Drawing.Size(44, 24)
        Me.txt_fc1.TabIndex = 11
        Me.txt_fc1.Text = "0,00"
        Me.txt_fc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_fc1.Visible = False
        '
        'Lbl_PagoNC
        '
        Me.Lbl_PagoNC.AutoSize = True
        Me.Lbl_PagoNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PagoNC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PagoNC.Location = New System.Drawing.Point(4, 536)
        Me.Lbl_PagoNC.Name = "Lbl_PagoNC"
        Me.Lbl_PagoNC.Size = New System.Drawing.Size(108, 13)
        Me.Lbl_PagoNC.TabIndex = 1162
        Me.Lbl_PagoNC.Text = "Pago nota crédito"
        '
        'Txt_PagoNotaCred
        '
        Me.Txt_PagoNotaCred.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoNotaCred.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoNotaCred.Location = New System.Drawing.Point(181, 528)
        Me.Txt_PagoNotaCred.MaxLength = 15
        Me.Txt_PagoNotaCred.Multiline = True
        Me.Txt_PagoNotaCred.Name = "Txt_PagoNotaCred"
        Me.Txt_PagoNotaCred.ReadOnly = True
        Me.Txt_PagoNotaCred.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoNotaCred.TabIndex = 1161
        Me.Txt_PagoNotaCred.TabStop = False
        Me.Txt_PagoNotaCred.Tag = "T"
        Me.Txt_PagoNotaCred.Text = "0,00"
        Me.Txt_PagoNotaCred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_pcnc
        '
        Me.lnk_pcnc.AutoSize = True
        Me.lnk_pcnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_pcnc.LinkColor = System.Drawing.Color.Red
        Me.lnk_pcnc.Location = New System.Drawing.Point(145, 536)
        Me.lnk_pcnc.Name = "lnk_pcnc"
        Me.lnk_pcnc.Size = New System.Drawing.Size(22, 13)
        Me.lnk_pcnc.TabIndex = 1164
        Me.lnk_pcnc.TabStop = True
        Me.lnk_pcnc.Tag = "L"
        Me.lnk_pcnc.Text = "(0)"
        '
        'Txt_PagoNotaCred1
        '
        Me.Txt_PagoNotaCred1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoNotaCred1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoNotaCred1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_PagoNotaCred1.Location = New System.Drawing.Point(327, 528)
        Me.Txt_PagoNotaCred1.MaxLength = 20
        Me.Txt_PagoNotaCred1.Multiline = True
        Me.Txt_PagoNotaCred1.Name = "Txt_PagoNotaCred1"
        Me.Txt_PagoNotaCred1.ReadOnly = True
        Me.Txt_PagoNotaCred1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoNotaCred1.TabIndex = 9
        Me.Txt_PagoNotaCred1.Tag = "A"
        Me.Txt_PagoNotaCred1.Text = "0,00"
        Me.Txt_PagoNotaCred1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_ReintDifPagoNC
        '
        Me.Lbl_ReintDifPagoNC.AutoSize = True
        Me.Lbl_ReintDifPagoNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ReintDifPagoNC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_ReintDifPagoNC.Location = New System.Drawing.Point(230, 58)
        Me.Lbl_ReintDifPagoNC.Name = "Lbl_ReintDifPagoNC"
        Me.Lbl_ReintDifPagoNC.Size = New System.Drawing.Size(115, 13)
        Me.Lbl_ReintDifPagoNC.TabIndex = 1166
        Me.Lbl_ReintDifPagoNC.Text = "Rein. Dif. Pago NC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Txt_ReiPagoNC
        '
        Me.Txt_ReiPagoNC.BackColor = System.Drawing.Color.OldLace
        Me.Txt_ReiPagoNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ReiPagoNC.ForeColor = System.Drawing.Color.Black
        Me.Txt_ReiPagoNC.Location = New System.Drawing.Point(374, 50)
        Me.Txt_ReiPagoNC.MaxLength = 15
        Me.Txt_ReiPagoNC.Multiline = True
        Me.Txt_ReiPagoNC.Name = "Txt_ReiPagoNC"
        Me.Txt_ReiPagoNC.ReadOnly = True
        Me.Txt_ReiPagoNC.Size = New System.Drawing.Size(99, 24)
        Me.Txt_ReiPagoNC.TabIndex = 1167
        Me.Txt_ReiPagoNC.Text = "0,00"
        Me.Txt_ReiPagoNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_ReiPagoNC
        '
        Me.lnk_ReiPagoNC.AutoSize = True
        Me.lnk_ReiPagoNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_ReiPagoNC.LinkColor = System.Drawing.Color.Red
        Me.lnk_ReiPagoNC.Location = New System.Drawing.Point(346, 58)
        Me.lnk_ReiPagoNC.Name = "lnk_ReiPagoNC"
        Me.lnk_ReiPagoNC.Size = New System.Drawing.Size(22, 13)
        Me.lnk_ReiPagoNC.TabIndex = 1168
        Me.lnk_ReiPagoNC.TabStop = True
        Me.lnk_ReiPagoNC.Text = "(0)"
        '
        'Txt_nc
        '
        Me.Txt_nc.BackColor = System.Drawing.Color.OldLace
        Me.Txt_nc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_nc.ForeColor = System.Drawing.Color.Black
        Me.Txt_nc.Location = New System.Drawing.Point(374, 25)
        Me.Txt_nc.MaxLength = 15
        Me.Txt_nc.Multiline = True
        Me.Txt_nc.Name = "Txt_nc"
        Me.Txt_nc.ReadOnly = True
        Me.Txt_nc.Size = New System.Drawing.Size(99, 24)
        Me.Txt_nc.TabIndex = 1147
        Me.Txt_nc.Text = "0"
        Me.Txt_nc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_OM
        '
        Me.Txt_OM.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OM.ForeColor = System.Drawing.Color.Black
        Me.Txt_OM.Location = New System.Drawing.Point(577, 25)
        Me.Txt_OM.MaxLength = 15
        Me.Txt_OM.Multiline = True
        Me.Txt_OM.Name = "Txt_OM"
        Me.Txt_OM.ReadOnly = True
        Me.Txt_OM.Size = New System.Drawing.Size(143, 24)
        Me.Txt_OM.TabIndex = 1169
        Me.Txt_OM.Text = "0,00"
        Me.Txt_OM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_OM
        '
        Me.Lbl_OM.AutoSize = True
        Me.Lbl_OM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_OM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_OM.Location = New System.Drawing.Point(524, 33)
        Me.Lbl_OM.Name = "Lbl_OM"
        Me.Lbl_OM.Size = New System.Drawing.Size(34, 13)
        Me.Lbl_OM.TabIndex = 1170
        Me.Lbl_OM.Text = "O,M."
        '
        'Txt_VueltoEfectivo
        '
        Me.Txt_VueltoEfectivo.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoEfectivo.Location = New System.Drawing.Point(195, 11)
        Me.Txt_VueltoEfectivo.MaxLength = 15
        Me.Txt_VueltoEfectivo.Multiline = True
        Me.Txt_VueltoEfectivo.Name = "Txt_VueltoEfectivo"
        Me.Txt_VueltoEfectivo.ReadOnly = True
        Me.Txt_VueltoEfectivo.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoEfectivo.TabIndex = 15
        Me.Txt_VueltoEfectivo.Text = "0,00"
        Me.Txt_VueltoEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_VueltoMerchant
        '
        Me.Txt_VueltoMerchant.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoMerchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoMerchant.Location = New System.Drawing.Point(195, 186)
        Me.Txt_VueltoMerchant.MaxLength = 15
        Me.Txt_VueltoMerchant.Multiline = True
        Me.Txt_VueltoMerchant.Name = "Txt_VueltoMerchant"
        Me.Txt_VueltoMerchant.ReadOnly = True
        Me.Txt_VueltoMerchant.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoMerchant.TabIndex = 20
        Me.Txt_VueltoMerchant.Text = "0,00"
        Me.Txt_VueltoMerchant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_VueltoEfectivo
        '
        Me.Lbl_VueltoEfectivo.AutoSize = True
        Me.Lbl_VueltoEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoEfectivo.Location = New System.Drawing.Point(7, 19)
        Me.Lbl_VueltoEfectivo.Name = "Lbl_VueltoEfectivo"
        Me.Lbl_VueltoEfectivo.Size = New System.Drawing.Size(93, 13)
        Me.Lbl_VueltoEfectivo.TabIndex = 1175
        Me.Lbl_VueltoEfectivo.Text = "Vuelto efectivo"
        '
        'Lbl_VueltoMerchant
        '
        Me.Lbl_VueltoMerchant.AutoSize = True
        Me.Lbl_VueltoMerchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoMerchant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoMerchant.Location = New System.Drawing.Point(7, 194)
        Me.Lbl_VueltoMerchant.Name = "Lbl_VueltoMerchant"
        Me.Lbl_VueltoMerchant.Size = New System.Drawing.Size(150, 13)
        Me.Lbl_VueltoMerchant.TabIndex = 1177
        Me.Lbl_VueltoMerchant.Text = "Vueltos Transf. Merchant"
        '
        'Lnk_VueltoEfectivo
        '
        Me.Lnk_VueltoEfectivo.AutoSize = True
        Me.Lnk_VueltoEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoEfectivo.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoEfectivo.Location = New System.Drawing.Point(164, 19)
        Me.Lnk_VueltoEfectivo.Name = "Lnk_VueltoEfectivo"
        Me.Lnk_VueltoEfectivo.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoEfectivo.TabIndex = 1179
        Me.Lnk_VueltoEfectivo.TabStop = True
        Me.Lnk_VueltoEfectivo.Text = "(0)"
        '
        'Lnk_Sobrante
        '
        Me.Lnk_Sobrante.AutoSize = True
        Me.Lnk_Sobrante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Sobrante.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Sobrante.Location = New System.Drawing.Point(164, 217)
        Me.Lnk_Sobrante.Name = "Lnk_Sobrante"
        Me.Lnk_Sobrante.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Sobrante.TabIndex = 1181
        Me.Lnk_Sobrante.TabStop = True
        Me.Lnk_Sobrante.Text = "(0)"
        '
        'Txt_Dolares1
        '
        Me.Txt_Dolares1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Dolares1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Dolares1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Dolares1.Location = New System.Drawing.Point(327, 28)
        Me.Txt_Dolares1.MaxLength = 20
        Me.Txt_Dolares1.Multiline = True
        Me.Txt_Dolares1.Name = "Txt_Dolares1"
        Me.Txt_Dolares1.ReadOnly = True
        Me.Txt_Dolares1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Dolares1.TabIndex = 1
        Me.Txt_Dolares1.Tag = "A"
        Me.Txt_Dolares1.Text = "0,00"
        Me.Txt_Dolares1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Euros2
        '
        Me.Txt_Euros2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Euros2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Euros2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Euros2.Location = New System.Drawing.Point(473, 53)
        Me.Txt_Euros2.Multiline = True
        Me.Txt_Euros2.Name = "Txt_Euros2"
        Me.Txt_Euros2.ReadOnly = True
        Me.Txt_Euros2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Euros2.TabIndex = 1201
        Me.Txt_Euros2.Tag = "D"
        Me.Txt_Euros2.Text = "0,00"
        Me.Txt_Euros2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Euros1
        '
        Me.Txt_Euros1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Euros1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Euros1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Euros1.Location = New System.Drawing.Point(327, 53)
        Me.Txt_Euros1.MaxLength = 20
        Me.Txt_Euros1.Multiline = True
        Me.Txt_Euros1.Name = "Txt_Euros1"
        Me.Txt_Euros1.ReadOnly = True
        Me.Txt_Euros1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Euros1.TabIndex = 2
        Me.Txt_Euros1.Tag = "A"
        Me.Txt_Euros1.Text = "0,00"
        Me.Txt_Euros1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Euros
        '
        Me.Txt_Euros.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Euros.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Euros.ForeColor = System.Drawing.Color.Black
        Me.Txt_Euros.Location = New System.Drawing.Point(181, 53)
        Me.Txt_Euros.Multiline = True
        Me.Txt_Euros.Name = "Txt_Euros"
        Me.Txt_Euros.ReadOnly = True
        Me.Txt_Euros.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Euros.TabIndex = 1200
        Me.Txt_Euros.TabStop = False
        Me.Txt_Euros.Tag = "T"
        Me.Txt_Euros.Text = "0,00"
        Me.Txt_Euros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Pesos2
        '
        Me.Txt_Pesos2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Pesos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pesos2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Pesos2.Location = New System.Drawing.Point(473, 78)
        Me.Txt_Pesos2.Multiline = True
        Me.Txt_Pesos2.Name = "Txt_Pesos2"
        Me.Txt_Pesos2.ReadOnly = True
        Me.Txt_Pesos2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Pesos2.TabIndex = 1198
        Me.Txt_Pesos2.Tag = "D"
        Me.Txt_Pesos2.Text = "0,00"
        Me.Txt_Pesos2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Pesos1
        '
        Me.Txt_Pesos1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Pesos1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pesos1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Pesos1.Location = New System.Drawing.Point(327, 78)
        Me.Txt_Pesos1.MaxLength = 20
        Me.Txt_Pesos1.Multiline = True
        Me.Txt_Pesos1.Name = "Txt_Pesos1"
        Me.Txt_Pesos1.ReadOnly = True
        Me.Txt_Pesos1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Pesos1.TabIndex = 3
        Me.Txt_Pesos1.Tag = "A"
        Me.Txt_Pesos1.Text = "0,00"
        Me.Txt_Pesos1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Pesos
        '
        Me.Txt_Pesos.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Pesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pesos.ForeColor = System.Drawing.Color.Black
        Me.Txt_Pesos.Location = New System.Drawing.Point(181, 78)
        Me.Txt_Pesos.Multiline = True
        Me.Txt_Pesos.Name = "Txt_Pesos"
        Me.Txt_Pesos.ReadOnly = True
        Me.Txt_Pesos.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Pesos.TabIndex = 1197
        Me.Txt_Pesos.TabStop = False
        Me.Txt_Pesos.Tag = "T"
        Me.Txt_Pesos.Text = "0,00"
        Me.Txt_Pesos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_Euro
        '
        Me.lnk_Euro.AutoSize = True
        Me.lnk_Euro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_Euro.LinkColor = System.Drawing.Color.Red
        Me.lnk_Euro.Location = New System.Drawing.Point(145, 61)
        Me.lnk_Euro.Name = "lnk_Euro"
        Me.lnk_Euro.Size = New System.Drawing.Size(22, 13)
        Me.lnk_Euro.TabIndex = 24
        Me.lnk_Euro.TabStop = True
        Me.lnk_Euro.Tag = "L"
        Me.lnk_Euro.Text = "(0)"
        '
        'Lbl_Euros
        '
        Me.Lbl_Euros.AutoSize = True
        Me.Lbl_Euros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Euros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Euros.Location = New System.Drawing.Point(4, 61)
        Me.Lbl_Euros.Name = "Lbl_Euros"
        Me.Lbl_Euros.Size = New System.Drawing.Size(39, 13)
        Me.Lbl_Euros.TabIndex = 1202
        Me.Lbl_Euros.Text = "Euros"
        '
        'lnk_Pesos
        '
        Me.lnk_Pesos.AutoSize = True
        Me.lnk_Pesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_Pesos.LinkColor = System.Drawing.Color.Red
        Me.lnk_Pesos.Location = New System.Drawing.Point(145, 86)
        Me.lnk_Pesos.Name = "lnk_Pesos"
        Me.lnk_Pesos.Size = New System.Drawing.Size(22, 13)
        Me.lnk_Pesos.TabIndex = 25
        Me.lnk_Pesos.TabStop = True
        Me.lnk_Pesos.Tag = "L"
        Me.lnk_Pesos.Text = "(0)"
        '
        'Lbl_Pesos
        '
        Me.Lbl_Pesos.AutoSize = True
        Me.Lbl_Pesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pesos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Pesos.Location = New System.Drawing.Point(4, 86)
        Me.Lbl_Pesos.Name = "Lbl_Pesos"
        Me.Lbl_Pesos.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Pesos.TabIndex = 1204
        Me.Lbl_Pesos.Text = "Pesos "
        '
        'lnk_transEUROS
        '
        Me.lnk_transEUROS.AutoSize = True
        Me.lnk_transEUROS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_transEUROS.LinkColor = System.Drawing.Color.Red
        Me.lnk_transEUROS.Location = New System.Drawing.Point(822, 574)
        Me.lnk_transEUROS.Name = "lnk_transEUROS"
        Me.lnk_transEUROS.Size = New System.Drawing.Size(22, 13)
        Me.lnk_transEUROS.TabIndex = 1210
        Me.lnk_transEUROS.TabStop = True
        Me.lnk_transEUROS.Text = "(0)"
        Me.lnk_transEUROS.Visible = False
        '
        'Txt_transEUROS2
        '
        Me.Txt_transEUROS2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transEUROS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transEUROS2.ForeColor = System.Drawing.Color.Red
        Me.Txt_transEUROS2.Location = New System.Drawing.Point(957, 566)
        Me.Txt_transEUROS2.MaxLength = 15
        Me.Txt_transEUROS2.Multiline = True
        Me.Txt_transEUROS2.Name = "Txt_transEUROS2"
        Me.Txt_transEUROS2.ReadOnly = True
        Me.Txt_transEUROS2.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transEUROS2.TabIndex = 1209
        Me.Txt_transEUROS2.Text = "0,00"
        Me.Txt_transEUROS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transEUROS2.Visible = False
        '
        'Txt_transEUROS1
        '
        Me.Txt_transEUROS1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transEUROS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transEUROS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_transEUROS1.Location = New System.Drawing.Point(908, 566)
        Me.Txt_transEUROS1.MaxLength = 20
        Me.Txt_transEUROS1.Multiline = True
        Me.Txt_transEUROS1.Name = "Txt_transEUROS1"
        Me.Txt_transEUROS1.ReadOnly = True
        Me.Txt_transEUROS1.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transEUROS1.TabIndex = 1206
        Me.Txt_transEUROS1.Text = "0,00"
        Me.Txt_transEUROS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transEUROS1.Visible = False
        '
        'Lbl_TransferanciaEuro
        '
        Me.Lbl_TransferanciaEuro.AutoSize = True
        Me.Lbl_TransferanciaEuro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TransferanciaEuro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_TransferanciaEuro.Location = New System.Drawing.Point(690, 574)
        Me.Lbl_TransferanciaEuro.Name = "Lbl_TransferanciaEuro"
        Me.Lbl_TransferanciaEuro.Size = New System.Drawing.Size(121, 13)
        Me.Lbl_TransferanciaEuro.TabIndex = 1208
        Me.Lbl_TransferanciaEuro.Text = "Transferencia Euros"
        Me.Lbl_TransferanciaEuro.Visible = False
        '
        'Txt_transEUROS
        '
        Me.Txt_transEUROS.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transEUROS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transEUROS.ForeColor = System.Drawing.Color.Black
        Me.Txt_transEUROS.Location = New System.Drawing.Point(859, 566)
        Me.Txt_transEUROS.MaxLength = 15
        Me.Txt_transEUROS.Multiline = True
        Me.Txt_transEUROS.Name = "Txt_transEUROS"
        Me.Txt_transEUROS.ReadOnly = True
        Me.Txt_transEUROS.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transEUROS.TabIndex = 1207
        Me.Txt_transEUROS.Text = "0,00"
        Me.Txt_transEUROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transEUROS.Visible = False
        '
        'lnk_transPESOS
        '
        Me.lnk_transPESOS.AutoSize = True
        Me.lnk_transPESOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_transPESOS.LinkColor = System.Drawing.Color.Red
        Me.lnk_transPESOS.Location = New System.Drawing.Point(822, 576)
        Me.lnk_transPESOS.Name = "lnk_transPESOS"
        Me.lnk_transPESOS.Size = New System.Drawing.Size(22, 13)
        Me.lnk_transPESOS.TabIndex = 1215
        Me.lnk_transPESOS.TabStop = True
        Me.lnk_transPESOS.Text = "(0)"
        Me.lnk_transPESOS.Visible = False
        '
        'Txt_transPESOS2
        '
        Me.Txt_transPESOS2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transPESOS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transPESOS2.ForeColor = System.Drawing.Color.Red
        Me.Txt_transPESOS2.Location = New System.Drawing.Point(957, 568)
        Me.Txt_transPESOS2.MaxLength = 15
        Me.Txt_transPESOS2.Multiline = True
        Me.Txt_transPESOS2.Name = "Txt_transPESOS2"
        Me.Txt_transPESOS2.ReadOnly = True
        Me.Txt_transPESOS2.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transPESOS2.TabIndex = 1214
        Me.Txt_transPESOS2.Text = "0,00"
        Me.Txt_transPESOS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transPESOS2.Visible = False
        '
        'Txt_transPESOS1
        '
        Me.Txt_transPESOS1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transPESOS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transPESOS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_transPESOS1.Location = New System.Drawing.Point(908, 568)
        Me.Txt_transPESOS1.MaxLength = 20
        Me.Txt_transPESOS1.Multiline = True
        Me.Txt_transPESOS1.Name = "Txt_transPESOS1"
        Me.Txt_transPESOS1.ReadOnly = True
        Me.Txt_transPESOS1.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transPESOS1.TabIndex = 1211
        Me.Txt_transPESOS1.Text = "0,00"
        Me.Txt_transPESOS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transPESOS1.Visible = False
        '
        'Lbl_TransferanciaPesos
        '
        Me.Lbl_TransferanciaPesos.AutoSize = True
        Me.Lbl_TransferanciaPesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TransferanciaPesos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_TransferanciaPesos.Location = New System.Drawing.Point(690, 576)
        Me.Lbl_TransferanciaPesos.Name = "Lbl_TransferanciaPesos"
        Me.Lbl_TransferanciaPesos.Size = New System.Drawing.Size(123, 13)
        Me.Lbl_TransferanciaPesos.TabIndex = 1213
        Me.Lbl_TransferanciaPesos.Text = "Transferencia Pesos"
        Me.Lbl_TransferanciaPesos.Visible = False
        '
        'Txt_transPESOS
        '
        Me.Txt_transPESOS.BackColor = System.Drawing.Color.OldLace
        Me.Txt_transPESOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_transPESOS.ForeColor = System.Drawing.Color.Black
        Me.Txt_transPESOS.Location = New System.Drawing.Point(859, 568)
        Me.Txt_transPESOS.MaxLength = 15
        Me.Txt_transPESOS.Multiline = True
        Me.Txt_transPESOS.Name = "Txt_transPESOS"
        Me.Txt_transPESOS.ReadOnly = True
        Me.Txt_transPESOS.Size = New System.Drawing.Size(43, 24)
        Me.Txt_transPESOS.TabIndex = 1212
        Me.Txt_transPESOS.Text = "0,00"
        Me.Txt_transPESOS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_transPESOS.Visible = False
        '
        'Lnk_OM
        '
        Me.Lnk_OM.AutoSize = True
        Me.Lnk_OM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_OM.LinkColor = System.Drawing.Color.Red
        Me.Lnk_OM.Location = New System.Drawing.Point(554, 33)
        Me.Lnk_OM.Name = "Lnk_OM"
        Me.Lnk_OM.Size = New System.Drawing.Size(20, 13)
        Me.Lnk_OM.TabIndex = 1216
        Me.Lnk_OM.TabStop = True
        Me.Lnk_OM.Text = "(*)"
        '
        'Lnk_VueltoEfectivoUSD
        '
        Me.Lnk_VueltoEfectivoUSD.AutoSize = True
        Me.Lnk_VueltoEfectivoUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoEfectivoUSD.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoEfectivoUSD.Location = New System.Drawing.Point(164, 44)
        Me.Lnk_VueltoEfectivoUSD.Name = "Lnk_VueltoEfectivoUSD"
        Me.Lnk_VueltoEfectivoUSD.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoEfectivoUSD.TabIndex = 1219
        Me.Lnk_VueltoEfectivoUSD.TabStop = True
        Me.Lnk_VueltoEfectivoUSD.Text = "(0)"
        '
        'Lbl_VueltoDolares
        '
        Me.Lbl_VueltoDolares.AutoSize = True
        Me.Lbl_VueltoDolares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoDolares.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoDolares.Location = New System.Drawing.Point(7, 44)
        Me.Lbl_VueltoDolares.Name = "Lbl_VueltoDolares"
        Me.Lbl_VueltoDolares.Size = New System.Drawing.Size(121, 13)
        Me.Lbl_VueltoDolares.TabIndex = 1218
        Me.Lbl_VueltoDolares.Text = "Vuelto efvo. dolares"
        '
        'Txt_VueltoEfectivoUSD
        '
        Me.Txt_VueltoEfectivoUSD.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoEfectivoUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoEfectivoUSD.Location = New System.Drawing.Point(195, 36)
        Me.Txt_VueltoEfectivoUSD.MaxLength = 15
        Me.Txt_VueltoEfectivoUSD.Multiline = True
        Me.Txt_VueltoEfectivoUSD.Name = "Txt_VueltoEfectivoUSD"
        Me.Txt_VueltoEfectivoUSD.ReadOnly = True
        Me.Txt_VueltoEfectivoUSD.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoEfectivoUSD.TabIndex = 16
        Me.Txt_VueltoEfectivoUSD.Text = "0,00"
        Me.Txt_VueltoEfectivoUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_VueltoEfectivoCOP
        '
        Me.Lnk_VueltoEfectivoCOP.AutoSize = True
        Me.Lnk_VueltoEfectivoCOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoEfectivoCOP.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoEfectivoCOP.Location = New System.Drawing.Point(164, 94)
        Me.Lnk_VueltoEfectivoCOP.Name = "Lnk_VueltoEfectivoCOP"
        Me.Lnk_VueltoEfectivoCOP.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoEfectivoCOP.TabIndex = 1224
        Me.Lnk_VueltoEfectivoCOP.TabStop = True
        Me.Lnk_VueltoEfectivoCOP.Text = "(0)"
        '
        'Lbl_VueltoPesos
        '
        Me.Lbl_VueltoPesos.AutoSize = True
        Me.Lbl_VueltoPesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoPesos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoPesos.Location = New System.Drawing.Point(7, 94)
        Me.Lbl_VueltoPesos.Name = "Lbl_VueltoPesos"
        Me.Lbl_VueltoPesos.Size = New System.Drawing.Size(113, 13)
        Me.Lbl_VueltoPesos.TabIndex = 1223
        Me.Lbl_VueltoPesos.Text = "Vuelto efvo. pesos"
        '
        'Txt_VueltoEfectivoCOP
        '
        Me.Txt_VueltoEfectivoCOP.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoEfectivoCOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoEfectivoCOP.Location = New System.Drawing.Point(195, 86)
        Me.Txt_VueltoEfectivoCOP.MaxLength = 15
        Me.Txt_VueltoEfectivoCOP.Multiline = True
        Me.Txt_VueltoEfectivoCOP.Name = "Txt_VueltoEfectivoCOP"
        Me.Txt_VueltoEfectivoCOP.ReadOnly = True
        Me.Txt_VueltoEfectivoCOP.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoEfectivoCOP.TabIndex = 18
        Me.Txt_VueltoEfectivoCOP.Text = "0,00"
        Me.Txt_VueltoEfectivoCOP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_VueltoEfectivoEUR
        '
        Me.Lnk_VueltoEfectivoEUR.AutoSize = True
        Me.Lnk_VueltoEfectivoEUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoEfectivoEUR.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoEfectivoEUR.Location = New System.Drawing.Point(164, 69)
        Me.Lnk_VueltoEfectivoEUR.Name = "Lnk_VueltoEfectivoEUR"
        Me.Lnk_VueltoEfectivoEUR.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoEfectivoEUR.TabIndex = 1229
        Me.Lnk_VueltoEfectivoEUR.TabStop = True
        Me.Lnk_VueltoEfectivoEUR.Text = "(0)"
        '
        'Lbl_VueltoEuros
        '
        Me.Lbl_VueltoEuros.AutoSize = True
        Me.Lbl_VueltoEuros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoEuros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoEuros.Location = New System.Drawing.Point(7, 69)
        Me.Lbl_VueltoEuros.Name = "Lbl_VueltoEuros"
        Me.Lbl_VueltoEuros.Size = New System.Drawing.Size(111, 13)
        Me.Lbl_VueltoEuros.TabIndex = 1228
        Me.Lbl_VueltoEuros.Text = "Vuelto efvo. euros"
        '
        'Txt_VueltoEfectivoEUR
        '
        Me.Txt_VueltoEfectivoEUR.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoEfectivoEUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoEfectivoEUR.Location = New System.Drawing.Point(195, 61)
        Me.Txt_VueltoEfectivoEUR.MaxLength = 15
        Me.Txt_VueltoEfectivoEUR.Multiline = True
        Me.Txt_VueltoEfectivoEUR.Name = "Txt_VueltoEfectivoEUR"
        Me.Txt_VueltoEfectivoEUR.ReadOnly = True
        Me.Txt_VueltoEfectivoEUR.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoEfectivoEUR.TabIndex = 17
        Me.Txt_VueltoEfectivoEUR.Text = "0,00"
        Me.Txt_VueltoEfectivoEUR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_PaseaBoveda
        '
        Me.Lnk_PaseaBoveda.AutoSize = True
        Me.Lnk_PaseaBoveda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_PaseaBoveda.LinkColor = System.Drawing.Color.Red
        Me.Lnk_PaseaBoveda.Location = New System.Drawing.Point(145, 636)
        Me.Lnk_PaseaBoveda.Name = "Lnk_PaseaBoveda"
        Me.Lnk_PaseaBoveda.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_PaseaBoveda.TabIndex = 1236
        Me.Lnk_PaseaBoveda.TabStop = True
        Me.Lnk_PaseaBoveda.Tag = "L"
        Me.Lnk_PaseaBoveda.Text = "(0)"
        '
        'Txt_PaseBoveda2
        '
        Me.Txt_PaseBoveda2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PaseBoveda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PaseBoveda2.ForeColor = System.Drawing.Color.Red
        Me.Txt_PaseBoveda2.Location = New System.Drawing.Point(473, 628)
        Me.Txt_PaseBoveda2.MaxLength = 15
        Me.Txt_PaseBoveda2.Multiline = True
        Me.Txt_PaseBoveda2.Name = "Txt_PaseBoveda2"
        Me.Txt_PaseBoveda2.ReadOnly = True
        Me.Txt_PaseBoveda2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PaseBoveda2.TabIndex = 1235
        Me.Txt_PaseBoveda2.Tag = "D"
        Me.Txt_PaseBoveda2.Text = "0,00"
        Me.Txt_PaseBoveda2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PaseBoveda1
        '
        Me.Txt_PaseBoveda1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PaseBoveda1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PaseBoveda1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_PaseBoveda1.Location = New System.Drawing.Point(327, 628)
        Me.Txt_PaseBoveda1.MaxLength = 20
        Me.Txt_PaseBoveda1.Multiline = True
        Me.Txt_PaseBoveda1.Name = "Txt_PaseBoveda1"
        Me.Txt_PaseBoveda1.ReadOnly = True
        Me.Txt_PaseBoveda1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PaseBoveda1.TabIndex = 14
        Me.Txt_PaseBoveda1.Tag = "A"
        Me.Txt_PaseBoveda1.Text = "0,00"
        Me.Txt_PaseBoveda1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PaseABoveda
        '
        Me.Lbl_PaseABoveda.AutoSize = True
        Me.Lbl_PaseABoveda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PaseABoveda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PaseABoveda.Location = New System.Drawing.Point(4, 636)
        Me.Lbl_PaseABoveda.Name = "Lbl_PaseABoveda"
        Me.Lbl_PaseABoveda.Size = New System.Drawing.Size(92, 13)
        Me.Lbl_PaseABoveda.TabIndex = 1234
        Me.Lbl_PaseABoveda.Text = "Pase a boveda"
        '
        'Txt_PaseBoveda
        '
        Me.Txt_PaseBoveda.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PaseBoveda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PaseBoveda.Location = New System.Drawing.Point(181, 628)
        Me.Txt_PaseBoveda.MaxLength = 15
        Me.Txt_PaseBoveda.Multiline = True
        Me.Txt_PaseBoveda.Name = "Txt_PaseBoveda"
        Me.Txt_PaseBoveda.ReadOnly = True
        Me.Txt_PaseBoveda.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PaseBoveda.TabIndex = 1233
        Me.Txt_PaseBoveda.TabStop = False
        Me.Txt_PaseBoveda.Tag = "T"
        Me.Txt_PaseBoveda.Text = "0,00"
        Me.Txt_PaseBoveda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Donaciones)
        Me.GroupBox1.Controls.Add(Me.Lbl_Donaciones)
        Me.GroupBox1.Controls.Add(Me.Lnk_Donaciones)
        Me.GroupBox1.Controls.Add(Me.Txt_Sobrante)
        Me.GroupBox1.Controls.Add(Me.Lbl_Sobrantes)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoMerchant)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoPagoMovil)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoPagoMovil)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoPagoM)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoTransferenciaOM)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoTransfOM)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoTransfOM)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoTransferencia)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoTransf)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoTranf)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoEfectivo)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoPesos)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoEfectivoCOP)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoEfectivoCOP)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoMerchant)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoEfectivoUSD)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoDolares)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoEfectivo)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoEfectivoEUR)
        Me.GroupBox1.Controls.Add(Me.Txt_VueltoEfectivoUSD)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoEuros)
        Me.GroupBox1.Controls.Add(Me.Lbl_VueltoMerchant)
        Me.GroupBox1.Controls.Add(Me.Lnk_Sobrante)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoEfectivoEUR)
        Me.GroupBox1.Controls.Add(Me.Lnk_VueltoEfectivo)
        Me.GroupBox1.Location = New System.Drawing.Point(660, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(338, 273)
        Me.GroupBox1.TabIndex = 1237
        Me.GroupBox1.TabStop = False
        '
        'Txt_Donaciones
        '
        Me.Txt_Donaciones.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Donaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Donaciones.Location = New System.Drawing.Point(195, 236)
        Me.Txt_Donaciones.MaxLength = 15
        Me.Txt_Donaciones.Multiline = True
        Me.Txt_Donaciones.Name = "Txt_Donaciones"
        Me.Txt_Donaciones.ReadOnly = True
        Me.Txt_Donaciones.Size = New System.Drawing.Size(131, 24)
        Me.Txt_Donaciones.TabIndex = 1334
        Me.Txt_Donaciones.Text = "0,00"
        Me.Txt_Donaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Donaciones
        '
        Me.Lbl_Donaciones.AutoSize = True
        Me.Lbl_Donaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Donaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Donaciones.Location = New System.Drawing.Point(7, 244)
        Me.Lbl_Donaciones.Name = "Lbl_Donaciones"
        Me.Lbl_Donaciones.Size = New System.Drawing.Size(74, 13)
        Me.Lbl_Donaciones.TabIndex = 1335
        Me.Lbl_Donaciones.Text = "Donaciones"
        '
        'Lnk_Donaciones
        '
        Me.Lnk_Donaciones.AutoSize = True
        Me.Lnk_Donaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Donaciones.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Donaciones.Location = New System.Drawing.Point(164, 244)
        Me.Lnk_Donaciones.Name = "Lnk_Donaciones"
        Me.Lnk_Donaciones.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Donaciones.TabIndex = 1336
        Me.Lnk_Donaciones.TabStop = True
        Me.Lnk_Donaciones.Text = "(0)"
        '
        'Txt_Sobrante
        '
        Me.Txt_Sobrante.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Sobrante.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sobrante.Location = New System.Drawing.Point(195, 211)
        Me.Txt_Sobrante.MaxLength = 15
        Me.Txt_Sobrante.Multiline = True
        Me.Txt_Sobrante.Name = "Txt_Sobrante"
        Me.Txt_Sobrante.ReadOnly = True
        Me.Txt_Sobrante.Size = New System.Drawing.Size(131, 24)
        Me.Txt_Sobrante.TabIndex = 1325
        Me.Txt_Sobrante.Text = "0,00"
        Me.Txt_Sobrante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Sobrantes
        '
        Me.Lbl_Sobrantes.AutoSize = True
        Me.Lbl_Sobrantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sobrantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Sobrantes.Location = New System.Drawing.Point(7, 219)
    End Sub

End Class
