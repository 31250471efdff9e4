Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPagosAlternativosYTotales()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ArqueoCaja))
        Me.Txt_BeneficioCorporativo1.TabIndex = 1479
        Me.Txt_BeneficioCorporativo1.Tag = "A"
        Me.Txt_BeneficioCorporativo1.Text = "0,00"
        Me.Txt_BeneficioCorporativo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_BeneficioCorporativo.BackColor = System.Drawing.Color.OldLace
        Me.Txt_BeneficioCorporativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BeneficioCorporativo.Location = New System.Drawing.Point(181, 453)
        Me.Txt_BeneficioCorporativo.MaxLength = 15
        Me.Txt_BeneficioCorporativo.Multiline = True
        Me.Txt_BeneficioCorporativo.Name = "Txt_BeneficioCorporativo"
        Me.Txt_BeneficioCorporativo.ReadOnly = True
        Me.Txt_BeneficioCorporativo.Size = New System.Drawing.Size(144, 24)
        Me.Txt_BeneficioCorporativo.TabIndex = 1476
        Me.Txt_BeneficioCorporativo.Tag = "T"
        Me.Txt_BeneficioCorporativo.Text = "0,00"
        Me.Txt_BeneficioCorporativo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_BeneficioCorporativo
        '
        Me.Lbl_BeneficioCorporativo.AutoSize = True
        Me.Lbl_BeneficioCorporativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_BeneficioCorporativo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_BeneficioCorporativo.Location = New System.Drawing.Point(4, 461)
        Me.Lbl_BeneficioCorporativo.Name = "Lbl_BeneficioCorporativo"
        Me.Lbl_BeneficioCorporativo.Size = New System.Drawing.Size(129, 13)
        Me.Lbl_BeneficioCorporativo.TabIndex = 1477
        Me.Lbl_BeneficioCorporativo.Text = "Beneficio Corporativo"
        '
        'Lnk_BeneficioCorporativo
        '
        Me.Lnk_BeneficioCorporativo.AutoSize = True
        Me.Lnk_BeneficioCorporativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_BeneficioCorporativo.LinkColor = System.Drawing.Color.Red
        Me.Lnk_BeneficioCorporativo.Location = New System.Drawing.Point(145, 460)
        Me.Lnk_BeneficioCorporativo.Name = "Lnk_BeneficioCorporativo"
        Me.Lnk_BeneficioCorporativo.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_BeneficioCorporativo.TabIndex = 1478
        Me.Lnk_BeneficioCorporativo.TabStop = True
        Me.Lnk_BeneficioCorporativo.Tag = "L"
        Me.Lnk_BeneficioCorporativo.Text = "(0)"
        '
        'Txt_Cupon2
        '
        Me.Txt_Cupon2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cupon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cupon2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Cupon2.Location = New System.Drawing.Point(473, 403)
        Me.Txt_Cupon2.MaxLength = 15
        Me.Txt_Cupon2.Multiline = True
        Me.Txt_Cupon2.Name = "Txt_Cupon2"
        Me.Txt_Cupon2.ReadOnly = True
        Me.Txt_Cupon2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cupon2.TabIndex = 1475
        Me.Txt_Cupon2.Tag = "D"
        Me.Txt_Cupon2.Text = "0,00"
        Me.Txt_Cupon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Cupon1
        '
        Me.Txt_Cupon1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cupon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cupon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Cupon1.Location = New System.Drawing.Point(327, 403)
        Me.Txt_Cupon1.MaxLength = 20
        Me.Txt_Cupon1.Multiline = True
        Me.Txt_Cupon1.Name = "Txt_Cupon1"
        Me.Txt_Cupon1.ReadOnly = True
        Me.Txt_Cupon1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cupon1.TabIndex = 1474
        Me.Txt_Cupon1.Tag = "A"
        Me.Txt_Cupon1.Text = "0,00"
        Me.Txt_Cupon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Cupon
        '
        Me.Txt_Cupon.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cupon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cupon.Location = New System.Drawing.Point(181, 403)
        Me.Txt_Cupon.MaxLength = 15
        Me.Txt_Cupon.Multiline = True
        Me.Txt_Cupon.Name = "Txt_Cupon"
        Me.Txt_Cupon.ReadOnly = True
        Me.Txt_Cupon.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cupon.TabIndex = 1471
        Me.Txt_Cupon.Tag = "T"
        Me.Txt_Cupon.Text = "0,00"
        Me.Txt_Cupon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Cupon
        '
        Me.Lbl_Cupon.AutoSize = True
        Me.Lbl_Cupon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cupon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Cupon.Location = New System.Drawing.Point(4, 411)
        Me.Lbl_Cupon.Name = "Lbl_Cupon"
        Me.Lbl_Cupon.Size = New System.Drawing.Size(43, 13)
        Me.Lbl_Cupon.TabIndex = 1472
        Me.Lbl_Cupon.Text = "Cupón"
        '
        'Lnk_Cupon
        '
        Me.Lnk_Cupon.AutoSize = True
        Me.Lnk_Cupon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Cupon.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Cupon.Location = New System.Drawing.Point(145, 410)
        Me.Lnk_Cupon.Name = "Lnk_Cupon"
        Me.Lnk_Cupon.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Cupon.TabIndex = 1473
        Me.Lnk_Cupon.TabStop = True
        Me.Lnk_Cupon.Tag = "L"
        Me.Lnk_Cupon.Text = "(0)"
        '
        'Txt_PagosEcommerce2
        '
        Me.Txt_PagosEcommerce2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagosEcommerce2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagosEcommerce2.ForeColor = System.Drawing.Color.Red
        Me.Txt_PagosEcommerce2.Location = New System.Drawing.Point(473, 478)
        Me.Txt_PagosEcommerce2.MaxLength = 15
        Me.Txt_PagosEcommerce2.Multiline = True
        Me.Txt_PagosEcommerce2.Name = "Txt_PagosEcommerce2"
        Me.Txt_PagosEcommerce2.ReadOnly = True
        Me.Txt_PagosEcommerce2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagosEcommerce2.TabIndex = 1470
        Me.Txt_PagosEcommerce2.Tag = "D"
        Me.Txt_PagosEcommerce2.Text = "0,00"
        Me.Txt_PagosEcommerce2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PagosEcommerce1
        '
        Me.Txt_PagosEcommerce1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagosEcommerce1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagosEcommerce1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_PagosEcommerce1.Location = New System.Drawing.Point(327, 478)
        Me.Txt_PagosEcommerce1.MaxLength = 20
        Me.Txt_PagosEcommerce1.Multiline = True
        Me.Txt_PagosEcommerce1.Name = "Txt_PagosEcommerce1"
        Me.Txt_PagosEcommerce1.ReadOnly = True
        Me.Txt_PagosEcommerce1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagosEcommerce1.TabIndex = 1469
        Me.Txt_PagosEcommerce1.Tag = "A"
        Me.Txt_PagosEcommerce1.Text = "0,00"
        Me.Txt_PagosEcommerce1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PagosEcommerce
        '
        Me.Txt_PagosEcommerce.BackColor = System.Drawing.Color.OldLace
        Me.Txt_PagosEcommerce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PagosEcommerce.Location = New System.Drawing.Point(181, 478)
        Me.Txt_PagosEcommerce.MaxLength = 15
        Me.Txt_PagosEcommerce.Multiline = True
        Me.Txt_PagosEcommerce.Name = "Txt_PagosEcommerce"
        Me.Txt_PagosEcommerce.ReadOnly = True
        Me.Txt_PagosEcommerce.Size = New System.Drawing.Size(144, 24)
        Me.Txt_PagosEcommerce.TabIndex = 1466
        Me.Txt_PagosEcommerce.Tag = "T"
        Me.Txt_PagosEcommerce.Text = "0,00"
        Me.Txt_PagosEcommerce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PagosEcommerce
        '
        Me.Lbl_PagosEcommerce.AutoSize = True
        Me.Lbl_PagosEcommerce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PagosEcommerce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_PagosEcommerce.Location = New System.Drawing.Point(4, 486)
        Me.Lbl_PagosEcommerce.Name = "Lbl_PagosEcommerce"
        Me.Lbl_PagosEcommerce.Size = New System.Drawing.Size(111, 13)
        Me.Lbl_PagosEcommerce.TabIndex = 1467
        Me.Lbl_PagosEcommerce.Text = "Pagos Ecommerce"
        '
        'Lnk_PagosEcommerce
        '
        Me.Lnk_PagosEcommerce.AutoSize = True
        Me.Lnk_PagosEcommerce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_PagosEcommerce.LinkColor = System.Drawing.Color.Red
        Me.Lnk_PagosEcommerce.Location = New System.Drawing.Point(145, 485)
        Me.Lnk_PagosEcommerce.Name = "Lnk_PagosEcommerce"
        Me.Lnk_PagosEcommerce.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_PagosEcommerce.TabIndex = 1468
        Me.Lnk_PagosEcommerce.TabStop = True
        Me.Lnk_PagosEcommerce.Tag = "L"
        Me.Lnk_PagosEcommerce.Text = "(0)"
        '
        'Txt_Wallet2
        '
        Me.Txt_Wallet2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Wallet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Wallet2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Wallet2.Location = New System.Drawing.Point(473, 378)
        Me.Txt_Wallet2.MaxLength = 15
        Me.Txt_Wallet2.Multiline = True
        Me.Txt_Wallet2.Name = "Txt_Wallet2"
        Me.Txt_Wallet2.ReadOnly = True
        Me.Txt_Wallet2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Wallet2.TabIndex = 1461
        Me.Txt_Wallet2.Tag = "D"
        Me.Txt_Wallet2.Text = "0,00"
        Me.Txt_Wallet2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Wallet1
        '
        Me.Txt_Wallet1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Wallet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Wallet1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Wallet1.Location = New System.Drawing.Point(327, 378)
        Me.Txt_Wallet1.MaxLength = 20
        Me.Txt_Wallet1.Multiline = True
        Me.Txt_Wallet1.Name = "Txt_Wallet1"
        Me.Txt_Wallet1.ReadOnly = True
        Me.Txt_Wallet1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Wallet1.TabIndex = 1460
        Me.Txt_Wallet1.Tag = "A"
        Me.Txt_Wallet1.Text = "0,00"
        Me.Txt_Wallet1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Wallet
        '
        Me.Txt_Wallet.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Wallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Wallet.Location = New System.Drawing.Point(181, 378)
        Me.Txt_Wallet.MaxLength = 15
        Me.Txt_Wallet.Multiline = True
        Me.Txt_Wallet.Name = "Txt_Wallet"
        Me.Txt_Wallet.ReadOnly = True
        Me.Txt_Wallet.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Wallet.TabIndex = 1457
        Me.Txt_Wallet.Tag = "T"
        Me.Txt_Wallet.Text = "0,00"
        Me.Txt_Wallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Wallet
        '
        Me.Lbl_Wallet.AutoSize = True
        Me.Lbl_Wallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Wallet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Wallet.Location = New System.Drawing.Point(4, 386)
        Me.Lbl_Wallet.Name = "Lbl_Wallet"
        Me.Lbl_Wallet.Size = New System.Drawing.Size(43, 13)
        Me.Lbl_Wallet.TabIndex = 1458
        Me.Lbl_Wallet.Text = "Wallet"
        '
        'Lnk_Wallet
        '
        Me.Lnk_Wallet.AutoSize = True
        Me.Lnk_Wallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Wallet.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Wallet.Location = New System.Drawing.Point(145, 385)
        Me.Lnk_Wallet.Name = "Lnk_Wallet"
        Me.Lnk_Wallet.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Wallet.TabIndex = 1459
        Me.Lnk_Wallet.TabStop = True
        Me.Lnk_Wallet.Tag = "L"
        Me.Lnk_Wallet.Text = "(0)"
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
        Me.Txt_IGTF1.TabIndex = 1456
        Me.Txt_IGTF1.Tag = "A"
        Me.Txt_IGTF1.Text = "0,00"
        Me.Txt_IGTF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_OtrasRetenciones2
        '
        Me.Txt_OtrasRetenciones2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasRetenciones2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasRetenciones2.ForeColor = System.Drawing.Color.Red
        Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(473, 678)
        Me.Txt_OtrasRetenciones2.MaxLength = 15
        Me.Txt_OtrasRetenciones2.Multiline = True
        Me.Txt_OtrasRetenciones2.Name = "Txt_OtrasRetenciones2"
        Me.Txt_OtrasRetenciones2.ReadOnly = True
        Me.Txt_OtrasRetenciones2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasRetenciones2.TabIndex = 1455
        Me.Txt_OtrasRetenciones2.Tag = "D"
        Me.Txt_OtrasRetenciones2.Text = "0,00"
        Me.Txt_OtrasRetenciones2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_OtrasRetenciones2.Visible = False
        '
        'Txt_OtrasRetenciones1
        '
        Me.Txt_OtrasRetenciones1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasRetenciones1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasRetenciones1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(327, 678)
        Me.Txt_OtrasRetenciones1.MaxLength = 20
        Me.Txt_OtrasRetenciones1.Multiline = True
        Me.Txt_OtrasRetenciones1.Name = "Txt_OtrasRetenciones1"
        Me.Txt_OtrasRetenciones1.ReadOnly = True
        Me.Txt_OtrasRetenciones1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasRetenciones1.TabIndex = 1454
        Me.Txt_OtrasRetenciones1.Tag = "A"
        Me.Txt_OtrasRetenciones1.Text = "0,00"
        Me.Txt_OtrasRetenciones1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_OtrasRetenciones1.Visible = False
        '
        'Txt_OtrasRetenciones
        '
        Me.Txt_OtrasRetenciones.BackColor = System.Drawing.Color.OldLace
        Me.Txt_OtrasRetenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(181, 678)
        Me.Txt_OtrasRetenciones.MaxLength = 15
        Me.Txt_OtrasRetenciones.Multiline = True
        Me.Txt_OtrasRetenciones.Name = "Txt_OtrasRetenciones"
        Me.Txt_OtrasRetenciones.ReadOnly = True
        Me.Txt_OtrasRetenciones.Size = New System.Drawing.Size(144, 24)
        Me.Txt_OtrasRetenciones.TabIndex = 1451
        Me.Txt_OtrasRetenciones.Tag = "T"
        Me.Txt_OtrasRetenciones.Text = "0,00"
        Me.Txt_OtrasRetenciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_OtrasRetenciones.Visible = False
        '
        'Lbl_OtrasRetenciones
        '
        Me.Lbl_OtrasRetenciones.AutoSize = True
        Me.Lbl_OtrasRetenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_OtrasRetenciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(4, 685)
        Me.Lbl_OtrasRetenciones.Name = "Lbl_OtrasRetenciones"
        Me.Lbl_OtrasRetenciones.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_OtrasRetenciones.TabIndex = 1452
        Me.Lbl_OtrasRetenciones.Text = "Otras Retenciones"
        Me.Lbl_OtrasRetenciones.Visible = False
        '
        'Lnk_OtrasRetenciones
        '
        Me.Lnk_OtrasRetenciones.AutoSize = True
        Me.Lnk_OtrasRetenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_OtrasRetenciones.LinkColor = System.Drawing.Color.Red
        Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(145, 685)
        Me.Lnk_OtrasRetenciones.Name = "Lnk_OtrasRetenciones"
        Me.Lnk_OtrasRetenciones.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_OtrasRetenciones.TabIndex = 1453
        Me.Lnk_OtrasRetenciones.TabStop = True
        Me.Lnk_OtrasRetenciones.Tag = "L"
        Me.Lnk_OtrasRetenciones.Text = "(0)"
        Me.Lnk_OtrasRetenciones.Visible = False
        '
        'Txt_GiftCard2
        '
        Me.Txt_GiftCard2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_GiftCard2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GiftCard2.ForeColor = System.Drawing.Color.Red
        Me.Txt_GiftCard2.Location = New System.Drawing.Point(473, 353)
        Me.Txt_GiftCard2.MaxLength = 15
        Me.Txt_GiftCard2.Multiline = True
        Me.Txt_GiftCard2.Name = "Txt_GiftCard2"
        Me.Txt_GiftCard2.ReadOnly = True
        Me.Txt_GiftCard2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_GiftCard2.TabIndex = 1445
        Me.Txt_GiftCard2.Tag = "D"
        Me.Txt_GiftCard2.Text = "0,00"
        Me.Txt_GiftCard2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_GiftCard1
        '
        Me.Txt_GiftCard1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_GiftCard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GiftCard1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_GiftCard1.Location = New System.Drawing.Point(327, 353)
        Me.Txt_GiftCard1.MaxLength = 20
        Me.Txt_GiftCard1.Multiline = True
        Me.Txt_GiftCard1.Name = "Txt_GiftCard1"
        Me.Txt_GiftCard1.ReadOnly = True
        Me.Txt_GiftCard1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_GiftCard1.TabIndex = 1444
        Me.Txt_GiftCard1.Tag = "A"
        Me.Txt_GiftCard1.Text = "0,00"
        Me.Txt_GiftCard1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_GiftCard
        '
        Me.Txt_GiftCard.BackColor = System.Drawing.Color.OldLace
        Me.Txt_GiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GiftCard.Location = New System.Drawing.Point(181, 353)
        Me.Txt_GiftCard.MaxLength = 15
        Me.Txt_GiftCard.Multiline = True
        Me.Txt_GiftCard.Name = "Txt_GiftCard"
        Me.Txt_GiftCard.ReadOnly = True
        Me.Txt_GiftCard.Size = New System.Drawing.Size(144, 24)
        Me.Txt_GiftCard.TabIndex = 1441
        Me.Txt_GiftCard.Tag = "T"
        Me.Txt_GiftCard.Text = "0,00"
        Me.Txt_GiftCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_GiftCard
        '
        Me.Lbl_GiftCard.AutoSize = True
        Me.Lbl_GiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_GiftCard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_GiftCard.Location = New System.Drawing.Point(4, 361)
        Me.Lbl_GiftCard.Name = "Lbl_GiftCard"
        Me.Lbl_GiftCard.Size = New System.Drawing.Size(63, 13)
        Me.Lbl_GiftCard.TabIndex = 1442
        Me.Lbl_GiftCard.Text = "Gift Cards"
        '
        'Lnk_GiftCard
        '
        Me.Lnk_GiftCard.AutoSize = True
        Me.Lnk_GiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_GiftCard.LinkColor = System.Drawing.Color.Red
        Me.Lnk_GiftCard.Location = New System.Drawing.Point(145, 360)
        Me.Lnk_GiftCard.Name = "Lnk_GiftCard"
        Me.Lnk_GiftCard.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_GiftCard.TabIndex = 1443
        Me.Lnk_GiftCard.TabStop = True
        Me.Lnk_GiftCard.Tag = "L"
        Me.Lnk_GiftCard.Text = "(0)"
        '
        'Txt_Cashea1
        '
        Me.Txt_Cashea1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cashea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cashea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Cashea1.Location = New System.Drawing.Point(327, 328)
        Me.Txt_Cashea1.MaxLength = 20
        Me.Txt_Cashea1.Multiline = True
        Me.Txt_Cashea1.Name = "Txt_Cashea1"
        Me.Txt_Cashea1.ReadOnly = True
        Me.Txt_Cashea1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cashea1.TabIndex = 1436
        Me.Txt_Cashea1.Tag = "A"
        Me.Txt_Cashea1.Text = "0,00"
        Me.Txt_Cashea1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_Cashea
        '
        Me.Lnk_Cashea.AutoSize = True
        Me.Lnk_Cashea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Cashea.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Cashea.Location = New System.Drawing.Point(145, 336)
        Me.Lnk_Cashea.Name = "Lnk_Cashea"
        Me.Lnk_Cashea.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Cashea.TabIndex = 1440
        Me.Lnk_Cashea.TabStop = True
        Me.Lnk_Cashea.Tag = "L"
        Me.Lnk_Cashea.Text = "(0)"
        '
        'Txt_Cashea2
        '
        Me.Txt_Cashea2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cashea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cashea2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Cashea2.Location = New System.Drawing.Point(473, 328)
        Me.Txt_Cashea2.MaxLength = 15
        Me.Txt_Cashea2.Multiline = True
        Me.Txt_Cashea2.Name = "Txt_Cashea2"
        Me.Txt_Cashea2.ReadOnly = True
        Me.Txt_Cashea2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cashea2.TabIndex = 1439
        Me.Txt_Cashea2.Tag = "D"
        Me.Txt_Cashea2.Text = "0,00"
        Me.Txt_Cashea2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Cashea
        '
        Me.Lbl_Cashea.AutoSize = True
        Me.Lbl_Cashea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cashea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Cashea.Location = New System.Drawing.Point(4, 336)
        Me.Lbl_Cashea.Name = "Lbl_Cashea"
        Me.Lbl_Cashea.Size = New System.Drawing.Size(49, 13)
        Me.Lbl_Cashea.TabIndex = 1438
        Me.Lbl_Cashea.Text = "Cashea"
        '
        'Txt_Cashea
        '
        Me.Txt_Cashea.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Cashea.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cashea.Location = New System.Drawing.Point(181, 328)
        Me.Txt_Cashea.MaxLength = 15
        Me.Txt_Cashea.Multiline = True
        Me.Txt_Cashea.Name = "Txt_Cashea"
        Me.Txt_Cashea.ReadOnly = True
        Me.Txt_Cashea.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Cashea.TabIndex = 1437
        Me.Txt_Cashea.TabStop = False
        Me.Txt_Cashea.Tag = "T"
        Me.Txt_Cashea.Text = "0,00"
        Me.Txt_Cashea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Reintegros2
        '
        Me.Txt_Reintegros2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Reintegros2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Reintegros2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Reintegros2.Location = New System.Drawing.Point(473, 603)
        Me.Txt_Reintegros2.MaxLength = 15
        Me.Txt_Reintegros2.Multiline = True
        Me.Txt_Reintegros2.Name = "Txt_Reintegros2"
        Me.Txt_Reintegros2.ReadOnly = True
        Me.Txt_Reintegros2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Reintegros2.TabIndex = 1425
        Me.Txt_Reintegros2.Tag = "D"
        Me.Txt_Reintegros2.Text = "0,00"
        Me.Txt_Reintegros2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Reintegros1
        '
        Me.Txt_Reintegros1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Reintegros1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Reintegros1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Reintegros1.Location = New System.Drawing.Point(327, 603)
        Me.Txt_Reintegros1.MaxLength = 20
        Me.Txt_Reintegros1.Multiline = True
        Me.Txt_Reintegros1.Name = "Txt_Reintegros1"
        Me.Txt_Reintegros1.ReadOnly = True
        Me.Txt_Reintegros1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Reintegros1.TabIndex = 1424
        Me.Txt_Reintegros1.Tag = "A"
        Me.Txt_Reintegros1.Text = "0,00"
        Me.Txt_Reintegros1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Anticipo2
        '
        Me.Txt_Anticipo2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Anticipo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Anticipo2.ForeColor = System.Drawing.Color.Red
        Me.Txt_Anticipo2.Location = New System.Drawing.Point(473, 553)
        Me.Txt_Anticipo2.MaxLength = 15
        Me.Txt_Anticipo2.Multiline = True
        Me.Txt_Anticipo2.Name = "Txt_Anticipo2"
        Me.Txt_Anticipo2.ReadOnly = True
        Me.Txt_Anticipo2.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Anticipo2.TabIndex = 1419
        Me.Txt_Anticipo2.Tag = "D"
        Me.Txt_Anticipo2.Text = "0,00"
        Me.Txt_Anticipo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Anticipo1
        '
        Me.Txt_Anticipo1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Anticipo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Anticipo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_Anticipo1.Location = New System.Drawing.Point(327, 553)
        Me.Txt_Anticipo1.MaxLength = 20
        Me.Txt_Anticipo1.Multiline = True
        Me.Txt_Anticipo1.Name = "Txt_Anticipo1"
        Me.Txt_Anticipo1.ReadOnly = True
        Me.Txt_Anticipo1.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Anticipo1.TabIndex = 1418
        Me.Txt_Anticipo1.Tag = "A"
        Me.Txt_Anticipo1.Text = "0,00"
        Me.Txt_Anticipo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Reintegros
        '
        Me.Txt_Reintegros.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Reintegros.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Reintegros.Location = New System.Drawing.Point(181, 603)
        Me.Txt_Reintegros.MaxLength = 15
        Me.Txt_Reintegros.Multiline = True
        Me.Txt_Reintegros.Name = "Txt_Reintegros"
        Me.Txt_Reintegros.ReadOnly = True
        Me.Txt_Reintegros.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Reintegros.TabIndex = 1421
        Me.Txt_Reintegros.Tag = "T"
        Me.Txt_Reintegros.Text = "0,00"
        Me.Txt_Reintegros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Reintegros
        '
        Me.Lbl_Reintegros.AutoSize = True
        Me.Lbl_Reintegros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Reintegros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Reintegros.Location = New System.Drawing.Point(4, 611)
        Me.Lbl_Reintegros.Name = "Lbl_Reintegros"
        Me.Lbl_Reintegros.Size = New System.Drawing.Size(68, 13)
        Me.Lbl_Reintegros.TabIndex = 1422
        Me.Lbl_Reintegros.Text = "Reintegros"
        '
        'Txt_Anticipo
        '
        Me.Txt_Anticipo.BackColor = System.Drawing.Color.OldLace
        Me.Txt_Anticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Anticipo.Location = New System.Drawing.Point(181, 553)
        Me.Txt_Anticipo.MaxLength = 15
        Me.Txt_Anticipo.Multiline = True
        Me.Txt_Anticipo.Name = "Txt_Anticipo"
        Me.Txt_Anticipo.ReadOnly = True
        Me.Txt_Anticipo.Size = New System.Drawing.Size(144, 24)
        Me.Txt_Anticipo.TabIndex = 1415
        Me.Txt_Anticipo.Tag = "T"
        Me.Txt_Anticipo.Text = "0,00"
        Me.Txt_Anticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lnk_Reintegros
        '
        Me.Lnk_Reintegros.AutoSize = True
        Me.Lnk_Reintegros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Reintegros.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Reintegros.Location = New System.Drawing.Point(145, 611)
        Me.Lnk_Reintegros.Name = "Lnk_Reintegros"
        Me.Lnk_Reintegros.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Reintegros.TabIndex = 1423
        Me.Lnk_Reintegros.TabStop = True
        Me.Lnk_Reintegros.Tag = "L"
        Me.Lnk_Reintegros.Text = "(0)"
        '
        'Lbl_Anticipos
        '
        Me.Lbl_Anticipos.AutoSize = True
        Me.Lbl_Anticipos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Anticipos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Anticipos.Location = New System.Drawing.Point(4, 561)
        Me.Lbl_Anticipos.Name = "Lbl_Anticipos"
        Me.Lbl_Anticipos.Size = New System.Drawing.Size(124, 13)
        Me.Lbl_Anticipos.TabIndex = 1416
        Me.Lbl_Anticipos.Text = "Anticipos Generados"
        '
        'Lnk_Anticipo
        '
        Me.Lnk_Anticipo.AutoSize = True
        Me.Lnk_Anticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnk_Anticipo.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Anticipo.Location = New System.Drawing.Point(145, 560)
        Me.Lnk_Anticipo.Name = "Lnk_Anticipo"
        Me.Lnk_Anticipo.Size = New System.Drawing.Size(22, 13)
        Me.Lnk_Anticipo.TabIndex = 1417
        Me.Lnk_Anticipo.TabStop = True
        Me.Lnk_Anticipo.Tag = "L"
        Me.Lnk_Anticipo.Text = "(0)"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.Txt_TotalArqueo2)
        Me.Panel4.Controls.Add(Me.Txt_TotalArqueo1)
        Me.Panel4.Controls.Add(Me.Txt_TotalArqueoTeorico)
        Me.Panel4.Controls.Add(Me.Lbl_Total)
        Me.Panel4.Controls.Add(Me.Lbl_Comentarios)
        Me.Panel4.Controls.Add(Me.Txt_Comentarios)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.Lbl_TransferanciaEuro)
        Me.Panel4.Controls.Add(Me.Txt_transEUROS1)
        Me.Panel4.Controls.Add(Me.lnk_transEUROS)
        Me.Panel4.Controls.Add(Me.Txt_SubTotalArqueo2)
        Me.Panel4.Controls.Add(Me.Txt_SubTotalArqueo1)
        Me.Panel4.Controls.Add(Me.Txt_transEUROS2)
        Me.Panel4.Controls.Add(Me.Txt_SubTotalArqueoT)
        Me.Panel4.Controls.Add(Me.Txt_transPESOS)
        Me.Panel4.Controls.Add(Me.Lbl_SubTotal)
        Me.Panel4.Controls.Add(Me.Txt_transEUROS)
        Me.Panel4.Controls.Add(Me.lnk_transPESOS)
        Me.Panel4.Controls.Add(Me.Lbl_Cierre)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Txt_cierre)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Lbl_TransferanciaPesos)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Txt_transPESOS2)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Txt_transPESOS1)
        Me.Panel4.Location = New System.Drawing.Point(0, 78)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1009, 571)
        Me.Panel4.TabIndex = 1416
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(453, 540)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 24)
        Me.Label2.TabIndex = 1426
        Me.Label2.Text = "Positiva"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(345, 540)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 24)
        Me.Label1.TabIndex = 1425
        Me.Label1.Text = "Diferencia:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lnk_FactCont)
        Me.GroupBox2.Controls.Add(Me.Txt_TotalCierreX_Fisico)
        Me.GroupBox2.Controls.Add(Me.Lbl_TotalImpresora)
        Me.GroupBox2.Controls.Add(Me.Txt_CobradoFacturasContado)
        Me.GroupBox2.Controls.Add(Me.Lbl_FacturaContado)
        Me.GroupBox2.Controls.Add(Me.Txt_FactCredito)
        Me.GroupBox2.Controls.Add(Me.Lbl_FacturaCredito)
        Me.GroupBox2.Controls.Add(Me.lnk_FactCred)
        Me.GroupBox2.Controls.Add(Me.Txt_NotaCredito)
        Me.GroupBox2.Controls.Add(Me.lnk_nc)
        Me.GroupBox2.Controls.Add(Me.Lbl_NotaCredito)
        Me.GroupBox2.Controls.Add(Me.txt_nc1)
        Me.GroupBox2.Controls.Add(Me.txt_nc2)
        Me.GroupBox2.Controls.Add(Me.txt_fc1)
        Me.GroupBox2.Controls.Add(Me.txt_fc2)
        Me.GroupBox2.Controls.Add(Me.Txt_Retenciones)
        Me.GroupBox2.Controls.Add(Me.lnk_retenciones)
        Me.GroupBox2.Controls.Add(Me.Lbl_Retenciones)
        Me.GroupBox2.Controls.Add(Me.txt_ret1)
        Me.GroupBox2.Controls.Add(Me.txt_ret2)
        Me.GroupBox2.Location = New System.Drawing.Point(665, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(338, 154)
        Me.GroupBox2.TabIndex = 1424
        Me.GroupBox2.TabStop = False
        '
        'lnk_FactCont
        '
        Me.lnk_FactCont.AutoSize = True
        Me.lnk_FactCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_FactCont.LinkColor = System.Drawing.Color.Red
        Me.lnk_FactCont.Location = New System.Drawing.Point(138, 19)
        Me.lnk_FactCont.Name = "lnk_FactCont"
        Me.lnk_FactCont.Size = New System.Drawing.Size(22, 13)
        Me.lnk_FactCont.TabIndex = 1422
        Me.lnk_FactCont.TabStop = True
        Me.lnk_FactCont.Text = "(0)"
        '
        'Txt_TotalCierreX_Fisico
        '
        Me.Txt_TotalCierreX_Fisico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalCierreX_Fisico.BackColor = System.Drawing.Color.White
        Me.Txt_TotalCierreX_Fisico.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalCierreX_Fisico.ForeColor = System.Drawing.Color.Red
        Me.Txt_TotalCierreX_Fisico.Location = New System.Drawing.Point(177, 112)
        Me.Txt_TotalCierreX_Fisico.MaxLength = 15
        Me.Txt_TotalCierreX_Fisico.Multiline = True
        Me.Txt_TotalCierreX_Fisico.Name = "Txt_TotalCierreX_Fisico"
        Me.Txt_TotalCierreX_Fisico.ReadOnly = True
        Me.Txt_TotalCierreX_Fisico.Size = New System.Drawing.Size(144, 27)
        Me.Txt_TotalCierreX_Fisico.TabIndex = 1420
        Me.Txt_TotalCierreX_Fisico.TabStop = False
        Me.Txt_TotalCierreX_Fisico.Text = "0,00"
        Me.Txt_TotalCierreX_Fisico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_TotalImpresora
        '
        Me.Lbl_TotalImpresora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_TotalImpresora.AutoSize = True
        Me.Lbl_TotalImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TotalImpresora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_TotalImpresora.Location = New System.Drawing.Point(5, 116)
        Me.Lbl_TotalImpresora.Name = "Lbl_TotalImpresora"
        Me.Lbl_TotalImpresora.Size = New System.Drawing.Size(153, 24)
        Me.Lbl_TotalImpresora.TabIndex = 1419
        Me.Lbl_TotalImpresora.Text = "Total Teórico Z"
        '
        'Txt_CobradoFacturasContado
        '
        Me.Txt_CobradoFacturasContado.BackColor = System.Drawing.Color.White
        Me.Txt_CobradoFacturasContado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CobradoFacturasContado.Location = New System.Drawing.Point(177, 11)
        Me.Txt_CobradoFacturasContado.MaxLength = 15
        Me.Txt_CobradoFacturasContado.Multiline = True
        Me.Txt_CobradoFacturasContado.Name = "Txt_CobradoFacturasContado"
        Me.Txt_CobradoFacturasContado.ReadOnly = True
        Me.Txt_CobradoFacturasContado.Size = New System.Drawing.Size(144, 24)
        Me.Txt_CobradoFacturasContado.TabIndex = 1155
        Me.Txt_CobradoFacturasContado.TabStop = False
        Me.Txt_CobradoFacturasContado.Text = "0,00"
        Me.Txt_CobradoFacturasContado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_FacturaContado
        '
        Me.Lbl_FacturaContado.AutoSize = True
        Me.Lbl_FacturaContado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FacturaContado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_FacturaContado.Location = New System.Drawing.Point(5, 19)
        Me.Lbl_FacturaContado.Name = "Lbl_FacturaContado"
        Me.Lbl_FacturaContado.Size = New System.Drawing.Size(124, 13)
        Me.Lbl_FacturaContado.TabIndex = 1156
        Me.Lbl_FacturaContado.Text = "Facturas de contado"
        '
        'Txt_TotalArqueo2
        '
        Me.Txt_TotalArqueo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalArqueo2.BackColor = System.Drawing.Color.OldLace
        Me.Txt_TotalArqueo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalArqueo2.ForeColor = System.Drawing.Color.Red
        Me.Txt_TotalArqueo2.Location = New System.Drawing.Point(488, 506)
        Me.Txt_TotalArqueo2.MaxLength = 15
        Me.Txt_TotalArqueo2.Multiline = True
        Me.Txt_TotalArqueo2.Name = "Txt_TotalArqueo2"
        Me.Txt_TotalArqueo2.ReadOnly = True
        Me.Txt_TotalArqueo2.Size = New System.Drawing.Size(144, 27)
        Me.Txt_TotalArqueo2.TabIndex = 1420
        Me.Txt_TotalArqueo2.Text = "0,00"
        Me.Txt_TotalArqueo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_TotalArqueo1
        '
        Me.Txt_TotalArqueo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalArqueo1.BackColor = System.Drawing.Color.OldLace
        Me.Txt_TotalArqueo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalArqueo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Txt_TotalArqueo1.Location = New System.Drawing.Point(342, 506)
        Me.Txt_TotalArqueo1.MaxLength = 15
        Me.Txt_TotalArqueo1.Multiline = True
        Me.Txt_TotalArqueo1.Name = "Txt_TotalArqueo1"
        Me.Txt_TotalArqueo1.Size = New System.Drawing.Size(144, 27)
        Me.Txt_TotalArqueo1.TabIndex = 1419
        Me.Txt_TotalArqueo1.Text = "0,00"
        Me.Txt_TotalArqueo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_TotalArqueoTeorico
        '
        Me.Txt_TotalArqueoTeorico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_TotalArqueoTeorico.BackColor = System.Drawing.Color.OldLace
        Me.Txt_TotalArqueoTeorico.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TotalArqueoTeorico.Location = New System.Drawing.Point(196, 506)
        Me.Txt_TotalArqueoTeorico.MaxLength = 15
        Me.Txt_TotalArqueoTeorico.Multiline = True
        Me.Txt_TotalArqueoTeorico.Name = "Txt_TotalArqueoTeorico"
        Me.Txt_TotalArqueoTeorico.ReadOnly = True
        Me.Txt_TotalArqueoTeorico.Size = New System.Drawing.Size(144, 27)
        Me.Txt_TotalArqueoTeorico.TabIndex = 1418
        Me.Txt_TotalArqueoTeorico.TabStop = False
        Me.Txt_TotalArqueoTeorico.Text = "0,00"
        Me.Txt_TotalArqueoTeorico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Total
        '
        Me.Lbl_Total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Total.AutoSize = True
        Me.Lbl_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Total.Location = New System.Drawing.Point(18, 509)
        Me.Lbl_Total.Name = "Lbl_Total"
        Me.Lbl_Total.Size = New System.Drawing.Size(131, 24)
        Me.Lbl_Total.TabIndex = 1417
        Me.Lbl_Total.Text = "Total Arqueo"
        '
        'Lbl_Comentarios
        '
        Me.Lbl_Comentarios.AutoSize = True
        Me.Lbl_Comentarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Comentarios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Comentarios.Location = New System.Drawing.Point(660, 296)
        Me.Lbl_Comentarios.Name = "Lbl_Comentarios"
        Me.Lbl_Comentarios.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_Comentarios.TabIndex = 1416
        Me.Lbl_Comentarios.Text = "Comentarios:"
        '
        'Frm_ArqueoCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 726)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 765)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1024, 726)
        Me.Name = "Frm_ArqueoCaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cierre de caja"
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
