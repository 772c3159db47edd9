' Manufacturing screens, opened from FrmMain's Manufactura menu and driven as a user drives them.
Public Module PruebasManufactura
    Public Sub Cliente(c As FrmClientes, razon As String, contacto As String, Optional rfc As String = "XAXX010101000")
        c.btnNuevo.PerformClick()
        c.Sucursal.Text = "Matriz" : c.NombreComp.Text = razon.Split(" "c)(0) : c.RazonSoc.Text = razon
        c.Calle.Text = "Av. Juárez" : c.Numero.Text = "12" : c.Colonia.Text = "Centro" : c.CodPos.Text = "64000"
        c.Ciudad.Text = "Monterrey" : c.Estado.Text = "Nuevo León" : c.Pais.Text = "México" : c.RFC.Text = rfc
        c.Contacto1.Text = contacto : c.Telefono1.Text = "8181818181" : c.Email1.Text = "compras@cliente.example"
        c.btnGrabar.PerformClick()
    End Sub

    ''' <summary>
    ''' Walks the client catalog through creation, search, printing, photo and survey attachments,
    ''' deletion and a second record with the same name, and checks each step against the Clientes
    ''' and BitacoraRegs tables.
    ''' </summary>
    Public Sub PruebaClientesAltaBusquedaImpresionYBaja()
        ' Both tables are emptied first, so the counts asserted below (two clients, one log entry)
        ' include only what this test creates.
        Sql("DELETE FROM Clientes") : Sql("DELETE FROM BitacoraRegs")
        Clave("Catálogo de Clientes", "Cli-7")
        GlobalVariables.varReporteConsulta = 2
        Dim m = Principal()
        Menu(m.BtnManufactura, m.btnClientes)
        Dim c = Abierta(Of FrmClientes)()
        ' The queued value matches the one registered with Clave for this screen just above, and
        ' it is queued before the first Grabar of the test.
        Dialogos.Claves.Enqueue("Cli-7")
        ' The empty RFC makes this first save fail. The next line sets a valid RFC and saves again
        ' on the same open record, so only one Aceros row results.
        Cliente(c, "Aceros del Norte SA", "Juan Pérez", "")
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("el campo RFC es obligatorio")), "RFC vacío rechazado")
        c.RFC.Text = "ANO010101AA1" : c.btnGrabar.PerformClick()
        Cliente(c, "Tornillos Rápidos SA", "Rosa Díaz")
        Igual(2, Sql("SELECT * FROM Clientes").Rows.Count, "clientes guardados")
        Igual(2, c.DGVClientes.Rows.Count, "la lista muestra los nuevos")

        ' Each time a horizontal report opens, the handler records its row count and closes it, so
        ' impresos ends up holding one count per print, in click order.
        Dim impresos As New List(Of Integer)
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is frmRepUniHMan Then impresos.Add(Datos(CType(f, frmRepUniHMan).RPVDatos).Rows.Count) : f.Close()
                                     End Sub
        c.btnImprimir.PerformClick()
        ' The criterion is written as the combo spells it. Filtering on "Díaz" narrows the list to
        ' the one client whose contact is Rosa Díaz.
        c.bsCriterio.ComboBox.Text = "Contácto"
        c.bsFiltro.Text = "Díaz"
        Tecla(c.bsFiltro, Keys.Enter)
        Igual(1, c.DGVClientes.Rows.Count, "búsqueda por contacto")
        Igual("Tornillos Rápidos SA", c.DGVClientes.Rows(0).Cells("RazonSoc").Value, "cliente hallado")
        c.btnImprimir.PerformClick()
        ' The first print covered both clients and the second only the filtered one, which gives
        ' "2,1".
        Igual("2,1", String.Join(",", impresos), "filas impresas: todas, luego las halladas")

        c.btnVerTodos.PerformClick()
        Igual(2, c.DGVClientes.Rows.Count, "ver todos")
        ' A 7×5 PNG is written to the temp folder, so the stored photo can be recognised by its
        ' width of 7 when it is loaded back.
        Dim foto = IO.Path.Combine(IO.Path.GetTempPath(), "renvaren-cliente.png")
        Using bmp As New Bitmap(7, 5) : bmp.Save(foto, Imaging.ImageFormat.Png) : End Using
        c.DGVClientes.CurrentCell = c.DGVClientes.Rows(0).Cells("RazonSoc")
        c.btnEditar.PerformClick()
        ' The path is queued before the browse button is pressed, so the file picker returns it
        ' without waiting for a user.
        Dialogos.Archivos.Enqueue(foto)
        c.btnBuscImg.PerformClick()
        c.btnGuardarImg.PerformClick()
        Igual(7, CargarImagen(CInt(c.Id.Text), "Foto", "Clientes").Width, "foto del cliente elegida y guardada")
        Dim encuesta = IO.Path.Combine(IO.Path.GetTempPath(), "encuesta.xlsx")
        ' Only the path of the survey file is stored and checked, so its content is plain text.
        IO.File.WriteAllText(encuesta, "encuesta")
        Dialogos.Archivos.Enqueue(encuesta)
        c.btnPatEncuesta.PerformClick()
        ' Abierto runs the double-click and returns the name of the file handed to the desktop
        ' opener, which is expected to be the survey.
        Igual("encuesta.xlsx", Abierto(Sub() Clic(c.PathEncuesta, "OnDoubleClick")), "la encuesta se abre con su aplicación")
        ' The protected OnMouseDown is reached through reflection: a left press on FechaEnc and a
        ' right press on FechaProxEnc. The check after saving expects today's date in the first
        ' and an empty value in the second.
        For Each f In {Tuple.Create(c.FechaEnc, MouseButtons.Left), Tuple.Create(c.FechaProxEnc, MouseButtons.Right)}
            f.Item1.GetType().GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Item1, {New MouseEventArgs(f.Item2, 1, 1, 1, 0)})
        Next
        c.btnGrabar.PerformClick()
        ' The three columns joined with "|" give date|empty|path, hence the double bar between
        ' today's date and the survey path.
        Igual(Today.ToString("yyyy-MM-dd") & "||" & encuesta, String.Join("|", Sql("SELECT FechaEnc, FechaProxEnc, PathEncuesta FROM Clientes WHERE Id=@p0", CInt(c.Id.Text)).Rows(0).ItemArray), "fechas de encuesta: hoy y en blanco")
        ' The row is found by its name rather than by index, because this test does not fix the
        ' order of the grid.
        c.DGVClientes.CurrentCell = c.DGVClientes.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("RazonSoc").Value = "Tornillos Rápidos SA").Cells("RazonSoc")
        Dialogos.Respuesta = DialogResult.Yes
        c.btnEditar.PerformClick()
        ' With the client loaded through Editar and the answer preset to Yes, the delete removes
        ' the row and writes exactly one log entry.
        c.btnEliminar.PerformClick()
        Igual(0, Sql("SELECT * FROM Clientes WHERE RazonSoc='Tornillos Rápidos SA'").Rows.Count, "cliente eliminado")
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Cliente'").Rows.Count, "baja en la bitácora")
        ' A second delete with no client loaded must leave the log count at 1.
        c.btnEliminar.PerformClick()
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Cliente'").Rows.Count, "baja sin cliente cargado no se anota")
        ' This creates a second Aceros record at Matriz, then changes its branch and saves again.
        ' Ordered by Id, the old record keeps Matriz and the new one becomes Planta 2, so the save
        ' updated the loaded record and not the first one with the same name.
        Cliente(c, "Aceros del Norte SA", "Juan Pérez")
        c.Sucursal.Text = "Planta 2" : c.btnGrabar.PerformClick()
        Igual("Matriz,Planta 2", String.Join(",", Sql("SELECT Sucursal FROM Clientes ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "la segunda sucursal se edita sin tocar la primera")
        c.Dispose()
    End Sub
End Module

Public Module PruebasProductos
    ''' <summary>
    ''' Fills the product screen after Nuevo and saves. Without noParteMP the raw-material fields
    ''' are typed in. With one, only the material number is entered and Enter is pressed, and the
    ''' BR-200 check below expects the screen to fill the rest from an existing product. Returns the
    ''' same form.
    ''' </summary>
    Public Function Producto(p As FrmProductos, noParte As String, descripcion As String, Optional noParteMP As String = "") As FrmProductos
        p.btnNuevo.PerformClick()
        p.NoParte.Text = noParte : p.Clasificacion.Text = "A" : p.Descripcion.Text = descripcion : p.Cliente.Text = "Aceros del Norte SA"
        p.Revision.Text = "B" : p.UDM.Text = "PZA" : p.Peso.Text = "1.5" : p.TipoProducto.Text = "Maquinado" : p.Costo.Text = "25" : p.MonedaPro.Text = "MXN"
        If noParteMP = "" Then
            p.NoParteMP.Text = "AC-1018" : p.DescripcionMP.Text = "Barra acero 1018" : p.TipoMaterialMP.Text = "Acero" : p.MedMP.Text = "1 in"
            p.UDMMP.Text = "KG" : p.Rendimiento.Text = "8" : p.CostoMP.Text = "120" : p.MonedaMP.Text = "MXN"
        Else
            p.NoParteMP.Text = noParteMP
            Tecla(p.NoParteMP, Keys.Enter)
        End If
        p.btnGrabar.PerformClick()
        Return p
    End Function

    ''' <summary>
    ''' Opens the product screen from the main menu and returns the open instance. The test calls it
    ''' twice because it disposes the first screen.
    ''' </summary>
    Public Function AbreProductos() As FrmProductos
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnProductos)
        Return Abierta(Of FrmProductos)()
    End Function

    Public Sub PruebaProductosAltaCopiaMPEdicionEImpresion()
        Sql("DELETE FROM Productos") : Sql("DELETE FROM CatUdM")
        ' The unit catalog starts with exactly PIEZA and LITRO, so the edit below produces a known
        ' two-item result.
        Sql("INSERT INTO CatUdM (Concepto) VALUES ('PIEZA'), ('LITRO')")
        Clave("Catálogo Productos de Fab.", "Prod-3")
        Dim p = AbreProductos()
        ' Registered before btnCatUDM is clicked, since that click opens the catalog. The handler
        ' renames row 0, deletes row 1 and adds KG directly in the DataTable behind the grid, then
        ' saves. The sorted result "KG,PZA" shows that row 0 was PIEZA and row 1 was LITRO.
        Cuando(Of FrmCatUniversalResponsive)(Sub(cat)
                                                  Dim t = CType(CType(cat.DataGridView1.DataSource, BindingSource).DataSource, DataView).Table
                                                  t.Rows(0)("Concepto") = "PZA"
                                                  t.Rows(1).Delete()
                                                  t.Rows.Add(Nothing, "KG")
                                                  cat.btnGrabar.PerformClick()
                                              End Sub)
        Clic(p.btnCatUDM)
        Igual("KG,PZA", String.Join(",", Sql("SELECT Concepto FROM CatUdM ORDER BY Concepto").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "catálogo editado en su pantalla")
        ' Two items are expected, because the screen refills its UDM combo from the edited
        ' catalog.
        Igual(2, p.UDM.Items.Count, "el combo de la pantalla se rellena")
        Dialogos.Claves.Enqueue("Prod-3")
        p.btnNuevo.PerformClick()
        ' Grabar pressed right after Nuevo tries to save an empty record, which must be refused
        ' with an "es obligatorio" message.
        p.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("es obligatorio")), "campo vacío rechazado")
        ' The form is disposed and reopened, so the records that follow start on a fresh screen.
        p.Dispose()
        p = AbreProductos()
        Dialogos.Claves.Enqueue("Prod-3")
        Producto(p, "BR-100", "Buje rectificado")
        ' BR-200 is given only the material number AC-1018. The check below expects the
        ' description, a yield of 8 and a cost of 120 to be copied from BR-100's material.
        Producto(p, "BR-200", "Buje largo", "AC-1018")
        Dim b = Sql("SELECT DescripcionMP, Rendimiento, CostoMP FROM Productos WHERE NoParte='BR-200'").Rows(0)
        ' CDbl turns the numeric columns into doubles, so 8 and 120 are compared as plain numbers
        ' whatever the column type.
        Igual("Barra acero 1018|8|120", b(0) & "|" & CDbl(b(1)) & "|" & CDbl(b(2)), "materia prima copiada de BR-100")

        p.DGV.CurrentCell = p.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NoParte").Value = "BR-100").Cells("NoParte")
        p.BtnEditar.PerformClick()
        p.Descripcion.Text = "Buje rectificado 2"
        ' The material field is validated before the edit is saved. The check below expects
        ' NoParteMP to still be AC-1018.
        Valida(p.NoParteMP)
        p.btnGrabar.PerformClick()
        Igual("Buje rectificado 2|AC-1018", String.Join("|", Sql("SELECT Descripcion, NoParteMP FROM Productos WHERE NoParte='BR-100'").Rows(0).ItemArray), "producto editado")

        p.bsCriterio.ComboBox.Text = "No Parte"
        p.bsFiltro.Text = "BR-2"
        Tecla(p.bsFiltro, Keys.Enter)
        Igual(1, p.DGV.Rows.Count, "búsqueda por número de parte")
        ' The filter "BR-2" leaves only BR-200, so the printed report should have one row.
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() p.btnPrint.PerformClick()), "el reporte muestra lo hallado")
        Dim plano = IO.Path.Combine(IO.Path.GetTempPath(), "BR-200.pdf")
        ' An empty LocalReport rendered as PDF produces a real PDF file named BR-200.pdf for the
        ' drawing picker to return.
        IO.File.WriteAllBytes(plano, (New Microsoft.Reporting.WinForms.LocalReport()).Render("PDF"))
        p.btnVerTodos.PerformClick()
        Igual(2, p.DGV.Rows.Count, "ver todos")
        ' Double-clicking BR-200's row loads it, so the drawing, save and delete that follow all
        ' act on BR-200.
        DobleClic(p.DGV, p.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NoParte").Value = "BR-200").Index)
        Dialogos.Archivos.Enqueue(plano)
        Clic(p.btnPathDibujo)
        Cierto(p.PDF.Text.Contains("BR-200.pdf"), "el dibujo se muestra en el visor")
        p.btnGrabar.PerformClick()
        Igual(plano, Sql("SELECT Dibujo FROM Productos WHERE NoParte='BR-200'").Rows(0)(0), "dibujo guardado")
        Igual("BR-200.pdf", Abierto(Sub() Clic(p.btnGrande)), "ver grande entrega el dibujo al abridor del escritorio")
        ' The log is cleared, so the count after the delete is exactly the entry that the delete
        ' writes.
        Sql("DELETE FROM BitacoraRegs")
        Dialogos.Respuesta = DialogResult.Yes
        p.btnEliminar.PerformClick()
        Igual("0|1", Sql("SELECT * FROM Productos WHERE NoParte='BR-200'").Rows.Count & "|" & Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Producto'").Rows.Count, "producto eliminado y en la bitácora")
        p.btnEliminar.PerformClick()
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Producto'").Rows.Count, "baja sin producto cargado no se anota")
        ' A second BR-100 is created with revision B and then edited to C. Ordered by Id this
        ' gives "B,C", so the edit touched only the new record.
        Producto(p, "BR-100", "Buje rectificado 2")
        p.Revision.Text = "C" : p.btnGrabar.PerformClick()
        Igual("B,C", String.Join(",", Sql("SELECT Revision FROM Productos WHERE NoParte='BR-100' ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "el producto repetido se edita sin tocar el primero")
        p.Dispose()
    End Sub
End Module

Public Module PruebasSecuencias
    Public Sub ProductoBase(noParte As String, Optional costoMP As Double = 120, Optional rendimiento As Integer = 8, Optional costo As Double = 25)
        Sql("DELETE FROM Productos WHERE NoParte=@p0", noParte)
        Sql("INSERT INTO Productos (NoParte, Descripcion, Cliente, Revision, UDM, Costo, NoParteMP, DescripcionMP, TipoMaterial, Meds, UDMMP, Rendimiento, CostoMP, Dibujo) " &
            "VALUES (@p0, CONCAT('Pieza ', @p0), 'Aceros del Norte SA', 'B', 'PZA', @p3, 'AC-1018', 'Barra acero 1018', 'Acero', '1 in', 'KG', @p2, @p1, '')", noParte, costoMP, rendimiento, costo)
    End Sub

    ''' <summary>
    ''' Builds a three-step operation sequence, checks that a step without a cost is refused,
    ''' deletes a step and checks the renumbering, edits a step, then creates and prints an
    ''' inspection plan for one step and prints the sequence.
    ''' </summary>
    Public Sub PruebaSecuenciaPasosRenumeraInspeccionEImpresion()
        Sql("DELETE FROM SecuenciaOpMaster") : Sql("DELETE FROM SecuenciaOpDet") : Sql("DELETE FROM InspeccionProc") : Sql("DELETE FROM InspeccionProcDet") : Sql("DELETE FROM CatOperaciones")
        ' The operation combo values 10, 20 and 30 used below must exist in this catalog.
        Sql("INSERT INTO CatOperaciones (Clave, Operacion) VALUES (10, 'Torneado'), (20, 'Fresado'), (30, 'Rectificado')")
        ProductoBase("BR-100")
        Clave("Edición Secuencia de Operaciones", "Seq-1")
        Clave("Inspección de Procesos", "Insp-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.btnSecuenciaOp)
        Dim s = Abierta(Of FrmSecuenciaOp)()
        Dialogos.Claves.Enqueue("Seq-1")
        s.btnNuevo.PerformClick()
        s.NoParte.Text = "BR-100"
        ' Enter on the part number loads the product. ProductoBase built its description as "Pieza
        ' " followed by the part number.
        Tecla(s.NoParte, Keys.Enter)
        Igual("Pieza BR-100", s.Descripcion.Text, "datos de la parte")
        For Each op In {"10", "20", "30"}
            s.Operacion.Text = op : s.Especificaciones.Text = "Spec " & op : s.Maquina.Text = "M-" & op : s.STD.Text = "5"
            ' Operation 30 gets an empty cost, so its add is refused. After the loop it is added
            ' again with 12.5, with its other fields still filled in.
            s.Costeo.Text = If(op = "30", "", "12.5")
            s.btnAdd.PerformClick()
        Next
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("es obligatorio")), "paso sin costeo rechazado")
        s.Costeo.Text = "12.5" : s.btnAdd.PerformClick()
        ' Row 1 holds operation 20. Deleting it leaves 10 and 30, renumbered as 1 and 2.
        DobleClic(s.DGV, 1)
        s.btnDel.PerformClick()
        Igual("1:10:Torneado,2:30:Rectificado", String.Join(",", Sql("SELECT Secuencia, Operacion, DescOperacion FROM SecuenciaOpDet ORDER BY Secuencia").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & r(2))), "pasos renumerados")
        DobleClic(s.DGV, 0)
        ' Adding after double-clicking row 0 replaces that step's STD instead of appending a new
        ' step, as the check on Secuencia 1 shows.
        s.STD.Text = "8" : s.btnAdd.PerformClick()
        Igual("8", Sql("SELECT STD FROM SecuenciaOpDet WHERE Secuencia=1").Rows(0)(0), "paso editado")
        s.btnGrabar.PerformClick()
        ' NoOpers counts the two remaining steps.
        Igual("BR-100|2", String.Join("|", Sql("SELECT NoParte, NoOpers FROM SecuenciaOpMaster").Rows(0).ItemArray), "secuencia guardada")

        ' Row 1 is now operation 30, so the inspection plan is created for that step.
        DobleClic(s.DGV, 1)
        s.btnCrearInsp.PerformClick()
        Dim i = Abierta(Of FrmInspeccionProcesos)()
        ' The plan shows the step as clave*operation*spec, while the saved detail line below
        ' stores it as clave-operation.
        Igual("30*Rectificado*Spec 30", i.Operacion.Text, "plan creado para el paso")
        i.Inspeccion.Text = "Diámetro" : i.Minima.Text = "9.98" : i.Nominal.Text = "10" : i.Maxima.Text = "10.02"
        i.btnAdd.PerformClick()
        i.btnGrabar.PerformClick()
        Dim idInsp = Sql("SELECT Id FROM InspeccionProc").Rows(0)(0)
        ' After the plan is saved, step 2's NoInspeccion must hold the Id of the new
        ' InspeccionProc row.
        Igual(idInsp, Sql("SELECT NoInspeccion FROM SecuenciaOpDet WHERE Secuencia=2").Rows(0)(0), "el paso enlaza su inspección")
        Igual("30-Rectificado|Diámetro", String.Join("|", Sql("SELECT Operacion, Inspeccion FROM InspeccionProcDet").Rows(0).ItemArray), "línea de inspección")
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() i.btnImprimir.PerformClick(), 1), "impresión de la inspección")
        i.Dispose()

        ' The sequence report is expected to list the two remaining steps.
        Igual(2, Impreso(Of frmRepUniVMan)(Sub() s.btnImprimir.PerformClick(), 1), "impresión de la secuencia")
        s.Dispose()
    End Sub
