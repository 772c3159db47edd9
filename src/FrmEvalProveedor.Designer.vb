<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEvalProveedor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEvalProveedor))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btnMinimizar = New System.Windows.Forms.PictureBox()
        Me.EvaluadoPor = New System.Windows.Forms.TextBox()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Id = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Periodo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.IdProveedor = New System.Windows.Forms.TextBox()
        Me.FechaProx = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnGrabar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Calif1 = New System.Windows.Forms.ComboBox()
        Me.Calif3 = New System.Windows.Forms.ComboBox()
        Me.Calif2 = New System.Windows.Forms.ComboBox()
        Me.Calif5 = New System.Windows.Forms.ComboBox()
        Me.Calif6 = New System.Windows.Forms.ComboBox()
        Me.Calif4 = New System.Windows.Forms.ComboBox()
        Me.Calif8 = New System.Windows.Forms.ComboBox()
        Me.Calif9 = New System.Windows.Forms.ComboBox()
        Me.Calif7 = New System.Windows.Forms.ComboBox()
        Me.Calif10 = New System.Windows.Forms.ComboBox()
        Me.CalFinal = New System.Windows.Forms.TextBox()
        Me.Calif11 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Obs1 = New System.Windows.Forms.TextBox()
        Me.Obs2 = New System.Windows.Forms.TextBox()
        Me.Obs3 = New System.Windows.Forms.TextBox()
        Me.Obs4 = New System.Windows.Forms.TextBox()
        Me.Obs8 = New System.Windows.Forms.TextBox()
        Me.Obs7 = New System.Windows.Forms.TextBox()
        Me.Obs6 = New System.Windows.Forms.TextBox()
        Me.Obs5 = New System.Windows.Forms.TextBox()
        Me.Obs11 = New System.Windows.Forms.TextBox()
        Me.Obs10 = New System.Windows.Forms.TextBox()
        Me.Obs9 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Fecha = New System.Windows.Forms.DateTimePicker()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.Label35)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.EvaluadoPor)
        Me.PanelBarraTitulo.Controls.Add(Me.lblEncabezado)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Controls.Add(Me.Id)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(910, 30)
        Me.PanelBarraTitulo.TabIndex = 10
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(553, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 17)
        Me.Label35.TabIndex = 907
        Me.Label35.Text = "Evaluado por:"
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Image = My.Resources.Resources.Icono_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(853, 2)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(25, 25)
        Me.btnMinimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnMinimizar.TabIndex = 906
        Me.btnMinimizar.TabStop = False
        '
        'EvaluadoPor
        '
        Me.EvaluadoPor.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.EvaluadoPor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EvaluadoPor.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EvaluadoPor.ForeColor = System.Drawing.Color.White
        Me.EvaluadoPor.Location = New System.Drawing.Point(649, 8)
        Me.EvaluadoPor.Name = "EvaluadoPor"
        Me.EvaluadoPor.ReadOnly = True
        Me.EvaluadoPor.Size = New System.Drawing.Size(193, 14)
        Me.EvaluadoPor.TabIndex = 2
        Me.EvaluadoPor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEncabezado
        '
        Me.lblEncabezado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEncabezado.AutoSize = True
        Me.lblEncabezado.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblEncabezado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.ForeColor = System.Drawing.Color.White
        Me.lblEncabezado.Location = New System.Drawing.Point(9, 5)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(204, 19)
        Me.lblEncabezado.TabIndex = 4
        Me.lblEncabezado.Text = "Evaluación de Proveedor"
        Me.lblEncabezado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(884, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Id.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Id.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.ForeColor = System.Drawing.Color.White
        Me.Id.Location = New System.Drawing.Point(237, 5)
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Size = New System.Drawing.Size(94, 20)
        Me.Id.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Periodo:"
        '
        'Periodo
        '
        Me.Periodo.BackColor = System.Drawing.Color.White
        Me.Periodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Periodo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Periodo.ForeColor = System.Drawing.Color.Navy
        Me.Periodo.Location = New System.Drawing.Point(110, 36)
        Me.Periodo.Name = "Periodo"
        Me.Periodo.Size = New System.Drawing.Size(117, 21)
        Me.Periodo.TabIndex = 2
        Me.Periodo.Tag = "Periodo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Razón Social:"
        '
        'Proveedor
        '
        Me.Proveedor.BackColor = System.Drawing.Color.White
        Me.Proveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Proveedor.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proveedor.ForeColor = System.Drawing.Color.Navy
        Me.Proveedor.Location = New System.Drawing.Point(110, 84)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Size = New System.Drawing.Size(324, 21)
        Me.Proveedor.TabIndex = 6
        Me.Proveedor.Tag = "Razón Social"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(14, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 17)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Id. Proveedor:"
        '
        'IdProveedor
        '
        Me.IdProveedor.BackColor = System.Drawing.Color.White
        Me.IdProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IdProveedor.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdProveedor.ForeColor = System.Drawing.Color.Navy
        Me.IdProveedor.Location = New System.Drawing.Point(110, 60)
        Me.IdProveedor.Name = "IdProveedor"
        Me.IdProveedor.ReadOnly = True
        Me.IdProveedor.Size = New System.Drawing.Size(54, 21)
        Me.IdProveedor.TabIndex = 4
        Me.IdProveedor.Tag = "IdProveedor"
        '
        'FechaProx
        '
        Me.FechaProx.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaProx.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaProx.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.FechaProx.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.FechaProx.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaProx.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaProx.Location = New System.Drawing.Point(354, 60)
        Me.FechaProx.Name = "FechaProx"
        Me.FechaProx.Size = New System.Drawing.Size(80, 21)
        Me.FechaProx.TabIndex = 5
        Me.FechaProx.Tag = "Prox. Fecha eval."
        Me.FechaProx.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(244, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Próx. evaluación:"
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
        Me.btnImprimir.Location = New System.Drawing.Point(584, 36)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(102, 30)
        Me.btnImprimir.TabIndex = 1
        Me.btnImprimir.Text = "&Imprimir       "
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnGrabar
        '
        Me.btnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.btnGrabar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGrabar.FlatAppearance.BorderSize = 0
        Me.btnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrabar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrabar.ForeColor = System.Drawing.Color.White
        Me.btnGrabar.Image = My.Resources.Resources.Guardar24
        Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGrabar.Location = New System.Drawing.Point(471, 36)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(102, 30)
        Me.btnGrabar.TabIndex = 0
        Me.btnGrabar.Text = "&Grabar     "
        Me.btnGrabar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 17)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Respuesta eficiente cuando se solicita cotizacion:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(221, 17)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Calidad en el producto y/o servicio:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(14, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 17)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Velocidad de respuesta:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(14, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 17)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Atención personalizada:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 346)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 17)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Condiciones de pago:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 318)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 17)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Flexibilidad en el servicio:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(14, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 17)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Precio competitivo:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(14, 262)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(233, 17)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Cumplimiento en tiempos de entrega:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(14, 430)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(159, 17)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Estabilidad del suministro:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 402)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(276, 17)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Tiene disponibilidad para resolver problemas:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(14, 374)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(263, 17)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Entrega de ordenes de compra completas:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(351, 430)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 16)
        Me.Label16.TabIndex = 72
        Me.Label16.Text = "10%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(351, 402)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 16)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "5%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(351, 374)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 16)
        Me.Label18.TabIndex = 70
        Me.Label18.Text = "15%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(351, 346)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 16)
        Me.Label19.TabIndex = 69
        Me.Label19.Text = "10%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(351, 318)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 16)
        Me.Label20.TabIndex = 68
        Me.Label20.Text = "5%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(351, 290)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 16)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "10%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(351, 262)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 16)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "15%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(351, 234)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 16)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "5%"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(351, 206)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 16)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "5%"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(351, 178)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 16)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "15%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(351, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 16)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "5%"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(481, 458)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(156, 16)
        Me.Label27.TabIndex = 61
        Me.Label27.Text = "<< - CALIFICACION FINAL"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(351, 458)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 16)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "100%"
        '
        'Calif1
        '
        Me.Calif1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif1.BackColor = System.Drawing.Color.White
        Me.Calif1.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif1.ForeColor = System.Drawing.Color.Navy
        Me.Calif1.FormattingEnabled = True
        Me.Calif1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif1.Location = New System.Drawing.Point(413, 150)
        Me.Calif1.Name = "Calif1"
        Me.Calif1.Size = New System.Drawing.Size(60, 24)
        Me.Calif1.TabIndex = 7
        Me.Calif1.Tag = "Calificación"
        Me.Calif1.Text = "0"
        '
        'Calif3
        '
        Me.Calif3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif3.BackColor = System.Drawing.Color.White
        Me.Calif3.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif3.ForeColor = System.Drawing.Color.Navy
        Me.Calif3.FormattingEnabled = True
        Me.Calif3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif3.Location = New System.Drawing.Point(413, 206)
        Me.Calif3.Name = "Calif3"
        Me.Calif3.Size = New System.Drawing.Size(60, 24)
        Me.Calif3.TabIndex = 11
        Me.Calif3.Tag = "Calificación"
        Me.Calif3.Text = "0"
        '
        'Calif2
        '
        Me.Calif2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif2.BackColor = System.Drawing.Color.White
        Me.Calif2.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif2.ForeColor = System.Drawing.Color.Navy
        Me.Calif2.FormattingEnabled = True
        Me.Calif2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif2.Location = New System.Drawing.Point(413, 178)
        Me.Calif2.Name = "Calif2"
        Me.Calif2.Size = New System.Drawing.Size(60, 24)
        Me.Calif2.TabIndex = 9
        Me.Calif2.Tag = "Calificación"
        Me.Calif2.Text = "0"
        '
        'Calif5
        '
        Me.Calif5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif5.BackColor = System.Drawing.Color.White
        Me.Calif5.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif5.ForeColor = System.Drawing.Color.Navy
        Me.Calif5.FormattingEnabled = True
        Me.Calif5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif5.Location = New System.Drawing.Point(413, 262)
        Me.Calif5.Name = "Calif5"
        Me.Calif5.Size = New System.Drawing.Size(60, 24)
        Me.Calif5.TabIndex = 15
        Me.Calif5.Tag = "Calificación"
        Me.Calif5.Text = "0"
        '
        'Calif6
        '
        Me.Calif6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif6.BackColor = System.Drawing.Color.White
        Me.Calif6.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif6.ForeColor = System.Drawing.Color.Navy
        Me.Calif6.FormattingEnabled = True
        Me.Calif6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif6.Location = New System.Drawing.Point(413, 290)
        Me.Calif6.Name = "Calif6"
        Me.Calif6.Size = New System.Drawing.Size(60, 24)
        Me.Calif6.TabIndex = 17
        Me.Calif6.Tag = "Calificación"
        Me.Calif6.Text = "0"
        '
        'Calif4
        '
        Me.Calif4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif4.BackColor = System.Drawing.Color.White
        Me.Calif4.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif4.ForeColor = System.Drawing.Color.Navy
        Me.Calif4.FormattingEnabled = True
        Me.Calif4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif4.Location = New System.Drawing.Point(413, 234)
        Me.Calif4.Name = "Calif4"
        Me.Calif4.Size = New System.Drawing.Size(60, 24)
        Me.Calif4.TabIndex = 13
        Me.Calif4.Tag = "Calificación"
        Me.Calif4.Text = "0"
        '
        'Calif8
        '
        Me.Calif8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif8.BackColor = System.Drawing.Color.White
        Me.Calif8.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif8.ForeColor = System.Drawing.Color.Navy
        Me.Calif8.FormattingEnabled = True
        Me.Calif8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif8.Location = New System.Drawing.Point(413, 346)
        Me.Calif8.Name = "Calif8"
        Me.Calif8.Size = New System.Drawing.Size(60, 24)
        Me.Calif8.TabIndex = 21
        Me.Calif8.Tag = "Calificación"
        Me.Calif8.Text = "0"
        '
        'Calif9
        '
        Me.Calif9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif9.BackColor = System.Drawing.Color.White
        Me.Calif9.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif9.ForeColor = System.Drawing.Color.Navy
        Me.Calif9.FormattingEnabled = True
        Me.Calif9.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif9.Location = New System.Drawing.Point(413, 374)
        Me.Calif9.Name = "Calif9"
        Me.Calif9.Size = New System.Drawing.Size(60, 24)
        Me.Calif9.TabIndex = 23
        Me.Calif9.Tag = "Calificación"
        Me.Calif9.Text = "0"
        '
        'Calif7
        '
        Me.Calif7.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif7.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif7.BackColor = System.Drawing.Color.White
        Me.Calif7.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif7.ForeColor = System.Drawing.Color.Navy
        Me.Calif7.FormattingEnabled = True
        Me.Calif7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif7.Location = New System.Drawing.Point(413, 318)
        Me.Calif7.Name = "Calif7"
        Me.Calif7.Size = New System.Drawing.Size(60, 24)
        Me.Calif7.TabIndex = 19
        Me.Calif7.Tag = "Calificación"
        Me.Calif7.Text = "0"
        '
        'Calif10
        '
        Me.Calif10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif10.BackColor = System.Drawing.Color.White
        Me.Calif10.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif10.ForeColor = System.Drawing.Color.Navy
        Me.Calif10.FormattingEnabled = True
        Me.Calif10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif10.Location = New System.Drawing.Point(413, 402)
        Me.Calif10.Name = "Calif10"
        Me.Calif10.Size = New System.Drawing.Size(60, 24)
        Me.Calif10.TabIndex = 25
        Me.Calif10.Tag = "Calificación"
        Me.Calif10.Text = "0"
        '
        'CalFinal
        '
        Me.CalFinal.BackColor = System.Drawing.Color.White
        Me.CalFinal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CalFinal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalFinal.ForeColor = System.Drawing.Color.Navy
        Me.CalFinal.Location = New System.Drawing.Point(413, 458)
        Me.CalFinal.Name = "CalFinal"
        Me.CalFinal.Size = New System.Drawing.Size(60, 21)
        Me.CalFinal.TabIndex = 29
        Me.CalFinal.Tag = "Calificación Final"
        '
        'Calif11
        '
        Me.Calif11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Calif11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Calif11.BackColor = System.Drawing.Color.White
        Me.Calif11.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calif11.ForeColor = System.Drawing.Color.Navy
        Me.Calif11.FormattingEnabled = True
        Me.Calif11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Calif11.Location = New System.Drawing.Point(413, 430)
        Me.Calif11.Name = "Calif11"
        Me.Calif11.Size = New System.Drawing.Size(60, 24)
        Me.Calif11.TabIndex = 27
        Me.Calif11.Tag = "Calificación"
        Me.Calif11.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Location = New System.Drawing.Point(17, 122)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 25)
        Me.Panel1.TabIndex = 83
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(71, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 16)
        Me.Label30.TabIndex = 62
        Me.Label30.Text = "ELEMENTOS A EVALUAR"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(600, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(141, 16)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "O B S E R V A C I O N E S"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(404, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 16)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "CALIF."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(301, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "PONDERACION"
        '
        'Obs1
        '
        Me.Obs1.BackColor = System.Drawing.Color.White
        Me.Obs1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs1.ForeColor = System.Drawing.Color.Navy
        Me.Obs1.Location = New System.Drawing.Point(481, 151)
        Me.Obs1.Name = "Obs1"
        Me.Obs1.Size = New System.Drawing.Size(413, 21)
        Me.Obs1.TabIndex = 8
        '
        'Obs2
        '
        Me.Obs2.BackColor = System.Drawing.Color.White
        Me.Obs2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs2.ForeColor = System.Drawing.Color.Navy
        Me.Obs2.Location = New System.Drawing.Point(481, 179)
        Me.Obs2.Name = "Obs2"
        Me.Obs2.Size = New System.Drawing.Size(413, 21)
        Me.Obs2.TabIndex = 10
        '
        'Obs3
        '
        Me.Obs3.BackColor = System.Drawing.Color.White
        Me.Obs3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs3.ForeColor = System.Drawing.Color.Navy
        Me.Obs3.Location = New System.Drawing.Point(481, 207)
        Me.Obs3.Name = "Obs3"
        Me.Obs3.Size = New System.Drawing.Size(413, 21)
        Me.Obs3.TabIndex = 12
        '
        'Obs4
        '
        Me.Obs4.BackColor = System.Drawing.Color.White
        Me.Obs4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs4.ForeColor = System.Drawing.Color.Navy
        Me.Obs4.Location = New System.Drawing.Point(481, 235)
        Me.Obs4.Name = "Obs4"
        Me.Obs4.Size = New System.Drawing.Size(413, 21)
        Me.Obs4.TabIndex = 14
        '
        'Obs8
        '
        Me.Obs8.BackColor = System.Drawing.Color.White
        Me.Obs8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs8.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs8.ForeColor = System.Drawing.Color.Navy
        Me.Obs8.Location = New System.Drawing.Point(481, 347)
        Me.Obs8.Name = "Obs8"
        Me.Obs8.Size = New System.Drawing.Size(413, 21)
        Me.Obs8.TabIndex = 22
        '
        'Obs7
        '
        Me.Obs7.BackColor = System.Drawing.Color.White
        Me.Obs7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs7.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs7.ForeColor = System.Drawing.Color.Navy
        Me.Obs7.Location = New System.Drawing.Point(481, 319)
        Me.Obs7.Name = "Obs7"
        Me.Obs7.Size = New System.Drawing.Size(413, 21)
        Me.Obs7.TabIndex = 20
        '
        'Obs6
        '
        Me.Obs6.BackColor = System.Drawing.Color.White
        Me.Obs6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs6.ForeColor = System.Drawing.Color.Navy
        Me.Obs6.Location = New System.Drawing.Point(481, 291)
        Me.Obs6.Name = "Obs6"
        Me.Obs6.Size = New System.Drawing.Size(413, 21)
        Me.Obs6.TabIndex = 18
        '
        'Obs5
        '
        Me.Obs5.BackColor = System.Drawing.Color.White
        Me.Obs5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs5.ForeColor = System.Drawing.Color.Navy
        Me.Obs5.Location = New System.Drawing.Point(481, 263)
        Me.Obs5.Name = "Obs5"
        Me.Obs5.Size = New System.Drawing.Size(413, 21)
        Me.Obs5.TabIndex = 16
        '
        'Obs11
        '
        Me.Obs11.BackColor = System.Drawing.Color.White
        Me.Obs11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs11.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs11.ForeColor = System.Drawing.Color.Navy
        Me.Obs11.Location = New System.Drawing.Point(481, 429)
        Me.Obs11.Name = "Obs11"
        Me.Obs11.Size = New System.Drawing.Size(413, 21)
        Me.Obs11.TabIndex = 28
        '
        'Obs10
        '
        Me.Obs10.BackColor = System.Drawing.Color.White
        Me.Obs10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs10.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs10.ForeColor = System.Drawing.Color.Navy
        Me.Obs10.Location = New System.Drawing.Point(481, 401)
        Me.Obs10.Name = "Obs10"
        Me.Obs10.Size = New System.Drawing.Size(413, 21)
        Me.Obs10.TabIndex = 26
        '
        'Obs9
        '
        Me.Obs9.BackColor = System.Drawing.Color.White
        Me.Obs9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Obs9.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obs9.ForeColor = System.Drawing.Color.Navy
        Me.Obs9.Location = New System.Drawing.Point(481, 373)
        Me.Obs9.Name = "Obs9"
        Me.Obs9.Size = New System.Drawing.Size(413, 21)
        Me.Obs9.TabIndex = 24
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(15, 504)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(430, 64)
        Me.Label33.TabIndex = 61
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(488, 504)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(393, 64)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "* Los proveedores con calificación entre 70% y 79% se consideran bajo  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   superv" &
    "isión." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* Los proveedores con calificación menor a 69% se retiran de la lista de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   proveedores."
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
        Me.btnMail.Location = New System.Drawing.Point(712, 86)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(183, 30)
        Me.btnMail.TabIndex = 30
        Me.btnMail.Text = "&Enviar e-mail proveedor"
        Me.btnMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMail.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(244, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(79, 17)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "Fecha Eval.:"
        '
        'Fecha
        '
        Me.Fecha.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.CalendarForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.Fecha.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.Fecha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(354, 36)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(80, 21)
        Me.Fecha.TabIndex = 3
        Me.Fecha.Tag = "Fecha"
        Me.Fecha.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'FrmEvalProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(910, 590)
        Me.Controls.Add(Me.btnMail)
        Me.Controls.Add(Me.Obs11)
        Me.Controls.Add(Me.Obs10)
        Me.Controls.Add(Me.Obs9)
        Me.Controls.Add(Me.Obs8)
        Me.Controls.Add(Me.Obs7)
        Me.Controls.Add(Me.Obs6)
        Me.Controls.Add(Me.Obs5)
        Me.Controls.Add(Me.Obs4)
        Me.Controls.Add(Me.Obs3)
        Me.Controls.Add(Me.Obs2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Calif11)
        Me.Controls.Add(Me.Calif10)
        Me.Controls.Add(Me.Calif8)
        Me.Controls.Add(Me.Calif9)
        Me.Controls.Add(Me.Calif7)
        Me.Controls.Add(Me.Calif5)
        Me.Controls.Add(Me.Calif6)
        Me.Controls.Add(Me.Calif4)
        Me.Controls.Add(Me.Calif2)
        Me.Controls.Add(Me.Calif3)
        Me.Controls.Add(Me.Calif1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnGrabar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Periodo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Obs1)
        Me.Controls.Add(Me.Proveedor)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CalFinal)
        Me.Controls.Add(Me.IdProveedor)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.FechaProx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEvalProveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evaluación de Proveedor"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnMinimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Id As TextBox
    Friend WithEvents EvaluadoPor As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Periodo As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Proveedor As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents IdProveedor As TextBox
    Friend WithEvents FechaProx As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnGrabar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Calif1 As ComboBox
    Friend WithEvents Calif3 As ComboBox
    Friend WithEvents Calif2 As ComboBox
    Friend WithEvents Calif5 As ComboBox
    Friend WithEvents Calif6 As ComboBox
    Friend WithEvents Calif4 As ComboBox
    Friend WithEvents Calif8 As ComboBox
    Friend WithEvents Calif9 As ComboBox
    Friend WithEvents Calif7 As ComboBox
    Friend WithEvents Calif10 As ComboBox
    Friend WithEvents CalFinal As TextBox
    Friend WithEvents Calif11 As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label30 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Obs1 As TextBox
    Friend WithEvents Obs2 As TextBox
    Friend WithEvents Obs3 As TextBox
    Friend WithEvents Obs4 As TextBox
    Friend WithEvents Obs8 As TextBox
    Friend WithEvents Obs7 As TextBox
    Friend WithEvents Obs6 As TextBox
    Friend WithEvents Obs5 As TextBox
    Friend WithEvents Obs11 As TextBox
    Friend WithEvents Obs10 As TextBox
    Friend WithEvents Obs9 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents btnMail As Button
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Fecha As DateTimePicker
End Class
