<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalidas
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalidas))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Estatus = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Importe = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.TextBox()
        Me.ExistenciaVta = New System.Windows.Forms.TextBox()
        Me.UdmVta = New System.Windows.Forms.TextBox()
        Me.CantSalida = New System.Windows.Forms.TextBox()
        Me.Linea = New System.Windows.Forms.TextBox()
        Me.Descripcion = New System.Windows.Forms.ComboBox()
        Me.Codigo = New System.Windows.Forms.ComboBox()
        Me.IdReg = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Notas = New System.Windows.Forms.TextBox()
        Me.TotalSalida = New System.Windows.Forms.TextBox()
        Me.TotalArt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CodigoScan = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Autorizo = New System.Windows.Forms.TextBox()
        Me.NoSalida = New System.Windows.Forms.TextBox()
        Me.CargoA = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGVArticulos = New System.Windows.Forms.DataGridView()
        Me.Solicitante = New System.Windows.Forms.TextBox()
        Me.POCliente = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CboBusSal = New System.Windows.Forms.ComboBox()
        Me.btnRecalc = New System.Windows.Forms.Button()
        Me.btnDelReg = New System.Windows.Forms.Button()
        Me.btnAddReg = New System.Windows.Forms.Button()
        Me.btnHistorial = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.btnMinimizar.Location = New System.Drawing.Point(1059, 2)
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
        Me.Capturo.Location = New System.Drawing.Point(853, 8)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(193, 14)
        Me.Capturo.TabIndex = 5
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.lblEmpresa.Size = New System.Drawing.Size(162, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Salidas de Articulos:"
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
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(629, 132)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(176, 16)
        Me.Label17.TabIndex = 265
        Me.Label17.Text = "========================"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(60, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 16)
        Me.Label4.TabIndex = 264
        Me.Label4.Text = "====================="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(687, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 17)
        Me.Label26.TabIndex = 262
        Me.Label26.Text = "Estatus de Oper."
        '
        'Estatus
        '
        Me.Estatus.BackColor = System.Drawing.Color.White
        Me.Estatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.ForeColor = System.Drawing.Color.Black
        Me.Estatus.Location = New System.Drawing.Point(678, 66)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.ReadOnly = True
        Me.Estatus.Size = New System.Drawing.Size(122, 21)
        Me.Estatus.TabIndex = 7
        Me.Estatus.Tag = "Estatus Oper."
        Me.Estatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(121, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 16)
        Me.Label11.TabIndex = 261
        Me.Label11.Text = "Código Prod."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(897, 162)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 16)
        Me.Label16.TabIndex = 254
        Me.Label16.Text = "Total"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(754, 162)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 16)
        Me.Label15.TabIndex = 255
        Me.Label15.Text = "Precio"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(668, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 16)
        Me.Label10.TabIndex = 258
        Me.Label10.Text = "Existencia"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(593, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 257
        Me.Label8.Text = "U. de M."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(825, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 256
        Me.Label14.Text = "Salida"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(58, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 16)
        Me.Label9.TabIndex = 259
        Me.Label9.Text = "LN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(241, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 16)
        Me.Label13.TabIndex = 260
        Me.Label13.Text = "Descripción/Contenido"
        '
        'Importe
        '
        Me.Importe.BackColor = System.Drawing.Color.White
        Me.Importe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Importe.Enabled = False
        Me.Importe.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Importe.ForeColor = System.Drawing.Color.Black
        Me.Importe.Location = New System.Drawing.Point(883, 182)
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Size = New System.Drawing.Size(65, 21)
        Me.Importe.TabIndex = 16
        Me.Importe.Tag = "Total"
        Me.Importe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Precio
        '
        Me.Precio.BackColor = System.Drawing.Color.White
        Me.Precio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Precio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Precio.ForeColor = System.Drawing.Color.Black
        Me.Precio.Location = New System.Drawing.Point(744, 182)
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Size = New System.Drawing.Size(65, 21)
        Me.Precio.TabIndex = 14
        Me.Precio.Tag = "Precio"
        Me.Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExistenciaVta
        '
        Me.ExistenciaVta.BackColor = System.Drawing.Color.White
        Me.ExistenciaVta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExistenciaVta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExistenciaVta.ForeColor = System.Drawing.Color.Black
        Me.ExistenciaVta.Location = New System.Drawing.Point(664, 182)
        Me.ExistenciaVta.Name = "ExistenciaVta"
        Me.ExistenciaVta.ReadOnly = True
        Me.ExistenciaVta.Size = New System.Drawing.Size(75, 21)
        Me.ExistenciaVta.TabIndex = 13
        Me.ExistenciaVta.Tag = "Existencia"
        Me.ExistenciaVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UdmVta
        '
        Me.UdmVta.BackColor = System.Drawing.Color.White
        Me.UdmVta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UdmVta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UdmVta.ForeColor = System.Drawing.Color.Black
        Me.UdmVta.Location = New System.Drawing.Point(584, 182)
        Me.UdmVta.Name = "UdmVta"
        Me.UdmVta.ReadOnly = True
        Me.UdmVta.Size = New System.Drawing.Size(75, 21)
        Me.UdmVta.TabIndex = 12
        Me.UdmVta.Tag = "UDM Vta."
        Me.UdmVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CantSalida
        '
        Me.CantSalida.BackColor = System.Drawing.Color.White
        Me.CantSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CantSalida.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CantSalida.ForeColor = System.Drawing.Color.Black
        Me.CantSalida.Location = New System.Drawing.Point(814, 182)
        Me.CantSalida.Name = "CantSalida"
        Me.CantSalida.Size = New System.Drawing.Size(65, 21)
        Me.CantSalida.TabIndex = 15
        Me.CantSalida.Tag = "Cant. Salida"
        Me.CantSalida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Linea
        '
        Me.Linea.BackColor = System.Drawing.Color.White
        Me.Linea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Linea.Enabled = False
        Me.Linea.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Linea.ForeColor = System.Drawing.Color.Black
        Me.Linea.Location = New System.Drawing.Point(57, 182)
        Me.Linea.Name = "Linea"
        Me.Linea.ReadOnly = True
        Me.Linea.Size = New System.Drawing.Size(55, 21)
        Me.Linea.TabIndex = 9
        Me.Linea.Tag = "Linea"
        Me.Linea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Descripcion
        '
        Me.Descripcion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Descripcion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.Black
        Me.Descripcion.FormattingEnabled = True
        Me.Descripcion.Items.AddRange(New Object() {"NUEVO", "RECURRENTE"})
        Me.Descripcion.Location = New System.Drawing.Point(237, 182)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(342, 24)
        Me.Descripcion.TabIndex = 11
        Me.Descripcion.Tag = "Descripcion"
        '
        'Codigo
        '
        Me.Codigo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Codigo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Codigo.BackColor = System.Drawing.Color.White
        Me.Codigo.Enabled = False
        Me.Codigo.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo.ForeColor = System.Drawing.Color.Black
        Me.Codigo.FormattingEnabled = True
        Me.Codigo.Items.AddRange(New Object() {"NUEVO", "RECURRENTE"})
        Me.Codigo.Location = New System.Drawing.Point(117, 182)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Size = New System.Drawing.Size(115, 24)
        Me.Codigo.TabIndex = 10
        Me.Codigo.Tag = "Código Prod."
        '
        'IdReg
        '
        Me.IdReg.BackColor = System.Drawing.Color.AliceBlue
        Me.IdReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdReg.Enabled = False
        Me.IdReg.ForeColor = System.Drawing.SystemColors.Control
        Me.IdReg.Location = New System.Drawing.Point(398, 581)
        Me.IdReg.Name = "IdReg"
        Me.IdReg.Size = New System.Drawing.Size(73, 13)
        Me.IdReg.TabIndex = 28
        Me.IdReg.TabStop = False
        Me.IdReg.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(57, 577)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 17)
        Me.Label22.TabIndex = 253
        Me.Label22.Text = "Observaciones"
        '
        'Notas
        '
        Me.Notas.BackColor = System.Drawing.Color.White
        Me.Notas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notas.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notas.ForeColor = System.Drawing.Color.Black
        Me.Notas.Location = New System.Drawing.Point(57, 597)
        Me.Notas.Multiline = True
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(414, 68)
        Me.Notas.TabIndex = 19
        '
        'TotalSalida
        '
        Me.TotalSalida.BackColor = System.Drawing.Color.White
        Me.TotalSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalSalida.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalSalida.ForeColor = System.Drawing.Color.Black
        Me.TotalSalida.Location = New System.Drawing.Point(953, 579)
        Me.TotalSalida.Name = "TotalSalida"
        Me.TotalSalida.ReadOnly = True
        Me.TotalSalida.Size = New System.Drawing.Size(75, 21)
        Me.TotalSalida.TabIndex = 21
        Me.TotalSalida.Tag = "Total Salida"
        Me.TotalSalida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalArt
        '
        Me.TotalArt.BackColor = System.Drawing.Color.White
        Me.TotalArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalArt.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalArt.ForeColor = System.Drawing.Color.Black
        Me.TotalArt.Location = New System.Drawing.Point(767, 579)
        Me.TotalArt.Name = "TotalArt"
        Me.TotalArt.ReadOnly = True
        Me.TotalArt.Size = New System.Drawing.Size(75, 21)
        Me.TotalArt.TabIndex = 20
        Me.TotalArt.Tag = "Total articulo"
        Me.TotalArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(869, 580)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "Total salida:"
        '
        'CodigoScan
        '
        Me.CodigoScan.BackColor = System.Drawing.Color.White
        Me.CodigoScan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodigoScan.Enabled = False
        Me.CodigoScan.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoScan.ForeColor = System.Drawing.Color.Black
        Me.CodigoScan.Location = New System.Drawing.Point(504, 127)
        Me.CodigoScan.Name = "CodigoScan"
        Me.CodigoScan.Size = New System.Drawing.Size(115, 27)
        Me.CodigoScan.TabIndex = 8
        Me.CodigoScan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(626, 580)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 17)
        Me.Label5.TabIndex = 249
        Me.Label5.Text = "Total art. entregados:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(217, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(284, 19)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "Escanear Código de Barras articulo:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(58, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 17)
        Me.Label12.TabIndex = 251
        Me.Label12.Text = "Cargo A:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(354, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 17)
        Me.Label3.TabIndex = 252
        Me.Label3.Text = "Solicitante:"
        '
        'Autorizo
        '
        Me.Autorizo.BackColor = System.Drawing.Color.White
        Me.Autorizo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Autorizo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autorizo.ForeColor = System.Drawing.Color.Black
        Me.Autorizo.Location = New System.Drawing.Point(432, 91)
        Me.Autorizo.Name = "Autorizo"
        Me.Autorizo.Size = New System.Drawing.Size(187, 21)
        Me.Autorizo.TabIndex = 6
        Me.Autorizo.Tag = "Autorizo"
        Me.Autorizo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NoSalida
        '
        Me.NoSalida.BackColor = System.Drawing.Color.White
        Me.NoSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoSalida.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoSalida.ForeColor = System.Drawing.Color.Black
        Me.NoSalida.Location = New System.Drawing.Point(138, 41)
        Me.NoSalida.Name = "NoSalida"
        Me.NoSalida.ReadOnly = True
        Me.NoSalida.Size = New System.Drawing.Size(77, 21)
        Me.NoSalida.TabIndex = 1
        Me.NoSalida.Tag = "No. Salida"
        Me.NoSalida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CargoA
        '
        Me.CargoA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CargoA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CargoA.BackColor = System.Drawing.Color.White
        Me.CargoA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CargoA.Enabled = False
        Me.CargoA.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CargoA.ForeColor = System.Drawing.Color.Black
        Me.CargoA.FormattingEnabled = True
        Me.CargoA.Items.AddRange(New Object() {"CLIENTE", "GASTOS ADMINISTRATIVOS", "GASTOS COMERCIO EXT.", "GASTOS EDIFICIO", "GASTOS GENERALES", "IMPUESTOS ESTATALES", "IMPUESTOS FEDERALES", "MANTENIMIENTO", "MANTO. EDIFICIO", "MANTO. MAQUINARIA", "MANTO. VEHICULOS", "NOMINAS"})
        Me.CargoA.Location = New System.Drawing.Point(138, 66)
        Me.CargoA.Name = "CargoA"
        Me.CargoA.Size = New System.Drawing.Size(177, 21)
        Me.CargoA.TabIndex = 2
        Me.CargoA.Tag = "Cargo A"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(354, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 17)
        Me.Label19.TabIndex = 244
        Me.Label19.Text = "Autorizo:"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(432, 41)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(100, 21)
        Me.Fecha.TabIndex = 4
        Me.Fecha.Tag = "Fecha"
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(58, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 17)
        Me.Label2.TabIndex = 245
        Me.Label2.Text = "* PO Cliente:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(354, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 17)
        Me.Label18.TabIndex = 247
        Me.Label18.Text = "Fecha:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(58, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 246
        Me.Label1.Text = "No. Salida:"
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DGVArticulos.ColumnHeadersHeight = 30
        Me.DGVArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVArticulos.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGVArticulos.EnableHeadersVisualStyles = False
        Me.DGVArticulos.GridColor = System.Drawing.Color.Silver
        Me.DGVArticulos.Location = New System.Drawing.Point(57, 216)
        Me.DGVArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVArticulos.Name = "DGVArticulos"
        Me.DGVArticulos.ReadOnly = True
        Me.DGVArticulos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArticulos.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DGVArticulos.RowHeadersVisible = False
        Me.DGVArticulos.RowHeadersWidth = 51
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        Me.DGVArticulos.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.DGVArticulos.Size = New System.Drawing.Size(1001, 356)
        Me.DGVArticulos.TabIndex = 24
        '
        'Solicitante
        '
        Me.Solicitante.BackColor = System.Drawing.Color.White
        Me.Solicitante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Solicitante.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solicitante.ForeColor = System.Drawing.Color.Black
        Me.Solicitante.Location = New System.Drawing.Point(432, 66)
        Me.Solicitante.Name = "Solicitante"
        Me.Solicitante.Size = New System.Drawing.Size(187, 21)
        Me.Solicitante.TabIndex = 5
        Me.Solicitante.Tag = "Solicitante"
        Me.Solicitante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'POCliente
        '
        Me.POCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.POCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.POCliente.BackColor = System.Drawing.Color.White
        Me.POCliente.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POCliente.ForeColor = System.Drawing.Color.Black
        Me.POCliente.FormattingEnabled = True
        Me.POCliente.Location = New System.Drawing.Point(138, 91)
        Me.POCliente.Name = "POCliente"
        Me.POCliente.Size = New System.Drawing.Size(177, 21)
        Me.POCliente.TabIndex = 3
        Me.POCliente.Tag = "PO Cliente"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(610, 620)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(181, 16)
        Me.Label37.TabIndex = 887
        Me.Label37.Text = "BUSQUEDA POR No. DE SALIDA"
        '
        'CboBusSal
        '
        Me.CboBusSal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusSal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusSal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusSal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusSal.ForeColor = System.Drawing.Color.Black
        Me.CboBusSal.Location = New System.Drawing.Point(611, 640)
        Me.CboBusSal.Name = "CboBusSal"
        Me.CboBusSal.Size = New System.Drawing.Size(180, 24)
        Me.CboBusSal.TabIndex = 22
        Me.CboBusSal.Tag = "Planta"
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
        Me.btnRecalc.Location = New System.Drawing.Point(1028, 579)
        Me.btnRecalc.Name = "btnRecalc"
        Me.btnRecalc.Size = New System.Drawing.Size(28, 21)
        Me.btnRecalc.TabIndex = 263
        Me.btnRecalc.UseVisualStyleBackColor = False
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
        Me.btnDelReg.Location = New System.Drawing.Point(1020, 173)
        Me.btnDelReg.Name = "btnDelReg"
        Me.btnDelReg.Size = New System.Drawing.Size(32, 36)
        Me.btnDelReg.TabIndex = 18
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
        Me.btnAddReg.Location = New System.Drawing.Point(976, 173)
        Me.btnAddReg.Name = "btnAddReg"
        Me.btnAddReg.Size = New System.Drawing.Size(32, 36)
        Me.btnAddReg.TabIndex = 17
        Me.btnAddReg.UseVisualStyleBackColor = False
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
        Me.btnHistorial.Location = New System.Drawing.Point(872, 635)
        Me.btnHistorial.Name = "btnHistorial"
        Me.btnHistorial.Size = New System.Drawing.Size(186, 30)
        Me.btnHistorial.TabIndex = 29
        Me.btnHistorial.Text = "&Historial de Salidas"
        Me.btnHistorial.UseVisualStyleBackColor = False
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
        Me.btnImprimir.Location = New System.Drawing.Point(910, 122)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(96, 30)
        Me.btnImprimir.TabIndex = 25
        Me.btnImprimir.Text = "&Imprimir       "
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.FlatAppearance.BorderSize = 0
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.White
        Me.btnEliminar.Image = My.Resources.Resources.Eliminar24
        Me.btnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminar.Location = New System.Drawing.Point(961, 41)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(96, 30)
        Me.btnEliminar.TabIndex = 23
        Me.btnEliminar.Text = "&Cancelar"
        Me.btnEliminar.UseVisualStyleBackColor = False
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
        Me.btnGrabar.Location = New System.Drawing.Point(859, 82)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(198, 30)
        Me.btnGrabar.TabIndex = 24
        Me.btnGrabar.Text = "  &Grabar && Registrar Salida"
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
        Me.btnNuevo.Location = New System.Drawing.Point(859, 41)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(96, 30)
        Me.btnNuevo.TabIndex = 0
        Me.btnNuevo.Text = "&Nuevo"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'FrmSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1114, 676)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.CboBusSal)
        Me.Controls.Add(Me.DGVArticulos)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnRecalc)
        Me.Controls.Add(Me.btnDelReg)
        Me.Controls.Add(Me.btnAddReg)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Estatus)
        Me.Controls.Add(Me.btnHistorial)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Importe)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.ExistenciaVta)
        Me.Controls.Add(Me.UdmVta)
        Me.Controls.Add(Me.CantSalida)
        Me.Controls.Add(Me.Linea)
        Me.Controls.Add(Me.Descripcion)
        Me.Controls.Add(Me.Codigo)
        Me.Controls.Add(Me.IdReg)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Notas)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnGrabar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.TotalSalida)
        Me.Controls.Add(Me.TotalArt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CodigoScan)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Solicitante)
        Me.Controls.Add(Me.Autorizo)
        Me.Controls.Add(Me.NoSalida)
        Me.Controls.Add(Me.POCliente)
        Me.Controls.Add(Me.CargoA)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSalidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salidas de Articulos"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnRecalc As Button
    Friend WithEvents btnDelReg As Button
    Friend WithEvents btnAddReg As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents Estatus As TextBox
    Friend WithEvents btnHistorial As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Importe As TextBox
    Friend WithEvents Precio As TextBox
    Friend WithEvents ExistenciaVta As TextBox
    Friend WithEvents UdmVta As TextBox
    Friend WithEvents CantSalida As TextBox
    Friend WithEvents Linea As TextBox
    Friend WithEvents Descripcion As ComboBox
    Friend WithEvents Codigo As ComboBox
    Friend WithEvents IdReg As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Notas As TextBox
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnEliminar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents btnNuevo As Button
    Friend WithEvents TotalSalida As TextBox
    Friend WithEvents TotalArt As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CodigoScan As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Autorizo As TextBox
    Friend WithEvents NoSalida As TextBox
    Friend WithEvents CargoA As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DGVArticulos As DataGridView
    Friend WithEvents Capturo As TextBox
    Friend WithEvents Solicitante As TextBox
    Friend WithEvents POCliente As ComboBox
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents Label37 As Label
    Friend WithEvents CboBusSal As ComboBox
    Friend WithEvents btnMinimizar As PictureBox
End Class
