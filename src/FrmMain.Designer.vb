Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmMain))
        PanelBarraTitulo = New Panel()
        btnMostrarMenu = New PictureBox()
        btnOcultaMenu = New PictureBox()
        btnMinimizar = New PictureBox()
        btnCerrar = New PictureBox()
        lblEmpresa = New Label()
        PanelLogo = New Panel()
        LblLetras = New Label()
        lblServidor = New TextBox()
        lblMail = New Label()
        lblUsuario = New Label()
        lblNivel = New Label()
        PictureBox2 = New PictureBox()
        tmOcultarMenu = New Timer(components)
        tmMostrarMenu = New Timer(components)
        PanelMenu = New Panel()
        BtnSalir = New Button()
        PanelIT = New Panel()
        BtnITConfig = New Button()
        BtnITControlAcc = New Button()
        BtnITUsuarios = New Button()
        BtnIT = New Button()
        PanelMisc = New Panel()
        BtnMisc5 = New Button()
        BtnMisc4 = New Button()
        BtnMisc3 = New Button()
        BtnMisc2 = New Button()
        BtnMisc1 = New Button()
        BtnMisc = New Button()
        PanelCAS = New Panel()
        BtnCASSemAnual = New Button()
        BtnCASCheqsGlob = New Button()
        BtnCASAcreditaHor = New Button()
        BtnCASRegDir = New Button()
        BtnCASHorasTrab = New Button()
        BtnCASCalculo = New Button()
        BtnCas = New Button()
        PanelEmpleados = New Panel()
        BtnEmpEQP = New Button()
        BtnEmpGafetes = New Button()
        BtnEmpIncidencias = New Button()
        BtnEmpVacaciones = New Button()
        BtnEmpAntiguedad = New Button()
        BtnEmpHistoEmp = New Button()
        BtnEmpCatEmp = New Button()
        BtnEmpleados = New Button()
        PanelCxP = New Panel()
        BtnCXP5 = New Button()
        BtnCXP4 = New Button()
        BtnCXP3 = New Button()
        BtnCXP2 = New Button()
        BtnCXP1 = New Button()
        BtnCuentasP = New Button()
        PanelCompras = New Panel()
        Button10 = New Button()
        Button9 = New Button()
        Button8 = New Button()
        Button7 = New Button()
        Button6 = New Button()
        Button5 = New Button()
        BtnCatArt = New Button()
        BtnCatProve = New Button()
        BtnSugCompras = New Button()
        BtnInventario = New Button()
        BtnDetalleEntSal = New Button()
        BtnSalidasArt = New Button()
        BtnRecepOC = New Button()
        BtnOCProv = New Button()
        BtnReqElec = New Button()
        BtnCompras = New Button()
        PanelCobra = New Panel()
        BtnCob5 = New Button()
        BtnCob4 = New Button()
        BtnCob3 = New Button()
        BtnCob2 = New Button()
        BtnCob1 = New Button()
        BtnCobranza = New Button()
        PanelFact = New Panel()
        BtnFact4 = New Button()
        BtnFact3 = New Button()
        BtnFact2 = New Button()
        BtnFact1 = New Button()
        BtnFacturacion = New Button()
        PanelMan = New Panel()
        BtnMaquinaria = New Button()
        btnClientes = New Button()
        BtnProductos = New Button()
        BtnSalidaMP = New Button()
        btnInvMP = New Button()
        BtnRecepMP = New Button()
        BtnBoms = New Button()
        btnSecuenciaOp = New Button()
        btnInspProc = New Button()
        BtnHistoPackL = New Button()
        BtnPackingL = New Button()
        BtnHistoOT = New Button()
        BtnOT = New Button()
        BtnManu2 = New Button()
        BtnHistDetOC = New Button()
        BtnHistOC = New Button()
        BtnOCCliente = New Button()
        BtnManufactura = New Button()
        PanelBarraTitulo.SuspendLayout()
        CType(btnMostrarMenu, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnOcultaMenu, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMinimizar, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCerrar, ComponentModel.ISupportInitialize).BeginInit()
        PanelLogo.SuspendLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        PanelMenu.SuspendLayout()
        PanelIT.SuspendLayout()
        PanelMisc.SuspendLayout()
        PanelCAS.SuspendLayout()
        PanelEmpleados.SuspendLayout()
        PanelCxP.SuspendLayout()
        PanelCompras.SuspendLayout()
        PanelCobra.SuspendLayout()
        PanelFact.SuspendLayout()
        PanelMan.SuspendLayout()
        SuspendLayout()
        ' 
        ' PanelBarraTitulo
        ' 
        PanelBarraTitulo.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        PanelBarraTitulo.Controls.Add(btnMostrarMenu)
        PanelBarraTitulo.Controls.Add(btnOcultaMenu)
        PanelBarraTitulo.Controls.Add(btnMinimizar)
        PanelBarraTitulo.Controls.Add(btnCerrar)
        PanelBarraTitulo.Controls.Add(lblEmpresa)
        PanelBarraTitulo.Location = New Point(0, 0)
        PanelBarraTitulo.Name = "PanelBarraTitulo"
        PanelBarraTitulo.Size = New Size(279, 44)
        PanelBarraTitulo.TabIndex = 1
        ' 
        ' btnMostrarMenu
        ' 
        btnMostrarMenu.Cursor = Cursors.Hand
        btnMostrarMenu.Image = My.Resources.Resources.flecha1
        btnMostrarMenu.Location = New Point(14, 7)
        btnMostrarMenu.Name = "btnMostrarMenu"
        btnMostrarMenu.Size = New Size(30, 30)
        btnMostrarMenu.SizeMode = PictureBoxSizeMode.Zoom
        btnMostrarMenu.TabIndex = 10
        btnMostrarMenu.TabStop = False
        btnMostrarMenu.Visible = False
        ' 
        ' btnOcultaMenu
        ' 
        btnOcultaMenu.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnOcultaMenu.Cursor = Cursors.Hand
        btnOcultaMenu.Image = My.Resources.Resources.flecha2
        btnOcultaMenu.Location = New Point(189, 7)
        btnOcultaMenu.Name = "btnOcultaMenu"
        btnOcultaMenu.Size = New Size(30, 30)
        btnOcultaMenu.SizeMode = PictureBoxSizeMode.Zoom
        btnOcultaMenu.TabIndex = 10
        btnOcultaMenu.TabStop = False
        ' 
        ' btnMinimizar
        ' 
        btnMinimizar.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnMinimizar.Cursor = Cursors.Hand
        btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        btnMinimizar.Location = New Point(218, 7)
        btnMinimizar.Name = "btnMinimizar"
        btnMinimizar.Size = New Size(30, 30)
        btnMinimizar.SizeMode = PictureBoxSizeMode.Zoom
        btnMinimizar.TabIndex = 9
        btnMinimizar.TabStop = False
        ' 
        ' btnCerrar
        ' 
        btnCerrar.Cursor = Cursors.Hand
        btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        btnCerrar.Location = New Point(247, 7)
        btnCerrar.Name = "btnCerrar"
        btnCerrar.Size = New Size(30, 30)
        btnCerrar.SizeMode = PictureBoxSizeMode.Zoom
        btnCerrar.TabIndex = 8
        btnCerrar.TabStop = False
        ' 
        ' lblEmpresa
        ' 
        lblEmpresa.Anchor = AnchorStyles.Left
        lblEmpresa.AutoSize = True
        lblEmpresa.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        lblEmpresa.Font = New Font("Century Gothic", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lblEmpresa.ForeColor = Color.White
        lblEmpresa.Location = New Point(2, 9)
        lblEmpresa.Name = "lblEmpresa"
        lblEmpresa.Size = New Size(149, 23)
        lblEmpresa.TabIndex = 6
        lblEmpresa.Text = ":: MAIN MENU ::"
        lblEmpresa.TextAlign = ContentAlignment.TopRight
        ' 
        ' PanelLogo
        ' 
        PanelLogo.BackColor = Color.WhiteSmoke
        PanelLogo.Controls.Add(LblLetras)
        PanelLogo.Controls.Add(lblServidor)
        PanelLogo.Controls.Add(lblMail)
        PanelLogo.Controls.Add(lblUsuario)
        PanelLogo.Controls.Add(lblNivel)
        PanelLogo.Controls.Add(PictureBox2)
        PanelLogo.Location = New Point(0, 44)
        PanelLogo.Name = "PanelLogo"
        PanelLogo.Size = New Size(279, 183)
        PanelLogo.TabIndex = 2
        ' 
        ' LblLetras
        ' 
        LblLetras.AutoSize = True
        LblLetras.BackColor = Color.Transparent
        LblLetras.Font = New Font("Century Gothic", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblLetras.ForeColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        LblLetras.Location = New Point(20, 11)
        LblLetras.Name = "LblLetras"
        LblLetras.Size = New Size(20, 112)
        LblLetras.TabIndex = 7
        LblLetras.Text = "M" & vbCrLf & vbCrLf & "S" & vbCrLf & vbCrLf & "I" & vbCrLf & vbCrLf & "M"
        LblLetras.TextAlign = ContentAlignment.TopCenter
        LblLetras.Visible = False
        ' 
        ' lblServidor
        ' 
        lblServidor.BackColor = Color.WhiteSmoke
        lblServidor.BorderStyle = BorderStyle.None
        lblServidor.Font = New Font("Century Gothic", 7.5F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblServidor.ForeColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        lblServidor.Location = New Point(12, 155)
        lblServidor.Name = "lblServidor"
        lblServidor.ReadOnly = True
        lblServidor.Size = New Size(262, 13)
        lblServidor.TabIndex = 9
        lblServidor.TabStop = False
        lblServidor.Text = "Ver 1.0.24.02"
        ' 
        ' lblMail
        ' 
        lblMail.AutoSize = True
        lblMail.BackColor = Color.Transparent
        lblMail.Font = New Font("Century Gothic", 9.5F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblMail.ForeColor = Color.DimGray
        lblMail.Location = New Point(12, 128)
        lblMail.Name = "lblMail"
        lblMail.Size = New Size(212, 17)
        lblMail.TabIndex = 6
        lblMail.Text = "usuario@empresa.example"
        ' 
        ' lblUsuario
        ' 
        lblUsuario.AutoSize = True
        lblUsuario.BackColor = Color.Transparent
        lblUsuario.Font = New Font("Century Gothic", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblUsuario.ForeColor = Color.DimGray
        lblUsuario.Location = New Point(12, 108)
        lblUsuario.Name = "lblUsuario"
        lblUsuario.Size = New Size(28, 17)
        lblUsuario.TabIndex = 7
        lblUsuario.Text = "US"
        ' 
        ' lblNivel
        ' 
        lblNivel.AutoSize = True
        lblNivel.BackColor = Color.Transparent
        lblNivel.Font = New Font("Century Gothic", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNivel.ForeColor = Color.DimGray
        lblNivel.Location = New Point(12, 89)
        lblNivel.Name = "lblNivel"
        lblNivel.Size = New Size(98, 17)
        lblNivel.TabIndex = 8
        lblNivel.Text = "Administrador"
        ' 
        ' PictureBox2
        ' 
        PictureBox2.BackColor = Color.Transparent
        PictureBox2.Image = My.Resources.Resources.Logo
        PictureBox2.Location = New Point(26, 1)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(236, 79)
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        PictureBox2.TabIndex = 1
        PictureBox2.TabStop = False
        ' 
        ' tmOcultarMenu
        ' 
        tmOcultarMenu.Interval = 15
        ' 
        ' tmMostrarMenu
        ' 
        tmMostrarMenu.Interval = 5
        ' 
        ' PanelMenu
        ' 
        PanelMenu.AutoScroll = True
        PanelMenu.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        PanelMenu.Controls.Add(BtnSalir)
        PanelMenu.Controls.Add(PanelIT)
        PanelMenu.Controls.Add(BtnIT)
        PanelMenu.Controls.Add(PanelMisc)
        PanelMenu.Controls.Add(BtnMisc)
        PanelMenu.Controls.Add(PanelCAS)
        PanelMenu.Controls.Add(BtnCas)
        PanelMenu.Controls.Add(PanelEmpleados)
        PanelMenu.Controls.Add(BtnEmpleados)
        PanelMenu.Controls.Add(PanelCxP)
        PanelMenu.Controls.Add(BtnCuentasP)
        PanelMenu.Controls.Add(PanelCompras)
        PanelMenu.Controls.Add(BtnCompras)
        PanelMenu.Controls.Add(PanelCobra)
        PanelMenu.Controls.Add(BtnCobranza)
        PanelMenu.Controls.Add(PanelFact)
        PanelMenu.Controls.Add(BtnFacturacion)
        PanelMenu.Controls.Add(PanelMan)
        PanelMenu.Controls.Add(BtnManufactura)
        PanelMenu.Location = New Point(0, 227)
        PanelMenu.Name = "PanelMenu"
        PanelMenu.Size = New Size(279, 500)
        PanelMenu.TabIndex = 3
        ' 
        ' BtnSalir
        ' 
        BtnSalir.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnSalir.Dock = DockStyle.Bottom
        BtnSalir.FlatAppearance.BorderSize = 0
        BtnSalir.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnSalir.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnSalir.FlatStyle = FlatStyle.Flat
        BtnSalir.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnSalir.ForeColor = Color.White
        BtnSalir.Image = My.Resources.Resources.logout
        BtnSalir.ImageAlign = ContentAlignment.MiddleLeft
        BtnSalir.Location = New Point(0, 2147)
        BtnSalir.Name = "BtnSalir"
        BtnSalir.Padding = New Padding(10, 0, 0, 0)
        BtnSalir.Size = New Size(262, 45)
        BtnSalir.TabIndex = 57
        BtnSalir.Text = "  Cerrar Sistema"
        BtnSalir.TextAlign = ContentAlignment.MiddleLeft
        BtnSalir.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnSalir.UseVisualStyleBackColor = False
        ' 
        ' PanelIT
        ' 
        PanelIT.AutoSize = True
        PanelIT.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelIT.Controls.Add(BtnITConfig)
        PanelIT.Controls.Add(BtnITControlAcc)
        PanelIT.Controls.Add(BtnITUsuarios)
        PanelIT.Dock = DockStyle.Top
        PanelIT.Location = New Point(0, 2069)
        PanelIT.Name = "PanelIT"
        PanelIT.Size = New Size(262, 78)
        PanelIT.TabIndex = 56
        ' 
        ' BtnITConfig
        ' 
        BtnITConfig.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnITConfig.Dock = DockStyle.Top
        BtnITConfig.FlatAppearance.BorderSize = 0
        BtnITConfig.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnITConfig.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnITConfig.FlatStyle = FlatStyle.Flat
        BtnITConfig.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnITConfig.ForeColor = Color.White
        BtnITConfig.ImageAlign = ContentAlignment.MiddleLeft
        BtnITConfig.Location = New Point(0, 52)
        BtnITConfig.Margin = New Padding(3, 0, 3, 0)
        BtnITConfig.Name = "BtnITConfig"
        BtnITConfig.Padding = New Padding(35, 0, 0, 0)
        BtnITConfig.Size = New Size(262, 26)
        BtnITConfig.TabIndex = 17
        BtnITConfig.Text = "Configuración del Sistema"
        BtnITConfig.TextAlign = ContentAlignment.MiddleLeft
        BtnITConfig.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnITConfig.UseVisualStyleBackColor = False
        ' 
        ' BtnITControlAcc
        ' 
        BtnITControlAcc.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnITControlAcc.Dock = DockStyle.Top
        BtnITControlAcc.FlatAppearance.BorderSize = 0
        BtnITControlAcc.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnITControlAcc.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnITControlAcc.FlatStyle = FlatStyle.Flat
        BtnITControlAcc.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnITControlAcc.ForeColor = Color.White
        BtnITControlAcc.ImageAlign = ContentAlignment.MiddleLeft
        BtnITControlAcc.Location = New Point(0, 26)
        BtnITControlAcc.Margin = New Padding(3, 0, 3, 0)
        BtnITControlAcc.Name = "BtnITControlAcc"
        BtnITControlAcc.Padding = New Padding(35, 0, 0, 0)
        BtnITControlAcc.Size = New Size(262, 26)
        BtnITControlAcc.TabIndex = 16
        BtnITControlAcc.Text = "Control de accesos"
        BtnITControlAcc.TextAlign = ContentAlignment.MiddleLeft
        BtnITControlAcc.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnITControlAcc.UseVisualStyleBackColor = False
        ' 
        ' BtnITUsuarios
        ' 
        BtnITUsuarios.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnITUsuarios.Dock = DockStyle.Top
        BtnITUsuarios.FlatAppearance.BorderSize = 0
        BtnITUsuarios.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnITUsuarios.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnITUsuarios.FlatStyle = FlatStyle.Flat
        BtnITUsuarios.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnITUsuarios.ForeColor = Color.White
        BtnITUsuarios.ImageAlign = ContentAlignment.MiddleLeft
        BtnITUsuarios.Location = New Point(0, 0)
        BtnITUsuarios.Margin = New Padding(3, 0, 3, 0)
        BtnITUsuarios.Name = "BtnITUsuarios"
        BtnITUsuarios.Padding = New Padding(35, 0, 0, 0)
        BtnITUsuarios.Size = New Size(262, 26)
        BtnITUsuarios.TabIndex = 15
        BtnITUsuarios.Text = "Usuarios"
        BtnITUsuarios.TextAlign = ContentAlignment.MiddleLeft
        BtnITUsuarios.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnITUsuarios.UseVisualStyleBackColor = False
        ' 
        ' BtnIT
        ' 
        BtnIT.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnIT.Dock = DockStyle.Top
        BtnIT.FlatAppearance.BorderSize = 0
        BtnIT.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnIT.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnIT.FlatStyle = FlatStyle.Flat
        BtnIT.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnIT.ForeColor = Color.White
        BtnIT.Image = My.Resources.Resources.engranaje
        BtnIT.ImageAlign = ContentAlignment.MiddleLeft
        BtnIT.Location = New Point(0, 2024)
        BtnIT.Name = "BtnIT"
        BtnIT.Padding = New Padding(10, 0, 0, 0)
        BtnIT.Size = New Size(262, 45)
        BtnIT.TabIndex = 55
        BtnIT.Text = "  IT && Control de Accesos"
        BtnIT.TextAlign = ContentAlignment.MiddleLeft
        BtnIT.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnIT.UseVisualStyleBackColor = False
        ' 
        ' PanelMisc
        ' 
        PanelMisc.AutoSize = True
        PanelMisc.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelMisc.Controls.Add(BtnMisc5)
        PanelMisc.Controls.Add(BtnMisc4)
        PanelMisc.Controls.Add(BtnMisc3)
        PanelMisc.Controls.Add(BtnMisc2)
        PanelMisc.Controls.Add(BtnMisc1)
        PanelMisc.Dock = DockStyle.Top
        PanelMisc.Location = New Point(0, 1894)
        PanelMisc.Name = "PanelMisc"
        PanelMisc.Size = New Size(262, 130)
        PanelMisc.TabIndex = 54
        ' 
        ' BtnMisc5
        ' 
        BtnMisc5.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMisc5.Dock = DockStyle.Top
        BtnMisc5.FlatAppearance.BorderSize = 0
        BtnMisc5.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc5.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc5.FlatStyle = FlatStyle.Flat
        BtnMisc5.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc5.ForeColor = Color.White
        BtnMisc5.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc5.Location = New Point(0, 104)
        BtnMisc5.Margin = New Padding(3, 0, 3, 0)
        BtnMisc5.Name = "BtnMisc5"
        BtnMisc5.Padding = New Padding(35, 0, 0, 0)
        BtnMisc5.Size = New Size(262, 26)
        BtnMisc5.TabIndex = 19
        BtnMisc5.Text = "..."
        BtnMisc5.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc5.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc5.UseVisualStyleBackColor = False
        ' 
        ' BtnMisc4
        ' 
        BtnMisc4.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMisc4.Dock = DockStyle.Top
        BtnMisc4.FlatAppearance.BorderSize = 0
        BtnMisc4.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc4.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc4.FlatStyle = FlatStyle.Flat
        BtnMisc4.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc4.ForeColor = Color.White
        BtnMisc4.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc4.Location = New Point(0, 78)
        BtnMisc4.Margin = New Padding(3, 0, 3, 0)
        BtnMisc4.Name = "BtnMisc4"
        BtnMisc4.Padding = New Padding(35, 0, 0, 0)
        BtnMisc4.Size = New Size(262, 26)
        BtnMisc4.TabIndex = 18
        BtnMisc4.Text = "..."
        BtnMisc4.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc4.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc4.UseVisualStyleBackColor = False
        ' 
        ' BtnMisc3
        ' 
        BtnMisc3.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMisc3.Dock = DockStyle.Top
        BtnMisc3.FlatAppearance.BorderSize = 0
        BtnMisc3.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc3.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc3.FlatStyle = FlatStyle.Flat
        BtnMisc3.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc3.ForeColor = Color.White
        BtnMisc3.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc3.Location = New Point(0, 52)
        BtnMisc3.Margin = New Padding(3, 0, 3, 0)
        BtnMisc3.Name = "BtnMisc3"
        BtnMisc3.Padding = New Padding(35, 0, 0, 0)
        BtnMisc3.Size = New Size(262, 26)
        BtnMisc3.TabIndex = 17
        BtnMisc3.Text = "..."
        BtnMisc3.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc3.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc3.UseVisualStyleBackColor = False
        ' 
        ' BtnMisc2
        ' 
        BtnMisc2.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMisc2.Dock = DockStyle.Top
        BtnMisc2.FlatAppearance.BorderSize = 0
        BtnMisc2.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc2.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc2.FlatStyle = FlatStyle.Flat
        BtnMisc2.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc2.ForeColor = Color.White
        BtnMisc2.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc2.Location = New Point(0, 26)
        BtnMisc2.Margin = New Padding(3, 0, 3, 0)
        BtnMisc2.Name = "BtnMisc2"
        BtnMisc2.Padding = New Padding(35, 0, 0, 0)
        BtnMisc2.Size = New Size(262, 26)
        BtnMisc2.TabIndex = 16
        BtnMisc2.Text = "..."
        BtnMisc2.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc2.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc2.UseVisualStyleBackColor = False
        ' 
        ' BtnMisc1
        ' 
        BtnMisc1.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMisc1.Dock = DockStyle.Top
        BtnMisc1.FlatAppearance.BorderSize = 0
        BtnMisc1.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc1.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc1.FlatStyle = FlatStyle.Flat
        BtnMisc1.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc1.ForeColor = Color.White
        BtnMisc1.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc1.Location = New Point(0, 0)
        BtnMisc1.Margin = New Padding(3, 0, 3, 0)
        BtnMisc1.Name = "BtnMisc1"
        BtnMisc1.Padding = New Padding(35, 0, 0, 0)
        BtnMisc1.Size = New Size(262, 26)
        BtnMisc1.TabIndex = 15
        BtnMisc1.Text = "..."
        BtnMisc1.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc1.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc1.UseVisualStyleBackColor = False
        ' 
        ' BtnMisc
        ' 
        BtnMisc.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnMisc.Dock = DockStyle.Top
        BtnMisc.FlatAppearance.BorderSize = 0
        BtnMisc.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMisc.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMisc.FlatStyle = FlatStyle.Flat
        BtnMisc.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMisc.ForeColor = Color.White
        BtnMisc.Image = My.Resources.Resources.menu
        BtnMisc.ImageAlign = ContentAlignment.MiddleLeft
        BtnMisc.Location = New Point(0, 1849)
        BtnMisc.Name = "BtnMisc"
        BtnMisc.Padding = New Padding(10, 0, 0, 0)
        BtnMisc.Size = New Size(262, 45)
        BtnMisc.TabIndex = 53
        BtnMisc.Text = "  Miscelaneous"
        BtnMisc.TextAlign = ContentAlignment.MiddleLeft
        BtnMisc.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMisc.UseVisualStyleBackColor = False
        BtnMisc.Visible = False
        ' 
        ' PanelCAS
        ' 
        PanelCAS.AutoSize = True
        PanelCAS.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelCAS.Controls.Add(BtnCASSemAnual)
        PanelCAS.Controls.Add(BtnCASCheqsGlob)
        PanelCAS.Controls.Add(BtnCASAcreditaHor)
        PanelCAS.Controls.Add(BtnCASRegDir)
        PanelCAS.Controls.Add(BtnCASHorasTrab)
        PanelCAS.Controls.Add(BtnCASCalculo)
        PanelCAS.Dock = DockStyle.Top
        PanelCAS.Location = New Point(0, 1693)
        PanelCAS.Name = "PanelCAS"
        PanelCAS.Size = New Size(262, 156)
        PanelCAS.TabIndex = 52
        ' 
        ' BtnCASSemAnual
        ' 
        BtnCASSemAnual.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASSemAnual.Dock = DockStyle.Top
        BtnCASSemAnual.FlatAppearance.BorderSize = 0
        BtnCASSemAnual.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASSemAnual.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASSemAnual.FlatStyle = FlatStyle.Flat
        BtnCASSemAnual.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASSemAnual.ForeColor = Color.White
        BtnCASSemAnual.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASSemAnual.Location = New Point(0, 130)
        BtnCASSemAnual.Margin = New Padding(3, 0, 3, 0)
        BtnCASSemAnual.Name = "BtnCASSemAnual"
        BtnCASSemAnual.Padding = New Padding(35, 0, 0, 0)
        BtnCASSemAnual.Size = New Size(262, 26)
        BtnCASSemAnual.TabIndex = 20
        BtnCASSemAnual.Text = "Creación Semanas Anual"
        BtnCASSemAnual.TextAlign = ContentAlignment.MiddleLeft
        BtnCASSemAnual.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASSemAnual.UseVisualStyleBackColor = False
        ' 
        ' BtnCASCheqsGlob
        ' 
        BtnCASCheqsGlob.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASCheqsGlob.Dock = DockStyle.Top
        BtnCASCheqsGlob.FlatAppearance.BorderSize = 0
        BtnCASCheqsGlob.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASCheqsGlob.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASCheqsGlob.FlatStyle = FlatStyle.Flat
        BtnCASCheqsGlob.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASCheqsGlob.ForeColor = Color.White
        BtnCASCheqsGlob.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASCheqsGlob.Location = New Point(0, 104)
        BtnCASCheqsGlob.Margin = New Padding(3, 0, 3, 0)
        BtnCASCheqsGlob.Name = "BtnCASCheqsGlob"
        BtnCASCheqsGlob.Padding = New Padding(35, 0, 0, 0)
        BtnCASCheqsGlob.Size = New Size(262, 26)
        BtnCASCheqsGlob.TabIndex = 19
        BtnCASCheqsGlob.Text = "Checadas Globales"
        BtnCASCheqsGlob.TextAlign = ContentAlignment.MiddleLeft
        BtnCASCheqsGlob.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASCheqsGlob.UseVisualStyleBackColor = False
        ' 
        ' BtnCASAcreditaHor
        ' 
        BtnCASAcreditaHor.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASAcreditaHor.Dock = DockStyle.Top
        BtnCASAcreditaHor.FlatAppearance.BorderSize = 0
        BtnCASAcreditaHor.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASAcreditaHor.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASAcreditaHor.FlatStyle = FlatStyle.Flat
        BtnCASAcreditaHor.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASAcreditaHor.ForeColor = Color.White
        BtnCASAcreditaHor.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASAcreditaHor.Location = New Point(0, 78)
        BtnCASAcreditaHor.Margin = New Padding(3, 0, 3, 0)
        BtnCASAcreditaHor.Name = "BtnCASAcreditaHor"
        BtnCASAcreditaHor.Padding = New Padding(35, 0, 0, 0)
        BtnCASAcreditaHor.Size = New Size(262, 26)
        BtnCASAcreditaHor.TabIndex = 18
        BtnCASAcreditaHor.Text = "Acreditación de Horas"
        BtnCASAcreditaHor.TextAlign = ContentAlignment.MiddleLeft
        BtnCASAcreditaHor.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASAcreditaHor.UseVisualStyleBackColor = False
        ' 
        ' BtnCASRegDir
        ' 
        BtnCASRegDir.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASRegDir.Dock = DockStyle.Top
        BtnCASRegDir.FlatAppearance.BorderSize = 0
        BtnCASRegDir.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASRegDir.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASRegDir.FlatStyle = FlatStyle.Flat
        BtnCASRegDir.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASRegDir.ForeColor = Color.White
        BtnCASRegDir.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASRegDir.Location = New Point(0, 52)
        BtnCASRegDir.Margin = New Padding(3, 0, 3, 0)
        BtnCASRegDir.Name = "BtnCASRegDir"
        BtnCASRegDir.Padding = New Padding(35, 0, 0, 0)
        BtnCASRegDir.Size = New Size(262, 26)
        BtnCASRegDir.TabIndex = 17
        BtnCASRegDir.Text = "Registros directos"
        BtnCASRegDir.TextAlign = ContentAlignment.MiddleLeft
        BtnCASRegDir.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASRegDir.UseVisualStyleBackColor = False
        ' 
        ' BtnCASHorasTrab
        ' 
        BtnCASHorasTrab.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASHorasTrab.Dock = DockStyle.Top
        BtnCASHorasTrab.FlatAppearance.BorderSize = 0
        BtnCASHorasTrab.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASHorasTrab.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASHorasTrab.FlatStyle = FlatStyle.Flat
        BtnCASHorasTrab.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASHorasTrab.ForeColor = Color.White
        BtnCASHorasTrab.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASHorasTrab.Location = New Point(0, 26)
        BtnCASHorasTrab.Margin = New Padding(3, 0, 3, 0)
        BtnCASHorasTrab.Name = "BtnCASHorasTrab"
        BtnCASHorasTrab.Padding = New Padding(35, 0, 0, 0)
        BtnCASHorasTrab.Size = New Size(262, 26)
        BtnCASHorasTrab.TabIndex = 16
        BtnCASHorasTrab.Text = "Reporte Horas Trabajadas"
        BtnCASHorasTrab.TextAlign = ContentAlignment.MiddleLeft
        BtnCASHorasTrab.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASHorasTrab.UseVisualStyleBackColor = False
        ' 
        ' BtnCASCalculo
        ' 
        BtnCASCalculo.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCASCalculo.Dock = DockStyle.Top
        BtnCASCalculo.FlatAppearance.BorderSize = 0
        BtnCASCalculo.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCASCalculo.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCASCalculo.FlatStyle = FlatStyle.Flat
        BtnCASCalculo.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCASCalculo.ForeColor = Color.White
        BtnCASCalculo.ImageAlign = ContentAlignment.MiddleLeft
        BtnCASCalculo.Location = New Point(0, 0)
        BtnCASCalculo.Margin = New Padding(3, 0, 3, 0)
        BtnCASCalculo.Name = "BtnCASCalculo"
        BtnCASCalculo.Padding = New Padding(35, 0, 0, 0)
        BtnCASCalculo.Size = New Size(262, 26)
        BtnCASCalculo.TabIndex = 15
        BtnCASCalculo.Text = "Cálculo de Tarjetas"
        BtnCASCalculo.TextAlign = ContentAlignment.MiddleLeft
        BtnCASCalculo.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCASCalculo.UseVisualStyleBackColor = False
        ' 
        ' BtnCas
        ' 
        BtnCas.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnCas.Dock = DockStyle.Top
        BtnCas.FlatAppearance.BorderSize = 0
        BtnCas.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCas.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCas.FlatStyle = FlatStyle.Flat
        BtnCas.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCas.ForeColor = Color.White
        BtnCas.Image = My.Resources.Resources.Cas
        BtnCas.ImageAlign = ContentAlignment.MiddleLeft
        BtnCas.Location = New Point(0, 1648)
        BtnCas.Name = "BtnCas"
        BtnCas.Padding = New Padding(10, 0, 0, 0)
        BtnCas.Size = New Size(262, 45)
        BtnCas.TabIndex = 51
        BtnCas.Text = "  CAS"
        BtnCas.TextAlign = ContentAlignment.MiddleLeft
        BtnCas.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCas.UseVisualStyleBackColor = False
        BtnCas.Visible = False
        ' 
        ' PanelEmpleados
        ' 
        PanelEmpleados.AutoSize = True
        PanelEmpleados.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelEmpleados.Controls.Add(BtnEmpEQP)
        PanelEmpleados.Controls.Add(BtnEmpGafetes)
        PanelEmpleados.Controls.Add(BtnEmpIncidencias)
        PanelEmpleados.Controls.Add(BtnEmpVacaciones)
        PanelEmpleados.Controls.Add(BtnEmpAntiguedad)
        PanelEmpleados.Controls.Add(BtnEmpHistoEmp)
        PanelEmpleados.Controls.Add(BtnEmpCatEmp)
        PanelEmpleados.Dock = DockStyle.Top
        PanelEmpleados.Location = New Point(0, 1466)
        PanelEmpleados.Name = "PanelEmpleados"
        PanelEmpleados.Size = New Size(262, 182)
        PanelEmpleados.TabIndex = 50
        ' 
        ' BtnEmpEQP
        ' 
        BtnEmpEQP.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpEQP.Dock = DockStyle.Top
        BtnEmpEQP.FlatAppearance.BorderSize = 0
        BtnEmpEQP.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpEQP.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpEQP.FlatStyle = FlatStyle.Flat
        BtnEmpEQP.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpEQP.ForeColor = Color.White
        BtnEmpEQP.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpEQP.Location = New Point(0, 156)
        BtnEmpEQP.Margin = New Padding(3, 0, 3, 0)
        BtnEmpEQP.Name = "BtnEmpEQP"
        BtnEmpEQP.Padding = New Padding(35, 0, 0, 0)
        BtnEmpEQP.Size = New Size(262, 26)
        BtnEmpEQP.TabIndex = 21
        BtnEmpEQP.Text = "Equipo de Protección"
        BtnEmpEQP.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpEQP.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpEQP.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpGafetes
        ' 
        BtnEmpGafetes.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpGafetes.Dock = DockStyle.Top
        BtnEmpGafetes.FlatAppearance.BorderSize = 0
        BtnEmpGafetes.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpGafetes.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpGafetes.FlatStyle = FlatStyle.Flat
        BtnEmpGafetes.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpGafetes.ForeColor = Color.White
        BtnEmpGafetes.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpGafetes.Location = New Point(0, 130)
        BtnEmpGafetes.Margin = New Padding(3, 0, 3, 0)
        BtnEmpGafetes.Name = "BtnEmpGafetes"
        BtnEmpGafetes.Padding = New Padding(35, 0, 0, 0)
        BtnEmpGafetes.Size = New Size(262, 26)
        BtnEmpGafetes.TabIndex = 20
        BtnEmpGafetes.Text = "Impresión Global Gafetes"
        BtnEmpGafetes.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpGafetes.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpGafetes.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpIncidencias
        ' 
        BtnEmpIncidencias.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpIncidencias.Dock = DockStyle.Top
        BtnEmpIncidencias.FlatAppearance.BorderSize = 0
        BtnEmpIncidencias.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpIncidencias.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpIncidencias.FlatStyle = FlatStyle.Flat
        BtnEmpIncidencias.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpIncidencias.ForeColor = Color.White
        BtnEmpIncidencias.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpIncidencias.Location = New Point(0, 104)
        BtnEmpIncidencias.Margin = New Padding(3, 0, 3, 0)
        BtnEmpIncidencias.Name = "BtnEmpIncidencias"
        BtnEmpIncidencias.Padding = New Padding(35, 0, 0, 0)
        BtnEmpIncidencias.Size = New Size(262, 26)
        BtnEmpIncidencias.TabIndex = 19
        BtnEmpIncidencias.Text = "Captura de Incidencias"
        BtnEmpIncidencias.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpIncidencias.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpIncidencias.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpVacaciones
        ' 
        BtnEmpVacaciones.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpVacaciones.Dock = DockStyle.Top
        BtnEmpVacaciones.FlatAppearance.BorderSize = 0
        BtnEmpVacaciones.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpVacaciones.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpVacaciones.FlatStyle = FlatStyle.Flat
        BtnEmpVacaciones.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpVacaciones.ForeColor = Color.White
        BtnEmpVacaciones.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpVacaciones.Location = New Point(0, 78)
        BtnEmpVacaciones.Margin = New Padding(3, 0, 3, 0)
        BtnEmpVacaciones.Name = "BtnEmpVacaciones"
        BtnEmpVacaciones.Padding = New Padding(35, 0, 0, 0)
        BtnEmpVacaciones.Size = New Size(262, 26)
        BtnEmpVacaciones.TabIndex = 18
        BtnEmpVacaciones.Text = "Vacaciones"
        BtnEmpVacaciones.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpVacaciones.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpVacaciones.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpAntiguedad
        ' 
        BtnEmpAntiguedad.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpAntiguedad.Dock = DockStyle.Top
        BtnEmpAntiguedad.FlatAppearance.BorderSize = 0
        BtnEmpAntiguedad.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpAntiguedad.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpAntiguedad.FlatStyle = FlatStyle.Flat
        BtnEmpAntiguedad.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpAntiguedad.ForeColor = Color.White
        BtnEmpAntiguedad.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpAntiguedad.Location = New Point(0, 52)
        BtnEmpAntiguedad.Margin = New Padding(3, 0, 3, 0)
        BtnEmpAntiguedad.Name = "BtnEmpAntiguedad"
        BtnEmpAntiguedad.Padding = New Padding(35, 0, 0, 0)
        BtnEmpAntiguedad.Size = New Size(262, 26)
        BtnEmpAntiguedad.TabIndex = 17
        BtnEmpAntiguedad.Text = "Antiguedad && Edad"
        BtnEmpAntiguedad.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpAntiguedad.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpAntiguedad.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpHistoEmp
        ' 
        BtnEmpHistoEmp.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpHistoEmp.Dock = DockStyle.Top
        BtnEmpHistoEmp.FlatAppearance.BorderSize = 0
        BtnEmpHistoEmp.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpHistoEmp.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpHistoEmp.FlatStyle = FlatStyle.Flat
        BtnEmpHistoEmp.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpHistoEmp.ForeColor = Color.White
        BtnEmpHistoEmp.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpHistoEmp.Location = New Point(0, 26)
        BtnEmpHistoEmp.Margin = New Padding(3, 0, 3, 0)
        BtnEmpHistoEmp.Name = "BtnEmpHistoEmp"
        BtnEmpHistoEmp.Padding = New Padding(35, 0, 0, 0)
        BtnEmpHistoEmp.Size = New Size(262, 26)
        BtnEmpHistoEmp.TabIndex = 16
        BtnEmpHistoEmp.Text = "Listado/Reporteo Empleados"
        BtnEmpHistoEmp.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpHistoEmp.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpHistoEmp.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpCatEmp
        ' 
        BtnEmpCatEmp.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnEmpCatEmp.Dock = DockStyle.Top
        BtnEmpCatEmp.FlatAppearance.BorderSize = 0
        BtnEmpCatEmp.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpCatEmp.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpCatEmp.FlatStyle = FlatStyle.Flat
        BtnEmpCatEmp.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpCatEmp.ForeColor = Color.White
        BtnEmpCatEmp.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpCatEmp.Location = New Point(0, 0)
        BtnEmpCatEmp.Margin = New Padding(3, 0, 3, 0)
        BtnEmpCatEmp.Name = "BtnEmpCatEmp"
        BtnEmpCatEmp.Padding = New Padding(35, 0, 0, 0)
        BtnEmpCatEmp.Size = New Size(262, 26)
        BtnEmpCatEmp.TabIndex = 15
        BtnEmpCatEmp.Text = "Catálogo empleados"
        BtnEmpCatEmp.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpCatEmp.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpCatEmp.UseVisualStyleBackColor = False
        ' 
        ' BtnEmpleados
        ' 
        BtnEmpleados.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnEmpleados.Dock = DockStyle.Top
        BtnEmpleados.FlatAppearance.BorderSize = 0
        BtnEmpleados.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnEmpleados.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnEmpleados.FlatStyle = FlatStyle.Flat
        BtnEmpleados.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnEmpleados.ForeColor = Color.White
        BtnEmpleados.Image = My.Resources.Resources.emple
        BtnEmpleados.ImageAlign = ContentAlignment.MiddleLeft
        BtnEmpleados.Location = New Point(0, 1421)
        BtnEmpleados.Name = "BtnEmpleados"
        BtnEmpleados.Padding = New Padding(10, 0, 0, 0)
        BtnEmpleados.Size = New Size(262, 45)
        BtnEmpleados.TabIndex = 49
        BtnEmpleados.Text = "  Gestión de Empleados"
        BtnEmpleados.TextAlign = ContentAlignment.MiddleLeft
        BtnEmpleados.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnEmpleados.UseVisualStyleBackColor = False
        BtnEmpleados.Visible = False
        ' 
        ' PanelCxP
        ' 
        PanelCxP.AutoSize = True
        PanelCxP.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelCxP.Controls.Add(BtnCXP5)
        PanelCxP.Controls.Add(BtnCXP4)
        PanelCxP.Controls.Add(BtnCXP3)
        PanelCxP.Controls.Add(BtnCXP2)
        PanelCxP.Controls.Add(BtnCXP1)
        PanelCxP.Dock = DockStyle.Top
        PanelCxP.Location = New Point(0, 1291)
        PanelCxP.Name = "PanelCxP"
        PanelCxP.Size = New Size(262, 130)
        PanelCxP.TabIndex = 48
        ' 
        ' BtnCXP5
        ' 
        BtnCXP5.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCXP5.Dock = DockStyle.Top
        BtnCXP5.FlatAppearance.BorderSize = 0
        BtnCXP5.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCXP5.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCXP5.FlatStyle = FlatStyle.Flat
        BtnCXP5.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCXP5.ForeColor = Color.White
        BtnCXP5.ImageAlign = ContentAlignment.MiddleLeft
        BtnCXP5.Location = New Point(0, 104)
        BtnCXP5.Margin = New Padding(3, 0, 3, 0)
        BtnCXP5.Name = "BtnCXP5"
        BtnCXP5.Padding = New Padding(35, 0, 0, 0)
        BtnCXP5.Size = New Size(262, 26)
        BtnCXP5.TabIndex = 19
        BtnCXP5.Text = "..."
        BtnCXP5.TextAlign = ContentAlignment.MiddleLeft
        BtnCXP5.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCXP5.UseVisualStyleBackColor = False
        ' 
        ' BtnCXP4
        ' 
        BtnCXP4.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCXP4.Dock = DockStyle.Top
        BtnCXP4.FlatAppearance.BorderSize = 0
        BtnCXP4.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCXP4.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCXP4.FlatStyle = FlatStyle.Flat
        BtnCXP4.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCXP4.ForeColor = Color.White
        BtnCXP4.ImageAlign = ContentAlignment.MiddleLeft
        BtnCXP4.Location = New Point(0, 78)
        BtnCXP4.Margin = New Padding(3, 0, 3, 0)
        BtnCXP4.Name = "BtnCXP4"
        BtnCXP4.Padding = New Padding(35, 0, 0, 0)
        BtnCXP4.Size = New Size(262, 26)
        BtnCXP4.TabIndex = 18
        BtnCXP4.Text = "..."
        BtnCXP4.TextAlign = ContentAlignment.MiddleLeft
        BtnCXP4.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCXP4.UseVisualStyleBackColor = False
        ' 
        ' BtnCXP3
        ' 
        BtnCXP3.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCXP3.Dock = DockStyle.Top
        BtnCXP3.FlatAppearance.BorderSize = 0
        BtnCXP3.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCXP3.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCXP3.FlatStyle = FlatStyle.Flat
        BtnCXP3.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCXP3.ForeColor = Color.White
        BtnCXP3.ImageAlign = ContentAlignment.MiddleLeft
        BtnCXP3.Location = New Point(0, 52)
        BtnCXP3.Margin = New Padding(3, 0, 3, 0)
        BtnCXP3.Name = "BtnCXP3"
        BtnCXP3.Padding = New Padding(35, 0, 0, 0)
        BtnCXP3.Size = New Size(262, 26)
        BtnCXP3.TabIndex = 17
        BtnCXP3.Text = "..."
        BtnCXP3.TextAlign = ContentAlignment.MiddleLeft
        BtnCXP3.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCXP3.UseVisualStyleBackColor = False
        ' 
        ' BtnCXP2
        ' 
        BtnCXP2.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCXP2.Dock = DockStyle.Top
        BtnCXP2.FlatAppearance.BorderSize = 0
        BtnCXP2.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCXP2.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCXP2.FlatStyle = FlatStyle.Flat
        BtnCXP2.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCXP2.ForeColor = Color.White
        BtnCXP2.ImageAlign = ContentAlignment.MiddleLeft
        BtnCXP2.Location = New Point(0, 26)
        BtnCXP2.Margin = New Padding(3, 0, 3, 0)
        BtnCXP2.Name = "BtnCXP2"
        BtnCXP2.Padding = New Padding(35, 0, 0, 0)
        BtnCXP2.Size = New Size(262, 26)
        BtnCXP2.TabIndex = 16
        BtnCXP2.Text = "..."
        BtnCXP2.TextAlign = ContentAlignment.MiddleLeft
        BtnCXP2.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCXP2.UseVisualStyleBackColor = False
        ' 
        ' BtnCXP1
        ' 
        BtnCXP1.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCXP1.Dock = DockStyle.Top
        BtnCXP1.FlatAppearance.BorderSize = 0
        BtnCXP1.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCXP1.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCXP1.FlatStyle = FlatStyle.Flat
        BtnCXP1.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCXP1.ForeColor = Color.White
        BtnCXP1.ImageAlign = ContentAlignment.MiddleLeft
        BtnCXP1.Location = New Point(0, 0)
        BtnCXP1.Margin = New Padding(3, 0, 3, 0)
        BtnCXP1.Name = "BtnCXP1"
        BtnCXP1.Padding = New Padding(35, 0, 0, 0)
        BtnCXP1.Size = New Size(262, 26)
        BtnCXP1.TabIndex = 15
        BtnCXP1.Text = "..."
        BtnCXP1.TextAlign = ContentAlignment.MiddleLeft
        BtnCXP1.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCXP1.UseVisualStyleBackColor = False
        ' 
        ' BtnCuentasP
        ' 
        BtnCuentasP.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnCuentasP.Dock = DockStyle.Top
        BtnCuentasP.FlatAppearance.BorderSize = 0
        BtnCuentasP.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCuentasP.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCuentasP.FlatStyle = FlatStyle.Flat
        BtnCuentasP.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCuentasP.ForeColor = Color.White
        BtnCuentasP.Image = My.Resources.Resources.cuentasxpag
        BtnCuentasP.ImageAlign = ContentAlignment.MiddleLeft
        BtnCuentasP.Location = New Point(0, 1246)
        BtnCuentasP.Name = "BtnCuentasP"
        BtnCuentasP.Padding = New Padding(10, 0, 0, 0)
        BtnCuentasP.Size = New Size(262, 45)
        BtnCuentasP.TabIndex = 45
        BtnCuentasP.Text = "  Cuentas x Pagar"
        BtnCuentasP.TextAlign = ContentAlignment.MiddleLeft
        BtnCuentasP.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCuentasP.UseVisualStyleBackColor = False
        BtnCuentasP.Visible = False
        ' 
        ' PanelCompras
        ' 
        PanelCompras.AutoSize = True
        PanelCompras.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelCompras.Controls.Add(Button10)
        PanelCompras.Controls.Add(Button9)
        PanelCompras.Controls.Add(Button8)
        PanelCompras.Controls.Add(Button7)
        PanelCompras.Controls.Add(Button6)
        PanelCompras.Controls.Add(Button5)
        PanelCompras.Controls.Add(BtnCatArt)
        PanelCompras.Controls.Add(BtnCatProve)
        PanelCompras.Controls.Add(BtnSugCompras)
        PanelCompras.Controls.Add(BtnInventario)
        PanelCompras.Controls.Add(BtnDetalleEntSal)
        PanelCompras.Controls.Add(BtnSalidasArt)
        PanelCompras.Controls.Add(BtnRecepOC)
        PanelCompras.Controls.Add(BtnOCProv)
        PanelCompras.Controls.Add(BtnReqElec)
        PanelCompras.Dock = DockStyle.Top
        PanelCompras.Location = New Point(0, 856)
        PanelCompras.Name = "PanelCompras"
        PanelCompras.Size = New Size(262, 390)
        PanelCompras.TabIndex = 44
        ' 
        ' Button10
        ' 
        Button10.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button10.Dock = DockStyle.Top
        Button10.FlatAppearance.BorderSize = 0
        Button10.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button10.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button10.FlatStyle = FlatStyle.Flat
        Button10.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button10.ForeColor = Color.White
        Button10.ImageAlign = ContentAlignment.MiddleLeft
        Button10.Location = New Point(0, 364)
        Button10.Margin = New Padding(3, 0, 3, 0)
        Button10.Name = "Button10"
        Button10.Padding = New Padding(35, 0, 0, 0)
        Button10.Size = New Size(262, 26)
        Button10.TabIndex = 27
        Button10.Text = "..."
        Button10.TextAlign = ContentAlignment.MiddleLeft
        Button10.TextImageRelation = TextImageRelation.ImageBeforeText
        Button10.UseVisualStyleBackColor = False
        Button10.Visible = False
        ' 
        ' Button9
        ' 
        Button9.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button9.Dock = DockStyle.Top
        Button9.FlatAppearance.BorderSize = 0
        Button9.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button9.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button9.FlatStyle = FlatStyle.Flat
        Button9.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button9.ForeColor = Color.White
        Button9.ImageAlign = ContentAlignment.MiddleLeft
        Button9.Location = New Point(0, 338)
        Button9.Margin = New Padding(3, 0, 3, 0)
        Button9.Name = "Button9"
        Button9.Padding = New Padding(35, 0, 0, 0)
        Button9.Size = New Size(262, 26)
        Button9.TabIndex = 26
        Button9.Text = "..."
        Button9.TextAlign = ContentAlignment.MiddleLeft
        Button9.TextImageRelation = TextImageRelation.ImageBeforeText
        Button9.UseVisualStyleBackColor = False
        Button9.Visible = False
        ' 
        ' Button8
        ' 
        Button8.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button8.Dock = DockStyle.Top
        Button8.FlatAppearance.BorderSize = 0
        Button8.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button8.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button8.FlatStyle = FlatStyle.Flat
        Button8.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button8.ForeColor = Color.White
        Button8.ImageAlign = ContentAlignment.MiddleLeft
        Button8.Location = New Point(0, 312)
        Button8.Margin = New Padding(3, 0, 3, 0)
        Button8.Name = "Button8"
        Button8.Padding = New Padding(35, 0, 0, 0)
        Button8.Size = New Size(262, 26)
        Button8.TabIndex = 25
        Button8.Text = "..."
        Button8.TextAlign = ContentAlignment.MiddleLeft
        Button8.TextImageRelation = TextImageRelation.ImageBeforeText
        Button8.UseVisualStyleBackColor = False
        Button8.Visible = False
        ' 
        ' Button7
        ' 
        Button7.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button7.Dock = DockStyle.Top
        Button7.FlatAppearance.BorderSize = 0
        Button7.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button7.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button7.FlatStyle = FlatStyle.Flat
        Button7.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button7.ForeColor = Color.White
        Button7.ImageAlign = ContentAlignment.MiddleLeft
        Button7.Location = New Point(0, 286)
        Button7.Margin = New Padding(3, 0, 3, 0)
        Button7.Name = "Button7"
        Button7.Padding = New Padding(35, 0, 0, 0)
        Button7.Size = New Size(262, 26)
        Button7.TabIndex = 24
        Button7.Text = "..."
        Button7.TextAlign = ContentAlignment.MiddleLeft
        Button7.TextImageRelation = TextImageRelation.ImageBeforeText
        Button7.UseVisualStyleBackColor = False
        Button7.Visible = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button6.Dock = DockStyle.Top
        Button6.FlatAppearance.BorderSize = 0
        Button6.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button6.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button6.FlatStyle = FlatStyle.Flat
        Button6.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button6.ForeColor = Color.White
        Button6.ImageAlign = ContentAlignment.MiddleLeft
        Button6.Location = New Point(0, 260)
        Button6.Margin = New Padding(3, 0, 3, 0)
        Button6.Name = "Button6"
        Button6.Padding = New Padding(35, 0, 0, 0)
        Button6.Size = New Size(262, 26)
        Button6.TabIndex = 23
        Button6.Text = "..."
        Button6.TextAlign = ContentAlignment.MiddleLeft
        Button6.TextImageRelation = TextImageRelation.ImageBeforeText
        Button6.UseVisualStyleBackColor = False
        Button6.Visible = False
        ' 
        ' Button5
        ' 
        Button5.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        Button5.Dock = DockStyle.Top
        Button5.FlatAppearance.BorderSize = 0
        Button5.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        Button5.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        Button5.FlatStyle = FlatStyle.Flat
        Button5.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button5.ForeColor = Color.White
        Button5.ImageAlign = ContentAlignment.MiddleLeft
        Button5.Location = New Point(0, 234)
        Button5.Margin = New Padding(3, 0, 3, 0)
        Button5.Name = "Button5"
        Button5.Padding = New Padding(35, 0, 0, 0)
        Button5.Size = New Size(262, 26)
        Button5.TabIndex = 22
        Button5.Text = "..."
        Button5.TextAlign = ContentAlignment.MiddleLeft
        Button5.TextImageRelation = TextImageRelation.ImageBeforeText
        Button5.UseVisualStyleBackColor = False
        Button5.Visible = False
        ' 
        ' BtnCatArt
        ' 
        BtnCatArt.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCatArt.Dock = DockStyle.Top
        BtnCatArt.FlatAppearance.BorderSize = 0
        BtnCatArt.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCatArt.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCatArt.FlatStyle = FlatStyle.Flat
        BtnCatArt.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCatArt.ForeColor = Color.White
        BtnCatArt.ImageAlign = ContentAlignment.MiddleLeft
        BtnCatArt.Location = New Point(0, 208)
        BtnCatArt.Margin = New Padding(3, 0, 3, 0)
        BtnCatArt.Name = "BtnCatArt"
        BtnCatArt.Padding = New Padding(35, 0, 0, 0)
        BtnCatArt.Size = New Size(262, 26)
        BtnCatArt.TabIndex = 21
        BtnCatArt.Text = "Catálogo de Articulos"
        BtnCatArt.TextAlign = ContentAlignment.MiddleLeft
        BtnCatArt.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCatArt.UseVisualStyleBackColor = False
        ' 
        ' BtnCatProve
        ' 
        BtnCatProve.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCatProve.Dock = DockStyle.Top
        BtnCatProve.FlatAppearance.BorderSize = 0
        BtnCatProve.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCatProve.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCatProve.FlatStyle = FlatStyle.Flat
        BtnCatProve.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCatProve.ForeColor = Color.White
        BtnCatProve.ImageAlign = ContentAlignment.MiddleLeft
        BtnCatProve.Location = New Point(0, 182)
        BtnCatProve.Margin = New Padding(3, 0, 3, 0)
        BtnCatProve.Name = "BtnCatProve"
        BtnCatProve.Padding = New Padding(35, 0, 0, 0)
        BtnCatProve.Size = New Size(262, 26)
        BtnCatProve.TabIndex = 20
        BtnCatProve.Text = "Catálogo de Proveedores"
        BtnCatProve.TextAlign = ContentAlignment.MiddleLeft
        BtnCatProve.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCatProve.UseVisualStyleBackColor = False
        ' 
        ' BtnSugCompras
        ' 
        BtnSugCompras.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnSugCompras.Dock = DockStyle.Top
        BtnSugCompras.FlatAppearance.BorderSize = 0
        BtnSugCompras.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnSugCompras.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnSugCompras.FlatStyle = FlatStyle.Flat
        BtnSugCompras.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnSugCompras.ForeColor = Color.White
        BtnSugCompras.ImageAlign = ContentAlignment.MiddleLeft
        BtnSugCompras.Location = New Point(0, 156)
        BtnSugCompras.Margin = New Padding(3, 0, 3, 0)
        BtnSugCompras.Name = "BtnSugCompras"
        BtnSugCompras.Padding = New Padding(35, 0, 0, 0)
        BtnSugCompras.Size = New Size(262, 26)
        BtnSugCompras.TabIndex = 19
        BtnSugCompras.Text = "Sugerido de Compras"
        BtnSugCompras.TextAlign = ContentAlignment.MiddleLeft
        BtnSugCompras.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnSugCompras.UseVisualStyleBackColor = False
        ' 
        ' BtnInventario
        ' 
        BtnInventario.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnInventario.Dock = DockStyle.Top
        BtnInventario.FlatAppearance.BorderSize = 0
        BtnInventario.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnInventario.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnInventario.FlatStyle = FlatStyle.Flat
        BtnInventario.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnInventario.ForeColor = Color.White
        BtnInventario.ImageAlign = ContentAlignment.MiddleLeft
        BtnInventario.Location = New Point(0, 130)
        BtnInventario.Margin = New Padding(3, 0, 3, 0)
        BtnInventario.Name = "BtnInventario"
        BtnInventario.Padding = New Padding(35, 0, 0, 0)
        BtnInventario.Size = New Size(262, 26)
        BtnInventario.TabIndex = 18
        BtnInventario.Text = "Inventario/Ajustes Inv."
        BtnInventario.TextAlign = ContentAlignment.MiddleLeft
        BtnInventario.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnInventario.UseVisualStyleBackColor = False
        ' 
        ' BtnDetalleEntSal
        ' 
        BtnDetalleEntSal.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnDetalleEntSal.Dock = DockStyle.Top
        BtnDetalleEntSal.FlatAppearance.BorderSize = 0
        BtnDetalleEntSal.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnDetalleEntSal.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnDetalleEntSal.FlatStyle = FlatStyle.Flat
        BtnDetalleEntSal.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnDetalleEntSal.ForeColor = Color.White
        BtnDetalleEntSal.ImageAlign = ContentAlignment.MiddleLeft
        BtnDetalleEntSal.Location = New Point(0, 104)
        BtnDetalleEntSal.Margin = New Padding(3, 0, 3, 0)
        BtnDetalleEntSal.Name = "BtnDetalleEntSal"
        BtnDetalleEntSal.Padding = New Padding(35, 0, 0, 0)
        BtnDetalleEntSal.Size = New Size(262, 26)
        BtnDetalleEntSal.TabIndex = 17
        BtnDetalleEntSal.Text = "Detalle Ent./Sal. x Articulo"
        BtnDetalleEntSal.TextAlign = ContentAlignment.MiddleLeft
        BtnDetalleEntSal.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnDetalleEntSal.UseVisualStyleBackColor = False
        ' 
        ' BtnSalidasArt
        ' 
        BtnSalidasArt.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnSalidasArt.Dock = DockStyle.Top
        BtnSalidasArt.FlatAppearance.BorderSize = 0
        BtnSalidasArt.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnSalidasArt.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnSalidasArt.FlatStyle = FlatStyle.Flat
        BtnSalidasArt.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnSalidasArt.ForeColor = Color.White
        BtnSalidasArt.ImageAlign = ContentAlignment.MiddleLeft
        BtnSalidasArt.Location = New Point(0, 78)
        BtnSalidasArt.Margin = New Padding(3, 0, 3, 0)
        BtnSalidasArt.Name = "BtnSalidasArt"
        BtnSalidasArt.Padding = New Padding(35, 0, 0, 0)
        BtnSalidasArt.Size = New Size(262, 26)
        BtnSalidasArt.TabIndex = 16
        BtnSalidasArt.Text = "Salidas de Articulos"
        BtnSalidasArt.TextAlign = ContentAlignment.MiddleLeft
        BtnSalidasArt.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnSalidasArt.UseVisualStyleBackColor = False
        ' 
        ' BtnRecepOC
        ' 
        BtnRecepOC.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnRecepOC.Dock = DockStyle.Top
        BtnRecepOC.FlatAppearance.BorderSize = 0
        BtnRecepOC.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnRecepOC.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnRecepOC.FlatStyle = FlatStyle.Flat
        BtnRecepOC.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnRecepOC.ForeColor = Color.White
        BtnRecepOC.ImageAlign = ContentAlignment.MiddleLeft
        BtnRecepOC.Location = New Point(0, 52)
        BtnRecepOC.Margin = New Padding(3, 0, 3, 0)
        BtnRecepOC.Name = "BtnRecepOC"
        BtnRecepOC.Padding = New Padding(35, 0, 0, 0)
        BtnRecepOC.Size = New Size(262, 26)
        BtnRecepOC.TabIndex = 15
        BtnRecepOC.Text = "Recepción Orden Compra"
        BtnRecepOC.TextAlign = ContentAlignment.MiddleLeft
        BtnRecepOC.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnRecepOC.UseVisualStyleBackColor = False
        ' 
        ' BtnOCProv
        ' 
        BtnOCProv.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnOCProv.Dock = DockStyle.Top
        BtnOCProv.FlatAppearance.BorderSize = 0
        BtnOCProv.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnOCProv.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnOCProv.FlatStyle = FlatStyle.Flat
        BtnOCProv.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnOCProv.ForeColor = Color.White
        BtnOCProv.ImageAlign = ContentAlignment.MiddleLeft
        BtnOCProv.Location = New Point(0, 26)
        BtnOCProv.Margin = New Padding(3, 0, 3, 0)
        BtnOCProv.Name = "BtnOCProv"
        BtnOCProv.Padding = New Padding(35, 0, 0, 0)
        BtnOCProv.Size = New Size(262, 26)
        BtnOCProv.TabIndex = 14
        BtnOCProv.Text = "Orden de Compra Proveedor"
        BtnOCProv.TextAlign = ContentAlignment.MiddleLeft
        BtnOCProv.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnOCProv.UseVisualStyleBackColor = False
        ' 
        ' BtnReqElec
        ' 
        BtnReqElec.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnReqElec.Dock = DockStyle.Top
        BtnReqElec.FlatAppearance.BorderSize = 0
        BtnReqElec.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnReqElec.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnReqElec.FlatStyle = FlatStyle.Flat
        BtnReqElec.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnReqElec.ForeColor = Color.White
        BtnReqElec.ImageAlign = ContentAlignment.MiddleLeft
        BtnReqElec.Location = New Point(0, 0)
        BtnReqElec.Margin = New Padding(3, 0, 3, 0)
        BtnReqElec.Name = "BtnReqElec"
        BtnReqElec.Padding = New Padding(35, 0, 0, 0)
        BtnReqElec.Size = New Size(262, 26)
        BtnReqElec.TabIndex = 13
        BtnReqElec.Text = "Requisición Electrónica"
        BtnReqElec.TextAlign = ContentAlignment.MiddleLeft
        BtnReqElec.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnReqElec.UseVisualStyleBackColor = False
        ' 
        ' BtnCompras
        ' 
        BtnCompras.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnCompras.Dock = DockStyle.Top
        BtnCompras.FlatAppearance.BorderSize = 0
        BtnCompras.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCompras.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCompras.FlatStyle = FlatStyle.Flat
        BtnCompras.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCompras.ForeColor = Color.White
        BtnCompras.Image = My.Resources.Resources.compras
        BtnCompras.ImageAlign = ContentAlignment.MiddleLeft
        BtnCompras.Location = New Point(0, 811)
        BtnCompras.Name = "BtnCompras"
        BtnCompras.Padding = New Padding(10, 0, 0, 0)
        BtnCompras.Size = New Size(262, 45)
        BtnCompras.TabIndex = 43
        BtnCompras.Text = "  Compras && Inventarios"
        BtnCompras.TextAlign = ContentAlignment.MiddleLeft
        BtnCompras.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCompras.UseVisualStyleBackColor = False
        ' 
        ' PanelCobra
        ' 
        PanelCobra.AutoSize = True
        PanelCobra.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelCobra.Controls.Add(BtnCob5)
        PanelCobra.Controls.Add(BtnCob4)
        PanelCobra.Controls.Add(BtnCob3)
        PanelCobra.Controls.Add(BtnCob2)
        PanelCobra.Controls.Add(BtnCob1)
        PanelCobra.Dock = DockStyle.Top
        PanelCobra.Location = New Point(0, 681)
        PanelCobra.Name = "PanelCobra"
        PanelCobra.Size = New Size(262, 130)
        PanelCobra.TabIndex = 36
        ' 
        ' BtnCob5
        ' 
        BtnCob5.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCob5.Dock = DockStyle.Top
        BtnCob5.FlatAppearance.BorderSize = 0
        BtnCob5.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCob5.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCob5.FlatStyle = FlatStyle.Flat
        BtnCob5.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCob5.ForeColor = Color.White
        BtnCob5.ImageAlign = ContentAlignment.MiddleLeft
        BtnCob5.Location = New Point(0, 104)
        BtnCob5.Margin = New Padding(3, 0, 3, 0)
        BtnCob5.Name = "BtnCob5"
        BtnCob5.Padding = New Padding(35, 0, 0, 0)
        BtnCob5.Size = New Size(262, 26)
        BtnCob5.TabIndex = 23
        BtnCob5.Text = "..."
        BtnCob5.TextAlign = ContentAlignment.MiddleLeft
        BtnCob5.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCob5.UseVisualStyleBackColor = False
        ' 
        ' BtnCob4
        ' 
        BtnCob4.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCob4.Dock = DockStyle.Top
        BtnCob4.FlatAppearance.BorderSize = 0
        BtnCob4.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCob4.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCob4.FlatStyle = FlatStyle.Flat
        BtnCob4.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCob4.ForeColor = Color.White
        BtnCob4.ImageAlign = ContentAlignment.MiddleLeft
        BtnCob4.Location = New Point(0, 78)
        BtnCob4.Margin = New Padding(3, 0, 3, 0)
        BtnCob4.Name = "BtnCob4"
        BtnCob4.Padding = New Padding(35, 0, 0, 0)
        BtnCob4.Size = New Size(262, 26)
        BtnCob4.TabIndex = 22
        BtnCob4.Text = "..."
        BtnCob4.TextAlign = ContentAlignment.MiddleLeft
        BtnCob4.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCob4.UseVisualStyleBackColor = False
        ' 
        ' BtnCob3
        ' 
        BtnCob3.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCob3.Dock = DockStyle.Top
        BtnCob3.FlatAppearance.BorderSize = 0
        BtnCob3.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCob3.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCob3.FlatStyle = FlatStyle.Flat
        BtnCob3.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCob3.ForeColor = Color.White
        BtnCob3.ImageAlign = ContentAlignment.MiddleLeft
        BtnCob3.Location = New Point(0, 52)
        BtnCob3.Margin = New Padding(3, 0, 3, 0)
        BtnCob3.Name = "BtnCob3"
        BtnCob3.Padding = New Padding(35, 0, 0, 0)
        BtnCob3.Size = New Size(262, 26)
        BtnCob3.TabIndex = 21
        BtnCob3.Text = "..."
        BtnCob3.TextAlign = ContentAlignment.MiddleLeft
        BtnCob3.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCob3.UseVisualStyleBackColor = False
        ' 
        ' BtnCob2
        ' 
        BtnCob2.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCob2.Dock = DockStyle.Top
        BtnCob2.FlatAppearance.BorderSize = 0
        BtnCob2.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCob2.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCob2.FlatStyle = FlatStyle.Flat
        BtnCob2.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCob2.ForeColor = Color.White
        BtnCob2.ImageAlign = ContentAlignment.MiddleLeft
        BtnCob2.Location = New Point(0, 26)
        BtnCob2.Margin = New Padding(3, 0, 3, 0)
        BtnCob2.Name = "BtnCob2"
        BtnCob2.Padding = New Padding(35, 0, 0, 0)
        BtnCob2.Size = New Size(262, 26)
        BtnCob2.TabIndex = 20
        BtnCob2.Text = "..."
        BtnCob2.TextAlign = ContentAlignment.MiddleLeft
        BtnCob2.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCob2.UseVisualStyleBackColor = False
        ' 
        ' BtnCob1
        ' 
        BtnCob1.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnCob1.Dock = DockStyle.Top
        BtnCob1.FlatAppearance.BorderSize = 0
        BtnCob1.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCob1.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCob1.FlatStyle = FlatStyle.Flat
        BtnCob1.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCob1.ForeColor = Color.White
        BtnCob1.ImageAlign = ContentAlignment.MiddleLeft
        BtnCob1.Location = New Point(0, 0)
        BtnCob1.Margin = New Padding(3, 0, 3, 0)
        BtnCob1.Name = "BtnCob1"
        BtnCob1.Padding = New Padding(35, 0, 0, 0)
        BtnCob1.Size = New Size(262, 26)
        BtnCob1.TabIndex = 15
        BtnCob1.Text = "..."
        BtnCob1.TextAlign = ContentAlignment.MiddleLeft
        BtnCob1.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCob1.UseVisualStyleBackColor = False
        ' 
        ' BtnCobranza
        ' 
        BtnCobranza.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnCobranza.Dock = DockStyle.Top
        BtnCobranza.FlatAppearance.BorderSize = 0
        BtnCobranza.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnCobranza.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnCobranza.FlatStyle = FlatStyle.Flat
        BtnCobranza.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnCobranza.ForeColor = Color.White
        BtnCobranza.Image = My.Resources.Resources.cobranza
        BtnCobranza.ImageAlign = ContentAlignment.MiddleLeft
        BtnCobranza.Location = New Point(0, 636)
        BtnCobranza.Name = "BtnCobranza"
        BtnCobranza.Padding = New Padding(10, 0, 0, 0)
        BtnCobranza.Size = New Size(262, 45)
        BtnCobranza.TabIndex = 35
        BtnCobranza.Text = "  Cobranza"
        BtnCobranza.TextAlign = ContentAlignment.MiddleLeft
        BtnCobranza.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnCobranza.UseVisualStyleBackColor = False
        BtnCobranza.Visible = False
        ' 
        ' PanelFact
        ' 
        PanelFact.AutoSize = True
        PanelFact.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelFact.Controls.Add(BtnFact4)
        PanelFact.Controls.Add(BtnFact3)
        PanelFact.Controls.Add(BtnFact2)
        PanelFact.Controls.Add(BtnFact1)
        PanelFact.Dock = DockStyle.Top
        PanelFact.Location = New Point(0, 532)
        PanelFact.Name = "PanelFact"
        PanelFact.Size = New Size(262, 104)
        PanelFact.TabIndex = 34
        ' 
        ' BtnFact4
        ' 
        BtnFact4.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnFact4.Dock = DockStyle.Top
        BtnFact4.FlatAppearance.BorderSize = 0
        BtnFact4.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnFact4.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnFact4.FlatStyle = FlatStyle.Flat
        BtnFact4.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnFact4.ForeColor = Color.White
        BtnFact4.ImageAlign = ContentAlignment.MiddleLeft
        BtnFact4.Location = New Point(0, 78)
        BtnFact4.Margin = New Padding(3, 0, 3, 0)
        BtnFact4.Name = "BtnFact4"
        BtnFact4.Padding = New Padding(35, 0, 0, 0)
        BtnFact4.Size = New Size(262, 26)
        BtnFact4.TabIndex = 16
        BtnFact4.Text = "..."
        BtnFact4.TextAlign = ContentAlignment.MiddleLeft
        BtnFact4.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnFact4.UseVisualStyleBackColor = False
        ' 
        ' BtnFact3
        ' 
        BtnFact3.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnFact3.Dock = DockStyle.Top
        BtnFact3.FlatAppearance.BorderSize = 0
        BtnFact3.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnFact3.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnFact3.FlatStyle = FlatStyle.Flat
        BtnFact3.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnFact3.ForeColor = Color.White
        BtnFact3.ImageAlign = ContentAlignment.MiddleLeft
        BtnFact3.Location = New Point(0, 52)
        BtnFact3.Margin = New Padding(3, 0, 3, 0)
        BtnFact3.Name = "BtnFact3"
        BtnFact3.Padding = New Padding(35, 0, 0, 0)
        BtnFact3.Size = New Size(262, 26)
        BtnFact3.TabIndex = 15
        BtnFact3.Text = "..."
        BtnFact3.TextAlign = ContentAlignment.MiddleLeft
        BtnFact3.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnFact3.UseVisualStyleBackColor = False
        ' 
        ' BtnFact2
        ' 
        BtnFact2.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnFact2.Dock = DockStyle.Top
        BtnFact2.FlatAppearance.BorderSize = 0
        BtnFact2.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnFact2.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnFact2.FlatStyle = FlatStyle.Flat
        BtnFact2.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnFact2.ForeColor = Color.White
        BtnFact2.ImageAlign = ContentAlignment.MiddleLeft
        BtnFact2.Location = New Point(0, 26)
        BtnFact2.Margin = New Padding(3, 0, 3, 0)
        BtnFact2.Name = "BtnFact2"
        BtnFact2.Padding = New Padding(35, 0, 0, 0)
        BtnFact2.Size = New Size(262, 26)
        BtnFact2.TabIndex = 14
        BtnFact2.Text = "..."
        BtnFact2.TextAlign = ContentAlignment.MiddleLeft
        BtnFact2.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnFact2.UseVisualStyleBackColor = False
        ' 
        ' BtnFact1
        ' 
        BtnFact1.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnFact1.Dock = DockStyle.Top
        BtnFact1.FlatAppearance.BorderSize = 0
        BtnFact1.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnFact1.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnFact1.FlatStyle = FlatStyle.Flat
        BtnFact1.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnFact1.ForeColor = Color.White
        BtnFact1.ImageAlign = ContentAlignment.MiddleLeft
        BtnFact1.Location = New Point(0, 0)
        BtnFact1.Margin = New Padding(3, 0, 3, 0)
        BtnFact1.Name = "BtnFact1"
        BtnFact1.Padding = New Padding(35, 0, 0, 0)
        BtnFact1.Size = New Size(262, 26)
        BtnFact1.TabIndex = 13
        BtnFact1.Text = "..."
        BtnFact1.TextAlign = ContentAlignment.MiddleLeft
        BtnFact1.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnFact1.UseVisualStyleBackColor = False
        ' 
        ' BtnFacturacion
        ' 
        BtnFacturacion.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnFacturacion.Dock = DockStyle.Top
        BtnFacturacion.FlatAppearance.BorderSize = 0
        BtnFacturacion.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnFacturacion.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnFacturacion.FlatStyle = FlatStyle.Flat
        BtnFacturacion.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnFacturacion.ForeColor = Color.White
        BtnFacturacion.Image = My.Resources.Resources.factura
        BtnFacturacion.ImageAlign = ContentAlignment.MiddleLeft
        BtnFacturacion.Location = New Point(0, 487)
        BtnFacturacion.Name = "BtnFacturacion"
        BtnFacturacion.Padding = New Padding(10, 0, 0, 0)
        BtnFacturacion.Size = New Size(262, 45)
        BtnFacturacion.TabIndex = 18
        BtnFacturacion.Text = "  Facturación"
        BtnFacturacion.TextAlign = ContentAlignment.MiddleLeft
        BtnFacturacion.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnFacturacion.UseVisualStyleBackColor = False
        BtnFacturacion.Visible = False
        ' 
        ' PanelMan
        ' 
        PanelMan.AutoSize = True
        PanelMan.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        PanelMan.Controls.Add(BtnMaquinaria)
        PanelMan.Controls.Add(btnClientes)
        PanelMan.Controls.Add(BtnProductos)
        PanelMan.Controls.Add(BtnSalidaMP)
        PanelMan.Controls.Add(btnInvMP)
        PanelMan.Controls.Add(BtnRecepMP)
        PanelMan.Controls.Add(BtnBoms)
        PanelMan.Controls.Add(btnSecuenciaOp)
        PanelMan.Controls.Add(btnInspProc)
        PanelMan.Controls.Add(BtnHistoPackL)
        PanelMan.Controls.Add(BtnPackingL)
        PanelMan.Controls.Add(BtnHistoOT)
        PanelMan.Controls.Add(BtnOT)
        PanelMan.Controls.Add(BtnManu2)
        PanelMan.Controls.Add(BtnHistDetOC)
        PanelMan.Controls.Add(BtnHistOC)
        PanelMan.Controls.Add(BtnOCCliente)
        PanelMan.Dock = DockStyle.Top
        PanelMan.Location = New Point(0, 45)
        PanelMan.Name = "PanelMan"
        PanelMan.Size = New Size(262, 442)
        PanelMan.TabIndex = 17
        ' 
        ' BtnMaquinaria
        ' 
        BtnMaquinaria.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnMaquinaria.Dock = DockStyle.Top
        BtnMaquinaria.FlatAppearance.BorderSize = 0
        BtnMaquinaria.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnMaquinaria.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnMaquinaria.FlatStyle = FlatStyle.Flat
        BtnMaquinaria.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMaquinaria.ForeColor = Color.White
        BtnMaquinaria.ImageAlign = ContentAlignment.MiddleLeft
        BtnMaquinaria.Location = New Point(0, 416)
        BtnMaquinaria.Margin = New Padding(3, 0, 3, 0)
        BtnMaquinaria.Name = "BtnMaquinaria"
        BtnMaquinaria.Padding = New Padding(35, 0, 0, 0)
        BtnMaquinaria.Size = New Size(262, 26)
        BtnMaquinaria.TabIndex = 27
        BtnMaquinaria.Text = "Maquinaría && Equipo"
        BtnMaquinaria.TextAlign = ContentAlignment.MiddleLeft
        BtnMaquinaria.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnMaquinaria.UseVisualStyleBackColor = False
        BtnMaquinaria.Visible = False
        ' 
        ' btnClientes
        ' 
        btnClientes.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        btnClientes.Dock = DockStyle.Top
        btnClientes.FlatAppearance.BorderSize = 0
        btnClientes.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        btnClientes.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        btnClientes.FlatStyle = FlatStyle.Flat
        btnClientes.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnClientes.ForeColor = Color.White
        btnClientes.ImageAlign = ContentAlignment.MiddleLeft
        btnClientes.Location = New Point(0, 390)
        btnClientes.Margin = New Padding(3, 0, 3, 0)
        btnClientes.Name = "btnClientes"
        btnClientes.Padding = New Padding(35, 0, 0, 0)
        btnClientes.Size = New Size(262, 26)
        btnClientes.TabIndex = 26
        btnClientes.Text = "Catálogo de Clientes"
        btnClientes.TextAlign = ContentAlignment.MiddleLeft
        btnClientes.TextImageRelation = TextImageRelation.ImageBeforeText
        btnClientes.UseVisualStyleBackColor = False
        ' 
        ' BtnProductos
        ' 
        BtnProductos.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnProductos.Dock = DockStyle.Top
        BtnProductos.FlatAppearance.BorderSize = 0
        BtnProductos.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnProductos.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnProductos.FlatStyle = FlatStyle.Flat
        BtnProductos.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnProductos.ForeColor = Color.White
        BtnProductos.ImageAlign = ContentAlignment.MiddleLeft
        BtnProductos.Location = New Point(0, 364)
        BtnProductos.Margin = New Padding(3, 0, 3, 0)
        BtnProductos.Name = "BtnProductos"
        BtnProductos.Padding = New Padding(35, 0, 0, 0)
        BtnProductos.Size = New Size(262, 26)
        BtnProductos.TabIndex = 25
        BtnProductos.Text = "Catálogo de Productos"
        BtnProductos.TextAlign = ContentAlignment.MiddleLeft
        BtnProductos.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnProductos.UseVisualStyleBackColor = False
        ' 
        ' BtnSalidaMP
        ' 
        BtnSalidaMP.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnSalidaMP.Dock = DockStyle.Top
        BtnSalidaMP.FlatAppearance.BorderSize = 0
        BtnSalidaMP.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnSalidaMP.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnSalidaMP.FlatStyle = FlatStyle.Flat
        BtnSalidaMP.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnSalidaMP.ForeColor = Color.White
        BtnSalidaMP.ImageAlign = ContentAlignment.MiddleLeft
        BtnSalidaMP.Location = New Point(0, 338)
        BtnSalidaMP.Margin = New Padding(3, 0, 3, 0)
        BtnSalidaMP.Name = "BtnSalidaMP"
        BtnSalidaMP.Padding = New Padding(35, 0, 0, 0)
        BtnSalidaMP.Size = New Size(262, 26)
        BtnSalidaMP.TabIndex = 24
        BtnSalidaMP.Text = "Salida de Materia Prima"
        BtnSalidaMP.TextAlign = ContentAlignment.MiddleLeft
        BtnSalidaMP.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnSalidaMP.UseVisualStyleBackColor = False
        BtnSalidaMP.Visible = False
        ' 
        ' btnInvMP
        ' 
        btnInvMP.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        btnInvMP.Dock = DockStyle.Top
        btnInvMP.FlatAppearance.BorderSize = 0
        btnInvMP.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        btnInvMP.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        btnInvMP.FlatStyle = FlatStyle.Flat
        btnInvMP.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnInvMP.ForeColor = Color.White
        btnInvMP.ImageAlign = ContentAlignment.MiddleLeft
        btnInvMP.Location = New Point(0, 312)
        btnInvMP.Margin = New Padding(3, 0, 3, 0)
        btnInvMP.Name = "btnInvMP"
        btnInvMP.Padding = New Padding(35, 0, 0, 0)
        btnInvMP.Size = New Size(262, 26)
        btnInvMP.TabIndex = 23
        btnInvMP.Text = "Inventario de Materia Prima"
        btnInvMP.TextAlign = ContentAlignment.MiddleLeft
        btnInvMP.TextImageRelation = TextImageRelation.ImageBeforeText
        btnInvMP.UseVisualStyleBackColor = False
        btnInvMP.Visible = False
        ' 
        ' BtnRecepMP
        ' 
        BtnRecepMP.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnRecepMP.Dock = DockStyle.Top
        BtnRecepMP.FlatAppearance.BorderSize = 0
        BtnRecepMP.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnRecepMP.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnRecepMP.FlatStyle = FlatStyle.Flat
        BtnRecepMP.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnRecepMP.ForeColor = Color.White
        BtnRecepMP.ImageAlign = ContentAlignment.MiddleLeft
        BtnRecepMP.Location = New Point(0, 286)
        BtnRecepMP.Margin = New Padding(3, 0, 3, 0)
        BtnRecepMP.Name = "BtnRecepMP"
        BtnRecepMP.Padding = New Padding(35, 0, 0, 0)
        BtnRecepMP.Size = New Size(262, 26)
        BtnRecepMP.TabIndex = 22
        BtnRecepMP.Text = "Personal Operativo"
        BtnRecepMP.TextAlign = ContentAlignment.MiddleLeft
        BtnRecepMP.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnRecepMP.UseVisualStyleBackColor = False
        ' 
        ' BtnBoms
        ' 
        BtnBoms.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnBoms.Dock = DockStyle.Top
        BtnBoms.FlatAppearance.BorderSize = 0
        BtnBoms.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnBoms.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnBoms.FlatStyle = FlatStyle.Flat
        BtnBoms.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnBoms.ForeColor = Color.White
        BtnBoms.ImageAlign = ContentAlignment.MiddleLeft
        BtnBoms.Location = New Point(0, 260)
        BtnBoms.Margin = New Padding(3, 0, 3, 0)
        BtnBoms.Name = "BtnBoms"
        BtnBoms.Padding = New Padding(35, 0, 0, 0)
        BtnBoms.Size = New Size(262, 26)
        BtnBoms.TabIndex = 21
        BtnBoms.Text = "BOMS - Exp. de Materiales"
        BtnBoms.TextAlign = ContentAlignment.MiddleLeft
        BtnBoms.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnBoms.UseVisualStyleBackColor = False
        ' 
        ' btnSecuenciaOp
        ' 
        btnSecuenciaOp.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        btnSecuenciaOp.Dock = DockStyle.Top
        btnSecuenciaOp.FlatAppearance.BorderSize = 0
        btnSecuenciaOp.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        btnSecuenciaOp.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        btnSecuenciaOp.FlatStyle = FlatStyle.Flat
        btnSecuenciaOp.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnSecuenciaOp.ForeColor = Color.White
        btnSecuenciaOp.ImageAlign = ContentAlignment.MiddleLeft
        btnSecuenciaOp.Location = New Point(0, 234)
        btnSecuenciaOp.Margin = New Padding(3, 0, 3, 0)
        btnSecuenciaOp.Name = "btnSecuenciaOp"
        btnSecuenciaOp.Padding = New Padding(35, 0, 0, 0)
        btnSecuenciaOp.Size = New Size(262, 26)
        btnSecuenciaOp.TabIndex = 20
        btnSecuenciaOp.Text = "Secuencia de Operaciones"
        btnSecuenciaOp.TextAlign = ContentAlignment.MiddleLeft
        btnSecuenciaOp.TextImageRelation = TextImageRelation.ImageBeforeText
        btnSecuenciaOp.UseVisualStyleBackColor = False
        ' 
        ' btnInspProc
        ' 
        btnInspProc.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        btnInspProc.Dock = DockStyle.Top
        btnInspProc.FlatAppearance.BorderSize = 0
        btnInspProc.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        btnInspProc.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        btnInspProc.FlatStyle = FlatStyle.Flat
        btnInspProc.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnInspProc.ForeColor = Color.White
        btnInspProc.ImageAlign = ContentAlignment.MiddleLeft
        btnInspProc.Location = New Point(0, 208)
        btnInspProc.Margin = New Padding(3, 0, 3, 0)
        btnInspProc.Name = "btnInspProc"
        btnInspProc.Padding = New Padding(35, 0, 0, 0)
        btnInspProc.Size = New Size(262, 26)
        btnInspProc.TabIndex = 19
        btnInspProc.Text = "Inspección de Procesos"
        btnInspProc.TextAlign = ContentAlignment.MiddleLeft
        btnInspProc.TextImageRelation = TextImageRelation.ImageBeforeText
        btnInspProc.UseVisualStyleBackColor = False
        ' 
        ' BtnHistoPackL
        ' 
        BtnHistoPackL.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnHistoPackL.Dock = DockStyle.Top
        BtnHistoPackL.FlatAppearance.BorderSize = 0
        BtnHistoPackL.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnHistoPackL.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnHistoPackL.FlatStyle = FlatStyle.Flat
        BtnHistoPackL.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnHistoPackL.ForeColor = Color.White
        BtnHistoPackL.ImageAlign = ContentAlignment.MiddleLeft
        BtnHistoPackL.Location = New Point(0, 182)
        BtnHistoPackL.Margin = New Padding(3, 0, 3, 0)
        BtnHistoPackL.Name = "BtnHistoPackL"
        BtnHistoPackL.Padding = New Padding(35, 0, 0, 0)
        BtnHistoPackL.Size = New Size(262, 26)
        BtnHistoPackL.TabIndex = 18
        BtnHistoPackL.Text = "Historial/Reporteo Packing L."
        BtnHistoPackL.TextAlign = ContentAlignment.MiddleLeft
        BtnHistoPackL.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnHistoPackL.UseVisualStyleBackColor = False
        ' 
        ' BtnPackingL
        ' 
        BtnPackingL.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnPackingL.Dock = DockStyle.Top
        BtnPackingL.FlatAppearance.BorderSize = 0
        BtnPackingL.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnPackingL.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnPackingL.FlatStyle = FlatStyle.Flat
        BtnPackingL.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnPackingL.ForeColor = Color.White
        BtnPackingL.ImageAlign = ContentAlignment.MiddleLeft
        BtnPackingL.Location = New Point(0, 156)
        BtnPackingL.Margin = New Padding(3, 0, 3, 0)
        BtnPackingL.Name = "BtnPackingL"
        BtnPackingL.Padding = New Padding(35, 0, 0, 0)
        BtnPackingL.Size = New Size(262, 26)
        BtnPackingL.TabIndex = 17
        BtnPackingL.Text = "Packing List"
        BtnPackingL.TextAlign = ContentAlignment.MiddleLeft
        BtnPackingL.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnPackingL.UseVisualStyleBackColor = False
        ' 
        ' BtnHistoOT
        ' 
        BtnHistoOT.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnHistoOT.Dock = DockStyle.Top
        BtnHistoOT.FlatAppearance.BorderSize = 0
        BtnHistoOT.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnHistoOT.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnHistoOT.FlatStyle = FlatStyle.Flat
        BtnHistoOT.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnHistoOT.ForeColor = Color.White
        BtnHistoOT.ImageAlign = ContentAlignment.MiddleLeft
        BtnHistoOT.Location = New Point(0, 130)
        BtnHistoOT.Margin = New Padding(3, 0, 3, 0)
        BtnHistoOT.Name = "BtnHistoOT"
        BtnHistoOT.Padding = New Padding(35, 0, 0, 0)
        BtnHistoOT.Size = New Size(262, 26)
        BtnHistoOT.TabIndex = 16
        BtnHistoOT.Text = "Historial/Reporteo OT"
        BtnHistoOT.TextAlign = ContentAlignment.MiddleLeft
        BtnHistoOT.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnHistoOT.UseVisualStyleBackColor = False
        ' 
        ' BtnOT
        ' 
        BtnOT.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnOT.Dock = DockStyle.Top
        BtnOT.FlatAppearance.BorderSize = 0
        BtnOT.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnOT.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnOT.FlatStyle = FlatStyle.Flat
        BtnOT.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnOT.ForeColor = Color.White
        BtnOT.ImageAlign = ContentAlignment.MiddleLeft
        BtnOT.Location = New Point(0, 104)
        BtnOT.Margin = New Padding(3, 0, 3, 0)
        BtnOT.Name = "BtnOT"
        BtnOT.Padding = New Padding(35, 0, 0, 0)
        BtnOT.Size = New Size(262, 26)
        BtnOT.TabIndex = 15
        BtnOT.Text = "Orden de Trabajo"
        BtnOT.TextAlign = ContentAlignment.MiddleLeft
        BtnOT.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnOT.UseVisualStyleBackColor = False
        ' 
        ' BtnManu2
        ' 
        BtnManu2.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnManu2.Dock = DockStyle.Top
        BtnManu2.FlatAppearance.BorderSize = 0
        BtnManu2.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnManu2.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnManu2.FlatStyle = FlatStyle.Flat
        BtnManu2.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnManu2.ForeColor = Color.White
        BtnManu2.ImageAlign = ContentAlignment.MiddleLeft
        BtnManu2.Location = New Point(0, 78)
        BtnManu2.Margin = New Padding(3, 0, 3, 0)
        BtnManu2.Name = "BtnManu2"
        BtnManu2.Padding = New Padding(35, 0, 0, 0)
        BtnManu2.Size = New Size(262, 26)
        BtnManu2.TabIndex = 14
        BtnManu2.Text = "- Disponible  oculto-"
        BtnManu2.TextAlign = ContentAlignment.MiddleLeft
        BtnManu2.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnManu2.UseVisualStyleBackColor = False
        BtnManu2.Visible = False
        ' 
        ' BtnHistDetOC
        ' 
        BtnHistDetOC.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnHistDetOC.Dock = DockStyle.Top
        BtnHistDetOC.FlatAppearance.BorderSize = 0
        BtnHistDetOC.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnHistDetOC.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnHistDetOC.FlatStyle = FlatStyle.Flat
        BtnHistDetOC.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnHistDetOC.ForeColor = Color.White
        BtnHistDetOC.ImageAlign = ContentAlignment.MiddleLeft
        BtnHistDetOC.Location = New Point(0, 52)
        BtnHistDetOC.Margin = New Padding(3, 0, 3, 0)
        BtnHistDetOC.Name = "BtnHistDetOC"
        BtnHistDetOC.Padding = New Padding(35, 0, 0, 0)
        BtnHistDetOC.Size = New Size(262, 26)
        BtnHistDetOC.TabIndex = 28
        BtnHistDetOC.Text = "Registros para Producción"
        BtnHistDetOC.TextAlign = ContentAlignment.MiddleLeft
        BtnHistDetOC.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnHistDetOC.UseVisualStyleBackColor = False
        ' 
        ' BtnHistOC
        ' 
        BtnHistOC.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnHistOC.Dock = DockStyle.Top
        BtnHistOC.FlatAppearance.BorderSize = 0
        BtnHistOC.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnHistOC.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnHistOC.FlatStyle = FlatStyle.Flat
        BtnHistOC.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnHistOC.ForeColor = Color.White
        BtnHistOC.ImageAlign = ContentAlignment.MiddleLeft
        BtnHistOC.Location = New Point(0, 26)
        BtnHistOC.Margin = New Padding(3, 0, 3, 0)
        BtnHistOC.Name = "BtnHistOC"
        BtnHistOC.Padding = New Padding(35, 0, 0, 0)
        BtnHistOC.Size = New Size(262, 26)
        BtnHistOC.TabIndex = 29
        BtnHistOC.Text = "Historial de OC"
        BtnHistOC.TextAlign = ContentAlignment.MiddleLeft
        BtnHistOC.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnHistOC.UseVisualStyleBackColor = False
        ' 
        ' BtnOCCliente
        ' 
        BtnOCCliente.BackColor = Color.FromArgb(CByte(94), CByte(94), CByte(98))
        BtnOCCliente.Dock = DockStyle.Top
        BtnOCCliente.FlatAppearance.BorderSize = 0
        BtnOCCliente.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnOCCliente.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnOCCliente.FlatStyle = FlatStyle.Flat
        BtnOCCliente.Font = New Font("Century Gothic", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnOCCliente.ForeColor = Color.White
        BtnOCCliente.ImageAlign = ContentAlignment.MiddleLeft
        BtnOCCliente.Location = New Point(0, 0)
        BtnOCCliente.Margin = New Padding(3, 0, 3, 0)
        BtnOCCliente.Name = "BtnOCCliente"
        BtnOCCliente.Padding = New Padding(35, 0, 0, 0)
        BtnOCCliente.Size = New Size(262, 26)
        BtnOCCliente.TabIndex = 13
        BtnOCCliente.Text = "Orden de Compra Cliente"
        BtnOCCliente.TextAlign = ContentAlignment.MiddleLeft
        BtnOCCliente.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnOCCliente.UseVisualStyleBackColor = False
        ' 
        ' BtnManufactura
        ' 
        BtnManufactura.BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        BtnManufactura.Dock = DockStyle.Top
        BtnManufactura.FlatAppearance.BorderSize = 0
        BtnManufactura.FlatAppearance.MouseDownBackColor = Color.DeepSkyBlue
        BtnManufactura.FlatAppearance.MouseOverBackColor = Color.LightSkyBlue
        BtnManufactura.FlatStyle = FlatStyle.Flat
        BtnManufactura.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnManufactura.ForeColor = Color.White
        BtnManufactura.Image = My.Resources.Resources.proyecto
        BtnManufactura.ImageAlign = ContentAlignment.MiddleLeft
        BtnManufactura.Location = New Point(0, 0)
        BtnManufactura.Name = "BtnManufactura"
        BtnManufactura.Padding = New Padding(10, 0, 0, 0)
        BtnManufactura.Size = New Size(262, 45)
        BtnManufactura.TabIndex = 12
        BtnManufactura.Text = "  Manufactura"
        BtnManufactura.TextAlign = ContentAlignment.MiddleLeft
        BtnManufactura.TextImageRelation = TextImageRelation.ImageBeforeText
        BtnManufactura.UseVisualStyleBackColor = False
        ' 
        ' FrmMain
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(104), CByte(173), CByte(251))
        ClientSize = New Size(279, 726)
        Controls.Add(PanelMenu)
        Controls.Add(PanelLogo)
        Controls.Add(PanelBarraTitulo)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FrmMain"
        StartPosition = FormStartPosition.Manual
        Text = "GARVETOR - MAIN MENU"
        PanelBarraTitulo.ResumeLayout(False)
        PanelBarraTitulo.PerformLayout()
        CType(btnMostrarMenu, ComponentModel.ISupportInitialize).EndInit()
        CType(btnOcultaMenu, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMinimizar, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCerrar, ComponentModel.ISupportInitialize).EndInit()
        PanelLogo.ResumeLayout(False)
        PanelLogo.PerformLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        PanelMenu.ResumeLayout(False)
        PanelMenu.PerformLayout()
        PanelIT.ResumeLayout(False)
        PanelMisc.ResumeLayout(False)
        PanelCAS.ResumeLayout(False)
        PanelEmpleados.ResumeLayout(False)
        PanelCxP.ResumeLayout(False)
        PanelCompras.ResumeLayout(False)
        PanelCobra.ResumeLayout(False)
        PanelFact.ResumeLayout(False)
        PanelMan.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
