<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmArticulos
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.PiezasXuni = New System.Windows.Forms.TextBox()
        Me.ExistenciaVTA = New System.Windows.Forms.TextBox()
        Me.Existencia = New System.Windows.Forms.TextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bsFiltro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bsCriterio = New System.Windows.Forms.ToolStripComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DGVProds = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PrecioV = New System.Windows.Forms.TextBox()
        Me.PrecioC = New System.Windows.Forms.TextBox()
        Me.Minimo = New System.Windows.Forms.TextBox()
        Me.Maximo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UDMVta = New System.Windows.Forms.ComboBox()
        Me.UDM = New System.Windows.Forms.ComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Categoria = New System.Windows.Forms.ComboBox()
        Me.PanelCampos = New System.Windows.Forms.Panel()
        Me.Consecutivo = New System.Windows.Forms.TextBox()
        Me.CatABC = New System.Windows.Forms.TextBox()
        Me.btnBuscImg = New System.Windows.Forms.Button()
        Me.btnQuitarImg = New System.Windows.Forms.Button()
        Me.btnGuardarImg = New System.Windows.Forms.Button()
        Me.BtnAjusteNeg = New System.Windows.Forms.Button()
        Me.BtnUdmV = New System.Windows.Forms.Button()
        Me.BtnUdmC = New System.Windows.Forms.Button()
        Me.BtnCategorias = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.BtnCreaLista = New System.Windows.Forms.Button()
        Me.BtnAjustePos = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.CB = New System.Windows.Forms.PictureBox()
        Me.Foto = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CodigoBar = New System.Windows.Forms.TextBox()
        Me.Proveedor2 = New System.Windows.Forms.ComboBox()
        Me.Proveedor1 = New System.Windows.Forms.ComboBox()
        Me.Tipo = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.btnVerTodos = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.BtnImprimirCB = New System.Windows.Forms.ToolStripButton()
        Me.BtnOutStock = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.DGVProds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCampos.SuspendLayout()
        CType(Me.CB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(11, 28)
        Me.ToolStripLabel7.Text = " "
        '
        'PiezasXuni
        '
        Me.PiezasXuni.BackColor = System.Drawing.Color.White
        Me.PiezasXuni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PiezasXuni.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PiezasXuni.ForeColor = System.Drawing.Color.Navy
        Me.PiezasXuni.Location = New System.Drawing.Point(108, 153)
        Me.PiezasXuni.Name = "PiezasXuni"
        Me.PiezasXuni.Size = New System.Drawing.Size(66, 21)
        Me.PiezasXuni.TabIndex = 9
        Me.PiezasXuni.Tag = "Piezas x Unidad"
        Me.PiezasXuni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExistenciaVTA
        '
        Me.ExistenciaVTA.BackColor = System.Drawing.Color.White
        Me.ExistenciaVTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExistenciaVTA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExistenciaVTA.ForeColor = System.Drawing.Color.Navy
        Me.ExistenciaVTA.Location = New System.Drawing.Point(108, 228)
        Me.ExistenciaVTA.Name = "ExistenciaVTA"
        Me.ExistenciaVTA.ReadOnly = True
        Me.ExistenciaVTA.Size = New System.Drawing.Size(66, 21)
        Me.ExistenciaVTA.TabIndex = 15
        Me.ExistenciaVTA.Tag = "Existencia Venta"
        Me.ExistenciaVTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Existencia
        '
        Me.Existencia.BackColor = System.Drawing.Color.White
        Me.Existencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Existencia.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Existencia.ForeColor = System.Drawing.Color.Navy
        Me.Existencia.Location = New System.Drawing.Point(108, 177)
        Me.Existencia.Name = "Existencia"
        Me.Existencia.ReadOnly = True
        Me.Existencia.Size = New System.Drawing.Size(66, 21)
        Me.Existencia.TabIndex = 12
        Me.Existencia.Tag = "Existencia Compra"
        Me.Existencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(11, 28)
        Me.ToolStripLabel6.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolStripLabel5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(23, 28)
        Me.ToolStripLabel5.Text = "     "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'bsFiltro
        '
        Me.bsFiltro.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsFiltro.Name = "bsFiltro"
        Me.bsFiltro.Size = New System.Drawing.Size(300, 31)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(101, 28)
        Me.ToolStripLabel1.Text = "   Búsqueda por:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(768, 174)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 17)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Foto Producto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(12, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Código Int.:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(12, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 17)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Categoría:"
        '
        'bsCriterio
        '
        Me.bsCriterio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsCriterio.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.bsCriterio.Name = "bsCriterio"
        Me.bsCriterio.Size = New System.Drawing.Size(121, 31)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(485, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(145, 17)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Proveedor Secundario:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(485, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 17)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Proveedor Primario:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 17)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Tipo Articulo:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(292, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Precio de Venta:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(281, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(119, 17)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Precio de Compra:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(346, 153)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 17)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Mínimo:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(206, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 17)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Máximo:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Piezas x Unidad:"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(11, 28)
        Me.ToolStripLabel3.Text = " "
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(12, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 17)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Existencia S.:"
        '
        'DGVProds
        '
        Me.DGVProds.AllowUserToAddRows = False
        Me.DGVProds.AllowUserToDeleteRows = False
        Me.DGVProds.AllowUserToOrderColumns = True
        Me.DGVProds.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVProds.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGVProds.BackgroundColor = System.Drawing.Color.FromArgb(207, 217, 217)
        Me.DGVProds.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVProds.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVProds.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(103, 109, 115)
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVProds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVProds.ColumnHeadersHeight = 30
        Me.DGVProds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVProds.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVProds.Dock = System.Windows.Forms.DockStyle.Top
        Me.DGVProds.EnableHeadersVisualStyles = False
        Me.DGVProds.GridColor = System.Drawing.Color.Silver
        Me.DGVProds.Location = New System.Drawing.Point(0, 288)
        Me.DGVProds.Name = "DGVProds"
        Me.DGVProds.ReadOnly = True
        Me.DGVProds.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(207, 217, 217)
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVProds.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVProds.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(207, 217, 217)
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(53, 101, 122)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DGVProds.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVProds.Size = New System.Drawing.Size(1114, 381)
        Me.DGVProds.TabIndex = 17
        '
        'Codigo
        '
        Me.Codigo.BackColor = System.Drawing.Color.White
        Me.Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Codigo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo.ForeColor = System.Drawing.Color.Navy
        Me.Codigo.Location = New System.Drawing.Point(108, 32)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Size = New System.Drawing.Size(100, 21)
        Me.Codigo.TabIndex = 2
        Me.Codigo.Tag = "Código"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 17)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Existencia C.:"
        '
        'PrecioV
        '
        Me.PrecioV.BackColor = System.Drawing.Color.White
        Me.PrecioV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrecioV.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioV.ForeColor = System.Drawing.Color.Navy
        Me.PrecioV.Location = New System.Drawing.Point(403, 203)
        Me.PrecioV.Name = "PrecioV"
        Me.PrecioV.Size = New System.Drawing.Size(65, 21)
        Me.PrecioV.TabIndex = 14
        Me.PrecioV.Tag = "Precio Venta"
        Me.PrecioV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrecioC
        '
        Me.PrecioC.BackColor = System.Drawing.Color.White
        Me.PrecioC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrecioC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioC.ForeColor = System.Drawing.Color.Navy
        Me.PrecioC.Location = New System.Drawing.Point(403, 128)
        Me.PrecioC.Name = "PrecioC"
        Me.PrecioC.Size = New System.Drawing.Size(65, 21)
        Me.PrecioC.TabIndex = 8
        Me.PrecioC.Tag = "Precio Compra"
        Me.PrecioC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Minimo
        '
        Me.Minimo.BackColor = System.Drawing.Color.White
        Me.Minimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Minimo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Minimo.ForeColor = System.Drawing.Color.Navy
        Me.Minimo.Location = New System.Drawing.Point(403, 152)
        Me.Minimo.Name = "Minimo"
        Me.Minimo.Size = New System.Drawing.Size(65, 21)
        Me.Minimo.TabIndex = 11
        Me.Minimo.Tag = "Mínimo"
        Me.Minimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Maximo
        '
        Me.Maximo.BackColor = System.Drawing.Color.White
        Me.Maximo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Maximo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maximo.ForeColor = System.Drawing.Color.Navy
        Me.Maximo.Location = New System.Drawing.Point(267, 153)
        Me.Maximo.Name = "Maximo"
        Me.Maximo.Size = New System.Drawing.Size(65, 21)
        Me.Maximo.TabIndex = 10
        Me.Maximo.Tag = "Máximo"
        Me.Maximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 17)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "UDM Salida:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 17)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "UDM Compra:"
        '
        'UDMVta
        '
        Me.UDMVta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UDMVta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UDMVta.BackColor = System.Drawing.Color.White
        Me.UDMVta.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDMVta.ForeColor = System.Drawing.Color.Navy
        Me.UDMVta.FormattingEnabled = True
        Me.UDMVta.Location = New System.Drawing.Point(108, 201)
        Me.UDMVta.Name = "UDMVta"
        Me.UDMVta.Size = New System.Drawing.Size(97, 24)
        Me.UDMVta.TabIndex = 13
        Me.UDMVta.Tag = "UdM Venta"
        '
        'UDM
        '
        Me.UDM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UDM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UDM.BackColor = System.Drawing.Color.White
        Me.UDM.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UDM.ForeColor = System.Drawing.Color.Navy
        Me.UDM.FormattingEnabled = True
        Me.UDM.Location = New System.Drawing.Point(108, 126)
        Me.UDM.Name = "UDM"
        Me.UDM.Size = New System.Drawing.Size(97, 24)
        Me.UDM.TabIndex = 7
        Me.UDM.Tag = "UdM Compra"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(17, 28)
        Me.ToolStripLabel2.Text = "   "
        '
        'Categoria
        '
        Me.Categoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Categoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Categoria.BackColor = System.Drawing.Color.White
        Me.Categoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Categoria.ForeColor = System.Drawing.Color.Navy
        Me.Categoria.FormattingEnabled = True
        Me.Categoria.Location = New System.Drawing.Point(108, 99)
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Size = New System.Drawing.Size(97, 24)
        Me.Categoria.TabIndex = 6
        Me.Categoria.Tag = "Categoría"
        '
        'PanelCampos
        '
        Me.PanelCampos.BackColor = System.Drawing.Color.White
        Me.PanelCampos.Controls.Add(Me.Consecutivo)
        Me.PanelCampos.Controls.Add(Me.CatABC)
        Me.PanelCampos.Controls.Add(Me.PiezasXuni)
        Me.PanelCampos.Controls.Add(Me.btnBuscImg)
        Me.PanelCampos.Controls.Add(Me.btnQuitarImg)
        Me.PanelCampos.Controls.Add(Me.btnGuardarImg)
        Me.PanelCampos.Controls.Add(Me.ExistenciaVTA)
        Me.PanelCampos.Controls.Add(Me.Existencia)
        Me.PanelCampos.Controls.Add(Me.BtnAjusteNeg)
        Me.PanelCampos.Controls.Add(Me.BtnUdmV)
        Me.PanelCampos.Controls.Add(Me.BtnUdmC)
        Me.PanelCampos.Controls.Add(Me.BtnCategorias)
        Me.PanelCampos.Controls.Add(Me.btnEliminar)
        Me.PanelCampos.Controls.Add(Me.BtnCreaLista)
        Me.PanelCampos.Controls.Add(Me.BtnAjustePos)
        Me.PanelCampos.Controls.Add(Me.btnGrabar)
        Me.PanelCampos.Controls.Add(Me.CB)
        Me.PanelCampos.Controls.Add(Me.Foto)
        Me.PanelCampos.Controls.Add(Me.Label24)
        Me.PanelCampos.Controls.Add(Me.Label1)
        Me.PanelCampos.Controls.Add(Me.Label10)
        Me.PanelCampos.Controls.Add(Me.Label11)
        Me.PanelCampos.Controls.Add(Me.Label17)
        Me.PanelCampos.Controls.Add(Me.Label16)
        Me.PanelCampos.Controls.Add(Me.Label8)
        Me.PanelCampos.Controls.Add(Me.Label6)
        Me.PanelCampos.Controls.Add(Me.Label13)
        Me.PanelCampos.Controls.Add(Me.Label15)
        Me.PanelCampos.Controls.Add(Me.Label9)
        Me.PanelCampos.Controls.Add(Me.Label4)
        Me.PanelCampos.Controls.Add(Me.Label14)
        Me.PanelCampos.Controls.Add(Me.CodigoBar)
        Me.PanelCampos.Controls.Add(Me.Codigo)
        Me.PanelCampos.Controls.Add(Me.Label7)
        Me.PanelCampos.Controls.Add(Me.PrecioV)
        Me.PanelCampos.Controls.Add(Me.PrecioC)
        Me.PanelCampos.Controls.Add(Me.Minimo)
        Me.PanelCampos.Controls.Add(Me.Maximo)
        Me.PanelCampos.Controls.Add(Me.Label5)
        Me.PanelCampos.Controls.Add(Me.Label3)
        Me.PanelCampos.Controls.Add(Me.UDMVta)
        Me.PanelCampos.Controls.Add(Me.UDM)
        Me.PanelCampos.Controls.Add(Me.Categoria)
        Me.PanelCampos.Controls.Add(Me.Proveedor2)
        Me.PanelCampos.Controls.Add(Me.Proveedor1)
        Me.PanelCampos.Controls.Add(Me.Tipo)
        Me.PanelCampos.Controls.Add(Me.Label12)
        Me.PanelCampos.Controls.Add(Me.Descripcion)
        Me.PanelCampos.Controls.Add(Me.Fecha)
        Me.PanelCampos.Controls.Add(Me.Label2)
        Me.PanelCampos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCampos.Location = New System.Drawing.Point(0, 30)
        Me.PanelCampos.Name = "PanelCampos"
        Me.PanelCampos.Size = New System.Drawing.Size(1114, 258)
        Me.PanelCampos.TabIndex = 1
        '
        'Consecutivo
        '
        Me.Consecutivo.BackColor = System.Drawing.Color.White
        Me.Consecutivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Consecutivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Consecutivo.ForeColor = System.Drawing.Color.Navy
        Me.Consecutivo.Location = New System.Drawing.Point(488, 182)
        Me.Consecutivo.Name = "Consecutivo"
        Me.Consecutivo.Size = New System.Drawing.Size(66, 21)
        Me.Consecutivo.TabIndex = 50
        Me.Consecutivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Consecutivo.Visible = False
        '
        'CatABC
        '
        Me.CatABC.BackColor = System.Drawing.Color.White
        Me.CatABC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CatABC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatABC.ForeColor = System.Drawing.Color.Navy
        Me.CatABC.Location = New System.Drawing.Point(488, 157)
        Me.CatABC.Name = "CatABC"
        Me.CatABC.Size = New System.Drawing.Size(66, 21)
        Me.CatABC.TabIndex = 51
        Me.CatABC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CatABC.Visible = False
        '
        'btnBuscImg
        '
        Me.btnBuscImg.Image = Global.RENVAREN.My.Resources.Resources.Buscar15
        Me.btnBuscImg.Location = New System.Drawing.Point(899, 78)
        Me.btnBuscImg.Name = "btnBuscImg"
        Me.btnBuscImg.Size = New System.Drawing.Size(30, 28)
        Me.btnBuscImg.TabIndex = 18
        Me.btnBuscImg.UseVisualStyleBackColor = True
        '
        'btnQuitarImg
        '
        Me.btnQuitarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnQuitarImg.Image = Global.RENVAREN.My.Resources.Resources.Erease15
        Me.btnQuitarImg.Location = New System.Drawing.Point(899, 144)
        Me.btnQuitarImg.Name = "btnQuitarImg"
        Me.btnQuitarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnQuitarImg.TabIndex = 20
        Me.btnQuitarImg.UseVisualStyleBackColor = True
        '
        'btnGuardarImg
        '
        Me.btnGuardarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGuardarImg.Image = Global.RENVAREN.My.Resources.Resources.Guardar15
        Me.btnGuardarImg.Location = New System.Drawing.Point(899, 111)
        Me.btnGuardarImg.Name = "btnGuardarImg"
        Me.btnGuardarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnGuardarImg.TabIndex = 19
        Me.btnGuardarImg.UseVisualStyleBackColor = True
        '
        'BtnAjusteNeg
        '
        Me.BtnAjusteNeg.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAjusteNeg.Enabled = False
        Me.BtnAjusteNeg.FlatAppearance.BorderSize = 0
        Me.BtnAjusteNeg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAjusteNeg.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAjusteNeg.ForeColor = System.Drawing.Color.White
        Me.BtnAjusteNeg.Image = Global.RENVAREN.My.Resources.Resources.Minus24
        Me.BtnAjusteNeg.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAjusteNeg.Location = New System.Drawing.Point(967, 111)
        Me.BtnAjusteNeg.Name = "BtnAjusteNeg"
        Me.BtnAjusteNeg.Size = New System.Drawing.Size(126, 32)
        Me.BtnAjusteNeg.TabIndex = 23
        Me.BtnAjusteNeg.Text = "   Ajuste Neg."
        Me.BtnAjusteNeg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAjusteNeg.UseVisualStyleBackColor = False
        '
        'BtnUdmV
        '
        Me.BtnUdmV.BackColor = System.Drawing.Color.Transparent
        Me.BtnUdmV.FlatAppearance.BorderSize = 0
        Me.BtnUdmV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUdmV.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUdmV.ForeColor = System.Drawing.Color.White
        Me.BtnUdmV.Image = Global.RENVAREN.My.Resources.Resources.Cat18
        Me.BtnUdmV.Location = New System.Drawing.Point(209, 201)
        Me.BtnUdmV.Name = "BtnUdmV"
        Me.BtnUdmV.Size = New System.Drawing.Size(21, 21)
        Me.BtnUdmV.TabIndex = 14
        Me.BtnUdmV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUdmV.UseVisualStyleBackColor = False
        '
        'BtnUdmC
        '
        Me.BtnUdmC.BackColor = System.Drawing.Color.Transparent
        Me.BtnUdmC.FlatAppearance.BorderSize = 0
        Me.BtnUdmC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUdmC.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUdmC.ForeColor = System.Drawing.Color.White
        Me.BtnUdmC.Image = Global.RENVAREN.My.Resources.Resources.Cat18
        Me.BtnUdmC.Location = New System.Drawing.Point(209, 128)
        Me.BtnUdmC.Name = "BtnUdmC"
        Me.BtnUdmC.Size = New System.Drawing.Size(21, 21)
        Me.BtnUdmC.TabIndex = 7
        Me.BtnUdmC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUdmC.UseVisualStyleBackColor = False
        '
        'BtnCategorias
        '
        Me.BtnCategorias.BackColor = System.Drawing.Color.Transparent
        Me.BtnCategorias.FlatAppearance.BorderSize = 0
        Me.BtnCategorias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCategorias.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCategorias.ForeColor = System.Drawing.Color.White
        Me.BtnCategorias.Image = Global.RENVAREN.My.Resources.Resources.Cat18
        Me.BtnCategorias.Location = New System.Drawing.Point(209, 100)
        Me.BtnCategorias.Name = "BtnCategorias"
        Me.BtnCategorias.Size = New System.Drawing.Size(21, 21)
        Me.BtnCategorias.TabIndex = 5
        Me.BtnCategorias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCategorias.UseVisualStyleBackColor = False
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
        Me.btnEliminar.Location = New System.Drawing.Point(967, 215)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(126, 32)
        Me.btnEliminar.TabIndex = 25
        Me.btnEliminar.Text = "Eliminar Reg."
        Me.btnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'BtnCreaLista
        '
        Me.BtnCreaLista.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnCreaLista.FlatAppearance.BorderSize = 0
        Me.BtnCreaLista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCreaLista.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreaLista.ForeColor = System.Drawing.Color.White
        Me.BtnCreaLista.Image = Global.RENVAREN.My.Resources.Resources.PrintLbl
        Me.BtnCreaLista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCreaLista.Location = New System.Drawing.Point(967, 8)
        Me.BtnCreaLista.Name = "BtnCreaLista"
        Me.BtnCreaLista.Size = New System.Drawing.Size(126, 32)
        Me.BtnCreaLista.TabIndex = 21
        Me.BtnCreaLista.Text = "Crear lista CB"
        Me.BtnCreaLista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCreaLista.UseVisualStyleBackColor = False
        '
        'BtnAjustePos
        '
        Me.BtnAjustePos.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAjustePos.Enabled = False
        Me.BtnAjustePos.FlatAppearance.BorderSize = 0
        Me.BtnAjustePos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAjustePos.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAjustePos.ForeColor = System.Drawing.Color.White
        Me.BtnAjustePos.Image = Global.RENVAREN.My.Resources.Resources.Add
        Me.BtnAjustePos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAjustePos.Location = New System.Drawing.Point(967, 73)
        Me.BtnAjustePos.Name = "BtnAjustePos"
        Me.BtnAjustePos.Size = New System.Drawing.Size(126, 32)
        Me.BtnAjustePos.TabIndex = 22
        Me.BtnAjustePos.Text = "   Ajuste Pos."
        Me.BtnAjustePos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAjustePos.UseVisualStyleBackColor = False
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
        Me.btnGrabar.Location = New System.Drawing.Point(967, 177)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(126, 32)
        Me.btnGrabar.TabIndex = 24
        Me.btnGrabar.Text = "Guardar Reg."
        Me.btnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'CB
        '
        Me.CB.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.CB.Location = New System.Drawing.Point(736, 212)
        Me.CB.Margin = New System.Windows.Forms.Padding(0)
        Me.CB.Name = "CB"
        Me.CB.Size = New System.Drawing.Size(158, 37)
        Me.CB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.CB.TabIndex = 42
        Me.CB.TabStop = False
        '
        'Foto
        '
        Me.Foto.BackColor = System.Drawing.Color.Transparent
        Me.Foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Foto.Location = New System.Drawing.Point(736, 8)
        Me.Foto.Margin = New System.Windows.Forms.Padding(0)
        Me.Foto.Name = "Foto"
        Me.Foto.Size = New System.Drawing.Size(158, 163)
        Me.Foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Foto.TabIndex = 42
        Me.Foto.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(228, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Código Barras:"
        '
        'CodigoBar
        '
        Me.CodigoBar.BackColor = System.Drawing.Color.White
        Me.CodigoBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodigoBar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoBar.ForeColor = System.Drawing.Color.Navy
        Me.CodigoBar.Location = New System.Drawing.Point(324, 32)
        Me.CodigoBar.Name = "CodigoBar"
        Me.CodigoBar.Size = New System.Drawing.Size(144, 21)
        Me.CodigoBar.TabIndex = 2
        Me.CodigoBar.Tag = "Código de Barras"
        '
        'Proveedor2
        '
        Me.Proveedor2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Proveedor2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Proveedor2.BackColor = System.Drawing.Color.White
        Me.Proveedor2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proveedor2.ForeColor = System.Drawing.Color.Navy
        Me.Proveedor2.FormattingEnabled = True
        Me.Proveedor2.Location = New System.Drawing.Point(488, 128)
        Me.Proveedor2.Name = "Proveedor2"
        Me.Proveedor2.Size = New System.Drawing.Size(229, 24)
        Me.Proveedor2.TabIndex = 17
        Me.Proveedor2.Tag = "Proveedor Secundario"
        '
        'Proveedor1
        '
        Me.Proveedor1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Proveedor1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Proveedor1.BackColor = System.Drawing.Color.White
        Me.Proveedor1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proveedor1.ForeColor = System.Drawing.Color.Navy
        Me.Proveedor1.FormattingEnabled = True
        Me.Proveedor1.Location = New System.Drawing.Point(488, 56)
        Me.Proveedor1.Name = "Proveedor1"
        Me.Proveedor1.Size = New System.Drawing.Size(229, 24)
        Me.Proveedor1.TabIndex = 16
        Me.Proveedor1.Tag = "Proveedor Primario"
        '
        'Tipo
        '
        Me.Tipo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Tipo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Tipo.BackColor = System.Drawing.Color.White
        Me.Tipo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tipo.ForeColor = System.Drawing.Color.Navy
        Me.Tipo.FormattingEnabled = True
        Me.Tipo.Items.AddRange(New Object() {"COMBO", "ENFERMERIA", "HERRAMIENTAS", "LIMPIEZA", "LOGISTICA", "MANTENIMIENTO", "MATERIA PRIMA", "PAPELERIA", "SALUD", "SEGURIDAD", "SERVICIOS", "ALMACEN", "SISTEMAS", "REC. HUMANOS"})
        Me.Tipo.Location = New System.Drawing.Point(108, 6)
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Size = New System.Drawing.Size(139, 24)
        Me.Tipo.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(12, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 17)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Descripción"
        '
        'Descripcion
        '
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.Navy
        Me.Descripcion.Location = New System.Drawing.Point(108, 56)
        Me.Descripcion.Multiline = True
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(360, 40)
        Me.Descripcion.TabIndex = 5
        Me.Descripcion.Tag = "Descripción"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(368, 6)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(100, 21)
        Me.Fecha.TabIndex = 1
        Me.Fecha.Tag = "Fecha"
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(317, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Fecha:"
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.FromArgb(104, 173, 251)
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.White
        Me.Id.Location = New System.Drawing.Point(209, 5)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(100, 20)
        Me.Id.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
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
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.bsCriterio, Me.bsFiltro, Me.ToolStripSeparator1, Me.ToolStripLabel5, Me.btnVerTodos, Me.ToolStripLabel6, Me.btnImprimir, Me.ToolStripLabel7, Me.BtnImprimirCB, Me.ToolStripLabel3, Me.BtnOutStock, Me.ToolStripLabel4, Me.btnEditar, Me.ToolStripLabel2, Me.btnNuevo})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 672)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(1114, 31)
        Me.BindingNavigator1.TabIndex = 18
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 28)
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
        'BtnImprimirCB
        '
        Me.BtnImprimirCB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnImprimirCB.Image = Global.RENVAREN.My.Resources.Resources.barcode24
        Me.BtnImprimirCB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnImprimirCB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnImprimirCB.Name = "BtnImprimirCB"
        Me.BtnImprimirCB.Size = New System.Drawing.Size(28, 28)
        Me.BtnImprimirCB.Text = "Listado con Código Barras"
        Me.BtnImprimirCB.ToolTipText = "Listado con Código Barras..."
        '
        'BtnOutStock
        '
        Me.BtnOutStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnOutStock.Image = Global.RENVAREN.My.Resources.Resources.OutStock
        Me.BtnOutStock.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnOutStock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnOutStock.Name = "BtnOutStock"
        Me.BtnOutStock.Size = New System.Drawing.Size(28, 28)
        Me.BtnOutStock.Text = "ToolStripButton1"
        Me.BtnOutStock.ToolTipText = "Articulso Fuera de Stock..."
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(29, 28)
        Me.ToolStripLabel4.Text = "       "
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
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(104, 173, 251)
        Me.PanelBarraTitulo.Controls.Add(Me.Id)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEncabezado)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1114, 30)
        Me.PanelBarraTitulo.TabIndex = 16
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = Global.RENVAREN.My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1059, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 905
        Me.btnMinimizar.TabStop = False
        '
        'Capturo
        '
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(104, 173, 251)
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(854, 8)
        Me.Capturo.Name = "Capturo"
        Me.Capturo.ReadOnly = True
        Me.Capturo.Size = New System.Drawing.Size(193, 14)
        Me.Capturo.TabIndex = 2
        Me.Capturo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEncabezado
        '
        Me.lblEncabezado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEncabezado.AutoSize = True
        Me.lblEncabezado.BackColor = System.Drawing.Color.FromArgb(104, 173, 251)
        Me.lblEncabezado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.ForeColor = System.Drawing.Color.White
        Me.lblEncabezado.Location = New System.Drawing.Point(9, 5)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(176, 19)
        Me.lblEncabezado.TabIndex = 4
        Me.lblEncabezado.Text = "Catálogo de Articulos"
        Me.lblEncabezado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = Global.RENVAREN.My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1088, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'FrmArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1114, 703)
        Me.Controls.Add(Me.DGVProds)
        Me.Controls.Add(Me.PanelCampos)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogo de Articulos"
        CType(Me.DGVProds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCampos.ResumeLayout(False)
        Me.PanelCampos.PerformLayout()
        CType(Me.CB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents PiezasXuni As TextBox
    Friend WithEvents btnBuscImg As Button
    Friend WithEvents btnQuitarImg As Button
    Friend WithEvents btnGuardarImg As Button
    Friend WithEvents ExistenciaVTA As TextBox
    Friend WithEvents Existencia As TextBox
    Friend WithEvents BtnAjusteNeg As Button
    Friend WithEvents BtnUdmV As Button
    Friend WithEvents BtnUdmC As Button
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents btnVerTodos As ToolStripButton
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnCategorias As Button
    Friend WithEvents btnEliminar As Button
    Friend WithEvents BtnCreaLista As Button
    Friend WithEvents BtnAjustePos As Button
    Friend WithEvents btnImprimir As ToolStripButton
    Friend WithEvents bsFiltro As ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents btnGrabar As Button
    Friend WithEvents CB As PictureBox
    Friend WithEvents Foto As PictureBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents bsCriterio As ToolStripComboBox
    Friend WithEvents BtnImprimirCB As ToolStripButton
    Friend WithEvents btnEditar As ToolStripButton
    Friend WithEvents Label17 As Label
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents Label16 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents Label14 As Label
    Friend WithEvents btnNuevo As ToolStripButton
    Friend WithEvents DGVProds As DataGridView
    Friend WithEvents Codigo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents PrecioV As TextBox
    Friend WithEvents PrecioC As TextBox
    Friend WithEvents Minimo As TextBox
    Friend WithEvents Maximo As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents UDMVta As ComboBox
    Friend WithEvents UDM As ComboBox
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents Categoria As ComboBox
    Friend WithEvents PanelCampos As Panel
    Friend WithEvents Proveedor2 As ComboBox
    Friend WithEvents Proveedor1 As ComboBox
    Friend WithEvents Tipo As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Descripcion As TextBox
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BindingNavigator1 As BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents Capturo As TextBox
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents Id As TextBox
    Friend WithEvents Consecutivo As TextBox
    Friend WithEvents CatABC As TextBox
    Friend WithEvents BtnOutStock As ToolStripButton
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents CodigoBar As TextBox
End Class
