<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAsigNoPO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsigNoPO))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.btnRenum = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NuevoNoPO = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NoPO = New System.Windows.Forms.TextBox()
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
        Me.PanelBarraTitulo.TabIndex = 128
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
        Me.lblEmpresa.Size = New System.Drawing.Size(159, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = "RE-ASIGNAR No. PO"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = Global.RENVAREN.My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(262, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'btnRenum
        '
        Me.btnRenum.BackColor = System.Drawing.Color.LightGray
        Me.btnRenum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRenum.FlatAppearance.BorderSize = 0
        Me.btnRenum.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenum.ForeColor = System.Drawing.Color.DarkRed
        Me.btnRenum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRenum.Location = New System.Drawing.Point(69, 124)
        Me.btnRenum.Name = "btnRenum"
        Me.btnRenum.Size = New System.Drawing.Size(150, 34)
        Me.btnRenum.TabIndex = 135
        Me.btnRenum.Text = "RE-ASIGNAR"
        Me.btnRenum.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(46, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "Nuevo No. PO:"
        '
        'NuevoNoPO
        '
        Me.NuevoNoPO.BackColor = System.Drawing.Color.White
        Me.NuevoNoPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NuevoNoPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuevoNoPO.ForeColor = System.Drawing.Color.Navy
        Me.NuevoNoPO.Location = New System.Drawing.Point(144, 77)
        Me.NuevoNoPO.Name = "NuevoNoPO"
        Me.NuevoNoPO.Size = New System.Drawing.Size(97, 21)
        Me.NuevoNoPO.TabIndex = 131
        Me.NuevoNoPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(46, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 17)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "No. PO Actual:"
        '
        'NoPO
        '
        Me.NoPO.BackColor = System.Drawing.Color.White
        Me.NoPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoPO.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPO.ForeColor = System.Drawing.Color.Navy
        Me.NoPO.Location = New System.Drawing.Point(144, 50)
        Me.NoPO.Name = "NoPO"
        Me.NoPO.ReadOnly = True
        Me.NoPO.Size = New System.Drawing.Size(97, 21)
        Me.NoPO.TabIndex = 129
        Me.NoPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmAsigNoPO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 166)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.Controls.Add(Me.btnRenum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NuevoNoPO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NoPO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAsigNoPO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RE-ASIGANAR No. PO"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents btnRenum As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents NuevoNoPO As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents NoPO As TextBox
End Class
