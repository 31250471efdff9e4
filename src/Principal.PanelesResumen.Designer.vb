Partial Class Principal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPanelesResumen()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.grd_vista2.ReadOnly = True
        Me.grd_vista2.RowHeadersWidth = 51
        Me.grd_vista2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd_vista2.Size = New System.Drawing.Size(474, 330)
        Me.grd_vista2.TabIndex = 37
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Lbl_MontoFacturaPromedio)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Lbl_IGTF_Usd)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Lbl_TotalVentasUsd)
        Me.Panel3.Controls.Add(Me.Lbl_CobrosTransf_Usd)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Lbl_IGTF)
        Me.Panel3.Controls.Add(Me.LblIGTFBS)
        Me.Panel3.Controls.Add(Me.Lbl_IGTF_CobrosBs)
        Me.Panel3.Controls.Add(Me.LblIGTFUSD)
        Me.Panel3.Controls.Add(Me.Lbl_IGTF_CobrosUsd)
        Me.Panel3.Controls.Add(Me.Lbl_CobrosCOP)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Lbl_MontoFacturaMasAlta)
        Me.Panel3.Controls.Add(Me.Lbl_FacturaMasAlta)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Lbl_Operaciones)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Lbl_ArticulosVendidos)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Lbl_CobrosUsd)
        Me.Panel3.Controls.Add(Me.Lbl_TotalCobroBs)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.PictureBox8)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Lbl_TotalVentas)
        Me.Panel3.Controls.Add(Me.PictureBox9)
        Me.Panel3.Location = New System.Drawing.Point(15, 158)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1267, 155)
        Me.Panel3.TabIndex = 35
        '
        'Lbl_MontoFacturaPromedio
        '
        Me.Lbl_MontoFacturaPromedio.AutoSize = True
        Me.Lbl_MontoFacturaPromedio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_MontoFacturaPromedio.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_MontoFacturaPromedio.Location = New System.Drawing.Point(1113, 101)
        Me.Lbl_MontoFacturaPromedio.Name = "Lbl_MontoFacturaPromedio"
        Me.Lbl_MontoFacturaPromedio.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_MontoFacturaPromedio.TabIndex = 55
        Me.Lbl_MontoFacturaPromedio.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(1015, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 15)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "Tickect promedio:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(104, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 15)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "IGTF Usd:"
        '
        'Lbl_IGTF_Usd
        '
        Me.Lbl_IGTF_Usd.AutoSize = True
        Me.Lbl_IGTF_Usd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IGTF_Usd.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_IGTF_Usd.Location = New System.Drawing.Point(166, 104)
        Me.Lbl_IGTF_Usd.Name = "Lbl_IGTF_Usd"
        Me.Lbl_IGTF_Usd.Size = New System.Drawing.Size(40, 20)
        Me.Lbl_IGTF_Usd.TabIndex = 52
        Me.Lbl_IGTF_Usd.Text = "0,00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(104, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Usd:"
        '
        'Lbl_TotalVentasUsd
        '
        Me.Lbl_TotalVentasUsd.AutoSize = True
        Me.Lbl_TotalVentasUsd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TotalVentasUsd.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_TotalVentasUsd.Location = New System.Drawing.Point(143, 58)
        Me.Lbl_TotalVentasUsd.Name = "Lbl_TotalVentasUsd"
        Me.Lbl_TotalVentasUsd.Size = New System.Drawing.Size(40, 20)
        Me.Lbl_TotalVentasUsd.TabIndex = 50
        Me.Lbl_TotalVentasUsd.Text = "0,00"
        '
        'Lbl_CobrosTransf_Usd
        '
        Me.Lbl_CobrosTransf_Usd.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_CobrosTransf_Usd.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_CobrosTransf_Usd.Location = New System.Drawing.Point(781, 71)
        Me.Lbl_CobrosTransf_Usd.Name = "Lbl_CobrosTransf_Usd"
        Me.Lbl_CobrosTransf_Usd.Size = New System.Drawing.Size(157, 28)
        Me.Lbl_CobrosTransf_Usd.TabIndex = 38
        Me.Lbl_CobrosTransf_Usd.Text = "0,00"
        Me.Lbl_CobrosTransf_Usd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(104, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 15)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "IGTF:"
        '
        'Lbl_IGTF
        '
        Me.Lbl_IGTF.AutoSize = True
        Me.Lbl_IGTF.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IGTF.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_IGTF.Location = New System.Drawing.Point(143, 81)
        Me.Lbl_IGTF.Name = "Lbl_IGTF"
        Me.Lbl_IGTF.Size = New System.Drawing.Size(40, 20)
        Me.Lbl_IGTF.TabIndex = 48
        Me.Lbl_IGTF.Text = "0,00"
        '
        'LblIGTFBS
        '
        Me.LblIGTFBS.AutoSize = True
        Me.LblIGTFBS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIGTFBS.ForeColor = System.Drawing.Color.Gray
        Me.LblIGTFBS.Location = New System.Drawing.Point(413, 63)
        Me.LblIGTFBS.Name = "LblIGTFBS"
        Me.LblIGTFBS.Size = New System.Drawing.Size(33, 15)
        Me.LblIGTFBS.TabIndex = 47
        Me.LblIGTFBS.Text = "IGTF:"
        '
        'Lbl_IGTF_CobrosBs
        '
        Me.Lbl_IGTF_CobrosBs.AutoSize = True
        Me.Lbl_IGTF_CobrosBs.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IGTF_CobrosBs.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_IGTF_CobrosBs.Location = New System.Drawing.Point(452, 59)
        Me.Lbl_IGTF_CobrosBs.Name = "Lbl_IGTF_CobrosBs"
        Me.Lbl_IGTF_CobrosBs.Size = New System.Drawing.Size(40, 20)
        Me.Lbl_IGTF_CobrosBs.TabIndex = 45
        Me.Lbl_IGTF_CobrosBs.Text = "0,00"
        '
        'LblIGTFUSD
        '
        Me.LblIGTFUSD.AutoSize = True
        Me.LblIGTFUSD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIGTFUSD.ForeColor = System.Drawing.Color.Gray
        Me.LblIGTFUSD.Location = New System.Drawing.Point(703, 106)
        Me.LblIGTFUSD.Name = "LblIGTFUSD"
        Me.LblIGTFUSD.Size = New System.Drawing.Size(33, 15)
        Me.LblIGTFUSD.TabIndex = 44
        Me.LblIGTFUSD.Text = "IGTF:"
        '
        'Lbl_IGTF_CobrosUsd
        '
        Me.Lbl_IGTF_CobrosUsd.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IGTF_CobrosUsd.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_IGTF_CobrosUsd.Location = New System.Drawing.Point(781, 97)
        Me.Lbl_IGTF_CobrosUsd.Name = "Lbl_IGTF_CobrosUsd"
        Me.Lbl_IGTF_CobrosUsd.Size = New System.Drawing.Size(157, 28)
        Me.Lbl_IGTF_CobrosUsd.TabIndex = 43
        Me.Lbl_IGTF_CobrosUsd.Text = "0,00"
        Me.Lbl_IGTF_CobrosUsd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_CobrosCOP
        '
        Me.Lbl_CobrosCOP.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_CobrosCOP.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_CobrosCOP.Location = New System.Drawing.Point(781, 45)
        Me.Lbl_CobrosCOP.Name = "Lbl_CobrosCOP"
        Me.Lbl_CobrosCOP.Size = New System.Drawing.Size(157, 28)
        Me.Lbl_CobrosCOP.TabIndex = 42
        Me.Lbl_CobrosCOP.Text = "0,00"
        Me.Lbl_CobrosCOP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(703, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 15)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Efectivo COP:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(702, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 15)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Transferencia:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(703, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 15)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Efectivo $:"
        '
        'Lbl_MontoFacturaMasAlta
        '
        Me.Lbl_MontoFacturaMasAlta.AutoSize = True
        Me.Lbl_MontoFacturaMasAlta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_MontoFacturaMasAlta.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_MontoFacturaMasAlta.Location = New System.Drawing.Point(1022, 76)
        Me.Lbl_MontoFacturaMasAlta.Name = "Lbl_MontoFacturaMasAlta"
        Me.Lbl_MontoFacturaMasAlta.Size = New System.Drawing.Size(0, 15)
        Me.Lbl_MontoFacturaMasAlta.TabIndex = 36
        '
        'Lbl_FacturaMasAlta
        '
        Me.Lbl_FacturaMasAlta.AutoSize = True
        Me.Lbl_FacturaMasAlta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FacturaMasAlta.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_FacturaMasAlta.Location = New System.Drawing.Point(1110, 59)
        Me.Lbl_FacturaMasAlta.Name = "Lbl_FacturaMasAlta"
        Me.Lbl_FacturaMasAlta.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_FacturaMasAlta.TabIndex = 15
        Me.Lbl_FacturaMasAlta.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(1015, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Factura más alta:"
        '
        'Lbl_Operaciones
        '
        Me.Lbl_Operaciones.AutoSize = True
        Me.Lbl_Operaciones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Operaciones.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_Operaciones.Location = New System.Drawing.Point(179, 130)
        Me.Lbl_Operaciones.Name = "Lbl_Operaciones"
        Me.Lbl_Operaciones.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_Operaciones.TabIndex = 13
        Me.Lbl_Operaciones.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(104, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 15)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Operaciones:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(1013, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 21)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Articulos vendidos"
        '
        'Lbl_ArticulosVendidos
        '
        Me.Lbl_ArticulosVendidos.AutoSize = True
        Me.Lbl_ArticulosVendidos.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_ArticulosVendidos.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_ArticulosVendidos.Location = New System.Drawing.Point(1013, 29)
        Me.Lbl_ArticulosVendidos.Name = "Lbl_ArticulosVendidos"
        Me.Lbl_ArticulosVendidos.Size = New System.Drawing.Size(24, 28)
        Me.Lbl_ArticulosVendidos.TabIndex = 11
        Me.Lbl_ArticulosVendidos.Text = "0"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.CarritoAzul
        Me.PictureBox6.Location = New System.Drawing.Point(944, 9)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(56, 49)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 8
        Me.PictureBox6.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(702, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(136, 21)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Total Cobrado OM"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(412, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 21)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Total Cobrado BS"
        '
        'Lbl_CobrosUsd
        '
        Me.Lbl_CobrosUsd.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_CobrosUsd.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_CobrosUsd.Location = New System.Drawing.Point(781, 20)
        Me.Lbl_CobrosUsd.Name = "Lbl_CobrosUsd"
        Me.Lbl_CobrosUsd.Size = New System.Drawing.Size(157, 28)
        Me.Lbl_CobrosUsd.TabIndex = 7
        Me.Lbl_CobrosUsd.Text = "0,00"
        Me.Lbl_CobrosUsd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_TotalCobroBs
        '
        Me.Lbl_TotalCobroBs.AutoSize = True
        Me.Lbl_TotalCobroBs.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_TotalCobroBs.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_TotalCobroBs.Location = New System.Drawing.Point(412, 27)
        Me.Lbl_TotalCobroBs.Name = "Lbl_TotalCobroBs"
        Me.Lbl_TotalCobroBs.Size = New System.Drawing.Size(53, 28)
        Me.Lbl_TotalCobroBs.TabIndex = 7
        Me.Lbl_TotalCobroBs.Text = "0,00"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.Dolar3
        Me.PictureBox7.Location = New System.Drawing.Point(641, 9)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(56, 49)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 4
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.Transferencia3
        Me.PictureBox8.Location = New System.Drawing.Point(343, 9)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(56, 49)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(102, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 21)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Total Ventas"
        '
        'Lbl_TotalVentas
        '
        Me.Lbl_TotalVentas.AutoSize = True
        Me.Lbl_TotalVentas.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_TotalVentas.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_TotalVentas.Location = New System.Drawing.Point(102, 27)
        Me.Lbl_TotalVentas.Name = "Lbl_TotalVentas"
        Me.Lbl_TotalVentas.Size = New System.Drawing.Size(53, 28)
        Me.Lbl_TotalVentas.TabIndex = 3
        Me.Lbl_TotalVentas.Text = "0,00"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.Reporte
        Me.PictureBox9.Location = New System.Drawing.Point(33, 9)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(56, 49)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 0
        Me.PictureBox9.TabStop = False
        '
        'panel2
        '
        Me.panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panel2.Controls.Add(Me.Lbl_DescArt_Mas_Vendido)
        Me.panel2.Controls.Add(Me.label8)
        Me.panel2.Controls.Add(Me.Lbl_CantidadOperaciones)
        Me.panel2.Controls.Add(Me.pictureBox5)
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.label4)
        Me.panel2.Controls.Add(Me.Lbl_CodArt_Mas_Vendido)
        Me.panel2.Controls.Add(Me.Lbl_PiezasDevueltas)
        Me.panel2.Controls.Add(Me.pictureBox4)
        Me.panel2.Controls.Add(Me.pictureBox3)
        Me.panel2.Controls.Add(Me.label2)
        Me.panel2.Controls.Add(Me.Lbl_PiezasVendidas)
        Me.panel2.Controls.Add(Me.pictureBox2)
        Me.panel2.Location = New System.Drawing.Point(15, 158)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1267, 155)
        Me.panel2.TabIndex = 35
        '
        'Lbl_DescArt_Mas_Vendido
        '
        Me.Lbl_DescArt_Mas_Vendido.AutoSize = True
        Me.Lbl_DescArt_Mas_Vendido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_DescArt_Mas_Vendido.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_DescArt_Mas_Vendido.Location = New System.Drawing.Point(718, 77)
        Me.Lbl_DescArt_Mas_Vendido.Name = "Lbl_DescArt_Mas_Vendido"
        Me.Lbl_DescArt_Mas_Vendido.Size = New System.Drawing.Size(14, 15)
        Me.Lbl_DescArt_Mas_Vendido.TabIndex = 15
        Me.Lbl_DescArt_Mas_Vendido.Text = "0"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.label8.ForeColor = System.Drawing.Color.Gray
        Me.label8.Location = New System.Drawing.Point(1019, 28)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(181, 21)
        Me.label8.TabIndex = 10
        Me.label8.Text = "Cantidad de operaciones"
        '
        'Lbl_CantidadOperaciones
        '
        Me.Lbl_CantidadOperaciones.AutoSize = True
        Me.Lbl_CantidadOperaciones.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_CantidadOperaciones.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_CantidadOperaciones.Location = New System.Drawing.Point(1019, 48)
        Me.Lbl_CantidadOperaciones.Name = "Lbl_CantidadOperaciones"
        Me.Lbl_CantidadOperaciones.Size = New System.Drawing.Size(24, 28)
        Me.Lbl_CantidadOperaciones.TabIndex = 11
        Me.Lbl_CantidadOperaciones.Text = "0"
        '
        'pictureBox5
        '
        Me.pictureBox5.Image = My.Resources.Resources.CarritoAzul
        Me.pictureBox5.Location = New System.Drawing.Point(950, 26)
        Me.pictureBox5.Name = "pictureBox5"
        Me.pictureBox5.Size = New System.Drawing.Size(56, 49)
        Me.pictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox5.TabIndex = 8
        Me.pictureBox5.TabStop = False
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.label6.ForeColor = System.Drawing.Color.Gray
        Me.label6.Location = New System.Drawing.Point(714, 28)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(157, 21)
        Me.label6.TabIndex = 6
        Me.label6.Text = "Articulo más vendido"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.label4.ForeColor = System.Drawing.Color.Gray
        Me.label4.Location = New System.Drawing.Point(412, 28)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(123, 21)
        Me.label4.TabIndex = 6
        Me.label4.Text = "Piezas devueltas"
        '
        'Lbl_CodArt_Mas_Vendido
        '
        Me.Lbl_CodArt_Mas_Vendido.AutoSize = True
        Me.Lbl_CodArt_Mas_Vendido.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_CodArt_Mas_Vendido.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_CodArt_Mas_Vendido.Location = New System.Drawing.Point(714, 48)
        Me.Lbl_CodArt_Mas_Vendido.Name = "Lbl_CodArt_Mas_Vendido"
        Me.Lbl_CodArt_Mas_Vendido.Size = New System.Drawing.Size(24, 28)
        Me.Lbl_CodArt_Mas_Vendido.TabIndex = 7
        Me.Lbl_CodArt_Mas_Vendido.Text = "0"
        '
        'Lbl_PiezasDevueltas
        '
        Me.Lbl_PiezasDevueltas.AutoSize = True
        Me.Lbl_PiezasDevueltas.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_PiezasDevueltas.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_PiezasDevueltas.Location = New System.Drawing.Point(412, 48)
        Me.Lbl_PiezasDevueltas.Name = "Lbl_PiezasDevueltas"
        Me.Lbl_PiezasDevueltas.Size = New System.Drawing.Size(53, 28)
        Me.Lbl_PiezasDevueltas.TabIndex = 7
        Me.Lbl_PiezasDevueltas.Text = "0,00"
        '
        'pictureBox4
        '
        Me.pictureBox4.Image = My.Resources.Resources.Dolar3
        Me.pictureBox4.Location = New System.Drawing.Point(641, 26)
        Me.pictureBox4.Name = "pictureBox4"
        Me.pictureBox4.Size = New System.Drawing.Size(56, 49)
        Me.pictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox4.TabIndex = 4
        Me.pictureBox4.TabStop = False
        '
        'pictureBox3
        '
        Me.pictureBox3.Image = My.Resources.Resources.Transferencia3
        Me.pictureBox3.Location = New System.Drawing.Point(343, 26)
        Me.pictureBox3.Name = "pictureBox3"
        Me.pictureBox3.Size = New System.Drawing.Size(56, 49)
        Me.pictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox3.TabIndex = 4
        Me.pictureBox3.TabStop = False
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.label2.ForeColor = System.Drawing.Color.Gray
        Me.label2.Location = New System.Drawing.Point(123, 28)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(119, 21)
        Me.label2.TabIndex = 2
        Me.label2.Text = "Piezas vendidas"
        '
        'Lbl_PiezasVendidas
        '
        Me.Lbl_PiezasVendidas.AutoSize = True
        Me.Lbl_PiezasVendidas.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_PiezasVendidas.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_PiezasVendidas.Location = New System.Drawing.Point(123, 48)
        Me.Lbl_PiezasVendidas.Name = "Lbl_PiezasVendidas"
        Me.Lbl_PiezasVendidas.Size = New System.Drawing.Size(53, 28)
        Me.Lbl_PiezasVendidas.TabIndex = 3
        Me.Lbl_PiezasVendidas.Text = "0,00"
        '
        'pictureBox2
        '
        Me.pictureBox2.Image = My.Resources.Resources.Reporte
        Me.pictureBox2.Location = New System.Drawing.Point(54, 26)
        Me.pictureBox2.Name = "pictureBox2"
        Me.pictureBox2.Size = New System.Drawing.Size(56, 49)
        Me.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox2.TabIndex = 0
        Me.pictureBox2.TabStop = False
        '
        'Mensaje
        '
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 684)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1298, 22)
        Me.Mensaje.TabIndex = 32
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 17)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.SubItemsExpandWidth = 14
        Me.ButtonItem10.Text = "Pasar datos a historico"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.SubItemsExpandWidth = 14
        Me.ButtonItem33.Text = "Desconectar usuarios"
        '
        'Mnu_consultacierregeneral
        '
        Me.Mnu_consultacierregeneral.Name = "Mnu_consultacierregeneral"
        Me.Mnu_consultacierregeneral.Size = New System.Drawing.Size(300, 22)
        Me.Mnu_consultacierregeneral.Text = "&Consulta cierre general"
        '
        'Mnu_LV
        '
        Me.Mnu_LV.Name = "Mnu_LV"
        Me.Mnu_LV.Size = New System.Drawing.Size(300, 22)
        Me.Mnu_LV.Text = "&Libro de ventas I.V.A"
        '
        'ButtonItem44
        '
        Me.ButtonItem44.Name = "ButtonItem44"
        Me.ButtonItem44.Text = "New Item"
        '
        'ButtonItem45
        '
        Me.ButtonItem45.Name = "ButtonItem45"
        Me.ButtonItem45.Text = "New Item"
        '
        'ButtonItem46
        '
        Me.ButtonItem46.Name = "ButtonItem46"
        Me.ButtonItem46.Text = "New Item"
        '
        'ButtonItem47
        '
        Me.ButtonItem47.Name = "ButtonItem47"
        Me.ButtonItem47.Text = "New Item"
        '
        'TimerNotificacionCambioPrecios
        '
        Me.TimerNotificacionCambioPrecios.Interval = 5000
        '
        'TimerParametrizaciones
        '
        Me.TimerParametrizaciones.Interval = 5000
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1298, 729)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BottomPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 718)
        Me.Name = "Principal"
        Me.Text = "Punto de Venta NORVALOR POS ONE (BackOffice)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.BottomPanel.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_vista1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonControl1.PerformLayout()
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        CType(Me.grd_vista2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
