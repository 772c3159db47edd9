<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAjustesProd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAjustesProd))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblEncabezado = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.DGVAjustes = New System.Windows.Forms.DataGridView()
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
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.PanelCampos = New System.Windows.Forms.Panel()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Precio = New System.Windows.Forms.TextBox()
        Me.ExDeseada = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Importe = New System.Windows.Forms.TextBox()
        Me.ExActual = New System.Windows.Forms.TextBox()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Motivo = New System.Windows.Forms.TextBox()
        Me.Codigo = New System.Windows.Forms.TextBox()
        Me.TipoAjuste = New System.Windows.Forms.TextBox()
        Me.Udm = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Realizo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Descripcion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVAjustes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.PanelCampos.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.Id)
        Me.PanelBarraTitulo.Controls.Add(Me.Label8)
        Me.PanelBarraTitulo.Controls.Add(Me.LblEncabezado)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(828, 30)
        Me.PanelBarraTitulo.TabIndex = 33
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.White
        Me.Id.Location = New System.Drawing.Point(258, 10)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(75, 14)
        Me.Id.TabIndex = 64
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(222, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 16)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "ID:"
        '
        'LblEncabezado
        '
        Me.LblEncabezado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblEncabezado.AutoSize = True
        Me.LblEncabezado.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.LblEncabezado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEncabezado.ForeColor = System.Drawing.Color.White
        Me.LblEncabezado.Location = New System.Drawing.Point(2, 5)
        Me.LblEncabezado.Name = "LblEncabezado"
        Me.LblEncabezado.Size = New System.Drawing.Size(189, 19)
        Me.LblEncabezado.TabIndex = 4
        Me.LblEncabezado.Text = "AJUSTES DE INVENTARIO"
        Me.LblEncabezado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(802, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        '
        'DGVAjustes
        '
        Me.DGVAjustes.AllowUserToAddRows = False
        Me.DGVAjustes.AllowUserToDeleteRows = False
        Me.DGVAjustes.AllowUserToOrderColumns = True
        Me.DGVAjustes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVAjustes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGVAjustes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGVAjustes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVAjustes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVAjustes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAjustes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVAjustes.ColumnHeadersHeight = 30
        Me.DGVAjustes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVAjustes.Dock = System.Windows.Forms.DockStyle.Top
        Me.DGVAjustes.EnableHeadersVisualStyles = False
        Me.DGVAjustes.GridColor = System.Drawing.Color.Silver
        Me.DGVAjustes.Location = New System.Drawing.Point(0, 203)
        Me.DGVAjustes.Name = "DGVAjustes"
        Me.DGVAjustes.ReadOnly = True
        Me.DGVAjustes.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAjustes.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVAjustes.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.DGVAjustes.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVAjustes.Size = New System.Drawing.Size(828, 250)
        Me.DGVAjustes.TabIndex = 0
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
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.bsCriterio, Me.bsFiltro, Me.ToolStripSeparator1, Me.ToolStripLabel5, Me.btnVerTodos, Me.ToolStripLabel6, Me.btnNuevo})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 453)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(828, 31)
        Me.BindingNavigator1.TabIndex = 35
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
        Me.ToolStripLabel5.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripLabel5.Text = "        "
        '
        'btnVerTodos
        '
        Me.btnVerTodos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVerTodos.Image = My.Resources.Resources.cuadri_cula
        Me.btnVerTodos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnVerTodos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerTodos.Name = "btnVerTodos"
        Me.btnVerTodos.Size = New System.Drawing.Size(28, 28)
        Me.btnVerTodos.Text = "Ver todos los registros..."
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(20, 28)
        Me.ToolStripLabel6.Text = "    "
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(117, 28)
        Me.btnNuevo.Text = "Nuevo Ajuste..."
        Me.btnNuevo.Visible = False
        '
        'PanelCampos
        '
        Me.PanelCampos.BackColor = System.Drawing.Color.White
        Me.PanelCampos.Controls.Add(Me.btnEliminar)
        Me.PanelCampos.Controls.Add(Me.btnGrabar)
        Me.PanelCampos.Controls.Add(Me.Label25)
        Me.PanelCampos.Controls.Add(Me.Label5)
        Me.PanelCampos.Controls.Add(Me.Label22)
        Me.PanelCampos.Controls.Add(Me.Precio)
        Me.PanelCampos.Controls.Add(Me.ExDeseada)
        Me.PanelCampos.Controls.Add(Me.Label1)
        Me.PanelCampos.Controls.Add(Me.Label23)
        Me.PanelCampos.Controls.Add(Me.Label24)
        Me.PanelCampos.Controls.Add(Me.Importe)
        Me.PanelCampos.Controls.Add(Me.ExActual)
        Me.PanelCampos.Controls.Add(Me.Cantidad)
        Me.PanelCampos.Controls.Add(Me.Label16)
        Me.PanelCampos.Controls.Add(Me.Motivo)
        Me.PanelCampos.Controls.Add(Me.Codigo)
        Me.PanelCampos.Controls.Add(Me.TipoAjuste)
        Me.PanelCampos.Controls.Add(Me.Udm)
        Me.PanelCampos.Controls.Add(Me.Label10)
        Me.PanelCampos.Controls.Add(Me.Label4)
        Me.PanelCampos.Controls.Add(Me.Realizo)
        Me.PanelCampos.Controls.Add(Me.Label7)
        Me.PanelCampos.Controls.Add(Me.Descripcion)
        Me.PanelCampos.Controls.Add(Me.Label3)
        Me.PanelCampos.Controls.Add(Me.Fecha)
        Me.PanelCampos.Controls.Add(Me.Label2)
        Me.PanelCampos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCampos.ForeColor = System.Drawing.Color.Black
        Me.PanelCampos.Location = New System.Drawing.Point(0, 30)
        Me.PanelCampos.Name = "PanelCampos"
        Me.PanelCampos.Size = New System.Drawing.Size(828, 173)
        Me.PanelCampos.TabIndex = 34
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.FlatAppearance.BorderSize = 0
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.White
        Me.btnEliminar.Location = New System.Drawing.Point(721, 51)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(97, 25)
        Me.btnEliminar.TabIndex = 13
        Me.btnEliminar.Text = "Cancelar"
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
        Me.btnGrabar.Location = New System.Drawing.Point(721, 15)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(97, 25)
        Me.btnGrabar.TabIndex = 12
        Me.btnGrabar.Text = "Aplicar"
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 17)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Tipo ajuste:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(574, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Costo Unit."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(372, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 17)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Existencia deseada:"
        '
        'Precio
        '
        Me.Precio.BackColor = System.Drawing.Color.Black
        Me.Precio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Precio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Precio.ForeColor = System.Drawing.Color.White
        Me.Precio.Location = New System.Drawing.Point(649, 109)
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Size = New System.Drawing.Size(57, 21)
        Me.Precio.TabIndex = 10
        Me.Precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExDeseada
        '
        Me.ExDeseada.BackColor = System.Drawing.Color.White
        Me.ExDeseada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExDeseada.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExDeseada.ForeColor = System.Drawing.Color.Navy
        Me.ExDeseada.Location = New System.Drawing.Point(500, 110)
        Me.ExDeseada.Name = "ExDeseada"
        Me.ExDeseada.Size = New System.Drawing.Size(57, 21)
        Me.ExDeseada.TabIndex = 8
        Me.ExDeseada.Tag = "Existencia deseada"
        Me.ExDeseada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(566, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Total Ajuste:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(372, 87)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 17)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "Existencia actual:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(372, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(121, 17)
        Me.Label24.TabIndex = 102
        Me.Label24.Text = "Cantidad a ajustar:"
        '
        'Importe
        '
        Me.Importe.BackColor = System.Drawing.Color.Black
        Me.Importe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Importe.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Importe.ForeColor = System.Drawing.Color.White
        Me.Importe.Location = New System.Drawing.Point(649, 133)
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Size = New System.Drawing.Size(57, 21)
        Me.Importe.TabIndex = 11
        Me.Importe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExActual
        '
        Me.ExActual.BackColor = System.Drawing.Color.White
        Me.ExActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExActual.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExActual.ForeColor = System.Drawing.Color.Navy
        Me.ExActual.Location = New System.Drawing.Point(500, 86)
        Me.ExActual.Name = "ExActual"
        Me.ExActual.ReadOnly = True
        Me.ExActual.Size = New System.Drawing.Size(57, 21)
        Me.ExActual.TabIndex = 7
        Me.ExActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cantidad
        '
        Me.Cantidad.BackColor = System.Drawing.Color.White
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cantidad.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.Navy
        Me.Cantidad.Location = New System.Drawing.Point(500, 134)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Size = New System.Drawing.Size(57, 21)
        Me.Cantidad.TabIndex = 9
        Me.Cantidad.Tag = "Cantidad ajustada"
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(371, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 17)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "Motivo del Ajuste:"
        '
        'Motivo
        '
        Me.Motivo.BackColor = System.Drawing.Color.White
        Me.Motivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Motivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Motivo.ForeColor = System.Drawing.Color.Navy
        Me.Motivo.Location = New System.Drawing.Point(374, 37)
        Me.Motivo.Multiline = True
        Me.Motivo.Name = "Motivo"
        Me.Motivo.Size = New System.Drawing.Size(332, 42)
        Me.Motivo.TabIndex = 6
        Me.Motivo.Tag = "Motivo de ajuste"
        '
        'Codigo
        '
        Me.Codigo.BackColor = System.Drawing.Color.White
        Me.Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Codigo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo.ForeColor = System.Drawing.Color.Navy
        Me.Codigo.Location = New System.Drawing.Point(89, 86)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Size = New System.Drawing.Size(132, 21)
        Me.Codigo.TabIndex = 5
        Me.Codigo.Tag = "Código"
        '
        'TipoAjuste
        '
        Me.TipoAjuste.BackColor = System.Drawing.Color.White
        Me.TipoAjuste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TipoAjuste.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoAjuste.ForeColor = System.Drawing.Color.Navy
        Me.TipoAjuste.Location = New System.Drawing.Point(89, 12)
        Me.TipoAjuste.Name = "TipoAjuste"
        Me.TipoAjuste.ReadOnly = True
        Me.TipoAjuste.Size = New System.Drawing.Size(132, 21)
        Me.TipoAjuste.TabIndex = 5
        Me.TipoAjuste.Tag = "Tipo de Ajuste"
        '
        'Udm
        '
        Me.Udm.BackColor = System.Drawing.Color.White
        Me.Udm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Udm.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udm.ForeColor = System.Drawing.Color.Navy
        Me.Udm.Location = New System.Drawing.Point(89, 134)
        Me.Udm.Name = "Udm"
        Me.Udm.ReadOnly = True
        Me.Udm.Size = New System.Drawing.Size(132, 21)
        Me.Udm.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 17)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Realizó:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 17)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Descripción:"
        '
        'Realizo
        '
        Me.Realizo.BackColor = System.Drawing.Color.White
        Me.Realizo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Realizo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Realizo.ForeColor = System.Drawing.Color.Navy
        Me.Realizo.Location = New System.Drawing.Point(89, 37)
        Me.Realizo.Name = "Realizo"
        Me.Realizo.ReadOnly = True
        Me.Realizo.Size = New System.Drawing.Size(273, 21)
        Me.Realizo.TabIndex = 2
        Me.Realizo.Tag = "Realizo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 17)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Udm Vta.:"
        '
        'Descripcion
        '
        Me.Descripcion.BackColor = System.Drawing.Color.White
        Me.Descripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Descripcion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descripcion.ForeColor = System.Drawing.Color.Navy
        Me.Descripcion.Location = New System.Drawing.Point(89, 110)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Size = New System.Drawing.Size(273, 21)
        Me.Descripcion.TabIndex = 4
        Me.Descripcion.Tag = "Descripcion"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Código:"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(284, 12)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(78, 21)
        Me.Fecha.TabIndex = 1
        Me.Fecha.Value = New Date(2022, 5, 2, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(230, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Fecha:"
        '
        'FrmAjustesProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(828, 484)
        Me.Controls.Add(Me.DGVAjustes)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.PanelCampos)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAjustesProd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajustes de Inventario"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVAjustes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.PanelCampos.ResumeLayout(False)
        Me.PanelCampos.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents LblEncabezado As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Id As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DGVAjustes As DataGridView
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
    Friend WithEvents PanelCampos As Panel
    Friend WithEvents btnEliminar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents ExDeseada As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents ExActual As TextBox
    Friend WithEvents Cantidad As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Motivo As TextBox
    Friend WithEvents Udm As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Realizo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Descripcion As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents Label5 As Label
    Friend WithEvents Precio As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Importe As TextBox
    Friend WithEvents Codigo As TextBox
    Friend WithEvents TipoAjuste As TextBox
End Class
