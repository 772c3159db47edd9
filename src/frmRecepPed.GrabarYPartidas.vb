Imports System.Data.SqlClient
Partial Public Class frmRecepPed
    Inherits System.Windows.Forms.Form

    'En esta parte del codigo se incluyen propiedades compartidas a todo el "Form"

    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        ' Val gives 0 for blank or non-numeric text as well as for a real zero, so a bundle total
        ' that is empty or unreadable also stops the save here.
        If Val(TotalB.Text) = 0 Then
            'Colocar aqui alerta si no tiene detalle.
            MsgBox("Atención!, Imposible continuar no se ha completado el detalle de esta Recepción, total de bultos a recibir = " & "0.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        ' The header fields are checked in this order, and only the first empty one is reported
        ' and focused; each control's Tag supplies the field name in the message.
        For Each obj As Control In {TipoR, NoFactura, FechaFac, Moneda, TotalFactura, Total, PDFArchivo, XMLArchivo}
            If obj.Text Is Nothing Or IsDBNull(obj.Text) Or obj.Text = "" Then
                MsgBox("Atención! El campo " & obj.Tag & " es obligatorio.", vbInformation, "Mensaje del sistema")
                obj.Focus()
                Exit Sub
            End If
        Next

        ' Both totals go through CDbl and are compared exactly, so any difference, even one cent,
        ' blocks the save, and text that cannot be converted throws here, outside any Try.
        If CDbl(TotalFactura.Text) <> CDbl(Total.Text) Then
            MsgBox("Atención!, El total de la factura no coincide con el total de la partidas recepcionadas, verifique precios y cantidades... imposible continuar.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        ' This counts the detail rows stored in RecepPedDet for this receipt, so it holds even
        ' when the bundle count on screen is not zero but no lines were saved.
        If CInt(DCount("IdRecep", "RecepPedDet", "NoRecep=" & CInt(NoRecep.Text))) <= 0 Then
            MsgBox("Atención!, No existen LINEAS CAPTURADAS. Proceda a AGREGAR Lineas o CANCELAR la recepción.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        ' PassReg keeps a successful authorization for the rest of the form's life. Only the first
        ' save or delete opens frmAcceso, and its outcome is read back through VarClaveOK once the
        ' dialog closes.
        If Not PassReg Then
            VarOpcion = "Recepciones OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True
            ' Only a receipt EN PROCESO is written. OPER. TERMINADA gets a message, and any other
            ' status ends the click with no message at all.
            If Estatus.Text = "EN PROCESO" Then
                ' Lines with Entrada of zero or less count as not received. Confirming deletes
                ' them from RecepPedDet before the totals are recalculated, so they never reach
                ' stock, pending quantities or requisitions.
                If DCount("Id", "RecepPedDet", "NoRecep =" & CInt(NoRecep.Text) & " AND Entrada <=0") > 0 Then
                    If MsgBox("Atención!, Existen partidas de este Pedido sin totalizar, esta seguro(a) de continuar?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                        QryInsUpDel("DELETE FROM RecepPedDet WHERE NoRecep =" & CInt(NoRecep.Text) & " AND Entrada <=0")
                    Else
                        Exit Sub
                    End If
                End If

                ' PerformClick runs the Click handler before returning, so SubTotal, Iva and Total
                ' are refreshed before the UPDATE below reads them.
                btnRecalc.PerformClick()
                Dim vFechaFac As String = ""
                ' The status is set before the UPDATE so that it is saved with the header. The
                ' Catch sets it back to EN PROCESO, so a failed save can be retried.
                Estatus.Text = "OPER. TERMINADA"
                Capturo.Text = varUsuarioAcceso

                ' A FechaFac in Custom format is taken as having no invoice date, and '' is
                ' written. Otherwise the date is sent as dd/MM/yyyy, while Fecha is sent as
                ' yyyy-MM-dd.
                If FechaFac.Format <> DateTimePickerFormat.Custom Then
                    vFechaFac = FechaFac.Value.ToString("dd/MM/yyyy")
                End If

                Try
                    ' Text values have single quotes doubled, so a value such as O'Neil stays
                    ' inside its SQL literal. Numbers pass through CDbl, CInt or CLng first, so
                    ' non-numeric text throws before the query runs and ends in the Catch.
                    QryInsUpDel("UPDATE RecepPed SET Estatus ='" & Estatus.Text & "', " & "Capturo ='" & Capturo.Text.Replace("'", "''") & "', " &
                                      "NoRecep =" & CInt(NoRecep.Text) & ", " &
                                      "NoPedido =" & CStr(VarNoOC) & ", " &
                                      "Fecha ='" & Fecha.Value.ToString("yyyy-MM-dd") & "', " &
                                      "NoReq ='" & NoReq.Text.Replace("'", "''") & "', " &
                                      "Proveedor ='" & Proveedor.Text.Replace("'", "''") & "', " &
                                      "Notas ='" & Notas.Text.Replace("'", "''") & "', " &
                                      "NoFactura ='" & NoFactura.Text.Replace("'", "''") & "', " &
                                      "FechaFac ='" & vFechaFac & "', " &
                                      "TotalFactura =" & CDbl(TotalFactura.Text) & ", " &
                                      "TipoR ='" & TipoR.Text.Replace("'", "''") & "', " &
                                      "TotalB =" & CInt(TotalB.Text) & ", " &
                                      "PDFArchivo ='" & PDFArchivo.Text.Replace("'", "''") & "', " &
                                      "XMLArchivo ='" & XMLArchivo.Text.Replace("'", "''") & "', " &
                                      "PrcIVA =" & CDbl(PrcIVA.Text) & ", " &
                                      "Moneda ='" & Moneda.Text.Replace("'", "''") & "', " &
                                      "SubTotal =" & CDbl(SubTotal.Text) & ", " &
                                      "Iva =" & CDbl(Iva.Text) & ", " &
                                      "Total =" & CDbl(Total.Text) &
                                      " WHERE IdReg=" & CLng(IdReg.Text) & "")
                Catch ex As Exception
                    ' The whole exception text, including the stack trace, is shown to the user.
                    MsgBox(ex.ToString)
                    Estatus.Text = "EN PROCESO"
                    Exit Sub
                End Try

                ' From here on the header is stored. The detail inputs are cleared and the buttons
                ' are locked so that the receipt cannot be saved or cancelled again from this
                ' screen.
                save = False
                CargarDGVDatos()
                TwoColCombo(CboBusRecep, "RecepPed", "NoRecep", "CONCAT(NoRecep, '-',Proveedor) AS DisplayText")
                LimpiaDetalle()
                NoPedido.Enabled = False
                TipoR.Enabled = False
                btnCancelar.Enabled = False
                btnGrabar.Enabled = False
                btnImprimir.Enabled = True
                BtnHojas.Enabled = True

                ' These three re-read the detail from the database using NoRecep rather than from
                ' the cleared inputs, and they run only after the header UPDATE has succeeded.
                AgregaInventario()
                ActualizaPorRecibir()
                MarcaRequisiciones()
                BloquearRecep(True)

                MsgBox("Atención, Datos Guardados Correctamente.", vbInformation, "Mensaje del Sistema")
                ' The purchase order's status follows TipoR. A TipoR other than COMPLETA or
                ' PARCIAL leaves Pedidos unchanged. VarNoOC is the order number set when NoPedido
                ' was chosen.
                If TipoR.Text = "COMPLETA" Then
                    QryInsUpDel("UPDATE Pedidos SET Estatus ='RECEPCIONADA' WHERE NoPedido=" & CStr(VarNoOC) & "")
                ElseIf TipoR.Text = "PARCIAL" Then
                    QryInsUpDel("UPDATE Pedidos SET Estatus ='RECEPCIONADA PARCIAL' WHERE NoPedido=" & CStr(VarNoOC) & "")
                End If

            ElseIf Estatus.Text = "OPER. TERMINADA" Then
                MsgBox("Atención!, Recepción con estatus OPERACION TERMINADA, imposible registrar cambios.", vbCritical, "Mensaje del Sistema")
            End If
        Else
            ' This is reached whenever VarClaveOK is false after the access check, whether the
            ' password was wrong or the dialog was closed.
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Adds each received line to stock. For each row it reads Existencia and ExistenciaVta, adds
    ''' the line's Entrada and ExistenciaVTA, and writes them back. The stock is read again on every
    ''' row, so two lines with the same code add up: starting at 10 with entries of 5 and 3 gives
    ''' 15, then 18.
    ''' </summary>
    Sub AgregaInventario()
        Ds = QryConsulta("select NoPedido, Codigo, Entrada, ExistenciaVTA, Linea from RecepPedDet where NoRecep = " & CInt(NoRecep.Text) & " order by id")
        Dim exist As Double, existVTA As Double
        If Ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To Ds.Tables(0).Rows.Count - 1
                Dim codigoArt As String = Ds.Tables(0).Rows(i)("Codigo").ToString().Replace("'", "''")
                exist = DLookup("Existencia", "Articulos", "Codigo='" & codigoArt & "'")
                existVTA = DLookup("ExistenciaVta", "Articulos", "Codigo='" & codigoArt & "'")
                exist = exist + CDbl(Ds.Tables(0).Rows(i)("Entrada"))
                existVTA = existVTA + CDbl(Ds.Tables(0).Rows(i)("ExistenciaVTA"))

                QryInsUpDel("UPDATE Articulos SET Existencia =" & exist & ", ExistenciaVTA= " & existVTA & " WHERE Codigo='" & codigoArt & "'")
                ' Each line is marked AfectoInv only after its stock update. SQL Server converts
                ' the string 'true' to bit 1.
                QryInsUpDel("UPDATE RecepPedDet SET AfectoInv ='true' " & "WHERE Linea=" & CInt(Ds.Tables(0).Rows(i)("Linea")) & " and Norecep=" & CInt(NoRecep.Text) & "")
            Next

            ' Ds is a form-level field shared with ActualizaPorRecibir. It is disposed and the
            ' grid is reloaded only when rows were found.
            Ds.Dispose()
            CargarDGVDatos()
        End If
    End Sub

    ''' <summary>
    ''' Copies each detail line's PorRecibir onto the matching purchase-order line, found by code,
    ''' order number and LineaDetOC. The value replaces the old one and is not subtracted: an order
    ''' for 10 with 4 received and PorRecibir 6 on the detail leaves PedidosDet.PorRecibir = 6.
    ''' </summary>
    Sub ActualizaPorRecibir()
        Ds = QryConsulta("select NoPedido, Codigo, PorRecibir, LineaDetOC from RecepPedDet where NoRecep = " & CInt(NoRecep.Text) & " order by id")

        If Ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To Ds.Tables(0).Rows.Count - 1
                QryInsUpDel("UPDATE PedidosDet SET PorRecibir =" & Ds.Tables(0).Rows(i)("PorRecibir") & " " & "WHERE Codigo='" & Ds.Tables(0).Rows(i)("Codigo").ToString().Replace("'", "''") & "' and NoPedido=" & Ds.Tables(0).Rows(i)("NoPedido") & " and Linea=" & Ds.Tables(0).Rows(i)("LineaDetOC") & "")
            Next

            Ds.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Marks every requisition listed in NoReq as received and stores the days it took.
    ''' </summary>
    Sub MarcaRequisiciones()
        Dim NEstatus As String = ""

        If Not NoReq.Text Is Nothing Then
            ' Spaces are removed before splitting, so "12, 15,,x" gives "12", "15", "" and "x".
            ' The empty part is skipped, and "x" fails TryParse and is skipped too.
            For Each ValorRequis As String In NoReq.Text.Trim().Replace(" ", "").Split(","c)
                If ValorRequis = "" Then Continue For
                Dim NoRequisin As Integer
                If Integer.TryParse(ValorRequis, NoRequisin) Then
                    Dim FReq As Date = CDate(DLookup("Fecha", "Req", "NoReq=" & NoRequisin & ""))
                    ' Counts both ends: a requisition dated two days before the receipt gives 2 +
                    ' 1 = 3. Any time of day on Fecha does not raise the whole-day count.
                    Dim Mdias As Integer = (Fecha.Value - FReq).Days + 1

                    ' If TipoR is neither value, NEstatus stays "" and an empty EstatusOC is
                    ' written.
                    If TipoR.Text = "COMPLETA" Then
                        NEstatus = "RECEPCIONADA"
                    ElseIf TipoR.Text = "PARCIAL" Then
                        NEstatus = "RECEPCIONADA PARCIAL"
                    End If

                    QryInsUpDel("UPDATE Req SET EstatusOC ='" & NEstatus & "', DiasTrans ='" & Mdias & "', NoRecep='" & NoRecep.Text.Replace("'", "''") & "', FechaRecep='" & Fecha.Value & "' WHERE NoReq=" & NoRequisin & "")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes a receipt that is still EN PROCESO, with its detail lines, and writes a log entry.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Dim VarBitacora As String
        ' The log text is built before anything is deleted, because LimpiarCampos clears these
        ' fields afterwards.
        VarBitacora = "No. de Reg.: " & IdReg.Text & " No. Recep: " & NoRecep.Text & " Fecha eliminación: " & DateTime.Today.ToString("dd/MM/yyyy") & " NoOc: " & NoPedido.Text

        ' With no NoRecep loaded, the click does nothing and shows no message.
        If Not (NoRecep.Text Is Nothing Or IsDBNull(NoRecep.Text) Or NoRecep.Text = "") Then
            If Not Estatus.Text = "EN PROCESO" Then
                MsgBox("Atención! Esta recepción no puede ser eliminada.", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If

            If Not PassReg Then
                VarOpcion = "Recepciones OC"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK Then
                PassReg = True
                If MsgBox("Atención! Esta seguro de elimiar la Recepción actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                    'Cadena para borrado del registro
                    Dim SQLEliminaHeader As String
                    Dim SQLEliminaDetalle As String
                    SQLEliminaHeader = "DELETE FROM RecepPed WHERE NoRecep=@NoRecep"
                    SQLEliminaDetalle = "DELETE FROM RecepPedDet WHERE NoRecep=@NoRecep"
                    Try
                        'Creamos la instancia a la base de datos especifica
                        Using Conexion = New SqlConnection(cstring)
                            'Creamos el objeto que contendra las querys
                            Conexion.Open()
                            ' The detail rows are deleted first and the header second, on the same
                            ' open connection. NoRecep is sent as text and SQL Server converts it
                            ' to the column's type for the comparison.
                            Using comando = New SqlCommand(SQLEliminaDetalle, Conexion)
                                comando.Parameters.AddWithValue("NoRecep", NoRecep.Text)
                                comando.ExecuteNonQuery()
                            End Using
                            Using comando = New SqlCommand(SQLEliminaHeader, Conexion)
                                comando.Parameters.AddWithValue("NoRecep", NoRecep.Text)
                                comando.ExecuteNonQuery()
                            End Using

                        End Using
                        ' The log entry and the combo refresh run only after both deletes
                        ' succeeded, because an exception jumps straight to the Catch.
                        CreaBitacora(varUsuarioAcceso, "Recepción de Pedidos", "Eliminar OC", VarBitacora)
                        TwoColCombo(CboBusRecep, "RecepPed", "NoRecep", "CONCAT(NoRecep, '-',Proveedor) AS DisplayText")

                        Capturo.Text = ""
                        ' The grid is unbound first, so that its columns and rows can then be
                        ' cleared by hand.
                        LimpiarCampos(Me)
                        DGVArticulos.DataSource = Nothing
                        DGVArticulos.Columns.Clear()
                        DGVArticulos.Rows.Clear()
                        btnNuevo.Enabled = True
                        btnCancelar.Enabled = False
                        btnImprimir.Enabled = False
                        BtnHojas.Enabled = False
                        BloquearRecep(True)
                        save = False
                        btnNuevo.Focus()
                        MsgBox("Atención! Recepción eliminada con éxito.", vbInformation, "Mensaje del Sistema")
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is an UPDATE keyed on IdRecep and Linea, so it only changes a RecepPedDet row that
    ''' already exists with that line number. When no row matches, the success message still
    ''' appears.
    ''' </summary>
    Private Sub btnAddReg_Click(sender As Object, e As EventArgs) Handles btnAddReg.Click
        For Each obj As Control In {NoPedido, Codigo, Descripcion, Cantidad, Precio, Entrada, PorRecibir}
            If obj.Text Is Nothing Or IsDBNull(obj.Text) Or obj.Text = "" Then
                MsgBox("Atención! El campo " & obj.Tag & " es obligatorio.", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If
        Next

        Try
            ' CInt(True) is -1 in Visual Basic, and SQL Server stores any nonzero value as bit 1.
            ' CInt rounds halves to even, so an Entrada of 2.5 is saved as 2.
            QryInsUpDel("UPDATE RecepPedDet SET Linea =" & CInt(Linea.Text) & ", " &
                                      "Codigo ='" & Codigo.Text.Replace("'", "''") & "', " &
                                      "Descripcion ='" & Descripcion.Text.Replace("'", "''") & "', " &
                                      "UdmC ='" & UdmC.Text.Replace("'", "''") & "', " &
                                      "PiezasXU =" & CInt(PiezasXU.Text) & ", " &
                                      "Cantidad =" & CDbl(Cantidad.Text) & ", " &
                                      "Precio =" & CDbl(Precio.Text) & ", " &
                                      "Importe =" & CDbl(Importe.Text) & ", " &
                                      "Completo =" & CInt(Completo.Checked) & ", " &
                                      "Entrada =" & CInt(Entrada.Text) & ", " &
                                      "PorRecibir =" & CInt(PorRecibir.Text) & ", " &
                                      "UdmV ='" & UdmV.Text.Replace("'", "''") & "', " &
                                      "ExistenciaVTA =" & CDbl(ExistenciaVTA.Text) & ", " &
                                      "Fecha ='" & Fecha.Value.ToString("yyyy-MM-dd") & "', " &
                                      "TipoRecep ='Recepción' " &
                                      "WHERE IdRecep =" & CLng(IdReg.Text) & " AND Linea=" & CInt(Linea.Text) & "")
            CargarDGVDatos()
            ' The grid is reloaded before the subtotal is refreshed, so the subtotal reflects the
            ' edited row.
            BtnSubTotal.PerformClick()
            LimpiaDetalle()
            EditRegRecep = False
            MsgBox("Atención! Partida agregada exitosamente.", vbInformation, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sums Importe only over lines with entrada &gt; 0. Lines of 100 (entrada 2) and 50 (entrada
    ''' 0) give 100, shown in the current culture's currency format. A sum of zero or less shows
    ''' "0.00" with no currency symbol.
    ''' </summary>
    Sub TotalizaPedido()
        Dim ImporteTotal As Double

        If NoRecep.Text Is Nothing Or IsDBNull(NoRecep.Text) Or NoRecep.Text = "" Then
            SubTotal.Text = "0.00"
            Exit Sub
        End If

        ImporteTotal = DSum("Importe", "RecepPedDet", "NoRecep=" & CInt(NoRecep.Text) & " and entrada >0")
        If ImporteTotal > 0 Then
            SubTotal.Text = ImporteTotal.ToString("C2")
        Else
            SubTotal.Text = "0.00"
        End If
    End Sub

    ''' <summary>
    ''' Only the line inputs are cleared. NoPedido and the header fields are left as they are.
    ''' </summary>
    Sub LimpiaDetalle()
        For Each ControlD In {Linea, Codigo, Descripcion, UdmC, PiezasXU, Cantidad, Precio, Importe, Entrada, PorRecibir, UdmV, ExistenciaVTA}
            ControlD.Text = ""
        Next
        Completo.Checked = False
    End Sub

    ''' <summary>
    ''' Deletes one line, then renumbers the rest so the line numbers stay consecutive.
    ''' </summary>
    Private Sub btnDelReg_Click(sender As Object, e As EventArgs) Handles btnDelReg.Click
        If Linea.Text Is Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then
            MsgBox("Atención! Cargue una partida para eliminar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If MsgBox("Seguro(a) de eliminar la partida actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            Dim SQLeliminaP As String
            SQLeliminaP = "DELETE FROM RecepPedDet WHERE IdRecep=@IdRecep AND Linea=@Linea"

            Try
                Dim Conn As New SqlConnection(cstring)
                Dim Comm As New SqlCommand(SQLeliminaP, Conn)

                Conn.Open()
                Comm.Parameters.AddWithValue("@IdRecep", IdReg.Text)
                Comm.Parameters.AddWithValue("@Linea", Linea.Text)
                Comm.ExecuteNonQuery()
                Conn.Close()

                MsgBox("Atención! Partida eliminada exitosamente.", vbInformation, "Mensaje del Sistema")
                CargarDGVDatos()
                ReEnumeraLineas()
                CargarDGVDatos()
                LimpiaDetalle()
                BtnSubTotal.PerformClick()
                EditRegRecep = False
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Line numbers follow the grid's current row order, starting at 1. Each row is written through
    ''' its own connection in ActualizaLineadetalle.
    ''' </summary>
    Sub ReEnumeraLineas()
        Dim contador As Integer = 0
        Dim idP As String = IdReg.Text
        Dim IdDet As String = ""
        For Each FilaDG As DataGridViewRow In DGVArticulos.Rows
            contador += 1
            IdDet = FilaDG.Cells("Id").Value
            ActualizaLineadetalle(contador, idP, IdDet)
        Next
    End Sub

    ''' <summary>
    ''' A failure shows only the message. The caller's loop then goes on with the next row, so the
    ''' numbering can be left partly updated.
    ''' </summary>
    Sub ActualizaLineadetalle(NoLin As Integer, NoReg As String, Id As String)
        Dim SQLNL As String
        Dim Comm As SqlCommand
        Try
            Using Conn = New SqlConnection(cstring)
                SQLNL = "UPDATE RecepPedDet SET Linea = @Linea " & "WHERE IdRecep = @IdPedido And Id = @Id"
                Comm = New SqlCommand(SQLNL, Conn)
                Conn.Open()
                Comm.Parameters.AddWithValue("@Linea", NoLin)
                Comm.Parameters.AddWithValue("@IdPedido", NoReg)
                Comm.Parameters.AddWithValue("@Id", Id)
                Comm.ExecuteNonQuery()
                Conn.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NoPedido_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles NoPedido.SelectionChangeCommitted
        If NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            Exit Sub
        End If

        ' The text is expected as "number-rest". The part before the first hyphen becomes VarNoOC,
        ' which the save later writes as NoPedido and uses to update the order's status. A
        ' non-numeric first part makes CInt throw.
        Dim VarTemp() As String = NoPedido.Text.Split("-"c)
        VarNoOC = CInt(VarTemp(0))

        CargaDatosOC(VarNoOC)
    End Sub

    ''' <summary>
    ''' Enter on typed text loads the order just as a committed selection does.
    ''' </summary>
    Private Sub NoPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles NoPedido.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not (NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "") Then
                Dim VarTemp() As String = NoPedido.Text.Split("-"c)
                VarNoOC = CInt(VarTemp(0))
                CargaDatosOC(VarNoOC)
            End If
        End If
    End Sub

End Class
