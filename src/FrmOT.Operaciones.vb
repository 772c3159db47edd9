' Handles double-clicks on the work-order detail grid, choosing an action from the clicked column
' index and from whether the row's Operacion is 9999. Depending on that pair, it starts or
' finishes an operation, starts or ends downtime, deletes a 9999 row and reverses its totals on
' the order, resets an operation, or opens a date/time adjustment dialog. Most actions first
' require a password dialog that sets the shared VarClaveOK flag. Each action writes to the OTDet
' and OT tables, then usually calls CalculaTiempos and ActualizarForm to recompute times and
' refresh the form. After deleting a 9999 row, ReEnumeraLineas renumbers Sec for the remaining
' rows.
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class FrmOT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches are checked in sequence, not as one chain. A click that passes the downtime
    ''' branches for columns 16 or 17 without exiting falls through to the adjustment block at the
    ''' end. The action acts on DGV.CurrentRow and DGV.CurrentCell rather than on e.
    ''' </summary>
    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        Dim fechaHoraActual As DateTime = DateTime.Now
        Dim lostiempos As Integer

        ' Header-row or row-header clicks give a negative index and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        If DGV.Columns(e.ColumnIndex).Name = "Autorizacion" Then
            Dim filaActual As Integer = DGV.CurrentRow.Index
            ' Stays -1 when no row has Operacion 9999, and in that case SecAntes is left
            ' unchanged.
            Dim indice9999 As Integer = -1

            For i As Integer = 0 To DGV.Rows.Count - 1
                If Not IsDBNull(DGV.Rows(i).Cells("Operacion").Value) Then
                    Dim operacionValor As Integer
                    ' The loop stops at the first row whose Operacion parses to 9999, so only the
                    ' first such row counts.
                    If Integer.TryParse(DGV.Rows(i).Cells("Operacion").Value.ToString(), operacionValor) AndAlso operacionValor = 9999 Then
                        indice9999 = i
                        Exit For
                    End If
                End If
            Next

            If indice9999 <> -1 Then
                ' For example, if the 9999 row is at index 5, SecAntes becomes True only when the
                ' current row is index 4.
                If filaActual = indice9999 - 1 Then
                    SecAntes = True
                Else
                    SecAntes = False
                End If
            End If
        End If

        ' A 9999 row clicked in column 11 opens the quantity release dialog after the
        ' supervisor-level password check selected by VarOpcion.
        If DGV.CurrentRow.Cells("Operacion").Value = 9999 And DGV.CurrentCell.ColumnIndex = 11 Then
            VarOpcion = "Liberar Detalle OT"
            frmAcceso.ShowDialog()
            If VarClaveOK = True Then
                FrmOTQTYLib.SetOT(NoOT.Text)
                FrmOTQTYLib.SetInspector(varUsuarioAcceso)
                FrmOTQTYLib.ShowDialog()
                ' CapturoCant is set by the quantity dialog. Times are recalculated and the form
                ' refreshed only when a quantity was captured, but Estatus is re-enabled either
                ' way.
                If CapturoCant = True Then
                    CalculaTiempos()
                    ActualizarForm(NoOT.Text)
                    Estatus.Enabled = True
                Else
                    Estatus.Enabled = True
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If

            Exit Sub
        End If

        ' A regular operation row clicked in column 11 either starts the operation, finishes it,
        ' or opens a new capture, depending on which of its start and end times are already
        ' filled.
        If DGV.CurrentRow.Cells("Operacion").Value <> 9999 And DGV.CurrentCell.ColumnIndex = 11 Then
            'AQUí VALIDARE LA CONTRASEÑA/USUARIO, SI CORRESPONDE AL USUARIO QUE INICIO, LE PERMITO CONTINUAR
            frmAccesoOper.ShowDialog()
            If VarClaveOK = True Then
                ' SI AUN NO HAY FECHAS SE INICIA PRIMER INSPECCION, DE LO CONTRARIO LO LLEVARIA NUEVAMENTE A UNA NUEVA INSPECCION
                If CeldaVacia(DGV, DGV.CurrentRow.Index, COL_HORA_INICIO) AndAlso CeldaVacia(DGV, DGV.CurrentRow.Index, COL_HORA_TERMINO) Then
                    ' Reached when both the start and end times are empty, which starts the
                    ' operation. The grid cell gets a fresh Now, while the database gets
                    ' fechaHoraActual, captured when the method was entered.
                    DGV.CurrentRow.Cells(COL_HORA_INICIO).Value = Now
                    DGV.CurrentRow.Cells("Autorizacion").Value = varUsuarioAcceso
                    DGV.CurrentRow.Cells("Fecha").Value = Date.Today.ToString("yyyy-MM-dd")
                    lostiempos = CInt(DGV.CurrentRow.Cells("Sec").Value)
                    Call QryInsUpDel("UPDATE OTDet SET  Autorizacion='" & Replace(varUsuarioAcceso, "'", "''") & "', Fecha='" & Date.Today.ToString("yyyy-MM-dd") & "', HInicio='" & fechaHoraActual.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & lostiempos)
                    MsgBox("Inicio de Operación, LISTO!", vbInformation, "Mensaje del Sistema")
                    ' Only the row with Sec 1 moves the whole order to INICIADA. It also locks the
                    ' Estatus control so the status cannot be changed by hand.
                    If lostiempos = 1 Then
                        ' SI INICIA OP 10, PODRÁ MODIFICAR EL ESTATUS O LA OT, DE LO CONTRARIO SI INICIA OTRA OPERACIÓN, PERO NO ES LA DEL VALOR 1, ENTONCES NO PODRA MODIFICAR MANUALMENTE EL ESTATUS
                        Estatus.Text = "INICIADA"
                        QryInsUpDel("UPDATE OT SET Estatus='INICIADA' WHERE NoOT=" & CInt(NoOT.Text) & "")
                        Estatus.Enabled = False
                    End If
                Else
                    'AQUI ES EL LADO DE TERMINAR LA CAPTURA
                    If IsDBNull(DGV.CurrentRow.Cells(COL_HORA_TERMINO).Value) OrElse String.IsNullOrWhiteSpace(DGV.CurrentRow.Cells(COL_HORA_TERMINO).Value.ToString()) Then
                        ' Reached when a start time exists but the end time is empty. Only the
                        ' user whose name was stored in Autorizacion at start may finish.
                        If DGV.CurrentRow.Cells("Autorizacion").Value = varUsuarioAcceso Then
                            ' IdOp and IdSec are class-level state set just before the finish
                            ' dialog opens, so that dialog and related code can tell which
                            ' operation and sequence are being closed.
                            IdOp = CInt(DGV.CurrentRow.Cells("Operacion").Value)
                            IdSec = CInt(DGV.CurrentRow.Cells("Sec").Value)
                            FrmOTOperLib.SetOT(NoOT.Text)
                            FrmOTOperLib.SetInspector(varUsuarioAcceso)
                            FrmOTOperLib.ShowDialog()
                            CalculaTiempos()
                            ActualizarForm(NoOT.Text)
                            Estatus.Enabled = False
                        Else
                            MsgBox("Atención! imposible continuar, usted no es el usuario que INICIO la operación", vbInformation, "Mensaje del Sistema")
                        End If
                    Else
                        ' With both times filled the operation is finished. Confirming copies the
                        ' row as a new sequence with zeroed QTY, Scrap and Retr, and starts that
                        ' copy.
                        If CeldasLlenas(DGV, DGV.CurrentRow.Index, COL_HORA_INICIO, COL_HORA_TERMINO) Then
                            If MsgBox("Atención!, esta operación se encuentra TERMINADA, desea iniciar una NUEVA captura de Producción?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                                ' These edits go to the currently selected finished row. CargarDGV
                                ' then rebuilds the grid from the new database state.
                                DGV.CurrentRow.Cells(COL_HORA_INICIO).Value = Now
                                DGV.CurrentRow.Cells("Autorizacion").Value = varUsuarioAcceso
                                DGV.CurrentRow.Cells("Fecha").Value = Date.Today.ToString("yyyy-MM-dd")
                                lostiempos = CInt(DGV.CurrentRow.Cells("Sec").Value)
                                ' The new sequence is one past the DMaxCriterio result for this
                                ' order. If the order's rows run Sec 1 to 5, the copy gets Sec 6.
                                Dim Sec_max As Double = DMaxCriterio("Sec", "OTDet", "NoOT=" & CInt(NoOT.Text)) + 1
                                Call QryInsUpDel("INSERT INTO OTDet (NoOT, Sec, Operacion, Especificacion, Maquina, QTY, Scrap, Retr, StdXHora) SELECT NoOT, " & Sec_max & ", Operacion, Especificacion, Maquina, 0, 0, 0, StdXHora FROM OTDet WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & lostiempos)
                                ' The timestamp and user are written to the copied row (Sec_max),
                                ' not to the finished row that was clicked.
                                Call QryInsUpDel("UPDATE OTDet SET  Autorizacion='" & Replace(varUsuarioAcceso, "'", "''") & "', Fecha='" & Date.Today.ToString("yyyy-MM-dd") & "', HInicio='" & fechaHoraActual.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & Sec_max)
                                CargarDGV()
                                MsgBox("Inicio de Operación, LISTO!", vbInformation, "Mensaje del Sistema")
                            End If
                        End If
                    End If
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
            Exit Sub
            'FIN DEL LADO DERECHO DE INICIO DE OPERACIÓN
        End If

        ' Column 16 starts downtime, but only when both downtime cells are empty and the user
        ' matches Autorizacion. If downtime is already started and the user asks to edit, control
        ' falls through to the adjustment block below.
        If DGV.CurrentRow.Cells("Operacion").Value <> 9999 And DGV.CurrentCell.ColumnIndex = 16 Then
            'LADO IZQUIERDO DE INICIO DE TIEMPO MUERTO
            frmAccesoOper.ShowDialog()
            If VarClaveOK = True Then
                If CeldaVacia(DGV, DGV.CurrentRow.Index, COL_HORA_INICIOTM) AndAlso CeldaVacia(DGV, DGV.CurrentRow.Index, COL_HORA_TERMINOTM) Then
                    If DGV.CurrentRow.Cells("Autorizacion").Value = varUsuarioAcceso Then
                        DGV.CurrentRow.Cells(COL_HORA_INICIOTM).Value = Now
                        lostiempos = CInt(DGV.CurrentRow.Cells("Sec").Value)
                        Call QryInsUpDel("UPDATE OTDet SET  HInicioTM='" & fechaHoraActual.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & lostiempos)
                        MsgBox("Inicio de Tiempo Muerto, LISTO!", vbInformation, "Mensaje del Sistema")
                    Else
                        MsgBox("Atención! imposible continuar, usted no es el usuario que INICIO la operación.", vbInformation, "Mensaje del Sistema")
                    End If
                    Exit Sub
                Else
                    If MsgBox("Inicio de Tiempo Muerto ya ha sido Iniciado!, Desea editar la fecha/hora?", vbYesNo, "Mensaje del Sistema") <> vbYes Then
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If
            'FIN DEL LADO IZQUIERDO DEL TIEMPO MUERTO
        ElseIf DGV.CurrentRow.Cells("Operacion").Value <> 9999 And DGV.CurrentCell.ColumnIndex = 17 Then
            'LADO DERECHO DE TM
            frmAccesoOper.ShowDialog()
            ' Column 17 ends downtime and requires a downtime start. An existing end time can be
            ' edited only by falling through to the adjustment block.
            If VarClaveOK = True Then
                ' A DBNull start value yields empty text here, so it is treated as not started.
                If String.IsNullOrWhiteSpace(DGV.CurrentRow.Cells(COL_HORA_INICIOTM).Value.ToString()) Then
                    MsgBox("Inicio de Tiempo Muerto NO ha sido Iniciado!", vbInformation, "Mensaje del Sistema")
                    Exit Sub
                Else
                    If Not IsDBNull(DGV.CurrentRow.Cells(COL_HORA_TERMINOTM).Value) Then
                        If MsgBox("Fin de Tiempo Muerto ya ha sido Capturado!, Desea editar la fecha/hora?", vbYesNo, "Mensaje del Sistema") <> vbYes Then
                            Exit Sub
                        End If
                    Else
                        If Not IsDBNull(DGV.CurrentRow.Cells(COL_HORA_INICIOTM).Value) AndAlso Not String.IsNullOrWhiteSpace(DGV.CurrentRow.Cells(COL_HORA_TERMINOTM).Value.ToString()) Then Exit Sub

                        ' Only the user who started the operation may close its downtime.
                        If DGV.CurrentRow.Cells("Autorizacion").Value = varUsuarioAcceso Then
                            DGV.CurrentRow.Cells(COL_HORA_TERMINOTM).Value = Now
                            lostiempos = CInt(DGV.CurrentRow.Cells("Sec").Value)
                            Call QryInsUpDel("UPDATE OTDet SET  HTerminoTM='" & fechaHoraActual.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & lostiempos)
                            ' Downtime now has both ends, so the times are recalculated before the
                            ' form is refreshed.
                            CalculaTiempos()
                            ActualizarForm(NoOT.Text)
                            MsgBox("Fin de Tiempo Muerto, LISTO!", vbInformation, "Mensaje del Sistema")
                        Else
                            MsgBox("Atención! imposible continuar, usted no es el usuario que INICIO el tiempo muerto.", vbInformation, "Mensaje del Sistema")
                        End If
                        Exit Sub
                    End If
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If
        ElseIf DGV.CurrentRow.Cells("Operacion").Value = 9999 And DGV.CurrentCell.ColumnIndex = 3 Then
            'AQUi ES DONDE LIBERA NUEVAMENTE EL DETALLE PARA QUE RECTIFIQUEN INFORMACIÓN DE LA OP 9999
            VarOpcion = "Liberar Detalle OT"
            ' A 9999 row clicked in column 3 deletes that row after the password check and a
            ' confirmation. It then reverses the row's quantities on the OT header.
            frmAcceso.ShowDialog()
            If VarClaveOK = True Then
                ' The Sec value and the three quantities are read before deletion, because the
                ' grid is reloaded right after the DELETE and the row is gone.
                Dim noLineaEliminacion As Integer = CInt(DGV.CurrentRow.Cells("Sec").Value)
                Dim CAP As Integer = CInt(DGV.CurrentRow.Cells("QTY").Value)
                Dim CRETR As Integer = CInt(DGV.CurrentRow.Cells("Retr").Value)
                Dim CSCRAP As Integer = CInt(DGV.CurrentRow.Cells("Scrap").Value)

                Dim quryEliLineaDet As String = " DELETE FROM  OTDet WHERE NoOT = @NoOT and Sec = @Sec"

                If MsgBox("Seguro(a) de eliminar la partida actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                    Try
                        Dim oQRYeLIMINAcane As New SqlConnection(cstring)
                        Dim Query As New SqlCommand(quryEliLineaDet, oQRYeLIMINAcane)
                        Query.Parameters.AddWithValue("@NoOT", NoOT.Text)
                        Query.Parameters.AddWithValue("@Sec", noLineaEliminacion)
                        oQRYeLIMINAcane.Open()
                        Query.ExecuteNonQuery()
                        oQRYeLIMINAcane.Close()
                        ' The grid must be reloaded before ReEnumeraLineas, which numbers the rows
                        ' in grid order.
                        CargarDGV()
                        ReEnumeraLineas()
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                        ' If the delete fails, the method leaves before the OT totals are
                        ' adjusted, so the header is not reduced for a row that still exists.
                        Exit Sub
                    End Try
                Else
                    Exit Sub
                End If

                ' The deleted row's amounts are subtracted from the order. For example, with
                ' CantFinal 100 and QTY 20, CantFinal becomes 80, and the releasing user is
                ' recorded in ValidacionQC.
                Call QryInsUpDel("UPDATE OT SET CantFinal=CantFinal-" & CAP & ", Scrap=Scrap-" & CSCRAP & ", Retrabajo=Retrabajo-" & CRETR & ", ValidacionQC='" & Replace(varUsuarioAcceso, "'", "''") & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
                ' Runs after the subtraction so Disponible uses the reduced CantFinal. With
                ' CantFinal 80 and Embarcado 30, Disponible becomes 50.
                Call QryInsUpDel("UPDATE OT SET Disponible=CantFinal-Embarcado, FechaEntrega='" & Date.Today.ToString("yyyy-MM-dd") & "' WHERE  NoOT=" & CInt(NoOT.Text) & "")

                ActualizarForm(NoOT.Text)
                CalculaTiempos()
                ActualizarForm(NoOT.Text)
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
            'INICIALIZAR TIEMPOS DE OPERACIÓN Y LIMPIAR CANTIDAD SOLAMENTE
        ElseIf DGV.CurrentRow.Cells("Operacion").Value <> 9999 And DGV.CurrentCell.ColumnIndex = 4 Then

            ' Column 4 on a regular row clears the operation back to its unstarted state:
            ' quantities, user, date, both time pairs and their computed durations.
            VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
            If VarClaveOK = True Then
                lostiempos = CInt(DGV.CurrentRow.Cells("Sec").Value)
                Call QryInsUpDel("UPDATE OTDet SET QTY=0, Scrap=0, Retr=0, Fecha=NULL, Autorizacion=' ', Terminado=0, HInicio=NULL, HTermino=NULL, TiempoOper=0, HInicioTM=NULL, HTerminoTM=NULL, TiempoMuerto=0 WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & lostiempos)
                CalculaTiempos()
                ActualizarForm(NoOT.Text)
                MsgBox("Operación Inicializada con éxito.!", vbInformation, "Mensaje del Sistema")
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
        End If

        ' Opens the date/time adjustment for a start or end cell. Columns 13 and 14 reach this
        ' block directly, while 16 and 17 arrive only after the user chose to edit in the downtime
        ' branches above. Each path asks for a password again.
        If DGV.CurrentRow.Cells("Operacion").Value <> 9999 And (DGV.CurrentCell.ColumnIndex = 13 Or DGV.CurrentCell.ColumnIndex = 14 Or DGV.CurrentCell.ColumnIndex = 16 Or DGV.CurrentCell.ColumnIndex = 17) Then
            VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
            If VarClaveOK = True Then
                Select Case DGV.CurrentCell.ColumnIndex
                    Case 13
                        VarColumna = COL_HORA_INICIO
                    Case 14
                        VarColumna = COL_HORA_TERMINO
                    Case 16
                        VarColumna = COL_HORA_INICIOTM
                    Case 17
                        VarColumna = COL_HORA_TERMINOTM
                End Select

                If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                    Dim ColumnName As String = DGV.Columns(e.ColumnIndex).Name
                    ' Adjustment opens only when the clicked column's name is one of the four time
                    ' column names. A column index that matched above but whose name differs does
                    ' nothing.
                    If ColumnName = COL_HORA_INICIO OrElse ColumnName = COL_HORA_TERMINO OrElse ColumnName = COL_HORA_INICIOTM OrElse ColumnName = COL_HORA_TERMINOTM Then
                        ' AbrirAjuste reads from DGV.CurrentRow, so the clicked cell is made
                        ' current first.
                        DGV.CurrentCell = DGV.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        AbrirAjuste(ColumnName)
                    End If
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Treats a missing cell, a Nothing or DBNull value, and blank or whitespace text all as empty.
    ''' </summary>
    Private Function IsCellEmpty(cell As DataGridViewCell) As Boolean
        Return cell Is Nothing OrElse cell.Value Is Nothing OrElse cell.Value Is DBNull.Value OrElse
               String.IsNullOrWhiteSpace(Convert.ToString(cell.Value))
    End Function
    ''' <summary>
    ''' Reads the named time cell of the current row and passes it to FrmTiempo with the order, Sec
    ''' and inspector. When the dialog returns OK, it writes the chosen value back to the grid and
    ''' recalculates times.
    ''' </summary>
    Private Sub AbrirAjuste(colName As String)
        If DGV.CurrentRow Is Nothing Then Exit Sub

        ' 1) Valida que la celda tenga valor real
        Dim rawValue = DGV.CurrentRow.Cells(colName).Value
        ' An empty cell cannot be adjusted, because there is no date to parse or show.
        Dim celda = DGV.CurrentRow.Cells(colName)
        If IsCellEmpty(celda) Then
            MessageBox.Show("La celda seleccionada está vacía. Selecciona una con fecha/hora.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' 2) Convierte el valor a DateTime
            ' Si rawValue ya es DateTime, úsalo directo; si es string, parsea con CultureInfo
            Dim fechaSeleccionada As DateTime = If(TypeOf rawValue Is DateTime,
                    CType(rawValue, DateTime),
                    DateTime.Parse(rawValue.ToString(), CultureInfo.CurrentCulture))

            ' 3) Manejo del formulario de ajuste de fecha/hora
            Using ajusteFechaHora As New FrmTiempo()

                ' The dialog starts from the cell's current value. A DateTime value is used as is,
                ' and text is parsed with the current culture.
                ajusteFechaHora.SetFechaHora(fechaSeleccionada)
                ajusteFechaHora.SetOT(NoOT.Text)
                ajusteFechaHora.SetSec(DGV.CurrentRow.Cells("Sec").Value)
                ajusteFechaHora.SetInspector(varUsuarioAcceso)

                If ajusteFechaHora.ShowDialog(Me) = DialogResult.OK Then
                    ' 4) Obtiene el objeto FECHA HORA del form
                    Dim nuevaFechaHora As DateTime = ajusteFechaHora.GetFechaHora()

                    ' 5) Asigna al grid, respetando el tipo original
                    If TypeOf DGV.CurrentRow.Cells(colName).Value Is DateTime Then
                        ' The cell keeps its original kind. A DateTime cell gets a DateTime, while
                        ' a text cell gets text in dd/MM/yyyy hh:mm tt format, such as 05/03/2024
                        ' 02:30 PM.
                        DGV.CurrentRow.Cells(colName).Value = nuevaFechaHora
                    Else
                        DGV.CurrentRow.Cells(colName).Value =
                            nuevaFechaHora.ToString("dd/MM/yyyy hh:mm tt", CultureInfo.CurrentCulture)
                    End If
                    'REALIZA CALCULO DE TIEMPOS CON FECHAS ACTUALIZADAS
                    CalculaTiempos()
                    ' The recalculation uses the times already changed in the grid, and then the
                    ' form is refreshed.
                    ActualizarForm(NoOT.Text)

                    MsgBox("Cambio de Fecha/Hora realizado con éxito.!", vbInformation, "Mensaje del Sistema")
                Else
                    MsgBox("Ningún ajuste de Fecha/Hora realizado.!", vbInformation, "Mensaje del Sistema")
                End If
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Assigns Sec 1, 2, 3 and so on in current grid order, matching each row to the database by
    ''' its Id. For example, after Sec 3 of 5 is deleted, the former Sec 4 and 5 become 3 and 4.
    ''' </summary>
    Sub ReEnumeraLineas()
        Dim Contador As Integer = 0
        Dim IDCotizacion As Integer = CInt(NoOT.Text)
        Dim IDRegistro As Integer = 0

        For Each row As DataGridViewRow In DGV.Rows
            Contador = Contador + 1
            IDRegistro = CInt(row.Cells("Id").Value)
            ActualizaLineadetalle(Contador, IDCotizacion, IDRegistro)
        Next
    End Sub

    ''' <summary>
    ''' Writes one row's new sequence number, selected by order number and Id, on its own
    ''' connection.
    ''' </summary>
    Sub ActualizaLineadetalle(NoLin As Integer, IDCotizacion As Integer, IDRegistro As Integer)
        'LINEA = Id Y SE LE ACTUALIZA LA SECUENCIA
        Try
            Using conn As New SqlConnection(cstring)
                Dim query As String = "UPDATE OTDet SET Sec = @Linea " &
                                      "WHERE NoOT = " & IDCotizacion & " and id = " & IDRegistro
                Dim cmd As New SqlCommand(query, conn)
                conn.Open()
                cmd.Parameters.AddWithValue("@Linea", NoLin)
                cmd.ExecuteNonQuery()
                conn.Close()
            End Using
        Catch ex As Exception
            ' A failure is shown and not rethrown, so the renumbering loop moves on to the next
            ' row.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
