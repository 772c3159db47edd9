' Handles the main window's menu buttons: one exits, one reveals the IT panel, one opens the
' configuration dialog, and the rest open child forms. Most form buttons share one pattern: when
' CheckForm returns True the form is raised, set back to normal size and the panels are hidden
' with OcultaPaneles; otherwise the button is tinted DodgerBlue and the form is shown. The users
' and access-control buttons first run the modal frmAcceso prompt, read its verdict from the
' shared GlobalVariables.VarClaveOK, and log a granted entry with CreaBitacora before opening
' their form.
Imports System.Data.SqlClient
Imports RENVAREN.ConectionBD


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When PanelMenu is exactly 59 pixels wide, MostrarMNU runs before the panel is shown; at any
    ''' other width only MostrarPanel runs, so PanelIT is shown in both branches.
    ''' </summary>
    Private Sub BtnIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIT.Click
        If PanelMenu.Width = 59 Then

            MostrarMNU()

            MostrarPanel(PanelIT)
        Else

            MostrarPanel(PanelIT)
        End If

    End Sub

    ''' <summary>
    ''' Application.Exit asks every open form to close and ends the message loops, so child forms
    ''' opened from this menu go down with the main window.
    ''' </summary>
    Private Sub BtnSalir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Application.Exit()
    End Sub

    Private Sub BtnProductos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProductos.Click
        ' The reuse branch sets WindowState to Normal after BringToFront, so a minimized or
        ' maximized instance comes back at its normal size and no second copy is opened.
        If CheckForm(FrmProductos) Then 'OK! form is already open

            FrmProductos.BringToFront()
            FrmProductos.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            ' The blue tint marks the button only when the form is first opened here; raising an
            ' already open form leaves the button colour as it is.
            Me.BtnProductos.BackColor = Color.DodgerBlue
            OcultaPaneles()
            ' Show is modeless, so this handler returns at once and the main window stays usable
            ' while the form is open.
            FrmProductos.Show()
        End If
    End Sub


    ''' <summary>
    ''' Same open-or-raise pattern as the products button; only the form and the button to tint
    ''' change.
    ''' </summary>
    Private Sub btnSecuenciaOp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecuenciaOp.Click
        If CheckForm(FrmSecuenciaOp) Then 'OK! form is already open

            FrmSecuenciaOp.BringToFront()
            FrmSecuenciaOp.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.btnSecuenciaOp.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmSecuenciaOp.Show()
        End If
    End Sub

    Private Sub btnInspProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInspProc.Click
        If CheckForm(FrmInspeccionProcesos) Then 'OK! form is already open

            FrmInspeccionProcesos.BringToFront()
            FrmInspeccionProcesos.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.btnInspProc.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmInspeccionProcesos.Show()
        End If
    End Sub

    ''' <summary>
    ''' The handler name does not match the button it serves; the Handles clause, not the name,
    ''' wires it to BtnOCCliente.
    ''' </summary>
    Private Sub BtnManu1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOCCliente.Click
        If CheckForm(FrmOC) Then 'OK! form is already open
            FrmOC.BringToFront()
            FrmOC.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else
            Me.BtnOCCliente.BackColor = Color.DodgerBlue
            FrmOC.Show()
        End If

    End Sub

    Private Sub BtnHistOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHistOC.Click
        If CheckForm(FrmOCHist) Then 'OK! form is already open

            FrmOCHist.BringToFront()
            FrmOCHist.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnHistOC.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmOCHist.Show()
        End If
    End Sub

    Private Sub BtnHistDetOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHistDetOC.Click
        If CheckForm(FrmOCDet) Then 'OK! form is already open

            FrmOCDet.BringToFront()
            FrmOCDet.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnHistDetOC.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmOCDet.Show()
        End If
    End Sub

    Private Sub BtnOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOT.Click
        If CheckForm(FrmOT) Then 'OK! form is already open

            FrmOT.BringToFront()
            FrmOT.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnOT.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmOT.Show()
        End If

    End Sub

    ''' <summary>
    ''' FrmOTHisto is checked by its own CheckForm call, so it can be open at the same time as FrmOT
    ''' and opening one does not raise the other.
    ''' </summary>
    Private Sub BtnHistoOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHistoOT.Click

        If CheckForm(FrmOTHisto) Then 'OK! form is already open

            FrmOTHisto.BringToFront()
            FrmOTHisto.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnHistoOT.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmOTHisto.Show()
        End If
    End Sub
    Private Sub BtnBoms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBoms.Click

        If CheckForm(FrmExplosionMat) Then 'OK! form is already open

            FrmExplosionMat.BringToFront()
            FrmExplosionMat.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnBoms.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmExplosionMat.Show()
        End If
    End Sub

    Private Sub BtnPackingL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPackingL.Click
        If CheckForm(FrmPackL) Then 'OK! form is already open

            FrmPackL.BringToFront()
            FrmPackL.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnPackingL.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmPackL.Show()
        End If
    End Sub

    Private Sub BtnHistoPackL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHistoPackL.Click

        If CheckForm(FrmPackLHisto) Then 'OK! form is already open

            FrmPackLHisto.BringToFront()
            FrmPackLHisto.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnHistoPackL.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmPackLHisto.Show()
        End If
    End Sub


    ''' <summary>
    ''' BtnRecepMP opens FrmPersonalOP; the names do not match, and the Handles clause is what binds
    ''' the button to this handler.
    ''' </summary>
    Private Sub BtnRecepMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecepMP.Click

        If CheckForm(FrmPersonalOP) Then 'OK! form is already open
            FrmPersonalOP.BringToFront()
            FrmPersonalOP.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnRecepMP.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmPersonalOP.Show()
        End If
    End Sub

    ''' <summary>
    ''' VarOpcion is set before ShowDialog, so the option text is already in the shared field for
    ''' the whole time frmAcceso is open.
    ''' </summary>
    Private Sub BtnITUsuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnITUsuarios.Click
        Dim Observaciones As String = ""
        GlobalVariables.VarOpcion = "Acceso a Usuarios"
        ' ShowDialog blocks until frmAcceso closes, so the VarClaveOK check below sees whatever
        ' value the dialog left in the shared field.
        frmAcceso.ShowDialog()

        If GlobalVariables.VarClaveOK Then
            ' The entry is logged with the user held in varUsuarioAcceso before the form branch,
            ' so an access is recorded even when the form is only raised.
            CreaBitacora(GlobalVariables.varUsuarioAcceso, "Usuarios", "Acceso", Observaciones)
            If CheckForm(frmUsuarios) Then 'OK! form is already open

                frmUsuarios.BringToFront()
                frmUsuarios.WindowState = FormWindowState.Normal
                OcultaPaneles()
            Else

                Me.BtnITUsuarios.BackColor = Color.DodgerBlue
                ' The form is opened with ShowDialog, so the main window is blocked until
                ' frmUsuarios closes, unlike the modeless Show used by the catalog and order
                ' buttons.
                frmUsuarios.ShowDialog()
            End If


        Else
            ' Every case where VarClaveOK is False ends here with the same message and nothing
            ' logged.
            MsgBox("Contraseña Inválida o No Autorizada.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If


    End Sub
    ''' <summary>
    ''' Same access sequence as the users button with its own VarOpcion text and log module name;
    ''' here the open branch also hides the panels before the modal frmControlACC.
    ''' </summary>
    Private Sub BtnITControlAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnITControlAcc.Click
        Dim Observaciones As String = ""
        GlobalVariables.VarOpcion = "Acceso a Control de Accesos"
        frmAcceso.ShowDialog()

        If GlobalVariables.VarClaveOK Then
            CreaBitacora(GlobalVariables.varUsuarioAcceso, "Control de Accesos", "Acceso", Observaciones)
            If CheckForm(frmControlACC) Then 'OK! form is already open
                frmControlACC.BringToFront()
                frmControlACC.WindowState = FormWindowState.Normal
                OcultaPaneles()
            Else
                Me.BtnITControlAcc.BackColor = Color.DodgerBlue
                OcultaPaneles()
                frmControlACC.ShowDialog()
            End If


        Else
            MsgBox("Contraseña Inválida o No Autorizada.", MsgBoxStyle.Information, "Mensaje del Sistema")


        End If


    End Sub

    ''' <summary>
    ''' Catalog buttons run the open-or-raise pattern with no access prompt; only the users and
    ''' access-control buttons go through frmAcceso.
    ''' </summary>
    Private Sub BtnCatArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCatArt.Click
        If CheckForm(FrmArticulos) Then 'OK! form is already open

            FrmArticulos.BringToFront()
            FrmArticulos.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnCatArt.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmArticulos.Show()
        End If
    End Sub

    Private Sub BtnCatProve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCatProve.Click
        If CheckForm(frmProveedores) Then 'OK! form is already open

            frmProveedores.BringToFront()
            frmProveedores.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnCatProve.BackColor = Color.DodgerBlue
            OcultaPaneles()
            frmProveedores.Show()
        End If
    End Sub

    Private Sub BtnReqElec_Click(sender As Object, e As EventArgs) Handles BtnReqElec.Click
        If CheckForm(FrmRequisicion) Then 'OK! form is already open

            FrmRequisicion.BringToFront()
            FrmRequisicion.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnReqElec.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmRequisicion.Show()
        End If
    End Sub

    ''' <summary>
    ''' frmPedidos and frmRecepPed are raised or opened independently; neither handler passes a
    ''' record or any shared value to its form.
    ''' </summary>
    Private Sub BtnOCProv_Click(sender As Object, e As EventArgs) Handles BtnOCProv.Click
        If CheckForm(frmPedidos) Then 'OK! form is already open

            frmPedidos.BringToFront()
            frmPedidos.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnOCProv.BackColor = Color.DodgerBlue
            OcultaPaneles()
            frmPedidos.Show()
        End If
    End Sub

    Private Sub BtnRecepOC_Click(sender As Object, e As EventArgs) Handles BtnRecepOC.Click
        If CheckForm(frmRecepPed) Then 'OK! form is already open

            frmRecepPed.BringToFront()
            frmRecepPed.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnRecepOC.BackColor = Color.DodgerBlue
            OcultaPaneles()

            frmRecepPed.Show()
        End If
    End Sub

    Private Sub BtnSalidasArt_Click(sender As Object, e As EventArgs) Handles BtnSalidasArt.Click
        If CheckForm(FrmSalidas) Then 'OK! form is already open

            FrmSalidas.BringToFront()
            FrmSalidas.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnSalidasArt.BackColor = Color.DodgerBlue
            OcultaPaneles()

            FrmSalidas.Show()
        End If
    End Sub

    Private Sub BtnDetalleEntSal_Click(sender As Object, e As EventArgs) Handles BtnDetalleEntSal.Click
        If CheckForm(FrmEntSalArt) Then 'OK! form is already open

            FrmEntSalArt.BringToFront()
            FrmEntSalArt.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnDetalleEntSal.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmEntSalArt.Show()
        End If
    End Sub

    Private Sub BtnInventario_Click(sender As Object, e As EventArgs) Handles BtnInventario.Click
        If CheckForm(FrmInventarioAJS) Then 'OK! form is already open

            FrmInventarioAJS.BringToFront()
            FrmInventarioAJS.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnInventario.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmInventarioAJS.Show()
        End If
    End Sub

    Private Sub BtnSugCompras_Click(sender As Object, e As EventArgs) Handles BtnSugCompras.Click
        If CheckForm(FrmSugeridoComp) Then 'OK! form is already open

            FrmSugeridoComp.BringToFront()
            FrmSugeridoComp.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            Me.BtnSugCompras.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmSugeridoComp.Show()
        End If
    End Sub

    ''' <summary>
    ''' varConfig is set to False before every display of frmAccesoConfig, so the dialog starts from
    ''' False whatever an earlier run left in the shared flag; OcultaPaneles runs only after the
    ''' modal dialog closes.
    ''' </summary>
    Private Sub BtnITConfig_Click(sender As Object, e As EventArgs) Handles BtnITConfig.Click
        GlobalVariables.varConfig = False
        frmAccesoConfig.ShowDialog()
        OcultaPaneles()
    End Sub

    ''' <summary>
    ''' Last of the open-or-raise handlers; adding a menu form means copying this block and changing
    ''' the form, the tinted button and the Handles clause together.
    ''' </summary>
    Private Sub btnClientes_Click(sender As Object, e As EventArgs) Handles btnClientes.Click
        If CheckForm(FrmClientes) Then 'OK! form is already open

            FrmClientes.BringToFront()
            FrmClientes.WindowState = FormWindowState.Normal
            OcultaPaneles()
        Else

            btnClientes.BackColor = Color.DodgerBlue
            OcultaPaneles()
            FrmClientes.Show()
        End If
    End Sub

End Class
