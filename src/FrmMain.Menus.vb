' Runs the main form's collapsible side menu and its submenu panels, and lets the form be dragged,
' minimized or closed. OcultarMNU and MostrarMNU swap which header controls are shown, clear or
' restore the menu button captions, and switch the form between a 59-pixel width and the size
' saved in sw and sh. Meanwhile the tmOcultarMenu and tmMostrarMenu timers resize PanelMenu,
' PanelLogo and PanelBarraTitulo in 20-pixel steps. MostrarPanel, through OcultaPaneles, keeps at
' most one submenu panel open. Each module button expands the menu first when PanelMenu is exactly
' 59 wide, so a submenu never opens inside the collapsed strip.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' ============================
    ' MOVIMIENTO DEL FORMULARIO
    ' ============================
#Region "Movimiento y Drag del Form"
    ''' <summary>
    ''' Only a left-button move passes the guard. The four MouseMove handlers repeat the same three
    ''' steps, so pressing on the title bar, the company label, PictureBox2 or the logo panel all
    ''' start the form drag.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The capture the pressed control holds is released before the message goes to the form's
        ' own Handle, so the message acts on the form rather than on that control.
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub
    Private Sub PictureBox2_MouseMove_1(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub
    Private Sub PanelLogo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelLogo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub
#End Region

    ' =======================================================
    ' METODODS DE MENÚS, BOTONES Y CUSTOMIZACION DEL DASHBOARD
    ' =======================================================

#Region "Funcionamiento de menús y Customizacion de Dashboard"


    ' Metodo Para Apagar los SubMenús
    Private Sub OcultaPaneles()
        ' These nine panels are the full set MostrarPanel can close. A new submenu panel must be
        ' added here, or it would stay open beside another one.
        PanelMan.Visible = False
        PanelFact.Visible = False
        PanelCobra.Visible = False
        PanelCompras.Visible = False
        PanelCxP.Visible = False
        PanelEmpleados.Visible = False
        PanelCAS.Visible = False
        PanelMisc.Visible = False
        PanelIT.Visible = False
    End Sub

    Private Sub MostrarPanel(ByVal SubMenu As Panel)
        ' Opening a hidden panel first hides every panel, so only one is open. Clicking the button
        ' of the panel already open just closes it, leaving none open.
        If SubMenu.Visible = False Then
            OcultaPaneles()
            SubMenu.Visible = True
        Else
            SubMenu.Visible = False

        End If

    End Sub

#End Region

    ' *****************************************************
    ' Botones para el control de la Ventana del Formulario
    ' *****************************************************
#Region "Botones de Cierre"
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Application.Exit ends the whole application, not only this form.
        Application.Exit()
    End Sub



    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every submenu starts closed, whatever visibility the designer gave the panels.
        OcultaPaneles()

    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs)
        Application.Exit()
    End Sub

#End Region

    ' ****************************************
    ' EVENTOS DE LA CUSTOMIZACIÓN DEL DASHBOARD
    ' ****************************************
