' Handles the approval, rejection and duplication of a requisition: committing the authorization
' combo writes the new status to table Req and can open FrmMailAviso with a prepared notice to the
' requester's department. Authorization of totals above the currency limit depends on
' RevPreValidacion and the pre-authorization combo. Duplication and the F8 stock view share one
' access gate through the flags PassReg and VarClaveOK. Duplication copies the header and detail
' rows in a single SQL batch, then reloads the form with the new folio.
Imports System.Data.SqlClient

Partial Public Class FrmRequisicion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only while VarActivoCorreo is True; every branch that changes the status clears it, so
    ''' a second commit does nothing until that flag is set elsewhere.
    ''' </summary>
    Private Sub CboAut_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboAut.SelectionChangeCommitted
        If VarActivoCorreo = True Then
            If CboAut.Text = "NO" Then
                Estatus.Text = "RECHAZADA"
                MessageBox.Show($"Atención!, Indique Mótivo de rechazo.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Val returns 0 for non-numeric text, so an empty folio makes these updates target
                ' NoReq 0. The combo value and the status are written as two separate statements.
                QryInsUpDel("UPDATE Req SET CboAut ='NO' WHERE NoReq=" & CLng(Val(NoReq.Text)))
                QryInsUpDel("UPDATE Req SET Estatus ='RECHAZADA' WHERE NoReq=" & CLng(Val(NoReq.Text)))

                VarActivoCorreo = False
            ElseIf CboAut.Text = "SI" Then

                ' When the first call returns False, the ElseIf below calls RevPreValidacion a
                ' second time with the same inputs. In that case CboAut is blanked and
                ' VarActivoCorreo stays True, so the user can fix CboPre and commit again.
                If RevPreValidacion() = True Then
                    Estatus.Text = "AUTORIZADA"
                    QryInsUpDel("UPDATE Req SET CboAut ='SI' WHERE NoReq=" & CLng(Val(NoReq.Text)))
                    QryInsUpDel("UPDATE Req SET Estatus ='AUTORIZADA' WHERE NoReq=" & CLng(Val(NoReq.Text)))

                    VarActivoCorreo = False
                    If MsgBox("Requisición AUTORIZADA, desea enviar notificación al solicitante?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
                        VarNombreForm = "Requisición"
                        ' The text before the first hyphen is taken as the department name, e.g.
                        ' "COMPRAS-01" gives "COMPRAS". Single quotes are doubled for the literal
                        ' inside the DLookup criteria.
                        Dim split As String() = Solicitante.Text.Split(New Char() {"-"c})
                        BuzonCompleto = DLookup("email", "Departamentos", "Nombre = '" & split(0).Replace("'", "''") & "'")
                        ' The form is shown and hidden once so that its default instance and
                        ' controls exist before the fields are cleared, filled and the form is
                        ' opened modally.
                        FrmMailAviso.Show()
                        FrmMailAviso.Hide()
                        FrmMailAviso.Para.Text = ""
                        FrmMailAviso.Asunto.Text = ""
                        FrmMailAviso.Mensaje.Text = ""
                        FrmMailAviso.Para.Text = BuzonCompleto
                        FrmMailAviso.Asunto.Text = "Correspondencia Interna - Requisición No.: " & NoReq.Text & " AUTORIZADA"
                        Dim CorreoAviso = "Buen dia, su requisición ha sido atendida, revise sus articulos autorizados." &
                        ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine &
                        "Mensajeria interna." & ControlChars.NewLine &
                        "GARVETOR-ERP Ver. 1.0" & ControlChars.NewLine & ControlChars.NewLine &
                        "PD. Por favor NO RESPONDA a este correo, solo es de carácter informativo."
                        FrmMailAviso.Mensaje.Text = CorreoAviso
                        FrmMailAviso.ShowDialog()
                    End If
                ElseIf RevPreValidacion() = False Then
                    QryInsUpDel("UPDATE Req SET CboAut ='' WHERE NoReq=" & CLng(Val(NoReq.Text)))
                    CboAut.Text = ""
                    MessageBox.Show($"Atención!, Requisición con un total mayor a $1,000.00 dolares o $20,000.00 pesos REQUIERE PRE-AUTORIZACION.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same notice flow as authorization, with a rejection subject and text. The recipient is
    ''' looked up in Departamentos from the requester's department prefix.
    ''' </summary>
    Public Sub ReqRechazada()
        If MsgBox("Requisicion RECHAZADA, Desea enviar notificación al solicitante?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
            Dim split As String() = Solicitante.Text.Split(New Char() {"-"c})
            BuzonCompleto = DLookup("email", "Departamentos", "Nombre = '" & split(0).Replace("'", "''") & "'")
            VarNombreForm = "Requisición"
            FrmMailAviso.Show()
            FrmMailAviso.Hide()
            FrmMailAviso.Para.Text = ""
            FrmMailAviso.Asunto.Text = ""
            FrmMailAviso.Mensaje.Text = ""
            FrmMailAviso.Para.Text = BuzonCompleto
            FrmMailAviso.Asunto.Text = "Correspondencia Interna - Requisición No.: " & NoReq.Text & " RECHAZADA"
            Dim CorreoAviso = "Buen dia, su requisición ha sido rechazada... revise su requisición para ver el mótivo." &
                ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine &
                "Mensajeria interna." & ControlChars.NewLine &
                "GARVETOR-ERP Ver. 1.0" & ControlChars.NewLine & ControlChars.NewLine &
                "PD. Por favor NO RESPONDA a este correo, solo es de carácter informativo."
            FrmMailAviso.Mensaje.Text = CorreoAviso
            FrmMailAviso.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the total is within the limit for the currency, or above it with CboPre
    ''' set to "SI". Any other currency text, or a CboPre value other than "SI" or "NO" above the
    ''' limit, leaves the default False. Example: "DOLARES USD", Total "1500", CboPre "NO" gives
    ''' False. "PESOS MX", Total "20000" gives True because the limit itself passes.
    ''' </summary>
    Function RevPreValidacion() As Boolean
        Dim Resultado As Boolean
        If Moneda.Text = "DOLARES USD" Then
            'Condición para bloquear autorización si el importe total es mayor a 1000 dolares.
            If Total.Text <= 1000 Then
                Resultado = True
            ElseIf Total.Text > 1000 And CboPre.Text = "NO" Then
                Resultado = False
            ElseIf Total.Text > 1000 And CboPre.Text = "SI" Then
                Resultado = True
            End If
        ElseIf Moneda.Text = "PESOS MX" Then
            'Condición para bloquear autorización si el importe total es mayor a 20000 pesos.
            If Total.Text <= 20000 Then
                Resultado = True
            ElseIf Total.Text > 20000 And CboPre.Text = "NO" Then
                Resultado = False
            ElseIf Total.Text > 20000 And CboPre.Text = "SI" Then
                Resultado = True
            End If
        End If
        RevPreValidacion = Resultado
    End Function
    ''' <summary>
    ''' Asks for access only until a check has succeeded once; after that PassReg stays True and
    ''' later clicks skip frmAcceso. The outcome is whatever VarClaveOK holds after the dialog
    ''' closes.
    ''' </summary>
    Private Sub BtnDuplicar_Click(sender As Object, e As EventArgs) Handles BtnDuplicar.Click
        If PassReg = False Then
            'AUTORIZACIÓN DE BORRADO PARA REQUISICIONES
            VarOpcion = "Requisiciones"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            ' Capturar el valor de Id desde el TextBox
            Dim OriginalId As Integer
            ' A non-numeric Id means no requisition is loaded to copy, so the method stops before
            ' touching the database.
            If Not Integer.TryParse(Id.Text, OriginalId) Then
                MessageBox.Show($"Atención, No se pudo duplicar la requisición.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim connStr As String = cstring
            Dim vNewReqID As Integer = 0
            Dim vNewNoReq As Integer = 0

            ' The batch takes the next folio as the highest NoReq plus one, e.g. 57 becomes 58, or
            ' 1 for an empty table. It copies the header with status PENDIENTE and the current
            ' user as Capturo. SCOPE_IDENTITY supplies the new row's identity as IdReq for the
            ' copied detail lines, which keep their Linea numbers. Authorization fields are not
            ' copied.
            Dim sql As String = "
            DECLARE @NewReqID INT,
                    @NewNoReq INT;
            
            BEGIN TRANSACTION;
            
            -- 1) Calcula el nuevo NoReq
            SET @NewNoReq = (SELECT ISNULL(MAX(NoReq),0) + 1 FROM Req);
            
            -- 2) Inserta maestro usando NoReq calculado
            INSERT INTO Req
            (
                NoReq,
                Capturo,
                Estatus,
                Fecha,
                Proveedor,
                Solicitante,
                Depto,
                TipoReq,
                CargoA,
                POCliente,
                Prioridad,
                Moneda,
                Total,
                Notas
            )
            SELECT
                @NewNoReq,
                @UsuarioAcceso,
                'PENDIENTE',
                Fecha,
                Proveedor,
                Solicitante,
                Depto,
                TipoReq,
                CargoA,
                POCliente,
                Prioridad,
                Moneda,
                Total,
                Notas
            FROM Req
            WHERE Id = @OrigID;
            
            SET @NewReqID = SCOPE_IDENTITY();
            
            -- 3) Inserta detalle usando el nuevo ReqID y el mismo NoReq
            INSERT INTO ReqDet
            (
                IdReq,
                NoReq,         
                Linea,
                Codigo,
                Descripcion,
                UDM,
                Cantidad,
                Precio,
                Importe,
                Prioridad,
                TipoMov
            )
            SELECT
                @NewReqID,
                @NewNoReq,     
                Linea,
                Codigo,
                Descripcion,
                UDM,
                Cantidad,
                Precio,
                Importe,
                Prioridad,
                TipoMov
            FROM ReqDet
            WHERE IdReq = @OrigID;
            
            COMMIT TRANSACTION;
            
            SELECT @NewReqID AS NewReqID, @NewNoReq AS NewNoReq;
            "

            Using conn As New SqlConnection(connStr)
                Using cmd As New SqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@OrigID", OriginalId)
                    ' Parámetro para el usuario que captura el duplicado
                    cmd.Parameters.AddWithValue("@UsuarioAcceso", varUsuarioAcceso)

                    conn.Open()
                    ' The INSERT statements return no result sets, so the first row read is the
                    ' closing SELECT with the new identity and folio.
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            vNewReqID = Convert.ToInt32(reader("NewReqID"))
                            vNewNoReq = Convert.ToInt32(reader("NewNoReq"))
                        End If
                    End Using
                End Using
            End Using

            ' vNewReqID keeps its initial 0 when no row was read, which routes to the failure
            ' message.
            If vNewReqID > 0 Then
                MessageBox.Show($"Atención! Requisición duplicada con éxito, ID: " & vNewNoReq & "", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Cargar el formulario con el nuevo folio
                CargaForm(vNewNoReq)
                ' Refreshes the search combo so the new folio appears, shown as folio and
                ' supplier, e.g. "58-PROVEEDOR".
                TwoColCombo(CboBusReq, "Req", "NoReq", "CONCAT(NoReq, '-',Proveedor) AS DisplayText")
            Else
                MessageBox.Show($"Atención, No se pudo duplicar la requisición.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

    Private Sub BtnHistorial_Click(sender As Object, e As EventArgs) Handles BtnHistorial.Click
        FrmRequisicionList.Show()
    End Sub

    ''' <summary>
    ''' F8 uses the same access gate as duplication, so passing it once here also lets duplication
    ''' skip the prompt, and the reverse.
    ''' </summary>
    Private Sub FrmRequisicion_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F8
                If PassReg = False Then
                    'AUTORIZACIÓN DE BORRADO PARA REQUISICIONES
                    VarOpcion = "Requisiciones"
                    frmAcceso.ShowDialog()
                Else
                    VarClaveOK = True
                End If

                If VarClaveOK = True Then
                    PassReg = True
                    Try
                        FrmExistArt.ShowDialog()
                    Catch ex As Exception
                        ' Any exception raised while FrmExistArt is open is shown in full rather
                        ' than ending the key handler.
                        MsgBox(ex.ToString)
                    End Try
                Else
                    MsgBox("Contraseña incorrecta o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
                End If
        End Select
    End Sub

End Class
