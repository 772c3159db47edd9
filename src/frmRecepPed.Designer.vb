Partial Class frmRecepPed
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecepPed))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.NoRecep = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.NoPedido = New System.Windows.Forms.ComboBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Notas = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NoFactura = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FechaFac = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TipoR = New System.Windows.Forms.ComboBox()
        Me.PDFArchivo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.btnPatPDf = New System.Windows.Forms.Button()
        Me.DGVArticulos = New System.Windows.Forms.DataGridView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.TextBox()
        Me.Iva = New System.Windows.Forms.TextBox()
        Me.SubTotal = New System.Windows.Forms.TextBox()
        Me.XMLArchivo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnPathXML = New System.Windows.Forms.Button()
        Me.Moneda = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Importe = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.TextBox()
        Me.UdmC = New System.Windows.Forms.TextBox()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Linea = New System.Windows.Forms.TextBox()
        Me.Codigo = New System.Windows.Forms.TextBox()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.PiezasXU = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PorRecibir = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Completo = New System.Windows.Forms.CheckBox()
        Me.Entrada = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ExistenciaVTA = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PrcIVA = New System.Windows.Forms.TextBox()
        Me.IdReg = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UdmV = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnHistorial = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Estatus = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnDelReg = New System.Windows.Forms.Button()
        Me.btnAddReg = New System.Windows.Forms.Button()
        Me.BtnHojas = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TotalB = New System.Windows.Forms.TextBox()
        Me.TotalFactura = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NoReq = New System.Windows.Forms.TextBox()
        Me.btnRecalc = New System.Windows.Forms.Button()
        Me.BtnSubTotal = New System.Windows.Forms.Button()
        Me.btnRenum = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CboBusRecep = New System.Windows.Forms.ComboBox()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.NoRecep)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1133, 30)
        Me.PanelBarraTitulo.TabIndex = 11
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1076, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 905
        Me.btnMinimizar.TabStop = False
        '
        'Capturo
        '
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(872, 8)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(193, 14)
        Me.Capturo.TabIndex = 133
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NoRecep
        '
        Me.NoRecep.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.NoRecep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoRecep.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoRecep.ForeColor = System.Drawing.Color.White
        Me.NoRecep.Location = New System.Drawing.Point(215, 5)
        Me.NoRecep.Name = "NoRecep"
        Me.NoRecep.ReadOnly = True
        Me.NoRecep.Size = New System.Drawing.Size(99, 20)
        Me.NoRecep.TabIndex = 132
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(9, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(195, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Recepción de Orden C.:"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1107, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'NoPedido
        '
        Me.NoPedido.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.NoPedido.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NoPedido.BackColor = System.Drawing.Color.White
        Me.NoPedido.Enabled = False
        Me.NoPedido.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPedido.ForeColor = System.Drawing.Color.Black
        Me.NoPedido.Location = New System.Drawing.Point(94, 42)
        Me.NoPedido.Name = "NoPedido"
        Me.NoPedido.Size = New System.Drawing.Size(151, 21)
        Me.NoPedido.TabIndex = 0
        Me.NoPedido.Tag = "No. Orden Compra"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Gray
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(300, 42)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(84, 21)
        Me.Fecha.TabIndex = 1
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(251, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 17)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "Fecha:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(16, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 17)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "Notas/obs.:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 17)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "No. Ord. C.:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Proveedor:"
        '
        'Notas
        '
        Me.Notas.BackColor = System.Drawing.Color.White
        Me.Notas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notas.ForeColor = System.Drawing.Color.Black
        Me.Notas.Location = New System.Drawing.Point(94, 116)
        Me.Notas.Multiline = True
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(290, 33)
        Me.Notas.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(423, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 17)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "No. Factura/Rem.:"
        '
        'NoFactura
        '
        Me.NoFactura.BackColor = System.Drawing.Color.White
        Me.NoFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoFactura.ForeColor = System.Drawing.Color.Black
        Me.NoFactura.Location = New System.Drawing.Point(540, 42)
        Me.NoFactura.Name = "NoFactura"
        Me.NoFactura.Size = New System.Drawing.Size(100, 21)
        Me.NoFactura.TabIndex = 4
        Me.NoFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(423, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "Fecha factura:"
        '
        'FechaFac
        '
        Me.FechaFac.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFac.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaFac.CalendarTrailingForeColor = System.Drawing.Color.Gray
        Me.FechaFac.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaFac.Location = New System.Drawing.Point(540, 67)
        Me.FechaFac.Name = "FechaFac"
        Me.FechaFac.Size = New System.Drawing.Size(100, 21)
        Me.FechaFac.TabIndex = 6
        Me.FechaFac.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(423, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Tipo recepción:"
        '
        'TipoR
        '
        Me.TipoR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TipoR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TipoR.BackColor = System.Drawing.Color.White
        Me.TipoR.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoR.ForeColor = System.Drawing.Color.Black
        Me.TipoR.FormattingEnabled = True
        Me.TipoR.Items.AddRange(New Object() {"PARCIAL", "COMPLETA"})
        Me.TipoR.Location = New System.Drawing.Point(540, 128)
        Me.TipoR.Name = "TipoR"
        Me.TipoR.Size = New System.Drawing.Size(100, 21)
        Me.TipoR.TabIndex = 7
        '
        'PDFArchivo
        '
        Me.PDFArchivo.BackColor = System.Drawing.Color.White
        Me.PDFArchivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PDFArchivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PDFArchivo.ForeColor = System.Drawing.Color.Black
        Me.PDFArchivo.Location = New System.Drawing.Point(119, 637)
        Me.PDFArchivo.Name = "PDFArchivo"
        Me.PDFArchivo.ReadOnly = True
        Me.PDFArchivo.Size = New System.Drawing.Size(335, 21)
        Me.PDFArchivo.TabIndex = 25
        Me.PDFArchivo.Tag = "Archivo .PDF de la Factura"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(19, 638)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 17)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "PDF Factura E.:"
        '
        'Proveedor
        '
        Me.Proveedor.BackColor = System.Drawing.Color.White
        Me.Proveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Proveedor.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proveedor.ForeColor = System.Drawing.Color.Black
        Me.Proveedor.Location = New System.Drawing.Point(94, 92)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Size = New System.Drawing.Size(290, 21)
        Me.Proveedor.TabIndex = 2
        '
        'btnPatPDf
        '
        Me.btnPatPDf.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPatPDf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPatPDf.FlatAppearance.BorderSize = 0
        Me.btnPatPDf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPatPDf.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPatPDf.ForeColor = System.Drawing.Color.White
        Me.btnPatPDf.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPatPDf.Location = New System.Drawing.Point(460, 637)
        Me.btnPatPDf.Name = "btnPatPDf"
        Me.btnPatPDf.Size = New System.Drawing.Size(28, 21)
        Me.btnPatPDf.TabIndex = 26
        Me.btnPatPDf.Text = "..."
        Me.btnPatPDf.UseVisualStyleBackColor = False
        '
        'DGVArticulos
        '
        Me.DGVArticulos.AllowUserToAddRows = False
        Me.DGVArticulos.AllowUserToDeleteRows = False
        Me.DGVArticulos.AllowUserToOrderColumns = True
        Me.DGVArticulos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGVArticulos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGVArticulos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVArticulos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVArticulos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGVArticulos.ColumnHeadersHeight = 30
        Me.DGVArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVArticulos.DefaultCellStyle = DataGridViewCellStyle14
        Me.DGVArticulos.EnableHeadersVisualStyles = False
        Me.DGVArticulos.GridColor = System.Drawing.Color.Silver
        Me.DGVArticulos.Location = New System.Drawing.Point(19, 221)
        Me.DGVArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVArticulos.Name = "DGVArticulos"
        Me.DGVArticulos.ReadOnly = True
        Me.DGVArticulos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGVArticulos.RowHeadersVisible = False
        Me.DGVArticulos.RowHeadersWidth = 51
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.DGVArticulos.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DGVArticulos.Size = New System.Drawing.Size(1101, 410)
        Me.DGVArticulos.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(923, 685)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 17)
        Me.Label20.TabIndex = 142
        Me.Label20.Text = "Total compra:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(923, 661)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 17)
        Me.Label19.TabIndex = 143
        Me.Label19.Text = "I.V.A.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(923, 637)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 17)
        Me.Label7.TabIndex = 144
        Me.Label7.Text = "Sub-Total:"
        '
        'Total
        '
        Me.Total.BackColor = System.Drawing.Color.White
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(1017, 684)
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Size = New System.Drawing.Size(103, 21)
        Me.Total.TabIndex = 33
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Iva
        '
        Me.Iva.BackColor = System.Drawing.Color.White
        Me.Iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Iva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Iva.ForeColor = System.Drawing.Color.Black
        Me.Iva.Location = New System.Drawing.Point(1017, 660)
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Size = New System.Drawing.Size(103, 21)
        Me.Iva.TabIndex = 32
        Me.Iva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SubTotal
        '
        Me.SubTotal.BackColor = System.Drawing.Color.White
        Me.SubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubTotal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal.ForeColor = System.Drawing.Color.Black
        Me.SubTotal.Location = New System.Drawing.Point(1017, 636)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.ReadOnly = True
        Me.SubTotal.Size = New System.Drawing.Size(103, 21)
        Me.SubTotal.TabIndex = 30
        Me.SubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'XMLArchivo
        '
        Me.XMLArchivo.BackColor = System.Drawing.Color.White
        Me.XMLArchivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XMLArchivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XMLArchivo.ForeColor = System.Drawing.Color.Black
        Me.XMLArchivo.Location = New System.Drawing.Point(119, 662)
        Me.XMLArchivo.Name = "XMLArchivo"
        Me.XMLArchivo.ReadOnly = True
        Me.XMLArchivo.Size = New System.Drawing.Size(335, 21)
        Me.XMLArchivo.TabIndex = 27
        Me.XMLArchivo.Tag = "Archivo .XML de la Factura"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(19, 663)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 17)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "XML Factura E.:"
        '
        'btnPathXML
        '
        Me.btnPathXML.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPathXML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathXML.FlatAppearance.BorderSize = 0
        Me.btnPathXML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathXML.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPathXML.ForeColor = System.Drawing.Color.White
        Me.btnPathXML.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPathXML.Location = New System.Drawing.Point(460, 662)
        Me.btnPathXML.Name = "btnPathXML"
        Me.btnPathXML.Size = New System.Drawing.Size(28, 21)
        Me.btnPathXML.TabIndex = 28
        Me.btnPathXML.Text = "..."
        Me.btnPathXML.UseVisualStyleBackColor = False
        '
        'Moneda
        '
        Me.Moneda.BackColor = System.Drawing.Color.White
        Me.Moneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Moneda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Moneda.ForeColor = System.Drawing.Color.Black
        Me.Moneda.Location = New System.Drawing.Point(783, 636)
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        Me.Moneda.Size = New System.Drawing.Size(100, 21)
        Me.Moneda.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(719, 637)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 17)
        Me.Label11.TabIndex = 132
        Me.Label11.Text = "Móneda:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(34, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 16)
        Me.Label12.TabIndex = 160
        Me.Label12.Text = "Código Prod."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(714, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 16)
        Me.Label15.TabIndex = 155
        Me.Label15.Text = "Precio"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(489, 174)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 157
        Me.Label13.Text = "U. Compra"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(635, 173)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 16)
        Me.Label14.TabIndex = 156
        Me.Label14.Text = "Cantidad"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(234, 173)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 16)
        Me.Label21.TabIndex = 159
        Me.Label21.Text = "Descripción/Contenido"
        '
        'Importe
        '
        Me.Importe.BackColor = System.Drawing.Color.White
        Me.Importe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Importe.Enabled = False
        Me.Importe.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Importe.ForeColor = System.Drawing.Color.Black
        Me.Importe.Location = New System.Drawing.Point(597, 680)
        Me.Importe.Name = "Importe"
        Me.Importe.Size = New System.Drawing.Size(65, 21)
        Me.Importe.TabIndex = 17
        Me.Importe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Importe.Visible = False
        '
        'Precio
        '
        Me.Precio.BackColor = System.Drawing.Color.White
        Me.Precio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Precio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Precio.ForeColor = System.Drawing.Color.Black
        Me.Precio.Location = New System.Drawing.Point(703, 193)
        Me.Precio.Name = "Precio"
        Me.Precio.Size = New System.Drawing.Size(67, 21)
        Me.Precio.TabIndex = 16
        Me.Precio.Tag = "Precio"
        Me.Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UdmC
        '
        Me.UdmC.BackColor = System.Drawing.Color.White
        Me.UdmC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UdmC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UdmC.ForeColor = System.Drawing.Color.Black
        Me.UdmC.Location = New System.Drawing.Point(486, 193)
        Me.UdmC.Name = "UdmC"
        Me.UdmC.ReadOnly = True
        Me.UdmC.Size = New System.Drawing.Size(75, 21)
        Me.UdmC.TabIndex = 13
        Me.UdmC.Tag = "U. de M. Compra"
        Me.UdmC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cantidad
        '
        Me.Cantidad.BackColor = System.Drawing.Color.White
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cantidad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.Black
        Me.Cantidad.Location = New System.Drawing.Point(634, 193)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Size = New System.Drawing.Size(65, 21)
        Me.Cantidad.TabIndex = 15
        Me.Cantidad.Tag = "Cantidad"
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Linea
        '
        Me.Linea.BackColor = System.Drawing.Color.White
        Me.Linea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Linea.Enabled = False
        Me.Linea.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Linea.ForeColor = System.Drawing.Color.Black
        Me.Linea.Location = New System.Drawing.Point(138, 169)
        Me.Linea.Name = "Linea"
        Me.Linea.Size = New System.Drawing.Size(55, 21)
        Me.Linea.TabIndex = 10
        Me.Linea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Linea.Visible = False
        '
        'Codigo
        '
        Me.Codigo.BackColor = System.Drawing.Color.White
        Me.Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Codigo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo.ForeColor = System.Drawing.Color.Black
        Me.Codigo.Location = New System.Drawing.Point(19, 193)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Size = New System.Drawing.Size(115, 21)
        Me.Codigo.TabIndex = 11
        Me.Codigo.Tag = "Código"
        '
        'Descripcion
        '
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.Black
        Me.Descripcion.Location = New System.Drawing.Point(138, 193)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Size = New System.Drawing.Size(344, 21)
        Me.Descripcion.TabIndex = 12
        Me.Descripcion.Tag = "Descripción"
        '
        'PiezasXU
        '
        Me.PiezasXU.BackColor = System.Drawing.Color.White
        Me.PiezasXU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PiezasXU.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PiezasXU.ForeColor = System.Drawing.Color.Black
        Me.PiezasXU.Location = New System.Drawing.Point(565, 193)
        Me.PiezasXU.Name = "PiezasXU"
        Me.PiezasXU.ReadOnly = True
        Me.PiezasXU.Size = New System.Drawing.Size(65, 21)
        Me.PiezasXU.TabIndex = 14
        Me.PiezasXU.Tag = "Piezas x Unidad"
        Me.PiezasXU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(563, 174)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 16)
        Me.Label17.TabIndex = 157
        Me.Label17.Text = "Piezas x U."
        '
        'PorRecibir
        '
        Me.PorRecibir.BackColor = System.Drawing.Color.White
        Me.PorRecibir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PorRecibir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorRecibir.ForeColor = System.Drawing.Color.Black
        Me.PorRecibir.Location = New System.Drawing.Point(910, 193)
        Me.PorRecibir.Name = "PorRecibir"
        Me.PorRecibir.Size = New System.Drawing.Size(75, 21)
        Me.PorRecibir.TabIndex = 20
        Me.PorRecibir.Tag = "Por Recibir"
        Me.PorRecibir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(913, 174)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 16)
        Me.Label22.TabIndex = 155
        Me.Label22.Text = "Por recibir"
        '
        'Completo
        '
        Me.Completo.AutoSize = True
        Me.Completo.Font = New System.Drawing.Font("Century Gothic", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Completo.Location = New System.Drawing.Point(795, 197)
        Me.Completo.Name = "Completo"
        Me.Completo.Size = New System.Drawing.Size(15, 14)
        Me.Completo.TabIndex = 18
        Me.Completo.UseVisualStyleBackColor = True
        '
        'Entrada
        '
        Me.Entrada.BackColor = System.Drawing.Color.White
        Me.Entrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Entrada.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entrada.ForeColor = System.Drawing.Color.Black
        Me.Entrada.Location = New System.Drawing.Point(835, 193)
        Me.Entrada.Name = "Entrada"
        Me.Entrada.Size = New System.Drawing.Size(55, 21)
        Me.Entrada.TabIndex = 19
        Me.Entrada.Tag = "Entrada"
        Me.Entrada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(836, 173)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 16)
        Me.Label23.TabIndex = 156
        Me.Label23.Text = "Entrada"
        '
        'ExistenciaVTA
        '
        Me.ExistenciaVTA.BackColor = System.Drawing.Color.White
        Me.ExistenciaVTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExistenciaVTA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExistenciaVTA.ForeColor = System.Drawing.Color.Black
        Me.ExistenciaVTA.Location = New System.Drawing.Point(597, 661)
        Me.ExistenciaVTA.Name = "ExistenciaVTA"
        Me.ExistenciaVTA.Size = New System.Drawing.Size(65, 21)
        Me.ExistenciaVTA.TabIndex = 22
        Me.ExistenciaVTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ExistenciaVTA.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(531, 662)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 16)
        Me.Label24.TabIndex = 156
        Me.Label24.Text = "E. x U.Vta."
        Me.Label24.Visible = False
        '
        'PrcIVA
        '
        Me.PrcIVA.BackColor = System.Drawing.Color.White
        Me.PrcIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrcIVA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrcIVA.ForeColor = System.Drawing.Color.Black
        Me.PrcIVA.Location = New System.Drawing.Point(970, 661)
        Me.PrcIVA.Name = "PrcIVA"
        Me.PrcIVA.ReadOnly = True
        Me.PrcIVA.Size = New System.Drawing.Size(41, 21)
        Me.PrcIVA.TabIndex = 31
        Me.PrcIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IdReg
        '
        Me.IdReg.BackColor = System.Drawing.Color.AliceBlue
        Me.IdReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdReg.Enabled = False
        Me.IdReg.ForeColor = System.Drawing.SystemColors.Control
        Me.IdReg.Location = New System.Drawing.Point(783, 661)
        Me.IdReg.Name = "IdReg"
        Me.IdReg.Size = New System.Drawing.Size(73, 13)
        Me.IdReg.TabIndex = 161
        Me.IdReg.TabStop = False
        Me.IdReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdReg.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(535, 682)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 16)
        Me.Label16.TabIndex = 155
        Me.Label16.Text = "Importe"
        Me.Label16.Visible = False
        '
        'UdmV
        '
        Me.UdmV.BackColor = System.Drawing.Color.White
        Me.UdmV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UdmV.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UdmV.ForeColor = System.Drawing.Color.Black
        Me.UdmV.Location = New System.Drawing.Point(597, 638)
        Me.UdmV.Name = "UdmV"
        Me.UdmV.Size = New System.Drawing.Size(65, 21)
        Me.UdmV.TabIndex = 21
        Me.UdmV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UdmV.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(535, 638)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 16)
        Me.Label25.TabIndex = 155
        Me.Label25.Text = "U. Venta:"
        Me.Label25.Visible = False
        '
        'btnHistorial
        '
        Me.btnHistorial.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.btnHistorial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHistorial.FlatAppearance.BorderSize = 0
        Me.btnHistorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHistorial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistorial.ForeColor = System.Drawing.Color.White
        Me.btnHistorial.Image = My.Resources.Resources.Historial24
        Me.btnHistorial.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHistorial.Location = New System.Drawing.Point(926, 713)
        Me.btnHistorial.Name = "btnHistorial"
        Me.btnHistorial.Size = New System.Drawing.Size(194, 30)
        Me.btnHistorial.TabIndex = 229
        Me.btnHistorial.Text = "&Historial de Recepciones"
        Me.btnHistorial.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(768, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 16)
        Me.Label26.TabIndex = 155
        Me.Label26.Text = "Completo"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(739, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 17)
        Me.Label27.TabIndex = 233
        Me.Label27.Text = "Estatus de Oper."
        '
        'Estatus
        '
        Me.Estatus.BackColor = System.Drawing.Color.White
        Me.Estatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.ForeColor = System.Drawing.Color.Black
        Me.Estatus.Location = New System.Drawing.Point(730, 65)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.ReadOnly = True
        Me.Estatus.Size = New System.Drawing.Size(122, 21)
        Me.Estatus.TabIndex = 232
        Me.Estatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDelReg
        '
        Me.btnDelReg.BackColor = System.Drawing.Color.Transparent
        Me.btnDelReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelReg.Enabled = False
        Me.btnDelReg.FlatAppearance.BorderSize = 0
        Me.btnDelReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelReg.ForeColor = System.Drawing.Color.White
        Me.btnDelReg.Image = My.Resources.Resources.MenosRojo24
        Me.btnDelReg.Location = New System.Drawing.Point(1085, 181)
        Me.btnDelReg.Name = "btnDelReg"
        Me.btnDelReg.Size = New System.Drawing.Size(32, 36)
        Me.btnDelReg.TabIndex = 231
        Me.ToolTip1.SetToolTip(Me.btnDelReg, "Eliminar partida...")
        Me.btnDelReg.UseVisualStyleBackColor = False
        '
        'btnAddReg
        '
        Me.btnAddReg.BackColor = System.Drawing.Color.Transparent
        Me.btnAddReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddReg.Enabled = False
        Me.btnAddReg.FlatAppearance.BorderSize = 0
        Me.btnAddReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddReg.ForeColor = System.Drawing.Color.White
        Me.btnAddReg.Image = My.Resources.Resources.MasVerde24
        Me.btnAddReg.Location = New System.Drawing.Point(1040, 181)
        Me.btnAddReg.Name = "btnAddReg"
        Me.btnAddReg.Size = New System.Drawing.Size(32, 36)
        Me.btnAddReg.TabIndex = 230
        Me.ToolTip1.SetToolTip(Me.btnAddReg, "Agregar partida...")
        Me.btnAddReg.UseVisualStyleBackColor = False
        '
        'BtnHojas
        '
        Me.BtnHojas.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnHojas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnHojas.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnHojas.FlatAppearance.BorderSize = 0
        Me.BtnHojas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHojas.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHojas.ForeColor = System.Drawing.Color.White
        Me.BtnHojas.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnHojas.Location = New System.Drawing.Point(1015, 117)
        Me.BtnHojas.Name = "BtnHojas"
        Me.BtnHojas.Size = New System.Drawing.Size(96, 30)
        Me.BtnHojas.TabIndex = 890
        Me.BtnHojas.Text = "&Hojas Ident."
        Me.ToolTip1.SetToolTip(Me.BtnHojas, "Imprimir hojas de identificación.")
        Me.BtnHojas.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(741, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.TabIndex = 237
        Me.Label6.Text = "Total bultos:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(423, 94)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 17)
        Me.Label28.TabIndex = 238
        Me.Label28.Text = "Total factura:"
        '
        'TotalB
        '
        Me.TotalB.BackColor = System.Drawing.Color.White
        Me.TotalB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalB.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalB.ForeColor = System.Drawing.Color.Black
        Me.TotalB.Location = New System.Drawing.Point(730, 127)
        Me.TotalB.Name = "TotalB"
        Me.TotalB.ReadOnly = True
        Me.TotalB.Size = New System.Drawing.Size(100, 21)
        Me.TotalB.TabIndex = 235
        Me.TotalB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalFactura
        '
        Me.TotalFactura.BackColor = System.Drawing.Color.White
        Me.TotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalFactura.ForeColor = System.Drawing.Color.Black
        Me.TotalFactura.Location = New System.Drawing.Point(540, 92)
        Me.TotalFactura.Name = "TotalFactura"
        Me.TotalFactura.Size = New System.Drawing.Size(100, 21)
        Me.TotalFactura.TabIndex = 234
        Me.TotalFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(16, 68)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 17)
        Me.Label29.TabIndex = 240
        Me.Label29.Text = "No. Reqs.:"
        '
        'NoReq
        '
        Me.NoReq.BackColor = System.Drawing.Color.White
        Me.NoReq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoReq.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoReq.ForeColor = System.Drawing.Color.Black
        Me.NoReq.Location = New System.Drawing.Point(94, 67)
        Me.NoReq.Name = "NoReq"
        Me.NoReq.ReadOnly = True
        Me.NoReq.Size = New System.Drawing.Size(111, 21)
        Me.NoReq.TabIndex = 239
        Me.NoReq.Tag = "Precio"
        Me.NoReq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRecalc
        '
        Me.btnRecalc.BackColor = System.Drawing.Color.Transparent
        Me.btnRecalc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecalc.FlatAppearance.BorderSize = 0
        Me.btnRecalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecalc.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecalc.ForeColor = System.Drawing.Color.White
        Me.btnRecalc.Image = My.Resources.Resources.signo_de_suma18
        Me.btnRecalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecalc.Location = New System.Drawing.Point(832, 126)
        Me.btnRecalc.Name = "btnRecalc"
        Me.btnRecalc.Size = New System.Drawing.Size(27, 21)
        Me.btnRecalc.TabIndex = 236
        Me.btnRecalc.UseVisualStyleBackColor = False
        '
        'BtnSubTotal
        '
        Me.BtnSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.BtnSubTotal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSubTotal.FlatAppearance.BorderSize = 0
        Me.BtnSubTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubTotal.ForeColor = System.Drawing.Color.Transparent
        Me.BtnSubTotal.Image = My.Resources.Resources.signo_de_suma18
        Me.BtnSubTotal.Location = New System.Drawing.Point(989, 633)
        Me.BtnSubTotal.Name = "BtnSubTotal"
        Me.BtnSubTotal.Size = New System.Drawing.Size(20, 21)
        Me.BtnSubTotal.TabIndex = 230
        Me.BtnSubTotal.UseVisualStyleBackColor = False
        '
        'btnRenum
        '
        Me.btnRenum.BackColor = System.Drawing.Color.Transparent
        Me.btnRenum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRenum.FlatAppearance.BorderSize = 0
        Me.btnRenum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRenum.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenum.ForeColor = System.Drawing.Color.White
        Me.btnRenum.Image = My.Resources.Resources.duplicar24Org
        Me.btnRenum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRenum.Location = New System.Drawing.Point(644, 38)
        Me.btnRenum.Name = "btnRenum"
        Me.btnRenum.Size = New System.Drawing.Size(28, 25)
        Me.btnRenum.TabIndex = 5
        Me.btnRenum.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.SteelBlue
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Image = My.Resources.Resources.Print24
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.Location = New System.Drawing.Point(913, 117)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(96, 30)
        Me.btnImprimir.TabIndex = 37
        Me.btnImprimir.Text = "&Imprimir       "
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Firebrick
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.FlatAppearance.BorderSize = 0
        Me.btnCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.White
        Me.btnCancelar.Image = My.Resources.Resources.Eliminar24
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.Location = New System.Drawing.Point(1015, 42)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(96, 30)
        Me.btnCancelar.TabIndex = 35
        Me.btnCancelar.Text = "&Cancelar    "
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnGrabar
        '
        Me.btnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.btnGrabar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGrabar.Enabled = False
        Me.btnGrabar.FlatAppearance.BorderSize = 0
        Me.btnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrabar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrabar.ForeColor = System.Drawing.Color.White
        Me.btnGrabar.Image = My.Resources.Resources.Guardar24
        Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrabar.Location = New System.Drawing.Point(913, 79)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(198, 30)
        Me.btnGrabar.TabIndex = 36
        Me.btnGrabar.Text = "  &Grabar && Registrar Entrada"
        Me.btnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.SteelBlue
        Me.btnNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevo.FlatAppearance.BorderSize = 0
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.ForeColor = System.Drawing.Color.White
        Me.btnNuevo.Image = My.Resources.Resources.New24
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevo.Location = New System.Drawing.Point(913, 42)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(96, 30)
        Me.btnNuevo.TabIndex = 34
        Me.btnNuevo.Text = "&Nuevo"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(18, 699)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(207, 16)
        Me.Label37.TabIndex = 889
        Me.Label37.Text = "BUSQUEDA POR No. DE RECEPCION"
        '
        'CboBusRecep
        '
        Me.CboBusRecep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusRecep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusRecep.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusRecep.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusRecep.ForeColor = System.Drawing.Color.Black
        Me.CboBusRecep.Location = New System.Drawing.Point(19, 719)
        Me.CboBusRecep.Name = "CboBusRecep"
        Me.CboBusRecep.Size = New System.Drawing.Size(231, 24)
        Me.CboBusRecep.TabIndex = 888
        Me.CboBusRecep.Tag = "Planta"
        '
        'frmRecepPed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1133, 750)
        Me.Controls.Add(Me.BtnHojas)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.CboBusRecep)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.NoReq)
        Me.Controls.Add(Me.btnRecalc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TotalB)
        Me.Controls.Add(Me.TotalFactura)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Estatus)
        Me.Controls.Add(Me.btnDelReg)
        Me.Controls.Add(Me.BtnSubTotal)
        Me.Controls.Add(Me.btnAddReg)
        Me.Controls.Add(Me.btnHistorial)
        Me.Controls.Add(Me.IdReg)
        Me.Controls.Add(Me.Completo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Importe)
        Me.Controls.Add(Me.UdmV)
        Me.Controls.Add(Me.PorRecibir)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.Descripcion)
        Me.Controls.Add(Me.Codigo)
        Me.Controls.Add(Me.PiezasXU)
        Me.Controls.Add(Me.UdmC)
        Me.Controls.Add(Me.ExistenciaVTA)
        Me.Controls.Add(Me.Entrada)
        Me.Controls.Add(Me.Cantidad)
        Me.Controls.Add(Me.Linea)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.PrcIVA)
        Me.Controls.Add(Me.Iva)
        Me.Controls.Add(Me.SubTotal)
        Me.Controls.Add(Me.DGVArticulos)
        Me.Controls.Add(Me.btnRenum)
        Me.Controls.Add(Me.btnPathXML)
        Me.Controls.Add(Me.btnPatPDf)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnGrabar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Moneda)
        Me.Controls.Add(Me.Proveedor)
        Me.Controls.Add(Me.XMLArchivo)
        Me.Controls.Add(Me.PDFArchivo)
        Me.Controls.Add(Me.NoFactura)
        Me.Controls.Add(Me.TipoR)
        Me.Controls.Add(Me.NoPedido)
        Me.Controls.Add(Me.FechaFac)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Notas)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRecepPed"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recepciones OC"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