#Region "Eventos de Customizacion Dashboard"
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles btnOcultaMenu.Click
        'Sub para Ocultar el Menu cuando se PRESIONE el Botón
        OcultarMNU()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles btnMostrarMenu.Click
        MostrarMNU()
    End Sub

    ''' <summary>
    ''' The form is narrowed at once, while the timer shrinks the three panels over several ticks.
    ''' Any open submenu is closed so it doesn't show in the narrow strip.
    ''' </summary>
    Public Sub OcultarMNU()
        'Toggle para Ocultar los Controles del Dashboard
        tmOcultarMenu.Enabled = True
        btnMostrarMenu.Visible = True
        lblEmpresa.Visible = False
        btnCerrar.Visible = False
        btnMinimizar.Visible = False
        btnOcultaMenu.Visible = False
        LblLetras.Visible = True
        PictureBox2.Visible = False
        lblNivel.Visible = False
        lblUsuario.Visible = False
        lblMail.Visible = False
        lblServidor.Visible = False
        'Ocultar Texto de los Botones 
        BtnManufactura.Text = ""
        BtnFacturacion.Text = ""
        BtnCobranza.Text = ""
        BtnCompras.Text = ""
        BtnCuentasP.Text = ""
        BtnEmpleados.Text = ""
        BtnCas.Text = ""
        BtnMisc.Text = ""
        BtnIT.Text = ""
        BtnSalir.Text = ""

        ' sw and sh keep the size the form had at the most recent collapse, and MostrarMNU
        ' restores exactly that size.
        sw = Size.Width
        sh = Size.Height
        ' Only the width changes. The height is kept, so collapsing never changes the form's
        ' height.
        Size = New Size(59, sh)



        OcultaPaneles()

    End Sub

    Public Sub MostrarMNU()
        ' Restoring the saved size before the timer starts gives the panels room to grow back.
        Size = New Size(sw, sh)
        OcultaPaneles()
        ' Toggle para Mostrar los Controles del Dashboard
        tmMostrarMenu.Enabled = True
        btnMostrarMenu.Visible = False
        lblEmpresa.Visible = True
        btnCerrar.Visible = True
        btnMinimizar.Visible = True
        btnOcultaMenu.Visible = True
        LblLetras.Visible = False
        PictureBox2.Visible = True
        lblNivel.Visible = True
        lblUsuario.Visible = True
        lblMail.Visible = True
        lblServidor.Visible = True
        'Mostrar de nuevo el Texto en los Botones
        BtnManufactura.Text = "  Manufactura"
        BtnFacturacion.Text = "  Facturación"
        BtnCobranza.Text = "  Cobranza"
        ' A single & in a WinForms caption marks a mnemonic, so && is needed to show a literal
        ' ampersand.
        BtnCompras.Text = "  Compras && Inventarios"
        BtnCuentasP.Text = "  Cuentas x Pagar"
        BtnEmpleados.Text = "  Gestión de Empleados"
        BtnCas.Text = "  CAS"
        BtnMisc.Text = "  Miscelaneous"
        BtnIT.Text = "  IT && Control Accesos"
        BtnSalir.Text = "  Cerrar Sistema"

    End Sub


    ''' <summary>
    ''' Each tick trims 20 pixels from all three panels until PanelMenu is at most 75 wide. From 279
    ''' the width goes 259, 239, … 79, then 59, and the next tick stops the timer. That 59 is the
    ''' width the module buttons test for.
    ''' </summary>
    Private Sub tmOcultarMenu_Tick(sender As Object, e As EventArgs) Handles tmOcultarMenu.Tick
        ' Si el Ancho del Panel Izquierdo es menor o igual a 75
        If PanelMenu.Width <= 75 Then
            tmOcultarMenu.Enabled = False
        Else
            PanelMenu.Width = PanelMenu.Width - 20
            PanelLogo.Width = PanelLogo.Width - 20
            PanelBarraTitulo.Width = PanelBarraTitulo.Width - 20
        End If
    End Sub


    ''' <summary>
    ''' Each tick adds 20 pixels until PanelMenu reaches at least 279. From 59, eleven steps give
    ''' exactly 279, and the next tick disables the timer, which undoes the collapse step for step.
    ''' </summary>
    Private Sub tmMostrarMenu_Tick(sender As Object, e As EventArgs) Handles tmMostrarMenu.Tick
        ' Si el Ancho del Panel Izquierdo es Mayor o igual a 279
        If PanelMenu.Width >= 279 Then
            tmMostrarMenu.Enabled = False
        Else
            PanelMenu.Width = PanelMenu.Width + 20
            PanelLogo.Width = PanelLogo.Width + 20
            PanelBarraTitulo.Width = PanelBarraTitulo.Width + 20
        End If
    End Sub

#End Region

    ' ****************************
    ' EVENTOS DE MENÚS Y SUBMENÚS
    ' ****************************
    'Instrucción de Control IF para verificar si la Barra está Oculta o no, esto debido a que si se intenta 
    'Acceder a un SubMenú sin mostrar el Menú significa tener que mostrar primero el Menú
#Region "Eventos de Menús y SubMenús "

    Private Sub BtnManufactura_Click(sender As Object, e As EventArgs) Handles BtnManufactura.Click
        ' Only the exact 59 width counts as collapsed. While the width is still between 59 and
        ' 279, the click just toggles the panel. Every module button below follows this same
        ' pattern with its own panel.
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelMan)
        Else
            MostrarPanel(PanelMan)
        End If
    End Sub
    Private Sub BtnFacturacion_Click(sender As Object, e As EventArgs) Handles BtnFacturacion.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelFact)
        Else
            MostrarPanel(PanelFact)
        End If
    End Sub
    Private Sub BtnCobranza_Click(sender As Object, e As EventArgs) Handles BtnCobranza.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelCobra)
        Else
            MostrarPanel(PanelCobra)
        End If
    End Sub
    Private Sub BtnCompras_Click(sender As Object, e As EventArgs) Handles BtnCompras.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelCompras)
        Else
            MostrarPanel(PanelCompras)
        End If
    End Sub
    Private Sub BtnCuentasP_Click(sender As Object, e As EventArgs) Handles BtnCuentasP.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelCxP)
        Else
            MostrarPanel(PanelCxP)
        End If
    End Sub
    Private Sub BtnEmpleados_Click(sender As Object, e As EventArgs) Handles BtnEmpleados.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelEmpleados)
        Else
            MostrarPanel(PanelEmpleados)
        End If
    End Sub
    Private Sub BtnCas_Click(sender As Object, e As EventArgs) Handles BtnCas.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelCAS)
        Else
            MostrarPanel(PanelCAS)
        End If
    End Sub
    Private Sub BtnMisc_Click(sender As Object, e As EventArgs) Handles BtnMisc.Click
        If PanelMenu.Width = 59 Then
            MostrarMNU()
            MostrarPanel(PanelMisc)
        Else
            MostrarPanel(PanelMisc)
        End If
    End Sub
#End Region

End Class
