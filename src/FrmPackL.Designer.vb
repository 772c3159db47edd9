<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPackL
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPackL))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NoPack = New System.Windows.Forms.TextBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.DatosClienteEnvio = New System.Windows.Forms.TextBox()
        Me.DatosCliente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NoPO = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.DGVOTS = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FechaOC = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Comprador = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PzasEmb = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NombreC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Notas = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Estatus = New System.Windows.Forms.TextBox()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Facturado = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NoFactura = New System.Windows.Forms.TextBox()
        Me.SubTotal = New System.Windows.Forms.TextBox()
        Me.PrcIva = New System.Windows.Forms.TextBox()
        Me.Total = New System.Windows.Forms.TextBox()
        Me.Iva = New System.Windows.Forms.TextBox()
        Me.Moneda = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnMail = New System.Windows.Forms.Button()
        Me.BtnImprimirET = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CboBusPKL = New System.Windows.Forms.ComboBox()
        Me.btnRefresh = New System.Windows.Forms.PictureBox()
        Me.BtnProcOTS = New System.Windows.Forms.Button()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnGrabar = New System.Windows.Forms.Button()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVOTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.Label27)
        Me.PanelBarraTitulo.Controls.Add(Me.NoPack)
        Me.PanelBarraTitulo.Controls.Add(Me.Fecha)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1116, 30)
        Me.PanelBarraTitulo.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(366, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 17)
        Me.Label27.TabIndex = 876
        Me.Label27.Text = "Fecha:"
        '
        'NoPack
        '
        Me.NoPack.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.NoPack.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoPack.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPack.ForeColor = System.Drawing.Color.White
        Me.NoPack.Location = New System.Drawing.Point(115, 5)
        Me.NoPack.Name = "NoPack"
        Me.NoPack.ReadOnly = True
        Me.NoPack.Size = New System.Drawing.Size(92, 20)
        Me.NoPack.TabIndex = 907
        '
        'Fecha
        '
        Me.Fecha.Enabled = False
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(416, 6)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(98, 20)
        Me.Fecha.TabIndex = 877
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
        Me.Capturo.Location = New System.Drawing.Point(840, 8)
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
        Me.lblEmpresa.Size = New System.Drawing.Size(98, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Packing List"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1090, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'DatosClienteEnvio
        '
        Me.DatosClienteEnvio.BackColor = System.Drawing.SystemColors.Window
        Me.DatosClienteEnvio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DatosClienteEnvio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatosClienteEnvio.ForeColor = System.Drawing.Color.Black
        Me.DatosClienteEnvio.Location = New System.Drawing.Point(342, 79)
        Me.DatosClienteEnvio.Multiline = True
        Me.DatosClienteEnvio.Name = "DatosClienteEnvio"
        Me.DatosClienteEnvio.ReadOnly = True
        Me.DatosClienteEnvio.Size = New System.Drawing.Size(308, 51)
        Me.DatosClienteEnvio.TabIndex = 4
        Me.DatosClienteEnvio.Tag = "Datos de Envio"
        '
        'DatosCliente
        '
        Me.DatosCliente.BackColor = System.Drawing.SystemColors.Window
        Me.DatosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DatosCliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatosCliente.ForeColor = System.Drawing.Color.Black
        Me.DatosCliente.Location = New System.Drawing.Point(15, 79)
        Me.DatosCliente.Multiline = True
        Me.DatosCliente.Name = "DatosCliente"
        Me.DatosCliente.ReadOnly = True
        Me.DatosCliente.Size = New System.Drawing.Size(308, 51)
        Me.DatosCliente.TabIndex = 3
        Me.DatosCliente.Tag = "Datos de cliente"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(345, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 17)
        Me.Label11.TabIndex = 844
        Me.Label11.Text = "Enviar a:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 17)
        Me.Label8.TabIndex = 845
        Me.Label8.Text = "Cliente:"
        '
        'NoPO
        '
        Me.NoPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPO.FormattingEnabled = True
        Me.NoPO.Location = New System.Drawing.Point(133, 34)
        Me.NoPO.Name = "NoPO"
        Me.NoPO.Size = New System.Drawing.Size(164, 24)
        Me.NoPO.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 16)
        Me.Label5.TabIndex = 847
        Me.Label5.Text = "Orden de Compra:"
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.ColumnHeadersHeight = 30
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.Silver
        Me.DGV.Location = New System.Drawing.Point(15, 166)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.Size = New System.Drawing.Size(1090, 276)
        Me.DGV.TabIndex = 7
        '
        'DGVOTS
        '
        Me.DGVOTS.AllowUserToAddRows = False
        Me.DGVOTS.AllowUserToDeleteRows = False
        Me.DGVOTS.AllowUserToOrderColumns = True
        Me.DGVOTS.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DGVOTS.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGVOTS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVOTS.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVOTS.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOTS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVOTS.ColumnHeadersHeight = 30
        Me.DGVOTS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOTS.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVOTS.EnableHeadersVisualStyles = False
        Me.DGVOTS.GridColor = System.Drawing.Color.Silver
        Me.DGVOTS.Location = New System.Drawing.Point(15, 492)
        Me.DGVOTS.Name = "DGVOTS"
        Me.DGVOTS.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOTS.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVOTS.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOTS.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGVOTS.Size = New System.Drawing.Size(896, 276)
        Me.DGVOTS.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 16)
        Me.Label1.TabIndex = 847
        Me.Label1.Text = "Detalle Orden de Compra"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 473)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 16)
        Me.Label2.TabIndex = 847
        Me.Label2.Text = "Ordenes de Trabajo generadas"
        '
        'FechaOC
        '
        Me.FechaOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaOC.Location = New System.Drawing.Point(416, 34)
        Me.FechaOC.Name = "FechaOC"
        Me.FechaOC.Size = New System.Drawing.Size(98, 20)
        Me.FechaOC.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(345, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 875
        Me.Label6.Text = "Fecha OC:"
        '
        'Comprador
        '
        Me.Comprador.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comprador.FormattingEnabled = True
        Me.Comprador.Location = New System.Drawing.Point(424, 137)
        Me.Comprador.Name = "Comprador"
        Me.Comprador.Size = New System.Drawing.Size(226, 24)
        Me.Comprador.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(345, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 847
        Me.Label3.Text = "Comprador:"
        '
        'PzasEmb
        '
        Me.PzasEmb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PzasEmb.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PzasEmb.ForeColor = System.Drawing.Color.Black
        Me.PzasEmb.Location = New System.Drawing.Point(731, 445)
        Me.PzasEmb.Name = "PzasEmb"
        Me.PzasEmb.ReadOnly = True
        Me.PzasEmb.Size = New System.Drawing.Size(78, 21)
        Me.PzasEmb.TabIndex = 8
        Me.PzasEmb.Tag = "Total de Piezas"
        Me.PzasEmb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(584, 447)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(148, 16)
        Me.Label39.TabIndex = 877
        Me.Label39.Text = "Total Pzas. Embarcadas:"
        '
        'NombreC
        '
        Me.NombreC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NombreC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreC.ForeColor = System.Drawing.Color.Black
        Me.NombreC.Location = New System.Drawing.Point(978, 662)
        Me.NombreC.Name = "NombreC"
        Me.NombreC.Size = New System.Drawing.Size(29, 21)
        Me.NombreC.TabIndex = 876
        Me.NombreC.Tag = "Total de Piezas"
        Me.NombreC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NombreC.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 750)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 845
        Me.Label4.Text = "Notas/Obs.:"
        '
        'Notas
        '
        Me.Notas.BackColor = System.Drawing.SystemColors.Window
        Me.Notas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notas.ForeColor = System.Drawing.Color.Black
        Me.Notas.Location = New System.Drawing.Point(99, 777)
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(812, 21)
        Me.Notas.TabIndex = 10
        Me.Notas.Tag = "Datos de cliente"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(695, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 877
        Me.Label7.Text = "Estatus Packing"
        '
        'Estatus
        '
        Me.Estatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.ForeColor = System.Drawing.Color.Black
        Me.Estatus.Location = New System.Drawing.Point(677, 140)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.ReadOnly = True
        Me.Estatus.Size = New System.Drawing.Size(132, 21)
        Me.Estatus.TabIndex = 6
        Me.Estatus.Tag = "Total de Piezas"
        Me.Estatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Id
        '
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.Black
        Me.Id.Location = New System.Drawing.Point(1010, 662)
        Me.Id.Name = "Id"
        Me.Id.Size = New System.Drawing.Size(29, 21)
        Me.Id.TabIndex = 876
        Me.Id.Tag = "Total de Piezas"
        Me.Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Id.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(783, 475)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 14)
        Me.Label9.TabIndex = 877
        Me.Label9.Text = "*Marcar/Desmarcar OTs"
        '
        'Facturado
        '
        Me.Facturado.AutoSize = True
        Me.Facturado.Enabled = False
        Me.Facturado.Location = New System.Drawing.Point(1012, 574)
        Me.Facturado.Name = "Facturado"
        Me.Facturado.Size = New System.Drawing.Size(15, 14)
        Me.Facturado.TabIndex = 11
        Me.Facturado.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(931, 573)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 16)
        Me.Label10.TabIndex = 877
        Me.Label10.Text = "Facturado:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(931, 593)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 16)
        Me.Label12.TabIndex = 877
        Me.Label12.Text = "No. Factura:"
        '
        'NoFactura
        '
        Me.NoFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoFactura.ForeColor = System.Drawing.Color.Black
        Me.NoFactura.Location = New System.Drawing.Point(1012, 592)
        Me.NoFactura.Name = "NoFactura"
        Me.NoFactura.ReadOnly = True
        Me.NoFactura.Size = New System.Drawing.Size(92, 21)
        Me.NoFactura.TabIndex = 12
        Me.NoFactura.Tag = "Total de Piezas"
        Me.NoFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SubTotal
        '
        Me.SubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubTotal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal.ForeColor = System.Drawing.Color.Black
        Me.SubTotal.Location = New System.Drawing.Point(1007, 445)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.ReadOnly = True
        Me.SubTotal.Size = New System.Drawing.Size(80, 21)
        Me.SubTotal.TabIndex = 876
        Me.SubTotal.Tag = "Total de Piezas"
        Me.SubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrcIva
        '
        Me.PrcIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrcIva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrcIva.ForeColor = System.Drawing.Color.Black
        Me.PrcIva.Location = New System.Drawing.Point(978, 689)
        Me.PrcIva.Name = "PrcIva"
        Me.PrcIva.Size = New System.Drawing.Size(29, 21)
        Me.PrcIva.TabIndex = 876
        Me.PrcIva.Tag = "Total de Piezas"
        Me.PrcIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PrcIva.Visible = False
        '
        'Total
        '
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.Black
        Me.Total.Location = New System.Drawing.Point(1042, 689)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(29, 21)
        Me.Total.TabIndex = 876
        Me.Total.Tag = "Total de Piezas"
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Total.Visible = False
        '
        'Iva
        '
        Me.Iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Iva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Iva.ForeColor = System.Drawing.Color.Black
        Me.Iva.Location = New System.Drawing.Point(1010, 689)
        Me.Iva.Name = "Iva"
        Me.Iva.Size = New System.Drawing.Size(29, 21)
        Me.Iva.TabIndex = 876
        Me.Iva.Tag = "Total de Piezas"
        Me.Iva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Iva.Visible = False
        '
        'Moneda
        '
        Me.Moneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Moneda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Moneda.ForeColor = System.Drawing.Color.Black
        Me.Moneda.Location = New System.Drawing.Point(1075, 689)
        Me.Moneda.Name = "Moneda"
        Me.Moneda.Size = New System.Drawing.Size(29, 21)
        Me.Moneda.TabIndex = 876
        Me.Moneda.Tag = "Total de Piezas"
        Me.Moneda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Moneda.Visible = False
        '
        'btnMail
        '
        Me.btnMail.BackColor = System.Drawing.Color.SteelBlue
        Me.btnMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMail.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMail.ForeColor = System.Drawing.Color.White
        Me.btnMail.Image = My.Resources.Resources.SendUp24
        Me.btnMail.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMail.Location = New System.Drawing.Point(871, 128)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(114, 33)
        Me.btnMail.TabIndex = 17
        Me.btnMail.Text = "E-Mail"
        Me.ToolTip1.SetToolTip(Me.btnMail, "Enviar Packing por e-mail...")
        Me.btnMail.UseVisualStyleBackColor = False
        '
        'BtnImprimirET
        '
        Me.BtnImprimirET.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnImprimirET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnImprimirET.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimirET.ForeColor = System.Drawing.Color.White
        Me.BtnImprimirET.Image = My.Resources.Resources.PrintLbl
        Me.BtnImprimirET.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnImprimirET.Location = New System.Drawing.Point(991, 128)
        Me.BtnImprimirET.Name = "BtnImprimirET"
        Me.BtnImprimirET.Size = New System.Drawing.Size(114, 33)
        Me.BtnImprimirET.TabIndex = 17
        Me.BtnImprimirET.Text = "Etiquetas Emb."
        Me.BtnImprimirET.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.BtnImprimirET, "Imprimir etiquetas de Embarque...")
        Me.BtnImprimirET.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(944, 447)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 16)
        Me.Label13.TabIndex = 877
        Me.Label13.Text = "SubTotal:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(927, 754)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(179, 16)
        Me.Label29.TabIndex = 894
        Me.Label29.Text = "BUSQUEDA POR PACKING LIST"
        '
        'CboBusPKL
        '
        Me.CboBusPKL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusPKL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusPKL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusPKL.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusPKL.ForeColor = System.Drawing.Color.Black
        Me.CboBusPKL.Location = New System.Drawing.Point(928, 774)
        Me.CboBusPKL.Name = "CboBusPKL"
        Me.CboBusPKL.Size = New System.Drawing.Size(178, 24)
        Me.CboBusPKL.TabIndex = 893
        Me.CboBusPKL.Tag = "Planta"
        '
        'btnRefresh
        '
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.Image = My.Resources.Resources.Cat24
        Me.btnRefresh.Location = New System.Drawing.Point(303, 35)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(20, 19)
        Me.btnRefresh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnRefresh.TabIndex = 878
        Me.btnRefresh.TabStop = False
        Me.btnRefresh.Tag = "UDM"
        '
        'BtnProcOTS
        '
        Me.BtnProcOTS.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnProcOTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProcOTS.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProcOTS.ForeColor = System.Drawing.Color.White
        Me.BtnProcOTS.Image = My.Resources.Resources.Config24
        Me.BtnProcOTS.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnProcOTS.Location = New System.Drawing.Point(930, 492)
        Me.BtnProcOTS.Name = "BtnProcOTS"
        Me.BtnProcOTS.Size = New System.Drawing.Size(145, 33)
        Me.BtnProcOTS.TabIndex = 13
        Me.BtnProcOTS.Text = " Procesar Packing"
        Me.BtnProcOTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnProcOTS.UseVisualStyleBackColor = False
        '
        'BtnImprimir
        '
        Me.BtnImprimir.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnImprimir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.ForeColor = System.Drawing.Color.White
        Me.BtnImprimir.Image = My.Resources.Resources.Print24
        Me.BtnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnImprimir.Location = New System.Drawing.Point(991, 74)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(114, 33)
        Me.BtnImprimir.TabIndex = 16
        Me.BtnImprimir.Text = "       Imprimir"
        Me.BtnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImprimir.UseVisualStyleBackColor = False
        '
        'BtnGrabar
        '
        Me.BtnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnGrabar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.ForeColor = System.Drawing.Color.White
        Me.BtnGrabar.Image = My.Resources.Resources.Guardar24
        Me.BtnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnGrabar.Location = New System.Drawing.Point(991, 37)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(114, 33)
        Me.BtnGrabar.TabIndex = 14
        Me.BtnGrabar.Text = "       Grabar"
        Me.BtnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGrabar.UseVisualStyleBackColor = False
        '
        'BtnEliminar
        '
        Me.BtnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.BtnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEliminar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar.ForeColor = System.Drawing.Color.White
        Me.BtnEliminar.Image = My.Resources.Resources.Eliminar24
        Me.BtnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEliminar.Location = New System.Drawing.Point(871, 74)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(114, 33)
        Me.BtnEliminar.TabIndex = 15
        Me.BtnEliminar.Text = "       Eliminar "
        Me.BtnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEliminar.UseVisualStyleBackColor = False
        '
        'BtnNuevo
        '
        Me.BtnNuevo.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.White
        Me.BtnNuevo.Image = My.Resources.Resources.New24
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnNuevo.Location = New System.Drawing.Point(871, 37)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(114, 33)
        Me.BtnNuevo.TabIndex = 0
        Me.BtnNuevo.Text = "       Nuevo "
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 778)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 16)
        Me.Label14.TabIndex = 847
        Me.Label14.Text = "Notas/Obs.:"
        '
        'FrmPackL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 806)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CboBusPKL)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Facturado)
        Me.Controls.Add(Me.Moneda)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.Iva)
        Me.Controls.Add(Me.PrcIva)
        Me.Controls.Add(Me.Id)
        Me.Controls.Add(Me.SubTotal)
        Me.Controls.Add(Me.NombreC)
        Me.Controls.Add(Me.NoFactura)
        Me.Controls.Add(Me.Estatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PzasEmb)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Comprador)
        Me.Controls.Add(Me.FechaOC)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtnProcOTS)
        Me.Controls.Add(Me.btnMail)
        Me.Controls.Add(Me.BtnImprimirET)
        Me.Controls.Add(Me.BtnImprimir)
        Me.Controls.Add(Me.BtnGrabar)
        Me.Controls.Add(Me.BtnEliminar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.DGVOTS)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NoPO)
        Me.Controls.Add(Me.DatosClienteEnvio)
        Me.Controls.Add(Me.Notas)
        Me.Controls.Add(Me.DatosCliente)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPackL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Packing List"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVOTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents NoPack As TextBox
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents Capturo As TextBox
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents DatosClienteEnvio As TextBox
    Friend WithEvents DatosCliente As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents NoPO As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents DGV As DataGridView
    Friend WithEvents DGVOTS As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnImprimir As Button
    Friend WithEvents BtnGrabar As Button
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents FechaOC As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Comprador As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents PzasEmb As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents NombreC As TextBox
    Friend WithEvents BtnProcOTS As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Notas As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Estatus As TextBox
    Friend WithEvents Id As TextBox
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents BindingSource2 As BindingSource
    Friend WithEvents Label9 As Label
    Friend WithEvents Facturado As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents NoFactura As TextBox
    Friend WithEvents SubTotal As TextBox
    Friend WithEvents PrcIva As TextBox
    Friend WithEvents Total As TextBox
    Friend WithEvents Iva As TextBox
    Friend WithEvents Moneda As TextBox
    Friend WithEvents BtnImprimirET As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label13 As Label
    Friend WithEvents btnRefresh As PictureBox
    Friend WithEvents Label29 As Label
    Friend WithEvents CboBusPKL As ComboBox
    Friend WithEvents btnMail As Button
    Friend WithEvents Label14 As Label
End Class
