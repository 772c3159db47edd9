<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProductos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProductos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnGrande = New System.Windows.Forms.Button()
        Me.PDF = New AxAcroPDFLib.AxAcroPDF()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.btnCatTipoProd = New System.Windows.Forms.PictureBox()
        Me.btnCatTipoMaterial = New System.Windows.Forms.PictureBox()
        Me.btnCatUDMMP = New System.Windows.Forms.PictureBox()
        Me.btnCatUDM = New System.Windows.Forms.PictureBox()
        Me.btnPathDibujo = New System.Windows.Forms.PictureBox()
        Me.MonedaMP = New System.Windows.Forms.ComboBox()
        Me.MonedaPro = New System.Windows.Forms.ComboBox()
        Me.TipoProducto = New System.Windows.Forms.ComboBox()
        Me.UDMMP = New System.Windows.Forms.ComboBox()
        Me.UDM = New System.Windows.Forms.ComboBox()
        Me.Cliente = New System.Windows.Forms.ComboBox()
        Me.NoParteMP = New System.Windows.Forms.ComboBox()
        Me.TipoMaterialMP = New System.Windows.Forms.ComboBox()
        Me.Clasificacion = New System.Windows.Forms.ComboBox()
        Me.Fecha = New System.Windows.Forms.MaskedTextBox()
        Me.DescripcionMP = New System.Windows.Forms.TextBox()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.NoParte = New System.Windows.Forms.TextBox()
        Me.Dibujo = New System.Windows.Forms.TextBox()
        Me.Rendimiento = New System.Windows.Forms.TextBox()
        Me.MedMP = New System.Windows.Forms.TextBox()
        Me.CostoMP = New System.Windows.Forms.TextBox()
        Me.Costo = New System.Windows.Forms.TextBox()
        Me.Revision = New System.Windows.Forms.TextBox()
        Me.Peso = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.BtnEditar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatTipoProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatTipoMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatUDMMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCatUDM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPathDibujo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(970, 30)
        Me.PanelBarraTitulo.TabIndex = 9
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(915, 2)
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
        Me.Capturo.Location = New System.Drawing.Point(707, 8)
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
        Me.lblEmpresa.Size = New System.Drawing.Size(84, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "Productos"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(944, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnGrande)
        Me.Panel2.Controls.Add(Me.PDF)
        Me.Panel2.Controls.Add(Me.btnEliminar)
        Me.Panel2.Controls.Add(Me.btnGrabar)
        Me.Panel2.Controls.Add(Me.btnCatTipoProd)
        Me.Panel2.Controls.Add(Me.btnCatTipoMaterial)
        Me.Panel2.Controls.Add(Me.btnCatUDMMP)
        Me.Panel2.Controls.Add(Me.btnCatUDM)
        Me.Panel2.Controls.Add(Me.btnPathDibujo)
        Me.Panel2.Controls.Add(Me.MonedaMP)
        Me.Panel2.Controls.Add(Me.MonedaPro)
        Me.Panel2.Controls.Add(Me.TipoProducto)
        Me.Panel2.Controls.Add(Me.UDMMP)
        Me.Panel2.Controls.Add(Me.UDM)
        Me.Panel2.Controls.Add(Me.Cliente)
        Me.Panel2.Controls.Add(Me.NoParteMP)
        Me.Panel2.Controls.Add(Me.TipoMaterialMP)
        Me.Panel2.Controls.Add(Me.Clasificacion)
        Me.Panel2.Controls.Add(Me.Fecha)
        Me.Panel2.Controls.Add(Me.DescripcionMP)
        Me.Panel2.Controls.Add(Me.Descripcion)
        Me.Panel2.Controls.Add(Me.NoParte)
        Me.Panel2.Controls.Add(Me.Dibujo)
        Me.Panel2.Controls.Add(Me.Rendimiento)
        Me.Panel2.Controls.Add(Me.MedMP)
        Me.Panel2.Controls.Add(Me.CostoMP)
        Me.Panel2.Controls.Add(Me.Costo)
        Me.Panel2.Controls.Add(Me.Revision)
        Me.Panel2.Controls.Add(Me.Peso)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Id)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(970, 270)
        Me.Panel2.TabIndex = 3
        '
        'btnGrande
        '
        Me.btnGrande.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnGrande.FlatAppearance.BorderSize = 0
        Me.btnGrande.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrande.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrande.ForeColor = System.Drawing.Color.White
        Me.btnGrande.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrande.Location = New System.Drawing.Point(875, 8)
        Me.btnGrande.Name = "btnGrande"
        Me.btnGrande.Size = New System.Drawing.Size(57, 25)
        Me.btnGrande.TabIndex = 870
        Me.btnGrande.Text = "Open..."
        Me.btnGrande.UseVisualStyleBackColor = False
        '
        'PDF
        '
        Me.PDF.Enabled = True
        Me.PDF.Location = New System.Drawing.Point(757, 7)
        Me.PDF.Name = "PDF"
        Me.PDF.OcxState = CType(resources.GetObject("PDF.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDF.Size = New System.Drawing.Size(192, 201)
        Me.PDF.TabIndex = 796
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.FlatAppearance.BorderSize = 0
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.White
        Me.btnEliminar.Location = New System.Drawing.Point(861, 231)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(74, 24)
        Me.btnEliminar.TabIndex = 22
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
        Me.btnGrabar.Location = New System.Drawing.Point(778, 231)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(74, 24)
        Me.btnGrabar.TabIndex = 21
        Me.btnGrabar.Text = "Guardar"
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'btnCatTipoProd
        '
        Me.btnCatTipoProd.Image = My.Resources.Resources.Cat24
        Me.btnCatTipoProd.Location = New System.Drawing.Point(714, 89)
        Me.btnCatTipoProd.Name = "btnCatTipoProd"
        Me.btnCatTipoProd.Size = New System.Drawing.Size(20, 19)
        Me.btnCatTipoProd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatTipoProd.TabIndex = 792
        Me.btnCatTipoProd.TabStop = False
        Me.btnCatTipoProd.Tag = "TipoProducto"
        '
        'btnCatTipoMaterial
        '
        Me.btnCatTipoMaterial.Image = My.Resources.Resources.Cat24
        Me.btnCatTipoMaterial.Location = New System.Drawing.Point(454, 190)
        Me.btnCatTipoMaterial.Name = "btnCatTipoMaterial"
        Me.btnCatTipoMaterial.Size = New System.Drawing.Size(20, 19)
        Me.btnCatTipoMaterial.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatTipoMaterial.TabIndex = 791
        Me.btnCatTipoMaterial.TabStop = False
        Me.btnCatTipoMaterial.Tag = "TipoMaterial"
        '
        'btnCatUDMMP
        '
        Me.btnCatUDMMP.Image = My.Resources.Resources.Cat24
        Me.btnCatUDMMP.Location = New System.Drawing.Point(199, 242)
        Me.btnCatUDMMP.Name = "btnCatUDMMP"
        Me.btnCatUDMMP.Size = New System.Drawing.Size(20, 19)
        Me.btnCatUDMMP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatUDMMP.TabIndex = 791
        Me.btnCatUDMMP.TabStop = False
        Me.btnCatUDMMP.Tag = "UDM"
        '
        'btnCatUDM
        '
        Me.btnCatUDM.Image = My.Resources.Resources.Cat24
        Me.btnCatUDM.Location = New System.Drawing.Point(714, 34)
        Me.btnCatUDM.Name = "btnCatUDM"
        Me.btnCatUDM.Size = New System.Drawing.Size(20, 19)
        Me.btnCatUDM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCatUDM.TabIndex = 791
        Me.btnCatUDM.TabStop = False
        Me.btnCatUDM.Tag = "UDM"
        '
        'btnPathDibujo
        '
        Me.btnPathDibujo.Image = My.Resources.Resources.Buscar24
        Me.btnPathDibujo.Location = New System.Drawing.Point(450, 113)
        Me.btnPathDibujo.Name = "btnPathDibujo"
        Me.btnPathDibujo.Size = New System.Drawing.Size(20, 19)
        Me.btnPathDibujo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnPathDibujo.TabIndex = 790
        Me.btnPathDibujo.TabStop = False
        '
        'MonedaMP
        '
        Me.MonedaMP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MonedaMP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MonedaMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonedaMP.FormattingEnabled = True
        Me.MonedaMP.Items.AddRange(New Object() {"PESOS", "DOLARES"})
        Me.MonedaMP.Location = New System.Drawing.Point(611, 240)
        Me.MonedaMP.Name = "MonedaMP"
        Me.MonedaMP.Size = New System.Drawing.Size(96, 24)
        Me.MonedaMP.TabIndex = 20
        Me.MonedaMP.Tag = "Móneda MP"
        '
        'MonedaPro
        '
        Me.MonedaPro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MonedaPro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MonedaPro.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonedaPro.FormattingEnabled = True
        Me.MonedaPro.Items.AddRange(New Object() {"PESOS", "DOLARES"})
        Me.MonedaPro.Location = New System.Drawing.Point(611, 138)
        Me.MonedaPro.Name = "MonedaPro"
        Me.MonedaPro.Size = New System.Drawing.Size(97, 24)
        Me.MonedaPro.TabIndex = 12
        Me.MonedaPro.Tag = "Móneda Prod."
        '
        'TipoProducto
        '
        Me.TipoProducto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TipoProducto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TipoProducto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoProducto.FormattingEnabled = True
        Me.TipoProducto.Location = New System.Drawing.Point(611, 85)
        Me.TipoProducto.Name = "TipoProducto"
        Me.TipoProducto.Size = New System.Drawing.Size(97, 24)
        Me.TipoProducto.TabIndex = 10
        Me.TipoProducto.Tag = "Tipo de Producto"
        '
        'UDMMP
        '
        Me.UDMMP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UDMMP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UDMMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDMMP.FormattingEnabled = True
        Me.UDMMP.Location = New System.Drawing.Point(97, 240)
        Me.UDMMP.Name = "UDMMP"
        Me.UDMMP.Size = New System.Drawing.Size(96, 24)
        Me.UDMMP.TabIndex = 16
        Me.UDMMP.Tag = "Unida de Medida de Materia Prima"
        '
        'UDM
        '
        Me.UDM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UDM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UDM.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDM.FormattingEnabled = True
        Me.UDM.Location = New System.Drawing.Point(611, 32)
        Me.UDM.Name = "UDM"
        Me.UDM.Size = New System.Drawing.Size(97, 24)
        Me.UDM.TabIndex = 8
        Me.UDM.Tag = "Unidad de Medida"
        '
        'Cliente
        '
        Me.Cliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.FormattingEnabled = True
        Me.Cliente.Location = New System.Drawing.Point(97, 85)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(376, 24)
        Me.Cliente.TabIndex = 5
        Me.Cliente.Tag = "Cliente"
        '
        'NoParteMP
        '
        Me.NoParteMP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.NoParteMP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.NoParteMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoParteMP.FormattingEnabled = True
        Me.NoParteMP.Location = New System.Drawing.Point(97, 188)
        Me.NoParteMP.Name = "NoParteMP"
        Me.NoParteMP.Size = New System.Drawing.Size(165, 24)
        Me.NoParteMP.TabIndex = 13
        Me.NoParteMP.Tag = "Tipo de material de Materia Prima"
        '
        'TipoMaterialMP
        '
        Me.TipoMaterialMP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TipoMaterialMP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TipoMaterialMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoMaterialMP.FormattingEnabled = True
        Me.TipoMaterialMP.Items.AddRange(New Object() {"PROD. PRINCIPAL", "SUB-ENSAMBLE", "MATERIA PRIMA"})
        Me.TipoMaterialMP.Location = New System.Drawing.Point(354, 188)
        Me.TipoMaterialMP.Name = "TipoMaterialMP"
        Me.TipoMaterialMP.Size = New System.Drawing.Size(94, 24)
        Me.TipoMaterialMP.TabIndex = 14
        Me.TipoMaterialMP.Tag = "Tipo de material de Materia Prima"
        '
        'Clasificacion
        '
        Me.Clasificacion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Clasificacion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Clasificacion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clasificacion.FormattingEnabled = True
        Me.Clasificacion.Items.AddRange(New Object() {"EMPAQUE", "MATERIA PRIMA", "PROD. PRINCIPAL", "SUB-ENSAMBLE"})
        Me.Clasificacion.Location = New System.Drawing.Point(358, 32)
        Me.Clasificacion.Name = "Clasificacion"
        Me.Clasificacion.Size = New System.Drawing.Size(116, 24)
        Me.Clasificacion.TabIndex = 3
        Me.Clasificacion.Tag = "Clasificación"
        '
        'Fecha
        '
        Me.Fecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fecha.Location = New System.Drawing.Point(385, 7)
        Me.Fecha.Mask = "00/00/0000"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Size = New System.Drawing.Size(89, 20)
        Me.Fecha.TabIndex = 1
        Me.Fecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Fecha.ValidatingType = GetType(Date)
        '
        'DescripcionMP
        '
        Me.DescripcionMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescripcionMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescripcionMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.DescripcionMP.Location = New System.Drawing.Point(97, 215)
        Me.DescripcionMP.Name = "DescripcionMP"
        Me.DescripcionMP.Size = New System.Drawing.Size(377, 21)
        Me.DescripcionMP.TabIndex = 15
        Me.DescripcionMP.Tag = "Descripcion de Materia Prima"
        '
        'Descripcion
        '
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Descripcion.Location = New System.Drawing.Point(97, 60)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(377, 21)
        Me.Descripcion.TabIndex = 4
        Me.Descripcion.Tag = "Descripción"
        '
        'NoParte
        '
        Me.NoParte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoParte.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoParte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.NoParte.Location = New System.Drawing.Point(97, 32)
        Me.NoParte.Name = "NoParte"
        Me.NoParte.Size = New System.Drawing.Size(165, 21)
        Me.NoParte.TabIndex = 2
        Me.NoParte.Tag = "No de Parte"
        '
        'Dibujo
        '
        Me.Dibujo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dibujo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dibujo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Dibujo.Location = New System.Drawing.Point(97, 113)
        Me.Dibujo.Name = "Dibujo"
        Me.Dibujo.ReadOnly = True
        Me.Dibujo.Size = New System.Drawing.Size(347, 21)
        Me.Dibujo.TabIndex = 6
        Me.Dibujo.Tag = "Path Dibujo"
        '
        'Rendimiento
        '
        Me.Rendimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rendimiento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rendimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Rendimiento.Location = New System.Drawing.Point(611, 215)
        Me.Rendimiento.Name = "Rendimiento"
        Me.Rendimiento.Size = New System.Drawing.Size(96, 21)
        Me.Rendimiento.TabIndex = 19
        Me.Rendimiento.Tag = "Rendimiento"
        Me.Rendimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MedMP
        '
        Me.MedMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MedMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MedMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.MedMP.Location = New System.Drawing.Point(611, 188)
        Me.MedMP.Name = "MedMP"
        Me.MedMP.Size = New System.Drawing.Size(96, 21)
        Me.MedMP.TabIndex = 18
        Me.MedMP.Tag = "Diam./Long./Meds.:"
        Me.MedMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CostoMP
        '
        Me.CostoMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CostoMP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostoMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.CostoMP.Location = New System.Drawing.Point(378, 240)
        Me.CostoMP.Name = "CostoMP"
        Me.CostoMP.Size = New System.Drawing.Size(96, 21)
        Me.CostoMP.TabIndex = 17
        Me.CostoMP.Tag = "Costo MP"
        Me.CostoMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Costo
        '
        Me.Costo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Costo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Costo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Costo.Location = New System.Drawing.Point(611, 113)
        Me.Costo.Name = "Costo"
        Me.Costo.Size = New System.Drawing.Size(97, 21)
        Me.Costo.TabIndex = 11
        Me.Costo.Tag = "Costo"
        Me.Costo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Revision
        '
        Me.Revision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Revision.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Revision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Revision.Location = New System.Drawing.Point(97, 138)
        Me.Revision.Name = "Revision"
        Me.Revision.Size = New System.Drawing.Size(66, 21)
        Me.Revision.TabIndex = 7
        Me.Revision.Tag = "Revisión"
        '
        'Peso
        '
        Me.Peso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Peso.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Peso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Peso.Location = New System.Drawing.Point(611, 60)
        Me.Peso.Name = "Peso"
        Me.Peso.Size = New System.Drawing.Size(97, 21)
        Me.Peso.TabIndex = 9
        Me.Peso.Tag = "Peso en Libras"
        Me.Peso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 17)
        Me.Label18.TabIndex = 755
        Me.Label18.Text = "Descripción:"
        '
        'Id
        '
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Id.Location = New System.Drawing.Point(97, 7)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(73, 21)
        Me.Id.TabIndex = 0
        Me.Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 17)
        Me.Label14.TabIndex = 755
        Me.Label14.Text = "Descripción:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 17)
        Me.Label5.TabIndex = 757
        Me.Label5.Text = "No. de Parte:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 756
        Me.Label2.Text = "Fecha alta/mod.:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 17)
        Me.Label13.TabIndex = 757
        Me.Label13.Text = "No. de Parte:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 17)
        Me.Label7.TabIndex = 761
        Me.Label7.Text = "U.  de M.:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 17)
        Me.Label16.TabIndex = 759
        Me.Label16.Text = "Path dibujo:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(540, 245)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 17)
        Me.Label22.TabIndex = 769
        Me.Label22.Text = "Móneda:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(499, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 17)
        Me.Label17.TabIndex = 761
        Me.Label17.Text = "Unidad de Med.:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(541, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 17)
        Me.Label21.TabIndex = 769
        Me.Label21.Text = "Móneda:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(484, 217)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 17)
        Me.Label19.TabIndex = 764
        Me.Label19.Text = "Rendimiento:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(499, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 17)
        Me.Label9.TabIndex = 769
        Me.Label9.Text = "Tipo de Producto:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(298, 242)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 17)
        Me.Label20.TabIndex = 766
        Me.Label20.Text = "Costo M. P.:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(485, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 17)
        Me.Label12.TabIndex = 764
        Me.Label12.Text = "Diam./Long./Meds.:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(556, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 17)
        Me.Label15.TabIndex = 766
        Me.Label15.Text = "Costo:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(13, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(713, 16)
        Me.Label11.TabIndex = 765
        Me.Label11.Text = "=======================================     M A T E R I A   P R I M A     ======================================="
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 17)
        Me.Label10.TabIndex = 766
        Me.Label10.Text = "Revisión:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 17)
        Me.Label6.TabIndex = 767
        Me.Label6.Text = "Cliente:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(265, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 770
        Me.Label4.Text = "Tipo Material:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(499, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 17)
        Me.Label8.TabIndex = 768
        Me.Label8.Text = "Peso en Libras:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(271, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 770
        Me.Label3.Text = "Clasificación:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 754
        Me.Label1.Text = "Id. Reg.:"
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
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.bsCriterio, Me.bsFiltro, Me.ToolStripSeparator1, Me.ToolStripLabel5, Me.btnVerTodos, Me.ToolStripLabel6, Me.btnPrint, Me.ToolStripLabel2, Me.BtnEditar, Me.ToolStripLabel3, Me.btnNuevo})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 679)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(970, 31)
        Me.BindingNavigator1.TabIndex = 755
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorCountItem.ForeColor = System.Drawing.Color.Black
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
        Me.bsFiltro.Size = New System.Drawing.Size(200, 31)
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
        Me.btnVerTodos.Image = My.Resources.Resources.Grid24
        Me.btnVerTodos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnVerTodos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerTodos.Name = "btnVerTodos"
        Me.btnVerTodos.Size = New System.Drawing.Size(28, 28)
        Me.btnVerTodos.Text = "Ver todos los registros..."
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(14, 28)
        Me.ToolStripLabel6.Text = "  "
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = My.Resources.Resources.Print24
        Me.btnPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(28, 28)
        Me.btnPrint.Text = "Imprimir listado..."
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(17, 28)
        Me.ToolStripLabel2.Text = "   "
        '
        'BtnEditar
        '
        Me.BtnEditar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEditar.Image = My.Resources.Resources.Edit24
        Me.BtnEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEditar.Name = "BtnEditar"
        Me.BtnEditar.Size = New System.Drawing.Size(28, 28)
        Me.BtnEditar.Text = "Editar registro..."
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
        Me.btnNuevo.Image = My.Resources.Resources.New24
        Me.btnNuevo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(130, 28)
        Me.btnNuevo.Text = "Nuevo registro..."
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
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
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.Silver
        Me.DGV.Location = New System.Drawing.Point(0, 300)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.Size = New System.Drawing.Size(970, 379)
        Me.DGV.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmProductos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(970, 710)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmProductos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Productos de Fabricación"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatTipoProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatTipoMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatUDMMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCatUDM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPathDibujo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents Capturo As TextBox
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnEliminar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents btnCatTipoProd As PictureBox
    Friend WithEvents btnCatUDM As PictureBox
    Friend WithEvents btnPathDibujo As PictureBox
    Friend WithEvents TipoProducto As ComboBox
    Friend WithEvents UDM As ComboBox
    Friend WithEvents Cliente As ComboBox
    Friend WithEvents Clasificacion As ComboBox
    Friend WithEvents Fecha As MaskedTextBox
    Friend WithEvents Descripcion As TextBox
    Friend WithEvents NoParte As TextBox
    Friend WithEvents Dibujo As TextBox
    Friend WithEvents MedMP As TextBox
    Friend WithEvents Revision As TextBox
    Friend WithEvents Peso As TextBox
    Friend WithEvents Id As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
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
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents bsCriterio As ToolStripComboBox
    Friend WithEvents bsFiltro As ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents btnVerTodos As ToolStripButton
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents btnNuevo As ToolStripButton
    Friend WithEvents DGV As DataGridView
    Friend WithEvents btnCatUDMMP As PictureBox
    Friend WithEvents UDMMP As ComboBox
    Friend WithEvents TipoMaterialMP As ComboBox
    Friend WithEvents DescripcionMP As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Costo As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents PDF As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents btnCatTipoMaterial As PictureBox
    Friend WithEvents btnPrint As ToolStripButton
    Friend WithEvents Rendimiento As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents BtnEditar As ToolStripButton
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents CostoMP As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents NoParteMP As ComboBox
    Friend WithEvents MonedaMP As ComboBox
    Friend WithEvents MonedaPro As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents btnGrande As Button
End Class
