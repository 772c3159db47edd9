Partial Class FrmOT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOT))
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CboBusOT = New System.Windows.Forms.ComboBox()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.Revision = New System.Windows.Forms.TextBox()
        Me.Dibujo = New System.Windows.Forms.TextBox()
        Me.NoWO = New System.Windows.Forms.TextBox()
        Me.NotasFinales = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NoPacking = New System.Windows.Forms.TextBox()
        Me.Embarcado = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CantRetrabajo = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Disponible = New System.Windows.Forms.TextBox()
        Me.TiempoMuerto = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Scrap = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HorasTrabajadas = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.FecTermino = New System.Windows.Forms.TextBox()
        Me.CantProd = New System.Windows.Forms.TextBox()
        Me.CantFinal = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ValidacionQC = New System.Windows.Forms.TextBox()
        Me.Medidas = New System.Windows.Forms.TextBox()
        Me.Material = New System.Windows.Forms.TextBox()
        Me.Rendimiento = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UDM = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Estatus = New System.Windows.Forms.ComboBox()
        Me.btnGrande = New System.Windows.Forms.Button()
        Me.BtnAddOper = New System.Windows.Forms.Button()
        Me.BtnCerrarPO = New System.Windows.Forms.Button()
        Me.Etiquetas = New System.Windows.Forms.Button()
        Me.BtnImprimir = New System.Windows.Forms.Button()
        Me.BtnGrabar = New System.Windows.Forms.Button()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Planta = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FechaReq = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Comentarios = New System.Windows.Forms.TextBox()
        Me.Partida = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NoPO = New System.Windows.Forms.TextBox()
        Me.NoLote = New System.Windows.Forms.TextBox()
        Me.EstatusPorcent = New System.Windows.Forms.TextBox()
        Me.Lotes = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NoParte = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cliente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Master = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RegsDisp = New System.Windows.Forms.ComboBox()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.NoOT = New System.Windows.Forms.TextBox()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.FechaEm = New System.Windows.Forms.DateTimePicker()
        Me.PDF = New System.Windows.Forms.WebBrowser()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelMain.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelMain
        Me.PanelMain.Controls.Add(Me.Label29)
        Me.PanelMain.Controls.Add(Me.CboBusOT)
        Me.PanelMain.Controls.Add(Me.Descripcion)
        Me.PanelMain.Controls.Add(Me.Revision)
        Me.PanelMain.Controls.Add(Me.Dibujo)
        Me.PanelMain.Controls.Add(Me.NoWO)
        Me.PanelMain.Controls.Add(Me.NotasFinales)
        Me.PanelMain.Controls.Add(Me.Label26)
        Me.PanelMain.Controls.Add(Me.NoPacking)
        Me.PanelMain.Controls.Add(Me.Embarcado)
        Me.PanelMain.Controls.Add(Me.Label14)
        Me.PanelMain.Controls.Add(Me.CantRetrabajo)
        Me.PanelMain.Controls.Add(Me.Label24)
        Me.PanelMain.Controls.Add(Me.Label17)
        Me.PanelMain.Controls.Add(Me.Disponible)
        Me.PanelMain.Controls.Add(Me.TiempoMuerto)
        Me.PanelMain.Controls.Add(Me.Label23)
        Me.PanelMain.Controls.Add(Me.Scrap)
        Me.PanelMain.Controls.Add(Me.Label21)
        Me.PanelMain.Controls.Add(Me.Label15)
        Me.PanelMain.Controls.Add(Me.HorasTrabajadas)
        Me.PanelMain.Controls.Add(Me.Label20)
        Me.PanelMain.Controls.Add(Me.FecTermino)
        Me.PanelMain.Controls.Add(Me.CantProd)
        Me.PanelMain.Controls.Add(Me.CantFinal)
        Me.PanelMain.Controls.Add(Me.Label30)
        Me.PanelMain.Controls.Add(Me.Label18)
        Me.PanelMain.Controls.Add(Me.Label25)
        Me.PanelMain.Controls.Add(Me.DGV)
        Me.PanelMain.Controls.Add(Me.Label11)
        Me.PanelMain.Controls.Add(Me.Label19)
        Me.PanelMain.Controls.Add(Me.ValidacionQC)
        Me.PanelMain.Controls.Add(Me.Medidas)
        Me.PanelMain.Controls.Add(Me.Material)
        Me.PanelMain.Controls.Add(Me.Rendimiento)
        Me.PanelMain.Controls.Add(Me.Label13)
        Me.PanelMain.Controls.Add(Me.UDM)
        Me.PanelMain.Controls.Add(Me.Label36)
        Me.PanelMain.Controls.Add(Me.Label31)
        Me.PanelMain.Controls.Add(Me.Label8)
        Me.PanelMain.Controls.Add(Me.Label35)
        Me.PanelMain.Controls.Add(Me.Label9)
        Me.PanelMain.Controls.Add(Me.Estatus)
        Me.PanelMain.Controls.Add(Me.btnGrande)
        Me.PanelMain.Controls.Add(Me.BtnAddOper)
        Me.PanelMain.Controls.Add(Me.BtnCerrarPO)
        Me.PanelMain.Controls.Add(Me.Etiquetas)
        Me.PanelMain.Controls.Add(Me.BtnImprimir)
        Me.PanelMain.Controls.Add(Me.BtnGrabar)
        Me.PanelMain.Controls.Add(Me.BtnEliminar)
        Me.PanelMain.Controls.Add(Me.BtnNuevo)
        Me.PanelMain.Controls.Add(Me.Label12)
        Me.PanelMain.Controls.Add(Me.Planta)
        Me.PanelMain.Controls.Add(Me.Label16)
        Me.PanelMain.Controls.Add(Me.Label10)
        Me.PanelMain.Controls.Add(Me.FechaReq)
        Me.PanelMain.Controls.Add(Me.Label4)
        Me.PanelMain.Controls.Add(Me.Comentarios)
        Me.PanelMain.Controls.Add(Me.Partida)
        Me.PanelMain.Controls.Add(Me.Label7)
        Me.PanelMain.Controls.Add(Me.NoPO)
        Me.PanelMain.Controls.Add(Me.NoLote)
        Me.PanelMain.Controls.Add(Me.EstatusPorcent)
        Me.PanelMain.Controls.Add(Me.Lotes)
        Me.PanelMain.Controls.Add(Me.Label5)
        Me.PanelMain.Controls.Add(Me.Label22)
        Me.PanelMain.Controls.Add(Me.Label6)
        Me.PanelMain.Controls.Add(Me.Cantidad)
        Me.PanelMain.Controls.Add(Me.Label3)
        Me.PanelMain.Controls.Add(Me.NoParte)
        Me.PanelMain.Controls.Add(Me.Label1)
        Me.PanelMain.Controls.Add(Me.Cliente)
        Me.PanelMain.Controls.Add(Me.Label2)
        Me.PanelMain.Controls.Add(Me.Master)
        Me.PanelMain.Controls.Add(Me.Label28)
        Me.PanelMain.Controls.Add(Me.Label32)
        Me.PanelMain.Controls.Add(Me.RegsDisp)
        Me.PanelMain.Controls.Add(Me.PanelBarraTitulo)
        Me.PanelMain.Controls.Add(Me.PDF)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1491, 806)
        Me.PanelMain.TabIndex = 0
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(1224, 705)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(214, 16)
        Me.Label29.TabIndex = 892
        Me.Label29.Text = "BUSQUEDA POR ORDEN DE TRABAJO"
        'CboBusOT
        Me.CboBusOT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboBusOT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboBusOT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboBusOT.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBusOT.ForeColor = System.Drawing.Color.Black
        Me.CboBusOT.Location = New System.Drawing.Point(1225, 725)
        Me.CboBusOT.Name = "CboBusOT"
        Me.CboBusOT.Size = New System.Drawing.Size(254, 24)
        Me.CboBusOT.TabIndex = 891
        Me.CboBusOT.Tag = "Planta"
        'Descripcion
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Descripcion.Location = New System.Drawing.Point(516, 163)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Size = New System.Drawing.Size(66, 21)
        Me.Descripcion.TabIndex = 865
        Me.Descripcion.Tag = "Revisión"
        Me.Descripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Descripcion.Visible = False
        'Revision
        Me.Revision.BackColor = System.Drawing.Color.White
        Me.Revision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Revision.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Revision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Revision.Location = New System.Drawing.Point(441, 162)
        Me.Revision.Name = "Revision"
        Me.Revision.ReadOnly = True
        Me.Revision.Size = New System.Drawing.Size(66, 21)
        Me.Revision.TabIndex = 865
        Me.Revision.Tag = "Revisión"
        Me.Revision.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Dibujo
        Me.Dibujo.BackColor = System.Drawing.Color.White
        Me.Dibujo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dibujo.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dibujo.ForeColor = System.Drawing.Color.Black
        Me.Dibujo.Location = New System.Drawing.Point(441, 116)
        Me.Dibujo.Multiline = True
        Me.Dibujo.Name = "Dibujo"
        Me.Dibujo.ReadOnly = True
        Me.Dibujo.Size = New System.Drawing.Size(173, 32)
        Me.Dibujo.TabIndex = 866
        Me.Dibujo.Tag = "Path Dibujo"
        'NoWO
        Me.NoWO.BackColor = System.Drawing.Color.White
        Me.NoWO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoWO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoWO.ForeColor = System.Drawing.Color.Black
        Me.NoWO.Location = New System.Drawing.Point(260, 116)
        Me.NoWO.Name = "NoWO"
        Me.NoWO.ReadOnly = True
        Me.NoWO.Size = New System.Drawing.Size(111, 21)
        Me.NoWO.TabIndex = 859
        Me.NoWO.Tag = "NoWO"
        Me.NoWO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'NotasFinales
        Me.NotasFinales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NotasFinales.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotasFinales.ForeColor = System.Drawing.Color.Black
        Me.NotasFinales.Location = New System.Drawing.Point(778, 702)
        Me.NotasFinales.Multiline = True
        Me.NotasFinales.Name = "NotasFinales"
        Me.NotasFinales.Size = New System.Drawing.Size(407, 90)
        Me.NotasFinales.TabIndex = 888
        Me.NotasFinales.Tag = "NotasFinales"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(686, 703)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 17)
        Me.Label26.TabIndex = 889
        Me.Label26.Text = "Notas Finales:"
        'NoPacking
        Me.NoPacking.BackColor = System.Drawing.SystemColors.Window
        Me.NoPacking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoPacking.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPacking.ForeColor = System.Drawing.Color.Black
        Me.NoPacking.Location = New System.Drawing.Point(316, 748)
        Me.NoPacking.Name = "NoPacking"
        Me.NoPacking.ReadOnly = True
        Me.NoPacking.Size = New System.Drawing.Size(78, 21)
        Me.NoPacking.TabIndex = 886
        Me.NoPacking.Tag = "Embarcado"
        Me.NoPacking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Embarcado
        Me.Embarcado.BackColor = System.Drawing.SystemColors.Window
        Me.Embarcado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Embarcado.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Embarcado.ForeColor = System.Drawing.Color.Black
        Me.Embarcado.Location = New System.Drawing.Point(316, 725)
        Me.Embarcado.Name = "Embarcado"
        Me.Embarcado.ReadOnly = True
        Me.Embarcado.Size = New System.Drawing.Size(78, 21)
        Me.Embarcado.TabIndex = 886
        Me.Embarcado.Tag = "Embarcado"
        Me.Embarcado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(233, 749)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 17)
        Me.Label14.TabIndex = 887
        Me.Label14.Text = "No. Packing:"
        'CantRetrabajo
        Me.CantRetrabajo.BackColor = System.Drawing.SystemColors.Window
        Me.CantRetrabajo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CantRetrabajo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CantRetrabajo.ForeColor = System.Drawing.Color.Black
        Me.CantRetrabajo.Location = New System.Drawing.Point(132, 771)
        Me.CantRetrabajo.Name = "CantRetrabajo"
        Me.CantRetrabajo.ReadOnly = True
        Me.CantRetrabajo.Size = New System.Drawing.Size(78, 21)
        Me.CantRetrabajo.TabIndex = 886
        Me.CantRetrabajo.Tag = "Cantidad de Retrabajo"
        Me.CantRetrabajo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(233, 726)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 17)
        Me.Label24.TabIndex = 887
        Me.Label24.Text = "Embarcado:"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 772)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 17)
        Me.Label17.TabIndex = 887
        Me.Label17.Text = "QTY Retrabajo:"
        'Disponible
        Me.Disponible.BackColor = System.Drawing.SystemColors.Window
        Me.Disponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Disponible.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disponible.ForeColor = System.Drawing.Color.Black
        Me.Disponible.Location = New System.Drawing.Point(316, 702)
        Me.Disponible.Name = "Disponible"
        Me.Disponible.ReadOnly = True
        Me.Disponible.Size = New System.Drawing.Size(78, 21)
        Me.Disponible.TabIndex = 886
        Me.Disponible.Tag = "Disponible"
        Me.Disponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TiempoMuerto
        Me.TiempoMuerto.BackColor = System.Drawing.SystemColors.Window
        Me.TiempoMuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TiempoMuerto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TiempoMuerto.ForeColor = System.Drawing.Color.Black
        Me.TiempoMuerto.Location = New System.Drawing.Point(569, 748)
        Me.TiempoMuerto.Name = "TiempoMuerto"
        Me.TiempoMuerto.ReadOnly = True
        Me.TiempoMuerto.Size = New System.Drawing.Size(78, 21)
        Me.TiempoMuerto.TabIndex = 886
        Me.TiempoMuerto.Tag = "TiempoMuerto"
        Me.TiempoMuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(233, 703)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 17)
        Me.Label23.TabIndex = 887
        Me.Label23.Text = "Disponible:"
        'Scrap
        Me.Scrap.BackColor = System.Drawing.SystemColors.Window
        Me.Scrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Scrap.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scrap.ForeColor = System.Drawing.Color.Black
        Me.Scrap.Location = New System.Drawing.Point(132, 748)
        Me.Scrap.Name = "Scrap"
        Me.Scrap.ReadOnly = True
        Me.Scrap.Size = New System.Drawing.Size(78, 21)
        Me.Scrap.TabIndex = 886
        Me.Scrap.Tag = "Scrap"
        Me.Scrap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(422, 749)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 17)
        Me.Label21.TabIndex = 887
        Me.Label21.Text = "Total Tiempo Muerto:"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 749)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 17)
        Me.Label15.TabIndex = 887
        Me.Label15.Text = "Scrap Generado:"
        'HorasTrabajadas
        Me.HorasTrabajadas.BackColor = System.Drawing.SystemColors.Window
        Me.HorasTrabajadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HorasTrabajadas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorasTrabajadas.ForeColor = System.Drawing.Color.Black
        Me.HorasTrabajadas.Location = New System.Drawing.Point(569, 725)
        Me.HorasTrabajadas.Name = "HorasTrabajadas"
        Me.HorasTrabajadas.ReadOnly = True
        Me.HorasTrabajadas.Size = New System.Drawing.Size(78, 21)
        Me.HorasTrabajadas.TabIndex = 886
        Me.HorasTrabajadas.Tag = "HorasTrabajadas"
        Me.HorasTrabajadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(422, 726)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 17)
        Me.Label20.TabIndex = 887
        Me.Label20.Text = "Total Horas Trabajadas:"
        'FecTermino
        Me.FecTermino.BackColor = System.Drawing.SystemColors.Window
        Me.FecTermino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FecTermino.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FecTermino.ForeColor = System.Drawing.Color.Black
        Me.FecTermino.Location = New System.Drawing.Point(569, 702)
        Me.FecTermino.Name = "FecTermino"
        Me.FecTermino.ReadOnly = True
        Me.FecTermino.Size = New System.Drawing.Size(78, 21)
        Me.FecTermino.TabIndex = 886
        Me.FecTermino.Tag = "FecTermino"
        Me.FecTermino.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'CantProd
        Me.CantProd.BackColor = System.Drawing.SystemColors.Window
        Me.CantProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CantProd.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CantProd.ForeColor = System.Drawing.Color.Black
        Me.CantProd.Location = New System.Drawing.Point(132, 702)
        Me.CantProd.Name = "CantProd"
        Me.CantProd.ReadOnly = True
        Me.CantProd.Size = New System.Drawing.Size(78, 21)
        Me.CantProd.TabIndex = 886
        Me.CantProd.Tag = "CantFinal"
        Me.CantProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'CantFinal
        Me.CantFinal.BackColor = System.Drawing.SystemColors.Window
        Me.CantFinal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CantFinal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CantFinal.ForeColor = System.Drawing.Color.Black
        Me.CantFinal.Location = New System.Drawing.Point(132, 725)
        Me.CantFinal.Name = "CantFinal"
        Me.CantFinal.ReadOnly = True
        Me.CantFinal.Size = New System.Drawing.Size(78, 21)
        Me.CantFinal.TabIndex = 886
        Me.CantFinal.Tag = "CantFinal"
        Me.CantFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 703)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 17)
        Me.Label30.TabIndex = 887
        Me.Label30.Text = "QTY Producida:"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(422, 703)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 17)
        Me.Label18.TabIndex = 887
        Me.Label18.Text = "Fecha de Termino:"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(13, 726)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 17)
        Me.Label25.TabIndex = 887
        Me.Label25.Text = "QTY Final liberada:"
        'DGV
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DGV.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[None]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV.ColumnHeadersHeight = 40
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.Silver
        Me.DGV.Location = New System.Drawing.Point(15, 312)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGV.Size = New System.Drawing.Size(1464, 381)
        Me.DGV.TabIndex = 885
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(420, 234)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 17)
        Me.Label11.TabIndex = 882
        Me.Label11.Text = "Unidad de Med."
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(529, 234)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 17)
        Me.Label19.TabIndex = 883
        Me.Label19.Text = "Rendimiento"
        'ValidacionQC
        Me.ValidacionQC.BackColor = System.Drawing.SystemColors.Window
        Me.ValidacionQC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ValidacionQC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidacionQC.ForeColor = System.Drawing.Color.Black
        Me.ValidacionQC.Location = New System.Drawing.Point(1212, 281)
        Me.ValidacionQC.Name = "ValidacionQC"
        Me.ValidacionQC.ReadOnly = True
        Me.ValidacionQC.Size = New System.Drawing.Size(165, 21)
        Me.ValidacionQC.TabIndex = 873
        Me.ValidacionQC.Tag = "ValidacionQC"
        'Medidas
        Me.Medidas.BackColor = System.Drawing.Color.White
        Me.Medidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Medidas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Medidas.ForeColor = System.Drawing.Color.Black
        Me.Medidas.Location = New System.Drawing.Point(292, 254)
        Me.Medidas.Name = "Medidas"
        Me.Medidas.ReadOnly = True
        Me.Medidas.Size = New System.Drawing.Size(122, 21)
        Me.Medidas.TabIndex = 873
        Me.Medidas.Tag = "Medidas"
        Me.Medidas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Material
        Me.Material.BackColor = System.Drawing.Color.White
        Me.Material.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Material.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material.ForeColor = System.Drawing.Color.Black
        Me.Material.Location = New System.Drawing.Point(16, 254)
        Me.Material.Name = "Material"
        Me.Material.ReadOnly = True
        Me.Material.Size = New System.Drawing.Size(270, 21)
        Me.Material.TabIndex = 874
        Me.Material.Tag = "Material"
        Me.Material.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Rendimiento
        Me.Rendimiento.BackColor = System.Drawing.Color.White
        Me.Rendimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rendimiento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rendimiento.ForeColor = System.Drawing.Color.Black
        Me.Rendimiento.Location = New System.Drawing.Point(531, 254)
        Me.Rendimiento.Name = "Rendimiento"
        Me.Rendimiento.ReadOnly = True
        Me.Rendimiento.Size = New System.Drawing.Size(83, 21)
        Me.Rendimiento.TabIndex = 875
        Me.Rendimiento.Tag = "Rendimiento"
        Me.Rendimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Purple
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(1223, 261)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(141, 17)
        Me.Label13.TabIndex = 879
        Me.Label13.Text = "VALIDACION CALIDAD"
        'UDM
        Me.UDM.BackColor = System.Drawing.Color.White
        Me.UDM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UDM.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.UDM.Location = New System.Drawing.Point(420, 254)
        Me.UDM.Name = "UDM"
        Me.UDM.ReadOnly = True
        Me.UDM.Size = New System.Drawing.Size(105, 21)
        Me.UDM.TabIndex = 876
        Me.UDM.Tag = "UDM"
        Me.UDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(292, 234)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(119, 17)
        Me.Label36.TabIndex = 879
        Me.Label36.Text = "Diam./Long./Meds."
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label31.Location = New System.Drawing.Point(16, 295)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(373, 15)
        Me.Label31.TabIndex = 880
        Me.Label31.Text = "** Doble clic columna ESPECIFICACION para INICIALIZAR PARTIDA.**"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label8.Location = New System.Drawing.Point(16, 277)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(365, 15)
        Me.Label8.TabIndex = 880
        Me.Label8.Text = "** Doble clic columna OPER.  para ELIMINAR  - solo partidas 9999 **"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(16, 234)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(213, 17)
        Me.Label35.TabIndex = 880
        Me.Label35.Text = "Especificación de M.P.   - MATERIAL"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1232, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 17)
        Me.Label9.TabIndex = 871
        Me.Label9.Text = "Estatus && Avance"
        'Estatus
        Me.Estatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Estatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Estatus.Enabled = False
        Me.Estatus.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estatus.FormattingEnabled = True
        Me.Estatus.Items.AddRange(New Object() {"EN ESPERA", "EN PROCESO", "TERMINADA MAQ.", "TERMINADA PARCIAL", "TERMINADA TOTAL"})
        Me.Estatus.Location = New System.Drawing.Point(1212, 168)
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Size = New System.Drawing.Size(165, 24)
        Me.Estatus.TabIndex = 870
        Me.Estatus.Tag = "Estatus"
        'btnGrande
        Me.btnGrande.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnGrande.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrande.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrande.ForeColor = System.Drawing.Color.White
        Me.btnGrande.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrande.Location = New System.Drawing.Point(1017, 37)
        Me.btnGrande.Name = "btnGrande"
        Me.btnGrande.Size = New System.Drawing.Size(57, 25)
        Me.btnGrande.TabIndex = 869
        Me.btnGrande.Text = "Open..."
        Me.btnGrande.UseVisualStyleBackColor = False
        'BtnAddOper
        Me.BtnAddOper.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAddOper.Enabled = False
        Me.BtnAddOper.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddOper.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddOper.ForeColor = System.Drawing.Color.White
        Me.BtnAddOper.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddOper.Location = New System.Drawing.Point(475, 280)
        Me.BtnAddOper.Name = "BtnAddOper"
        Me.BtnAddOper.Size = New System.Drawing.Size(139, 25)
        Me.BtnAddOper.TabIndex = 869
        Me.BtnAddOper.Text = "Agregar Operación >>"
        Me.BtnAddOper.UseVisualStyleBackColor = False
        'BtnCerrarPO
        Me.BtnCerrarPO.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnCerrarPO.Enabled = False
        Me.BtnCerrarPO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCerrarPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrarPO.ForeColor = System.Drawing.Color.White
        Me.BtnCerrarPO.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCerrarPO.Location = New System.Drawing.Point(1212, 225)
        Me.BtnCerrarPO.Name = "BtnCerrarPO"
        Me.BtnCerrarPO.Size = New System.Drawing.Size(165, 25)
        Me.BtnCerrarPO.TabIndex = 869
        Me.BtnCerrarPO.Text = "Cerrar PO"
        Me.BtnCerrarPO.UseVisualStyleBackColor = False
        'Etiquetas
        Me.Etiquetas.BackColor = System.Drawing.Color.White
        Me.Etiquetas.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Etiquetas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Etiquetas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiquetas.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Etiquetas.Image = My.Resources.Resources.barcode35
        Me.Etiquetas.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Etiquetas.Location = New System.Drawing.Point(684, 702)
        Me.Etiquetas.Name = "Etiquetas"
        Me.Etiquetas.Size = New System.Drawing.Size(182, 70)
        Me.Etiquetas.TabIndex = 869
        Me.Etiquetas.Text = "Imprimir etiquetas para empaque"
        Me.Etiquetas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Etiquetas.UseVisualStyleBackColor = False
        Me.Etiquetas.Visible = False
        'BtnImprimir
        Me.BtnImprimir.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnImprimir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImprimir.ForeColor = System.Drawing.Color.White
        Me.BtnImprimir.Image = My.Resources.Resources.Print24
        Me.BtnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnImprimir.Location = New System.Drawing.Point(1307, 74)
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(165, 33)
        Me.BtnImprimir.TabIndex = 869
        Me.BtnImprimir.Text = "       Imprimir Orden T."
        Me.BtnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImprimir.UseVisualStyleBackColor = False
        'BtnGrabar
        Me.BtnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnGrabar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.ForeColor = System.Drawing.Color.White
        Me.BtnGrabar.Image = My.Resources.Resources.Guardar24
        Me.BtnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnGrabar.Location = New System.Drawing.Point(1307, 39)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(165, 33)
        Me.BtnGrabar.TabIndex = 868
        Me.BtnGrabar.Text = "       Grabar Orden T."
        Me.BtnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGrabar.UseVisualStyleBackColor = False
        'BtnEliminar
        Me.BtnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.BtnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEliminar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminar.ForeColor = System.Drawing.Color.White
        Me.BtnEliminar.Image = My.Resources.Resources.Eliminar24
        Me.BtnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEliminar.Location = New System.Drawing.Point(1114, 72)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(165, 33)
        Me.BtnEliminar.TabIndex = 868
        Me.BtnEliminar.Text = "       Eliminar Orden T."
        Me.BtnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEliminar.UseVisualStyleBackColor = False
        'BtnNuevo
        Me.BtnNuevo.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.White
        Me.BtnNuevo.Image = My.Resources.Resources.New24
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnNuevo.Location = New System.Drawing.Point(1114, 38)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(165, 33)
        Me.BtnNuevo.TabIndex = 868
        Me.BtnNuevo.Text = "Nueva Orden Trabajo"
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.UseVisualStyleBackColor = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(309, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 17)
        Me.Label12.TabIndex = 867
        Me.Label12.Text = "PLANTA MNF:"
        'Planta
        Me.Planta.BackColor = System.Drawing.Color.White
        Me.Planta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Planta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Planta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Planta.Location = New System.Drawing.Point(396, 70)
        Me.Planta.Name = "Planta"
        Me.Planta.ReadOnly = True
        Me.Planta.Size = New System.Drawing.Size(218, 21)
        Me.Planta.TabIndex = 865
        Me.Planta.Tag = "Planta"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(377, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 17)
        Me.Label16.TabIndex = 863
        Me.Label16.Text = "Path Dib.:"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(381, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 17)
        Me.Label10.TabIndex = 864
        Me.Label10.Text = "Revisión:"
        'FechaReq
        Me.FechaReq.Enabled = False
        Me.FechaReq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaReq.Location = New System.Drawing.Point(124, 117)
        Me.FechaReq.Name = "FechaReq"
        Me.FechaReq.Size = New System.Drawing.Size(95, 20)
        Me.FechaReq.TabIndex = 862
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 861
        Me.Label4.Text = "Fecha Requerida:"
        'Comentarios
        Me.Comentarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Comentarios.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comentarios.ForeColor = System.Drawing.Color.Black
        Me.Comentarios.Location = New System.Drawing.Point(124, 185)
        Me.Comentarios.Multiline = True
        Me.Comentarios.Name = "Comentarios"
        Me.Comentarios.Size = New System.Drawing.Size(490, 45)
        Me.Comentarios.TabIndex = 859
        Me.Comentarios.Tag = "Comentarios"
        'Partida
        Me.Partida.BackColor = System.Drawing.Color.White
        Me.Partida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Partida.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Partida.ForeColor = System.Drawing.Color.Black
        Me.Partida.Location = New System.Drawing.Point(260, 162)
        Me.Partida.Name = "Partida"
        Me.Partida.ReadOnly = True
        Me.Partida.Size = New System.Drawing.Size(51, 21)
        Me.Partida.TabIndex = 859
        Me.Partida.Tag = "Partida"
        Me.Partida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(226, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 17)
        Me.Label7.TabIndex = 860
        Me.Label7.Text = "Lin.:"
        'NoPO
        Me.NoPO.BackColor = System.Drawing.Color.White
        Me.NoPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPO.ForeColor = System.Drawing.Color.Black
        Me.NoPO.Location = New System.Drawing.Point(260, 139)
        Me.NoPO.Name = "NoPO"
        Me.NoPO.ReadOnly = True
        Me.NoPO.Size = New System.Drawing.Size(111, 21)
        Me.NoPO.TabIndex = 859
        Me.NoPO.Tag = "NoPO"
        Me.NoPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'NoLote
        Me.NoLote.BackColor = System.Drawing.Color.White
        Me.NoLote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoLote.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoLote.ForeColor = System.Drawing.Color.Black
        Me.NoLote.Location = New System.Drawing.Point(159, 162)
        Me.NoLote.Name = "NoLote"
        Me.NoLote.ReadOnly = True
        Me.NoLote.Size = New System.Drawing.Size(60, 21)
        Me.NoLote.TabIndex = 859
        Me.NoLote.Tag = "No. Lote"
        Me.NoLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'EstatusPorcent
        Me.EstatusPorcent.BackColor = System.Drawing.Color.DodgerBlue
        Me.EstatusPorcent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EstatusPorcent.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstatusPorcent.ForeColor = System.Drawing.Color.White
        Me.EstatusPorcent.Location = New System.Drawing.Point(1269, 195)
        Me.EstatusPorcent.Name = "EstatusPorcent"
        Me.EstatusPorcent.ReadOnly = True
        Me.EstatusPorcent.Size = New System.Drawing.Size(49, 21)
        Me.EstatusPorcent.TabIndex = 859
        Me.EstatusPorcent.Tag = "EstatusPrc"
        Me.EstatusPorcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Lotes
        Me.Lotes.BackColor = System.Drawing.Color.DodgerBlue
        Me.Lotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lotes.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lotes.ForeColor = System.Drawing.Color.White
        Me.Lotes.Location = New System.Drawing.Point(124, 162)
        Me.Lotes.Name = "Lotes"
        Me.Lotes.Size = New System.Drawing.Size(34, 21)
        Me.Lotes.TabIndex = 859
        Me.Lotes.Tag = "Lotes"
        Me.Lotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(226, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 17)
        Me.Label5.TabIndex = 860
        Me.Label5.Text = "PO:"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 186)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 34)
        Me.Label22.TabIndex = 860
        Me.Label22.Text = "Instrucción" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ESPECIAL:"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 17)
        Me.Label6.TabIndex = 860
        Me.Label6.Text = "Lotes:"
        'Cantidad
        Me.Cantidad.BackColor = System.Drawing.Color.White
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cantidad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.Black
        Me.Cantidad.Location = New System.Drawing.Point(124, 139)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Size = New System.Drawing.Size(95, 21)
        Me.Cantidad.TabIndex = 859
        Me.Cantidad.Tag = "Cantidad"
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 860
        Me.Label3.Text = "Cantidad:"
        'NoParte
        Me.NoParte.BackColor = System.Drawing.Color.White
        Me.NoParte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoParte.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoParte.ForeColor = System.Drawing.Color.Black
        Me.NoParte.Location = New System.Drawing.Point(124, 70)
        Me.NoParte.Name = "NoParte"
        Me.NoParte.ReadOnly = True
        Me.NoParte.Size = New System.Drawing.Size(141, 21)
        Me.NoParte.TabIndex = 859
        Me.NoParte.Tag = "No. Parte"
        Me.NoParte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 17)
        Me.Label1.TabIndex = 860
        Me.Label1.Text = "WO:"
        'Cliente
        Me.Cliente.BackColor = System.Drawing.Color.White
        Me.Cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.ForeColor = System.Drawing.Color.Black
        Me.Cliente.Location = New System.Drawing.Point(124, 93)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Size = New System.Drawing.Size(490, 21)
        Me.Cliente.TabIndex = 859
        Me.Cliente.Tag = "Cliente"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 17)
        Me.Label2.TabIndex = 860
        Me.Label2.Text = "Cliente:"
        'Master
        Me.Master.AutoSize = True
        Me.Master.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Master.Location = New System.Drawing.Point(309, 39)
        Me.Master.Name = "Master"
        Me.Master.Size = New System.Drawing.Size(19, 14)
        Me.Master.TabIndex = 858
        Me.Master.Text = "***"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(13, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(111, 16)
        Me.Label28.TabIndex = 858
        Me.Label28.Text = "Regs. disponibles:"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 71)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 17)
        Me.Label32.TabIndex = 858
        Me.Label32.Text = "No. Parte:"
        'RegsDisp
        Me.RegsDisp.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegsDisp.FormattingEnabled = True
        Me.RegsDisp.Location = New System.Drawing.Point(124, 38)
        Me.RegsDisp.Name = "RegsDisp"
        Me.RegsDisp.Size = New System.Drawing.Size(141, 24)
        Me.RegsDisp.TabIndex = 857
        Me.RegsDisp.Tag = "No Parte"
        'PanelBarraTitulo
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.NoOT)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Controls.Add(Me.Label27)
        Me.PanelBarraTitulo.Controls.Add(Me.FechaEm)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1491, 30)
        Me.PanelBarraTitulo.TabIndex = 12
        'NoOT
        Me.NoOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.NoOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoOT.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoOT.ForeColor = System.Drawing.Color.White
        Me.NoOT.Location = New System.Drawing.Point(165, 5)
        Me.NoOT.Name = "NoOT"
        Me.NoOT.ReadOnly = True
        Me.NoOT.Size = New System.Drawing.Size(92, 20)
        Me.NoOT.TabIndex = 907
        'btnMinimizar
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1436, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 904
        Me.btnMinimizar.TabStop = False
        'Capturo
        Me.Capturo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(1228, 8)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(202, 14)
        Me.Capturo.TabIndex = 2
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblEmpresa
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(4, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(146, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Orden de Trabajo"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        'btnCerrar
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1465, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(422, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 17)
        Me.Label27.TabIndex = 861
        Me.Label27.Text = "Fecha Emisión:"
        'FechaEm
        Me.FechaEm.Enabled = False
        Me.FechaEm.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaEm.Location = New System.Drawing.Point(516, 5)
        Me.FechaEm.Name = "FechaEm"
        Me.FechaEm.Size = New System.Drawing.Size(98, 20)
        Me.FechaEm.TabIndex = 862
        'PDF
        Me.PDF.Location = New System.Drawing.Point(649, 38)
        Me.PDF.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PDF.Name = "PDF"
        Me.PDF.Size = New System.Drawing.Size(441, 259)
        Me.PDF.TabIndex = 890
        'FrmOT
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1491, 806)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orden de Trabajo"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
