' Work orders and the shop floor: operators, lots with barcodes, operations started and finished, QC release.
Imports ZXing

Public Module PruebasOT
    Public Sub PruebaPersonalOperativoAltaEdicionYBaja()
        ' Both tables start empty, so the final check can expect zero operators and exactly one
        ' deletion entry in the log.
        Sql("DELETE FROM PersonalOP") : Sql("DELETE FROM BitacoraRegs")
        Clave("Personal Operativo", "Per-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnRecepMP)
        Dim p = Abierta(Of FrmPersonalOP)()
        ' The password queued in Dialogos.Claves equals the one registered with Clave for this
        ' option, and it is queued just before btnNuevo asks for it.
        Dialogos.Claves.Enqueue("Per-1")
        p.btnNuevo.PerformClick()
        p.Nombre.Text = "Pedro Ruiz" : p.NoReloj.Text = "4711" : p.Turno.Text = "1" : p.Puesto.Text = "Tornero" : p.Area.Text = "Maquinado"
        p.btnGrabar.PerformClick()
        ' The first save has every field except Supervisor, so the test expects a message naming
        ' that field. The later insert depends on the second save.
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("campo Supervisor es obligatorio")), "supervisor vacío rechazado")
        p.Supervisor.Text = "Luis Mora" : p.btnGrabar.PerformClick()
        Igual("4711", Sql("SELECT NoReloj FROM PersonalOP WHERE Nombre='Pedro Ruiz'").Rows(0)(0), "operador guardado")
        ' The lambda sets the filter text and reads the grid count right away, so the filtering
        ' must happen as soon as the text changes.
        Dim filas = Function(texto As String)
                        p.bsFiltro.Text = texto
                        Return p.DGVPersonal.Rows.Count
                    End Function
        ' "Mora" appears only in the supervisor's name and gives 0 rows, so only the name is
        ' filtered. The lowercase "ruiz" still finds 1 row, so the match ignores case.
        Igual("0|1", filas("Mora") & "|" & filas("ruiz"), "filtro por nombre")
        ' Double-clicking the only row loads that operator into the form, and the following save
        ' updates the row instead of adding one.
        DobleClic(p.DGVPersonal, 0)
        p.Turno.Text = "2"
        Valida(p.Nombre) : Valida(p.NoReloj)
        p.btnGrabar.PerformClick()
        ' Only one row exists, so Rows(0) is the edited operator; the turno changed from 1 to 2
        ' while the name and clock number stayed the same.
        Igual("Pedro Ruiz|4711|2", String.Join("|", Sql("SELECT Nombre, NoReloj, Turno FROM PersonalOP").Rows(0).ItemArray), "operador editado")
        ' The operator's clock number 4711 must be accepted as the password, and the unused 4712
        ' must be refused.
        Cierto(ObtenerClaveOP("4711") AndAlso Not ObtenerClaveOP("4712"), "el número de reloj es su clave")
        Dim foto = IO.Path.Combine(IO.Path.GetTempPath(), "renvaren-operador.png")
        Using bmp As New Bitmap(6, 3) : bmp.Save(foto, Imaging.ImageFormat.Png) : End Using
        ' The temporary 6 by 3 PNG is queued as the answer to the file picker that btnBuscImg
        ' opens. The stored width of 6 then proves the chosen file was saved.
        Dialogos.Archivos.Enqueue(foto)
        p.btnBuscImg.PerformClick() : p.btnGuardarImg.PerformClick()
        Igual(6, CargarImagen(CInt(p.Id.Text), "Foto", "PersonalOP").Width, "foto del operador elegida y guardada")
        ' Answering Yes to the confirmation lets btnEliminar delete the row and write one
        ' 'Eliminar Regisro' entry to the log.
        Dialogos.Respuesta = DialogResult.Yes
        p.btnEliminar.PerformClick()
        Igual("0|1", Sql("SELECT * FROM PersonalOP").Rows.Count & "|" & Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Regisro'").Rows.Count, "operador eliminado y en la bitácora")
        p.Dispose()
    End Sub

    ''' <summary>A work order for the PO-600 line, made in FrmOT as a user makes it (lots not yet split).</summary>
    Public Function NuevaOT() As FrmOT
        ' These tables are cleared so that each test built on this work order sees only the rows
        ' inserted below.
        For Each t In {"OT", "OTDet", "OC", "OCDet", "SecuenciaOpDet", "PersonalOP"}
            Sql("DELETE FROM " & t)
        Next
        ProductoBase("BR-100")
        Sql("UPDATE Productos SET Dibujo='planos/BR-100.pdf' WHERE NoParte='BR-100'")
        ' The part's route has two steps, turning and a QC release with operation 9999. These two
        ' rows are what the order's grid shows.
        Sql("INSERT INTO SecuenciaOpDet (IdOp, NoReg, Secuencia, Operacion, Especificaciones, Maquina, STD, NoParte) VALUES (1, 1, 1, 10, 'Tornear', 'T-1', '20', 'BR-100'), (1, 1, 2, 9999, 'Liberación', 'QC', '0', 'BR-100')")
        Sql("INSERT INTO OC (NoPO, NombreC, NoWO, Planta, Estatus, CantFinal) VALUES ('PO-600', 'Aceros del Norte SA', 'WO-1', 'MATRIZ', 'EN ESPERA', 0)")
        ' OCDet takes the purchase order's generated NoReg by selecting from OC. OC was just
        ' emptied and given a single row, so exactly one line is inserted, due 20 days from today.
        Sql("INSERT INTO OCDet (NoRegPO, NoPO, Linea, NoParte, Descripcion, Cantidad, Balance, FechaReq) SELECT NoReg, 'PO-600', 1, 'BR-100', 'Buje', 10, 10, @p0 FROM OC", Today.AddDays(20))
        ' The operator with clock number 4711 is the one whose number later opens the operator
        ' access prompts.
        Sql("INSERT INTO PersonalOP (Nombre, NoReloj) VALUES ('Pedro Ruiz', '4711')")
        Clave("Operación en OT", "Ot-1")
        Clave("Liberar Detalle OT", "Qc-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnOT)
        Dim o = Abierta(Of FrmOT)()
        Dialogos.Claves.Enqueue("Ot-1")
        o.BtnNuevo.PerformClick()
        ' The list is closed before index 1 is selected, and that selection fills the PO, client
        ' and route asserted by the caller.
        o.RegsDisp.DroppedDown = False
        o.RegsDisp.SelectedIndex = 1
        Return o
    End Function

    Public Sub PruebaOTLotesOperacionLiberacionYOC()
        Dim o = NuevaOT()
        Igual("PO-600|Aceros del Norte SA|2", o.NoPO.Text & "|" & o.Cliente.Text & "|" & o.DGV.Rows.Count, "línea de la OC y su ruta")
        o.Medidas.Text = "1 in"
        ' With 10 pieces in 6 lots, the expected split is 1 per lot, and the last of the six
        ' carries 5: 1 × 5 + 5 = 10.
        o.Lotes.Text = "6" : Tecla(o.Lotes, Keys.Enter)
        Igual("1", o.Cantidad.Text, "10 en 6 lotes: 1 por lote y 5 en el último, no uno vacío")
        ' Split again into 2 lots, 10 / 2 gives 5 per lot; this is the split that gets saved.
        o.Lotes.Text = "2" : Tecla(o.Lotes, Keys.Enter)
        Igual("5", o.Cantidad.Text, "cantidad por lote")
        o.BtnGrabar.PerformClick()
        Dim lotes = Sql("SELECT NoOT, Cantidad, NoLote, CBCant FROM OT ORDER BY NoOT")
        ' Each saved lot row should hold 5 pieces and a lot label of 1/2 or 2/2, in NoOT order.
        Igual("5:1/2,5:2/2", String.Join(",", lotes.Rows.Cast(Of DataRow).Select(Function(r) r(1) & ":" & r(2))), "dos lotes")
        ' The quantity barcode stored for the second lot is decoded and must read back as 5.
        Igual("5", Lee(lotes.Rows(1)(3)), "código de barras de la cantidad del lote 2")
        ' Saving the lots marks the PO line as PROGRAMADA and sets its Iniciada flag.
        Igual("PROGRAMADA|True", Sql("SELECT Estatus, Iniciada FROM OCDet").Rows(0)(0) & "|" & CBool(Sql("SELECT Iniciada FROM OCDet").Rows(0)(0)), "línea de la OC programada")

        ' Each operator access prompt takes the next clock number in order. The wrong 9999 comes
        ' first, then 4711 twice. A fourth prompt would find the queue empty and Dequeue would
        ' throw.
        Dim relojes As New Queue(Of String)({"9999", "4711", "4711"})
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is FrmAccesoOper Then
                                             Dim a = CType(f, FrmAccesoOper)
                                             a.txtPassword.Text = relojes.Dequeue()
                                             a.btnLogin.PerformClick()
                                         End If
                                     End Sub
        ' These callbacks fill the two release forms when they open. The operation closes with 5
        ' good pieces, and the QC release splits them into 4 good and 1 scrap.
        Cuando(Of FrmOTOperLib)(Sub(l)
                                    l.Final.Text = "5" : l.Scrap.Text = "0" : l.Retrabajo.Text = "0" : Valida(l.Retrabajo)
                                    l.BtnGrabar.PerformClick()
                                End Sub)
        Cuando(Of FrmOTQTYLib)(Sub(l)
                                   l.Final.Text = "4" : l.Scrap.Text = "1" : l.Retrabajo.Text = "0" : Valida(l.Retrabajo)
                                   l.BtnGrabar.PerformClick()
                               End Sub)
        Dialogos.Respuesta = DialogResult.Yes
        Dim noOT = CInt(lotes.Rows(0)(0))
        o.CargaForm(noOT)
        ' Column 11 of the first route row is double-clicked three times. The first attempt uses
        ' the refused number, the second starts the operation and the third finishes it.
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 11)
        ' Either a refusal message or a still-empty start time counts as rejecting clock number
        ' 9999.
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("no autorizado")) OrElse IsDBNull(Sql("SELECT HInicio FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0)), "reloj equivocado rechazado")
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 11)
        Igual("Pedro Ruiz|INICIADA", Sql("SELECT Autorizacion FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0) & "|" & Sql("SELECT Estatus FROM OT WHERE NoOT=@p0", noOT).Rows(0)(0), "operación iniciada")
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 11)
        ' With one of the two route steps finished, the order's progress is expected to read 50%.
        Igual("5|True|50%", Sql("SELECT Qty, Terminado FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0) & "|" & CBool(Sql("SELECT Terminado FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0)) & "|" & Sql("SELECT EstatusPorcent FROM OT WHERE NoOT=@p0", noOT).Rows(0)(0), "operación terminada y avance de la OT")
        Dialogos.Claves.Enqueue("Qc-1")
        ' The same column on the QC release row, with the Qc-1 password, releases 4 good and 1
        ' scrap, which then appear on the OT and on the PO.
        DobleClic(o.DGV, 1, "OnCellDoubleClick", 11)
        Igual("4|1|4", String.Join("|", Sql("SELECT CantFinal, Scrap, Disponible FROM OT WHERE NoOT=@p0", noOT).Rows(0).ItemArray), "piezas liberadas por calidad")
        Igual("4", CStr(Sql("SELECT CantFinal FROM OC").Rows(0)(0)), "la OC sigue a sus OT")
        Dialogos.Claves.Enqueue("Qc-1")
        ' Column 3 of the release row undoes the QC release. It sets the totals back to zero and
        ' leaves one OTDet row for this lot.
        DobleClic(o.DGV, 1, "OnCellDoubleClick", 3)
        Igual("0|0|0|1", String.Join("|", Sql("SELECT CantFinal, Scrap, Disponible FROM OT WHERE NoOT=@p0", noOT).Rows(0).ItemArray) & "|" & Sql("SELECT * FROM OTDet WHERE NoOT=@p0", noOT).Rows.Count, "liberación de calidad deshecha")
        o.Comentarios.Text = "Urgente" : o.BtnGrabar.PerformClick()
        Igual("Urgente", Sql("SELECT Notas FROM OT WHERE NoOT=@p0", noOT).Rows(0)(0), "OT actualizada")
        ' The search text has the form order number, hyphen, client name, and Enter loads the
        ' second lot.
        o.CboBusOT.Text = lotes.Rows(1)(0) & "-Aceros del Norte SA" : Tecla(o.CboBusOT, Keys.Enter)
        Igual(lotes.Rows(1)(0) & "|2/2", o.NoOT.Text & "|" & o.NoLote.Text, "OT buscada y cargada")
        ' The loaded lot is re-split with its own 5 pieces rather than the PO line's 10, so one
        ' lot keeps 5.
        o.Lotes.Text = "1" : Tecla(o.Lotes, Keys.Enter)
        Igual("5", o.Cantidad.Text, "un lote cargado se reparte con su propia cantidad")
        o.Dispose()
    End Sub

    Public Sub PruebaOTTiempoMuertoAjusteReinicioOperacionEHistorial()
        Dim o = NuevaOT()
        ' Only 'Rectificado' matches the later "Rect" filter, so the operation added afterward
        ' must be 30.
        Sql("DELETE FROM CatOperaciones") : Sql("INSERT INTO CatOperaciones (Clave, Operacion) VALUES (40, 'Pulido'), (30, 'Rectificado')")
        o.Medidas.Text = "1 in"
        o.Lotes.Text = "1" : Tecla(o.Lotes, Keys.Enter)
        o.BtnGrabar.PerformClick()
        Dim noOT = CInt(o.NoOT.Text)
        ' Every operator prompt in this test is answered with clock number 4711, so no queue of
        ' numbers is needed.
        ClaveOperador("4711")
        Dialogos.Respuesta = DialogResult.Yes
        o.CargaForm(noOT)
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 11)
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 16)
        ' Together, the two double-clicks on columns 16 and 17 must leave both dead-time
        ' timestamps set.
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 17)
        Dim d = Sql("SELECT HInicioTM, HTerminoTM FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)
        Cierto(Not IsDBNull(d(0)) AndAlso Not IsDBNull(d(1)), "tiempo muerto iniciado y terminado")

        ' The time form is answered with 07:30 today, and column 13 with the Ot-1 password writes
        ' that time into HInicio.
        Cuando(Of FrmTiempo)(Sub(t)
                                 t.dtpHora.Value = Today.AddHours(7).AddMinutes(30)
                                 t.BtnGrabar.PerformClick()
                             End Sub)
        Dialogos.Claves.Enqueue("Ot-1")
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 13)
        Igual("07:30", CDate(Sql("SELECT HInicio FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0)).ToString("HH:mm"), "hora de inicio ajustada")
        Dialogos.Claves.Enqueue("Ot-1")
        ' Column 4 with the Ot-1 password resets the operation, so its start time is expected to
        ' be null again.
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 4)
        Cierto(IsDBNull(Sql("SELECT HInicio FROM OTDet WHERE NoOT=@p0 AND Sec=1", noOT).Rows(0)(0)), "operación reiniciada")


        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnHistoOT)
        Dim h = Abierta(Of FrmOTHisto)()
        ' Only one lot was saved for PO-600, so searching the history by PO should show a single
        ' row.
        h.bsCriterio.ComboBox.Text = "No. P.O." : h.bsFiltro.Text = "PO-600" : Tecla(h.bsFiltro, Keys.Enter)
        Igual(1, h.DGV.Rows.Count, "búsqueda en el historial de OT")
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() h.btnPrint.PerformClick()), "impresión del historial de OT")
        h.Dispose()

        Cuando(Of FrmOpers)(Sub(f)
                                f.bsCriterio.ComboBox.Text = "Operación" : f.bsFiltro.Text = "Rect" : Tecla(f.bsFiltro, Keys.Enter)
                                DobleClic(f.DGVLista, 0, "OnCellContentClick")
                                ' The operation picked from the filtered list gets a
                                ' specification, a machine and a standard time of 10 before it is
                                ' inserted.
                                f.Especificacion.Text = "Acabado fino" : f.Maquinaria.Text = "R-1-Rectificadora" : Valida(f.Maquinaria) : f.Estandar.Text = "10"
                                f.btnInsertar.PerformClick()
                            End Sub)
        o.BtnAddOper.PerformClick()
        ' The route already holds sequences 1 and 2, so the new operation is expected at sequence
        ' 3.
        Igual("30|Acabado fino|R", String.Join("|", Sql("SELECT Operacion, Especificacion, Maquina FROM OTDet WHERE NoOT=@p0 AND Sec=3", noOT).Rows(0).ItemArray), "operación agregada")
        ' Both windows must still accept input after the operation dialog closes.
        Cierto(Principal().Enabled AndAlso o.Enabled, "las ventanas siguen activas tras agregar la operación")
        o.save = False : o.Dispose()
    End Sub

    Public Sub PruebaOTDesdeHistorialImpresionBajaYCierrePO()
        Dim o = NuevaOT()
        o.Medidas.Text = "1 in"
        o.Lotes.Text = "2" : Tecla(o.Lotes, Keys.Enter)
        o.BtnGrabar.PerformClick()
        ' The two lot numbers are kept in ascending order. The second lot is opened from the
        ' history and deleted, and the first one stays.
        Dim lotes = Sql("SELECT NoOT FROM OT ORDER BY NoOT").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList()
        o.save = False : o.Dispose()
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnHistoOT)
        Dim h = Abierta(Of FrmOTHisto)()
        ' The grid row is found by its NoOT value rather than by position, because the history's
        ' sort order is not fixed here.
        DobleClic(h.DGV, h.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("NoOT").Value) = lotes(1)).Index)
        o = Abierta(Of FrmOT)()
        Igual(lotes(1) & "|2/2", o.NoOT.Text & "|" & o.NoLote.Text, "OT abierta desde el historial")
        Igual(2, Impreso(Of frmRepUniVMan)(Sub() o.BtnImprimir.PerformClick(), 1), "impresión de la OT con sus operaciones")
        ' The log is emptied so that exactly one 'Eliminar OT' entry is expected after the
        ' deletion.
        Sql("DELETE FROM BitacoraRegs")
        Dialogos.Claves.Enqueue("Ot-1")
        Dialogos.Respuesta = DialogResult.Yes
        o.BtnEliminar.PerformClick()
        ' Deleting the second lot leaves one OT and the first lot's two route rows.
        Igual("1|2|1", Sql("SELECT * FROM OT").Rows.Count & "|" & Sql("SELECT * FROM OTDet").Rows.Count & "|" & Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar OT'").Rows.Count, "lote eliminado con sus operaciones y en la bitácora")

        o.CargaForm(lotes(0))
        ClaveOperador("4711")
        DobleClic(o.DGV, 0, "OnCellDoubleClick", 11)
        ' Starting an operation on the remaining lot must produce no message that contains
        ' "Exception". The messages are included in the label to show what appeared.
        Cierto(Not Dialogos.Mensajes.Any(Function(x) x.Contains("Exception")), "las operaciones se recargan sin error: " & String.Join(" | ", Dialogos.Mensajes))
        Dialogos.Claves.Enqueue("Ot-1")
        o.BtnCerrarPO.PerformClick()
        ' Closing the PO by hand sets the OT and PO line to TERMINADA TOTAL and the PO header to
        ' DISP. P/PACKING.
        Igual("TERMINADA TOTAL|TERMINADA TOTAL|DISP. P/PACKING", Sql("SELECT Estatus FROM OT").Rows(0)(0) & "|" & Sql("SELECT Estatus FROM OCDet").Rows(0)(0) & "|" & Sql("SELECT Estatus FROM OC").Rows(0)(0), "OC cerrada a mano")
        ' The order is loaded once as EN PROCESO and then as EMBARCADA, each time complete with no
        ' scrap. The last load follows one that left the buttons enabled.
        For Each estatus In {"EN PROCESO", "EMBARCADA"}
            Sql("UPDATE OT SET Estatus=@p0, CantFinal=Cantidad, Scrap=0", estatus)
            o.CargaForm(lotes(0))
        Next
        Cierto(Not o.BtnEliminar.Enabled AndAlso Not o.BtnGrabar.Enabled, "OT embarcada completa cargada tras una abierta queda bloqueada")
        h.Dispose() : o.save = False : o.Dispose()
    End Sub

    ''' <summary>Every operator access prompt the job opens is answered with this clock-card password.</summary>
    Public Sub ClaveOperador(clave As String)
        ' The handler is never removed, so every later access prompt in the same run also receives
        ' this password.
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is FrmAccesoOper Then
                                             CType(f, FrmAccesoOper).txtPassword.Text = clave
                                             CType(f, FrmAccesoOper).btnLogin.PerformClick()
                                         End If
                                     End Sub
    End Sub

    Public Function Lee(imagen As Object) As String
        ' The stored barcode bytes are decoded as an image, and the stream stays open for as long
        ' as the bitmap is used.
        Using bmp As New Bitmap(New IO.MemoryStream(CType(imagen, Byte())))
            Dim plano As New Bitmap(bmp.Width, bmp.Height)
            Using g = Graphics.FromImage(plano)
                ' Drawing onto a white canvas turns any transparent pixels into white before the
                ' barcode reader sees them.
                g.Clear(Color.White)
                g.DrawImage(bmp, 0, 0)
            End Using
            ' When no barcode is found, Decode gives Nothing, and the null-conditional access
            ' returns Nothing instead of throwing.
            Return New BarcodeReader().Decode(plano)?.Text
        End Using
    End Function
End Module
