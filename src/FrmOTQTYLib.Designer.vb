<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOTQTYLib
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOTQTYLib))
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.BtnGrabar = New System.Windows.Forms.Button()
        Me.Retrabajo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Scrap = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Final = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.Inspec = New System.Windows.Forms.TextBox()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.PanelMain.SuspendLayout()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.BtnGrabar)
        Me.PanelMain.Controls.Add(Me.Retrabajo)
        Me.PanelMain.Controls.Add(Me.Label17)
        Me.PanelMain.Controls.Add(Me.Scrap)
        Me.PanelMain.Controls.Add(Me.Label15)
        Me.PanelMain.Controls.Add(Me.Final)
        Me.PanelMain.Controls.Add(Me.Label25)
        Me.PanelMain.Controls.Add(Me.PanelBarraTitulo)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(222, 209)
        Me.PanelMain.TabIndex = 0
        '
        'BtnGrabar
        '
        Me.BtnGrabar.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnGrabar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrabar.ForeColor = System.Drawing.Color.White
        Me.BtnGrabar.Location = New System.Drawing.Point(15, 167)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(193, 30)
        Me.BtnGrabar.TabIndex = 3
        Me.BtnGrabar.Text = "Procesar Cantidades"
        Me.BtnGrabar.UseVisualStyleBackColor = False
        '
        'Retrabajo
        '
        Me.Retrabajo.BackColor = System.Drawing.SystemColors.Window
        Me.Retrabajo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Retrabajo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Retrabajo.ForeColor = System.Drawing.Color.Black
        Me.Retrabajo.Location = New System.Drawing.Point(130, 127)
        Me.Retrabajo.Name = "Retrabajo"
        Me.Retrabajo.Size = New System.Drawing.Size(78, 21)
        Me.Retrabajo.TabIndex = 2
        Me.Retrabajo.Tag = "Cantidad de Retrabajo"
        Me.Retrabajo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 17)
        Me.Label17.TabIndex = 891
        Me.Label17.Text = "Cant. Retrabajo:"
        '
        'Scrap
        '
        Me.Scrap.BackColor = System.Drawing.SystemColors.Window
        Me.Scrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Scrap.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scrap.ForeColor = System.Drawing.Color.Black
        Me.Scrap.Location = New System.Drawing.Point(130, 103)
        Me.Scrap.Name = "Scrap"
        Me.Scrap.Size = New System.Drawing.Size(78, 21)
        Me.Scrap.TabIndex = 1
        Me.Scrap.Tag = "Cantidad de Retrabajo"
        Me.Scrap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 17)
        Me.Label15.TabIndex = 892
        Me.Label15.Text = "Scrap generado:"
        '
        'Final
        '
        Me.Final.BackColor = System.Drawing.SystemColors.Window
        Me.Final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Final.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Final.ForeColor = System.Drawing.Color.Black
        Me.Final.Location = New System.Drawing.Point(130, 79)
        Me.Final.Name = "Final"
        Me.Final.Size = New System.Drawing.Size(78, 21)
        Me.Final.TabIndex = 0
        Me.Final.Tag = "Cantidad de Retrabajo"
        Me.Final.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 17)
        Me.Label25.TabIndex = 893
        Me.Label25.Text = "Cant. liberada:"
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.LightSlateGray
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.Inspec)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(222, 59)
        Me.PanelBarraTitulo.TabIndex = 65
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(6, 6)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(184, 19)
        Me.lblEmpresa.TabIndex = 66
        Me.lblEmpresa.Text = "Liberación de Calidad"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Inspec
        '
        Me.Inspec.BackColor = System.Drawing.Color.LightSlateGray
        Me.Inspec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Inspec.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inspec.ForeColor = System.Drawing.Color.Yellow
        Me.Inspec.Location = New System.Drawing.Point(11, 39)
        Me.Inspec.Name = "Inspec"
        Me.Inspec.Size = New System.Drawing.Size(200, 14)
        Me.Inspec.TabIndex = 65
        Me.Inspec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCerrar
        '
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(196, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        '
        'FrmOTQTYLib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 209)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOTQTYLib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cantidad en OT"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelMain As Panel
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Retrabajo As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Scrap As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Final As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents BtnGrabar As Button
    Friend WithEvents Inspec As TextBox
    Friend WithEvents lblEmpresa As Label
End Class
