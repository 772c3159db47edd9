Partial Class FrmOC
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOC))
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ReqCompra = New System.Windows.Forms.CheckBox()
        Me.NombreC = New System.Windows.Forms.ComboBox()
        Me.Responsable = New System.Windows.Forms.ComboBox()
        Me.DatosClienteEnvio = New System.Windows.Forms.TextBox()
        Me.DatosCliente = New System.Windows.Forms.TextBox()
        Me.btnCatPlanta = New System.Windows.Forms.PictureBox()
        Me.btnCatResponsable = New System.Windows.Forms.PictureBox()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Linea = New System.Windows.Forms.TextBox()
        Me.TotalProd = New System.Windows.Forms.TextBox()
        Me.Revision = New System.Windows.Forms.TextBox()
        Me.UDM = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.NoParte = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSum = New System.Windows.Forms.Button()
        Me.Retrabajo = New System.Windows.Forms.TextBox()
        Me.OcCompra = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Embarcado = New System.Windows.Forms.TextBox()
        Me.CantFinal = New System.Windows.Forms.TextBox()
        Me.Scrap = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Lotes = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Disponible = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PiezasOrd = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Condiciones = New System.Windows.Forms.TextBox()
        Me.MetodoEnvio = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FechaEnt = New System.Windows.Forms.DateTimePicker()
        Me.FechaReq = New System.Windows.Forms.DateTimePicker()
        Me.FechaOC = New System.Windows.Forms.DateTimePicker()
        Me.FechaCapt = New System.Windows.Forms.DateTimePicker()
        Me.POInt = New System.Windows.Forms.CheckBox()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.BtnGrabar = New System.Windows.Forms.Button()
        Me.ActTotal = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnPOInt = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SucursalCteEnvio = New System.Windows.Forms.ComboBox()
        Me.BtnPOCamb = New System.Windows.Forms.PictureBox()
        Me.btnPathPDF = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PrcIva = New System.Windows.Forms.ComboBox()
        Me.Moneda = New System.Windows.Forms.ComboBox()
        Me.SucursalCte = New System.Windows.Forms.ComboBox()
        Me.Estatus = New System.Windows.Forms.ComboBox()
        Me.CboBusOC = New System.Windows.Forms.ComboBox()
        Me.Planta = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PDF = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.IVA = New System.Windows.Forms.TextBox()
        Me.Gastos = New System.Windows.Forms.TextBox()
        Me.SubTotal = New System.Windows.Forms.TextBox()
        Me.NoWO = New System.Windows.Forms.TextBox()
        Me.DescripcionP = New System.Windows.Forms.TextBox()
        Me.NoPO = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.NoReg = New System.Windows.Forms.TextBox()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelMain.SuspendLayout()
        CType(Me.btnCatPlanta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatResponsable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnPOCamb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPathPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMain.Controls.Add(Me.Label27)
        Me.PanelMain.Controls.Add(Me.ReqCompra)
        Me.PanelMain.Controls.Add(Me.NombreC)
        Me.PanelMain.Controls.Add(Me.Responsable)
        Me.PanelMain.Controls.Add(Me.DatosClienteEnvio)
        Me.PanelMain.Controls.Add(Me.DatosCliente)
        Me.PanelMain.Controls.Add(Me.btnCatPlanta)
        Me.PanelMain.Controls.Add(Me.btnCatResponsable)
        Me.PanelMain.Controls.Add(Me.btnDel)
        Me.PanelMain.Controls.Add(Me.btnAdd)
        Me.PanelMain.Controls.Add(Me.Linea)
        Me.PanelMain.Controls.Add(Me.TotalProd)
        Me.PanelMain.Controls.Add(Me.Revision)
        Me.PanelMain.Controls.Add(Me.UDM)
        Me.PanelMain.Controls.Add(Me.Precio)
        Me.PanelMain.Controls.Add(Me.Label33)
        Me.PanelMain.Controls.Add(Me.Cantidad)
        Me.PanelMain.Controls.Add(Me.Label31)
        Me.PanelMain.Controls.Add(Me.Descripcion)
        Me.PanelMain.Controls.Add(Me.Label36)
        Me.PanelMain.Controls.Add(Me.Label35)
        Me.PanelMain.Controls.Add(Me.Label28)
        Me.PanelMain.Controls.Add(Me.Label29)
        Me.PanelMain.Controls.Add(Me.Label30)
        Me.PanelMain.Controls.Add(Me.Label32)
        Me.PanelMain.Controls.Add(Me.NoParte)
        Me.PanelMain.Controls.Add(Me.Panel4)
        Me.PanelMain.Controls.Add(Me.BtnSum)
        Me.PanelMain.Controls.Add(Me.Retrabajo)
        Me.PanelMain.Controls.Add(Me.OcCompra)
        Me.PanelMain.Controls.Add(Me.Label25)
        Me.PanelMain.Controls.Add(Me.Embarcado)
        Me.PanelMain.Controls.Add(Me.CantFinal)
        Me.PanelMain.Controls.Add(Me.Scrap)
        Me.PanelMain.Controls.Add(Me.Label26)
        Me.PanelMain.Controls.Add(Me.Label22)
        Me.PanelMain.Controls.Add(Me.Label24)
        Me.PanelMain.Controls.Add(Me.Lotes)
        Me.PanelMain.Controls.Add(Me.Label40)
        Me.PanelMain.Controls.Add(Me.Disponible)
        Me.PanelMain.Controls.Add(Me.Label23)
        Me.PanelMain.Controls.Add(Me.DGV)
        Me.PanelMain.Controls.Add(Me.PiezasOrd)
        Me.PanelMain.Controls.Add(Me.Label39)
        Me.PanelMain.Controls.Add(Me.Total)
        Me.PanelMain.Controls.Add(Me.Label20)
        Me.PanelMain.Controls.Add(Me.btnImprimir)
        Me.PanelMain.Controls.Add(Me.Panel3)
        Me.PanelMain.Controls.Add(Me.Condiciones)
        Me.PanelMain.Controls.Add(Me.MetodoEnvio)
        Me.PanelMain.Controls.Add(Me.Label14)
        Me.PanelMain.Controls.Add(Me.Label10)
        Me.PanelMain.Controls.Add(Me.FechaEnt)
        Me.PanelMain.Controls.Add(Me.FechaReq)
        Me.PanelMain.Controls.Add(Me.FechaOC)
        Me.PanelMain.Controls.Add(Me.FechaCapt)
        Me.PanelMain.Controls.Add(Me.POInt)
        Me.PanelMain.Controls.Add(Me.BtnEliminar)
        Me.PanelMain.Controls.Add(Me.BtnGrabar)
        Me.PanelMain.Controls.Add(Me.ActTotal)
        Me.PanelMain.Controls.Add(Me.BtnNuevo)
        Me.PanelMain.Controls.Add(Me.BtnPOInt)
        Me.PanelMain.Controls.Add(Me.Panel2)
        Me.PanelMain.Controls.Add(Me.Panel1)
        Me.PanelMain.Controls.Add(Me.SucursalCteEnvio)
        Me.PanelMain.Controls.Add(Me.BtnPOCamb)
        Me.PanelMain.Controls.Add(Me.btnPathPDF)
        Me.PanelMain.Controls.Add(Me.Label16)
        Me.PanelMain.Controls.Add(Me.Label15)
        Me.PanelMain.Controls.Add(Me.Label21)
        Me.PanelMain.Controls.Add(Me.Label12)
        Me.PanelMain.Controls.Add(Me.PrcIva)
        Me.PanelMain.Controls.Add(Me.Moneda)
        Me.PanelMain.Controls.Add(Me.SucursalCte)
        Me.PanelMain.Controls.Add(Me.Estatus)
        Me.PanelMain.Controls.Add(Me.CboBusOC)
        Me.PanelMain.Controls.Add(Me.Planta)
        Me.PanelMain.Controls.Add(Me.Label9)
        Me.PanelMain.Controls.Add(Me.Label11)
        Me.PanelMain.Controls.Add(Me.Label8)
        Me.PanelMain.Controls.Add(Me.Label13)
        Me.PanelMain.Controls.Add(Me.PDF)
        Me.PanelMain.Controls.Add(Me.Label34)
        Me.PanelMain.Controls.Add(Me.Label7)
        Me.PanelMain.Controls.Add(Me.Label6)
        Me.PanelMain.Controls.Add(Me.Label4)
        Me.PanelMain.Controls.Add(Me.Label3)
        Me.PanelMain.Controls.Add(Me.IVA)
        Me.PanelMain.Controls.Add(Me.Gastos)
        Me.PanelMain.Controls.Add(Me.SubTotal)
        Me.PanelMain.Controls.Add(Me.NoWO)
        Me.PanelMain.Controls.Add(Me.DescripcionP)
        Me.PanelMain.Controls.Add(Me.NoPO)
        Me.PanelMain.Controls.Add(Me.Label19)
        Me.PanelMain.Controls.Add(Me.Label18)
        Me.PanelMain.Controls.Add(Me.Label17)
        Me.PanelMain.Controls.Add(Me.Label2)
        Me.PanelMain.Controls.Add(Me.Label1)
        Me.PanelMain.Controls.Add(Me.Label5)
        Me.PanelMain.Controls.Add(Me.PanelBarraTitulo)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1143, 800)
        Me.PanelMain.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Location = New System.Drawing.Point(1022, 293)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(117, 16)
        Me.Label27.TabIndex = 871
        Me.Label27.Text = "<F6 Editar Detalle >"
        '
        'ReqCompra
        '
        Me.ReqCompra.AutoSize = True
        Me.ReqCompra.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ReqCompra.Font = New System.Drawing.Font("Century Gothic", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReqCompra.Location = New System.Drawing.Point(293, 747)
        Me.ReqCompra.Name = "ReqCompra"
        Me.ReqCompra.Size = New System.Drawing.Size(162, 20)
        Me.ReqCompra.TabIndex = 860
        Me.ReqCompra.Text = "Requiere Compra Mat.:"
        Me.ReqCompra.UseVisualStyleBackColor = True
        '
        'NombreC
        '
        Me.NombreC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.NombreC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NombreC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreC.FormattingEnabled = True
        Me.NombreC.Location = New System.Drawing.Point(73, 166)
        Me.NombreC.Name = "NombreC"
        Me.NombreC.Size = New System.Drawing.Size(308, 24)
        Me.NombreC.TabIndex = 15
        '
        'Responsable
        '
        Me.Responsable.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Responsable.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Responsable.Enabled = False
        Me.Responsable.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Responsable.FormattingEnabled = True
        Me.Responsable.Location = New System.Drawing.Point(582, 39)
        Me.Responsable.Name = "Responsable"
        Me.Responsable.Size = New System.Drawing.Size(149, 24)
        Me.Responsable.TabIndex = 4
        '
        'DatosClienteEnvio
        '
        Me.DatosClienteEnvio.BackColor = System.Drawing.SystemColors.Window
        Me.DatosClienteEnvio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DatosClienteEnvio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatosClienteEnvio.ForeColor = System.Drawing.Color.Black
        Me.DatosClienteEnvio.Location = New System.Drawing.Point(447, 222)
        Me.DatosClienteEnvio.Multiline = True
        Me.DatosClienteEnvio.Name = "DatosClienteEnvio"
        Me.DatosClienteEnvio.ReadOnly = True
        Me.DatosClienteEnvio.Size = New System.Drawing.Size(308, 64)
        Me.DatosClienteEnvio.TabIndex = 19
        Me.DatosClienteEnvio.Tag = "Datos de Envio"
        '
        'DatosCliente
        '
        Me.DatosCliente.BackColor = System.Drawing.SystemColors.Window
        Me.DatosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DatosCliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatosCliente.ForeColor = System.Drawing.Color.Black
        Me.DatosCliente.Location = New System.Drawing.Point(73, 222)
        Me.DatosCliente.Multiline = True
        Me.DatosCliente.Name = "DatosCliente"
        Me.DatosCliente.ReadOnly = True
        Me.DatosCliente.Size = New System.Drawing.Size(308, 64)
        Me.DatosCliente.TabIndex = 17
        Me.DatosCliente.Tag = "Datos de cliente"
        '
        'btnCatPlanta
        '
        Me.btnCatPlanta.Image = My.Resources.Resources.Cat24
        Me.btnCatPlanta.Location = New System.Drawing.Point(738, 91)
        Me.btnCatPlanta.Name = "btnCatPlanta"
        Me.btnCatPlanta.Size = New System.Drawing.Size(20, 19)
        Me.btnCatPlanta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatPlanta.TabIndex = 859
        Me.btnCatPlanta.TabStop = False
        Me.btnCatPlanta.Tag = "UDM"
        '
        'btnCatResponsable
        '
        Me.btnCatResponsable.Image = My.Resources.Resources.Cat24
        Me.btnCatResponsable.Location = New System.Drawing.Point(738, 42)
        Me.btnCatResponsable.Name = "btnCatResponsable"
        Me.btnCatResponsable.Size = New System.Drawing.Size(20, 19)
        Me.btnCatResponsable.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatResponsable.TabIndex = 859
        Me.btnCatResponsable.TabStop = False
        Me.btnCatResponsable.Tag = "UDM"
        '
        'btnDel
        '
        Me.btnDel.FlatAppearance.BorderSize = 0
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Image = My.Resources.Resources.Menos20
        Me.btnDel.Location = New System.Drawing.Point(1103, 371)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(22, 22)
        Me.btnDel.TabIndex = 34
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Image = My.Resources.Resources.Mas20
        Me.btnAdd.Location = New System.Drawing.Point(1066, 371)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(22, 22)
        Me.btnAdd.TabIndex = 33
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Linea
        '
        Me.Linea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Linea.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Linea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Linea.Location = New System.Drawing.Point(16, 373)
        Me.Linea.Name = "Linea"
        Me.Linea.ReadOnly = True
        Me.Linea.Size = New System.Drawing.Size(27, 21)
        Me.Linea.TabIndex = 24
        Me.Linea.Tag = "Descripción"
        '
        'TotalProd
        '
        Me.TotalProd.BackColor = System.Drawing.SystemColors.Window
        Me.TotalProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalProd.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalProd.ForeColor = System.Drawing.Color.Black
        Me.TotalProd.Location = New System.Drawing.Point(866, 374)
        Me.TotalProd.Name = "TotalProd"
        Me.TotalProd.ReadOnly = True
        Me.TotalProd.Size = New System.Drawing.Size(73, 21)
        Me.TotalProd.TabIndex = 31
        Me.TotalProd.Tag = "Total"
        Me.TotalProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Revision
        '
        Me.Revision.BackColor = System.Drawing.SystemColors.Window
        Me.Revision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Revision.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Revision.ForeColor = System.Drawing.Color.Black
        Me.Revision.Location = New System.Drawing.Point(629, 374)
        Me.Revision.Name = "Revision"
        Me.Revision.ReadOnly = True
        Me.Revision.Size = New System.Drawing.Size(73, 21)
        Me.Revision.TabIndex = 28
        Me.Revision.Tag = "No. Rev"
        Me.Revision.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UDM
        '
        Me.UDM.BackColor = System.Drawing.SystemColors.Window
        Me.UDM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UDM.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDM.ForeColor = System.Drawing.Color.Black
        Me.UDM.Location = New System.Drawing.Point(550, 373)
        Me.UDM.Name = "UDM"
        Me.UDM.ReadOnly = True
        Me.UDM.Size = New System.Drawing.Size(73, 21)
        Me.UDM.TabIndex = 27
        Me.UDM.Tag = "UDM"
        Me.UDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Precio
        '
        Me.Precio.BackColor = System.Drawing.SystemColors.Window
        Me.Precio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Precio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Precio.ForeColor = System.Drawing.Color.Black
        Me.Precio.Location = New System.Drawing.Point(787, 374)
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Size = New System.Drawing.Size(73, 21)
        Me.Precio.TabIndex = 30
        Me.Precio.Tag = "Precio"
        Me.Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(881, 354)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 17)
        Me.Label33.TabIndex = 852
        Me.Label33.Text = "Total"
        '
        'Cantidad
        '
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cantidad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Cantidad.Location = New System.Drawing.Point(708, 374)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Size = New System.Drawing.Size(73, 21)
        Me.Cantidad.TabIndex = 29
        Me.Cantidad.Tag = "Cantidad"
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(800, 354)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 17)
        Me.Label31.TabIndex = 852
        Me.Label31.Text = "Precio"
        '
        'Descripcion
        '
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Descripcion.Location = New System.Drawing.Point(196, 373)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(348, 21)
        Me.Descripcion.TabIndex = 26
        Me.Descripcion.Tag = "Descripción"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(638, 354)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 17)
        Me.Label36.TabIndex = 852
        Me.Label36.Text = "No. Rev."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(559, 353)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 17)
        Me.Label35.TabIndex = 852
        Me.Label35.Text = "U. de M."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(712, 354)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 17)
        Me.Label28.TabIndex = 852
        Me.Label28.Text = "Cantidad"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(18, 353)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 17)
        Me.Label29.TabIndex = 853
        Me.Label29.Text = "Ln."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(337, 353)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 17)
        Me.Label30.TabIndex = 854
        Me.Label30.Text = "Descripción"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(83, 353)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 17)
        Me.Label32.TabIndex = 856
        Me.Label32.Text = "No. Parte"
        '
        'NoParte
        '
        Me.NoParte.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.NoParte.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NoParte.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoParte.FormattingEnabled = True
        Me.NoParte.Location = New System.Drawing.Point(49, 372)
        Me.NoParte.Name = "NoParte"
        Me.NoParte.Size = New System.Drawing.Size(141, 24)
        Me.NoParte.TabIndex = 25
        Me.NoParte.Tag = "No Parte"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(12, 346)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1120, 2)
        Me.Panel4.TabIndex = 847
        '
        'BtnSum
        '
        Me.BtnSum.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnSum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSum.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSum.ForeColor = System.Drawing.Color.White
        Me.BtnSum.Location = New System.Drawing.Point(880, 190)
        Me.BtnSum.Name = "BtnSum"
        Me.BtnSum.Size = New System.Drawing.Size(83, 23)
        Me.BtnSum.TabIndex = 36
        Me.BtnSum.Text = "Re-Calcular"
        Me.BtnSum.UseVisualStyleBackColor = False
        '
        'Retrabajo
        '
        Me.Retrabajo.BackColor = System.Drawing.SystemColors.Window
        Me.Retrabajo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Retrabajo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Retrabajo.ForeColor = System.Drawing.Color.Black
        Me.Retrabajo.Location = New System.Drawing.Point(904, 768)
        Me.Retrabajo.Name = "Retrabajo"
        Me.Retrabajo.ReadOnly = True
        Me.Retrabajo.Size = New System.Drawing.Size(78, 21)
        Me.Retrabajo.TabIndex = 49
        Me.Retrabajo.Tag = "Cantidad de Retrabajo"
        Me.Retrabajo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OcCompra
        '
        Me.OcCompra.AutoSize = True
        Me.OcCompra.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OcCompra.Location = New System.Drawing.Point(293, 769)
        Me.OcCompra.Name = "OcCompra"
        Me.OcCompra.Size = New System.Drawing.Size(23, 16)
        Me.OcCompra.TabIndex = 845
        Me.OcCompra.Text = "***"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(788, 769)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 17)
        Me.Label25.TabIndex = 845
        Me.Label25.Text = "Cant. Retrabajo:"
        '
        'Embarcado
        '
        Me.Embarcado.BackColor = System.Drawing.SystemColors.Window
        Me.Embarcado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Embarcado.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Embarcado.ForeColor = System.Drawing.Color.Black
        Me.Embarcado.Location = New System.Drawing.Point(1048, 768)
        Me.Embarcado.Name = "Embarcado"
        Me.Embarcado.ReadOnly = True
        Me.Embarcado.Size = New System.Drawing.Size(78, 21)
        Me.Embarcado.TabIndex = 50
        Me.Embarcado.Tag = "Embarcados"
        Me.Embarcado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CantFinal
        '
        Me.CantFinal.BackColor = System.Drawing.SystemColors.Window
        Me.CantFinal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CantFinal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CantFinal.ForeColor = System.Drawing.Color.Black
        Me.CantFinal.Location = New System.Drawing.Point(695, 745)
        Me.CantFinal.Name = "CantFinal"
        Me.CantFinal.ReadOnly = True
        Me.CantFinal.Size = New System.Drawing.Size(78, 21)
        Me.CantFinal.TabIndex = 45
        Me.CantFinal.Tag = "Cantidad Final"
        Me.CantFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Scrap
        '
        Me.Scrap.BackColor = System.Drawing.SystemColors.Window
        Me.Scrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Scrap.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scrap.ForeColor = System.Drawing.Color.Black
        Me.Scrap.Location = New System.Drawing.Point(904, 744)
        Me.Scrap.Name = "Scrap"
        Me.Scrap.ReadOnly = True
        Me.Scrap.Size = New System.Drawing.Size(78, 21)
        Me.Scrap.TabIndex = 46
        Me.Scrap.Tag = "Scrap Generado"
        Me.Scrap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(626, 746)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 17)
        Me.Label26.TabIndex = 843
        Me.Label26.Text = "QTY Final:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(1003, 769)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 17)
        Me.Label22.TabIndex = 845
        Me.Label22.Text = "Emb.:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(788, 745)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 17)
        Me.Label24.TabIndex = 843
        Me.Label24.Text = "Scrap Generado:"
        '
        'Lotes
        '
        Me.Lotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lotes.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lotes.ForeColor = System.Drawing.Color.Black
        Me.Lotes.Location = New System.Drawing.Point(1047, 318)
        Me.Lotes.Name = "Lotes"
        Me.Lotes.ReadOnly = True
        Me.Lotes.Size = New System.Drawing.Size(78, 21)
        Me.Lotes.TabIndex = 23
        Me.Lotes.Tag = "Lote"
        Me.Lotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(1011, 320)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 17)
        Me.Label40.TabIndex = 843
        Me.Label40.Text = "OT's:"
        '
        'Disponible
        '
        Me.Disponible.BackColor = System.Drawing.SystemColors.Window
        Me.Disponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Disponible.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disponible.ForeColor = System.Drawing.Color.Black
        Me.Disponible.Location = New System.Drawing.Point(1048, 744)
        Me.Disponible.Name = "Disponible"
        Me.Disponible.ReadOnly = True
        Me.Disponible.Size = New System.Drawing.Size(78, 21)
        Me.Disponible.TabIndex = 47
        Me.Disponible.Tag = "Disponible"
        Me.Disponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(1003, 745)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 17)
        Me.Label23.TabIndex = 843
        Me.Label23.Text = "Disp.:"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DGV.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.ColumnHeadersHeight = 30
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.Silver
        Me.DGV.Location = New System.Drawing.Point(0, 401)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DGV.Size = New System.Drawing.Size(1141, 337)
        Me.DGV.TabIndex = 35
        '
        'PiezasOrd
        '
        Me.PiezasOrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PiezasOrd.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PiezasOrd.ForeColor = System.Drawing.Color.Black
        Me.PiezasOrd.Location = New System.Drawing.Point(885, 318)
        Me.PiezasOrd.Name = "PiezasOrd"
        Me.PiezasOrd.Size = New System.Drawing.Size(78, 21)
        Me.PiezasOrd.TabIndex = 22
        Me.PiezasOrd.Tag = "Total de Piezas"
        Me.PiezasOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(783, 320)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(99, 17)
        Me.Label39.TabIndex = 840
        Me.Label39.Text = "Total Pzas. Ord.:"
        '
        'Total
        '
        Me.Total.BackColor = System.Drawing.SystemColors.Window
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(1038, 265)
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Size = New System.Drawing.Size(90, 21)
        Me.Total.TabIndex = 41
        Me.Total.Tag = "Total"
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(877, 269)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 17)
        Me.Label20.TabIndex = 840
        Me.Label20.Text = "Total:"
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.SteelBlue
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Image = My.Resources.Resources.Print24
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.Location = New System.Drawing.Point(986, 141)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(142, 30)
        Me.btnImprimir.TabIndex = 43
        Me.btnImprimir.Text = "     Imprimir Orden"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(416, 161)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 185)
        Me.Panel3.TabIndex = 837
        '
        'Condiciones
        '
        Me.Condiciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Condiciones.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Condiciones.ForeColor = System.Drawing.Color.Black
        Me.Condiciones.Location = New System.Drawing.Point(447, 318)
        Me.Condiciones.Name = "Condiciones"
        Me.Condiciones.Size = New System.Drawing.Size(308, 21)
        Me.Condiciones.TabIndex = 21
        Me.Condiciones.Tag = "Condiciones / Terminos"
        '
        'MetodoEnvio
        '
        Me.MetodoEnvio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.MetodoEnvio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MetodoEnvio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MetodoEnvio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetodoEnvio.ForeColor = System.Drawing.Color.Black
        Me.MetodoEnvio.Items.AddRange(New Object() {"Por tierra", "Por avión, entrega en dos dias", "Por avión, entrega al dia siguiente", "Urgente, entrega en el dia"})
        Me.MetodoEnvio.Location = New System.Drawing.Point(73, 318)
        Me.MetodoEnvio.Name = "MetodoEnvio"
        Me.MetodoEnvio.Size = New System.Drawing.Size(308, 24)
        Me.MetodoEnvio.TabIndex = 20
        Me.MetodoEnvio.Tag = "Metodo de Envio"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(444, 302)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 17)
        Me.Label14.TabIndex = 834
        Me.Label14.Text = "Condiciones / Terminos:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(70, 302)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 17)
        Me.Label10.TabIndex = 834
        Me.Label10.Text = "Método de envío:"
        '
        'FechaEnt
        '
        Me.FechaEnt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaEnt.Location = New System.Drawing.Point(660, 132)
        Me.FechaEnt.Name = "FechaEnt"
        Me.FechaEnt.Size = New System.Drawing.Size(98, 20)
        Me.FechaEnt.TabIndex = 14
        '
        'FechaReq
        '
        Me.FechaReq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaReq.Location = New System.Drawing.Point(945, 374)
        Me.FechaReq.Name = "FechaReq"
        Me.FechaReq.Size = New System.Drawing.Size(98, 20)
        Me.FechaReq.TabIndex = 32
        '
        'FechaOC
        '
        Me.FechaOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaOC.Location = New System.Drawing.Point(458, 132)
        Me.FechaOC.Name = "FechaOC"
        Me.FechaOC.Size = New System.Drawing.Size(98, 20)
        Me.FechaOC.TabIndex = 13
        '
        'FechaCapt
        '
        Me.FechaCapt.Enabled = False
        Me.FechaCapt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaCapt.Location = New System.Drawing.Point(283, 132)
        Me.FechaCapt.Name = "FechaCapt"
        Me.FechaCapt.Size = New System.Drawing.Size(98, 20)
        Me.FechaCapt.TabIndex = 12
        '
        'POInt
        '
        Me.POInt.AutoSize = True
        Me.POInt.Enabled = False
        Me.POInt.Location = New System.Drawing.Point(165, 135)
        Me.POInt.Name = "POInt"
        Me.POInt.Size = New System.Drawing.Size(15, 14)
        Me.POInt.TabIndex = 11
        Me.POInt.UseVisualStyleBackColor = True
        '
        'BtnEliminar
        '
        Me.BtnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.BtnEliminar.Enabled = False
        Me.BtnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEliminar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar.ForeColor = System.Drawing.Color.White
        Me.BtnEliminar.Image = My.Resources.Resources.Eliminar24
        Me.BtnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEliminar.Location = New System.Drawing.Point(986, 108)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(142, 30)
        Me.BtnEliminar.TabIndex = 44
        Me.BtnEliminar.Text = "    Eliminar Orden"
        Me.BtnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEliminar.UseVisualStyleBackColor = False
        '
        'BtnGrabar
        '
        Me.BtnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnGrabar.Enabled = False
        Me.BtnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnGrabar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.ForeColor = System.Drawing.Color.White
        Me.BtnGrabar.Image = My.Resources.Resources.Guardar24
        Me.BtnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnGrabar.Location = New System.Drawing.Point(986, 75)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(142, 30)
        Me.BtnGrabar.TabIndex = 42
        Me.BtnGrabar.Text = "     Grabar Orden"
        Me.BtnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGrabar.UseVisualStyleBackColor = False
        '
        'ActTotal
        '
        Me.ActTotal.BackColor = System.Drawing.Color.Goldenrod
        Me.ActTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ActTotal.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold)
        Me.ActTotal.ForeColor = System.Drawing.Color.White
        Me.ActTotal.Location = New System.Drawing.Point(629, 768)
        Me.ActTotal.Name = "ActTotal"
        Me.ActTotal.Size = New System.Drawing.Size(144, 23)
        Me.ActTotal.TabIndex = 48
        Me.ActTotal.Text = "Actualizar totales"
        Me.ActTotal.UseVisualStyleBackColor = False
        '
        'BtnNuevo
        '
        Me.BtnNuevo.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.White
        Me.BtnNuevo.Image = My.Resources.Resources.New24
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnNuevo.Location = New System.Drawing.Point(986, 42)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(142, 30)
        Me.BtnNuevo.TabIndex = 0
        Me.BtnNuevo.Text = "      Nueva Orden"
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.UseVisualStyleBackColor = False
        '
        'BtnPOInt
        '
        Me.BtnPOInt.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnPOInt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPOInt.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPOInt.ForeColor = System.Drawing.Color.White
        Me.BtnPOInt.Location = New System.Drawing.Point(16, 126)
        Me.BtnPOInt.Name = "BtnPOInt"
        Me.BtnPOInt.Size = New System.Drawing.Size(145, 30)
        Me.BtnPOInt.TabIndex = 10
        Me.BtnPOInt.Text = "Orden Compra Interna"
        Me.BtnPOInt.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(16, 160)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(745, 2)
        Me.Panel2.TabIndex = 829
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(16, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(745, 2)
        Me.Panel1.TabIndex = 828
        '
        'SucursalCteEnvio
        '
        Me.SucursalCteEnvio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.SucursalCteEnvio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SucursalCteEnvio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SucursalCteEnvio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SucursalCteEnvio.ForeColor = System.Drawing.Color.Black
        Me.SucursalCteEnvio.Location = New System.Drawing.Point(447, 194)
        Me.SucursalCteEnvio.Name = "SucursalCteEnvio"
        Me.SucursalCteEnvio.Size = New System.Drawing.Size(308, 24)
        Me.SucursalCteEnvio.TabIndex = 18
        Me.SucursalCteEnvio.Tag = "Lugar de Envio"
        '
        'BtnPOCamb
        '
        Me.BtnPOCamb.Image = My.Resources.Resources.po24
        Me.BtnPOCamb.Location = New System.Drawing.Point(283, 43)
        Me.BtnPOCamb.Name = "BtnPOCamb"
        Me.BtnPOCamb.Size = New System.Drawing.Size(20, 19)
        Me.BtnPOCamb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnPOCamb.TabIndex = 827
        Me.BtnPOCamb.TabStop = False
        '
        'btnPathPDF
        '
        Me.btnPathPDF.Image = My.Resources.Resources.Buscar24
        Me.btnPathPDF.Location = New System.Drawing.Point(385, 92)
        Me.btnPathPDF.Name = "btnPathPDF"
        Me.btnPathPDF.Size = New System.Drawing.Size(20, 19)
        Me.btnPathPDF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnPathPDF.TabIndex = 827
        Me.btnPathPDF.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(780, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 17)
        Me.Label16.TabIndex = 825
        Me.Label16.Text = "Moneda:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(780, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 17)
        Me.Label15.TabIndex = 825
        Me.Label15.Text = "Estatus:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 747)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(213, 16)
        Me.Label21.TabIndex = 825
        Me.Label21.Text = "BUSQUEDA POR ORDEN DE COMPRA"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(523, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 17)
        Me.Label12.TabIndex = 825
        Me.Label12.Text = "PLANTA MNF:"
        '
        'PrcIva
        '
        Me.PrcIva.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.PrcIva.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PrcIva.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.PrcIva.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrcIva.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.PrcIva.Items.AddRange(New Object() {"0", "8", "16"})
        Me.PrcIva.Location = New System.Drawing.Point(986, 216)
        Me.PrcIva.Name = "PrcIva"
        Me.PrcIva.Size = New System.Drawing.Size(49, 21)
        Me.PrcIva.TabIndex = 38
        Me.PrcIva.Tag = "IVA"
        '
        'Moneda
        '
        Me.Moneda.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Moneda.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Moneda.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Moneda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Moneda.ForeColor = System.Drawing.Color.Black
        Me.Moneda.Items.AddRange(New Object() {"USD", "MXN"})
        Me.Moneda.Location = New System.Drawing.Point(844, 66)
        Me.Moneda.Name = "Moneda"
        Me.Moneda.Size = New System.Drawing.Size(100, 24)
        Me.Moneda.TabIndex = 7
        Me.Moneda.Tag = "Moneda"
        '
        'SucursalCte
        '
        Me.SucursalCte.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.SucursalCte.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SucursalCte.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SucursalCte.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SucursalCte.ForeColor = System.Drawing.Color.Black
        Me.SucursalCte.Location = New System.Drawing.Point(136, 194)
        Me.SucursalCte.Name = "SucursalCte"
        Me.SucursalCte.Size = New System.Drawing.Size(245, 24)
        Me.SucursalCte.TabIndex = 16
        Me.SucursalCte.Tag = "Sucursal"
        '
        'Estatus
        '
        Me.Estatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Estatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Estatus.Enabled = False
        Me.Estatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.ForeColor = System.Drawing.Color.Black
        Me.Estatus.Location = New System.Drawing.Point(844, 39)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Size = New System.Drawing.Size(119, 24)
        Me.Estatus.TabIndex = 5
        Me.Estatus.Tag = "Estatus"
        '
        'CboBusOC
        '
        Me.CboBusOC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusOC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusOC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusOC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusOC.ForeColor = System.Drawing.Color.Black
        Me.CboBusOC.Location = New System.Drawing.Point(12, 767)
        Me.CboBusOC.Name = "CboBusOC"
        Me.CboBusOC.Size = New System.Drawing.Size(254, 24)
        Me.CboBusOC.TabIndex = 9
        Me.CboBusOC.Tag = "Planta"
        '
        'Planta
        '
        Me.Planta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Planta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Planta.Enabled = False
        Me.Planta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Planta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Planta.ForeColor = System.Drawing.Color.Black
        Me.Planta.Location = New System.Drawing.Point(614, 90)
        Me.Planta.Name = "Planta"
        Me.Planta.Size = New System.Drawing.Size(117, 24)
        Me.Planta.TabIndex = 9
        Me.Planta.Tag = "Planta"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(70, 195)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 17)
        Me.Label9.TabIndex = 825
        Me.Label9.Text = "Sucursal:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(444, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 17)
        Me.Label11.TabIndex = 825
        Me.Label11.Text = "Enviar a:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 17)
        Me.Label8.TabIndex = 825
        Me.Label8.Text = "Cliente:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(494, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 17)
        Me.Label13.TabIndex = 825
        Me.Label13.Text = "Responsable:"
        '
        'PDF
        '
        Me.PDF.BackColor = System.Drawing.SystemColors.Window
        Me.PDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PDF.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PDF.ForeColor = System.Drawing.Color.Black
        Me.PDF.Location = New System.Drawing.Point(93, 91)
        Me.PDF.Name = "PDF"
        Me.PDF.ReadOnly = True
        Me.PDF.Size = New System.Drawing.Size(289, 21)
        Me.PDF.TabIndex = 8
        Me.PDF.Tag = "PDF DE OC"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(959, 354)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 17)
        Me.Label34.TabIndex = 824
        Me.Label34.Text = "Fecha Req."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(562, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 824
        Me.Label7.Text = "Fecha Entrega:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(387, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 824
        Me.Label6.Text = "Fecha OC:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(182, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 824
        Me.Label4.Text = "Fecha Captura:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 17)
        Me.Label3.TabIndex = 824
        Me.Label3.Text = "PDF de OC:"
        '
        'IVA
        '
        Me.IVA.BackColor = System.Drawing.SystemColors.Window
        Me.IVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IVA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IVA.ForeColor = System.Drawing.Color.Black
        Me.IVA.Location = New System.Drawing.Point(1038, 216)
        Me.IVA.Name = "IVA"
        Me.IVA.ReadOnly = True
        Me.IVA.Size = New System.Drawing.Size(90, 21)
        Me.IVA.TabIndex = 39
        Me.IVA.Tag = "IVA"
        Me.IVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gastos
        '
        Me.Gastos.BackColor = System.Drawing.SystemColors.Window
        Me.Gastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Gastos.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gastos.ForeColor = System.Drawing.Color.Black
        Me.Gastos.Location = New System.Drawing.Point(1038, 241)
        Me.Gastos.Name = "Gastos"
        Me.Gastos.Size = New System.Drawing.Size(90, 21)
        Me.Gastos.TabIndex = 40
        Me.Gastos.Tag = "Gastos"
        Me.Gastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SubTotal
        '
        Me.SubTotal.BackColor = System.Drawing.SystemColors.Window
        Me.SubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubTotal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal.ForeColor = System.Drawing.Color.Black
        Me.SubTotal.Location = New System.Drawing.Point(1038, 192)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.ReadOnly = True
        Me.SubTotal.Size = New System.Drawing.Size(90, 21)
        Me.SubTotal.TabIndex = 37
        Me.SubTotal.Tag = "Sub-Total"
        Me.SubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NoWO
        '
        Me.NoWO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoWO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoWO.ForeColor = System.Drawing.Color.Black
        Me.NoWO.Location = New System.Drawing.Point(369, 42)
        Me.NoWO.Name = "NoWO"
        Me.NoWO.ReadOnly = True
        Me.NoWO.Size = New System.Drawing.Size(115, 21)
        Me.NoWO.TabIndex = 3
        Me.NoWO.Tag = "No WO"
        Me.NoWO.Visible = False
        '
        'DescripcionP
        '
        Me.DescripcionP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescripcionP.Enabled = False
        Me.DescripcionP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescripcionP.ForeColor = System.Drawing.Color.Black
        Me.DescripcionP.Location = New System.Drawing.Point(166, 66)
        Me.DescripcionP.Name = "DescripcionP"
        Me.DescripcionP.Size = New System.Drawing.Size(592, 21)
        Me.DescripcionP.TabIndex = 6
        Me.DescripcionP.Tag = "Descripción del proyecto"
        '
        'NoPO
        '
        Me.NoPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPO.ForeColor = System.Drawing.Color.Black
        Me.NoPO.Location = New System.Drawing.Point(166, 42)
        Me.NoPO.Name = "NoPO"
        Me.NoPO.Size = New System.Drawing.Size(115, 21)
        Me.NoPO.TabIndex = 1
        Me.NoPO.Tag = "No PO"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(877, 242)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(159, 17)
        Me.Label19.TabIndex = 822
        Me.Label19.Text = "Gatos envío/tramitación:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(877, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 17)
        Me.Label18.TabIndex = 822
        Me.Label18.Text = "Seleccione IVA:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(969, 193)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 17)
        Me.Label17.TabIndex = 822
        Me.Label17.Text = "Sub-total:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 17)
        Me.Label2.TabIndex = 822
        Me.Label2.Text = "Definición del proyecto:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(305, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "No. W.O.:"
        Me.Label1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 17)
        Me.Label5.TabIndex = 822
        Me.Label5.Text = "No. Orden de Compra:"
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.NoReg)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1141, 30)
        Me.PanelBarraTitulo.TabIndex = 11
        '
        'NoReg
        '
        Me.NoReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.NoReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoReg.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoReg.ForeColor = System.Drawing.Color.White
        Me.NoReg.Location = New System.Drawing.Point(170, 5)
        Me.NoReg.Name = "NoReg"
        Me.NoReg.ReadOnly = True
        Me.NoReg.Size = New System.Drawing.Size(75, 20)
        Me.NoReg.TabIndex = 907
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1086, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 904
        Me.btnMinimizar.TabStop = False
        '
        'Capturo
        '
        Me.Capturo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(878, 8)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(202, 14)
        Me.Capturo.TabIndex = 2
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(4, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(152, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Orden de Compra"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1115, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1143, 800)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orden de Compra Cte."
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        CType(Me.btnCatPlanta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatResponsable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnPOCamb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPathPDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
