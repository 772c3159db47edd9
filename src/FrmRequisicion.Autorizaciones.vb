Imports System.Data.SqlClient

Partial Public Class FrmRequisicion
    Inherits Form

    ''' <summary>
    ''' Copies the current grid row into the line-editing controls. Precio and Importe go through
    ''' CDbl before FormatCurrency, so a stored 1234.5 shows as a currency string in the system
    ''' culture, such as "$1,234.50". A non-numeric or null cell throws, and the message box appears
    ''' with the fields before it already overwritten.
    ''' </summary>
    Private Sub DGVDatosDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        Try
            Linea.Text = DGVDatos.CurrentRow.Cells("Linea").Value
            Codigo.Text = DGVDatos.CurrentRow.Cells("Codigo").Value
            Descripcion.Text = DGVDatos.CurrentRow.Cells("Descripcion").Value
            Udm.Text = DGVDatos.CurrentRow.Cells("UDM").Value
            PrioridadLin.Text = DGVDatos.CurrentRow.Cells("Prioridad").Value
            Cantidad.Text = DGVDatos.CurrentRow.Cells("Cantidad").Value
            Precio.Text = FormatCurrency(CDbl(DGVDatos.CurrentRow.Cells("Precio").Value))
            Importe.Text = FormatCurrency(CDbl(DGVDatos.CurrentRow.Cells("Importe").Value))
            TipoMov.Text = DGVDatos.CurrentRow.Cells("TipoMov").Value
            EditRegReq = True 'Editando Registro del detalle.
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter (key code 13) in the search combo loads the requisition whose number is the text
    ''' before the first hyphen. For example, "154-SUPPLIER" splits into "154" and "SUPPLIER", and
    ''' CargaForm(154) is called.
    ''' </summary>
    Private Sub CboBusReq_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusReq.KeyDown
        If e.KeyCode = 13 Then
            Dim ReqBuscar As Integer
            Dim valCbo As String
            ' Blank text or a leading part such as "ABC" fails IsNumeric, so the key press is
            ' ignored instead of CInt throwing.
            If Not IsNumeric(CboBusReq.Text.Split("-")(0)) Then Exit Sub
            valCbo = CInt(CboBusReq.Text.Split("-")(0))
            ReqBuscar = CInt(valCbo)
            CargaForm(ReqBuscar)
        End If
    End Sub

    ''' <summary>
    ''' Choosing a list item loads it at once. This path has no IsNumeric guard, so every item in
    ''' the list must begin with a numeric requisition number followed by a hyphen.
    ''' </summary>
    Private Sub CboBusReq_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusReq.SelectionChangeCommitted
        Dim ReqBuscar As Integer
        Dim valCbo As String
        valCbo = CInt(CboBusReq.Text.Split("-")(0))
        ReqBuscar = CInt(valCbo)
        CargaForm(ReqBuscar)
    End Sub

    ''' <summary>
    ''' Loads one requisition header by number, fills the header controls, reloads the detail grid
    ''' through CargaForm's call to CargarDGVDatos, and enables or locks buttons by status. Access
    ''' is asked for only once: the first successful call sets PassReg, and later calls skip the
    ''' dialog.
    ''' </summary>
    Sub CargaForm(ByVal VarNumeroReq As Integer)
        ' On the first call the access dialog opens modally with VarOpcion set to "Requisiciones",
        ' and VarClaveOK is read after the dialog closes. On later calls VarClaveOK is forced to
        ' True without prompting.
        If PassReg = False Then
            VarOpcion = "Requisiciones"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            ' PassReg is set only after a successful check, so a failed attempt brings up the
            ' dialog again on the next load.
            PassReg = True
            ' -----------------------------------------------------------------
            Dim cn As New SqlConnection(cstring)
            Dim strSql As String
            ' The number is an Integer, so only digits are concatenated: 154 gives "SELECT * FROM
            ' Req WHERE NoReq=154".
            strSql = "SELECT * FROM Req WHERE NoReq=" & VarNumeroReq

            Try
                Dim cm As New SqlCommand(strSql, cn)
                Dim Dr As SqlDataReader
                cn.Open()
                Dr = cm.ExecuteReader()

                ' When no row matches, the controls keep whatever the previous requisition left in
                ' them and the button states do not change. The reader is still closed below.
                If Dr.HasRows Then
                    ' Only the first row is read, so NoReq is taken to identify a single
                    ' requisition.
                    Dr.Read()
                    ' Each column is converted implicitly to the control's text. A NULL column
                    ' throws here, the Catch shows the error, and the controls after that point
                    ' keep their earlier values.
                    Id.Text = Dr("Id")
                    Capturo.Text = Dr("Capturo")
                    NoReq.Text = Dr("NoReq")
                    Estatus.Text = Dr("Estatus")
                    Fecha.Value = Dr("Fecha")
                    Proveedor.Text = Dr("Proveedor")
                    Solicitante.Text = Dr("Solicitante")
                    Depto.Text = Dr("Depto")
                    TipoReq.Text = Dr("TipoReq")
                    CargoA.Text = Dr("CargoA")
                    POCliente.Text = Dr("POCliente")
                    Prioridad.Text = Dr("Prioridad")
                    NoOC.Text = Dr("NoOC")
                    FechaOC.Text = Dr("FechaOC")
                    EstatusOC.Text = Dr("EstatusOC")
                    NoRecep.Text = Dr("NoRecep")
                    FechaRecep.Text = Dr("FechaRecep")
                    DiasTrans.Text = Dr("DiasTrans")
                    Moneda.Text = Dr("Moneda")
                    Total.Text = FormatCurrency(Dr("Total"), 2)
                    Notas.Text = Dr("Notas")
                    NombrePre.Text = Dr("NombrePre")
                    CboPre.Text = Dr("CboPre")
                    MotivoPre.Text = Dr("MotivoPre")
                    NombreAut.Text = Dr("NombreAut")
                    CboAut.Text = Dr("CboAut")
                    MotivoAut.Text = Dr("MotivoAut")

                    'DataGrid Detalle
                    CargarDGVDatos()

                    'Bloqueos de botones x estatus.
                    If Estatus.Text <> "PENDIENTE" Then
                        ' Any status other than exactly "PENDIENTE" disables delete and save and
                        ' locks the OC section. Print and duplicate are enabled in both branches.
                        BtnEliminar.Enabled = False
                        BtnGrabar.Enabled = False
                        btnImprimir.Enabled = True
                        BtnDuplicar.Enabled = True
                        BloquearOC(True) 'Bloquear cuadro OC (True)
                    Else
                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        btnImprimir.Enabled = True
                        BtnDuplicar.Enabled = True
                        BloquearOC(False) 'Bloquear cuadro OC (True)
                    End If
                End If

                ' The reader is closed before the command and connection, because the connection
                ' cannot be reused while a reader is open on it.
                Dr.Close()
                cm.Dispose()
                cn.Close()

                'Manda mensaje de autorización al asignar clave valida.
                VarActivoCorreo = False 'Si es true manda msgbox de autorización OC al cambiar Cbox, falla si es False.

            Catch ex As Exception
                ' Any failure while opening, reading or filling is reported with the full
                ' exception text.
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            End Try
            '------------------------------------------------------------------
        Else
            ' Reached when the access dialog leaves VarClaveOK False. Nothing is loaded, and
            ' PassReg stays False.
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' When the supplier field is left, both article combos are refilled with only the articles
    ''' whose Proveedor1 or Proveedor2 equals the supplier. Single quotes are doubled, so O'BRIEN
    ''' becomes 'O''BRIEN' inside the criterion. TipoReq is then looked up from Proveedores by
    ''' RazonSoc.
    ''' </summary>
    Private Sub Proveedor_Validated(sender As Object, e As EventArgs) Handles Proveedor.Validated
        LlenarComboCriterio(Codigo, "Articulos", "Codigo", "Proveedor1='" & Replace(Proveedor.Text, "'", "''") & "' or Proveedor2='" & Replace(Proveedor.Text, "'", "''") & "'", "Codigo")
        LlenarComboCriterio(Descripcion, "Articulos", "Descripcion", "Proveedor1='" & Replace(Proveedor.Text, "'", "''") & "' or Proveedor2='" & Replace(Proveedor.Text, "'", "''") & "'", "Descripcion")
        ' Clearing the selection keeps an article from the previous supplier from staying selected
        ' after the lists are reloaded.
        Codigo.SelectedIndex = -1
        Descripcion.SelectedIndex = -1
        TipoReq.Text = DLookup("Tipo", "Proveedores", "RazonSoc='" & Replace(Proveedor.Text, "'", "''") & "'")

        ' Priority and currency are reset to their defaults every time the supplier is validated,
        ' which overwrites any values chosen earlier.
        Prioridad.Text = "REGULAR"
        Moneda.Text = "PESOS MX"
    End Sub

    ''' <summary>
    ''' The Enter-key version of Proveedor_Validated. Both handlers repeat the same steps and must
    ''' be kept in step when either is changed.
    ''' </summary>
    Private Sub Proveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Proveedor.KeyDown
        If e.KeyCode = 13 Then
            LlenarComboCriterio(Codigo, "Articulos", "Codigo", "Proveedor1='" & Replace(Proveedor.Text, "'", "''") & "' or Proveedor2='" & Replace(Proveedor.Text, "'", "''") & "'", "Codigo")
            LlenarComboCriterio(Descripcion, "Articulos", "Descripcion", "Proveedor1='" & Replace(Proveedor.Text, "'", "''") & "' or Proveedor2='" & Replace(Proveedor.Text, "'", "''") & "'", "Descripcion")
            Codigo.SelectedIndex = -1
            Descripcion.SelectedIndex = -1
            TipoReq.Text = DLookup("Tipo", "Proveedores", "RazonSoc='" & Replace(Proveedor.Text, "'", "''") & "'")

            Prioridad.Text = "REGULAR"
            Moneda.Text = "PESOS MX"
        End If
    End Sub

    'FUNCIONES PARA AJUSTAR TAMAÑO DE COMBO EN BASE A TEXTO MAS LARGO.
    Private Sub POCliente_DropDown(sender As Object, e As EventArgs) Handles POCliente.DropDown
        ' Widens the drop-down list to fit the longest item. Each item is measured in the combo's
        ' font, the widest result is kept (never less than the combo's own width), and 80 pixels
        ' are added. For example, a 200-pixel combo whose widest item measures 310 gets a
        ' 390-pixel drop-down.
        Dim g As Graphics = POCliente.CreateGraphics()
        Dim anchoMax As Integer = POCliente.Width
        For Each elemento As Object In POCliente.Items
            Dim anchoElemento As Integer = CInt(g.MeasureString(elemento.ToString(), POCliente.Font).Width)
            If anchoElemento > anchoMax Then
                anchoMax = anchoElemento
            End If
        Next
        POCliente.DropDownWidth = anchoMax + 80
    End Sub

    ''' <summary>
    ''' Solicitante is expected as "name-department". On Enter the second hyphen-separated segment
    ''' is copied to Depto, so "X-ALMACEN" sets "ALMACEN", and "A-B-C" sets "B". Text without a
    ''' hyphen leaves Depto unchanged.
    ''' </summary>
    Private Sub Solicitante_KeyDown(sender As Object, e As KeyEventArgs) Handles Solicitante.KeyDown
        If Not (Solicitante.Text Is Nothing Or IsDBNull(Solicitante.Text) Or Solicitante.Text = "") Then
            If e.KeyCode = 13 Then
                Dim vecCad() As String

                vecCad = Solicitante.Text.Split("-")

                If vecCad.Length > 1 Then Depto.Text = vecCad(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same split as Solicitante_KeyDown when focus leaves the field, so Depto is also
    ''' filled when the user tabs out instead of pressing Enter.
    ''' </summary>
    Private Sub Solicitante_Validated(sender As Object, e As EventArgs) Handles Solicitante.Validated
        If Not (Solicitante.Text Is Nothing Or IsDBNull(Solicitante.Text) Or Solicitante.Text = "") Then
            Dim vecCad() As String

            vecCad = Solicitante.Text.Split("-")

            If vecCad.Length > 1 Then Depto.Text = vecCad(1)
        End If
    End Sub

    ''' <summary>
    ''' Only the exact, case-sensitive text "CLIENTE" enables the customer PO combo. It is then
    ''' filled from OC orders whose status is in the listed set and shown as "NoPO-NombreC". Any
    ''' other charge sets the combo to "NA" and disables it.
    ''' </summary>
    Private Sub CargoA_Validated(sender As Object, e As EventArgs) Handles CargoA.Validated
        If Not (CargoA.Text = "CLIENTE") Then
            POCliente.Text = "NA"
            POCliente.Enabled = False
        Else
            TwoColComboCriterio(POCliente, "OC", "NoPO", "Estatus IN ('EN ESPERA', 'PROGRAMADA', 'EN PROCESO', 'TERMINADA MAQ.')", "CONCAT(NoPO, '-',NombreC) AS DisplayText") 'Solo Requis de O.C. validas.
            POCliente.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The Enter-key version of CargoA_Validated. Keys.Enter is the same key code 13 tested by the
    ''' other handlers.
    ''' </summary>
    Private Sub CargoA_KeyDown(sender As Object, e As KeyEventArgs) Handles CargoA.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not (CargoA.Text = "CLIENTE") Then
                POCliente.Text = "NA"
                POCliente.Enabled = False
            Else
                TwoColComboCriterio(POCliente, "OC", "NoPO", "Estatus IN ('EN ESPERA', 'PROGRAMADA', 'EN PROCESO', 'TERMINADA MAQ.')", "CONCAT(NoPO, '-',NombreC) AS DisplayText") 'Solo Requis de O.C. validas.
                POCliente.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter checks the typed key against the "Admin. Compras" option. On success, the user name
    ''' tied to that key and option is stored in Capturo and saved to the Req row. NoReq.Text is
    ''' inserted unquoted, so a requisition must be loaded for the UPDATE to be valid.
    ''' </summary>
    Private Sub AdminCompras_KeyDown(sender As Object, e As KeyEventArgs) Handles AdminCompras.KeyDown
        If e.KeyCode = 13 Then
            VarClaveOK = ObtenerClave("Admin. Compras", AdminCompras.Text)
            If VarClaveOK = True Then
                varUsuarioAcceso = DLookup("Usuario", "Claves", "Clave='" & Replace(AdminCompras.Text, "'", "''") & "' and Opcion='Admin. Compras'") 'DATO AGREGADO ACCESO POR USUARIO PARA RUTINA CORREO REQUISICION**
                Capturo.Text = varUsuarioAcceso
                QryInsUpDel("UPDATE Req SET Capturo ='" & Replace(Capturo.Text, "'", "''") & "' WHERE NoReq=" & NoReq.Text & "")
                BtnEliminar.Enabled = True
                BtnGrabar.Enabled = True
                btnImprimir.Enabled = True
                BtnDuplicar.Enabled = True
                ' Unlike CargaForm, this unlocks editing, the OC section, the status field and
                ' btnProcesar whatever the current status is.
                BloquearOC(False) 'Bloquear cuadro OC (True)
                Estatus.Enabled = True
                btnProcesar.Enabled = True
            Else
                MsgBox("Password incorrecto o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only on the exact statuses "LIBERADA" and "COTIZADA". Any other status does nothing.
    ''' The mail routine runs first and the status is saved afterwards. Because the status can only
    ''' be one of the two literals here, it is concatenated without doubling quotes.
    ''' </summary>
    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        If (Estatus.Text = "LIBERADA") Then
            SolicitaAutorizacion() 'Manda a llamar proceso que Solicita Autorización de Departa d Ventas 
            QryInsUpDel("UPDATE Req SET Estatus ='" & Estatus.Text & "' WHERE NoReq=" & NoReq.Text & "")
        ElseIf (Estatus.Text = "COTIZADA") Then
            SolicitaCotizacion()
            QryInsUpDel("UPDATE Req SET Estatus ='" & Estatus.Text & "' WHERE NoReq=" & NoReq.Text & "")
        End If
    End Sub

    'Envia correo de requisición para pre-autorización, solo se visualiza y continua automaticamene PDF.
    Sub SolicitaAutorizacion()
        If NoReq.Text Is Nothing Or IsDBNull(NoReq.Text) Or NoReq.Text = "" Then
            MsgBox("Atención! No existe Requisición de Compra para autorizar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Else
            ' These shared values, including GlobalVariables.NoReq and VarMasterDetail, are
            ' assigned before FrmRepUniVCom is created. CInt here requires NoReq to hold a whole
            ' number.
            VarNombreForm = "Requisición"
            varTipoReporte = "REQUISICION"
            GlobalVariables.NoReq = CInt(NoReq.Text)

            VarMasterDetail = True
            Dim NuevoF As New FrmRepUniVCom
            NuevoF.lblEncabezado.Text = "Reporte: Requisición Electrónica"
            NuevoF.Text = "Reporte: Requisición Electrónica"
            ' Show followed at once by Hide runs the form's load handling without leaving it on
            ' screen, before CreaPDFReq is called on it.
            NuevoF.Show()
            NuevoF.Hide()

            NuevoF.CreaPDFReq()

            NuevoF.Close()
            ' The recipient is the trimmed Buzones value of the row whose Depto is
            ' 'AutRequisicion'.
            BuzonCompleto = Trim(DLookup("Buzones", "Buzones", "Depto='AutRequisicion'")) 'Solo la dirección en cadena de texto/dirección de correo electrónico valido
            ' The default instance of frmMail is loaded the same way. Its fields are cleared and
            ' then refilled, so nothing from a previous message carries over, and ShowDialog lets
            ' the user review before sending.
            frmMail.Show()
            frmMail.Hide()
            frmMail.Para.Text = ""
            frmMail.Asunto.Text = ""
            frmMail.Adjunto1.Text = ""
            frmMail.Mensaje.Text = ""

            frmMail.Para.Text = BuzonCompleto
            frmMail.Asunto.Text = "Notificación Mensajeria Interna - Requisición de Compra No.: " & GlobalVariables.NoReq & ""
            ' The attachment name embeds the requisition number, so requisition 154 attaches a
            ' file named Requisición-154.pdf from the PDFs folder.
            frmMail.Adjunto1.Text = "C:\GARVETOR-SFT\PDFs\Requisición-" & GlobalVariables.NoReq & ".pdf"
            Dim Mensaje As String
            Mensaje = ("Buen dia, adjunto al presente Requisición de Compra para su autorización." + vbCrLf + vbCrLf + vbCrLf +
                                    "Mensajeria interna." + vbCrLf +
                                    "GARVETOR-ERP Ver. 1.0" + vbCrLf + vbCrLf +
                                    "PD. Por favor NO RESPONDA a este correo... solo es de carácter informativo, si no puede ver este documento favor de bajar el Acrobat Reader.")
            frmMail.Mensaje.Text = Mensaje
            frmMail.ShowDialog()
        End If
    End Sub

    'Envia correo de Solicitud de Cotizacion, solo se visualiza y continua PDF.
    Sub SolicitaCotizacion()
        If NoReq.Text Is Nothing Or IsDBNull(NoReq.Text) Or NoReq.Text = "" Then
            MsgBox("Atención! No existe Requisición de Compra para autorizar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Else
            VarNombreForm = "Requisición"
            varTipoReporte = "COTIZACION"
            GlobalVariables.NoReq = CInt(NoReq.Text)

            ' Unlike SolicitaAutorizacion, this does not assign VarMasterDetail, so it keeps
            ' whatever value it was last given.
            Dim NuevoF As New FrmRepUniVCom
            NuevoF.lblEncabezado.Text = "Reporte: Solicitud de Cotización"
            NuevoF.Text = "Reporte: Solicitud de Cotización"
            NuevoF.Show()
            NuevoF.Hide()

            NuevoF.CreaPDFSolCotizacion()

            NuevoF.Close()
            'Busca buzon de email del proveedor en los 2 buzones disponibles, si solo lleno uno lo manda solo a ese.
            Dim emailProv1, emailProv2 As String
            ' Both supplier mailboxes are looked up by RazonSoc with quotes doubled. The addresses
            ' are combined as follows: both present gives "a, b", only one gives that one, and
            ' neither leaves the recipient empty. For example, email1 "" and email2 "x" gives "x".
            emailProv1 = DLookup("email1", "proveedores", "razonsoc = '" & Replace(Proveedor.Text, "'", "''") & "'")
            emailProv2 = DLookup("email2", "proveedores", "razonsoc = '" & Replace(Proveedor.Text, "'", "''") & "'")

            BuzonCompleto = ""
            If Not emailProv1 = "" Then
                BuzonCompleto = emailProv1
            End If

            If Not emailProv2 = "" Then
                ' In Visual Basic a Nothing string compares equal to "", so a missing lookup value
                ' counts as an empty mailbox.
                BuzonCompleto = If(emailProv1 = "", emailProv2, emailProv1 + ", " + emailProv2)
            End If

            frmMail.Show()
            frmMail.Hide()
            frmMail.Para.Text = ""
            frmMail.Asunto.Text = ""
            frmMail.Adjunto1.Text = ""
            frmMail.Mensaje.Text = ""

            frmMail.Para.Text = BuzonCompleto ' Solo la dirección en cadena de texto/dirección de correo electrónico valido
            frmMail.Asunto.Text = "Solicitud de Cotización - Solicitud No.: " & GlobalVariables.NoReq & ""
            ' The attachment follows the same numbering as the requisition PDF: request 154
            ' attaches Solicitud-154.pdf.
            frmMail.Adjunto1.Text = "C:\GARVETOR-SFT\PDFs\Solicitud-" & GlobalVariables.NoReq & ".pdf"
            Dim Mensaje As String
            Mensaje = ("Buen dia estimado proveedor, adjunto al presente Solicitud de Cotización de los articulos contenidos en la requisición eletrónica adjunta." + vbCrLf + vbCrLf + vbCrLf +
                                    "Depto. de Compras" + vbCrLf +
                                    "EMPRESA EJEMPLO SA DE CV" + vbCrLf +
                                    "Tel oficina: 000 000 0000" + vbCrLf + vbCrLf +
                                    "PD. Por favor responda este correo a la cuenta de: compras@empresa.example, si no puede ver este documento adjunto favor de bajar el Acrobat Reader")
            frmMail.Mensaje.Text = Mensaje
            frmMail.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A pre-authorization key is accepted only for LIBERADA, RECHAZADA, PRE-AUTORIZADA or
    ''' AUTORIZADA. The status test comes before the Enter test, so any key typed under another
    ''' status shows the warning and clears the field.
    ''' </summary>
    Private Sub ClavePre_KeyDown(sender As Object, e As KeyEventArgs) Handles ClavePre.KeyDown
        If Estatus.Text = "LIBERADA" Or Estatus.Text = "RECHAZADA" Or Estatus.Text = "PRE-AUTORIZADA" Or Estatus.Text = "AUTORIZADA" Then
            If e.KeyCode = 13 Then
                'PRE-AUTORIZAR REQUISICION 
                VarClaveOK = ObtenerClave("Pre-Autorizar Requisiciones", ClavePre.Text)
                If VarClaveOK = True Then
                    varUsuarioAcceso = DLookup("Usuario", "Claves", "Clave='" & Replace(ClavePre.Text, "'", "''") & "' and Opcion='Pre-Autorizar Requisiciones'") 'DATO AGREGADO ACCESO POR USUARIO PARA RUTINA CORREO REQUISICION**
                    NombrePre.Text = varUsuarioAcceso
                    ' The name found for the key is saved as the pre-authorizer. The UPDATE uses
                    ' NoReq.Text unquoted, so a requisition must be loaded.
                    QryInsUpDel("UPDATE Req SET NombrePre ='" & Replace(NombrePre.Text, "'", "''") & "' WHERE NoReq=" & NoReq.Text & "")
                    CboPre.Enabled = True
                    MotivoPre.Enabled = True
                    ' This arms CboPre_SelectionChangeCommitted. Until a valid key is entered
                    ' here, picking SI or NO in CboPre has no effect.
                    VarActivoCorreo = True
                Else
                    MsgBox("Password incorrecto o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
                End If
            End If
            'Depende de CboPre para autorizar OC o rechazar.
        Else
            MessageBox.Show("Atención!, Requisición NO LIBERADA por compras, imposible autorizar.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClavePre.Text = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same flow as ClavePre_KeyDown for the final authorization, using the "Autorizar
    ''' Requisiciones" option, NombreAut, CboAut and MotivoAut.
    ''' </summary>
    Private Sub ClaveAut_KeyDown(sender As Object, e As KeyEventArgs) Handles ClaveAut.KeyDown
        If Estatus.Text = "LIBERADA" Or Estatus.Text = "RECHAZADA" Or Estatus.Text = "PRE-AUTORIZADA" Or Estatus.Text = "AUTORIZADA" Then
            If e.KeyCode = 13 Then
                'AUTORIZAR REQUISICION 
                VarClaveOK = ObtenerClave("Autorizar Requisiciones", ClaveAut.Text)
                If VarClaveOK = True Then
                    varUsuarioAcceso = DLookup("Usuario", "Claves", "Clave='" & Replace(ClaveAut.Text, "'", "''") & "' and Opcion='Autorizar Requisiciones'") 'DATO AGREGADO ACCESO POR USUARIO PARA RUTINA CORREO REQUISICION**
                    NombreAut.Text = varUsuarioAcceso
                    QryInsUpDel("UPDATE Req SET NombreAut ='" & Replace(NombreAut.Text, "'", "''") & "' WHERE NoReq=" & NoReq.Text & "")
                    CboAut.Enabled = True
                    MotivoAut.Enabled = True
                    VarActivoCorreo = True
                Else
                    MsgBox("Password incorrecto o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
                End If
            End If
            'Depende de CboAut para autorizar OC o rechazar.
        Else
            MessageBox.Show("Atención!, Requisición NO LIBERADA por compras, imposible autorizar.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClaveAut.Text = ""
            Exit Sub
        End If
    End Sub

    'REQUISICION RECHAZADA. ACTUALIZA MOTIVO DE PRE/AUTORIZACION Y GENERA ESTATUS RECHAZADA. MANDA LLAMAR RUTINA DE RECHAZO SI LO ES.
    'Solo cuando el motivo cambia: Mono valida todos los campos al cerrar la forma.
    Private Sub MotivoPre_Validated(sender As Object, e As EventArgs) Handles MotivoPre.Validated
        ' The stored motive is read with CLng(Val(...)), so an empty NoReq becomes 0 and the
        ' lookup stays a well-formed query. The UPDATE that follows still uses the raw text, and
        ' ReqRechazada runs only after the new motive has been saved.
        If CboPre.Text = "NO" AndAlso MotivoPre.Text <> DLookup("MotivoPre", "Req", "NoReq=" & CLng(Val(NoReq.Text))) Then
            QryInsUpDel("UPDATE Req SET MotivoPre ='" & Replace(MotivoPre.Text, "'", "''") & "' WHERE NoReq=" & NoReq.Text & "")
            ReqRechazada() 'Genera mensaje de rechazo y modifica estatus a rechazado.
        End If
    End Sub

    Private Sub MotivoAut_Validated(sender As Object, e As EventArgs) Handles MotivoAut.Validated
        ' Mirrors MotivoPre_Validated for the final authorization motive and compares against the
        ' stored MotivoAut.
        If CboAut.Text = "NO" AndAlso MotivoAut.Text <> DLookup("MotivoAut", "Req", "NoReq=" & CLng(Val(NoReq.Text))) Then
            QryInsUpDel("UPDATE Req SET MotivoAut ='" & Replace(MotivoAut.Text, "'", "''") & "' WHERE NoReq=" & NoReq.Text & "")
            ReqRechazada() 'Genera mensaje de rechazo y modifica estatus a rechazado.
        End If
    End Sub

    'CAMBIOS EN CBOX, SI ES DIFERENTE DE 'VALIDAR' GENERA MSGBOX. 11 de Oct. 2021 MODIF.
    Private Sub CboPre_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboPre.SelectionChangeCommitted
        ' Runs only after a valid pre-authorization key. Both branches reset VarActivoCorreo to
        ' False, so each further change to CboPre needs the key to be entered again.
        If VarActivoCorreo = True Then
            If CboPre.Text = "NO" Then
                ' "NO" shows RECHAZADA and saves it along with CboPre. The motive is written later
                ' by MotivoPre_Validated once the user fills it in.
                Estatus.Text = "RECHAZADA"
                MessageBox.Show("Atención!, Indique Mótivo de rechazo.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                QryInsUpDel("UPDATE Req SET CboPre ='NO' WHERE NoReq=" & NoReq.Text & "") 'Actualiza Cbopre y genera correo rechazo y actualza estatus a RECHAZADA.
                QryInsUpDel("UPDATE Req SET Estatus ='RECHAZADA' WHERE NoReq=" & NoReq.Text & "")
                VarActivoCorreo = False 'Esperar a que cambie Cbopre el correo de autorización.

                ' Jumps to the end of the handler, so the "SI" branch and its notification are
                ' skipped.
                GoTo SaltoDeLineaE
            End If

            ' "SI" saves CboPre and the status PRE-AUTORIZADA, then offers to notify the
            ' requester.
            If CboPre.Text = "SI" Then
                Estatus.Text = "PRE-AUTORIZADA"
                QryInsUpDel("UPDATE Req SET CboPre ='SI' WHERE NoReq=" & NoReq.Text & "") 'Actualiza Cbopre y actualza estatus a PRE-AUTORIZADA.
                QryInsUpDel("UPDATE Req SET Estatus ='PRE-AUTORIZADA' WHERE NoReq=" & NoReq.Text & "")
                VarActivoCorreo = False 'Esperar a que cambie Cbopre el correo de autorización.


                Dim questionX As MsgBoxResult = MsgBox("Requisición PRE-AUTORIZADA, desea enviar notificación al solicitante?", MsgBoxStyle.YesNo, "Mensaje del Sistema")
                If questionX = MsgBoxResult.Yes Then
                    VarNombreForm = "Requisición"

                    Dim det() As String 'Depto del Solicitante
                    ' The text before the first hyphen of Solicitante is looked up as a department
                    ' Nombre to get its email. Text without a hyphen is looked up whole.
                    det = Solicitante.Text.Split("-")
                    BuzonCompleto = DLookup("email", "Departamentos", "Nombre = '" & Replace(det(0), "'", "''") & "'") 'Solo la dirección en cadena de texto/dirección de correo electrónico valido

                    ' The default FrmMailAviso is loaded, cleared, filled and shown modally, the
                    ' same way frmMail is handled above.
                    FrmMailAviso.Show()
                    FrmMailAviso.Hide()
                    FrmMailAviso.Para.Text = ""
                    FrmMailAviso.Asunto.Text = ""
                    FrmMailAviso.Mensaje.Text = ""

                    FrmMailAviso.Para.Text = BuzonCompleto
                    FrmMailAviso.Asunto.Text = "Correspondencia Interna - Requisición No.: " & NoReq.Text & " PRE-AUTORIZADA"
                    Dim Mensaje As String
                    Mensaje = ("Buen dia, su requisición ha sido atendida, revise sus articulos autorizados." + vbCrLf + vbCrLf + vbCrLf +
                                            "Mensajeria interna." + vbCrLf +
                                            "GARVETOR-ERP Ver. 1.0" + vbCrLf + vbCrLf +
                                            "PD. Por favor NO RESPONDA a este correo, solo es de carácter informativo.")
                    FrmMailAviso.Mensaje.Text = Mensaje

                    FrmMailAviso.ShowDialog()
                End If

            End If
        End If
' Target of the GoTo in the "NO" branch. It leaves the handler without any further steps.
SaltoDeLineaE:
    End Sub

End Class
