<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Parametrizacion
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_IdAlmacen = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarAlmacen = New System.Windows.Forms.Button()
        Me.txt_DescripcionAlm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_CodClienteContado = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarCliente = New System.Windows.Forms.Button()
        Me.Lbl_NomClienteContado = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_listaprecioSAP = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarListaPrecio = New System.Windows.Forms.Button()
        Me.Lbl_NombreListaPrecio = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_ListaPrecioMayor = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarListaPrecioMayor = New System.Windows.Forms.Button()
        Me.Lbl_NombreListaPrecioMayor = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_CodMoneda = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarMoneda = New System.Windows.Forms.Button()
        Me.Lbl_NomMoneda = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_ImpuestoBenefecio = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarImpuesto = New System.Windows.Forms.Button()
        Me.Lbl_NombreImpuestoBeneficio = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_GrpArtAjus = New System.Windows.Forms.TextBox()
        Me.Btn_BuscarGrupoArticulo = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Cbo_TiempoBloqueo = New System.Windows.Forms.ComboBox()
        Me.Btn_HabilitarBloqueo = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Chk_AutFacturarNegativo = New System.Windows.Forms.CheckBox()
        Me.Chk_AutVentasSuperiores = New System.Windows.Forms.CheckBox()
        Me.Chk_AutBusquedaArticulos = New System.Windows.Forms.CheckBox()
        Me.Chk_AutConsultaPrecios = New System.Windows.Forms.CheckBox()
        Me.Btn_HabilitarAutorizaciones = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cbo_TipoConexion = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_UrlERP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_IntervaloFechaSinc = New System.Windows.Forms.TextBox()
        Me.Btn_HabilitarERP = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Grd_Caracteristicas = New System.Windows.Forms.DataGridView()
        Me.Btn_HabilitarCaracteristicas = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Grd_Caracteristicas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Guardar, Me.ToolStripSeparator2, Me.Btn_Cancelar, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(816, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(77, 22)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(77, 22)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarGrupoArticulo)
        Me.GroupBox1.Controls.Add(Me.Txt_GrpArtAjus)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Lbl_NombreImpuestoBeneficio)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarImpuesto)
        Me.GroupBox1.Controls.Add(Me.Txt_ImpuestoBenefecio)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Lbl_NomMoneda)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarMoneda)
        Me.GroupBox1.Controls.Add(Me.Txt_CodMoneda)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Lbl_NombreListaPrecioMayor)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarListaPrecioMayor)
        Me.GroupBox1.Controls.Add(Me.Txt_ListaPrecioMayor)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Lbl_NombreListaPrecio)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarListaPrecio)
        Me.GroupBox1.Controls.Add(Me.Txt_listaprecioSAP)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Lbl_NomClienteContado)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarCliente)
        Me.GroupBox1.Controls.Add(Me.Txt_CodClienteContado)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_DescripcionAlm)
        Me.GroupBox1.Controls.Add(Me.Btn_BuscarAlmacen)
        Me.GroupBox1.Controls.Add(Me.txt_IdAlmacen)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Size = New System.Drawing.Size(800, 228)
        Me.GroupBox1.Text = "Valores por defecto"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(10, 27)
        Me.Label1.Text = "Almacén principal"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        '
        'txt_IdAlmacen
        '
        Me.txt_IdAlmacen.Location = New System.Drawing.Point(210, 24)
        Me.txt_IdAlmacen.Size = New System.Drawing.Size(110, 20)
        Me.txt_IdAlmacen.BackColor = System.Drawing.Color.White
        Me.txt_IdAlmacen.ReadOnly = True
        Me.txt_IdAlmacen.TabStop = False
        Me.txt_IdAlmacen.Name = "txt_IdAlmacen"
        Me.txt_IdAlmacen.TabIndex = 3
        '
        'Btn_BuscarAlmacen
        '
        Me.Btn_BuscarAlmacen.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarAlmacen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarAlmacen.Location = New System.Drawing.Point(322, 24)
        Me.Btn_BuscarAlmacen.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarAlmacen.UseVisualStyleBackColor = True
        Me.Btn_BuscarAlmacen.Name = "Btn_BuscarAlmacen"
        Me.Btn_BuscarAlmacen.TabIndex = 4
        '
        'txt_DescripcionAlm
        '
        Me.txt_DescripcionAlm.Location = New System.Drawing.Point(350, 24)
        Me.txt_DescripcionAlm.Size = New System.Drawing.Size(430, 20)
        Me.txt_DescripcionAlm.BackColor = System.Drawing.Color.White
        Me.txt_DescripcionAlm.ReadOnly = True
        Me.txt_DescripcionAlm.TabStop = False
        Me.txt_DescripcionAlm.Name = "txt_DescripcionAlm"
        Me.txt_DescripcionAlm.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Text = "Cliente contado"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 6
        '
        'Txt_CodClienteContado
        '
        Me.Txt_CodClienteContado.Location = New System.Drawing.Point(210, 52)
        Me.Txt_CodClienteContado.Size = New System.Drawing.Size(110, 20)
        Me.Txt_CodClienteContado.BackColor = System.Drawing.Color.White
        Me.Txt_CodClienteContado.ReadOnly = True
        Me.Txt_CodClienteContado.TabStop = False
        Me.Txt_CodClienteContado.Name = "Txt_CodClienteContado"
        Me.Txt_CodClienteContado.TabIndex = 7
        '
        'Btn_BuscarCliente
        '
        Me.Btn_BuscarCliente.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarCliente.Location = New System.Drawing.Point(322, 52)
        Me.Btn_BuscarCliente.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarCliente.UseVisualStyleBackColor = True
        Me.Btn_BuscarCliente.Name = "Btn_BuscarCliente"
        Me.Btn_BuscarCliente.TabIndex = 8
        '
        'Lbl_NomClienteContado
        '
        Me.Lbl_NomClienteContado.AutoSize = True
        Me.Lbl_NomClienteContado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NomClienteContado.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NomClienteContado.Location = New System.Drawing.Point(350, 55)
        Me.Lbl_NomClienteContado.Text = ""
        Me.Lbl_NomClienteContado.Name = "Lbl_NomClienteContado"
        Me.Lbl_NomClienteContado.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(10, 83)
        Me.Label3.Text = "Lista de precios"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 10
        '
        'Txt_listaprecioSAP
        '
        Me.Txt_listaprecioSAP.Location = New System.Drawing.Point(210, 80)
        Me.Txt_listaprecioSAP.Size = New System.Drawing.Size(110, 20)
        Me.Txt_listaprecioSAP.BackColor = System.Drawing.Color.White
        Me.Txt_listaprecioSAP.ReadOnly = True
        Me.Txt_listaprecioSAP.TabStop = False
        Me.Txt_listaprecioSAP.Name = "Txt_listaprecioSAP"
        Me.Txt_listaprecioSAP.TabIndex = 11
        '
        'Btn_BuscarListaPrecio
        '
        Me.Btn_BuscarListaPrecio.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarListaPrecio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarListaPrecio.Location = New System.Drawing.Point(322, 80)
        Me.Btn_BuscarListaPrecio.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarListaPrecio.UseVisualStyleBackColor = True
        Me.Btn_BuscarListaPrecio.Name = "Btn_BuscarListaPrecio"
        Me.Btn_BuscarListaPrecio.TabIndex = 12
        '
        'Lbl_NombreListaPrecio
        '
        Me.Lbl_NombreListaPrecio.AutoSize = True
        Me.Lbl_NombreListaPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NombreListaPrecio.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NombreListaPrecio.Location = New System.Drawing.Point(350, 83)
        Me.Lbl_NombreListaPrecio.Text = ""
        Me.Lbl_NombreListaPrecio.Name = "Lbl_NombreListaPrecio"
        Me.Lbl_NombreListaPrecio.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(10, 111)
        Me.Label4.Text = "Lista de precios al mayor"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 14
        '
        'Txt_ListaPrecioMayor
        '
        Me.Txt_ListaPrecioMayor.Location = New System.Drawing.Point(210, 108)
        Me.Txt_ListaPrecioMayor.Size = New System.Drawing.Size(110, 20)
        Me.Txt_ListaPrecioMayor.BackColor = System.Drawing.Color.White
        Me.Txt_ListaPrecioMayor.ReadOnly = True
        Me.Txt_ListaPrecioMayor.TabStop = False
        Me.Txt_ListaPrecioMayor.Name = "Txt_ListaPrecioMayor"
        Me.Txt_ListaPrecioMayor.TabIndex = 15
        '
        'Btn_BuscarListaPrecioMayor
        '
        Me.Btn_BuscarListaPrecioMayor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarListaPrecioMayor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarListaPrecioMayor.Location = New System.Drawing.Point(322, 108)
        Me.Btn_BuscarListaPrecioMayor.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarListaPrecioMayor.UseVisualStyleBackColor = True
        Me.Btn_BuscarListaPrecioMayor.Name = "Btn_BuscarListaPrecioMayor"
        Me.Btn_BuscarListaPrecioMayor.TabIndex = 16
        '
        'Lbl_NombreListaPrecioMayor
        '
        Me.Lbl_NombreListaPrecioMayor.AutoSize = True
        Me.Lbl_NombreListaPrecioMayor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NombreListaPrecioMayor.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NombreListaPrecioMayor.Location = New System.Drawing.Point(350, 111)
        Me.Lbl_NombreListaPrecioMayor.Text = ""
        Me.Lbl_NombreListaPrecioMayor.Name = "Lbl_NombreListaPrecioMayor"
        Me.Lbl_NombreListaPrecioMayor.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(10, 139)
        Me.Label5.Text = "Moneda"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 18
        '
        'Txt_CodMoneda
        '
        Me.Txt_CodMoneda.Location = New System.Drawing.Point(210, 136)
        Me.Txt_CodMoneda.Size = New System.Drawing.Size(110, 20)
        Me.Txt_CodMoneda.BackColor = System.Drawing.Color.White
        Me.Txt_CodMoneda.ReadOnly = True
        Me.Txt_CodMoneda.TabStop = False
        Me.Txt_CodMoneda.Name = "Txt_CodMoneda"
        Me.Txt_CodMoneda.TabIndex = 19
        '
        'Btn_BuscarMoneda
        '
        Me.Btn_BuscarMoneda.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarMoneda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarMoneda.Location = New System.Drawing.Point(322, 136)
        Me.Btn_BuscarMoneda.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarMoneda.UseVisualStyleBackColor = True
        Me.Btn_BuscarMoneda.Name = "Btn_BuscarMoneda"
        Me.Btn_BuscarMoneda.TabIndex = 20
        '
        'Lbl_NomMoneda
        '
        Me.Lbl_NomMoneda.AutoSize = True
        Me.Lbl_NomMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NomMoneda.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NomMoneda.Location = New System.Drawing.Point(350, 139)
        Me.Lbl_NomMoneda.Text = ""
        Me.Lbl_NomMoneda.Name = "Lbl_NomMoneda"
        Me.Lbl_NomMoneda.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(10, 167)
        Me.Label6.Text = "Impuesto beneficio pago electrónico"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 22
        '
        'Txt_ImpuestoBenefecio
        '
        Me.Txt_ImpuestoBenefecio.Location = New System.Drawing.Point(210, 164)
        Me.Txt_ImpuestoBenefecio.Size = New System.Drawing.Size(110, 20)
        Me.Txt_ImpuestoBenefecio.BackColor = System.Drawing.Color.White
        Me.Txt_ImpuestoBenefecio.ReadOnly = True
        Me.Txt_ImpuestoBenefecio.TabStop = False
        Me.Txt_ImpuestoBenefecio.Name = "Txt_ImpuestoBenefecio"
        Me.Txt_ImpuestoBenefecio.TabIndex = 23
        '
        'Btn_BuscarImpuesto
        '
        Me.Btn_BuscarImpuesto.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarImpuesto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarImpuesto.Location = New System.Drawing.Point(322, 164)
        Me.Btn_BuscarImpuesto.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarImpuesto.UseVisualStyleBackColor = True
        Me.Btn_BuscarImpuesto.Name = "Btn_BuscarImpuesto"
        Me.Btn_BuscarImpuesto.TabIndex = 24
        '
        'Lbl_NombreImpuestoBeneficio
        '
        Me.Lbl_NombreImpuestoBeneficio.AutoSize = True
        Me.Lbl_NombreImpuestoBeneficio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NombreImpuestoBeneficio.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbl_NombreImpuestoBeneficio.Location = New System.Drawing.Point(350, 167)
        Me.Lbl_NombreImpuestoBeneficio.Text = ""
        Me.Lbl_NombreImpuestoBeneficio.Name = "Lbl_NombreImpuestoBeneficio"
        Me.Lbl_NombreImpuestoBeneficio.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(10, 195)
        Me.Label7.Text = "Grupo de artículos para ajustes"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 26
        '
        'Txt_GrpArtAjus
        '
        Me.Txt_GrpArtAjus.Location = New System.Drawing.Point(210, 192)
        Me.Txt_GrpArtAjus.Size = New System.Drawing.Size(110, 20)
        Me.Txt_GrpArtAjus.BackColor = System.Drawing.Color.White
        Me.Txt_GrpArtAjus.ReadOnly = True
        Me.Txt_GrpArtAjus.TabStop = False
        Me.Txt_GrpArtAjus.Name = "Txt_GrpArtAjus"
        Me.Txt_GrpArtAjus.TabIndex = 27
        '
        'Btn_BuscarGrupoArticulo
        '
        Me.Btn_BuscarGrupoArticulo.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarGrupoArticulo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarGrupoArticulo.Location = New System.Drawing.Point(322, 192)
        Me.Btn_BuscarGrupoArticulo.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarGrupoArticulo.UseVisualStyleBackColor = True
        Me.Btn_BuscarGrupoArticulo.Name = "Btn_BuscarGrupoArticulo"
        Me.Btn_BuscarGrupoArticulo.TabIndex = 28
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_HabilitarBloqueo)
        Me.GroupBox2.Controls.Add(Me.Cbo_TiempoBloqueo)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 266)
        Me.GroupBox2.Size = New System.Drawing.Size(260, 58)
        Me.GroupBox2.Text = "Tiempo de bloqueo (minutos)"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 29
        '
        'Cbo_TiempoBloqueo
        '
        Me.Cbo_TiempoBloqueo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TiempoBloqueo.Enabled = False
        Me.Cbo_TiempoBloqueo.FormattingEnabled = True
        Me.Cbo_TiempoBloqueo.Location = New System.Drawing.Point(10, 24)
        Me.Cbo_TiempoBloqueo.Size = New System.Drawing.Size(120, 21)
        Me.Cbo_TiempoBloqueo.Name = "Cbo_TiempoBloqueo"
        Me.Cbo_TiempoBloqueo.TabIndex = 30
        '
        'Btn_HabilitarBloqueo
        '
        Me.Btn_HabilitarBloqueo.Location = New System.Drawing.Point(150, 23)
        Me.Btn_HabilitarBloqueo.Size = New System.Drawing.Size(100, 23)
        Me.Btn_HabilitarBloqueo.Text = "Modificar"
        Me.Btn_HabilitarBloqueo.UseVisualStyleBackColor = True
        Me.Btn_HabilitarBloqueo.Name = "Btn_HabilitarBloqueo"
        Me.Btn_HabilitarBloqueo.TabIndex = 31
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Btn_HabilitarAutorizaciones)
        Me.GroupBox3.Controls.Add(Me.Chk_AutConsultaPrecios)
        Me.GroupBox3.Controls.Add(Me.Chk_AutBusquedaArticulos)
        Me.GroupBox3.Controls.Add(Me.Chk_AutVentasSuperiores)
        Me.GroupBox3.Controls.Add(Me.Chk_AutFacturarNegativo)
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 330)
        Me.GroupBox3.Size = New System.Drawing.Size(260, 150)
        Me.GroupBox3.Text = "Autorizaciones de usuarios"
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 32
        '
        'Chk_AutFacturarNegativo
        '
        Me.Chk_AutFacturarNegativo.AutoSize = True
        Me.Chk_AutFacturarNegativo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Chk_AutFacturarNegativo.Location = New System.Drawing.Point(10, 22)
        Me.Chk_AutFacturarNegativo.Text = "Facturar en negativo"
        Me.Chk_AutFacturarNegativo.UseVisualStyleBackColor = True
        Me.Chk_AutFacturarNegativo.Name = "Chk_AutFacturarNegativo"
        Me.Chk_AutFacturarNegativo.TabIndex = 33
        '
        'Chk_AutVentasSuperiores
        '
        Me.Chk_AutVentasSuperiores.AutoSize = True
        Me.Chk_AutVentasSuperiores.ForeColor = System.Drawing.Color.DarkBlue
        Me.Chk_AutVentasSuperiores.Location = New System.Drawing.Point(10, 45)
        Me.Chk_AutVentasSuperiores.Text = "Ventas superiores al límite"
        Me.Chk_AutVentasSuperiores.UseVisualStyleBackColor = True
        Me.Chk_AutVentasSuperiores.Name = "Chk_AutVentasSuperiores"
        Me.Chk_AutVentasSuperiores.TabIndex = 34
        '
        'Chk_AutBusquedaArticulos
        '
        Me.Chk_AutBusquedaArticulos.AutoSize = True
        Me.Chk_AutBusquedaArticulos.ForeColor = System.Drawing.Color.DarkBlue
        Me.Chk_AutBusquedaArticulos.Location = New System.Drawing.Point(10, 68)
        Me.Chk_AutBusquedaArticulos.Text = "Búsqueda de artículos"
        Me.Chk_AutBusquedaArticulos.UseVisualStyleBackColor = True
        Me.Chk_AutBusquedaArticulos.Name = "Chk_AutBusquedaArticulos"
        Me.Chk_AutBusquedaArticulos.TabIndex = 35
        '
        'Chk_AutConsultaPrecios
        '
        Me.Chk_AutConsultaPrecios.AutoSize = True
        Me.Chk_AutConsultaPrecios.ForeColor = System.Drawing.Color.DarkBlue
        Me.Chk_AutConsultaPrecios.Location = New System.Drawing.Point(10, 91)
        Me.Chk_AutConsultaPrecios.Text = "Consulta de precios"
        Me.Chk_AutConsultaPrecios.UseVisualStyleBackColor = True
        Me.Chk_AutConsultaPrecios.Name = "Chk_AutConsultaPrecios"
        Me.Chk_AutConsultaPrecios.TabIndex = 36
        '
        'Btn_HabilitarAutorizaciones
        '
        Me.Btn_HabilitarAutorizaciones.Location = New System.Drawing.Point(150, 117)
        Me.Btn_HabilitarAutorizaciones.Size = New System.Drawing.Size(100, 23)
        Me.Btn_HabilitarAutorizaciones.Text = "Modificar"
        Me.Btn_HabilitarAutorizaciones.UseVisualStyleBackColor = True
        Me.Btn_HabilitarAutorizaciones.Name = "Btn_HabilitarAutorizaciones"
        Me.Btn_HabilitarAutorizaciones.TabIndex = 37
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Btn_HabilitarERP)
        Me.GroupBox4.Controls.Add(Me.Txt_IntervaloFechaSinc)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Txt_UrlERP)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Cbo_TipoConexion)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 486)
        Me.GroupBox4.Size = New System.Drawing.Size(260, 136)
        Me.GroupBox4.Text = "Configuración ERP"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabIndex = 38
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(10, 25)
        Me.Label8.Text = "Conexión"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 39
        '
        'Cbo_TipoConexion
        '
        Me.Cbo_TipoConexion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_TipoConexion.Enabled = False
        Me.Cbo_TipoConexion.FormattingEnabled = True
        Me.Cbo_TipoConexion.Location = New System.Drawing.Point(90, 22)
        Me.Cbo_TipoConexion.Size = New System.Drawing.Size(160, 21)
        Me.Cbo_TipoConexion.Name = "Cbo_TipoConexion"
        Me.Cbo_TipoConexion.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(10, 52)
        Me.Label9.Text = "URL"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 41
        '
        'Txt_UrlERP
        '
        Me.Txt_UrlERP.Enabled = False
        Me.Txt_UrlERP.Location = New System.Drawing.Point(90, 49)
        Me.Txt_UrlERP.Size = New System.Drawing.Size(160, 20)
        Me.Txt_UrlERP.Name = "Txt_UrlERP"
        Me.Txt_UrlERP.TabIndex = 42
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(10, 79)
        Me.Label10.Text = "Días sincronización"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 43
        '
        'Txt_IntervaloFechaSinc
        '
        Me.Txt_IntervaloFechaSinc.Enabled = False
        Me.Txt_IntervaloFechaSinc.Location = New System.Drawing.Point(120, 76)
        Me.Txt_IntervaloFechaSinc.Size = New System.Drawing.Size(60, 20)
        Me.Txt_IntervaloFechaSinc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_IntervaloFechaSinc.Name = "Txt_IntervaloFechaSinc"
        Me.Txt_IntervaloFechaSinc.TabIndex = 44
        '
        'Btn_HabilitarERP
        '
        Me.Btn_HabilitarERP.Location = New System.Drawing.Point(150, 104)
        Me.Btn_HabilitarERP.Size = New System.Drawing.Size(100, 23)
        Me.Btn_HabilitarERP.Text = "Modificar"
        Me.Btn_HabilitarERP.UseVisualStyleBackColor = True
        Me.Btn_HabilitarERP.Name = "Btn_HabilitarERP"
        Me.Btn_HabilitarERP.TabIndex = 45
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_HabilitarCaracteristicas)
        Me.GroupBox5.Controls.Add(Me.Grd_Caracteristicas)
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox5.Location = New System.Drawing.Point(276, 266)
        Me.GroupBox5.Size = New System.Drawing.Size(532, 356)
        Me.GroupBox5.Text = "Características"
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 46
        '
        'Grd_Caracteristicas
        '
        Me.Grd_Caracteristicas.AllowUserToAddRows = False
        Me.Grd_Caracteristicas.AllowUserToDeleteRows = False
        Me.Grd_Caracteristicas.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Caracteristicas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Caracteristicas.Location = New System.Drawing.Point(8, 20)
        Me.Grd_Caracteristicas.MultiSelect = False
        Me.Grd_Caracteristicas.ReadOnly = True
        Me.Grd_Caracteristicas.Size = New System.Drawing.Size(516, 296)
        Me.Grd_Caracteristicas.Name = "Grd_Caracteristicas"
        Me.Grd_Caracteristicas.TabIndex = 47
        '
        'Btn_HabilitarCaracteristicas
        '
        Me.Btn_HabilitarCaracteristicas.Location = New System.Drawing.Point(424, 324)
        Me.Btn_HabilitarCaracteristicas.Size = New System.Drawing.Size(100, 23)
        Me.Btn_HabilitarCaracteristicas.Text = "Modificar"
        Me.Btn_HabilitarCaracteristicas.UseVisualStyleBackColor = True
        Me.Btn_HabilitarCaracteristicas.Name = "Btn_HabilitarCaracteristicas"
        Me.Btn_HabilitarCaracteristicas.TabIndex = 48
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 630)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(816, 17)
        Me.Mensaje.TabIndex = 49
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
        'Frm_Parametrizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(816, 647)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Parametrizacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametrizaciones"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.Grd_Caracteristicas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_IdAlmacen As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarAlmacen As System.Windows.Forms.Button
    Friend WithEvents txt_DescripcionAlm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_CodClienteContado As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarCliente As System.Windows.Forms.Button
    Friend WithEvents Lbl_NomClienteContado As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_listaprecioSAP As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarListaPrecio As System.Windows.Forms.Button
    Friend WithEvents Lbl_NombreListaPrecio As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_ListaPrecioMayor As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarListaPrecioMayor As System.Windows.Forms.Button
    Friend WithEvents Lbl_NombreListaPrecioMayor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_CodMoneda As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarMoneda As System.Windows.Forms.Button
    Friend WithEvents Lbl_NomMoneda As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_ImpuestoBenefecio As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarImpuesto As System.Windows.Forms.Button
    Friend WithEvents Lbl_NombreImpuestoBeneficio As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_GrpArtAjus As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BuscarGrupoArticulo As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cbo_TiempoBloqueo As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_HabilitarBloqueo As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_AutFacturarNegativo As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AutVentasSuperiores As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AutBusquedaArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AutConsultaPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_HabilitarAutorizaciones As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Cbo_TipoConexion As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_UrlERP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_IntervaloFechaSinc As System.Windows.Forms.TextBox
    Friend WithEvents Btn_HabilitarERP As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Grd_Caracteristicas As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_HabilitarCaracteristicas As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
End Class
