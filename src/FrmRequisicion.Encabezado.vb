' Loads, creates and prints requisition headers stored in the Req table, and lets the borderless
' form be dragged by its title bar or company label. On load the combos are filled; then the form
' either shows the requisition whose number was left in GlobalVariables.NoReq (when ReqFromHist is
' set) or starts blank with editing locked. The shared save flag marks an unsaved requisition in
' progress: BtnNuevo sets it after inserting a stub row, and closing or starting another
' requisition is refused while it is True. PassReg remembers a passed access check, so later new
' requisitions skip the password dialog.
Imports System.Data.SqlClient
Partial Public Class FrmRequisicion
    Inherits System.Windows.Forms.Form

    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag proceeds; mouse capture is released before the message is sent
        ' to the form's own handle.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0&)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0&)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' While a new requisition is unsaved, closing is refused so the stub row created by
        ' BtnNuevo is not left behind silently.
        If (save = True) Then
            MsgBox("Atención! Hay una Requisición en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else
            ' The form is closed first, then CerrarFormulario runs.
            Me.Close() : CerrarFormulario()
        End If
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmRequisicion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' PassReg and save are reset on every load, so the access dialog is asked again each time
        ' the form is opened.
        PassReg = False
        Me.KeyPreview = True
        save = False
        LlenarCombo(Proveedor, "Proveedores", "RazonSoc", "RazonSoc")
        LlenarCombo(MotivoPre, "CatRechazos", "Concepto", "Concepto")
        LlenarCombo(MotivoAut, "CatRechazos", "Concepto", "Concepto")
        TwoColCombo(Solicitante, "Departamentos", "Nombre", "CONCAT(Nombre, '-',Departamento) AS DisplayText")
        TwoColCombo(CboBusReq, "Req", "NoReq", "CONCAT(NoReq, '-',Proveedor) AS DisplayText")
        If ReqFromHist = True Then
            ' The flag is consumed here so a later load does not reopen the same requisition.
            ReqFromHist = False
            LimpiarCampos(Me)
            ActualizarForm(GlobalVariables.NoReq)
        Else
            BloquearOC(True) : LimpiarCampos(Me)
        End If
    End Sub

    ''' <summary>
    ''' Reads the single Req row whose Id matches and copies each column into its control; when no
    ''' row matches, only Id changes and the other fields keep their values.
    ''' </summary>
    Sub ActualizarForm(NoRequi As Integer)

        ' Id is filled before the query, so it is set even if no row is found.
        Id.Text = NoRequi

        Dim cn As New SqlConnection(cstring)
        Dim sqlSel As String = "SELECT * FROM Req WHERE Id=" & NoRequi

        Try
            Dim cmd As SqlCommand = New SqlCommand(sqlSel, cn)
            cn.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.HasRows Then
                dr.Read()
                Capturo.Text = dr("Capturo")
                NoReq.Text = dr("NoReq")
                Estatus.Text = dr("Estatus")
                Fecha.Value = CDate(dr("Fecha"))
                Proveedor.Text = dr("Proveedor")
                Solicitante.Text = dr("Solicitante")
                Depto.Text = dr("Depto")
                TipoReq.Text = dr("TipoReq")
                CargoA.Text = dr("CargoA")
                POCliente.Text = dr("POCliente")
                Prioridad.Text = dr("Prioridad")
                NoOC.Text = dr("NoOC")
                FechaOC.Text = dr("FechaOC")
                EstatusOC.Text = dr("EstatusOC")
                NoRecep.Text = dr("NoRecep")
                FechaRecep.Text = dr("FechaRecep")
                DiasTrans.Text = dr("DiasTrans")
                Moneda.Text = dr("Moneda")
                ' Total is shown as currency with two decimals in the current culture's format.
                Total.Text = FormatCurrency(dr("Total"), 2)
                Notas.Text = dr("Notas")
                NombrePre.Text = dr("NombrePre")
                CboPre.Text = dr("CboPre")
                MotivoPre.Text = dr("MotivoPre")
                NombreAut.Text = dr("NombreAut")
                CboAut.Text = dr("CboAut")
                MotivoAut.Text = dr("MotivoAut")

                ' The detail grid is loaded only after all header fields are filled.
                CargarDGVDatos()
                ' The compare is exact and case-sensitive: any status other than "PENDIENTE" locks
                ' the fields and disables save and delete, while print and duplicate stay enabled.
                If (Estatus.Text <> "PENDIENTE") Then
                    BtnEliminar.Enabled = False
                    BtnGrabar.Enabled = False
                    btnImprimir.Enabled = True
                    BtnDuplicar.Enabled = True
                    BloquearOC(True)
                Else
                    BtnEliminar.Enabled = True
                    BtnGrabar.Enabled = True
                    btnImprimir.Enabled = True
                    BtnDuplicar.Enabled = True
                    BloquearOC(False)
                End If
            End If
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            ' Any failure, including reading or converting a column, shows the full exception text
            ' and leaves the fields partly filled.
            MsgBox(ex.ToString, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' True disables and False enables this fixed set of editable controls; Estatus, NoReq and the
    ''' OC fields are not in the set.
    ''' </summary>
    Sub BloquearOC(Bloquear As Boolean)
        Dim arreglo() As Object = {Fecha, Proveedor, Solicitante, btnCatSoli, Depto, TipoReq, CargoA, POCliente, Prioridad, Moneda, btnAdd, btnDel, DGVDatos, BtnSum}
        For i = 0 To arreglo.Length - 1 Step 1
            CType(arreglo(i), Control).Enabled = Not (Bloquear)
        Next
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click

        If (save = True) Then
            MsgBox("Atención! Hay una Requisición en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else

            ' The access dialog is shown only until one check succeeds; afterwards VarClaveOK is
            ' forced True.
            If Not PassReg = True Then
                varOpcion = "Requisiciones"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If
            ' When the dialog is used, its outcome is read from VarClaveOK after it closes.
            If (VarClaveOK = True) Then
                PassReg = True
                EditRegReq = False
                LimpiarCampos(Me)
                DGVDatos.DataSource = Nothing : DGVDatos.Columns.Clear() : DGVDatos.Rows.Clear()
                BloquearOC(False)
                Fecha.Value = Date.Today
                Estatus.Text = "PENDIENTE"
                Capturo.Text = varUsuarioAcceso
                VarActivoCorreo = False
                ' The next number is the highest existing NoReq plus one; with a maximum of 57 the
                ' new requisition gets 58.
                NoReq.Text = DMax("NoReq", "Req") + 1

                ' A stub row is inserted at once, and SCOPE_IDENTITY in the same batch returns the
                ' new row's identity, which is kept in Id.
                Dim sqlInsert As String = "INSERT INTO Req (Capturo, NoReq) VALUES(@Capturo, @NoReq) SELECT SCOPE_IDENTITY()"
                Try
                    Dim cn As New SqlConnection(cstring)
                    Dim cmd As New SqlCommand(sqlInsert, cn)

                    cn.Open()
                    cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                    cmd.Parameters.AddWithValue("@NoReq", CInt(NoReq.Text))
                    Id.Text = CStr(cmd.ExecuteScalar)
                    cn.Close()
                    cmd = Nothing

                    BtnGrabar.Enabled = True
                    btnImprimir.Enabled = False
                    BtnEliminar.Enabled = True
                    BtnDuplicar.Enabled = False
                    ' save stays True until the requisition is saved or cancelled, blocking close
                    ' and another new requisition.
                    save = True
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
        End If

    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing needs a loaded requisition number; an empty NoReq only shows a notice.
        If (NoReq.Text Is Nothing Or IsDBNull(NoReq.Text) = True Or NoReq.Text = "") Then
            MsgBox("Atención! No existe una Requisición cargada, Por favor carge una para continuar.", vbInformation + vbOKOnly, "Mensaje del Sistema")
        Else
            varTipoReporte = "REQUISICION"
            ' The report form reads the requisition number and report type from these shared
            ' variables, so they are set before it opens.
            GlobalVariables.NoReq = CInt(Me.NoReq.Text)
            VarMasterDetail = True

            Dim ofrm = New FrmRepUniVCom
            ofrm.lblEncabezado.Text = "Reporte: Requisición Electrónica"
            ofrm.Text = "Reporte: Requisición Electrónica"
            ofrm.ShowDialog()
        End If
    End Sub

End Class
