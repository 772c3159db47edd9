<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsigFact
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAsigFact))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NoFact = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NuevoNoFact = New System.Windows.Forms.TextBox()
        Me.FechaFac = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnRenum = New System.Windows.Forms.Button()
        Me.PanelBarraTitulo.SuspendLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.lblEmpresa)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(288, 30)
        Me.PanelBarraTitulo.TabIndex = 12
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(26, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(207, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "RE-ASIGNAR No. FACTURA"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(262, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 17)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "No. Factura actual:"
        '
        'NoFact
        '
        Me.NoFact.BackColor = System.Drawing.Color.White
        Me.NoFact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoFact.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoFact.ForeColor = System.Drawing.Color.Navy
        Me.NoFact.Location = New System.Drawing.Point(152, 45)
        Me.NoFact.Name = "NoFact"
        Me.NoFact.ReadOnly = True
        Me.NoFact.Size = New System.Drawing.Size(97, 21)
        Me.NoFact.TabIndex = 121
        Me.NoFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 17)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nuevo No. Factura:"
        '
        'NuevoNoFact
        '
        Me.NuevoNoFact.BackColor = System.Drawing.Color.White
        Me.NuevoNoFact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NuevoNoFact.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuevoNoFact.ForeColor = System.Drawing.Color.Navy
        Me.NuevoNoFact.Location = New System.Drawing.Point(152, 72)
        Me.NuevoNoFact.Name = "NuevoNoFact"
        Me.NuevoNoFact.Size = New System.Drawing.Size(97, 21)
        Me.NuevoNoFact.TabIndex = 123
        Me.NuevoNoFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FechaFac
        '
        Me.FechaFac.CalendarFont = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFac.CalendarForeColor = System.Drawing.Color.Navy
        Me.FechaFac.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.FechaFac.CalendarTrailingForeColor = System.Drawing.Color.Navy
        Me.FechaFac.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaFac.Location = New System.Drawing.Point(152, 99)
        Me.FechaFac.Name = "FechaFac"
        Me.FechaFac.Size = New System.Drawing.Size(97, 21)
        Me.FechaFac.TabIndex = 125
        Me.FechaFac.Value = New Date(2019, 11, 13, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(51, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Fecha factura:"
        '
        'btnRenum
        '
        Me.btnRenum.BackColor = System.Drawing.Color.LightGray
        Me.btnRenum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRenum.FlatAppearance.BorderSize = 0
        Me.btnRenum.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenum.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnRenum.Image = My.Resources.Resources.duplicar24Org
        Me.btnRenum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRenum.Location = New System.Drawing.Point(69, 137)
        Me.btnRenum.Name = "btnRenum"
        Me.btnRenum.Size = New System.Drawing.Size(150, 34)
        Me.btnRenum.TabIndex = 127
        Me.btnRenum.Text = "RE-ASIGNAR"
        Me.btnRenum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRenum.UseVisualStyleBackColor = False
        '
        'frmAsigFact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(288, 181)
        Me.Controls.Add(Me.btnRenum)
        Me.Controls.Add(Me.FechaFac)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NuevoNoFact)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NoFact)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAsigFact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RE-ASIGNAR FACTURA"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents NoFact As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents NuevoNoFact As TextBox
    Friend WithEvents FechaFac As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents btnRenum As Button
End Class
