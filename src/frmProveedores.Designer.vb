<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProveedores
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
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.Capturo = New System.Windows.Forms.TextBox()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.PanelCampos = New System.Windows.Forms.Panel()
        Me.Calificación = New System.Windows.Forms.TextBox()
        Me.btnEval = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.FechaEval = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Plazo = New System.Windows.Forms.TextBox()
        Me.btnBuscImg = New System.Windows.Forms.Button()
        Me.btnQuitarImg = New System.Windows.Forms.Button()
        Me.btnGuardarImg = New System.Windows.Forms.Button()
        Me.Estado = New System.Windows.Forms.TextBox()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.Foto = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Notas = New System.Windows.Forms.TextBox()
        Me.Contacto2 = New System.Windows.Forms.TextBox()
        Me.Contacto1 = New System.Windows.Forms.TextBox()
        Me.Ext2 = New System.Windows.Forms.TextBox()
        Me.Ext1 = New System.Windows.Forms.TextBox()
        Me.Email2 = New System.Windows.Forms.TextBox()
        Me.Email1 = New System.Windows.Forms.TextBox()
        Me.RazonSoc = New System.Windows.Forms.TextBox()
        Me.TelUno = New System.Windows.Forms.TextBox()
        Me.TelDos = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LimiteCred = New System.Windows.Forms.TextBox()
        Me.Numero = New System.Windows.Forms.TextBox()
        Me.CodPos = New System.Windows.Forms.TextBox()
        Me.Colonia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Calle = New System.Windows.Forms.TextBox()
        Me.Pais = New System.Windows.Forms.ComboBox()
        Me.Credito = New System.Windows.Forms.ComboBox()
        Me.Tipo = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NombreCom = New System.Windows.Forms.TextBox()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DGVProve = New System.Windows.Forms.DataGridView()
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
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCampos.SuspendLayout()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.Capturo)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEncabezado)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Controls.Add(Me.Id)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1114, 30)
        Me.PanelBarraTitulo.TabIndex = 9
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1057, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 906
        Me.btnMinimizar.TabStop = False
        '
        'Capturo
        '
        Me.Capturo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Capturo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Capturo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Capturo.ForeColor = System.Drawing.Color.White
        Me.Capturo.Location = New System.Drawing.Point(849, 8)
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
        Me.lblEncabezado.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.lblEncabezado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.ForeColor = System.Drawing.Color.White
        Me.lblEncabezado.Location = New System.Drawing.Point(9, 5)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(104, 19)
        Me.lblEncabezado.TabIndex = 4
        Me.lblEncabezado.Text = "Proveedores"
        Me.lblEncabezado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(1088, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.White
        Me.Id.Location = New System.Drawing.Point(129, 5)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(94, 20)
        Me.Id.TabIndex = 1
        '
        'PanelCampos
        '
        Me.PanelCampos.BackColor = System.Drawing.Color.White
        Me.PanelCampos.Controls.Add(Me.Calificación)
        Me.PanelCampos.Controls.Add(Me.btnEval)
        Me.PanelCampos.Controls.Add(Me.Label26)
        Me.PanelCampos.Controls.Add(Me.FechaEval)
        Me.PanelCampos.Controls.Add(Me.Label25)
        Me.PanelCampos.Controls.Add(Me.Plazo)
        Me.PanelCampos.Controls.Add(Me.btnBuscImg)
        Me.PanelCampos.Controls.Add(Me.btnQuitarImg)
        Me.PanelCampos.Controls.Add(Me.btnGuardarImg)
        Me.PanelCampos.Controls.Add(Me.Estado)
        Me.PanelCampos.Controls.Add(Me.btnEliminar)
        Me.PanelCampos.Controls.Add(Me.btnGrabar)
        Me.PanelCampos.Controls.Add(Me.Foto)
        Me.PanelCampos.Controls.Add(Me.Label6)
        Me.PanelCampos.Controls.Add(Me.Label15)
        Me.PanelCampos.Controls.Add(Me.Label20)
        Me.PanelCampos.Controls.Add(Me.Label16)
        Me.PanelCampos.Controls.Add(Me.Label24)
        Me.PanelCampos.Controls.Add(Me.Label19)
        Me.PanelCampos.Controls.Add(Me.Label23)
        Me.PanelCampos.Controls.Add(Me.Label17)
        Me.PanelCampos.Controls.Add(Me.Label18)
        Me.PanelCampos.Controls.Add(Me.Label11)
        Me.PanelCampos.Controls.Add(Me.Label10)
        Me.PanelCampos.Controls.Add(Me.Label5)
        Me.PanelCampos.Controls.Add(Me.Label14)
        Me.PanelCampos.Controls.Add(Me.Label21)
        Me.PanelCampos.Controls.Add(Me.Label8)
        Me.PanelCampos.Controls.Add(Me.Label1)
        Me.PanelCampos.Controls.Add(Me.Label22)
        Me.PanelCampos.Controls.Add(Me.Label13)
        Me.PanelCampos.Controls.Add(Me.Label9)
        Me.PanelCampos.Controls.Add(Me.Label4)
        Me.PanelCampos.Controls.Add(Me.Notas)
        Me.PanelCampos.Controls.Add(Me.Contacto2)
        Me.PanelCampos.Controls.Add(Me.Contacto1)
        Me.PanelCampos.Controls.Add(Me.Ext2)
        Me.PanelCampos.Controls.Add(Me.Ext1)
        Me.PanelCampos.Controls.Add(Me.Email2)
        Me.PanelCampos.Controls.Add(Me.Email1)
        Me.PanelCampos.Controls.Add(Me.RazonSoc)
        Me.PanelCampos.Controls.Add(Me.TelUno)
        Me.PanelCampos.Controls.Add(Me.TelDos)
        Me.PanelCampos.Controls.Add(Me.Label7)
        Me.PanelCampos.Controls.Add(Me.LimiteCred)
        Me.PanelCampos.Controls.Add(Me.Numero)
        Me.PanelCampos.Controls.Add(Me.CodPos)
        Me.PanelCampos.Controls.Add(Me.Colonia)
        Me.PanelCampos.Controls.Add(Me.Label3)
        Me.PanelCampos.Controls.Add(Me.Calle)
        Me.PanelCampos.Controls.Add(Me.Pais)
        Me.PanelCampos.Controls.Add(Me.Credito)
        Me.PanelCampos.Controls.Add(Me.Tipo)
        Me.PanelCampos.Controls.Add(Me.Label12)
        Me.PanelCampos.Controls.Add(Me.NombreCom)
        Me.PanelCampos.Controls.Add(Me.Fecha)
        Me.PanelCampos.Controls.Add(Me.Label2)
        Me.PanelCampos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCampos.Location = New System.Drawing.Point(0, 30)
        Me.PanelCampos.Name = "PanelCampos"
        Me.PanelCampos.Size = New System.Drawing.Size(1114, 244)
        Me.PanelCampos.TabIndex = 0
        '
        'Calificación
        '
        Me.Calificación.BackColor = System.Drawing.Color.White
        Me.Calificación.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Calificación.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calificación.ForeColor = System.Drawing.Color.Navy
        Me.Calificación.Location = New System.Drawing.Point(734, 208)
        Me.Calificación.Name = "Calificación"
        Me.Calificación.ReadOnly = True
        Me.Calificación.Size = New System.Drawing.Size(43, 21)
        Me.Calificación.TabIndex = 45
        Me.Calificación.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnEval
        '
        Me.btnEval.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEval.Image = My.Resources.encuesta201
        Me.btnEval.Location = New System.Drawing.Point(781, 204)
        Me.btnEval.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEval.Name = "btnEval"
        Me.btnEval.Size = New System.Drawing.Size(60, 28)
        Me.btnEval.TabIndex = 46
        Me.btnEval.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(649, 211)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 17)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Calificación:"
        '
        'FechaEval
        '
        Me.FechaEval.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEval.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaEval.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.FechaEval.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.FechaEval.Enabled = False
        Me.FechaEval.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaEval.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaEval.Location = New System.Drawing.Point(556, 208)
        Me.FechaEval.Name = "FechaEval"
        Me.FechaEval.Size = New System.Drawing.Size(80, 21)
        Me.FechaEval.TabIndex = 43
        Me.FechaEval.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(476, 195)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 34)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Fecha" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Evaluación:"
        '
        'Plazo
        '
        Me.Plazo.BackColor = System.Drawing.Color.White
        Me.Plazo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Plazo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Plazo.ForeColor = System.Drawing.Color.Navy
        Me.Plazo.Location = New System.Drawing.Point(781, 38)
        Me.Plazo.Name = "Plazo"
        Me.Plazo.Size = New System.Drawing.Size(30, 21)
        Me.Plazo.TabIndex = 14
        Me.Plazo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBuscImg
        '
        Me.btnBuscImg.Image = My.Resources.Buscar15
        Me.btnBuscImg.Location = New System.Drawing.Point(1049, 82)
        Me.btnBuscImg.Name = "btnBuscImg"
        Me.btnBuscImg.Size = New System.Drawing.Size(30, 28)
        Me.btnBuscImg.TabIndex = 21
        Me.btnBuscImg.UseVisualStyleBackColor = True
        '
        'btnQuitarImg
        '
        Me.btnQuitarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnQuitarImg.Image = My.Resources.Erease15
        Me.btnQuitarImg.Location = New System.Drawing.Point(1049, 148)
        Me.btnQuitarImg.Name = "btnQuitarImg"
        Me.btnQuitarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnQuitarImg.TabIndex = 23
        Me.btnQuitarImg.UseVisualStyleBackColor = True
        '
        'btnGuardarImg
        '
        Me.btnGuardarImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGuardarImg.Image = My.Resources.Guardar15
        Me.btnGuardarImg.Location = New System.Drawing.Point(1049, 115)
        Me.btnGuardarImg.Name = "btnGuardarImg"
        Me.btnGuardarImg.Size = New System.Drawing.Size(30, 28)
        Me.btnGuardarImg.TabIndex = 22
        Me.btnGuardarImg.UseVisualStyleBackColor = True
        '
        'Estado
        '
        Me.Estado.BackColor = System.Drawing.Color.White
        Me.Estado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Estado.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estado.ForeColor = System.Drawing.Color.Navy
        Me.Estado.Location = New System.Drawing.Point(129, 136)
        Me.Estado.Name = "Estado"
        Me.Estado.Size = New System.Drawing.Size(213, 21)
        Me.Estado.TabIndex = 8
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.Firebrick
        Me.btnEliminar.FlatAppearance.BorderSize = 0
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.White
        Me.btnEliminar.Image = My.Resources.Eliminar24
        Me.btnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminar.Location = New System.Drawing.Point(968, 204)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(92, 32)
        Me.btnEliminar.TabIndex = 25
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnGrabar
        '
        Me.btnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.btnGrabar.FlatAppearance.BorderSize = 0
        Me.btnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrabar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrabar.ForeColor = System.Drawing.Color.White
        Me.btnGrabar.Image = My.Resources.Guardar24
        Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrabar.Location = New System.Drawing.Point(865, 204)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(92, 32)
        Me.btnGrabar.TabIndex = 24
        Me.btnGrabar.Text = "Guardar"
        Me.btnGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'Foto
        '
        Me.Foto.BackColor = System.Drawing.Color.Transparent
        Me.Foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Foto.Location = New System.Drawing.Point(886, 13)
        Me.Foto.Margin = New System.Windows.Forms.Padding(0)
        Me.Foto.Name = "Foto"
        Me.Foto.Size = New System.Drawing.Size(158, 163)
        Me.Foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Foto.TabIndex = 42
        Me.Foto.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(33, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Teléfono 1:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(34, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 17)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Notas:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(476, 137)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 17)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Contácto 2:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(476, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 17)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Contácto 1:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(917, 179)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 17)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Logo Proveedor"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(783, 136)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 17)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Extensión"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(810, 40)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 17)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "(dias)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(783, 66)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 17)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Extensión"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(503, 161)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 17)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "E - Mail:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(503, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 17)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "E - Mail:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(33, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Razón Social:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(273, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Teléfono 2:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(354, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 17)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "País:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(465, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 17)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Tiene Crédito:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(237, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 17)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Tipo Prov.:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(683, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Plazo de pago:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(683, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 17)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Límite Crédito:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(348, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 17)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Núm.:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(356, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 17)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "C.P.:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(33, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Colonia:"
        '
        'Notas
        '
        Me.Notas.BackColor = System.Drawing.Color.White
        Me.Notas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notas.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notas.ForeColor = System.Drawing.Color.Navy
        Me.Notas.Location = New System.Drawing.Point(130, 184)
        Me.Notas.Multiline = True
        Me.Notas.Name = "Notas"
        Me.Notas.Size = New System.Drawing.Size(327, 48)
        Me.Notas.TabIndex = 12
        '
        'Contacto2
        '
        Me.Contacto2.BackColor = System.Drawing.Color.White
        Me.Contacto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Contacto2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacto2.ForeColor = System.Drawing.Color.Navy
        Me.Contacto2.Location = New System.Drawing.Point(558, 136)
        Me.Contacto2.Name = "Contacto2"
        Me.Contacto2.Size = New System.Drawing.Size(219, 21)
        Me.Contacto2.TabIndex = 18
        '
        'Contacto1
        '
        Me.Contacto1.BackColor = System.Drawing.Color.White
        Me.Contacto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Contacto1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacto1.ForeColor = System.Drawing.Color.Navy
        Me.Contacto1.Location = New System.Drawing.Point(558, 64)
        Me.Contacto1.Name = "Contacto1"
        Me.Contacto1.Size = New System.Drawing.Size(219, 21)
        Me.Contacto1.TabIndex = 15
        '
        'Ext2
        '
        Me.Ext2.BackColor = System.Drawing.Color.White
        Me.Ext2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ext2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ext2.ForeColor = System.Drawing.Color.Navy
        Me.Ext2.Location = New System.Drawing.Point(783, 160)
        Me.Ext2.Name = "Ext2"
        Me.Ext2.Size = New System.Drawing.Size(63, 21)
        Me.Ext2.TabIndex = 20
        '
        'Ext1
        '
        Me.Ext1.BackColor = System.Drawing.Color.White
        Me.Ext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ext1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ext1.ForeColor = System.Drawing.Color.Navy
        Me.Ext1.Location = New System.Drawing.Point(783, 88)
        Me.Ext1.Name = "Ext1"
        Me.Ext1.Size = New System.Drawing.Size(63, 21)
        Me.Ext1.TabIndex = 17
        '
        'Email2
        '
        Me.Email2.BackColor = System.Drawing.Color.White
        Me.Email2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Email2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email2.ForeColor = System.Drawing.Color.Navy
        Me.Email2.Location = New System.Drawing.Point(558, 160)
        Me.Email2.Name = "Email2"
        Me.Email2.Size = New System.Drawing.Size(219, 21)
        Me.Email2.TabIndex = 19
        '
        'Email1
        '
        Me.Email1.BackColor = System.Drawing.Color.White
        Me.Email1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Email1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email1.ForeColor = System.Drawing.Color.Navy
        Me.Email1.Location = New System.Drawing.Point(558, 88)
        Me.Email1.Name = "Email1"
        Me.Email1.Size = New System.Drawing.Size(219, 21)
        Me.Email1.TabIndex = 16
        '
        'RazonSoc
        '
        Me.RazonSoc.BackColor = System.Drawing.Color.White
        Me.RazonSoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RazonSoc.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RazonSoc.ForeColor = System.Drawing.Color.Navy
        Me.RazonSoc.Location = New System.Drawing.Point(129, 39)
        Me.RazonSoc.Name = "RazonSoc"
        Me.RazonSoc.Size = New System.Drawing.Size(327, 21)
        Me.RazonSoc.TabIndex = 2
        '
        'TelUno
        '
        Me.TelUno.BackColor = System.Drawing.Color.White
        Me.TelUno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TelUno.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelUno.ForeColor = System.Drawing.Color.Navy
        Me.TelUno.Location = New System.Drawing.Point(129, 160)
        Me.TelUno.Name = "TelUno"
        Me.TelUno.Size = New System.Drawing.Size(105, 21)
        Me.TelUno.TabIndex = 10
        '
        'TelDos
        '
        Me.TelDos.BackColor = System.Drawing.Color.White
        Me.TelDos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TelDos.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelDos.ForeColor = System.Drawing.Color.Navy
        Me.TelDos.Location = New System.Drawing.Point(351, 160)
        Me.TelDos.Name = "TelDos"
        Me.TelDos.Size = New System.Drawing.Size(105, 21)
        Me.TelDos.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(33, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 17)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Ciudad/Edo.:"
        '
        'LimiteCred
        '
        Me.LimiteCred.BackColor = System.Drawing.Color.White
        Me.LimiteCred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LimiteCred.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteCred.ForeColor = System.Drawing.Color.Navy
        Me.LimiteCred.Location = New System.Drawing.Point(781, 14)
        Me.LimiteCred.Name = "LimiteCred"
        Me.LimiteCred.Size = New System.Drawing.Size(65, 21)
        Me.LimiteCred.TabIndex = 14
        Me.LimiteCred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Numero
        '
        Me.Numero.BackColor = System.Drawing.Color.White
        Me.Numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Numero.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Numero.ForeColor = System.Drawing.Color.Navy
        Me.Numero.Location = New System.Drawing.Point(391, 87)
        Me.Numero.Name = "Numero"
        Me.Numero.Size = New System.Drawing.Size(65, 21)
        Me.Numero.TabIndex = 5
        '
        'CodPos
        '
        Me.CodPos.BackColor = System.Drawing.Color.White
        Me.CodPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodPos.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodPos.ForeColor = System.Drawing.Color.Navy
        Me.CodPos.Location = New System.Drawing.Point(391, 111)
        Me.CodPos.Name = "CodPos"
        Me.CodPos.Size = New System.Drawing.Size(65, 21)
        Me.CodPos.TabIndex = 7
        '
        'Colonia
        '
        Me.Colonia.BackColor = System.Drawing.Color.White
        Me.Colonia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colonia.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonia.ForeColor = System.Drawing.Color.Navy
        Me.Colonia.Location = New System.Drawing.Point(129, 111)
        Me.Colonia.Name = "Colonia"
        Me.Colonia.Size = New System.Drawing.Size(213, 21)
        Me.Colonia.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(33, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Calle:"
        '
        'Calle
        '
        Me.Calle.BackColor = System.Drawing.Color.White
        Me.Calle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Calle.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calle.ForeColor = System.Drawing.Color.Navy
        Me.Calle.Location = New System.Drawing.Point(129, 87)
        Me.Calle.Name = "Calle"
        Me.Calle.Size = New System.Drawing.Size(213, 21)
        Me.Calle.TabIndex = 4
        '
        'Pais
        '
        Me.Pais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Pais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Pais.BackColor = System.Drawing.Color.White
        Me.Pais.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pais.ForeColor = System.Drawing.Color.Navy
        Me.Pais.FormattingEnabled = True
        Me.Pais.Items.AddRange(New Object() {"MEX.", "USA"})
        Me.Pais.Location = New System.Drawing.Point(391, 134)
        Me.Pais.Name = "Pais"
        Me.Pais.Size = New System.Drawing.Size(65, 24)
        Me.Pais.TabIndex = 9
        '
        'Credito
        '
        Me.Credito.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Credito.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Credito.BackColor = System.Drawing.Color.White
        Me.Credito.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Credito.ForeColor = System.Drawing.Color.Navy
        Me.Credito.FormattingEnabled = True
        Me.Credito.Items.AddRange(New Object() {"SI", "NO"})
        Me.Credito.Location = New System.Drawing.Point(558, 14)
        Me.Credito.Name = "Credito"
        Me.Credito.Size = New System.Drawing.Size(60, 24)
        Me.Credito.TabIndex = 13
        '
        'Tipo
        '
        Me.Tipo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Tipo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Tipo.BackColor = System.Drawing.Color.White
        Me.Tipo.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tipo.ForeColor = System.Drawing.Color.Navy
        Me.Tipo.FormattingEnabled = True
        Me.Tipo.Items.AddRange(New Object() {"Alimentos y bebidas", "Artículos de limpieza", "Equipo de cómputo y TI", "Ferretería", "Insumos generales", "Mantenimiento", "Materia prima", "Material de construcción", "Material de curación", "Material eléctrico", "Medicamentos", "Papelería y oficina", "Refacciones y maquinaria", "Ropa y uniformes", "Servicios generales", "Servicios profesionales", "Transporte y logística"})
        Me.Tipo.Location = New System.Drawing.Point(311, 13)
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Size = New System.Drawing.Size(145, 24)
        Me.Tipo.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(33, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 17)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Nombre Com.:"
        '
        'NombreCom
        '
        Me.NombreCom.BackColor = System.Drawing.Color.White
        Me.NombreCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NombreCom.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreCom.ForeColor = System.Drawing.Color.Navy
        Me.NombreCom.Location = New System.Drawing.Point(129, 63)
        Me.NombreCom.Name = "NombreCom"
        Me.NombreCom.Size = New System.Drawing.Size(327, 21)
        Me.NombreCom.TabIndex = 3
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(129, 13)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(80, 21)
        Me.Fecha.TabIndex = 0
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(33, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Fecha:"
        '
        'DGVProve
        '
        Me.DGVProve.AllowUserToAddRows = False
        Me.DGVProve.AllowUserToDeleteRows = False
        Me.DGVProve.AllowUserToOrderColumns = True
        Me.DGVProve.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVProve.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGVProve.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DGVProve.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVProve.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGVProve.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(115, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVProve.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DGVProve.ColumnHeadersHeight = 30
        Me.DGVProve.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVProve.DefaultCellStyle = DataGridViewCellStyle28
        Me.DGVProve.Dock = System.Windows.Forms.DockStyle.Top
        Me.DGVProve.EnableHeadersVisualStyles = False
        Me.DGVProve.GridColor = System.Drawing.Color.Silver
        Me.DGVProve.Location = New System.Drawing.Point(0, 274)
        Me.DGVProve.Name = "DGVProve"
        Me.DGVProve.ReadOnly = True
        Me.DGVProve.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVProve.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DGVProve.RowHeadersVisible = False
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(122, Byte), Integer))
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.ScrollBar
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.White
        Me.DGVProve.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.DGVProve.Size = New System.Drawing.Size(1114, 412)
        Me.DGVProve.TabIndex = 1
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
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.bsCriterio, Me.bsFiltro, Me.ToolStripSeparator1, Me.ToolStripLabel5, Me.btnVerTodos, Me.ToolStripLabel6, Me.btnImprimir, Me.ToolStripLabel7, Me.btnEditar, Me.ToolStripLabel2, Me.btnNuevo})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 689)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(1114, 31)
        Me.BindingNavigator1.TabIndex = 12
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
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(101, 28)
        Me.ToolStripLabel1.Text = "   Búsqueda por:"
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
        Me.bsFiltro.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnVerTodos.Image = My.Resources.Grid24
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = My.Resources.Print24
        Me.btnImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(28, 28)
        Me.btnImprimir.Text = "Imprimir listado..."
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(14, 28)
        Me.ToolStripLabel7.Text = "  "
        '
        'btnEditar
        '
        Me.btnEditar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEditar.Image = My.Resources.Edit24
        Me.btnEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(28, 28)
        Me.btnEditar.Text = "Editar registro..."
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(14, 28)
        Me.ToolStripLabel2.Text = "  "
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNuevo.Image = My.Resources.New24
        Me.btnNuevo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(130, 28)
        Me.btnNuevo.Text = "Nuevo registro..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1114, 720)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.DGVProve)
        Me.Controls.Add(Me.PanelCampos)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProveedores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogo de Proveedores"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCampos.ResumeLayout(False)
        Me.PanelCampos.PerformLayout()
        CType(Me.Foto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents Capturo As TextBox
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Id As TextBox
    Friend WithEvents PanelCampos As Panel
    Friend WithEvents Estado As TextBox
    Friend WithEvents btnEliminar As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents Foto As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Notas As TextBox
    Friend WithEvents Contacto2 As TextBox
    Friend WithEvents Contacto1 As TextBox
    Friend WithEvents Ext2 As TextBox
    Friend WithEvents Ext1 As TextBox
    Friend WithEvents Email2 As TextBox
    Friend WithEvents Email1 As TextBox
    Friend WithEvents RazonSoc As TextBox
    Friend WithEvents TelUno As TextBox
    Friend WithEvents TelDos As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Numero As TextBox
    Friend WithEvents CodPos As TextBox
    Friend WithEvents Colonia As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Calle As TextBox
    Friend WithEvents Pais As ComboBox
    Friend WithEvents Tipo As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents NombreCom As TextBox
    Friend WithEvents Fecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DGVProve As DataGridView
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
    Friend WithEvents btnImprimir As ToolStripButton
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents btnEditar As ToolStripButton
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents btnNuevo As ToolStripButton
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnBuscImg As Button
    Friend WithEvents btnQuitarImg As Button
    Friend WithEvents btnGuardarImg As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents LimiteCred As TextBox
    Friend WithEvents Credito As ComboBox
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents Plazo As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Calificación As TextBox
    Friend WithEvents btnEval As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents FechaEval As DateTimePicker
    Friend WithEvents Label25 As Label
End Class
