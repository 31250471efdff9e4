<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ComprobantesIVA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ComprobantesIVA))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Guardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Anular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Lbl_Estatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_NumDocumento = New System.Windows.Forms.TextBox()
        Me.Lbl_Codigo = New System.Windows.Forms.Label()
        Me.Lbl_NomProvedor = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Txt_CodProveedor = New System.Windows.Forms.TextBox()
        Me.Txt_total = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_comentario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_BuscarComprobante = New System.Windows.Forms.Button()
        Me.Btn_Provedor = New System.Windows.Forms.Button()
        Me.Grd_Comprobante = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DP_FechaComprobante = New System.Windows.Forms.DateTimePicker()
        Me.ContextMenuPrincipal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCancelar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAnular = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemImprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_Rif = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txt_Direccion = New System.Windows.Forms.TextBox()
        Me.Txt_NombreProveedor = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Correo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Retencion = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_Exento = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_IVA = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_BaseImponible = New System.Windows.Forms.TextBox()
        Me.Grd_Documentos = New System.Windows.Forms.DataGridView()
        Me.Txt_MotivoAnulacion = New System.Windows.Forms.TextBox()
        Me.Lbl_MotivoAnulacion = New System.Windows.Forms.Label()
        Me.Lbl_FechaAnulacion = New System.Windows.Forms.Label()
        Me.DP_FechaAnulacion = New System.Windows.Forms.DateTimePicker()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Mensaje.SuspendLayout()
        CType(Me.Grd_Comprobante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPrincipal.SuspendLayout()
        CType(Me.Grd_Documentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.Btn_Guardar, Me.ToolStripSeparator3, Me.Btn_Cancelar, Me.ToolStripSeparator5, Me.Btn_Anular, Me.ToolStripSeparator4, Me.Btn_Imprimir, Me.ToolStripSeparator28, Me.ToolStripLabel1, Me.Lbl_Estatus, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 27)
        Me.ToolStrip1.TabIndex = 42
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Guardar
        '
        Me.Btn_Guardar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Guardar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Guardar.Name = "Btn_Guardar"
        Me.Btn_Guardar.Size = New System.Drawing.Size(77, 24)
        Me.Btn_Guardar.Text = "Guardar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Anular
        '
        Me.Btn_Anular.Enabled = False
        Me.Btn_Anular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Anular.Image = My.Resources.Resources.Alerta2
        Me.Btn_Anular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Anular.Name = "Btn_Anular"
        Me.Btn_Anular.Size = New System.Drawing.Size(68, 24)
        Me.Btn_Anular.Text = "Anular"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Enabled = False
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 24)
        Me.ToolStripLabel1.Text = "Estatus: "
        '
        'Lbl_Estatus
        '
        Me.Lbl_Estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Estatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Estatus.Name = "Lbl_Estatus"
        Me.Lbl_Estatus.Size = New System.Drawing.Size(123, 24)
        Me.Lbl_Estatus.Text = "Nuevo Comprobante"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'Txt_NumDocumento
        '
        Me.Txt_NumDocumento.BackColor = System.Drawing.Color.Silver
        Me.Txt_NumDocumento.Enabled = False
        Me.Txt_NumDocumento.Location = New System.Drawing.Point(100, 36)
        Me.Txt_NumDocumento.MaxLength = 15
        Me.Txt_NumDocumento.Name = "Txt_NumDocumento"
        Me.Txt_NumDocumento.ReadOnly = True
        Me.Txt_NumDocumento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_NumDocumento.TabIndex = 198
        '
        'Lbl_Codigo
        '
        Me.Lbl_Codigo.AutoSize = True
        Me.Lbl_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_Codigo.Location = New System.Drawing.Point(10, 40)
        Me.Lbl_Codigo.Name = "Lbl_Codigo"
        Me.Lbl_Codigo.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_Codigo.TabIndex = 196
        Me.Lbl_Codigo.Text = "N° Comprobante"
        '
        'Lbl_NomProvedor
        '
        Me.Lbl_NomProvedor.AutoSize = True
        Me.Lbl_NomProvedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_NomProvedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_NomProvedor.Location = New System.Drawing.Point(10, 61)
        Me.Lbl_NomProvedor.Name = "Lbl_NomProvedor"
        Me.Lbl_NomProvedor.Size = New System.Drawing.Size(56, 13)
        Me.Lbl_NomProvedor.TabIndex = 202
        Me.Lbl_NomProvedor.Text = "Proveedor"
        Me.Lbl_NomProvedor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator2, Me.ToolStripLabel3, Me.ToolStripSeparator1, Me.ToolStripLabel4, Me.ToolStripSeparator12, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.ToolStripLabel5, Me.ToolStripSeparator10, Me.ToolStripLabel2, Me.ToolStripSeparator16, Me.ToolStripLabel6, Me.ToolStripSeparator11, Me.ToolStripLabel8, Me.ToolStripSeparator9})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 676)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(1013, 25)
        Me.BindingNavigator1.TabIndex = 305
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel3.Text = "F2:&Guardar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel4.Text = "F3:&Cancelar"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripLabel7.Text = "F4:&Anular"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel5.Text = "F5:&Duplicar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel2.Text = "F6:&Imprimir"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripLabel6.Text = "F7:&Buscar Doc."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel8.Text = "Esc:&Salir"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 459)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(1013, 17)
        Me.Mensaje.TabIndex = 309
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
        'Txt_CodProveedor
        '
        Me.Txt_CodProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_CodProveedor.Enabled = False
        Me.Txt_CodProveedor.Location = New System.Drawing.Point(100, 57)
        Me.Txt_CodProveedor.MaxLength = 15
        Me.Txt_CodProveedor.Name = "Txt_CodProveedor"
        Me.Txt_CodProveedor.ReadOnly = True
        Me.Txt_CodProveedor.Size = New System.Drawing.Size(120, 20)
        Me.Txt_CodProveedor.TabIndex = 313
        '
        'Txt_total
        '
        Me.Txt_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_total.BackColor = System.Drawing.Color.White
        Me.Txt_total.Enabled = False
        Me.Txt_total.Location = New System.Drawing.Point(888, 627)
        Me.Txt_total.Name = "Txt_total"
        Me.Txt_total.ReadOnly = True
        Me.Txt_total.Size = New System.Drawing.Size(120, 20)
        Me.Txt_total.TabIndex = 317
        Me.Txt_total.Text = "0.00"
        Me.Txt_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(779, 631)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_comentario
        '
        Me.Txt_comentario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_comentario.BackColor = System.Drawing.Color.White
        Me.Txt_comentario.Location = New System.Drawing.Point(76, 543)
        Me.Txt_comentario.MaxLength = 255
        Me.Txt_comentario.Multiline = True
        Me.Txt_comentario.Name = "Txt_comentario"
        Me.Txt_comentario.Size = New System.Drawing.Size(309, 83)
        Me.Txt_comentario.TabIndex = 307
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 546)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 320
        Me.Label4.Text = "Comentario"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_BuscarComprobante
        '
        Me.Btn_BuscarComprobante.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BuscarComprobante.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_BuscarComprobante.Location = New System.Drawing.Point(220, 35)
        Me.Btn_BuscarComprobante.Name = "Btn_BuscarComprobante"
        Me.Btn_BuscarComprobante.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BuscarComprobante.TabIndex = 321
        Me.Btn_BuscarComprobante.UseVisualStyleBackColor = True
        '
        'Btn_Provedor
        '
        Me.Btn_Provedor.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_Provedor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Provedor.Location = New System.Drawing.Point(220, 56)
        Me.Btn_Provedor.Name = "Btn_Provedor"
        Me.Btn_Provedor.Size = New System.Drawing.Size(20, 19)
        Me.Btn_Provedor.TabIndex = 322
        Me.Btn_Provedor.UseVisualStyleBackColor = True
        '
        'Grd_Comprobante
        '
        Me.Grd_Comprobante.AllowUserToAddRows = False
        Me.Grd_Comprobante.AllowUserToDeleteRows = False
        Me.Grd_Comprobante.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Comprobante.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Comprobante.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Comprobante.Location = New System.Drawing.Point(3, 356)
        Me.Grd_Comprobante.Name = "Grd_Comprobante"
        Me.Grd_Comprobante.ReadOnly = True
        Me.Grd_Comprobante.Size = New System.Drawing.Size(1006, 181)
        Me.Grd_Comprobante.TabIndex = 324
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(843, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 393
        Me.Label2.Text = "Fecha"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DP_FechaComprobante
        '
        Me.DP_FechaComprobante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DP_FechaComprobante.Enabled = False
        Me.DP_FechaComprobante.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_FechaComprobante.Location = New System.Drawing.Point(885, 36)
        Me.DP_FechaComprobante.Name = "DP_FechaComprobante"
        Me.DP_FechaComprobante.Size = New System.Drawing.Size(123, 20)
        Me.DP_FechaComprobante.TabIndex = 390
        '
        'ContextMenuPrincipal
        '
        Me.ContextMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemGuardar, Me.ToolStripSeparator13, Me.MenuItemCancelar, Me.ToolStripSeparator14, Me.MenuItemAnular, Me.ToolStripSeparator17, Me.MenuItemImprimir, Me.ToolStripSeparator20})
        Me.ContextMenuPrincipal.Name = "ContextMenuStrip1"
        Me.ContextMenuPrincipal.Size = New System.Drawing.Size(150, 116)
        '
        'MenuItemGuardar
        '
        Me.MenuItemGuardar.Image = My.Resources.Resources.Guardar2
        Me.MenuItemGuardar.Name = "MenuItemGuardar"
        Me.MenuItemGuardar.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemGuardar.Text = "[F2] | Guardar "
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(146, 6)
        '
        'MenuItemCancelar
        '
        Me.MenuItemCancelar.Image = My.Resources.Resources.Cancelar
        Me.MenuItemCancelar.Name = "MenuItemCancelar"
        Me.MenuItemCancelar.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemCancelar.Text = "[F3] | Cancelar"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(146, 6)
        '
        'MenuItemAnular
        '
        Me.MenuItemAnular.Image = My.Resources.Resources.Alerta2
        Me.MenuItemAnular.Name = "MenuItemAnular"
        Me.MenuItemAnular.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemAnular.Text = "[F4] | Anular"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(146, 6)
        '
        'MenuItemImprimir
        '
        Me.MenuItemImprimir.Image = My.Resources.Resources.Reimprimir
        Me.MenuItemImprimir.Name = "MenuItemImprimir"
        Me.MenuItemImprimir.Size = New System.Drawing.Size(149, 22)
        Me.MenuItemImprimir.Text = "[F6] | Imprimir"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(146, 6)
        '
        'Txt_Rif
        '
        Me.Txt_Rif.BackColor = System.Drawing.Color.Silver
        Me.Txt_Rif.Enabled = False
        Me.Txt_Rif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_Rif.Location = New System.Drawing.Point(100, 78)
        Me.Txt_Rif.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Rif.MaxLength = 12
        Me.Txt_Rif.Name = "Txt_Rif"
        Me.Txt_Rif.ShortcutsEnabled = False
        Me.Txt_Rif.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Rif.TabIndex = 1068
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(10, 123)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 1075
        Me.Label22.Text = "Dirección"
        '
        'Txt_Direccion
        '
        Me.Txt_Direccion.BackColor = System.Drawing.Color.Silver
        Me.Txt_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Direccion.Enabled = False
        Me.Txt_Direccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_Direccion.Location = New System.Drawing.Point(100, 120)
        Me.Txt_Direccion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Direccion.MaxLength = 254
        Me.Txt_Direccion.Multiline = True
        Me.Txt_Direccion.Name = "Txt_Direccion"
        Me.Txt_Direccion.ShortcutsEnabled = False
        Me.Txt_Direccion.Size = New System.Drawing.Size(249, 45)
        Me.Txt_Direccion.TabIndex = 1070
        '
        'Txt_NombreProveedor
        '
        Me.Txt_NombreProveedor.BackColor = System.Drawing.Color.Silver
        Me.Txt_NombreProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_NombreProveedor.Enabled = False
        Me.Txt_NombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_NombreProveedor.Location = New System.Drawing.Point(100, 99)
        Me.Txt_NombreProveedor.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_NombreProveedor.MaxLength = 100
        Me.Txt_NombreProveedor.Name = "Txt_NombreProveedor"
        Me.Txt_NombreProveedor.Size = New System.Drawing.Size(249, 20)
        Me.Txt_NombreProveedor.TabIndex = 1069
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(10, 102)
        Me.Label19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 1073
        Me.Label19.Text = "Nombre"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(10, 169)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 1076
        Me.Label13.Text = "E-Mail"
        '
        'Txt_Correo
        '
        Me.Txt_Correo.BackColor = System.Drawing.Color.Silver
        Me.Txt_Correo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Correo.Enabled = False
        Me.Txt_Correo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Txt_Correo.Location = New System.Drawing.Point(100, 166)
        Me.Txt_Correo.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Txt_Correo.MaxLength = 100
        Me.Txt_Correo.Name = "Txt_Correo"
        Me.Txt_Correo.ShortcutsEnabled = False
        Me.Txt_Correo.Size = New System.Drawing.Size(249, 20)
        Me.Txt_Correo.TabIndex = 1072
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 84)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 1077
        Me.Label3.Text = "Rif"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(779, 610)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 1090
        Me.Label5.Text = "Retención"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Retencion
        '
        Me.Txt_Retencion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Retencion.BackColor = System.Drawing.Color.White
        Me.Txt_Retencion.Enabled = False
        Me.Txt_Retencion.Location = New System.Drawing.Point(888, 606)
        Me.Txt_Retencion.Name = "Txt_Retencion"
        Me.Txt_Retencion.ReadOnly = True
        Me.Txt_Retencion.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Retencion.TabIndex = 1089
        Me.Txt_Retencion.Text = "0,00"
        Me.Txt_Retencion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(779, 589)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 1088
        Me.Label17.Text = "Exento"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Exento
        '
        Me.Txt_Exento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Exento.BackColor = System.Drawing.Color.White
        Me.Txt_Exento.Enabled = False
        Me.Txt_Exento.Location = New System.Drawing.Point(888, 585)
        Me.Txt_Exento.Name = "Txt_Exento"
        Me.Txt_Exento.ReadOnly = True
        Me.Txt_Exento.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Exento.TabIndex = 1087
        Me.Txt_Exento.Text = "0,00"
        Me.Txt_Exento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(779, 568)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 1086
        Me.Label15.Text = "Impuestos (IVA)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_IVA
        '
        Me.Txt_IVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_IVA.BackColor = System.Drawing.Color.White
        Me.Txt_IVA.Enabled = False
        Me.Txt_IVA.Location = New System.Drawing.Point(888, 564)
        Me.Txt_IVA.Name = "Txt_IVA"
        Me.Txt_IVA.ReadOnly = True
        Me.Txt_IVA.Size = New System.Drawing.Size(120, 20)
        Me.Txt_IVA.TabIndex = 1085
        Me.Txt_IVA.Text = "0,00"
        Me.Txt_IVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(779, 547)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 1084
        Me.Label10.Text = "Base Imponible"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_BaseImponible
        '
        Me.Txt_BaseImponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_BaseImponible.BackColor = System.Drawing.Color.White
        Me.Txt_BaseImponible.Enabled = False
        Me.Txt_BaseImponible.Location = New System.Drawing.Point(888, 543)
        Me.Txt_BaseImponible.Name = "Txt_BaseImponible"
        Me.Txt_BaseImponible.ReadOnly = True
        Me.Txt_BaseImponible.Size = New System.Drawing.Size(120, 20)
        Me.Txt_BaseImponible.TabIndex = 1083
        Me.Txt_BaseImponible.Text = "0,00"
        Me.Txt_BaseImponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grd_Documentos
        '
        Me.Grd_Documentos.AllowUserToAddRows = False
        Me.Grd_Documentos.AllowUserToDeleteRows = False
        Me.Grd_Documentos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd_Documentos.BackgroundColor = System.Drawing.Color.White
        Me.Grd_Documentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Documentos.Location = New System.Drawing.Point(3, 193)
        Me.Grd_Documentos.Name = "Grd_Documentos"
        Me.Grd_Documentos.Size = New System.Drawing.Size(1006, 157)
        Me.Grd_Documentos.TabIndex = 1091
        '
        'Txt_MotivoAnulacion
        '
        Me.Txt_MotivoAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_MotivoAnulacion.BackColor = System.Drawing.Color.White
        Me.Txt_MotivoAnulacion.Enabled = False
        Me.Txt_MotivoAnulacion.Location = New System.Drawing.Point(487, 565)
        Me.Txt_MotivoAnulacion.MaxLength = 255
        Me.Txt_MotivoAnulacion.Multiline = True
        Me.Txt_MotivoAnulacion.Name = "Txt_MotivoAnulacion"
        Me.Txt_MotivoAnulacion.Size = New System.Drawing.Size(175, 49)
        Me.Txt_MotivoAnulacion.TabIndex = 1092
        Me.Txt_MotivoAnulacion.Visible = False
        '
        'Lbl_MotivoAnulacion
        '
        Me.Lbl_MotivoAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_MotivoAnulacion.AutoSize = True
        Me.Lbl_MotivoAnulacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_MotivoAnulacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_MotivoAnulacion.Location = New System.Drawing.Point(393, 570)
        Me.Lbl_MotivoAnulacion.Name = "Lbl_MotivoAnulacion"
        Me.Lbl_MotivoAnulacion.Size = New System.Drawing.Size(88, 13)
        Me.Lbl_MotivoAnulacion.TabIndex = 1093
        Me.Lbl_MotivoAnulacion.Text = "Motivo Anulación"
        Me.Lbl_MotivoAnulacion.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lbl_MotivoAnulacion.Visible = False
        '
        'Lbl_FechaAnulacion
        '
        Me.Lbl_FechaAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_FechaAnulacion.AutoSize = True
        Me.Lbl_FechaAnulacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_FechaAnulacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_FechaAnulacion.Location = New System.Drawing.Point(393, 547)
        Me.Lbl_FechaAnulacion.Name = "Lbl_FechaAnulacion"
        Me.Lbl_FechaAnulacion.Size = New System.Drawing.Size(85, 13)
        Me.Lbl_FechaAnulacion.TabIndex = 1095
        Me.Lbl_FechaAnulacion.Text = "Fecha Anulación"
        Me.Lbl_FechaAnulacion.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lbl_FechaAnulacion.Visible = False
        '
        'DP_FechaAnulacion
        '
        Me.DP_FechaAnulacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DP_FechaAnulacion.Enabled = False
        Me.DP_FechaAnulacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DP_FechaAnulacion.Location = New System.Drawing.Point(539, 543)
        Me.DP_FechaAnulacion.Name = "DP_FechaAnulacion"
        Me.DP_FechaAnulacion.Size = New System.Drawing.Size(123, 20)
        Me.DP_FechaAnulacion.TabIndex = 1094
        Me.DP_FechaAnulacion.Visible = False
        '
        'Frm_ComprobantesIVA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 701)
        Me.ContextMenuStrip = Me.ContextMenuPrincipal
        Me.Controls.Add(Me.Lbl_FechaAnulacion)
        Me.Controls.Add(Me.DP_FechaAnulacion)
        Me.Controls.Add(Me.Txt_MotivoAnulacion)
        Me.Controls.Add(Me.Lbl_MotivoAnulacion)
        Me.Controls.Add(Me.Grd_Documentos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Retencion)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Txt_Exento)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Txt_IVA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Txt_BaseImponible)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Rif)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Txt_Direccion)
        Me.Controls.Add(Me.Txt_NombreProveedor)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt_Correo)
        Me.Controls.Add(Me.Txt_comentario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DP_FechaComprobante)
        Me.Controls.Add(Me.Grd_Comprobante)
        Me.Controls.Add(Me.Btn_Provedor)
        Me.Controls.Add(Me.Btn_BuscarComprobante)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_total)
        Me.Controls.Add(Me.Txt_CodProveedor)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Lbl_NomProvedor)
        Me.Controls.Add(Me.Txt_NumDocumento)
        Me.Controls.Add(Me.Lbl_Codigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Mensaje)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(675, 540)
        Me.Name = "Frm_ComprobantesIVA"
        Me.Text = "Comprobantes Retención IVA"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        CType(Me.Grd_Comprobante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPrincipal.ResumeLayout(False)
        CType(Me.Grd_Documentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Anular As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_NumDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Codigo As System.Windows.Forms.Label
    Friend WithEvents Lbl_NomProvedor As System.Windows.Forms.Label
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Txt_CodProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Txt_total As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_comentario As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_BuscarComprobante As System.Windows.Forms.Button
    Friend WithEvents Btn_Provedor As System.Windows.Forms.Button
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Grd_Comprobante As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DP_FechaComprobante As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbl_Estatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuPrincipal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemGuardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemAnular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemCancelar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_Rif As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Direccion As System.Windows.Forms.TextBox
    Friend WithEvents Txt_NombreProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Correo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Retencion As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_Exento As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_IVA As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_BaseImponible As System.Windows.Forms.TextBox
    Friend WithEvents Grd_Documentos As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_MotivoAnulacion As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_MotivoAnulacion As System.Windows.Forms.Label
    Friend WithEvents Lbl_FechaAnulacion As System.Windows.Forms.Label
    Friend WithEvents DP_FechaAnulacion As System.Windows.Forms.DateTimePicker
End Class
