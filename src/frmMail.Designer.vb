<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMail))
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Para = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Asunto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Adjunto1 = New System.Windows.Forms.TextBox()
        Me.Mensaje = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Adjunto2 = New System.Windows.Forms.TextBox()
        Me.btnCargar = New System.Windows.Forms.Button()
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnPath1 = New System.Windows.Forms.Button()
        Me.btnPath2 = New System.Windows.Forms.Button()
        Me.btnEnviar = New System.Windows.Forms.Button()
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
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(718, 30)
        Me.PanelBarraTitulo.TabIndex = 8
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lblEmpresa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.White
        Me.lblEmpresa.Location = New System.Drawing.Point(9, 5)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(184, 19)
        Me.lblEmpresa.TabIndex = 4
        Me.lblEmpresa.Text = ":: Notificación E-mail  ::"
        Me.lblEmpresa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCerrar
        '
        Me.btnCerrar.AccessibleDescription = ""
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.Image = My.Resources.Resources.Icono_cerrar_FN
        Me.btnCerrar.Location = New System.Drawing.Point(692, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(25, 25)
        Me.btnCerrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCerrar.TabIndex = 0
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.Tag = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(33, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 17)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Para:"
        '
        'Para
        '
        Me.Para.BackColor = System.Drawing.Color.Gainsboro
        Me.Para.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Para.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Para.ForeColor = System.Drawing.Color.Navy
        Me.Para.Location = New System.Drawing.Point(74, 36)
        Me.Para.Multiline = True
        Me.Para.Name = "Para"
        Me.Para.Size = New System.Drawing.Size(537, 87)
        Me.Para.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 164)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Asunto:"
        '
        'Asunto
        '
        Me.Asunto.BackColor = System.Drawing.Color.Gainsboro
        Me.Asunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Asunto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Asunto.ForeColor = System.Drawing.Color.Navy
        Me.Asunto.Location = New System.Drawing.Point(74, 163)
        Me.Asunto.Name = "Asunto"
        Me.Asunto.Size = New System.Drawing.Size(537, 21)
        Me.Asunto.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Adjunto 1:"
        '
        'Adjunto1
        '
        Me.Adjunto1.BackColor = System.Drawing.Color.Gainsboro
        Me.Adjunto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Adjunto1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adjunto1.ForeColor = System.Drawing.Color.Navy
        Me.Adjunto1.Location = New System.Drawing.Point(74, 187)
        Me.Adjunto1.Name = "Adjunto1"
        Me.Adjunto1.Size = New System.Drawing.Size(474, 21)
        Me.Adjunto1.TabIndex = 5
        '
        'Mensaje
        '
        Me.Mensaje.BackColor = System.Drawing.Color.Gainsboro
        Me.Mensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mensaje.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mensaje.ForeColor = System.Drawing.Color.Navy
        Me.Mensaje.Location = New System.Drawing.Point(74, 236)
        Me.Mensaje.Multiline = True
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(537, 228)
        Me.Mensaje.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 237)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Mensaje:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Adjunto 2:"
        '
        'Adjunto2
        '
        Me.Adjunto2.BackColor = System.Drawing.Color.Gainsboro
        Me.Adjunto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Adjunto2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adjunto2.ForeColor = System.Drawing.Color.Navy
        Me.Adjunto2.Location = New System.Drawing.Point(74, 211)
        Me.Adjunto2.Name = "Adjunto2"
        Me.Adjunto2.Size = New System.Drawing.Size(474, 21)
        Me.Adjunto2.TabIndex = 5
        '
        'btnCargar
        '
        Me.btnCargar.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnCargar.FlatAppearance.BorderSize = 0
        Me.btnCargar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCargar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargar.ForeColor = System.Drawing.Color.White
        Me.btnCargar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCargar.Location = New System.Drawing.Point(457, 129)
        Me.btnCargar.Name = "btnCargar"
        Me.btnCargar.Size = New System.Drawing.Size(110, 24)
        Me.btnCargar.TabIndex = 47
        Me.btnCargar.Text = "Cargar buzones"
        Me.btnCargar.UseVisualStyleBackColor = False
        '
        'btnLimpiar
        '
        Me.btnLimpiar.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnLimpiar.FlatAppearance.BorderSize = 0
        Me.btnLimpiar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLimpiar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpiar.ForeColor = System.Drawing.Color.White
        Me.btnLimpiar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLimpiar.Location = New System.Drawing.Point(74, 129)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(110, 24)
        Me.btnLimpiar.TabIndex = 46
        Me.btnLimpiar.Text = "Limpiar buzones"
        Me.btnLimpiar.UseVisualStyleBackColor = False
        '
        'btnSetup
        '
        Me.btnSetup.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSetup.FlatAppearance.BorderSize = 0
        Me.btnSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSetup.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetup.ForeColor = System.Drawing.Color.White
        Me.btnSetup.Image = My.Resources.Resources.engranaje2
        Me.btnSetup.Location = New System.Drawing.Point(573, 129)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(38, 24)
        Me.btnSetup.TabIndex = 48
        Me.btnSetup.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnCancel.Image = My.Resources.Resources.x_roja_2
        Me.btnCancel.Location = New System.Drawing.Point(586, 189)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(25, 20)
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnPath1
        '
        Me.btnPath1.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPath1.FlatAppearance.BorderSize = 0
        Me.btnPath1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPath1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPath1.ForeColor = System.Drawing.Color.White
        Me.btnPath1.Image = My.Resources.Resources.clip1
        Me.btnPath1.Location = New System.Drawing.Point(554, 189)
        Me.btnPath1.Name = "btnPath1"
        Me.btnPath1.Size = New System.Drawing.Size(25, 20)
        Me.btnPath1.TabIndex = 44
        Me.btnPath1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPath1.UseVisualStyleBackColor = False
        '
        'btnPath2
        '
        Me.btnPath2.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPath2.FlatAppearance.BorderSize = 0
        Me.btnPath2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPath2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPath2.ForeColor = System.Drawing.Color.White
        Me.btnPath2.Image = My.Resources.Resources.clip1
        Me.btnPath2.Location = New System.Drawing.Point(554, 213)
        Me.btnPath2.Name = "btnPath2"
        Me.btnPath2.Size = New System.Drawing.Size(25, 20)
        Me.btnPath2.TabIndex = 45
        Me.btnPath2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPath2.UseVisualStyleBackColor = False
        '
        'btnEnviar
        '
        Me.btnEnviar.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnEnviar.FlatAppearance.BorderSize = 0
        Me.btnEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnviar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviar.ForeColor = System.Drawing.Color.White
        Me.btnEnviar.Image = My.Resources.Resources.enviar_correo
        Me.btnEnviar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEnviar.Location = New System.Drawing.Point(617, 429)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(90, 33)
        Me.btnEnviar.TabIndex = 10
        Me.btnEnviar.Text = "    Enviar"
        Me.btnEnviar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEnviar.UseVisualStyleBackColor = False
        '
        'frmMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(718, 474)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnCargar)
        Me.Controls.Add(Me.btnLimpiar)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPath1)
        Me.Controls.Add(Me.btnPath2)
        Me.Controls.Add(Me.btnEnviar)
        Me.Controls.Add(Me.Adjunto2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Adjunto1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Asunto)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Para)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMail"
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        CType(Me.btnCerrar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents lblEmpresa As Label
    Friend WithEvents btnCerrar As PictureBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Para As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Asunto As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Adjunto1 As TextBox
    Friend WithEvents Mensaje As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnEnviar As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents Label3 As Label
    Friend WithEvents Adjunto2 As TextBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnPath1 As Button
    Friend WithEvents btnPath2 As Button
    Friend WithEvents btnSetup As Button
    Friend WithEvents btnCargar As Button
    Friend WithEvents btnLimpiar As Button
End Class