End Module

Public Module PruebasSecuenciasHistorial
    ''' <summary>
    ''' Builds sequences for two parts, extends the operation catalog from the screen, copies one
    ''' sequence onto the other through the history screen, prints the list and deletes a sequence.
    ''' </summary>
    Public Sub PruebaSecuenciaCatalogoCopiaHistorialYBaja()
        Sql("DELETE FROM SecuenciaOpMaster") : Sql("DELETE FROM SecuenciaOpDet") : Sql("DELETE FROM CatOperaciones") : Sql("DELETE FROM BitacoraRegs")
        Sql("INSERT INTO CatOperaciones (Clave, Operacion) VALUES (10, 'Torneado')")
        PruebasSecuencias.ProductoBase("BR-100") : PruebasSecuencias.ProductoBase("BR-200")
        Clave("Edición Secuencia de Operaciones", "Seq-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.btnSecuenciaOp)
        Dim s = Abierta(Of FrmSecuenciaOp)()
        Dialogos.Claves.Enqueue("Seq-1")
        For Each np In {"BR-100", "BR-200"}
            s.btnNuevo.PerformClick()
            s.NoParte.Text = np : Tecla(s.NoParte, Keys.Enter)
            If np = "BR-100" Then
                ' The catalog entry is set up before btnCatOperacion opens the catalog. After
                ' that, the combo holds 10 and the new 20.
                AgregaEnCatalogo(Nothing, 20, "Fresado")
                Clic(s.btnCatOperacion)
                Igual(2, s.Operacion.Items.Count, "operación agregada al catálogo y al combo")
            End If
            ' BR-100 gets steps 10 and 20 and BR-200 only step 10, so copying BR-100 onto BR-200
            ' makes a visible change.
            For Each op In If(np = "BR-100", {"10", "20"}, {"10"})
                s.Operacion.Text = op : s.Especificaciones.Text = "Spec " & op : s.Maquina.Text = "M-" & op : s.STD.Text = "5" : s.Costeo.Text = "10"
                s.btnAdd.PerformClick()
            Next
            s.btnGrabar.PerformClick()
        Next
        ' Registers a handler for the history screen and then opens it. The handler searches by
        ' part number, expects one row, makes sure a key is queued for the load, and double-clicks
        ' the row to load that sequence into s.
        Dim abre = Sub(np As String)
                       Cuando(Of FrmHistSecuenciaOp)(Sub(h)
                                                         h.bsCriterio.ComboBox.Text = "No Parte" : h.bsFiltro.Text = np : Tecla(h.bsFiltro, Keys.Enter)
                                                         Igual(1, h.DGV.Rows.Count, "búsqueda en el historial de secuencias")
                                                         ' A value is queued only when the queue is empty, so
                                                         ' repeated openings do not pile up extra values.
                                                         If Dialogos.Claves.Count = 0 Then Dialogos.Claves.Enqueue("Seq-1")
                                                         DobleClic(h.DGV, 0)
                                                     End Sub)
                       s.btnHistorial.PerformClick()
                   End Sub
        abre("BR-100")
        ' The copy is taken while BR-100 is loaded and pasted after BR-200 is loaded, which
        ' replaces BR-200's single step with 1:10 and 2:20.
        s.BtnCopiar.PerformClick()
        abre("BR-200")
        Igual("BR-200", s.NoParte.Text, "secuencia abierta desde el historial")
        ' Printed before the paste, BR-200 still has only one step.
        Igual(1, Impreso(Of frmRepUniVMan)(Sub() s.btnImprimir.PerformClick(), 1), "impresión del destino antes de pegar")
        s.BtnPegar.PerformClick()
        Igual("1:10,2:20", String.Join(",", Sql("SELECT d.Secuencia, d.Operacion FROM SecuenciaOpDet d WHERE d.NoParte='BR-200' ORDER BY d.Secuencia").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1))), "secuencia copiada a otra parte")
        ' -1 shows that the report handler never ran. The nested handler sets it from the list
        ' report that the history screen's print button opens.
        Dim lista = -1
        Cuando(Of FrmHistSecuenciaOp)(Sub(h)
                                          Cuando(Of frmRepUniVMan)(Sub(r)
                                                                       lista = Datos(r.RPVDatos).Rows.Count
                                                                       r.Close()
                                                                   End Sub)
                                          h.btnPrint.PerformClick()
                                          h.Close()
                                      End Sub)
        s.btnHistorial.PerformClick()
        ' Two sequences exist, BR-100 and BR-200.
        Igual(2, lista, "impresión de la lista de secuencias")
        Dialogos.Respuesta = DialogResult.Yes
        ' The loaded BR-200 is deleted, which leaves BR-100 and no BR-200 steps.
        s.btnEliminar.PerformClick()
        Igual("BR-100", String.Join(",", Sql("SELECT NoParte FROM SecuenciaOpMaster").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "secuencia eliminada")
        Igual(0, Sql("SELECT * FROM SecuenciaOpDet WHERE NoParte='BR-200'").Rows.Count, "con sus pasos")
        s.Dispose()
    End Sub
End Module

Public Module PruebasExplosion
    ''' <summary>
    ''' Builds a bill of materials for BR-100 from its primary material plus a TP-5 component, then
    ''' checks cost per piece, editing a detail line, deleting one, printing and Nuevo.
    ''' </summary>
    Public Sub PruebaExplosionMaterialesCostoPorPiezaYEdicion()
        Sql("DELETE FROM ExplosionMat") : Sql("DELETE FROM ExplosionMatD")
        ProductoBase("BR-100")
        ProductoBase("TP-5", costo:=4.5)
        Clave("Explosión de Materiales", "Bom-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnBoms)
        Dim x = Abierta(Of FrmExplosionMat)()
        Dialogos.Claves.Enqueue("Bom-1")
        x.btnNuevo.PerformClick()
        ' Quantity is entered, validated and cleared before any part is chosen, so these handlers
        ' run once on an empty record.
        x.Cantidad.Text = "1" : Tecla(x.Cantidad, Keys.Enter) : Valida(x.Cantidad) : x.Cantidad.Text = ""
        ' A digit key alone must not trigger the lookup, so NoParteMP stays empty until Enter is
        ' pressed.
        x.NoParte.Text = "BR-100" : Tecla(x.NoParte, Keys.D0)
        Igual("", x.NoParteMP.Text, "la parte se busca al dar Enter, no en cada tecla")
        Tecla(x.NoParte, Keys.Enter)
        Igual("AC-1018", x.NoParteMP.Text, "materia prima primaria precargada")
        ' Enter on the still-empty quantity comes before the real quantity of 1 is entered.
        Tecla(x.Cantidad, Keys.Enter)
        x.Cantidad.Text = "1" : Tecla(x.Cantidad, Keys.Enter)
        x.btnAdd.PerformClick()
        x.NoParteMP.Text = "TP-5" : Tecla(x.NoParteMP, Keys.Enter)
        ' No quantity is typed for TP-5 here, and the check below expects this add to be refused.
        x.btnAdd.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(t) t.Contains("es obligatorio")), "línea sin cantidad rechazada")
        x.Cantidad.Text = "1" : Tecla(x.Cantidad, Keys.Enter)
        x.btnAdd.PerformClick()
        ' Cost per piece is the material cost divided by the yield, plus component cost times
        ' quantity: 120/8 = 15 for AC-1018, plus 4.5 × 1 for TP-5, which is 19.5.
        Igual(19.5, CDbl(x.CostoPP.Text), "costo por pieza 120/8 + 4.50")
        ' The second detail line (TP-5) is changed to quantity 2. Its total becomes 4.5 × 2 = 9,
        ' so the lines read 15 and 9 and the saved cost per piece becomes 24.
        DobleClic(x.DGV, 1)
        x.Cantidad.Text = "2" : Tecla(x.Cantidad, Keys.Enter)
        x.btnAdd.PerformClick()
        Igual("1:AC-1018:15,2:TP-5:9", String.Join(",", Sql("SELECT Linea, NoParte, Total FROM ExplosionMatD ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & CDbl(r(2)))), "línea editada")
        ' The product's own part number is entered as a component before saving. The check below
        ' expects the header description to stay "Pieza BR-100".
        x.NoParteMP.Text = "BR-100" : Tecla(x.NoParteMP, Keys.Enter)
        x.btnGrabar.PerformClick()
        Igual(24.0, CDbl(Sql("SELECT CostoPP FROM ExplosionMat").Rows(0)(0)), "costo por pieza guardado")
        ' With no piece count entered, the estimated total is $0.00.
        x.TextBox1.Text = "" : Tecla(x.TextBox1, Keys.Enter)
        Igual("Total: $0.00", x.LblTotal.Text, "coestimado sin piezas")
        Igual("Pieza BR-100", Sql("SELECT Descripcion FROM ExplosionMat").Rows(0)(0), "la parte propia como componente no borra la descripción")
        Dialogos.Respuesta = DialogResult.Yes
        DobleClic(x.DGV, 0)
        x.btnDel.PerformClick()
        Igual("1:TP-5", String.Join(",", Sql("SELECT Linea, NoParte FROM ExplosionMatD").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1))), "línea eliminada y renumerada")
        ' Respuesta is set back to OK before printing.
        Dialogos.Respuesta = DialogResult.OK
        Igual(1, Impreso(Of frmRepUniVMan)(Sub() x.btnImprimir.PerformClick(), 1), "impresión del BOM con la línea que quedó")
        ' Nuevo must clear the grid of the previous record's lines.
        x.btnNuevo.PerformClick()
        Igual(0, x.DGV.Rows.Count, "Nuevo sin las líneas del registro anterior")
        x.Dispose()
    End Sub
End Module

Public Module PruebasInspeccionYExplosionHistorial
    ''' <summary>
    ''' Creates an inspection plan for an existing sequence step, checks that a plan without lines
    ''' is refused, finds the plan again through the search combo and deletes it along with its
    ''' lines.
    ''' </summary>
    Public Sub PruebaInspeccionPropiaBusquedaYBaja()
        Sql("DELETE FROM InspeccionProc") : Sql("DELETE FROM InspeccionProcDet") : Sql("DELETE FROM SecuenciaOpMaster") : Sql("DELETE FROM SecuenciaOpDet")
        PruebasSecuencias.ProductoBase("BR-100")
        Sql("INSERT INTO SecuenciaOpMaster (NoReg, NoParte, Descripcion, Cliente, NoOpers) VALUES (1, 'BR-100', 'Pieza BR-100', 'Aceros del Norte SA', 1)")
        ' INSERT ... SELECT takes the master's generated Id as IdOp. Since the master table was
        ' just cleared and filled with one row, exactly one step (10 Torneado) is created.
        Sql("INSERT INTO SecuenciaOpDet (IdOp, NoReg, Secuencia, Operacion, DescOperacion, Especificaciones, Maquina, STD, Costeo, NoParte) SELECT Id, 1, 1, 10, 'Torneado', 'Spec 10', 'M-10', '5', 10, 'BR-100' FROM SecuenciaOpMaster")
        Clave("Inspección de Procesos", "Insp-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.btnInspProc)
        Dim i = Abierta(Of FrmInspeccionProcesos)()
        Dialogos.Claves.Enqueue("Insp-1")
        i.btnNuevo.PerformClick()
        i.NoParte.Text = "BR-100" : Tecla(i.NoParte, Keys.Enter)
        ' Index 0 is the only step, 10 Torneado.
        i.Operacion.SelectedIndex = 0
        ' Saving with no inspection lines is refused with "Capture inspecciones".
        i.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("Capture inspecciones")), "plan sin líneas rechazado")
        i.Inspeccion.Text = "Diámetro" : i.Minima.Text = "9.9" : i.Nominal.Text = "10" : i.Maxima.Text = "10.1"
        i.btnAdd.PerformClick()
        i.btnGrabar.PerformClick()
        ' Operacion is stored as clave*operation*spec, and the plan has one detail line.
        Igual("BR-100|10*Torneado*Spec 10|1", String.Join("|", Sql("SELECT NoParte, Operacion FROM InspeccionProc").Rows(0).ItemArray) & "|" & Sql("SELECT * FROM InspeccionProcDet").Rows.Count, "plan de inspección guardado")
        i.Dispose()
        ' The screen is reopened from the menu, so the plan is loaded through the search combo.
        Menu(m.BtnManufactura, m.btnInspProc)
        i = Abierta(Of FrmInspeccionProcesos)()
        ' Elige comes from PruebasRequisiciones. It is called with the combo's text after index 0
        ' has been chosen.
        i.CboBusInspeccion.SelectedIndex = 0 : PruebasRequisiciones.Elige(i.CboBusInspeccion, i.CboBusInspeccion.Text)
        Igual("BR-100|1", i.NoParte.Text & "|" & i.DGV.Rows.Count, "plan hallado y cargado")
        Dialogos.Respuesta = DialogResult.Yes
        Dialogos.Claves.Enqueue("Insp-1")
        i.btnEliminar.PerformClick()
        ' The master and detail counts added together must be 0.
        Igual(0, Sql("SELECT * FROM InspeccionProc").Rows.Count + Sql("SELECT * FROM InspeccionProcDet").Rows.Count, "plan eliminado con sus líneas")
        i.Dispose()
    End Sub

    Public Sub PruebaExplosionHistorialAperturaYBaja()
        Sql("DELETE FROM ExplosionMat") : Sql("DELETE FROM ExplosionMatD")
        PruebasSecuencias.ProductoBase("BR-100") : PruebasSecuencias.ProductoBase("BR-200")
        Sql("INSERT INTO ExplosionMat (Fecha, NoParte, Descripcion, Dibujo, Cliente, Capturo, CostoPP) VALUES (@p0, 'BR-100', 'Pieza BR-100', '', 'Aceros del Norte SA', 'Ana López', 19.5), (@p0, 'BR-200', 'Pieza BR-200', '', 'Aceros del Norte SA', 'Ana López', 7)", Today)
        ' INSERT ... SELECT adds one detail line per header, so each of the two BOMs has exactly
        ' one line.
        Sql("INSERT INTO ExplosionMatD (IdReg, Linea, Primario, NoParte, Descripcion, UDM, Costo, Cantidad, Total) SELECT Id, 1, 1, 'AC-1018', 'Barra', 'KG', 15, 1, 15 FROM ExplosionMat")
        Clave("Explosión de Materiales", "Bom-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnBoms)
        Dim x = Abierta(Of FrmExplosionMat)()
        ' A filter that matches nothing is applied before Editar. The history grid is then
        ' searched for BR-2.
        x.bsCriterio.ComboBox.Text = "No. Parte" : x.bsFiltro.Text = "ZZ" : Tecla(x.bsFiltro, Keys.Enter)
        Dialogos.Claves.Enqueue("Bom-1")
        x.btnEditar.PerformClick()
        x.bsFiltro.Text = "BR-2" : Tecla(x.bsFiltro, Keys.Enter)
        Igual(1, x.DGVHist.Rows.Count, "búsqueda en el historial de BOM")
        Dialogos.Claves.Enqueue("Bom-1")
        ' The double-click goes through OnCellDoubleClick and loads BR-200 with its one line.
        DobleClic(x.DGVHist, 0, "OnCellDoubleClick")
        Igual("BR-200|1", x.NoParte.Text & "|" & x.DGV.Rows.Count, "BOM abierto desde el historial")
        Dialogos.Respuesta = DialogResult.Yes
        x.btnEliminar.PerformClick()
        Igual("BR-100", String.Join(",", Sql("SELECT NoParte FROM ExplosionMat").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "BOM eliminado")
        ' BR-100's detail line remains.
        Igual(1, Sql("SELECT * FROM ExplosionMatD").Rows.Count, "con sus líneas")
        x.Dispose()
    End Sub
End Module

Public Module PruebasOC
    ''' <summary>
    ''' Replaces Aceros del Norte SA with two branches, Matriz and Apodaca, so the order screens can
    ''' pick a billing branch and a different shipping branch. Apodaca's street is Calle 5 300.
    ''' </summary>
    Public Sub ClienteBase()
        Sql("DELETE FROM Clientes WHERE RazonSoc='Aceros del Norte SA'")
        Sql("INSERT INTO Clientes (Sucursal, RazonSoc, NombreComp, Calle, Numero, Colonia, CodPos, Ciudad, Estado, Pais, Telefono1, Contacto1, Email1) VALUES " &
            "('Matriz', 'Aceros del Norte SA', 'Aceros', 'Av. Juárez', '12', 'Centro', '64000', 'Monterrey', 'NL', 'México', '8181', 'Juan', 'j@c.example'), " &
            "('Apodaca', 'Aceros del Norte SA', 'Aceros', 'Calle 5', '300', 'Parque Ind.', '66600', 'Apodaca', 'NL', 'México', '8182', 'Rosa', 'r@c.example')")
    End Sub

    Public Function AbreOC() As FrmOC
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnOCCliente)
        Return Abierta(Of FrmOC)()
    End Function

    ''' <summary>
    ''' Builds an order with two lines and IVA, checks the duplicate PO, the totals and the
    ''' production figures, then edits the order after unlocking it with F6 and deletes it.
    ''' </summary>
    Public Sub PruebaOCAltaTotalesDuplicadoEImpresion()
        Sql("DELETE FROM OC") : Sql("DELETE FROM OCDet") : Sql("DELETE FROM OT")
        ' A PO-1 already exists for another client, so the duplicate check on NoPO has a row to
        ' find.
        Sql("INSERT INTO OC (NoPO, NombreC) VALUES ('PO-1', 'Otro')")
        ClienteBase() : ProductoBase("BR-100") : ProductoBase("TP-5", costo:=4.5)
        Clave("Operación en OC", "OC-1")
        Dim o = AbreOC()
        Dialogos.Claves.Enqueue("OC-1")
        o.BtnNuevo.PerformClick()
        ' A keystroke and then IVA 16 with Enter are entered before any lines exist, so the total
        ' must stay $0.00.
        Tecla(o.PrcIva, Keys.D1)
        o.PrcIva.Text = "16" : Tecla(o.PrcIva, Keys.Enter)
        Igual("$0.00", o.Total.Text, "IVA capturado antes de partidas y gastos")
        o.NoPO.Text = "PO-1" : Valida(o.NoPO)
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("ya existe")), "NoPO duplicado rechazado")
        o.NoPO.Text = "PO-7781" : Valida(o.NoPO)
        o.NombreC.Text = "Aceros del Norte SA" : Tecla(o.NombreC, Keys.Enter)
        o.SucursalCte.Text = "Matriz" : Tecla(o.SucursalCte, Keys.Enter)
        o.SucursalCteEnvio.Text = "Apodaca" : Tecla(o.SucursalCteEnvio, Keys.Enter)
        ' The shipping address comes from the Apodaca branch.
        Cierto(o.DatosClienteEnvio.Text.StartsWith("Calle 5 300"), "dirección de envío de la sucursal")
        o.Moneda.Text = "MXN"
        ' Two lines are added: 10 of BR-100 and 20 of TP-5, each due 30 days from today.
        For Each l In {Tuple.Create("BR-100", "10"), Tuple.Create("TP-5", "20")}
            o.NoParte.Text = l.Item1 : Tecla(o.NoParte, Keys.Enter)
            o.Cantidad.Text = l.Item2 : Tecla(o.Cantidad, Keys.Enter)
            o.FechaReq.Value = Today.AddDays(30)
            ' Focus moves to the button first, as a mouse click would move it.
            o.btnAdd.Focus() : o.btnAdd.PerformClick()
        Next
        ' IVA is entered again after the lines, so it applies to their sum.
        o.PrcIva.Text = "16" : Tecla(o.PrcIva, Keys.Enter)
        o.BtnGrabar.PerformClick()
        Dim oc = Sql("SELECT NoPO, NombreC, SubTotal, IVA, Total, PiezasOrd, Estatus FROM OC WHERE NoReg=@p0", CInt(o.NoReg.Text)).Rows(0)
        ' Subtotal 10 × 25 + 20 × 4.5 = 250 + 90 = 340, matching the Costo values set by
        ' ProductoBase. IVA is 340 × 16% = 54.4, the total is 394.4, pieces ordered are 10 + 20 =
        ' 30, and the new order is EN ESPERA.
        Igual("PO-7781|Aceros del Norte SA|340|54.4|394.4|30|EN ESPERA", String.Join("|", oc(0), oc(1), CDbl(oc(2)), CDbl(oc(3)), CDbl(oc(4)), oc(5), oc(6)), "OC guardada con IVA")
        Igual(2, Sql("SELECT * FROM OCDet WHERE NoPO='PO-7781'").Rows.Count, "partidas")

        Sql("INSERT INTO OT (NoPO, CantFinal, Disponible, Embarcado) VALUES ('PO-7781', 8, 6, 2), ('PO-7781', 4, 3, 1)")
        o.ActTotal.PerformClick()
        ' ActTotal adds up the two work orders: CantFinal 8 + 4 = 12, Disponible 6 + 3 = 9,
        ' Embarcado 2 + 1 = 3.
        Igual("12|9|3", o.CantFinal.Text & "|" & o.Disponible.Text & "|" & o.Embarcado.Text, "totales de producción desde las OT")
        Igual(2, Impreso(Of frmRepUniVMan)(Sub() o.btnImprimir.PerformClick(), 1), "impresión de la OC")

        Sql("DELETE FROM CatPlantas")
        ' The plant catalog starts empty, so after this one entry the combo should hold exactly
        ' one item.
        AgregaEnCatalogo(Nothing, "PLANTA NORTE")
        Clic(o.btnCatPlanta)
        Igual("PLANTA NORTE|1", Sql("SELECT Concepto FROM CatPlantas").Rows(0)(0) & "|" & o.Planta.Items.Count, "planta agregada y combo rellenado")
        Tecla(o, Keys.F6)
        Cierto(o.BtnGrabar.Enabled, "F6 desbloquea la OC guardada")
        ' The first order line is reloaded, its quantity is changed to 12 and it is added back.
        ' Then the second line (TP-5) is deleted, which leaves 1:BR-100:12.
        DobleClic(o.DGV, 0)
        Tecla(o.NoParte, Keys.Enter)
        o.Cantidad.Text = "12" : Tecla(o.Cantidad, Keys.Enter)
        o.btnAdd.Focus() : o.btnAdd.PerformClick()
        DobleClic(o.DGV, 1)
        o.btnDel.PerformClick()
        Igual("1:BR-100:12", String.Join(",", Sql("SELECT Linea, NoParte, Cantidad FROM OCDet WHERE NoPO='PO-7781'").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & r(2))), "partida editada y otra eliminada")
        Dialogos.Respuesta = DialogResult.Yes
        o.BtnEliminar.PerformClick()
        Igual(0, Sql("SELECT * FROM OC WHERE NoPO='PO-7781'").Rows.Count + Sql("SELECT * FROM OCDet WHERE NoPO='PO-7781'").Rows.Count, "OC en espera eliminada con sus partidas")
        o.Dispose()
    End Sub

    ''' <summary>
    ''' Assigns an internal order number, renames it throughout, then checks the order history by
    ''' date range and client, and the production detail list.
    ''' </summary>
    Public Sub PruebaOCNumeroInternoHistorialYProduccion()
        ' consecutivoPO is emptied, so the internal number starts at INT-00001.
        Sql("DELETE FROM OC") : Sql("DELETE FROM OCDet") : Sql("DELETE FROM OT") : Sql("DELETE FROM consecutivoPO")
        Clave("Operación en OC", "OC-1")
        Dim o = AbreOC()
        Dialogos.Claves.Enqueue("OC-1")
        o.BtnNuevo.PerformClick()
        o.BtnPOInt.PerformClick()
        Igual("INT-00001", o.NoPO.Text, "número interno")
        Dim noReg = CInt(o.NoReg.Text)
        ' The saved order is completed directly in SQL with a client, today's date, one line and
        ' one work order under INT-00001, so the renumbering has rows in all three tables.
        Sql("UPDATE OC SET NombreC='Aceros del Norte SA', FechaOC=@p1, Total=100 WHERE NoReg=@p0", noReg, Today)
        Sql("INSERT INTO OCDet (NoRegPO, NoPO, Linea, NoParte, Cantidad, FechaReq) VALUES (@p0, 'INT-00001', 1, 'BR-100', 10, @p1)", noReg, Today)
        Sql("INSERT INTO OT (NoPO, Cantidad) VALUES ('INT-00001', 10)")
        ' PO-OLD, dated 60 days back, falls outside the 7-day range used later, and PO-2 belongs
        ' to another client.
        Sql("INSERT INTO OC (NoPO, NombreC, FechaOC) VALUES ('PO-OLD', 'Aceros del Norte SA', @p0), ('PO-2', 'Tornillos SA', @p1)", Today.AddDays(-60), Today)
        Dialogos.Respuesta = DialogResult.Yes
        ' Registered before BtnPOCamb opens the renumbering screen. The handler types PO-9001 and
        ' renumbers.
        Cuando(Of FrmAsigNoPO)(Sub(a)
                                   a.NuevoNoPO.Text = "PO-9001"
                                   a.btnRenum.PerformClick()
                               End Sub)
        Clic(o.BtnPOCamb)
        ' The renumbering rewrote NoPO in OC, OCDet and OT and cleared the Int flag.
        Igual("PO-9001|PO-9001|PO-9001|False", Sql("SELECT NoPO FROM OC WHERE NoReg=@p0", noReg).Rows(0)(0) & "|" & Sql("SELECT NoPO FROM OCDet").Rows(0)(0) & "|" &
              Sql("SELECT NoPO FROM OT").Rows(0)(0) & "|" & CBool(Sql("SELECT Int FROM OC WHERE NoReg=@p0", noReg).Rows(0)(0)), "número cambiado en OC, partidas y OT")
        o.save = False
        o.Dispose()

        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnHistOC)
        Dim h = Abierta(Of FrmOCHist)()
        ' Starting 7 days back, PO-9001 and PO-2 qualify and PO-OLD does not.
        h.dtpDesde.Value = Today.AddDays(-7)
        Igual(2, h.DGVDatos.Rows.Count, "OC del rango de fechas")
        h.bsCriterio.ComboBox.Text = "Cliente" : h.bsFiltro.Text = "Aceros" : Tecla(h.bsFiltro, Keys.Enter)
        ' Single() also checks that exactly one row remains after filtering by Aceros.
        Igual("PO-9001", h.DGVDatos.Rows.Cast(Of DataGridViewRow).Single().Cells("NoPO").Value, "búsqueda por cliente en el rango")
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() h.btnPrint.PerformClick()), "impresión del historial")
        Dialogos.Claves.Enqueue("OC-1")
        DobleClic(h.DGVDatos, 0)
        o = Abierta(Of FrmOC)()
        Igual("PO-9001", o.NoPO.Text, "OC abierta desde el historial")
        o.Dispose() : h.Dispose()

        Menu(m.BtnManufactura, m.BtnHistDetOC)
        Dim d = Abierta(Of FrmOCDet)()
        ' OCDet holds only the one line inserted above, so the production list shows a single row.
        Igual("PO-9001", d.DGV.Rows.Cast(Of DataGridViewRow).Single().Cells("NoPO").Value, "partida en registros para producción")
        d.dtpDesde.Value = Today.AddDays(-1) : d.dtpHasta.Value = Today.AddDays(1)
        d.bsCriterio.ComboBox.Text = "Cliente" : d.bsFiltro.Text = "Aceros" : Tecla(d.bsFiltro, Keys.Enter)
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() d.btnPrint.PerformClick()), "registros para producción buscados por cliente e impresos")
        d.Dispose()
    End Sub
End Module

Public Module PruebasPacking
    ''' <summary>
    ''' Read once when the module initialises. Correos needs it set to an existing folder, because
    ''' Directory.GetFiles throws on Nothing or on a missing path.
    ''' </summary>
    Public ReadOnly CarpetaCorreo As String = Environment.GetEnvironmentVariable("RENVAREN_MAIL_DIR")

    ''' <summary>The messages the SMTP stand-in received since the given moment.</summary>
    Public Function Correos(desde As Date) As List(Of String)
        ' Returns the full text of each .eml file in the folder whose last write time is at or
        ' after desde, in the order GetFiles lists them.
        Return IO.Directory.GetFiles(CarpetaCorreo, "*.eml").Where(Function(f) IO.File.GetLastWriteTime(f) >= desde).Select(Function(f) IO.File.ReadAllText(f)).ToList()
    End Function

    ''' <summary>
    ''' Ships a ready order in two packings, prints labels, mails the packing PDF, checks which
    ''' packings can be deleted, finds the packing again by search and through the history, and
    ''' finally ships the rest.
    ''' </summary>
    Public Sub PruebaPackingEmbarqueEtiquetasHistorialYCorreo()
        For Each t In {"PackL", "PackLDet", "OC", "OCDet", "OT", "EtiEmbTempo"}
            Sql("DELETE FROM " & t)
        Next
        ClienteBase()
        ' The Packing mailbox gets a known address, so the mail screen's Para field can be
        ' checked.
        Sql("UPDATE Buzones SET Buzones='embarques@cliente.example' WHERE Depto='Packing'")
        ' Order PO-500 has 10 pieces available, none shipped, and a status that makes it ready for
        ' packing.
        Sql("INSERT INTO OC (NoPO, NombreC, Estatus, Disponible, CantFinal, Embarcado, Moneda, PrcIva, DatosCliente, DatosClienteEnvio, FechaOC) VALUES " &
            "('PO-500', 'Aceros del Norte SA', 'DISP. P/PACKING', 10, 10, 0, 'MXN', 16, 'Av. Juárez 12', 'Calle 5 300 Apodaca', @p0)", Today)
        Sql("INSERT INTO OCDet (NoRegPO, NoPO, Linea, NoParte, Descripcion, UDM, Cantidad, Balance, Precio, Total) SELECT NoReg, 'PO-500', 1, 'BR-100', 'Buje', 'PZA', 10, 10, 25, 250 FROM OC")
        ' Two finished work orders of 6 and 4 pieces exist under PO-500. The first packing ships
        ' the 6 and the second ships the remaining 4.
        Sql("INSERT INTO OT (NoPO, Partida, NoParte, Descripcion, Estatus, CantFinal, Disponible, Embarcado) VALUES " &
            "('PO-500', 1, 'BR-100', 'Buje', 'TERMINADA TOTAL', 6, 6, 0), ('PO-500', 1, 'BR-100', 'Buje', 'TERMINADA PARCIAL', 4, 4, 0)")
        Clave("Operación en Packing", "Pk-1")
        Dim m = Principal()
        Menu(m.BtnManufactura, m.BtnPackingL)
        Dim p = Abierta(Of FrmPackL)()
        Dialogos.Claves.Enqueue("Pk-1")
        p.BtnNuevo.PerformClick()
        p.NoPO.SelectedIndex = 0
        Tecla(p.NoPO, Keys.Enter)
        Igual("Aceros del Norte SA" & vbNewLine & "Calle 5 300 Apodaca", p.DatosClienteEnvio.Text, "dirección de envío de la OC")
        Igual(2, p.DGVOTS.Rows.Count, "OT terminadas de la OC")
        ' Processing with nothing marked is refused with PIEZAS EMBARCADAS=0.
        p.BtnProcOTS.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("PIEZAS EMBARCADAS=0")), "procesar sin OT marcada rechazado")
        ' Row 0, the 6-piece work order, is marked. Respuesta is Yes for processing and then OK
        ' for saving.
        p.DGVOTS.Rows(0).Cells("Marcado").Value = True
        Dialogos.Respuesta = DialogResult.Yes
        p.BtnProcOTS.PerformClick()
        Dialogos.Respuesta = DialogResult.OK
        p.BtnGrabar.PerformClick()
        ' ORDER BY NoOT takes the first work order inserted. All 6 pieces moved from Disponible to
        ' Embarcado, and it is marked EMBARCADA and tied to this packing number.
        Dim ot = Sql("SELECT Disponible, Embarcado, Estatus, NoPacking FROM OT ORDER BY NoOT").Rows(0)
        Igual("0|6|EMBARCADA|" & p.NoPack.Text, String.Join("|", ot.ItemArray), "OT embarcada")
        Dim oc = Sql("SELECT Disponible, Embarcado, Estatus FROM OC").Rows(0)
        ' On the order, Disponible is 10 − 6 = 4, Embarcado is 6 and the status is EMB. PARCIAL.
        ' The line balance is 10 − 6 = 4.
        Igual("4|6|EMB. PARCIAL|4", String.Join("|", oc.ItemArray) & "|" & Sql("SELECT Balance FROM OCDet").Rows(0)(0), "OC con lo embarcado y lo pendiente")
        ' The packing ships 6 pieces at 25 each, a subtotal of 150, and its detail line sends 6.
        Igual("6|150|6", String.Join("|", Sql("SELECT PzasEmb, SubTotal FROM PackL").Rows(0).ItemArray.Select(Function(v) CDbl(v))) & "|" & Sql("SELECT CantEnv FROM PackLDet").Rows(0)(0), "packing guardado")

        Dim etiquetas = -1
        ' On the labels screen the row gets 3 labels of 2 pieces. The nested handler counts the
        ' report rows and expects one row per label.
        Cuando(Of FrmEtiquetasPack)(Sub(f)
                                        f.DGVData.Rows(0).Cells("Etiquetas").Value = 3
                                        f.DGVData.Rows(0).Cells("Piezas").Value = 2
                                        Cuando(Of frmRepUniHMan)(Sub(r)
                                                                     etiquetas = Datos(r.RPVDatos).Rows.Count
                                                                     r.Close()
                                                                 End Sub)
                                        f.BtnImprimirET.PerformClick()
                                        f.Close()
                                    End Sub)
        p.BtnImprimirET.PerformClick()
        Igual(3, etiquetas, "una etiqueta por caja")

        ' inicio marks the moment before sending, so Correos sees only mail from this test.
        Dim inicio = Date.Now
        ' The mail handler checks Para, edits the mailbox through btnSetup and FrmBuzones, then
        ' clears and reloads to confirm the saved pair. It tries to send with Para empty, which is
        ' refused, and then sends to both addresses.
        Cuando(Of frmMail)(Sub(f)
                               Igual("embarques@cliente.example", f.Para.Text, "buzón de Packing")
                               Cuando(Of FrmBuzones)(Sub(b)
                                                         b.Buzones.Text = "embarques@cliente.example, calidad@cliente.example"
                                                         b.btnGuardar.PerformClick()
                                                     End Sub)
                               f.btnSetup.PerformClick()
                               f.btnLimpiar.PerformClick()
                               f.btnCargar.PerformClick()
                               Dim para = f.Para.Text
                               Igual("embarques@cliente.example, calidad@cliente.example", para, "buzones editados y recargados")
                               f.Para.Text = ""
                               f.btnEnviar.PerformClick()
                               f.Para.Text = para
                               f.btnEnviar.PerformClick()
                               f.Close()
                           End Sub)
        p.btnMail.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("Falta uno de los campos: Para")), "correo sin destinatario rechazado")
        ' Single() checks that exactly one message arrived since inicio, so the attempt with an
        ' empty Para sent nothing.
        Dim correo = Correos(inicio).Single()
        ' Checks the header text, the second recipient and the attachment name
        ' Packing-<number>.pdf. The first 400 characters of the message go into the failure text.
        Cierto(correo.Contains("DEPTO. EMPAQUE") AndAlso correo.Contains("calidad@cliente.example") AndAlso correo.Contains("filename=Packing-" & p.NoPack.Text & ".pdf"), "correo con el PDF del packing: " & correo.Substring(0, Math.Min(400, correo.Length)))

        Igual(1, Impreso(Of frmRepUniVMan)(Sub() p.BtnImprimir.PerformClick(), 1), "impresión del packing con sus líneas embarcadas")
        Dim noPack = p.NoPack.Text
        ' The loaded packing has been processed, so the delete is refused.
        p.BtnEliminar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("no puede ser eliminado")), "packing procesado no se elimina")
        Dialogos.Respuesta = DialogResult.Yes
        ' A new packing is started and deleted at once, so only the processed packing remains.
        p.BtnNuevo.PerformClick()
        p.BtnEliminar.PerformClick()
        Igual(noPack, String.Join(",", Sql("SELECT NoPack FROM PackL").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "packing en proceso eliminado")
        ' The search is by client text, and Elige then picks the first match, which loads the
        ' packing.
        p.CboBusPKL.Text = "Aceros" : Tecla(p.CboBusPKL, Keys.Enter)
        Dialogos.Claves.Enqueue("Pk-1")
        p.CboBusPKL.SelectedIndex = 0 : PruebasRequisiciones.Elige(p.CboBusPKL, p.CboBusPKL.Text)
        Igual(noPack & "|Aceros del Norte SA|6", p.NoPack.Text & "|" & p.NombreC.Text & "|" & p.PzasEmb.Text, "packing hallado y cargado")

        Menu(m.BtnManufactura, m.BtnHistoPackL)
        Dim h = Abierta(Of FrmPackLHisto)()
        Igual(1, h.DGVDatos.Rows.Count, "historial de packings")
        h.bsCriterio.ComboBox.Text = "Cliente" : h.bsFiltro.Text = "Aceros" : Tecla(h.bsFiltro, Keys.Enter)
        Igual(1, h.DGVDatos.Rows.Count, "búsqueda por cliente")
        Igual(1, Impreso(Of frmRepUniHMan)(Sub() h.btnPrint.PerformClick()), "impresión del historial")
        DobleClic(h.DGVDatos, 0)
        ' The double-click opens FrmPackL with that packing loaded.
        Igual(noPack, Abierta(Of FrmPackL)().NoPack.Text, "packing abierto desde el historial")
        Dim p2 = Abierta(Of FrmPackL)()
        Dialogos.Claves.Enqueue("Pk-1")
        ' The second packing on the same order marks row 0, which is now the remaining 4-piece
        ' work order.
        p2.BtnNuevo.PerformClick()
        p2.NoPO.SelectedIndex = 0 : Tecla(p2.NoPO, Keys.Enter)
        p2.DGVOTS.Rows(0).Cells("Marcado").Value = True
        Dialogos.Respuesta = DialogResult.Yes
        p2.BtnProcOTS.PerformClick()
        Dialogos.Respuesta = DialogResult.OK
        p2.BtnGrabar.PerformClick()
        ' On the order, Disponible is 4 − 4 = 0, Embarcado is 6 + 4 = 10 and the status is EMB.
        ' TOTAL.
        Igual("0|10|EMB. TOTAL", String.Join("|", Sql("SELECT Disponible, Embarcado, Estatus FROM OC").Rows(0).ItemArray), "segundo packing embarca el resto de la OC")
        h.Dispose() : p2.Dispose()
    End Sub
End Module
