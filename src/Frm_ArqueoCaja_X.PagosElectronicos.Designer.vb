Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPagosElectronicos()
        Me.Lnk_VueltoMerchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoMerchant.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoMerchant.Location = New System.Drawing.Point(165, 194)
        Me.Lnk_VueltoMerchant.Name = "Lnk_VueltoMerchant"
        Me.Lnk_VueltoMerchant.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoMerchant.TabIndex = 1327
        Me.Lnk_VueltoMerchant.TabStop = True
        Me.Lnk_VueltoMerchant.Text = "(0)"
        '
        'Txt_VueltoPagoMovil
        '
        Me.Txt_VueltoPagoMovil.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoPagoMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoPagoMovil.Location = New System.Drawing.Point(195, 161)
        Me.Txt_VueltoPagoMovil.MaxLength = 15
        Me.Txt_VueltoPagoMovil.Multiline = True
        Me.Txt_VueltoPagoMovil.Name = "Txt_VueltoPagoMovil"
        Me.Txt_VueltoPagoMovil.ReadOnly = True
        Me.Txt_VueltoPagoMovil.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoPagoMovil.TabIndex = 1322
        Me.Txt_VueltoPagoMovil.Text = "0,00"
        Me.Txt_VueltoPagoMovil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_VueltoPagoMovil
        '
        Me.Lbl_VueltoPagoMovil.AutoSize = True
        Me.Lbl_VueltoPagoMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoPagoMovil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoPagoMovil.Location = New System.Drawing.Point(7, 169)
        Me.Lbl_VueltoPagoMovil.Name = "Lbl_VueltoPagoMovil"
        Me.Lbl_VueltoPagoMovil.Size = New System.Drawing.Size(110, 13)
        Me.Lbl_VueltoPagoMovil.TabIndex = 1323
        Me.Lbl_VueltoPagoMovil.Text = "Vuelto Pago Móvil"
        '
        'Lnk_VueltoPagoM
        '
        Me.Lnk_VueltoPagoM.AutoSize = True
        Me.Lnk_VueltoPagoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoPagoM.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoPagoM.Location = New System.Drawing.Point(164, 169)
        Me.Lnk_VueltoPagoM.Name = "Lnk_VueltoPagoM"
        Me.Lnk_VueltoPagoM.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoPagoM.TabIndex = 1324
        Me.Lnk_VueltoPagoM.TabStop = True
        Me.Lnk_VueltoPagoM.Text = "(0)"
        '
        'Txt_VueltoTransferenciaOM
        '
        Me.Txt_VueltoTransferenciaOM.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoTransferenciaOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoTransferenciaOM.Location = New System.Drawing.Point(195, 136)
        Me.Txt_VueltoTransferenciaOM.MaxLength = 15
        Me.Txt_VueltoTransferenciaOM.Multiline = True
        Me.Txt_VueltoTransferenciaOM.Name = "Txt_VueltoTransferenciaOM"
        Me.Txt_VueltoTransferenciaOM.ReadOnly = True
        Me.Txt_VueltoTransferenciaOM.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoTransferenciaOM.TabIndex = 1319
        Me.Txt_VueltoTransferenciaOM.Text = "0,00"
        Me.Txt_VueltoTransferenciaOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_VueltoTransfOM
        '
        Me.Lbl_VueltoTransfOM.AutoSize = True
        Me.Lbl_VueltoTransfOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoTransfOM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoTransfOM.Location = New System.Drawing.Point(7, 144)
        Me.Lbl_VueltoTransfOM.Name = "Lbl_VueltoTransfOM"
        Me.Lbl_VueltoTransfOM.Size = New System.Drawing.Size(148, 13)
        Me.Lbl_VueltoTransfOM.TabIndex = 1320
        Me.Lbl_VueltoTransfOM.Text = "Vuelto Transferencia OM"
        '
        'Lnk_VueltoTransfOM
        '
        Me.Lnk_VueltoTransfOM.AutoSize = True
        Me.Lnk_VueltoTransfOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoTransfOM.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoTransfOM.Location = New System.Drawing.Point(164, 144)
        Me.Lnk_VueltoTransfOM.Name = "Lnk_VueltoTransfOM"
        Me.Lnk_VueltoTransfOM.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoTransfOM.TabIndex = 1321
        Me.Lnk_VueltoTransfOM.TabStop = True
        Me.Lnk_VueltoTransfOM.Text = "(0)"
        '
        'Txt_VueltoTransferencia
        '
        Me.Txt_VueltoTransferencia.BackColor = System.Drawing.Color.OldLace
        Me.Txt_VueltoTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VueltoTransferencia.Location = New System.Drawing.Point(195, 111)
        Me.Txt_VueltoTransferencia.MaxLength = 15
        Me.Txt_VueltoTransferencia.Multiline = True
        Me.Txt_VueltoTransferencia.Name = "Txt_VueltoTransferencia"
        Me.Txt_VueltoTransferencia.ReadOnly = True
        Me.Txt_VueltoTransferencia.Size = New System.Drawing.Size(131, 24)
        Me.Txt_VueltoTransferencia.TabIndex = 1316
        Me.Txt_VueltoTransferencia.Text = "0,00"
        Me.Txt_VueltoTransferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_VueltoTransf
        '
        Me.Lbl_VueltoTransf.AutoSize = True
        Me.Lbl_VueltoTransf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VueltoTransf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_VueltoTransf.Location = New System.Drawing.Point(7, 119)
        Me.Lbl_VueltoTransf.Name = "Lbl_VueltoTransf"
        Me.Lbl_VueltoTransf.Size = New System.Drawing.Size(125, 13)
        Me.Lbl_VueltoTransf.TabIndex = 1317
        Me.Lbl_VueltoTransf.Text = "Vuelto Transferencia"
        '
        'Lnk_VueltoTranf
        '
        Me.Lnk_VueltoTranf.AutoSize = True
        Me.Lnk_VueltoTranf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_VueltoTranf.LinkColor = System.Drawing.Color.Red
        Me.Lnk_VueltoTranf.Location = New System.Drawing.Point(164, 119)
        Me.Lnk_VueltoTranf.Name = "Lnk_VueltoTranf"
        Me.Lnk_VueltoTranf.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_VueltoTranf.TabIndex = 1318
        Me.Lnk_VueltoTranf.TabStop = True
        Me.Lnk_VueltoTranf.Text = "(0)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(795, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 18)
        Me.Label36.TabIndex = 1238
        Me.Label36.Text = "Vueltos"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(769, 368)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(133, 18)
        Me.Label37.TabIndex = 1239
        Me.Label37.Text = "Cierre Teórico X"
        '
        'Txt_IGTF
        '
        Me.Txt_IGTF.BackColor = System.Drawing.Color.OldLace
        Me.Txt_IGTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IGTF.Location = New System.Drawing.Point(181, 653)
        Me.Txt_IGTF.MaxLength = 15
        Me.Txt_IGTF.Multiline = True
        Me.Txt_IGTF.Name = "Txt_IGTF"
        Me.Txt_IGTF.ReadOnly = True
        Me.Txt_IGTF.Size = New System.Drawing.Size(144, 24)
        Me.Txt_IGTF.TabIndex = 1240
        Me.Txt_IGTF.Tag = "T"
        Me.Txt_IGTF.Text = "0,00"
        Me.Txt_IGTF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IGTF
        '
        Me.Lbl_IGTF.AutoSize = True
        Me.Lbl_IGTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IGTF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_IGTF.Location = New System.Drawing.Point(3, 660)
        Me.Lbl_IGTF.Name = "Lbl_IGTF"
        Me.Lbl_IGTF.Size = New System.Drawing.Size(35, 13)
        Me.Lbl_IGTF.TabIndex = 1241
        Me.Lbl_IGTF.Text = "IGTF"
        '
        'Lnk_IGTF
        '
        Me.Lnk_IGTF.AutoSize = True
        Me.Lnk_IGTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_IGTF.LinkColor = System.Drawing.Color.Red
        Me.Lnk_IGTF.Location = New System.Drawing.Point(145, 660)
        Me.Lnk_IGTF.Name = "Lnk_IGTF"
        Me.Lnk_IGTF.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_IGTF.TabIndex = 1242
        Me.Lnk_IGTF.TabStop = True
        Me.Lnk_IGTF.Tag = "L"
        Me.Lnk_IGTF.Text = "(0)"
        '
        'Btn_Calculadora
        '
        Me.Btn_Calculadora.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Calculadora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Calculadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Calculadora.Image = My.Resources.Resources.Calculadora
        Me.Btn_Calculadora.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.Btn_Calculadora.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Calculadora.Location = New System.Drawing.Point(212, 5)
        Me.Btn_Calculadora.Name = "Btn_Calculadora"
        Me.Btn_Calculadora.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Calculadora.Size = New System.Drawing.Size(150, 68)
        Me.Btn_Calculadora.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Calculadora.TabIndex = 1111
        Me.Btn_Calculadora.TabStop = False
        Me.Btn_Calculadora.Text = "F9 --> Calculadora"
        '
        'Btn_cierreX
        '
        Me.Btn_cierreX.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_cierreX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_cierreX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_cierreX.Image = My.Resources.Resources.Guardar
        Me.Btn_cierreX.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.Btn_cierreX.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_cierreX.Location = New System.Drawing.Point(12, 5)
        Me.Btn_cierreX.Name = "Btn_cierreX"
        Me.Btn_cierreX.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_cierreX.Size = New System.Drawing.Size(194, 68)
        Me.Btn_cierreX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_cierreX.TabIndex = 1074
        Me.Btn_cierreX.Text = "F3 ->Cerrar Arqueo X"
        '
        'Btn_Salir
        '
        Me.Btn_Salir.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Image = My.Resources.Resources.Cancelar
        Me.Btn_Salir.ImageFixedSize = New System.Drawing.Size(40, 40)
        Me.Btn_Salir.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_Salir.Location = New System.Drawing.Point(368, 5)
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(12)
        Me.Btn_Salir.Size = New System.Drawing.Size(150, 68)
        Me.Btn_Salir.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Btn_Salir.TabIndex = 1073
        Me.Btn_Salir.Text = "Esc -> Cancelar"
        '
        'Txt_IGTF2
        '
        Me.Txt_IGTF2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_IGTF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IGTF2.ForeColor = System.Drawing.Color.Red
        Me.Txt_IGTF2.Location = New System.Drawing.Point(473, 653)
        Me.Txt_IGTF2.MaxLength = 15
        Me.Txt_IGTF2.Multiline = True
        Me.Txt_IGTF2.Name = "Txt_IGTF2"
        Me.Txt_IGTF2.ReadOnly = True
        Me.Txt_IGTF2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_IGTF2.TabIndex = 1246
        Me.Txt_IGTF2.Tag = "D"
        Me.Txt_IGTF2.Text = "0,00"
        Me.Txt_IGTF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IGTF1
        '
        Me.Txt_IGTF1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_IGTF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IGTF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_IGTF1.Location = New System.Drawing.Point(327, 653)
        Me.Txt_IGTF1.MaxLength = 20
        Me.Txt_IGTF1.Multiline = True
        Me.Txt_IGTF1.Name = "Txt_IGTF1"
        Me.Txt_IGTF1.ReadOnly = True
        Me.Txt_IGTF1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_IGTF1.TabIndex = 1243
        Me.Txt_IGTF1.Tag = "A"
        Me.Txt_IGTF1.Text = "0,00"
        Me.Txt_IGTF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_pagoMovil
        '
        Me.lnk_pagoMovil.AutoSize = True
        Me.lnk_pagoMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_pagoMovil.LinkColor = System.Drawing.Color.Red
        Me.lnk_pagoMovil.Location = New System.Drawing.Point(145, 286)
        Me.lnk_pagoMovil.Name = "lnk_pagoMovil"
        Me.lnk_pagoMovil.Size = New System.Drawing.Size(22, 13)
        Me.lnk_pagoMovil.TabIndex = 1398
        Me.lnk_pagoMovil.TabStop = True
        Me.lnk_pagoMovil.Tag = "L"
        Me.lnk_pagoMovil.Text = "(0)"
        '
        'Txt_PagoMovil2
        '
        Me.Txt_PagoMovil2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoMovil2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoMovil2.ForeColor = System.Drawing.Color.Red
        Me.Txt_PagoMovil2.Location = New System.Drawing.Point(473, 278)
        Me.Txt_PagoMovil2.MaxLength = 15
        Me.Txt_PagoMovil2.Multiline = True
        Me.Txt_PagoMovil2.Name = "Txt_PagoMovil2"
        Me.Txt_PagoMovil2.ReadOnly = True
        Me.Txt_PagoMovil2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoMovil2.TabIndex = 1397
        Me.Txt_PagoMovil2.Tag = "D"
        Me.Txt_PagoMovil2.Text = "0,00"
        Me.Txt_PagoMovil2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PagoMovil1
        '
        Me.Txt_PagoMovil1.BackColor = System.Drawing.Color.White
        Me.Txt_PagoMovil1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoMovil1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_PagoMovil1.Location = New System.Drawing.Point(327, 278)
        Me.Txt_PagoMovil1.MaxLength = 20
        Me.Txt_PagoMovil1.Multiline = True
        Me.Txt_PagoMovil1.Name = "Txt_PagoMovil1"
        Me.Txt_PagoMovil1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoMovil1.TabIndex = 1394
        Me.Txt_PagoMovil1.Tag = "A"
        Me.Txt_PagoMovil1.Text = "0,00"
        Me.Txt_PagoMovil1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PagoMovil
        '
        Me.Lbl_PagoMovil.AutoSize = True
        Me.Lbl_PagoMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PagoMovil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PagoMovil.Location = New System.Drawing.Point(4, 286)
        Me.Lbl_PagoMovil.Name = "Lbl_PagoMovil"
        Me.Lbl_PagoMovil.Size = New System.Drawing.Size(70, 13)
        Me.Lbl_PagoMovil.TabIndex = 1396
        Me.Lbl_PagoMovil.Text = "Pago Móvil"
        '
        'Txt_PagoMovil
        '
        Me.Txt_PagoMovil.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoMovil.ForeColor = System.Drawing.Color.Black
        Me.Txt_PagoMovil.Location = New System.Drawing.Point(181, 278)
        Me.Txt_PagoMovil.MaxLength = 15
        Me.Txt_PagoMovil.Multiline = True
        Me.Txt_PagoMovil.Name = "Txt_PagoMovil"
        Me.Txt_PagoMovil.ReadOnly = True
        Me.Txt_PagoMovil.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoMovil.TabIndex = 1395
        Me.Txt_PagoMovil.Tag = "T"
        Me.Txt_PagoMovil.Text = "0,00"
        Me.Txt_PagoMovil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_megaSoft
        '
        Me.lnk_megaSoft.AutoSize = True
        Me.lnk_megaSoft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_megaSoft.LinkColor = System.Drawing.Color.Red
        Me.lnk_megaSoft.Location = New System.Drawing.Point(145, 261)
        Me.lnk_megaSoft.Name = "lnk_megaSoft"
        Me.lnk_megaSoft.Size = New System.Drawing.Size(22, 13)
        Me.lnk_megaSoft.TabIndex = 1393
        Me.lnk_megaSoft.TabStop = True
        Me.lnk_megaSoft.Tag = "L"
        Me.lnk_megaSoft.Text = "(0)"
        '
        'Txt_Megasoft2
        '
        Me.Txt_Megasoft2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Megasoft2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Megasoft2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Megasoft2.Location = New System.Drawing.Point(473, 253)
        Me.Txt_Megasoft2.MaxLength = 15
        Me.Txt_Megasoft2.Multiline = True
        Me.Txt_Megasoft2.Name = "Txt_Megasoft2"
        Me.Txt_Megasoft2.ReadOnly = True
        Me.Txt_Megasoft2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Megasoft2.TabIndex = 1392
        Me.Txt_Megasoft2.Tag = "D"
        Me.Txt_Megasoft2.Text = "0,00"
        Me.Txt_Megasoft2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Megasoft1
        '
        Me.Txt_Megasoft1.BackColor = System.Drawing.Color.White
        Me.Txt_Megasoft1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Megasoft1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Megasoft1.Location = New System.Drawing.Point(327, 253)
        Me.Txt_Megasoft1.MaxLength = 20
        Me.Txt_Megasoft1.Multiline = True
        Me.Txt_Megasoft1.Name = "Txt_Megasoft1"
        Me.Txt_Megasoft1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Megasoft1.TabIndex = 1389
        Me.Txt_Megasoft1.Tag = "A"
        Me.Txt_Megasoft1.Text = "0,00"
        Me.Txt_Megasoft1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_TransferanciaMerchant
        '
        Me.Lbl_TransferanciaMerchant.AutoSize = True
        Me.Lbl_TransferanciaMerchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TransferanciaMerchant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_TransferanciaMerchant.Location = New System.Drawing.Point(4, 261)
        Me.Lbl_TransferanciaMerchant.Name = "Lbl_TransferanciaMerchant"
        Me.Lbl_TransferanciaMerchant.Size = New System.Drawing.Size(142, 13)
        Me.Lbl_TransferanciaMerchant.TabIndex = 1391
        Me.Lbl_TransferanciaMerchant.Text = "Transferencia Merchant"
        '
        'Txt_Megasoft
        '
        Me.Txt_Megasoft.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Megasoft.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Megasoft.ForeColor = System.Drawing.Color.Black
        Me.Txt_Megasoft.Location = New System.Drawing.Point(181, 253)
        Me.Txt_Megasoft.MaxLength = 15
        Me.Txt_Megasoft.Multiline = True
        Me.Txt_Megasoft.Name = "Txt_Megasoft"
        Me.Txt_Megasoft.ReadOnly = True
        Me.Txt_Megasoft.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Megasoft.TabIndex = 1390
        Me.Txt_Megasoft.Tag = "T"
        Me.Txt_Megasoft.Text = "0,00"
        Me.Txt_Megasoft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnk_merchant
        '
        Me.lnk_merchant.AutoSize = True
        Me.lnk_merchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_merchant.LinkColor = System.Drawing.Color.Red
        Me.lnk_merchant.Location = New System.Drawing.Point(145, 236)
        Me.lnk_merchant.Name = "lnk_merchant"
        Me.lnk_merchant.Size = New System.Drawing.Size(22, 13)
        Me.lnk_merchant.TabIndex = 1388
        Me.lnk_merchant.TabStop = True
        Me.lnk_merchant.Tag = "L"
        Me.lnk_merchant.Text = "(0)"
        '
        'Txt_Merchant2
        '
        Me.Txt_Merchant2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Merchant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Merchant2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Merchant2.Location = New System.Drawing.Point(473, 228)
        Me.Txt_Merchant2.MaxLength = 15
        Me.Txt_Merchant2.Multiline = True
        Me.Txt_Merchant2.Name = "Txt_Merchant2"
        Me.Txt_Merchant2.ReadOnly = True
        Me.Txt_Merchant2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Merchant2.TabIndex = 1387
        Me.Txt_Merchant2.Tag = "D"
        Me.Txt_Merchant2.Text = "0,00"
        Me.Txt_Merchant2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Merchant1
        '
        Me.Txt_Merchant1.BackColor = System.Drawing.Color.White
        Me.Txt_Merchant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Merchant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Merchant1.Location = New System.Drawing.Point(327, 228)
        Me.Txt_Merchant1.MaxLength = 20
        Me.Txt_Merchant1.Multiline = True
        Me.Txt_Merchant1.Name = "Txt_Merchant1"
        Me.Txt_Merchant1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Merchant1.TabIndex = 1384
        Me.Txt_Merchant1.Tag = "A"
        Me.Txt_Merchant1.Text = "0,00"
        Me.Txt_Merchant1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Merchant
        '
        Me.Lbl_Merchant.AutoSize = True
        Me.Lbl_Merchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Merchant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Merchant.Location = New System.Drawing.Point(4, 236)
        Me.Lbl_Merchant.Name = "Lbl_Merchant"
        Me.Lbl_Merchant.Size = New System.Drawing.Size(60, 13)
        Me.Lbl_Merchant.TabIndex = 1386
        Me.Lbl_Merchant.Text = "Merchant"
        '
        'Txt_Merchant
        '
        Me.Txt_Merchant.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Merchant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Merchant.ForeColor = System.Drawing.Color.Black
        Me.Txt_Merchant.Location = New System.Drawing.Point(181, 228)
        Me.Txt_Merchant.MaxLength = 15
        Me.Txt_Merchant.Multiline = True
        Me.Txt_Merchant.Name = "Txt_Merchant"
        Me.Txt_Merchant.ReadOnly = True
        Me.Txt_Merchant.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Merchant.TabIndex = 1385
        Me.Txt_Merchant.Tag = "T"
        Me.Txt_Merchant.Text = "0,00"
        Me.Txt_Merchant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb_Moneda
        '
        Me.cmb_Moneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Moneda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_Moneda.FormattingEnabled = True
        Me.cmb_Moneda.Location = New System.Drawing.Point(933, 24)
        Me.cmb_Moneda.Name = "cmb_Moneda"
        Me.cmb_Moneda.Size = New System.Drawing.Size(61, 21)
        Me.cmb_Moneda.TabIndex = 1399
        '
        'Lbl_MonedaVisualizacion
        '
        Me.Lbl_MonedaVisualizacion.AutoSize = True
        Me.Lbl_MonedaVisualizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_MonedaVisualizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_MonedaVisualizacion.Location = New System.Drawing.Point(797, 30)
        Me.Lbl_MonedaVisualizacion.Name = "Lbl_MonedaVisualizacion"
        Me.Lbl_MonedaVisualizacion.Size = New System.Drawing.Size(130, 13)
        Me.Lbl_MonedaVisualizacion.TabIndex = 1400
        Me.Lbl_MonedaVisualizacion.Text = "Moneda Visualización"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Btn_cierreX)
        Me.Panel2.Controls.Add(Me.Btn_Salir)
        Me.Panel2.Controls.Add(Me.Btn_Calculadora)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 649)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 77)
        Me.Panel2.TabIndex = 1413
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Lbl_CantFactCred)
        Me.Panel3.Controls.Add(Me.Txt_TotalFactCredito)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Lbl_MonedaVisualizacion)
        Me.Panel3.Controls.Add(Me.Lnk_MontoApertura)
        Me.Panel3.Controls.Add(Me.cmb_Moneda)
        Me.Panel3.Controls.Add(Me.Txt_MontoApertura)
        Me.Panel3.Controls.Add(Me.Lbl_MontoApertura)
        Me.Panel3.Controls.Add(Me.Lbl_NumCierre)
        Me.Panel3.Controls.Add(Me.Txt_facturas)
        Me.Panel3.Controls.Add(Me.Lbl_CantFactCont)
        Me.Panel3.Controls.Add(Me.Txt_nc)
        Me.Panel3.Controls.Add(Me.Lbl_CantNC)
        Me.Panel3.Controls.Add(Me.Lbl_ReintDifPagoNC)
        Me.Panel3.Controls.Add(Me.Txt_ReiPagoNC)
        Me.Panel3.Controls.Add(Me.lnk_ReiPagoNC)
        Me.Panel3.Controls.Add(Me.Txt_OM)
        Me.Panel3.Controls.Add(Me.Lbl_OM)
        Me.Panel3.Controls.Add(Me.Lnk_OM)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1008, 78)
        Me.Panel3.TabIndex = 1414
        '
        'Lbl_CantFactCred
        '
        Me.Lbl_CantFactCred.AutoSize = True
        Me.Lbl_CantFactCred.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CantFactCred.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_CantFactCred.Location = New System.Drawing.Point(28, 58)
        Me.Lbl_CantFactCred.Name = "Lbl_CantFactCred"
        Me.Lbl_CantFactCred.Size = New System.Drawing.Size(76, 13)
        Me.Lbl_CantFactCred.TabIndex = 1413
        Me.Lbl_CantFactCred.Text = "Fact.Crédito"
        '
        'Txt_TotalFactCredito
        '
        Me.Txt_TotalFactCredito.BackColor = System.Drawing.Color.OldLace
        Me.Txt_TotalFactCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalFactCredito.Location = New System.Drawing.Point(117, 50)
        Me.Txt_TotalFactCredito.MaxLength = 15
        Me.Txt_TotalFactCredito.Multiline = True
        Me.Txt_TotalFactCredito.Name = "Txt_TotalFactCredito"
        Me.Txt_TotalFactCredito.ReadOnly = True
        Me.Txt_TotalFactCredito.Size = New System.Drawing.Size(91, 24)
        Me.Txt_TotalFactCredito.TabIndex = 1412
        Me.Txt_TotalFactCredito.TabStop = False
        Me.Txt_TotalFactCredito.Text = "0"
        Me.Txt_TotalFactCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_MontoApertura
        '
        Me.Lnk_MontoApertura.AutoSize = True
        Me.Lnk_MontoApertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_MontoApertura.LinkColor = System.Drawing.Color.Red
        Me.Lnk_MontoApertura.Location = New System.Drawing.Point(575, 58)
        Me.Lnk_MontoApertura.Name = "Lnk_MontoApertura"
        Me.Lnk_MontoApertura.Size = New System.Drawing.Size(20, 13)
        Me.Lnk_MontoApertura.TabIndex = 1411
        Me.Lnk_MontoApertura.TabStop = True
        Me.Lnk_MontoApertura.Text = "(*)"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Txt_PagoPtosFidelidad2)
        Me.Panel1.Controls.Add(Me.Txt_PagoPtosFidelidad1)
        Me.Panel1.Controls.Add(Me.Txt_PagoPtosFidelidad)
        Me.Panel1.Controls.Add(Me.Lbl_PagoPtosFidelidad)
        Me.Panel1.Controls.Add(Me.Lnk_PagoPtosFidelidad)
        Me.Panel1.Controls.Add(Me.Txt_BioPago1)
        Me.Panel1.Controls.Add(Me.Lnk_BioPago)
        Me.Panel1.Controls.Add(Me.Txt_BioPago2)
        Me.Panel1.Controls.Add(Me.Lbl_BioPago)
        Me.Panel1.Controls.Add(Me.Txt_BioPago)
        Me.Panel1.Controls.Add(Me.Txt_OtrasFormasPago2)
        Me.Panel1.Controls.Add(Me.Txt_OtrasFormasPago1)
        Me.Panel1.Controls.Add(Me.Txt_OtrasFormasPago)
        Me.Panel1.Controls.Add(Me.Lbl_OtrasFormasPago)
        Me.Panel1.Controls.Add(Me.Lnk_OtrasFormasPago)
        Me.Panel1.Controls.Add(Me.Txt_BeneficioCorporativo2)
        Me.Panel1.Controls.Add(Me.Txt_BeneficioCorporativo1)
        Me.Panel1.Controls.Add(Me.Txt_BeneficioCorporativo)
        Me.Panel1.Controls.Add(Me.Lbl_BeneficioCorporativo)
        Me.Panel1.Controls.Add(Me.Lnk_BeneficioCorporativo)
        Me.Panel1.Controls.Add(Me.Txt_Cupon2)
        Me.Panel1.Controls.Add(Me.Txt_Cupon1)
        Me.Panel1.Controls.Add(Me.Txt_Cupon)
        Me.Panel1.Controls.Add(Me.Lbl_Cupon)
        Me.Panel1.Controls.Add(Me.Lnk_Cupon)
        Me.Panel1.Controls.Add(Me.Txt_PagosEcommerce2)
        Me.Panel1.Controls.Add(Me.Txt_PagosEcommerce1)
        Me.Panel1.Controls.Add(Me.Txt_PagosEcommerce)
        Me.Panel1.Controls.Add(Me.Lbl_PagosEcommerce)
        Me.Panel1.Controls.Add(Me.Lnk_PagosEcommerce)
        Me.Panel1.Controls.Add(Me.Txt_Wallet2)
        Me.Panel1.Controls.Add(Me.Txt_Wallet1)
        Me.Panel1.Controls.Add(Me.Txt_Wallet)
        Me.Panel1.Controls.Add(Me.Lbl_Wallet)
        Me.Panel1.Controls.Add(Me.Lnk_Wallet)
        Me.Panel1.Controls.Add(Me.Txt_OtrasRetenciones2)
        Me.Panel1.Controls.Add(Me.Txt_OtrasRetenciones1)
        Me.Panel1.Controls.Add(Me.Txt_OtrasRetenciones)
        Me.Panel1.Controls.Add(Me.Lbl_OtrasRetenciones)
        Me.Panel1.Controls.Add(Me.Lnk_OtrasRetenciones)
        Me.Panel1.Controls.Add(Me.Txt_GiftCard2)
        Me.Panel1.Controls.Add(Me.Txt_GiftCard1)
        Me.Panel1.Controls.Add(Me.Txt_GiftCard)
        Me.Panel1.Controls.Add(Me.Lbl_GiftCard)
        Me.Panel1.Controls.Add(Me.Lnk_GiftCard)
        Me.Panel1.Controls.Add(Me.Txt_Cashea1)
        Me.Panel1.Controls.Add(Me.Lnk_Cashea)
        Me.Panel1.Controls.Add(Me.Txt_Cashea2)
        Me.Panel1.Controls.Add(Me.Lbl_Cashea)
        Me.Panel1.Controls.Add(Me.Txt_Cashea)
        Me.Panel1.Controls.Add(Me.Txt_Reintegros2)
        Me.Panel1.Controls.Add(Me.Txt_Reintegros1)
        Me.Panel1.Controls.Add(Me.Txt_Anticipo2)
        Me.Panel1.Controls.Add(Me.Txt_Anticipo1)
        Me.Panel1.Controls.Add(Me.Txt_Reintegros)
        Me.Panel1.Controls.Add(Me.Lbl_Reintegros)
        Me.Panel1.Controls.Add(Me.Txt_Anticipo)
        Me.Panel1.Controls.Add(Me.Lnk_Reintegros)
        Me.Panel1.Controls.Add(Me.Lbl_Anticipos)
        Me.Panel1.Controls.Add(Me.Lnk_Anticipo)
        Me.Panel1.Controls.Add(Me.Txt_Efectivo)
        Me.Panel1.Controls.Add(Me.Txt_Transferencia)
        Me.Panel1.Controls.Add(Me.lnk_pagoMovil)
        Me.Panel1.Controls.Add(Me.Lbl_Transferencia)
        Me.Panel1.Controls.Add(Me.Txt_PagoMovil2)
        Me.Panel1.Controls.Add(Me.Txt_TarjDebito)
        Me.Panel1.Controls.Add(Me.Txt_PagoMovil1)
        Me.Panel1.Controls.Add(Me.Txt_TarjetaUSD)
        Me.Panel1.Controls.Add(Me.Lbl_PagoMovil)
        Me.Panel1.Controls.Add(Me.Txt_TarjCredito)
        Me.Panel1.Controls.Add(Me.Txt_PagoMovil)
        Me.Panel1.Controls.Add(Me.Txt_TransferenciaUSD)
        Me.Panel1.Controls.Add(Me.lnk_megaSoft)
        Me.Panel1.Controls.Add(Me.Lbl_Efectivo)
        Me.Panel1.Controls.Add(Me.Txt_Megasoft2)
        Me.Panel1.Controls.Add(Me.Lbl_TarjOM)
        Me.Panel1.Controls.Add(Me.Txt_Megasoft1)
        Me.Panel1.Controls.Add(Me.Lbl_TarjDeb)
        Me.Panel1.Controls.Add(Me.Lbl_TransferanciaMerchant)
        Me.Panel1.Controls.Add(Me.Lbl_TarjCred)
        Me.Panel1.Controls.Add(Me.Txt_Megasoft)
        Me.Panel1.Controls.Add(Me.Lbl_TransferenciaOM)
        Me.Panel1.Controls.Add(Me.lnk_merchant)
        Me.Panel1.Controls.Add(Me.Txt_Merchant2)
        Me.Panel1.Controls.Add(Me.Txt_Merchant1)
        Me.Panel1.Controls.Add(Me.Lbl_Merchant)
        Me.Panel1.Controls.Add(Me.Txt_Merchant)
        Me.Panel1.Controls.Add(Me.Txt_IGTF2)
        Me.Panel1.Controls.Add(Me.Txt_IGTF1)
        Me.Panel1.Controls.Add(Me.Txt_Dolares)
        Me.Panel1.Controls.Add(Me.Txt_IGTF)
        Me.Panel1.Controls.Add(Me.Lbl_Dolares)
        Me.Panel1.Controls.Add(Me.Lbl_IGTF)
        Me.Panel1.Controls.Add(Me.Txt_Transferencia1)
        Me.Panel1.Controls.Add(Me.Lnk_IGTF)
        Me.Panel1.Controls.Add(Me.Txt_TarjDebito1)
        Me.Panel1.Controls.Add(Me.Txt_TarjetaUSD1)
        Me.Panel1.Controls.Add(Me.Txt_TarjCredito1)
        Me.Panel1.Controls.Add(Me.Txt_Efectivo1)
        Me.Panel1.Controls.Add(Me.Lnk_PaseaBoveda)
        Me.Panel1.Controls.Add(Me.Txt_TransferenciaUSD1)
        Me.Panel1.Controls.Add(Me.Txt_PaseBoveda2)
        Me.Panel1.Controls.Add(Me.Txt_PaseBoveda1)
        Me.Panel1.Controls.Add(Me.Txt_Transferencia2)
        Me.Panel1.Controls.Add(Me.Lbl_PaseABoveda)
        Me.Panel1.Controls.Add(Me.Txt_TarjDebito2)
        Me.Panel1.Controls.Add(Me.Txt_PaseBoveda)
        Me.Panel1.Controls.Add(Me.Txt_TarjetaUSD2)
        Me.Panel1.Controls.Add(Me.Txt_TarjCredito2)
        Me.Panel1.Controls.Add(Me.Txt_Efectivo2)
        Me.Panel1.Controls.Add(Me.Txt_TransferenciaUSD2)
        Me.Panel1.Controls.Add(Me.Txt_Dolares2)
        Me.Panel1.Controls.Add(Me.lnk_efectivo)
        Me.Panel1.Controls.Add(Me.lnk_tarjUSD)
        Me.Panel1.Controls.Add(Me.lnk_tdeb)
        Me.Panel1.Controls.Add(Me.lnk_tcred)
        Me.Panel1.Controls.Add(Me.lnk_Dolares)
        Me.Panel1.Controls.Add(Me.lnk_Pesos)
        Me.Panel1.Controls.Add(Me.lnk_transUSD)
        Me.Panel1.Controls.Add(Me.Lbl_Pesos)
        Me.Panel1.Controls.Add(Me.lnl_transf)
        Me.Panel1.Controls.Add(Me.lnk_Euro)
        Me.Panel1.Controls.Add(Me.Lbl_Euros)
        Me.Panel1.Controls.Add(Me.Txt_Egresos)
        Me.Panel1.Controls.Add(Me.Txt_Euros2)
        Me.Panel1.Controls.Add(Me.Lbl_Egresos)
        Me.Panel1.Controls.Add(Me.Txt_Euros1)
        Me.Panel1.Controls.Add(Me.Txt_Egresos1)
        Me.Panel1.Controls.Add(Me.Txt_Euros)
        Me.Panel1.Controls.Add(Me.Txt_Egresos2)
        Me.Panel1.Controls.Add(Me.Txt_Pesos2)
        Me.Panel1.Controls.Add(Me.lnk_egresos)
        Me.Panel1.Controls.Add(Me.Txt_Pesos1)
        Me.Panel1.Controls.Add(Me.Txt_Pesos)
        Me.Panel1.Controls.Add(Me.Txt_Dolares1)
        Me.Panel1.Controls.Add(Me.Txt_PagoNotaCred1)
        Me.Panel1.Controls.Add(Me.lnk_pcnc)
        Me.Panel1.Controls.Add(Me.Txt_PagoNotaCred2)
        Me.Panel1.Controls.Add(Me.Lbl_PagoNC)
        Me.Panel1.Controls.Add(Me.Txt_PagoNotaCred)
        Me.Panel1.Location = New System.Drawing.Point(15, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(639, 454)
        Me.Panel1.TabIndex = 1415
        '
        'Txt_PagoPtosFidelidad2
        '
        Me.Txt_PagoPtosFidelidad2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoPtosFidelidad2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoPtosFidelidad2.ForeColor = System.Drawing.Color.Red
        Me.Txt_PagoPtosFidelidad2.Location = New System.Drawing.Point(473, 428)
        Me.Txt_PagoPtosFidelidad2.MaxLength = 15
        Me.Txt_PagoPtosFidelidad2.Multiline = True
        Me.Txt_PagoPtosFidelidad2.Name = "Txt_PagoPtosFidelidad2"
        Me.Txt_PagoPtosFidelidad2.ReadOnly = True
        Me.Txt_PagoPtosFidelidad2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoPtosFidelidad2.TabIndex = 1509
        Me.Txt_PagoPtosFidelidad2.Tag = "D"
        Me.Txt_PagoPtosFidelidad2.Text = "0,00"
        Me.Txt_PagoPtosFidelidad2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PagoPtosFidelidad1
        '
        Me.Txt_PagoPtosFidelidad1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoPtosFidelidad1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoPtosFidelidad1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_PagoPtosFidelidad1.Location = New System.Drawing.Point(327, 428)
        Me.Txt_PagoPtosFidelidad1.MaxLength = 20
        Me.Txt_PagoPtosFidelidad1.Multiline = True
        Me.Txt_PagoPtosFidelidad1.Name = "Txt_PagoPtosFidelidad1"
        Me.Txt_PagoPtosFidelidad1.ReadOnly = True
        Me.Txt_PagoPtosFidelidad1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoPtosFidelidad1.TabIndex = 1508
        Me.Txt_PagoPtosFidelidad1.Tag = "A"
        Me.Txt_PagoPtosFidelidad1.Text = "0,00"
        Me.Txt_PagoPtosFidelidad1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PagoPtosFidelidad
        '
        Me.Txt_PagoPtosFidelidad.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagoPtosFidelidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagoPtosFidelidad.ForeColor = System.Drawing.Color.Black
        Me.Txt_PagoPtosFidelidad.Location = New System.Drawing.Point(181, 428)
        Me.Txt_PagoPtosFidelidad.MaxLength = 15
        Me.Txt_PagoPtosFidelidad.Multiline = True
        Me.Txt_PagoPtosFidelidad.Name = "Txt_PagoPtosFidelidad"
        Me.Txt_PagoPtosFidelidad.ReadOnly = True
        Me.Txt_PagoPtosFidelidad.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagoPtosFidelidad.TabIndex = 1505
        Me.Txt_PagoPtosFidelidad.Tag = "T"
        Me.Txt_PagoPtosFidelidad.Text = "0,00"
        Me.Txt_PagoPtosFidelidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PagoPtosFidelidad
        '
        Me.Lbl_PagoPtosFidelidad.AutoSize = True
        Me.Lbl_PagoPtosFidelidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PagoPtosFidelidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PagoPtosFidelidad.Location = New System.Drawing.Point(4, 436)
        Me.Lbl_PagoPtosFidelidad.Name = "Lbl_PagoPtosFidelidad"
        Me.Lbl_PagoPtosFidelidad.Size = New System.Drawing.Size(130, 13)
        Me.Lbl_PagoPtosFidelidad.TabIndex = 1506
        Me.Lbl_PagoPtosFidelidad.Text = "Pagos Ptos. Fidelidad"
        '
        'Lnk_PagoPtosFidelidad
        '
        Me.Lnk_PagoPtosFidelidad.AutoSize = True
        Me.Lnk_PagoPtosFidelidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_PagoPtosFidelidad.LinkColor = System.Drawing.Color.Red
        Me.Lnk_PagoPtosFidelidad.Location = New System.Drawing.Point(145, 435)
        Me.Lnk_PagoPtosFidelidad.Name = "Lnk_PagoPtosFidelidad"
        Me.Lnk_PagoPtosFidelidad.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_PagoPtosFidelidad.TabIndex = 1507
        Me.Lnk_PagoPtosFidelidad.TabStop = True
        Me.Lnk_PagoPtosFidelidad.Tag = "L"
        Me.Lnk_PagoPtosFidelidad.Text = "(0)"
        '
        'Txt_BioPago1
        '
        Me.Txt_BioPago1.BackColor = System.Drawing.Color.White
        Me.Txt_BioPago1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BioPago1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_BioPago1.Location = New System.Drawing.Point(327, 303)
        Me.Txt_BioPago1.MaxLength = 20
        Me.Txt_BioPago1.Multiline = True
        Me.Txt_BioPago1.Name = "Txt_BioPago1"
        Me.Txt_BioPago1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_BioPago1.TabIndex = 1504
        Me.Txt_BioPago1.Tag = "A"
        Me.Txt_BioPago1.Text = "0,00"
        Me.Txt_BioPago1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_BioPago
        '
        Me.Lnk_BioPago.AutoSize = True
        Me.Lnk_BioPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_BioPago.LinkColor = System.Drawing.Color.Red
        Me.Lnk_BioPago.Location = New System.Drawing.Point(145, 311)
        Me.Lnk_BioPago.Name = "Lnk_BioPago"
        Me.Lnk_BioPago.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_BioPago.TabIndex = 1503
        Me.Lnk_BioPago.TabStop = True
        Me.Lnk_BioPago.Tag = "L"
        Me.Lnk_BioPago.Text = "(0)"
        '
        'Txt_BioPago2
        '
        Me.Txt_BioPago2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_BioPago2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BioPago2.ForeColor = System.Drawing.Color.Red
        Me.Txt_BioPago2.Location = New System.Drawing.Point(473, 303)
        Me.Txt_BioPago2.MaxLength = 15
        Me.Txt_BioPago2.Multiline = True
        Me.Txt_BioPago2.Name = "Txt_BioPago2"
        Me.Txt_BioPago2.ReadOnly = True
        Me.Txt_BioPago2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_BioPago2.TabIndex = 1502
        Me.Txt_BioPago2.Tag = "D"
        Me.Txt_BioPago2.Text = "0,00"
        Me.Txt_BioPago2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_BioPago
        '
        Me.Lbl_BioPago.AutoSize = True
        Me.Lbl_BioPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_BioPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_BioPago.Location = New System.Drawing.Point(4, 311)
        Me.Lbl_BioPago.Name = "Lbl_BioPago"
        Me.Lbl_BioPago.Size = New System.Drawing.Size(54, 13)
        Me.Lbl_BioPago.TabIndex = 1501
        Me.Lbl_BioPago.Text = "BioPago"
        '
        'Txt_BioPago
        '
        Me.Txt_BioPago.BackColor = System.Drawing.Color.OldLace
        Me.Txt_BioPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BioPago.ForeColor = System.Drawing.Color.Black
        Me.Txt_BioPago.Location = New System.Drawing.Point(181, 303)
        Me.Txt_BioPago.MaxLength = 15
        Me.Txt_BioPago.Multiline = True
        Me.Txt_BioPago.Name = "Txt_BioPago"
        Me.Txt_BioPago.ReadOnly = True
        Me.Txt_BioPago.Size = New System.Drawing.Size(144, 24)
        Me.Txt_BioPago.TabIndex = 1500
        Me.Txt_BioPago.Tag = "T"
        Me.Txt_BioPago.Text = "0,00"
        Me.Txt_BioPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_OtrasFormasPago2
        '
        Me.Txt_OtrasFormasPago2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasFormasPago2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasFormasPago2.ForeColor = System.Drawing.Color.Red
        Me.Txt_OtrasFormasPago2.Location = New System.Drawing.Point(473, 503)
        Me.Txt_OtrasFormasPago2.MaxLength = 15
        Me.Txt_OtrasFormasPago2.Multiline = True
        Me.Txt_OtrasFormasPago2.Name = "Txt_OtrasFormasPago2"
        Me.Txt_OtrasFormasPago2.ReadOnly = True
        Me.Txt_OtrasFormasPago2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasFormasPago2.TabIndex = 1485
        Me.Txt_OtrasFormasPago2.Tag = "D"
        Me.Txt_OtrasFormasPago2.Text = "0,00"
        Me.Txt_OtrasFormasPago2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_OtrasFormasPago1
        '
        Me.Txt_OtrasFormasPago1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasFormasPago1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasFormasPago1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_OtrasFormasPago1.Location = New System.Drawing.Point(327, 503)
        Me.Txt_OtrasFormasPago1.MaxLength = 20
        Me.Txt_OtrasFormasPago1.Multiline = True
        Me.Txt_OtrasFormasPago1.Name = "Txt_OtrasFormasPago1"
        Me.Txt_OtrasFormasPago1.ReadOnly = True
        Me.Txt_OtrasFormasPago1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasFormasPago1.TabIndex = 1484
        Me.Txt_OtrasFormasPago1.Tag = "A"
        Me.Txt_OtrasFormasPago1.Text = "0,00"
        Me.Txt_OtrasFormasPago1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_OtrasFormasPago
        '
        Me.Txt_OtrasFormasPago.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasFormasPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasFormasPago.Location = New System.Drawing.Point(181, 503)
        Me.Txt_OtrasFormasPago.MaxLength = 15
        Me.Txt_OtrasFormasPago.Multiline = True
        Me.Txt_OtrasFormasPago.Name = "Txt_OtrasFormasPago"
        Me.Txt_OtrasFormasPago.ReadOnly = True
        Me.Txt_OtrasFormasPago.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasFormasPago.TabIndex = 1481
        Me.Txt_OtrasFormasPago.Tag = "T"
        Me.Txt_OtrasFormasPago.Text = "0,00"
        Me.Txt_OtrasFormasPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_OtrasFormasPago
        '
        Me.Lbl_OtrasFormasPago.AutoSize = True
        Me.Lbl_OtrasFormasPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_OtrasFormasPago.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_OtrasFormasPago.Location = New System.Drawing.Point(4, 511)
        Me.Lbl_OtrasFormasPago.Name = "Lbl_OtrasFormasPago"
        Me.Lbl_OtrasFormasPago.Size = New System.Drawing.Size(132, 13)
        Me.Lbl_OtrasFormasPago.TabIndex = 1482
        Me.Lbl_OtrasFormasPago.Text = "Otras Formas de Pago"
        '
        'Lnk_OtrasFormasPago
        '
        Me.Lnk_OtrasFormasPago.AutoSize = True
        Me.Lnk_OtrasFormasPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_OtrasFormasPago.LinkColor = System.Drawing.Color.Red
        Me.Lnk_OtrasFormasPago.Location = New System.Drawing.Point(145, 510)
        Me.Lnk_OtrasFormasPago.Name = "Lnk_OtrasFormasPago"
        Me.Lnk_OtrasFormasPago.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_OtrasFormasPago.TabIndex = 1483
        Me.Lnk_OtrasFormasPago.TabStop = True
        Me.Lnk_OtrasFormasPago.Tag = "L"
        Me.Lnk_OtrasFormasPago.Text = "(0)"
        '
        'Txt_BeneficioCorporativo2
        '
        Me.Txt_BeneficioCorporativo2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_BeneficioCorporativo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BeneficioCorporativo2.ForeColor = System.Drawing.Color.Red
        Me.Txt_BeneficioCorporativo2.Location = New System.Drawing.Point(473, 453)
        Me.Txt_BeneficioCorporativo2.MaxLength = 15
        Me.Txt_BeneficioCorporativo2.Multiline = True
        Me.Txt_BeneficioCorporativo2.Name = "Txt_BeneficioCorporativo2"
        Me.Txt_BeneficioCorporativo2.ReadOnly = True
        Me.Txt_BeneficioCorporativo2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_BeneficioCorporativo2.TabIndex = 1480
        Me.Txt_BeneficioCorporativo2.Tag = "D"
        Me.Txt_BeneficioCorporativo2.Text = "0,00"
        Me.Txt_BeneficioCorporativo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BeneficioCorporativo1
        '
        Me.Txt_BeneficioCorporativo1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_BeneficioCorporativo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BeneficioCorporativo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
    End Sub

End Class
