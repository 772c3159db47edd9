<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.PanelCampos = New System.Windows.Forms.Panel()
        Me.RFC = New System.Windows.Forms.TextBox()
        Me.Estado = New System.Windows.Forms.TextBox()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Sucursal = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Telefono3 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Contacto3 = New System.Windows.Forms.TextBox()
        Me.Email3 = New System.Windows.Forms.TextBox()
        Me.btnBuscImg = New System.Windows.Forms.Button()
        Me.btnQuitarImg = New System.Windows.Forms.Button()
        Me.btnGuardarImg = New System.Windows.Forms.Button()
        Me.Foto = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Telefono2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Contacto2 = New System.Windows.Forms.TextBox()
        Me.Email2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Telefono1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Contacto1 = New System.Windows.Forms.TextBox()
        Me.Email1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pais = New System.Windows.Forms.TextBox()
        Me.Ciudad = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NombreComp = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Numero = New System.Windows.Forms.TextBox()
        Me.CodPos = New System.Windows.Forms.TextBox()
        Me.Colonia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Calle = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RazonSoc = New System.Windows.Forms.TextBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.bsCriterio = New System.Windows.Forms.ToolStripComboBox()
        Me.bsFiltro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.btnVerTodos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.DGVClientes = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnPatEncuesta = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PathEncuesta = New System.Windows.Forms.TextBox()
        Me.FechaProxEnc = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FechaEnc = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCampos.SuspendLayout()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.DGVClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Controls.Add(Me.Id)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1048, 30)
        Me.PanelBarraTitulo.TabIndex = 9
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = Global.RENVAREN.My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(993, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 905
        Me.btnMinimizar.TabStop = False
        '
        'Capturo
        '
        Me.Capturo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(773, 7)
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
        Me.lblEmpresa.Location = New System.Drawing.Point(3, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(69, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Clientes"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = Global.RENVAREN.My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1022, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.White
        Me.Id.Location = New System.Drawing.Point(91, 5)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(75, 20)
        Me.Id.TabIndex = 55
        '
        'PanelCampos
        '
        Me.PanelCampos.BackColor = System.Drawing.Color.White
        Me.PanelCampos.Controls.Add(Me.btnPatEncuesta)
        Me.PanelCampos.Controls.Add(Me.Label8)
        Me.PanelCampos.Controls.Add(Me.PathEncuesta)
        Me.PanelCampos.Controls.Add(Me.FechaProxEnc)
        Me.PanelCampos.Controls.Add(Me.Label17)
        Me.PanelCampos.Controls.Add(Me.FechaEnc)
        Me.PanelCampos.Controls.Add(Me.Label15)
        Me.PanelCampos.Controls.Add(Me.RFC)
        Me.PanelCampos.Controls.Add(Me.Estado)
        Me.PanelCampos.Controls.Add(Me.btnEliminar)
        Me.PanelCampos.Controls.Add(Me.btnGrabar)
        Me.PanelCampos.Controls.Add(Me.Label25)
        Me.PanelCampos.Controls.Add(Me.Sucursal)
        Me.PanelCampos.Controls.Add(Me.Label22)
        Me.PanelCampos.Controls.Add(Me.Telefono3)
        Me.PanelCampos.Controls.Add(Me.Label23)
        Me.PanelCampos.Controls.Add(Me.Label24)
        Me.PanelCampos.Controls.Add(Me.Contacto3)
        Me.PanelCampos.Controls.Add(Me.Email3)
        Me.PanelCampos.Controls.Add(Me.btnBuscImg)
        Me.PanelCampos.Controls.Add(Me.btnQuitarImg)
        Me.PanelCampos.Controls.Add(Me.btnGuardarImg)
        Me.PanelCampos.Controls.Add(Me.Foto)
        Me.PanelCampos.Controls.Add(Me.Label18)
        Me.PanelCampos.Controls.Add(Me.Telefono2)
        Me.PanelCampos.Controls.Add(Me.Label19)
        Me.PanelCampos.Controls.Add(Me.Label20)
        Me.PanelCampos.Controls.Add(Me.Contacto2)
        Me.PanelCampos.Controls.Add(Me.Email2)
        Me.PanelCampos.Controls.Add(Me.Label6)
        Me.PanelCampos.Controls.Add(Me.Telefono1)
        Me.PanelCampos.Controls.Add(Me.Label16)
        Me.PanelCampos.Controls.Add(Me.Label11)
        Me.PanelCampos.Controls.Add(Me.Contacto1)
        Me.PanelCampos.Controls.Add(Me.Email1)
        Me.PanelCampos.Controls.Add(Me.Label5)
        Me.PanelCampos.Controls.Add(Me.Label1)
        Me.PanelCampos.Controls.Add(Me.Pais)
        Me.PanelCampos.Controls.Add(Me.Ciudad)
        Me.PanelCampos.Controls.Add(Me.Label10)
        Me.PanelCampos.Controls.Add(Me.Label14)
        Me.PanelCampos.Controls.Add(Me.Label13)
        Me.PanelCampos.Controls.Add(Me.Label9)
        Me.PanelCampos.Controls.Add(Me.Label4)
        Me.PanelCampos.Controls.Add(Me.NombreComp)
        Me.PanelCampos.Controls.Add(Me.Label7)
        Me.PanelCampos.Controls.Add(Me.Numero)
        Me.PanelCampos.Controls.Add(Me.CodPos)
        Me.PanelCampos.Controls.Add(Me.Colonia)
        Me.PanelCampos.Controls.Add(Me.Label3)
        Me.PanelCampos.Controls.Add(Me.Calle)
        Me.PanelCampos.Controls.Add(Me.Label12)
        Me.PanelCampos.Controls.Add(Me.RazonSoc)
        Me.PanelCampos.Controls.Add(Me.Fecha)
        Me.PanelCampos.Controls.Add(Me.Label2)
        Me.PanelCampos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCampos.ForeColor = System.Drawing.Color.Black
        Me.PanelCampos.Location = New System.Drawing.Point(0, 30)
        Me.PanelCampos.Name = "PanelCampos"
        Me.PanelCampos.Size = New System.Drawing.Size(1048, 259)
        Me.PanelCampos.TabIndex = 10
        '
        'RFC
        '
        Me.RFC.BackColor = System.Drawing.Color.White
        Me.RFC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RFC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFC.ForeColor = System.Drawing.Color.Navy
        Me.RFC.Location = New System.Drawing.Point(295, 161)
        Me.RFC.Name = "RFC"
        Me.RFC.Size = New System.Drawing.Size(136, 21)
        Me.RFC.TabIndex = 10
        '
        'Estado
        '
        Me.Estado.BackColor = System.Drawing.Color.White
        Me.Estado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Estado.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estado.ForeColor = System.Drawing.Color.Navy
        Me.Estado.Location = New System.Drawing.Point(295, 134)
        Me.Estado.Name = "Estado"
        Me.Estado.Size = New System.Drawing.Size(136, 21)
        Me.Estado.TabIndex = 8
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.FlatAppearance.BorderSize = 0
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.White
        Me.btnEliminar.Image = Global.RENVAREN.My.Resources.Resources.Eliminar24
        Me.btnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminar.Location = New System.Drawing.Point(843, 218)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(125, 32)
        Me.btnEliminar.TabIndex = 24
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnGrabar
        '
        Me.btnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.btnGrabar.Enabled = False
        Me.btnGrabar.FlatAppearance.BorderSize = 0
        Me.btnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrabar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrabar.ForeColor = System.Drawing.Color.White
        Me.btnGrabar.Image = Global.RENVAREN.My.Resources.Resources.Guardar24
        Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrabar.Location = New System.Drawing.Point(843, 179)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(125, 32)
        Me.btnGrabar.TabIndex = 20
        Me.btnGrabar.Text = "Guardar"
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(11, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Sucursal:"
        '
        'Sucursal
        '
        Me.Sucursal.BackColor = System.Drawing.Color.White
        Me.Sucursal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sucursal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sucursal.ForeColor = System.Drawing.Color.Navy
        Me.Sucursal.Location = New System.Drawing.Point(104, 12)
        Me.Sucursal.Name = "Sucursal"
        Me.Sucursal.Size = New System.Drawing.Size(163, 21)
        Me.Sucursal.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(452, 185)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 17)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Telefono 3:"
        '
        'Telefono3
        '
        Me.Telefono3.BackColor = System.Drawing.Color.White
        Me.Telefono3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Telefono3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telefono3.ForeColor = System.Drawing.Color.Navy
        Me.Telefono3.Location = New System.Drawing.Point(532, 184)
        Me.Telefono3.Name = "Telefono3"
        Me.Telefono3.Size = New System.Drawing.Size(222, 21)
        Me.Telefono3.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(452, 161)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(79, 17)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "Contacto 3:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(452, 209)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 17)
        Me.Label24.TabIndex = 102
        Me.Label24.Text = "E - Mail:"
        '
        'Contacto3
        '
        Me.Contacto3.BackColor = System.Drawing.Color.White
        Me.Contacto3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Contacto3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacto3.ForeColor = System.Drawing.Color.Navy
        Me.Contacto3.Location = New System.Drawing.Point(532, 160)
        Me.Contacto3.Name = "Contacto3"
        Me.Contacto3.Size = New System.Drawing.Size(222, 21)
        Me.Contacto3.TabIndex = 17
        '
        'Email3
        '
        Me.Email3.BackColor = System.Drawing.Color.White
        Me.Email3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Email3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email3.ForeColor = System.Drawing.Color.Navy
        Me.Email3.Location = New System.Drawing.Point(532, 208)
        Me.Email3.Name = "Email3"
        Me.Email3.Size = New System.Drawing.Size(222, 21)
        Me.Email3.TabIndex = 19
        '
        'btnBuscImg
        '
        Me.btnBuscImg.Image = Global.RENVAREN.My.Resources.Resources.Buscar15
        Me.btnBuscImg.Location = New System.Drawing.Point(980, 76)
        Me.btnBuscImg.Name = "btnBuscImg"
        Me.btnBuscImg.Size = New System.Drawing.Size(30, 28)
        Me.btnBuscImg.TabIndex = 21
        Me.btnBuscImg.UseVisualStyleBackColor = True
        '
        'btnQuitarImg
        '
        Me.btnQuitarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnQuitarImg.Image = Global.RENVAREN.My.Resources.Resources.Erease15
        Me.btnQuitarImg.Location = New System.Drawing.Point(980, 138)
        Me.btnQuitarImg.Name = "btnQuitarImg"
        Me.btnQuitarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnQuitarImg.TabIndex = 23
        Me.btnQuitarImg.UseVisualStyleBackColor = True
        '
        'btnGuardarImg
        '
        Me.btnGuardarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGuardarImg.Image = Global.RENVAREN.My.Resources.Resources.Guardar15
        Me.btnGuardarImg.Location = New System.Drawing.Point(980, 107)
        Me.btnGuardarImg.Name = "btnGuardarImg"
        Me.btnGuardarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnGuardarImg.TabIndex = 22
        Me.btnGuardarImg.UseVisualStyleBackColor = True
        '
        'Foto
        '
        Me.Foto.BackColor = System.Drawing.Color.Transparent
        Me.Foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Foto.Image = Global.RENVAREN.My.Resources.Resources.sin_fotos
        Me.Foto.Location = New System.Drawing.Point(835, 13)
        Me.Foto.Margin = New System.Windows.Forms.Padding(0)
        Me.Foto.Name = "Foto"
        Me.Foto.Size = New System.Drawing.Size(141, 151)
        Me.Foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Foto.TabIndex = 98
        Me.Foto.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(452, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 17)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "Telefono 2:"
        '
        'Telefono2
        '
        Me.Telefono2.BackColor = System.Drawing.Color.White
        Me.Telefono2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Telefono2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telefono2.ForeColor = System.Drawing.Color.Navy
        Me.Telefono2.Location = New System.Drawing.Point(532, 111)
        Me.Telefono2.Name = "Telefono2"
        Me.Telefono2.Size = New System.Drawing.Size(222, 21)
        Me.Telefono2.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(452, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 17)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Contacto 2:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(452, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 17)
        Me.Label20.TabIndex = 90
        Me.Label20.Text = "E - Mail:"
        '
        'Contacto2
        '
        Me.Contacto2.BackColor = System.Drawing.Color.White
        Me.Contacto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Contacto2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacto2.ForeColor = System.Drawing.Color.Navy
        Me.Contacto2.Location = New System.Drawing.Point(532, 87)
        Me.Contacto2.Name = "Contacto2"
        Me.Contacto2.Size = New System.Drawing.Size(222, 21)
        Me.Contacto2.TabIndex = 14
        '
        'Email2
        '
        Me.Email2.BackColor = System.Drawing.Color.White
        Me.Email2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Email2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email2.ForeColor = System.Drawing.Color.Navy
        Me.Email2.Location = New System.Drawing.Point(532, 135)
        Me.Email2.Name = "Email2"
        Me.Email2.Size = New System.Drawing.Size(222, 21)
        Me.Email2.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(452, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 17)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "Telefono 1:"
        '
        'Telefono1
        '
        Me.Telefono1.BackColor = System.Drawing.Color.White
        Me.Telefono1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Telefono1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telefono1.ForeColor = System.Drawing.Color.Navy
        Me.Telefono1.Location = New System.Drawing.Point(532, 38)
        Me.Telefono1.Name = "Telefono1"
        Me.Telefono1.Size = New System.Drawing.Size(222, 21)
        Me.Telefono1.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(452, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 17)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "Contacto 1:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(452, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 17)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "E - Mail:"
        '
        'Contacto1
        '
        Me.Contacto1.BackColor = System.Drawing.Color.White
        Me.Contacto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Contacto1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacto1.ForeColor = System.Drawing.Color.Navy
        Me.Contacto1.Location = New System.Drawing.Point(532, 14)
        Me.Contacto1.Name = "Contacto1"
        Me.Contacto1.Size = New System.Drawing.Size(222, 21)
        Me.Contacto1.TabIndex = 11
        '
        'Email1
        '
        Me.Email1.BackColor = System.Drawing.Color.White
        Me.Email1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Email1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email1.ForeColor = System.Drawing.Color.Navy
        Me.Email1.Location = New System.Drawing.Point(532, 62)
        Me.Email1.Name = "Email1"
        Me.Email1.Size = New System.Drawing.Size(222, 21)
        Me.Email1.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(261, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "RFC:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(244, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Estado:"
        '
        'Pais
        '
        Me.Pais.BackColor = System.Drawing.Color.White
        Me.Pais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pais.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pais.ForeColor = System.Drawing.Color.Navy
        Me.Pais.Location = New System.Drawing.Point(104, 159)
        Me.Pais.Name = "Pais"
        Me.Pais.Size = New System.Drawing.Size(136, 21)
        Me.Pais.TabIndex = 9
        '
        'Ciudad
        '
        Me.Ciudad.BackColor = System.Drawing.Color.White
        Me.Ciudad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ciudad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ciudad.ForeColor = System.Drawing.Color.Navy
        Me.Ciudad.Location = New System.Drawing.Point(104, 134)
        Me.Ciudad.Name = "Ciudad"
        Me.Ciudad.Size = New System.Drawing.Size(136, 21)
        Me.Ciudad.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(11, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 17)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Nombre Com.:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(11, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 17)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Pais:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(323, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 17)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Num.:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(327, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 17)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "C.P.:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Colonia:"
        '
        'NombreComp
        '
        Me.NombreComp.BackColor = System.Drawing.Color.White
        Me.NombreComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NombreComp.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreComp.ForeColor = System.Drawing.Color.Navy
        Me.NombreComp.Location = New System.Drawing.Point(104, 37)
        Me.NombreComp.Name = "NombreComp"
        Me.NombreComp.Size = New System.Drawing.Size(328, 21)
        Me.NombreComp.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(11, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 17)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Ciudad:"
        '
        'Numero
        '
        Me.Numero.BackColor = System.Drawing.Color.White
        Me.Numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numero.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Numero.ForeColor = System.Drawing.Color.Navy
        Me.Numero.Location = New System.Drawing.Point(366, 85)
        Me.Numero.Name = "Numero"
        Me.Numero.Size = New System.Drawing.Size(65, 21)
        Me.Numero.TabIndex = 4
        '
        'CodPos
        '
        Me.CodPos.BackColor = System.Drawing.Color.White
        Me.CodPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodPos.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodPos.ForeColor = System.Drawing.Color.Navy
        Me.CodPos.Location = New System.Drawing.Point(366, 109)
        Me.CodPos.Name = "CodPos"
        Me.CodPos.Size = New System.Drawing.Size(65, 21)
        Me.CodPos.TabIndex = 6
        '
        'Colonia
        '
        Me.Colonia.BackColor = System.Drawing.Color.White
        Me.Colonia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colonia.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonia.ForeColor = System.Drawing.Color.Navy
        Me.Colonia.Location = New System.Drawing.Point(104, 109)
        Me.Colonia.Name = "Colonia"
        Me.Colonia.Size = New System.Drawing.Size(213, 21)
        Me.Colonia.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Calle:"
        '
        'Calle
        '
        Me.Calle.BackColor = System.Drawing.Color.White
        Me.Calle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Calle.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calle.ForeColor = System.Drawing.Color.Navy
        Me.Calle.Location = New System.Drawing.Point(104, 85)
        Me.Calle.Name = "Calle"
        Me.Calle.Size = New System.Drawing.Size(213, 21)
        Me.Calle.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(11, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 17)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "Razon Social:"
        '
        'RazonSoc
        '
        Me.RazonSoc.BackColor = System.Drawing.Color.White
        Me.RazonSoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RazonSoc.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RazonSoc.ForeColor = System.Drawing.Color.Navy
        Me.RazonSoc.Location = New System.Drawing.Point(104, 61)
        Me.RazonSoc.Name = "RazonSoc"
        Me.RazonSoc.Size = New System.Drawing.Size(327, 21)
        Me.RazonSoc.TabIndex = 2
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(353, 12)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(78, 21)
        Me.Fecha.TabIndex = 45
        Me.Fecha.Value = New Date(2022, 5, 2, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(273, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 17)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Fecha Alta:"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BackColor = System.Drawing.Color.White
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.bsCriterio, Me.bsFiltro, Me.ToolStripSeparator1, Me.ToolStripLabel5, Me.btnVerTodos, Me.ToolStripLabel6, Me.btnImprimir, Me.ToolStripLabel2, Me.btnEditar, Me.ToolStripLabel3, Me.btnNuevo})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 689)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(1048, 31)
        Me.BindingNavigator1.TabIndex = 12
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorCountItem.ForeColor = System.Drawing.Color.White
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 28)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 28)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 28)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 31)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 28)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 28)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(83, 28)
        Me.ToolStripLabel1.Text = "   Búsquedas:"
        '
        'bsCriterio
        '
        Me.bsCriterio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsCriterio.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.bsCriterio.Name = "bsCriterio"
        Me.bsCriterio.Size = New System.Drawing.Size(121, 31)
        '
        'bsFiltro
        '
        Me.bsFiltro.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsFiltro.Name = "bsFiltro"
        Me.bsFiltro.Size = New System.Drawing.Size(300, 31)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolStripLabel5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(23, 28)
        Me.ToolStripLabel5.Text = "     "
        '
        'btnVerTodos
        '
        Me.btnVerTodos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVerTodos.Image = Global.RENVAREN.My.Resources.Resources.Grid24
        Me.btnVerTodos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnVerTodos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerTodos.Name = "btnVerTodos"
        Me.btnVerTodos.Size = New System.Drawing.Size(28, 28)
        Me.btnVerTodos.Text = "Ver todos los registros..."
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(17, 28)
        Me.ToolStripLabel6.Text = "   "
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = Global.RENVAREN.My.Resources.Resources.Print24
        Me.btnImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(28, 28)
        Me.btnImprimir.Text = "Imprimir listado..."
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(17, 28)
        Me.ToolStripLabel2.Text = "   "
        '
        'btnEditar
        '
        Me.btnEditar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEditar.Image = Global.RENVAREN.My.Resources.Resources.Edit24
        Me.btnEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(28, 28)
        Me.btnEditar.Text = "Editar registro..."
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(17, 28)
        Me.ToolStripLabel3.Text = "   "
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNuevo.Image = Global.RENVAREN.My.Resources.Resources.New24
        Me.btnNuevo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(130, 28)
        Me.btnNuevo.Text = "Nuevo registro..."
        '
        'DGVClientes
        '
        Me.DGVClientes.AllowUserToAddRows = False
        Me.DGVClientes.AllowUserToDeleteRows = False
        Me.DGVClientes.AllowUserToOrderColumns = True
        Me.DGVClientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVClientes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGVClientes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGVClientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVClientes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVClientes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVClientes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVClientes.ColumnHeadersHeight = 30
        Me.DGVClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVClientes.EnableHeadersVisualStyles = False
        Me.DGVClientes.GridColor = System.Drawing.Color.Silver
        Me.DGVClientes.Location = New System.Drawing.Point(0, 289)
        Me.DGVClientes.Name = "DGVClientes"
        Me.DGVClientes.ReadOnly = True
        Me.DGVClientes.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVClientes.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVClientes.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.DGVClientes.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVClientes.Size = New System.Drawing.Size(1048, 400)
        Me.DGVClientes.TabIndex = 13
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnPatEncuesta
        '
        Me.btnPatEncuesta.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPatEncuesta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPatEncuesta.FlatAppearance.BorderSize = 0
        Me.btnPatEncuesta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPatEncuesta.Font = New System.Drawing.Font("Century Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPatEncuesta.ForeColor = System.Drawing.Color.White
        Me.btnPatEncuesta.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPatEncuesta.Location = New System.Drawing.Point(403, 203)
        Me.btnPatEncuesta.Name = "btnPatEncuesta"
        Me.btnPatEncuesta.Size = New System.Drawing.Size(28, 21)
        Me.btnPatEncuesta.TabIndex = 141
        Me.btnPatEncuesta.Text = "..."
        Me.btnPatEncuesta.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 34)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Encuesta de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "satisfacción:"
        '
        'PathEncuesta
        '
        Me.PathEncuesta.BackColor = System.Drawing.Color.White
        Me.PathEncuesta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PathEncuesta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathEncuesta.ForeColor = System.Drawing.Color.Black
        Me.PathEncuesta.Location = New System.Drawing.Point(104, 203)
        Me.PathEncuesta.Name = "PathEncuesta"
        Me.PathEncuesta.ReadOnly = True
        Me.PathEncuesta.Size = New System.Drawing.Size(293, 21)
        Me.PathEncuesta.TabIndex = 140
        Me.PathEncuesta.Tag = "Archivo .PDF de la Factura"
        '
        'FechaProxEnc
        '
        Me.FechaProxEnc.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaProxEnc.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaProxEnc.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.FechaProxEnc.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.FechaProxEnc.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaProxEnc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaProxEnc.Location = New System.Drawing.Point(319, 229)
        Me.FechaProxEnc.Name = "FechaProxEnc"
        Me.FechaProxEnc.Size = New System.Drawing.Size(78, 21)
        Me.FechaProxEnc.TabIndex = 136
        Me.FechaProxEnc.Value = New Date(2022, 5, 2, 0, 0, 0, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(210, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 17)
        Me.Label17.TabIndex = 138
        Me.Label17.Text = "Fecha Prox. Enc.:"
        '
        'FechaEnc
        '
        Me.FechaEnc.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEnc.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaEnc.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.FechaEnc.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.FechaEnc.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEnc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaEnc.Location = New System.Drawing.Point(104, 229)
        Me.FechaEnc.Name = "FechaEnc"
        Me.FechaEnc.Size = New System.Drawing.Size(78, 21)
        Me.FechaEnc.TabIndex = 137
        Me.FechaEnc.Value = New Date(2022, 5, 2, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(9, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 17)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "Fecha Enc.:"
        '
        'FrmClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 720)
        Me.Controls.Add(Me.DGVClientes)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.PanelCampos)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogo de Clientes"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCampos.ResumeLayout(False)
        Me.PanelCampos.PerformLayout()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.DGVClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents Capturo As TextBox
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents PanelCampos As Panel
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents bsFiltro As ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents btnVerTodos As ToolStripButton
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents btnNuevo As ToolStripButton
    Friend WithEvents Label18 As Label
    Friend WithEvents Telefono2 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Contacto2 As TextBox
    Friend WithEvents Email2 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Telefono1 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Contacto1 As TextBox
    Friend WithEvents Email1 As TextBox
    Friend WithEvents RFC As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Estado As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Pais As TextBox
    Friend WithEvents Ciudad As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents NombreComp As TextBox
    Friend WithEvents Id As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Numero As TextBox
    Friend WithEvents CodPos As TextBox
    Friend WithEvents Colonia As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Calle As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents RazonSoc As TextBox
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DGVClientes As DataGridView
    Friend WithEvents Label25 As Label
    Friend WithEvents Sucursal As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Telefono3 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Contacto3 As TextBox
    Friend WithEvents Email3 As TextBox
    Friend WithEvents btnBuscImg As Button
    Friend WithEvents btnQuitarImg As Button
    Friend WithEvents btnGuardarImg As Button
    Friend WithEvents Foto As PictureBox
    Friend WithEvents btnEliminar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents bsCriterio As ToolStripComboBox
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnImprimir As ToolStripButton
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents btnEditar As ToolStripButton
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents btnPatEncuesta As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents PathEncuesta As TextBox
    Friend WithEvents FechaProxEnc As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents FechaEnc As DateTimePicker
    Friend WithEvents Label15 As Label
End Class
