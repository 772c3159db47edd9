<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPedidos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidos))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.NoPedido = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.DGVArticulos = New System.Windows.Forms.DataGridView()
        Me.Estatus = New System.Windows.Forms.ComboBox()
        Me.Proveedor = New System.Windows.Forms.ComboBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Direccion = New System.Windows.Forms.TextBox()
        Me.btnDelReg = New System.Windows.Forms.Button()
        Me.btnAddReg = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Importe = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.TextBox()
        Me.Udm = New System.Windows.Forms.TextBox()
        Me.Linea = New System.Windows.Forms.TextBox()
        Me.Descripcion = New System.Windows.Forms.ComboBox()
        Me.Codigo = New System.Windows.Forms.ComboBox()
        Me.IdReg = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Moneda = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Notas = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PrcIva = New System.Windows.Forms.TextBox()
        Me.btnIva16 = New System.Windows.Forms.Button()
        Me.btnIva0 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.TextBox()
        Me.Iva = New System.Windows.Forms.TextBox()
        Me.SubTotal = New System.Windows.Forms.TextBox()
        Me.LblEstatus = New System.Windows.Forms.Label()
        Me.DireccionEnv = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EnviarA = New System.Windows.Forms.ComboBox()
        Me.FechaEnt = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnCompradores = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Atencion = New System.Windows.Forms.TextBox()
        Me.Obs = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MetodoEnv = New System.Windows.Forms.ComboBox()
        Me.BtnIva8 = New System.Windows.Forms.Button()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CboBusOC = New System.Windows.Forms.ComboBox()
        Me.NoReq = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCatMetodo = New System.Windows.Forms.PictureBox()
        Me.btnReqs = New System.Windows.Forms.Button()
        Me.btnMailReq = New System.Windows.Forms.Button()
        Me.btnSubTotal = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnHistorial = New System.Windows.Forms.Button()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatMetodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.NoPedido)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1114, 30)
        Me.PanelBarraTitulo.TabIndex = 11
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1061, 2)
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
        Me.Capturo.Location = New System.Drawing.Point(849, 9)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(193, 14)
        Me.Capturo.TabIndex = 131
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NoPedido
        '
        Me.NoPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.NoPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoPedido.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPedido.ForeColor = System.Drawing.Color.White
        Me.NoPedido.Location = New System.Drawing.Point(174, 5)
        Me.NoPedido.Name = "NoPedido"
        Me.NoPedido.ReadOnly = True
        Me.NoPedido.Size = New System.Drawing.Size(99, 20)
        Me.NoPedido.TabIndex = 42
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
        Me.lblEmpresa.Size = New System.Drawing.Size(156, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Orden de Compra:"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1088, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVArticulos.ColumnHeadersHeight = 30
        Me.DGVArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVArticulos.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVArticulos.EnableHeadersVisualStyles = False
        Me.DGVArticulos.GridColor = System.Drawing.Color.Silver
        Me.DGVArticulos.Location = New System.Drawing.Point(51, 286)
        Me.DGVArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVArticulos.Name = "DGVArticulos"
        Me.DGVArticulos.ReadOnly = True
        Me.DGVArticulos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVArticulos.RowHeadersVisible = False
        Me.DGVArticulos.RowHeadersWidth = 51
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.DGVArticulos.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGVArticulos.Size = New System.Drawing.Size(769, 441)
        Me.DGVArticulos.TabIndex = 41
        '
        'Estatus
        '
        Me.Estatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Estatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Estatus.BackColor = System.Drawing.Color.White
        Me.Estatus.Enabled = False
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.ForeColor = System.Drawing.Color.Navy
        Me.Estatus.FormattingEnabled = True
        Me.Estatus.Items.AddRange(New Object() {"ABIERTA", "ENVIADO MAIL", "RECEPCIONADA", "RECEPCIONADA PARCIAL", "CANCELADA"})
        Me.Estatus.Location = New System.Drawing.Point(135, 41)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Size = New System.Drawing.Size(133, 21)
        Me.Estatus.TabIndex = 1
        Me.Estatus.Tag = "Estatus"
        '
        'Proveedor
        '
        Me.Proveedor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Proveedor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Proveedor.BackColor = System.Drawing.Color.White
        Me.Proveedor.Enabled = False
        Me.Proveedor.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proveedor.ForeColor = System.Drawing.Color.Navy
        Me.Proveedor.FormattingEnabled = True
        Me.Proveedor.Location = New System.Drawing.Point(135, 66)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Size = New System.Drawing.Size(290, 21)
        Me.Proveedor.TabIndex = 3
        Me.Proveedor.Tag = "Proveedor"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(325, 41)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(100, 21)
        Me.Fecha.TabIndex = 2
        Me.Fecha.Tag = "Fecha"
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(274, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 17)
        Me.Label18.TabIndex = 84
        Me.Label18.Text = "Fecha:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(57, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 17)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Dirección:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(57, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Proveedor:"
        '
        'Direccion
        '
        Me.Direccion.BackColor = System.Drawing.Color.White
        Me.Direccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Direccion.Enabled = False
        Me.Direccion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Direccion.ForeColor = System.Drawing.Color.Navy
        Me.Direccion.Location = New System.Drawing.Point(135, 90)
        Me.Direccion.Multiline = True
        Me.Direccion.Name = "Direccion"
        Me.Direccion.Size = New System.Drawing.Size(290, 70)
        Me.Direccion.TabIndex = 4
        Me.Direccion.Tag = "Dirección Proveedor"
        '
        'btnDelReg
        '
        Me.btnDelReg.BackColor = System.Drawing.Color.Firebrick
        Me.btnDelReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelReg.Enabled = False
        Me.btnDelReg.FlatAppearance.BorderSize = 0
        Me.btnDelReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelReg.ForeColor = System.Drawing.Color.White
        Me.btnDelReg.Location = New System.Drawing.Point(953, 264)
        Me.btnDelReg.Name = "btnDelReg"
        Me.btnDelReg.Size = New System.Drawing.Size(103, 22)
        Me.btnDelReg.TabIndex = 23
        Me.btnDelReg.Text = "Borrar Linea"
        Me.btnDelReg.UseVisualStyleBackColor = False
        '
        'btnAddReg
        '
        Me.btnAddReg.BackColor = System.Drawing.Color.SeaGreen
        Me.btnAddReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddReg.Enabled = False
        Me.btnAddReg.FlatAppearance.BorderSize = 0
        Me.btnAddReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddReg.ForeColor = System.Drawing.Color.White
        Me.btnAddReg.Location = New System.Drawing.Point(953, 236)
        Me.btnAddReg.Name = "btnAddReg"
        Me.btnAddReg.Size = New System.Drawing.Size(103, 22)
        Me.btnAddReg.TabIndex = 22
        Me.btnAddReg.Text = "Agregar Linea"
        Me.btnAddReg.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(121, 235)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 16)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Código Prod."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(853, 235)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 16)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "Total"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(760, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 16)
        Me.Label15.TabIndex = 103
        Me.Label15.Text = "Precio"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(596, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "U. de M."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(669, 235)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 16)
        Me.Label14.TabIndex = 104
        Me.Label14.Text = "Cantidad"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(56, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 16)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "LN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(243, 235)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 16)
        Me.Label13.TabIndex = 107
        Me.Label13.Text = "Descripción/Contenido"
        '
        'Importe
        '
        Me.Importe.BackColor = System.Drawing.Color.White
        Me.Importe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Importe.Enabled = False
        Me.Importe.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Importe.ForeColor = System.Drawing.Color.Black
        Me.Importe.Location = New System.Drawing.Point(830, 255)
        Me.Importe.Name = "Importe"
        Me.Importe.Size = New System.Drawing.Size(83, 21)
        Me.Importe.TabIndex = 21
        Me.Importe.Tag = "Total"
        Me.Importe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Precio
        '
        Me.Precio.BackColor = System.Drawing.Color.White
        Me.Precio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Precio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Precio.ForeColor = System.Drawing.Color.Black
        Me.Precio.Location = New System.Drawing.Point(741, 255)
        Me.Precio.Name = "Precio"
        Me.Precio.Size = New System.Drawing.Size(83, 21)
        Me.Precio.TabIndex = 20
        Me.Precio.Tag = "Precio"
        Me.Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Udm
        '
        Me.Udm.BackColor = System.Drawing.Color.White
        Me.Udm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Udm.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udm.ForeColor = System.Drawing.Color.Navy
        Me.Udm.Location = New System.Drawing.Point(587, 255)
        Me.Udm.Name = "Udm"
        Me.Udm.ReadOnly = True
        Me.Udm.Size = New System.Drawing.Size(75, 21)
        Me.Udm.TabIndex = 18
        Me.Udm.Tag = "UDM"
        Me.Udm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Linea
        '
        Me.Linea.BackColor = System.Drawing.Color.White
        Me.Linea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Linea.Enabled = False
        Me.Linea.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Linea.ForeColor = System.Drawing.Color.Navy
        Me.Linea.Location = New System.Drawing.Point(55, 255)
        Me.Linea.Name = "Linea"
        Me.Linea.Size = New System.Drawing.Size(55, 21)
        Me.Linea.TabIndex = 15
        Me.Linea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Descripcion
        '
        Me.Descripcion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Descripcion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.Navy
        Me.Descripcion.FormattingEnabled = True
        Me.Descripcion.Items.AddRange(New Object() {"NUEVO", "RECURRENTE"})
        Me.Descripcion.Location = New System.Drawing.Point(239, 255)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(342, 24)
        Me.Descripcion.TabIndex = 17
        Me.Descripcion.Tag = "Descripción"
        '
        'Codigo
        '
        Me.Codigo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Codigo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Codigo.BackColor = System.Drawing.Color.White
        Me.Codigo.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo.ForeColor = System.Drawing.Color.Navy
        Me.Codigo.FormattingEnabled = True
        Me.Codigo.Items.AddRange(New Object() {"NUEVO", "RECURRENTE"})
        Me.Codigo.Location = New System.Drawing.Point(117, 255)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Size = New System.Drawing.Size(115, 24)
        Me.Codigo.TabIndex = 16
        Me.Codigo.Tag = "Código"
        '
        'IdReg
        '
        Me.IdReg.BackColor = System.Drawing.Color.AliceBlue
        Me.IdReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdReg.Enabled = False
        Me.IdReg.ForeColor = System.Drawing.SystemColors.Control
        Me.IdReg.Location = New System.Drawing.Point(982, 511)
        Me.IdReg.Name = "IdReg"
        Me.IdReg.Size = New System.Drawing.Size(73, 13)
        Me.IdReg.TabIndex = 32
        Me.IdReg.TabStop = False
        Me.IdReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IdReg.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(862, 481)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Móneda:"
        '
        'Moneda
        '
        Me.Moneda.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Moneda.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Moneda.BackColor = System.Drawing.Color.White
        Me.Moneda.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Moneda.ForeColor = System.Drawing.Color.Black
        Me.Moneda.FormattingEnabled = True
        Me.Moneda.Items.AddRange(New Object() {"PESOS MXN", "DOLAR USD" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.Moneda.Location = New System.Drawing.Point(929, 479)
        Me.Moneda.Name = "Moneda"
        Me.Moneda.Size = New System.Drawing.Size(128, 24)
        Me.Moneda.TabIndex = 33
        Me.Moneda.Tag = "Móneda"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(830, 510)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 17)
        Me.Label22.TabIndex = 122
        Me.Label22.Text = "Notas Internas:"
        '
        'Notas
        '
        Me.Notas.BackColor = System.Drawing.Color.White
        Me.Notas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notas.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notas.ForeColor = System.Drawing.Color.Black
        Me.Notas.Location = New System.Drawing.Point(830, 530)
        Me.Notas.Multiline = True
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(227, 62)
        Me.Notas.TabIndex = 34
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(925, 318)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 121
        Me.Label21.Text = "PRC. I.V.A.:"
        Me.Label21.Visible = False
        '
        'PrcIva
        '
        Me.PrcIva.Location = New System.Drawing.Point(995, 315)
        Me.PrcIva.Name = "PrcIva"
        Me.PrcIva.Size = New System.Drawing.Size(61, 20)
        Me.PrcIva.TabIndex = 25
        Me.PrcIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PrcIva.Visible = False
        '
        'btnIva16
        '
        Me.btnIva16.BackColor = System.Drawing.Color.SteelBlue
        Me.btnIva16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIva16.FlatAppearance.BorderSize = 0
        Me.btnIva16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIva16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIva16.ForeColor = System.Drawing.Color.White
        Me.btnIva16.Location = New System.Drawing.Point(1017, 375)
        Me.btnIva16.Name = "btnIva16"
        Me.btnIva16.Size = New System.Drawing.Size(40, 22)
        Me.btnIva16.TabIndex = 29
        Me.btnIva16.Text = "16%"
        Me.btnIva16.UseVisualStyleBackColor = False
        '
        'btnIva0
        '
        Me.btnIva0.BackColor = System.Drawing.Color.SteelBlue
        Me.btnIva0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIva0.FlatAppearance.BorderSize = 0
        Me.btnIva0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIva0.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIva0.ForeColor = System.Drawing.Color.White
        Me.btnIva0.Location = New System.Drawing.Point(931, 375)
        Me.btnIva0.Name = "btnIva0"
        Me.btnIva0.Size = New System.Drawing.Size(39, 22)
        Me.btnIva0.TabIndex = 27
        Me.btnIva0.Text = "0%"
        Me.btnIva0.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(886, 453)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 17)
        Me.Label20.TabIndex = 118
        Me.Label20.Text = "Total:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(885, 429)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 17)
        Me.Label19.TabIndex = 119
        Me.Label19.Text = "I.V.A.:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(860, 405)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "Sub-Total:"
        '
        'Total
        '
        Me.Total.BackColor = System.Drawing.Color.White
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(929, 452)
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Size = New System.Drawing.Size(128, 21)
        Me.Total.TabIndex = 32
        Me.Total.Tag = "Total"
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Iva
        '
        Me.Iva.BackColor = System.Drawing.Color.White
        Me.Iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Iva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Iva.ForeColor = System.Drawing.Color.Black
        Me.Iva.Location = New System.Drawing.Point(929, 428)
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Size = New System.Drawing.Size(128, 21)
        Me.Iva.TabIndex = 31
        Me.Iva.Tag = "IVA"
        Me.Iva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SubTotal
        '
        Me.SubTotal.BackColor = System.Drawing.Color.White
        Me.SubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubTotal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal.ForeColor = System.Drawing.Color.Black
        Me.SubTotal.Location = New System.Drawing.Point(929, 404)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.ReadOnly = True
        Me.SubTotal.Size = New System.Drawing.Size(128, 21)
        Me.SubTotal.TabIndex = 30
        Me.SubTotal.Tag = "Sub Total"
        Me.SubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEstatus
        '
        Me.LblEstatus.AutoSize = True
        Me.LblEstatus.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstatus.ForeColor = System.Drawing.Color.Black
        Me.LblEstatus.Location = New System.Drawing.Point(57, 43)
        Me.LblEstatus.Name = "LblEstatus"
        Me.LblEstatus.Size = New System.Drawing.Size(52, 17)
        Me.LblEstatus.TabIndex = 83
        Me.LblEstatus.Text = "Estatus:"
        '
        'DireccionEnv
        '
        Me.DireccionEnv.BackColor = System.Drawing.Color.White
        Me.DireccionEnv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DireccionEnv.Enabled = False
        Me.DireccionEnv.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DireccionEnv.ForeColor = System.Drawing.Color.Navy
        Me.DireccionEnv.Location = New System.Drawing.Point(443, 90)
        Me.DireccionEnv.Multiline = True
        Me.DireccionEnv.Name = "DireccionEnv"
        Me.DireccionEnv.Size = New System.Drawing.Size(290, 70)
        Me.DireccionEnv.TabIndex = 8
        Me.DireccionEnv.Tag = "Dirección de Envio"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(441, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 17)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "Enviar a:"
        '
        'EnviarA
        '
        Me.EnviarA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EnviarA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EnviarA.BackColor = System.Drawing.Color.White
        Me.EnviarA.Enabled = False
        Me.EnviarA.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnviarA.ForeColor = System.Drawing.Color.Navy
        Me.EnviarA.FormattingEnabled = True
        Me.EnviarA.Location = New System.Drawing.Point(516, 66)
        Me.EnviarA.Name = "EnviarA"
        Me.EnviarA.Size = New System.Drawing.Size(217, 21)
        Me.EnviarA.TabIndex = 7
        Me.EnviarA.Tag = "Enviar A"
        '
        'FechaEnt
        '
        Me.FechaEnt.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEnt.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEnt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaEnt.Location = New System.Drawing.Point(516, 41)
        Me.FechaEnt.Name = "FechaEnt"
        Me.FechaEnt.Size = New System.Drawing.Size(100, 21)
        Me.FechaEnt.TabIndex = 5
        Me.FechaEnt.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(441, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Fecha Ent.:"
        '
        'btnCompradores
        '
        Me.btnCompradores.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCompradores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompradores.FlatAppearance.BorderSize = 0
        Me.btnCompradores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompradores.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompradores.ForeColor = System.Drawing.Color.White
        Me.btnCompradores.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCompradores.Location = New System.Drawing.Point(625, 42)
        Me.btnCompradores.Name = "btnCompradores"
        Me.btnCompradores.Size = New System.Drawing.Size(106, 21)
        Me.btnCompradores.TabIndex = 6
        Me.btnCompradores.Text = "Compradores"
        Me.ToolTip1.SetToolTip(Me.btnCompradores, "Catálogo de Compradores")
        Me.btnCompradores.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(57, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 17)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "Atención a:"
        '
        'Atencion
        '
        Me.Atencion.BackColor = System.Drawing.Color.White
        Me.Atencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Atencion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atencion.ForeColor = System.Drawing.Color.Navy
        Me.Atencion.Location = New System.Drawing.Point(135, 163)
        Me.Atencion.Name = "Atencion"
        Me.Atencion.Size = New System.Drawing.Size(290, 21)
        Me.Atencion.TabIndex = 9
        '
        'Obs
        '
        Me.Obs.BackColor = System.Drawing.Color.White
        Me.Obs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs.ForeColor = System.Drawing.Color.Navy
        Me.Obs.Location = New System.Drawing.Point(135, 188)
        Me.Obs.Name = "Obs"
        Me.Obs.Size = New System.Drawing.Size(598, 21)
        Me.Obs.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(57, 189)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 17)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "Notas/Obs:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(441, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 17)
        Me.Label17.TabIndex = 83
        Me.Label17.Text = "Método de Envío:"
        '
        'MetodoEnv
        '
        Me.MetodoEnv.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MetodoEnv.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MetodoEnv.BackColor = System.Drawing.Color.White
        Me.MetodoEnv.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetodoEnv.ForeColor = System.Drawing.Color.Navy
        Me.MetodoEnv.FormattingEnabled = True
        Me.MetodoEnv.Location = New System.Drawing.Point(560, 163)
        Me.MetodoEnv.Name = "MetodoEnv"
        Me.MetodoEnv.Size = New System.Drawing.Size(145, 21)
        Me.MetodoEnv.TabIndex = 10
        Me.MetodoEnv.Tag = "Método de Envío"
        '
        'BtnIva8
        '
        Me.BtnIva8.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnIva8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIva8.FlatAppearance.BorderSize = 0
        Me.BtnIva8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIva8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIva8.ForeColor = System.Drawing.Color.White
        Me.BtnIva8.Location = New System.Drawing.Point(974, 375)
        Me.BtnIva8.Name = "BtnIva8"
        Me.BtnIva8.Size = New System.Drawing.Size(39, 22)
        Me.BtnIva8.TabIndex = 28
        Me.BtnIva8.Text = "8%"
        Me.BtnIva8.UseVisualStyleBackColor = False
        '
        'Cantidad
        '
        Me.Cantidad.BackColor = System.Drawing.Color.White
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cantidad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.Black
        Me.Cantidad.Location = New System.Drawing.Point(668, 255)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Size = New System.Drawing.Size(65, 21)
        Me.Cantidad.TabIndex = 19
        Me.Cantidad.Tag = "Cantidad"
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(829, 617)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(223, 16)
        Me.Label37.TabIndex = 887
        Me.Label37.Text = "BUSQUEDA POR No. DE ORDEN COMP."
        '
        'CboBusOC
        '
        Me.CboBusOC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusOC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusOC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusOC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusOC.ForeColor = System.Drawing.Color.Black
        Me.CboBusOC.Location = New System.Drawing.Point(830, 637)
        Me.CboBusOC.Name = "CboBusOC"
        Me.CboBusOC.Size = New System.Drawing.Size(231, 24)
        Me.CboBusOC.TabIndex = 39
        Me.CboBusOC.Tag = "Planta"
        '
        'NoReq
        '
        Me.NoReq.BackColor = System.Drawing.Color.White
        Me.NoReq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoReq.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoReq.ForeColor = System.Drawing.Color.Black
        Me.NoReq.Location = New System.Drawing.Point(902, 187)
        Me.NoReq.Name = "NoReq"
        Me.NoReq.ReadOnly = True
        Me.NoReq.Size = New System.Drawing.Size(83, 21)
        Me.NoReq.TabIndex = 12
        Me.NoReq.Tag = "Precio"
        Me.NoReq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(798, 188)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 16)
        Me.Label23.TabIndex = 103
        Me.Label23.Text = "No. Requisición:"
        '
        'btnCatMetodo
        '
        Me.btnCatMetodo.Image = My.Resources.Resources.Cat24
        Me.btnCatMetodo.Location = New System.Drawing.Point(713, 163)
        Me.btnCatMetodo.Name = "btnCatMetodo"
        Me.btnCatMetodo.Size = New System.Drawing.Size(20, 19)
        Me.btnCatMetodo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatMetodo.TabIndex = 860
        Me.btnCatMetodo.TabStop = False
        Me.btnCatMetodo.Tag = ""
        Me.ToolTip1.SetToolTip(Me.btnCatMetodo, "Catálogo Método de Envío")
        '
        'btnReqs
        '
        Me.btnReqs.BackColor = System.Drawing.Color.Transparent
        Me.btnReqs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReqs.Enabled = False
        Me.btnReqs.FlatAppearance.BorderSize = 0
        Me.btnReqs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReqs.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReqs.ForeColor = System.Drawing.Color.White
        Me.btnReqs.Image = My.Resources.Resources.Grid24
        Me.btnReqs.Location = New System.Drawing.Point(989, 186)
        Me.btnReqs.Name = "btnReqs"
        Me.btnReqs.Size = New System.Drawing.Size(24, 22)
        Me.btnReqs.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnReqs, "Ver Requisiciones...")
        Me.btnReqs.UseVisualStyleBackColor = False
        '
        'btnMailReq
        '
        Me.btnMailReq.BackColor = System.Drawing.Color.Transparent
        Me.btnMailReq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMailReq.Enabled = False
        Me.btnMailReq.FlatAppearance.BorderSize = 0
        Me.btnMailReq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailReq.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMailReq.ForeColor = System.Drawing.Color.White
        Me.btnMailReq.Image = My.Resources.Resources.SendUp24
        Me.btnMailReq.Location = New System.Drawing.Point(1019, 186)
        Me.btnMailReq.Name = "btnMailReq"
        Me.btnMailReq.Size = New System.Drawing.Size(36, 23)
        Me.btnMailReq.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnMailReq, "E-mail a Requisitores...")
        Me.btnMailReq.UseVisualStyleBackColor = False
        '
        'btnSubTotal
        '
        Me.btnSubTotal.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSubTotal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSubTotal.FlatAppearance.BorderSize = 0
        Me.btnSubTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubTotal.Font = New System.Drawing.Font("Century Gothic", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubTotal.ForeColor = System.Drawing.Color.White
        Me.btnSubTotal.Image = My.Resources.Resources.Plus
        Me.btnSubTotal.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubTotal.Location = New System.Drawing.Point(931, 341)
        Me.btnSubTotal.Name = "btnSubTotal"
        Me.btnSubTotal.Size = New System.Drawing.Size(125, 29)
        Me.btnSubTotal.TabIndex = 26
        Me.btnSubTotal.Text = "Totalizar     "
        Me.btnSubTotal.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.SteelBlue
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.Image = My.Resources.Resources.Print24
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.Location = New System.Drawing.Point(933, 84)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(122, 30)
        Me.btnImprimir.TabIndex = 37
        Me.btnImprimir.Text = "&Imprimir       "
        Me.btnImprimir.UseVisualStyleBackColor = False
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
        Me.btnHistorial.Location = New System.Drawing.Point(862, 699)
        Me.btnHistorial.Name = "btnHistorial"
        Me.btnHistorial.Size = New System.Drawing.Size(170, 30)
        Me.btnHistorial.TabIndex = 40
        Me.btnHistorial.Text = "&Historial Orden C."
        Me.btnHistorial.UseVisualStyleBackColor = False
        '
        'btnMail
        '
        Me.btnMail.BackColor = System.Drawing.Color.SteelBlue
        Me.btnMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMail.FlatAppearance.BorderSize = 0
        Me.btnMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMail.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMail.ForeColor = System.Drawing.Color.White
        Me.btnMail.Image = My.Resources.Resources.SendUp24
        Me.btnMail.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMail.Location = New System.Drawing.Point(837, 123)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(183, 30)
        Me.btnMail.TabIndex = 38
        Me.btnMail.Text = "&Enviar e-mail proveedor"
        Me.btnMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMail.UseVisualStyleBackColor = False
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
        Me.btnCancelar.Location = New System.Drawing.Point(801, 84)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(122, 30)
        Me.btnCancelar.TabIndex = 36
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
        Me.btnGrabar.Location = New System.Drawing.Point(933, 44)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(122, 30)
        Me.btnGrabar.TabIndex = 35
        Me.btnGrabar.Text = "&Grabar     "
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
        Me.btnNuevo.Location = New System.Drawing.Point(801, 44)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(122, 30)
        Me.btnNuevo.TabIndex = 0
        Me.btnNuevo.Text = "&Nueva O. C."
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'frmPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1114, 740)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.CboBusOC)
        Me.Controls.Add(Me.btnCatMetodo)
        Me.Controls.Add(Me.btnMailReq)
        Me.Controls.Add(Me.btnReqs)
        Me.Controls.Add(Me.BtnIva8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Obs)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Atencion)
        Me.Controls.Add(Me.FechaEnt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.IdReg)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Moneda)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Notas)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PrcIva)
        Me.Controls.Add(Me.btnIva16)
        Me.Controls.Add(Me.btnIva0)
        Me.Controls.Add(Me.btnSubTotal)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.Iva)
        Me.Controls.Add(Me.SubTotal)
        Me.Controls.Add(Me.btnDelReg)
        Me.Controls.Add(Me.btnAddReg)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Importe)
        Me.Controls.Add(Me.NoReq)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.Udm)
        Me.Controls.Add(Me.Cantidad)
        Me.Controls.Add(Me.Linea)
        Me.Controls.Add(Me.Descripcion)
        Me.Controls.Add(Me.Codigo)
        Me.Controls.Add(Me.Estatus)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnCompradores)
        Me.Controls.Add(Me.btnHistorial)
        Me.Controls.Add(Me.btnMail)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnGrabar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.MetodoEnv)
        Me.Controls.Add(Me.EnviarA)
        Me.Controls.Add(Me.Proveedor)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LblEstatus)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DireccionEnv)
        Me.Controls.Add(Me.Direccion)
        Me.Controls.Add(Me.DGVArticulos)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordenes de Compra"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatMetodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents DGVArticulos As DataGridView
    Friend WithEvents Estatus As ComboBox
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents btnNuevo As Button
    Friend WithEvents Proveedor As ComboBox
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label18 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Direccion As TextBox
    Friend WithEvents btnDelReg As Button
    Friend WithEvents btnAddReg As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Importe As TextBox
    Friend WithEvents Precio As TextBox
    Friend WithEvents Udm As TextBox
    Friend WithEvents Linea As TextBox
    Friend WithEvents Descripcion As ComboBox
    Friend WithEvents Codigo As ComboBox
    Friend WithEvents IdReg As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Moneda As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Notas As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents PrcIva As TextBox
    Friend WithEvents btnIva16 As Button
    Friend WithEvents btnIva0 As Button
    Friend WithEvents btnSubTotal As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Total As TextBox
    Friend WithEvents Iva As TextBox
    Friend WithEvents SubTotal As TextBox
    Friend WithEvents NoPedido As TextBox
    Friend WithEvents LblEstatus As Label
    Friend WithEvents DireccionEnv As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents EnviarA As ComboBox
    Friend WithEvents FechaEnt As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents btnCompradores As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Atencion As TextBox
    Friend WithEvents Obs As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents MetodoEnv As ComboBox
    Friend WithEvents Capturo As TextBox
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents btnMail As Button
    Friend WithEvents btnHistorial As Button
    Friend WithEvents BtnIva8 As Button
    Friend WithEvents btnCatMetodo As PictureBox
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents Cantidad As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CboBusOC As ComboBox
    Friend WithEvents NoReq As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents btnReqs As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnMailReq As Button
End Class
