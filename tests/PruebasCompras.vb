' Purchasing and inventory screens, opened from FrmMain's Compras menu and driven as a user drives them.
Public Module PruebasArticulos
    ''' <summary>
    ''' Opens the catalog from the Compras group and returns the screen that opened.
    ''' </summary>
    Public Function AbreArticulos() As FrmArticulos
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnCatArt)
        Return Abierta(Of FrmArticulos)()
    End Function

    ''' <summary>
    ''' Fills every field the catalog requires and saves a new article. The sale price is the cost
    ''' times 1.5, so "2" gives "3".
    ''' </summary>
    Public Sub Articulo(a As FrmArticulos, tipo As String, descripcion As String, precio As String, Optional minimo As String = "5")
        a.btnNuevo.PerformClick()
        ' Validating Tipo fills Codigo with the next code for that type, such as MAT-0001, and
        ' CodigoBar is copied from it only afterwards.
        a.Tipo.Text = tipo : Valida(a.Tipo)
        a.CodigoBar.Text = a.Codigo.Text
        a.Descripcion.Text = descripcion : a.Categoria.Text = "Ferretería" : a.UDM.Text = "PZA" : a.UDMVta.Text = "PZA"
        a.PrecioC.Text = precio : a.PrecioV.Text = CStr(CDbl(precio) * 1.5) : a.PiezasXuni.Text = "1"
        a.Maximo.Text = "100" : a.Minimo.Text = minimo : a.Proveedor1.Text = "Ferretería Norte SA"
        a.btnGrabar.PerformClick()
    End Sub

    ''' <summary>
    ''' Empties the article, combo, adjustment and sale-list tables so codes restart at 0001 for
    ''' each type. It also seeds the supplier named as Proveedor1 and the two keys the screens ask
    ''' for.
    ''' </summary>
    Public Sub ArticulosBase()
        For Each t In {"Articulos", "Combos", "AjustesInv", "ListaVenta"}
            Sql("DELETE FROM " & t)
        Next
        Sql("DELETE FROM Proveedores WHERE RazonSoc='Ferretería Norte SA'")
        Sql("INSERT INTO Proveedores (RazonSoc, NombreCom, Tipo, email1) VALUES ('Ferretería Norte SA', 'Ferrenorte', 'MATERIAL', 'ventas@ferrenorte.example')")
        Clave("Catálogo de Articulos", "Art-1")
        Clave("Ajustes de Inventario", "Aj-1")
    End Sub

    ''' <summary>
    ''' Walks the catalog from an empty save to code regeneration, checking codes, combo components,
    ''' adjustments, deletion rules, printing, the photo, categories and searches along the way.
    ''' </summary>
    Public Sub PruebaArticulosCodigoComboAjustesYBaja()
        ArticulosBase()
        Dim a = AbreArticulos()
        ' This is the only key queued for the catalog's saves in this test.
        Dialogos.Claves.Enqueue("Art-1")
        ' An empty save must produce an "es obligatorio" message, and the delete right after it,
        ' with nothing saved, must not fail the test.
        a.btnNuevo.PerformClick()
        a.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("es obligatorio")), "artículo vacío rechazado")
        a.btnEliminar.PerformClick()
        Articulo(a, "MATERIAL", "Tornillo 1/4", "2")
        Articulo(a, "MATERIAL", "Tuerca 1/4", "1")
        ' Saving an article of type COMBO opens Frmcombos. This handler adds both materials as
        ' components, clearing Id after each save so the next one becomes a new row.
        Cuando(Of Frmcombos)(Sub(c)
                                 For Each cod In {"MAT-0001", "MAT-0002"}
                                     c.Codigo.Text = cod : Valida(c.Codigo)
                                     c.btnGrabar.PerformClick()
                                     c.Id.Text = ""
                                 Next
                                 c.Close()
                             End Sub)
        Articulo(a, "COMBO", "Juego tornillo y tuerca", "3")
        ' Codes count per type: the two MATERIAL articles get MAT-0001 and MAT-0002, and the combo
        ' gets COM-0001.
        Igual("MAT-0001,MAT-0002,COM-0001", String.Join(",", Sql("SELECT Codigo FROM Articulos ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "códigos automáticos por tipo")
        Igual("COM-0001:MAT-0001:Tornillo 1/4,COM-0001:MAT-0002:Tuerca 1/4", String.Join(",", Sql("SELECT Combo, Codigo, Descripcion FROM Combos ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & r(2))), "componentes del combo")
        ' CB holds the barcode stored for the combo, and PruebasOT.Lee reads it back as text.
        Igual("COM-0001", PruebasOT.Lee(Sql("SELECT CB FROM Articulos WHERE Codigo='COM-0001'").Rows(0)(0)), "código de barras guardado")

        DobleClic(a.DGVProds, a.DGVProds.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0001").Index)
        Dialogos.Respuesta = DialogResult.Yes
        ' Each pair is a button and the desired existence. From 0, the positive adjustment to 10
        ' records 10; the negative adjustment to 4 then records 6.
        For Each ajuste In {Tuple.Create(a.BtnAjustePos, "10"), Tuple.Create(a.BtnAjusteNeg, "4")}
            Cuando(Of FrmAjustesProd)(Sub(f)
                                          ' ExDeseada is the count wanted, not the change; the
                                          ' quantities recorded in AjustesInv are the differences.
                                          f.ExDeseada.Text = ajuste.Item2 : Tecla(f.ExDeseada, Keys.Enter)
                                          f.Motivo.Text = "Conteo físico"
                                          f.btnGrabar.PerformClick()
                                      End Sub)
            Dialogos.Claves.Enqueue("Aj-1")
            ajuste.Item1.PerformClick()
        Next
        ' With PiezasXuni 1, Existencia and ExistenciaVTA are equal: 0 + 10 − 6 = 4.
        Igual("4|4", String.Join("|", Sql("SELECT Existencia, ExistenciaVTA FROM Articulos WHERE Codigo='MAT-0001'").Rows(0).ItemArray.Select(Function(v) CDbl(v))), "existencia tras +10 y -6")
        ' With zero pieces per unit, an adjustment of MAT-0002 must be refused with a "Piezas por
        ' Unidad" message and leave its ExistenciaVTA at 0.
        Sql("UPDATE Articulos SET PiezasXuni=0 WHERE Codigo='MAT-0002'")
        DobleClic(a.DGVProds, a.DGVProds.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0002").Index)
        Cuando(Of FrmAjustesProd)(Sub(f)
                                      f.ExDeseada.Text = "5" : Tecla(f.ExDeseada, Keys.Enter)
                                      f.Motivo.Text = "Conteo físico"
                                      f.btnGrabar.PerformClick()
                                      f.Close()
                                  End Sub)
        Dialogos.Claves.Enqueue("Aj-1")
        a.BtnAjustePos.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("Piezas por Unidad")), "ajuste sin piezas por unidad rechazado")
        Igual(0.0, CDbl(Sql("SELECT ExistenciaVTA FROM Articulos WHERE Codigo='MAT-0002'").Rows(0)(0)), "existencia sin cambio")
        ' Only the two accepted adjustments are recorded: 10 up, and 6 down (from 10 to 4).
        Igual("AJUSTE POSITIVO:10,AJUSTE NEGATIVO:6", String.Join(",", Sql("SELECT TipoReg, Cantidad FROM AjustesInv ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1)))), "ajustes registrados")
        Igual("4", a.Existencia.Text, "la pantalla muestra la existencia")
        ' MAT-0001 still has 4 on hand, so deleting it must be refused with "cuenta con
        ' EXISTENCIA".
        a.btnEliminar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("cuenta con EXISTENCIA")), "baja con existencia rechazada")
        Igual(1, Sql("SELECT * FROM Articulos WHERE Codigo='MAT-0001'").Rows.Count, "artículo con existencia conservado")
        ' 3 is the number of articles in the catalog at this point.
        Igual(3, Impreso(Of FrmReportesCat)(Sub() a.btnImprimir.PerformClick()), "impresión del catálogo")
        ' A 9 by 4 PNG is queued for the file dialog, and the Foto that CargarImagen reads back
        ' must have width 9.
        Dim foto = IO.Path.Combine(IO.Path.GetTempPath(), "renvaren-articulo.png")
        Using bmp As New Bitmap(9, 4) : bmp.Save(foto, Imaging.ImageFormat.Png) : End Using
        Dialogos.Archivos.Enqueue(foto)
        a.btnBuscImg.PerformClick()
        a.btnGuardarImg.PerformClick()
        Igual(9, CargarImagen(CInt(a.Id.Text), "Foto", "Articulos").Width, "foto del artículo elegida y guardada")
        ' "Eléctrico" is prepared for the category catalog, and CatCategoria is emptied first, so
        ' a single item in the combo can only be that entry.
        AgregaEnCatalogo(Nothing, "Eléctrico")
        Sql("DELETE FROM CatCategoria")
        a.BtnCategorias.PerformClick()
        Igual(1, a.Categoria.Items.Count, "categoría agregada y combo rellenado")
        ' Searching Tipo de Articulo for "COMBO" leaves only COM-0001, and the barcode print that
        ' follows must list just that code.
        a.bsCriterio.ComboBox.Text = "Tipo de Articulo" : a.bsFiltro.Text = "COMBO" : Tecla(a.bsFiltro, Keys.Enter)
        Igual(1, a.DGVProds.Rows.Count, "búsqueda por tipo")
        Dim codigos As New List(Of String)
        Cuando(Of FrmRptListaV)(Sub(r)
                                    codigos.AddRange(Datos(r.RPVDatos).Rows.Cast(Of DataRow).Select(Function(x) PruebasOT.Lee(x("CB"))))
                                    r.Close()
                                End Sub)
        a.BtnImprimirCB.PerformClick()
        Igual("COM-0001", String.Join(",", codigos), "códigos de barras de lo buscado")
        a.btnVerTodos.PerformClick()
        Igual(3, a.DGVProds.Rows.Count, "ver todos")
        ' The log is emptied so that the count after deleting MAT-0002, which has no stock, is
        ' exactly 1. A second delete with no article loaded must leave the count at 1.
        Sql("DELETE FROM BitacoraRegs")
        DobleClic(a.DGVProds, a.DGVProds.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0002").Index)
        a.btnEliminar.PerformClick()
        Igual("0|1", Sql("SELECT * FROM Articulos WHERE Codigo='MAT-0002'").Rows.Count & "|" & Sql("SELECT * FROM BitacoraRegs").Rows.Count, "artículo sin existencia eliminado y en la bitácora")
        a.btnEliminar.PerformClick()
        Igual(1, Sql("SELECT * FROM BitacoraRegs").Rows.Count, "baja sin artículo cargado no hace nada")

        ' Saving COM-0001 reopens its component editor. MAT-0001 is added, one grid row is deleted
        ' and MAT-0001 is added again, which must leave MAT-0001, MAT-0002, MAT-0001 in Id order,
        ' each with a CB value.
        Cuando(Of Frmcombos)(Sub(c)
                                 c.Codigo.Text = "MAT-0001" : Valida(c.Codigo) : c.btnGrabar.PerformClick()
                                 DobleClic(c.DGVLista, 0)
                                 c.btnEliminar.PerformClick()
                                 c.Codigo.Text = "MAT-0001" : Valida(c.Codigo) : c.btnGrabar.PerformClick()
                                 c.Close()
                             End Sub)
        DobleClic(a.DGVProds, a.DGVProds.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "COM-0001").Index)
        a.btnGrabar.PerformClick()
        Igual("MAT-0001:True,MAT-0002:True,MAT-0001:True", String.Join(",", Sql("SELECT Codigo, CB FROM Combos WHERE Combo='COM-0001' ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & Not IsDBNull(r(1)))), "artículo repetido en el combo con su código, y alta tras una baja")

        ' Reloading MAT-0001 and validating Tipo again regenerates its code. With MAT-0002 deleted
        ' it becomes MAT-0002, and the new Arandela gets MAT-0003, so no code repeats.
        DobleClic(a.DGVProds, a.DGVProds.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0001").Index)
        Valida(a.Tipo) : a.btnGrabar.PerformClick()
        Articulo(a, "MATERIAL", "Arandela 1/4", "1")
        Igual("MAT-0002,MAT-0003", String.Join(",", Sql("SELECT Codigo FROM Articulos WHERE Tipo='MATERIAL' ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "código regenerado al editar no se repite")
        a.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a sale list from two new articles and reads their barcodes back. It then opens the
    ''' out-of-stock list and starts an adjustment from it.
    ''' </summary>
    Public Sub PruebaListaDeVentaConCodigosYFaltantes()
        ArticulosBase()
        Clave("Lista de Venta/Salida", "Lv-1")
        Dim a = AbreArticulos()
        Dialogos.Claves.Enqueue("Art-1")
        Articulo(a, "MATERIAL", "Tornillo 1/4", "2")
        Articulo(a, "MATERIAL", "Tuerca 1/4", "1")
        Dim leidos As New List(Of String)
        ' The sale-list screen receives both materials with Tiempo "UNO". Button1 prints their
        ' list, whose barcodes must read MAT-0001 and MAT-0002, and Button2's print must be empty.
        Cuando(Of FrmListaVenta)(Sub(l)
                                     For Each cod In {"MAT-0001", "MAT-0002"}
                                         l.Codigo.Text = cod : Tecla(l.Codigo, Keys.Enter)
                                         l.Tiempo.Text = "UNO"
                                         l.btnGrabar.PerformClick()
                                     Next
                                     Cuando(Of FrmRptListaV)(Sub(r)
                                                                 leidos.AddRange(Datos(r.RPVDatos).Rows.Cast(Of DataRow).Select(Function(x) PruebasOT.Lee(x("CB"))))
                                                                 r.Close()
                                                             End Sub)
                                     l.Button1.PerformClick()
                                     Igual(0, Impreso(Of FrmRptListaV)(Sub() l.Button2.PerformClick()), "lista del almacén 2 vacía")
                                     l.Close()
                                 End Sub)
        Dialogos.Claves.Enqueue("Lv-1")
        a.BtnCreaLista.PerformClick()
        Igual("MAT-0001,MAT-0002", String.Join(",", leidos), "lista de venta del almacén 1 con códigos legibles")

        Dim ajuste As FrmAjustesProd = Nothing
        ' Both new articles have no stock, so the out-of-stock list holds 2 rows and prints 2. Its
        ' btnNuevo opens an adjustment under key Aj-1, captured here for the checks made after the
        ' list closes.
        Cuando(Of FrmProdsNega)(Sub(n)
                                    Igual(2, n.DGVLista.Rows.Count, "artículos sin existencia")
                                    Igual(2, Impreso(Of FrmRptListaV)(Sub() n.BtnImprimir.PerformClick()), "impresión de los faltantes")
                                    Dialogos.Claves.Enqueue("Aj-1")
                                    n.btnNuevo.PerformClick()
                                    ajuste = Abierta(Of FrmAjustesProd)()
                                    n.Close()
                                End Sub)
        a.BtnOutStock.PerformClick()
        ' No "INEXISTENTE" message and the Tornillo description together show that the adjustment
        ' received the selected article before loading.
        Cierto(Not Dialogos.Mensajes.Any(Function(x) x.Contains("INEXISTENTE")), "el ajuste recibe el artículo antes de cargarse")
        Igual("Tornillo 1/4", ajuste.Descripcion.Text, "artículo a ajustar")
        ajuste.Close() : a.Dispose()
    End Sub
End Module

''' <summary>
''' Covers the supplier catalog: the credit rule, search, evaluation, logo and deletion.
''' </summary>
Public Module PruebasProveedores
    ''' <summary>
    ''' Fills a supplier's required fields and saves it; the credit limit and term are filled only
    ''' for "SI".
    ''' </summary>
    Public Sub Proveedor(p As frmProveedores, razon As String, credito As String)
        p.btnNuevo.PerformClick()
        p.RazonSoc.Text = razon : p.NombreCom.Text = razon.Split(" "c)(0) : p.Calle.Text = "Av. Colón" : p.Numero.Text = "5" : p.Colonia.Text = "Centro"
        p.CodPos.Text = "64000" : p.Estado.Text = "NL" : p.Pais.Text = "México" : p.Tipo.Text = "MATERIAL" : p.TelUno.Text = "8180"
        p.Contacto1.Text = "Ana" : p.Email1.Text = "ventas@prov.example"
        p.Credito.Text = credito : Valida(p.Credito)
        ' In a single-line If, every statement after Then depends on the condition, so both
        ' assignments run only for credit.
        If credito = "SI" Then p.LimiteCred.Text = "50000" : p.Plazo.Text = "30"
        p.btnGrabar.PerformClick()
    End Sub

    Public Sub PruebaProveedoresCreditoBusquedaYEvaluacion()
        Sql("DELETE FROM Proveedores") : Sql("DELETE FROM EvalProveedor")
        Clave("Catálogo de Proveedores", "Prv-1")
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnCatProve)
        Dim p = Abierta(Of frmProveedores)()
        Dialogos.Claves.Enqueue("Prv-1")
        Proveedor(p, "Aceros Monterrey SA", "NO")
        Proveedor(p, "Pinturas del Valle SA", "SI")
        ' "NO" leaves the limit and term empty, and they read back as 0; "SI" stores 50000 and 30.
        Igual("Aceros Monterrey SA:NO:0:0,Pinturas del Valle SA:SI:50000:30", String.Join(",", Sql("SELECT RazonSoc, Credito, LimiteCred, Plazo FROM Proveedores ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & CDbl(r(2)) & ":" & CDbl(r(3)))), "proveedores y regla de crédito")
        p.bsCriterio.ComboBox.Text = "Razón Social" : p.bsFiltro.Text = "Aceros" : Tecla(p.bsFiltro, Keys.Enter)
        Igual(1, p.DGVProve.Rows.Count, "búsqueda por razón social")
        Igual(1, Impreso(Of FrmReportesCat)(Sub() p.btnImprimir.PerformClick()), "impresión de lo buscado")
        ' The searched supplier is loaded before btnEval, so the evaluation is for Aceros
        ' Monterrey SA.
        DobleClic(p.DGVProve, 0)
        p.btnEval.PerformClick()
        Dim ev = Abierta(Of FrmEvalProveedor)()
        ev.Periodo.Text = "2026"
        ' Eleven ratings of 9 must give the supplier a Calificacion of 0.9, compared after
        ' rounding to 4 decimals.
        For Each c In {ev.Calif1, ev.Calif2, ev.Calif3, ev.Calif4, ev.Calif5, ev.Calif6, ev.Calif7, ev.Calif8, ev.Calif9, ev.Calif10, ev.Calif11}
            c.Text = "9" : Valida(c)
        Next
        ev.btnGrabar.PerformClick()
        Igual(0.9, Math.Round(CDbl(Sql("SELECT Calificacion FROM Proveedores WHERE RazonSoc='Aceros Monterrey SA'").Rows(0)(0)), 4), "calificación del proveedor")
        Igual(1, Impreso(Of FrmRepUniVCom)(Sub() ev.btnImprimir.PerformClick()), "impresión de la evaluación")
        ev.Close()
        ' An 8 by 3 PNG is queued for the file dialog, and the stored logo must come back with
        ' width 8.
        Dim logo = IO.Path.Combine(IO.Path.GetTempPath(), "renvaren-logo.png")
        Using bmp As New Bitmap(8, 3) : bmp.Save(logo, Imaging.ImageFormat.Png) : End Using
        Dialogos.Archivos.Enqueue(logo)
        p.btnBuscImg.PerformClick()
        p.btnGuardarImg.PerformClick()
        Igual(8, CargarImagen(CInt(p.Id.Text), "Foto", "Proveedores").Width, "logo del proveedor guardado")
        ' The log is emptied so that deleting Pinturas del Valle SA leaves only Aceros Monterrey
        ' SA and exactly one 'Cat. Proveedores' log row.
        Sql("DELETE FROM BitacoraRegs")
        p.btnVerTodos.PerformClick()
        DobleClic(p.DGVProve, p.DGVProve.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("RazonSoc").Value = "Pinturas del Valle SA").Index)
        Dialogos.Respuesta = DialogResult.Yes
        p.btnEliminar.PerformClick()
        Igual("Aceros Monterrey SA|1", String.Join(",", Sql("SELECT RazonSoc FROM Proveedores").Rows.Cast(Of DataRow).Select(Function(r) r(0))) & "|" & Sql("SELECT * FROM BitacoraRegs WHERE Pantalla='Cat. Proveedores'").Rows.Count, "proveedor eliminado y en la bitácora")
        p.Dispose()
    End Sub
End Module

Public Module PruebasRequisiciones
    ''' <summary>
    ''' Setting Text from code does not raise SelectionChangeCommitted, which WinForms raises only
    ''' for a user's choice. The protected OnSelectionChangeCommitted is therefore invoked through
    ''' reflection to run the screen's handler.
    ''' </summary>
    Public Sub Elige(combo As ComboBox, texto As String)
        combo.Text = texto
        combo.GetType().GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Builds a saved requisition and returns the screen, still open. It seeds a supplier, two
    ''' articles, a requester in Departamentos and the authorization mailbox, then captures two
    ''' lines and saves.
    ''' </summary>
    Public Function RequisicionBase() As FrmRequisicion
        For Each t In {"Req", "ReqDet", "Departamentos", "Articulos"}
            Sql("DELETE FROM " & t)
        Next
        Sql("DELETE FROM Proveedores")
        Sql("INSERT INTO Proveedores (RazonSoc, NombreCom, Tipo, email1, Calle, Colonia) VALUES ('Ferretería Norte SA', 'Ferrenorte', 'MATERIAL', 'ventas@ferrenorte.example', 'Av. Colón', 'Centro')")
        Sql("INSERT INTO Articulos (Tipo, Codigo, Descripcion, UDM, UDMVta, PrecioC, PrecioV, PiezasXuni, Minimo, Maximo, Proveedor1) VALUES " &
            "('MATERIAL', 'MAT-0001', 'Tornillo 1/4', 'PZA', 'PZA', 2, 3, 1, 5, 100, 'Ferretería Norte SA'), ('MATERIAL', 'MAT-0002', 'Tuerca 1/4', 'PZA', 'PZA', 1, 2, 1, 5, 100, 'Ferretería Norte SA')")
        Sql("INSERT INTO Departamentos (Nombre, Departamento, email) VALUES ('Luis Mora', 'Compras', 'lmora@empresa.example')")
        ' The AutRequisicion mailbox is the address the authorization request must reach.
        Sql("UPDATE Buzones SET Buzones='direccion@empresa.example' WHERE Depto='AutRequisicion'")
        Clave("Requisiciones", "Req-1")
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnReqElec)
        Dim r = Abierta(Of FrmRequisicion)()
        Dialogos.Claves.Enqueue("Req-1")
        r.BtnNuevo.PerformClick()
        r.Proveedor.Text = "Ferretería Norte SA" : Tecla(r.Proveedor, Keys.Enter)
        ' The requester is given as name-department, which is how Depto becomes "Compras".
        r.Solicitante.Text = "Luis Mora-Compras" : Tecla(r.Solicitante, Keys.Enter)
        r.CargoA.Text = "GASTOS GENERALES" : Tecla(r.CargoA, Keys.Enter)
        For Each l In {Tuple.Create("MAT-0001", "10"), Tuple.Create("MAT-0002", "20")}
            r.Codigo.Text = l.Item1 : Tecla(r.Codigo, Keys.Enter)
            r.Cantidad.Text = l.Item2 : Tecla(r.Cantidad, Keys.Enter)
            r.TipoMov.Text = "ORDENAR"
            ' Focusing btnAdd first moves focus off the quantity box, as a real click would,
            ' before PerformClick adds the line.
            r.btnAdd.Focus() : r.btnAdd.PerformClick()
        Next
        r.BtnGrabar.PerformClick()
        Return r
    End Function

    Public Sub PruebaRequisicionAutorizacionesCorreoDuplicadoYLista()
        Dim r = RequisicionBase()
        Dim req = Sql("SELECT NoReq, Estatus, Depto, POCliente, Total FROM Req").Rows(0)
        ' Total 40 = 10 × 2 + 20 × 1, and POCliente is "NA" for a GASTOS GENERALES charge.
        Igual("PENDIENTE|Compras|NA|40", req(1) & "|" & req(2) & "|" & req(3) & "|" & CDbl(req(4)), "requisición guardada")
        Dim noReq = CInt(req(0))
        ' Three more keys, all owned by 'Ana López', so that name is what pre-authorization and
        ' authorization store.
        Clave("Admin. Compras", "Adm-1") : Clave("Pre-Autorizar Requisiciones", "Pre-1") : Clave("Autorizar Requisiciones", "Aut-1")

        r.AdminCompras.Text = "Adm-1" : Tecla(r.AdminCompras, Keys.Enter)
        r.Estatus.Text = "LIBERADA"
        ' inicio marks the time from which PruebasPacking.Correos collects mail, and Single
        ' requires exactly one message since then.
        Dim inicio = Date.Now
        Cuando(Of frmMail)(Sub(f)
                               f.btnEnviar.PerformClick()
                               f.Close()
                           End Sub)
        r.btnProcesar.PerformClick()
        Dim correo = PruebasPacking.Correos(inicio).Single()
        ' LIBERADA with the admin key sends the authorization request, with the requisition as a
        ' PDF, to the mailbox seeded above.
        Cierto(correo.Contains("direccion@empresa.example") AndAlso correo.Contains("DEPTO COMPRAS") AndAlso correo.Contains("application/pdf"), "solicitud de autorización con su PDF")

        Dialogos.Respuesta = DialogResult.Yes
        r.ClavePre.Text = "Pre-1" : Tecla(r.ClavePre, Keys.Enter)
        inicio = Date.Now
        Cuando(Of FrmMailAviso)(Sub(f)
                                    f.btnEnviar.PerformClick()
                                    f.Close()
                                End Sub)
        ' Choosing SI in CboPre pre-authorizes the requisition and sends the notice to the
        ' requester's address from Departamentos.
        Elige(r.CboPre, "SI")
        Dim aviso = PruebasPacking.Correos(inicio).Single()
        Cierto(aviso.Contains("lmora@empresa.example") AndAlso aviso.Contains("PRE-AUTORIZADA") AndAlso aviso.Contains("DEPTO COMPRAS"), "aviso al solicitante con remitente")

        ' A wrong key must leave NombreAut empty while NombrePre keeps the name written by
        ' pre-authorization.
        r.ClaveAut.Text = "equivocada" : Tecla(r.ClaveAut, Keys.Enter)
        Igual("Ana López|", String.Join("|", Sql("SELECT NombrePre, ISNULL(NombreAut, '') FROM Req WHERE NoReq=@p0", noReq).Rows(0).ItemArray), "clave errónea no toca los nombres")
        ' This time the confirmation is answered No before authorizing.
        Dialogos.Respuesta = DialogResult.No
        r.ClaveAut.Text = "Aut-1" : Tecla(r.ClaveAut, Keys.Enter)
        Elige(r.CboAut, "SI")
        Igual("AUTORIZADA|Ana López", String.Join("|", Sql("SELECT Estatus, NombreAut FROM Req WHERE NoReq=@p0", noReq).Rows(0).ItemArray), "requisición autorizada")

        ' Duplicating copies the requisition to the next number with both lines. The copy must
        ' load on screen as PENDIENTE, with no authorizer and saving enabled.
        Dialogos.Respuesta = DialogResult.Yes
        r.BtnDuplicar.PerformClick()
        Igual(2, Sql("SELECT * FROM ReqDet WHERE NoReq=@p0", noReq + 1).Rows.Count, "duplicado con sus partidas")
        Igual(noReq + 1 & "|PENDIENTE||True", r.NoReq.Text & "|" & r.Estatus.Text & "|" & r.NombreAut.Text & "|" & r.BtnGrabar.Enabled, "el duplicado se carga en pantalla, sin autorizar")
        Igual(2, Impreso(Of FrmRepUniVCom)(Sub() r.btnImprimir.PerformClick(), 1), "impresión de la requisición")
        ' F8 on the requisition opens FrmExistArt, whose print must hold 2 rows, one per article;
        ' the two global variables are set before the key is sent.
        Dim existencias = -1
        Cuando(Of FrmExistArt)(Sub(x)
                                   Cuando(Of FrmRptListaV)(Sub(v)
                                                               existencias = Datos(v.RPVDatos).Rows.Count
                                                               v.Close()
                                                           End Sub)
                                   x.BtnImprimir.PerformClick()
                                   x.Close()
                               End Sub)
        GlobalVariables.varReporteConsulta = 1 : GlobalVariables.varCriterioConsulta = "RazonSoc like '%x%'"
        Tecla(r, Keys.F8)
        Igual(2, existencias, "F8: existencias impresas desde VWExistArt")
        ' The list shows the original and the duplicate.
        r.BtnHistorial.PerformClick()
        Dim l = Abierta(Of FrmRequisicionList)()
        Igual(2, l.DGVDatos.Rows.Count, "lista de requisiciones")
        l.Dispose() : r.Dispose()
    End Sub
End Module

Public Module PruebasRequisicionesRechazo
    ''' <summary>
    ''' Edits and deletes lines with a charge to a customer order, then rejects the requisition with
    ''' a motive. It continues with quote mail, deletion rules, search by number and the history
    ''' list.
    ''' </summary>
    Public Sub PruebaRequisicionPartidasCargoRechazoCotizacionBajaEHistorial()
        ' An open order, PO-800, is seeded so that a CLIENTE charge has an order to pick at index
        ' 0.
        Sql("DELETE FROM OC") : Sql("INSERT INTO OC (NoPO, NombreC, Estatus) VALUES ('PO-800', 'Aceros del Norte SA', 'EN PROCESO')")
        Sql("DELETE FROM CatRechazos")
        Dim r = PruebasRequisiciones.RequisicionBase()
        Dim noReq = CInt(r.NoReq.Text)
        r.CargoA.Text = "CLIENTE" : Tecla(r.CargoA, Keys.Enter)
        r.POCliente.SelectedIndex = 0
        DobleClic(r.DGVDatos, 0)
        r.Cantidad.Text = "15" : Tecla(r.Cantidad, Keys.Enter)
        r.btnAdd.Focus() : r.btnAdd.PerformClick()
        Dialogos.Respuesta = DialogResult.Yes
        DobleClic(r.DGVDatos, 1)
        r.btnDel.PerformClick()
        r.BtnGrabar.PerformClick()
        ' Only "1:MAT-0001:15" may remain, and the first 6 characters of POCliente must be
        ' "PO-800".
        Igual("1:MAT-0001:15|PO-800", String.Join(",", Sql("SELECT Linea, Codigo, Cantidad FROM ReqDet WHERE NoReq=@p0", noReq).Rows.Cast(Of DataRow).Select(Function(x) x(0) & ":" & x(1) & ":" & CDbl(x(2)))) & "|" & Sql("SELECT POCliente FROM Req WHERE NoReq=@p0", noReq).Rows(0)(0).ToString().Substring(0, 6), "partida editada, otra eliminada, cargo a la OC")

        ' "Sin presupuesto" is prepared for the motive catalog, which was emptied above, so the
        ' single combo item can only be that motive.
        AgregaEnCatalogo(Nothing, "Sin presupuesto")
        Clic(r.BtnCatMotivos)
        Igual(1, r.MotivoPre.Items.Count, "motivo agregado al catálogo y al combo")
        ' A requester given without "-Depto" must keep the department already shown; the
        ' name-department form is put back afterwards.
        r.Solicitante.Text = "Luis Mora" : Tecla(r.Solicitante, Keys.Enter) : Valida(r.Solicitante)
        Igual("Compras", r.Depto.Text, "solicitante sin guion conserva el depto.")
        r.Solicitante.Text = "Luis Mora-Compras"

        Clave("Admin. Compras", "Adm-1") : Clave("Pre-Autorizar Requisiciones", "Pre-1")
        r.AdminCompras.Text = "Adm-1" : Tecla(r.AdminCompras, Keys.Enter)
        r.Estatus.Text = "LIBERADA"
        r.ClavePre.Text = "Pre-1" : Tecla(r.ClavePre, Keys.Enter)
        ' NO in pre-authorization, followed by a validated motive, rejects the requisition. The
        ' status must become RECHAZADA with that motive, and exactly one notice must go to the
        ' requester.
        PruebasRequisiciones.Elige(r.CboPre, "NO")
        Dim inicio = Date.Now
        Cuando(Of FrmMailAviso)(Sub(f)
                                    f.btnEnviar.PerformClick()
                                    f.Close()
                                End Sub)
        r.MotivoPre.Text = "Sin presupuesto" : Valida(r.MotivoPre)
        Igual("RECHAZADA|Sin presupuesto", String.Join("|", Sql("SELECT Estatus, MotivoPre FROM Req WHERE NoReq=@p0", noReq).Rows(0).ItemArray), "requisición rechazada con su motivo")
        Dim aviso = PruebasPacking.Correos(inicio).Single()
        Cierto(aviso.Contains("lmora@empresa.example") AndAlso aviso.Contains("RECHAZADA") AndAlso aviso.Contains("DEPTO COMPRAS"), "aviso de rechazo con remitente")

        ' COTIZADA sends the quote request, with the PDF, to the supplier's first e-mail.
        r.Estatus.Text = "COTIZADA"
        inicio = Date.Now
        Cuando(Of frmMail)(Sub(f)
                               f.btnEnviar.PerformClick()
                               f.Close()
                           End Sub)
        r.btnProcesar.PerformClick()
        Dim cotizacion = PruebasPacking.Correos(inicio).Single()
        Cierto(cotizacion.Contains("ventas@ferrenorte.example") AndAlso cotizacion.Contains("application/pdf"), "solicitud de cotización al proveedor con su PDF")
        Igual("COTIZADA", Sql("SELECT Estatus FROM Req WHERE NoReq=@p0", noReq).Rows(0)(0), "estatus de la requisición")
        ' With email1 NULL, the mail form must be addressed to email2; this handler closes the
        ' form without sending.
        Sql("UPDATE Proveedores SET email1=NULL, email2='cotiza@ferrenorte.example'")
        Dim para = ""
        Cuando(Of frmMail)(Sub(f)
                               para = f.Para.Text
                               f.Close()
                           End Sub)
        r.btnProcesar.PerformClick()
        Igual("cotiza@ferrenorte.example", para, "proveedor con solo el segundo correo")
        ' Either a "no puede ser eliminada" message or the row still being present counts as the
        ' quoted requisition not being deleted.
        r.BtnEliminar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("no puede ser eliminada")) OrElse Sql("SELECT * FROM Req WHERE NoReq=@p0", noReq).Rows.Count = 1, "requisición cotizada no se elimina")

        ' A new requisition that is still pending can be deleted.
        r.BtnNuevo.PerformClick()
        Dim nueva = CInt(r.NoReq.Text)
        r.BtnEliminar.PerformClick()
        Igual(0, Sql("SELECT * FROM Req WHERE NoReq=@p0", nueva).Rows.Count, "requisición pendiente eliminada")
        ' Enter on "Luis" fills CboBusReq with matches. The item that starts with the requisition
        ' number and "-" is then chosen, which loads that requisition.
        r.CboBusReq.Text = "Luis" : Tecla(r.CboBusReq, Keys.Enter)
        r.CboBusReq.SelectedIndex = Enumerable.Range(0, r.CboBusReq.Items.Count).First(Function(i) r.CboBusReq.GetItemText(r.CboBusReq.Items(i)).StartsWith(noReq & "-"))
        PruebasRequisiciones.Elige(r.CboBusReq, r.CboBusReq.Text)
        Igual(CStr(noReq) & "|COTIZADA", r.NoReq.Text & "|" & r.Estatus.Text, "requisición abierta por número")

        ' The history search by number finds one row and prints it. After the screen is disposed,
        ' double-clicking the row reopens the requisition with the queued key.
        r.BtnHistorial.PerformClick()
        Dim l = Abierta(Of FrmRequisicionList)()
        l.bsCriterio.ComboBox.Text = "No. Requisición" : l.bsFiltro.Text = CStr(noReq) : Tecla(l.bsFiltro, Keys.Enter)
        Igual(1, l.DGVDatos.Rows.Count, "búsqueda en la lista de requisiciones")
        Igual(1, Impreso(Of FrmRepUniHCom)(Sub() l.btnPrint.PerformClick()), "impresión de la lista")
        r.save = False : r.Dispose()
        Dialogos.Claves.Enqueue("Req-1")
        DobleClic(l.DGVDatos, 0)
        Igual(CStr(noReq), Abierta(Of FrmRequisicion)().NoReq.Text, "requisición abierta desde la lista")
        Abierta(Of FrmRequisicion)().Dispose() : l.Dispose()
    End Sub
End Module

Public Module PruebasPedidos
    ''' <summary>
    ''' Empties the order, requisition, reception and catalog tables, then seeds one supplier, one
    ''' ship-to buyer and two articles. It also adds authorized requisition 7 with 10 MAT-0001 at 2
    ''' (total 20); MAT-0002 is bought by the box of 10 pieces.
    ''' </summary>
    Public Sub PedidoBase()
        For Each t In {"Pedidos", "PedidosDet", "Req", "ReqDet", "Articulos", "Proveedores", "Compradores", "Departamentos", "RecepPed", "RecepPedDet"}
            Sql("DELETE FROM " & t)
        Next
        Sql("INSERT INTO Proveedores (RazonSoc, NombreCom, Tipo, Calle, Numero, Colonia, Ciudad, CodPos, Estado, TelUno, email1) VALUES " &
            "('Ferretería Norte SA', 'Ferrenorte', 'MATERIAL', 'Av. Colón', '5', 'Centro', 'Monterrey', '64000', 'NL', '8180', 'ventas@ferrenorte.example')")
        Sql("INSERT INTO Compradores (Comprador, Empresa, Direccion, Ciudad, Cp, Telefono) VALUES ('Planta Norte', 'Renvaren', 'Km 5', 'Apodaca', '66600', '8100')")
        Sql("INSERT INTO Articulos (Tipo, Codigo, Descripcion, UDM, UDMVta, PrecioC, PrecioV, PiezasXuni, Minimo, Maximo, Proveedor1) VALUES " &
            "('MATERIAL', 'MAT-0001', 'Tornillo 1/4', 'PZA', 'PZA', 2, 3, 1, 5, 100, 'Ferretería Norte SA'), ('MATERIAL', 'MAT-0002', 'Tuerca 1/4', 'CAJA', 'PZA', 50, 5, 10, 5, 100, 'Ferretería Norte SA')")
        Sql("INSERT INTO Departamentos (Nombre, Departamento, email) VALUES ('Luis Mora', 'Compras', 'lmora@empresa.example')")
        Sql("INSERT INTO Req (NoReq, Estatus, Proveedor, Solicitante, Depto, CboAut, Total, Fecha) VALUES (7, 'AUTORIZADA', 'Ferretería Norte SA', 'Luis Mora-Compras', 'Compras', 'SI', 20, @p0)", Today)
        ' The INSERT ... SELECT takes IdReq from Req, which holds only requisition 7 here.
        Sql("INSERT INTO ReqDet (IdReq, NoReq, Linea, Codigo, Descripcion, UDM, Cantidad, Precio, Importe, TipoMov) SELECT Id, 7, 1, 'MAT-0001', 'Tornillo 1/4', 'PZA', 10, 2, 20, 'ORDENAR' FROM Req")
        Clave("Orden de Compra", "Oc-1")
    End Sub

    Public Function AbrePedido() As frmPedidos
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnOCProv)
        Return Abierta(Of frmPedidos)()
    End Function

    ''' <summary>
    ''' Builds an order from an authorized requisition plus a manual line and checks the cost
    ''' update, line editing and renumbering, and IVA totals. It then saves and mails the order to
    ''' the supplier and notifies the requesters.
    ''' </summary>
    Public Sub PruebaPedidoRequisicionesPrecioIvaCorreoYAviso()
        PedidoBase()
        Dim p = AbrePedido()
        Dialogos.Claves.Enqueue("Oc-1")
        p.btnNuevo.PerformClick()
        Cuando(Of frmCompradores)(Sub(c)
                                      ' The grid's source may be a BindingSource over a DataView
                                      ' or the DataView itself. Its table gets the new buyer row,
                                      ' with Nothing in the first column, before saving.
                                      Dim t = CType(If(TypeOf c.DataGridView1.DataSource Is BindingSource, CType(c.DataGridView1.DataSource, BindingSource).DataSource, c.DataGridView1.DataSource), DataView).Table
                                      t.Rows.Add(Nothing, "Planta Sur", "Renvaren", "Av. Sur 9", "Saltillo", "25000", "8440")
                                      c.btnGrabar.PerformClick()
                                  End Sub)
        p.btnCompradores.PerformClick()
        Igual("Planta Norte,Planta Sur", String.Join(",", Sql("SELECT Comprador FROM Compradores ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "comprador agregado en su catálogo")
        Igual(2, p.EnviarA.Items.Count, "el combo de envío se rellena")
        p.Proveedor.Text = "Ferretería Norte SA" : Tecla(p.Proveedor, Keys.Enter)
        p.EnviarA.Text = "Planta Norte" : Tecla(p.EnviarA, Keys.Enter)
        p.MetodoEnv.Text = "Paquetería" : p.Moneda.Text = "PESOS MX"
        Dialogos.Respuesta = DialogResult.Yes
        ' The authorized-requisitions screen marks row 0, requisition 7, and loads it into the
        ' order; it is closed only if loading left it open.
        Cuando(Of FrmReqsAutorizadas)(Sub(f)
                                          f.DGVLista.Rows(0).Cells("Marcada").Value = True
                                          f.btnCargarReqs.PerformClick()
                                          If f.Visible Then f.Close()
                                      End Sub)
        p.btnReqs.PerformClick()
        p.Codigo.Text = "MAT-0002" : Tecla(p.Codigo, Keys.Enter)
        p.Cantidad.Text = "3" : Tecla(p.Cantidad, Keys.Enter)
        ' A box price of 60 must become MAT-0002's cost, and its sale price per piece becomes 6 =
        ' 60 / 10 pieces per box.
        p.Precio.Text = "60" : Tecla(p.Precio, Keys.Enter)
        p.btnAddReg.Focus() : p.btnAddReg.PerformClick()
        Igual("60|6", String.Join("|", Sql("SELECT PrecioC, PrecioV FROM Articulos WHERE Codigo='MAT-0002'").Rows(0).ItemArray.Select(Function(v) CDbl(v))), "nuevo costo por caja y precio por pieza")
        ' Row 0 is requisition 7's line. Editing it to 12 must update that line, keeping NoReq 7,
        ' rather than add a copy; MAT-0002's line has an empty NoReq.
        DobleClic(p.DGVArticulos, 0)
        p.Cantidad.Text = "12" : Tecla(p.Cantidad, Keys.Enter)
        p.btnAddReg.Focus() : p.btnAddReg.PerformClick()
        Igual("1:MAT-0001:12:7,2:MAT-0002:3:", String.Join(",", Sql("SELECT Linea, Codigo, Cantidad, NoReq FROM PedidosDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & CDbl(r(2)) & ":" & r(3).ToString())), "partida de la requisición editada, no duplicada")
        p.Codigo.Text = "MAT-0001" : Tecla(p.Codigo, Keys.Enter)
        p.Cantidad.Text = "5" : Tecla(p.Cantidad, Keys.Enter)
        p.btnAddReg.Focus() : p.btnAddReg.PerformClick()
        Dialogos.Respuesta = DialogResult.Yes
        DobleClic(p.DGVArticulos, 1)
        p.btnDelReg.PerformClick()
        Igual("1:MAT-0001:12,2:MAT-0001:5", String.Join(",", Sql("SELECT Linea, Codigo, Cantidad FROM PedidosDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & CDbl(r(2)))), "partida eliminada y renumerada")
        Dim totales As New List(Of String)
        ' Subtotal 12 × 2 + 5 × 2 = 34, so the totals are 34.00, then 36.72 with 8%, then 39.44
        ' with 16%.
        For Each b In {p.btnIva0, p.BtnIva8, p.btnIva16}
            b.PerformClick()
            totales.Add(CDbl(p.Total.Text).ToString("0.00"))
        Next
        Igual("34.00,36.72,39.44", String.Join(",", totales), "totales con IVA 0, 8 y 16%")
        ' With 16% still chosen, another 5 × 2 makes 44 × 1.16 = 51.04. Deleting that line brings
        ' the total back to 39.44 before saving.
        p.Codigo.Text = "MAT-0001" : Tecla(p.Codigo, Keys.Enter)
        p.Cantidad.Text = "5" : Tecla(p.Cantidad, Keys.Enter)
        p.btnAddReg.Focus() : p.btnAddReg.PerformClick()
        Igual(51.04, CDbl(p.Total.Text), "partida agregada con IVA 16% elegido")
        DobleClic(p.DGVArticulos, 2)
        p.btnDelReg.PerformClick()
        p.btnGrabar.PerformClick()
        Dim ped = Sql("SELECT NoPedido, Total, Estatus FROM Pedidos").Rows(0)
        Igual("39.44|ABIERTA", CDbl(ped(1)) & "|" & ped(2), "orden guardada con IVA 16%")
        ' Saving marks the requisition Ordenada and stores the order's number in its NoOC.
        Igual("True|" & ped(0), CBool(Sql("SELECT Ordenada FROM Req").Rows(0)(0)) & "|" & Sql("SELECT NoOC FROM Req").Rows(0)(0), "requisición marcada como ordenada")
        Igual(2, Impreso(Of FrmRepUniVCom)(Sub() p.btnImprimir.PerformClick(), 1), "impresión de la orden")

        ' Mailing the order changes its status to ENVIADO MAIL.
        Dim inicio = Date.Now
        Cuando(Of frmMail)(Sub(f)
                               f.btnEnviar.PerformClick()
                               f.Close()
                           End Sub)
        p.btnMail.PerformClick()
        Igual("ENVIADO MAIL", Sql("SELECT Estatus FROM Pedidos").Rows(0)(0), "orden enviada al proveedor")
        Cierto(PruebasPacking.Correos(inicio).Single().Contains("ventas@ferrenorte.example"), "correo al proveedor")
        ' With email1 NULL, the order mail must be addressed to email2.
        Sql("UPDATE Proveedores SET email1=NULL, email2='compras@ferrenorte.example'")
        Dim para = ""
        Cuando(Of frmMail)(Sub(f)
                               para = f.Para.Text
                               f.Close()
                           End Sub)
        p.btnMail.PerformClick()
        Igual("compras@ferrenorte.example", para, "proveedor con solo el segundo correo")
        ' The notice to requesters goes to the Departamentos address of the requisition's
        ' requester.
        inicio = Date.Now
        Cuando(Of FrmMailAviso)(Sub(f)
                                    f.btnEnviar.PerformClick()
                                    f.Close()
                                End Sub)
        p.btnMailReq.PerformClick()
        Dim aviso = PruebasPacking.Correos(inicio).Single()
        Cierto(aviso.Contains("lmora@empresa.example") AndAlso aviso.Contains("DEPTO COMPRAS"), "aviso a los solicitantes con remitente")
        p.Dispose()
    End Sub
End Module

Public Module PruebasPedidosHistorial
    ''' <summary>
    ''' Opens a partly received order by number and toggles its status by hand. It then deletes an
    ''' open order and reopens the remaining one from the history.
    ''' </summary>
    Public Sub PruebaPedidoEstatusBajaAperturaEHistorial()
        PedidoBase()
        Sql("DELETE FROM BitacoraRegs")
        ' Order 1 is ABIERTA and order 2 RECEPCIONADA PARCIAL, both 20 + 3.2 IVA = 23.2.
        For Each n In {1, 2}
            Sql("INSERT INTO Pedidos (NoPedido, NoReq, Capturo, Estatus, Fecha, FechaEnt, Proveedor, EnviarA, Direccion, DireccionEnv, Atencion, MetodoEnv, Obs, PrcIva, Moneda, SubTotal, Iva, Total, Notas) " &
                "VALUES (@p0, '', 'Ana López', @p1, @p2, @p2, 'Ferretería Norte SA', 'Planta Norte', 'Av. Colón 5', 'Km 5', '', 'Paquetería', '', 0.16, 'PESOS MX', 20, 3.2, 23.2, '')", n, If(n = 1, "ABIERTA", "RECEPCIONADA PARCIAL"), Today)
        Next
        ' One line per order, taking IdPedido from each Pedidos row.
        Sql("INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) SELECT IdReg, NoPedido, 1, 'MAT-0001', 'Tornillo 1/4', 'PZA', 10, 2, 20, 10 FROM Pedidos")
        Dim p = AbrePedido()
        ' Picks the CboBusOC item that starts with "n-" and commits it, which loads that order.
        Dim abre = Sub(n As Integer)
                       p.CboBusOC.SelectedIndex = Enumerable.Range(0, p.CboBusOC.Items.Count).First(Function(i) p.CboBusOC.GetItemText(p.CboBusOC.Items(i)).StartsWith(n & "-"))
                       PruebasRequisiciones.Elige(p.CboBusOC, p.CboBusOC.Text)
                   End Sub
        p.CboBusOC.Text = "Ferretería" : Tecla(p.CboBusOC, Keys.Enter)
        Dialogos.Claves.Enqueue("Oc-1")
        abre(2)
        ' A partly received order must load with saving and deletion disabled.
        Igual("2|RECEPCIONADA PARCIAL|False", p.NoPedido.Text & "|" & p.Estatus.Text & "|" & p.btnGrabar.Enabled, "orden abierta por número, bloqueada por su estatus")
        Cierto(Not p.btnCancelar.Enabled, "orden recibida no se elimina")
        Dim estatus As New List(Of String)
        ' Each double-click on the status label changes the stored status; two in a row must give
        ' CANCELADA, then ABIERTA.
        For i = 1 To 2
            p.LblEstatus.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.LblEstatus, {EventArgs.Empty})
            estatus.Add(CStr(Sql("SELECT Estatus FROM Pedidos WHERE NoPedido=2").Rows(0)(0)))
        Next
        Igual("CANCELADA,ABIERTA", String.Join(",", estatus), "estatus a mano: cancelada y de vuelta a abierta")
        ' Order 1, which is open, can be deleted, and the deletion writes one 'Orden de Compra'
        ' log row.
        abre(1)
        Dialogos.Respuesta = DialogResult.Yes
        p.btnCancelar.PerformClick()
        Igual("2", String.Join(",", Sql("SELECT NoPedido FROM Pedidos").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "orden abierta eliminada")
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Pantalla='Orden de Compra'").Rows.Count, "baja en la bitácora")

        ' The history search by supplier finds order 2 and prints it. Double-clicking the row
        ' reopens order 2 in frmPedidos with the queued key.
        p.btnHistorial.PerformClick()
        Dim h = Abierta(Of FrmPedidosHisto)()
        h.bsCriterio.ComboBox.Text = "Proveedor" : h.bsFiltro.Text = "Norte" : Tecla(h.bsFiltro, Keys.Enter)
        Igual(1, h.DGVDatos.Rows.Count, "búsqueda en el historial de órdenes")
        Igual(1, Impreso(Of FrmRepUniHCom)(Sub() h.btnPrint.PerformClick()), "impresión del historial de órdenes")
        p.save = False : p.Dispose()
        Dialogos.Claves.Enqueue("Oc-1")
        DobleClic(h.DGVDatos, 0)
        Igual("2", Abierta(Of frmPedidos)().NoPedido.Text, "orden abierta desde el historial")
        Abierta(Of frmPedidos)().Dispose() : h.Dispose()
    End Sub
End Module

Public Module PruebasRecepciones
    Public Function AbreRecepcion() As frmRecepPed
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnRecepOC)
        Return Abierta(Of frmRecepPed)()
    End Function

    ''' <summary>
    ''' Loads row fila, enters the quantity received and adds it to the reception.
    ''' </summary>
    Public Sub Recibe(r As frmRecepPed, fila As Integer, cantidad As String)
        DobleClic(r.DGVArticulos, fila)
        r.Entrada.Text = cantidad : Tecla(r.Entrada, Keys.Enter)
        r.btnAddReg.Focus() : r.btnAddReg.PerformClick()
    End Sub

    ''' <summary>
    ''' Completes the invoice data and saves. The invoice total is set to the screen's total after
    ''' the subtotal, the number is "F-" plus the reception number, and two small files are queued
    ''' as the chosen PDF and XML.
    ''' </summary>
    Public Sub Factura(r As frmRecepPed, tipo As String)
        r.BtnSubTotal.PerformClick()
        r.TotalFactura.Text = r.Total.Text : r.TipoR.Text = tipo : r.NoFactura.Text = "F-" & r.NoRecep.Text
        r.FechaFac.Format = DateTimePickerFormat.Short
        For Each ext In {"pdf", "xml"}
            Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "factura-" & r.NoRecep.Text & "." & ext)
            IO.File.WriteAllText(archivo, ext)
            Dialogos.Archivos.Enqueue(archivo)
            If ext = "pdf" Then r.btnPatPDf.PerformClick() Else r.btnPathXML.PerformClick()
        Next
        r.btnRecalc.PerformClick()
        r.btnGrabar.PerformClick()
    End Sub

    ''' <summary>
    ''' Receives one order in two partial receptions and checks totals, stock in boxes and pieces,
    ''' and quantities left to receive. It also reopens a reception from storage and opens its
    ''' invoice.
    ''' </summary>
    Public Sub PruebaRecepcionesParcialesExistenciaYReapertura()
        PedidoBase()
        ' One open order with 10 MAT-0001 at 2 and 3 boxes of MAT-0002 at 60, with 16% IVA;
        ' PorRecibir starts at the full quantity.
        Sql("INSERT INTO Pedidos (NoPedido, NoReq, Estatus, Proveedor, Moneda, PrcIva, Fecha) VALUES (1, '7', 'ABIERTA', 'Ferretería Norte SA', 'PESOS MX', 0.16, @p0)", Today)
        Sql("INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) SELECT IdReg, 1, 1, 'MAT-0001', 'Tornillo 1/4', 'PZA', 10, 2, 20, 10 FROM Pedidos")
        Sql("INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) SELECT IdReg, 1, 2, 'MAT-0002', 'Tuerca 1/4', 'CAJA', 3, 60, 180, 3 FROM Pedidos")
        Clave("Recepciones OC", "Rc-1")
        Dim r = AbreRecepcion()
        Dialogos.Claves.Enqueue("Rc-1")
        r.btnNuevo.PerformClick()
        r.NoPedido.SelectedIndex = 0 : Elige(r.NoPedido, r.NoPedido.Text)
        Igual(2, r.DGVArticulos.Rows.Count, "partidas pendientes de la orden")
        ' Saving with nothing received yet must be refused with "total de bultos a recibir = 0".
        r.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("total de bultos a recibir = 0")), "grabar antes de recalcular rechazado")
        Recibe(r, 0, "6")
        Recibe(r, 1, "3")
        Factura(r, "PARCIAL")
        ' (6 × 2 + 3 × 60) × 1.16 = 192 × 1.16 = 222.72.
        Igual("222.72", CStr(CDbl(Sql("SELECT Total FROM RecepPed").Rows(0)(0))), "total con IVA")
        Dim existencias = Function() String.Join(",", Sql("SELECT Codigo, Existencia, ExistenciaVTA FROM Articulos ORDER BY Codigo").Rows.Cast(Of DataRow).Select(Function(x) x(0) & ":" & CDbl(x(1)) & ":" & CDbl(x(2))))
        ' Existencia counts boxes and ExistenciaVTA counts pieces, so 3 boxes of MAT-0002 give 30
        ' pieces.
        Igual("MAT-0001:6:6,MAT-0002:3:30", existencias(), "existencia tras la primera recepción")
        ' PorRecibir falls to 10 − 6 = 4 and 3 − 3 = 0, so the order is partly received.
        Igual("RECEPCIONADA PARCIAL|4,0", Sql("SELECT Estatus FROM Pedidos").Rows(0)(0) & "|" & String.Join(",", Sql("SELECT PorRecibir FROM PedidosDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(x) CDbl(x(0)))), "orden parcialmente recibida")
        Cierto(Not r.btnGrabar.Enabled, "una recepción terminada no se graba de nuevo")
        ' Saving again must not add stock a second time.
        r.btnGrabar.PerformClick()
        Igual("MAT-0001:6:6,MAT-0002:3:30", existencias(), "sin doble entrada al volver a grabar")

        ' The second reception takes the remaining 4 and is disposed before its invoice. Reopened
        ' with CargaForm, it must still belong to order 1 and take that order's IVA and currency:
        ' 4 × 2 × 1.16 = 9.28 PESOS MX.
        r.btnNuevo.PerformClick()
        r.NoPedido.SelectedIndex = 0 : Elige(r.NoPedido, r.NoPedido.Text)
        Recibe(r, 0, "4")
        Dim segunda = CInt(r.NoRecep.Text)
        r.save = False : r.Dispose()
        r = AbreRecepcion()
        Dialogos.Claves.Enqueue("Rc-1")
        r.CargaForm(segunda)
        Factura(r, "COMPLETA")
        Igual("1|RECEPCIONADA", Sql("SELECT NoPedido FROM RecepPed WHERE NoRecep=@p0", segunda).Rows(0)(0) & "|" & Sql("SELECT Estatus FROM Pedidos").Rows(0)(0), "la recepción reabierta se graba con su orden")
        Igual("9.28|PESOS MX", String.Join("|", Sql("SELECT Total, Moneda FROM RecepPed WHERE NoRecep=@p0", segunda).Rows(0).ItemArray.Select(Function(v) If(TypeOf v Is String, v, CStr(CDbl(v))))), "la recepción reabierta toma el IVA y la moneda de su orden")
        ' Everything has now been received: PorRecibir is 0 and 0, MAT-0001 has 6 + 4 = 10, and
        ' the order becomes RECEPCIONADA.
        Igual("0,0", String.Join(",", Sql("SELECT PorRecibir FROM PedidosDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(x) CDbl(x(0)))), "nada por recibir tras la segunda recepción parcial")
        Igual("MAT-0001:10:10,MAT-0002:3:30", existencias(), "existencia tras la segunda recepción")
        ' Double-clicking the PDF field must open the saved invoice file, whose name carries the
        ' reception number.
        Igual("factura-" & segunda & ".pdf", Abierto(Sub() Clic(r.PDFArchivo, "OnDoubleClick")), "la factura se abre con su aplicación")
        Igual(1, Impreso(Of FrmRepUniHCom)(Sub() r.btnImprimir.PerformClick(), 1), "impresión de la recepción")
        r.Dispose()
    End Sub
End Module

Public Module PruebasSalidas
    ''' <summary>
    ''' Records an exit with a code, a combo and a scan, and checks stock in pieces and boxes. It
    ''' then adjusts from the inventory screen and checks the movement totals and the purchase
    ''' suggestion.
    ''' </summary>
    Public Sub PruebaSalidaComboEscaneoExistenciaYMovimientos()
        For Each t In {"Salidas", "SalidasDet", "Articulos", "Combos", "AjustesInv", "RecepPedDet"}
            Sql("DELETE FROM " & t)
        Next
        ' MAT-0002 holds 3 boxes, or 30 pieces; the combo holds no stock and has a minimum of 0.
        Sql("INSERT INTO Articulos (Tipo, Codigo, CodigoBar, Descripcion, UDM, UDMVta, PrecioC, PrecioV, PiezasXuni, Minimo, Maximo, Existencia, ExistenciaVTA) VALUES " &
            "('MATERIAL', 'MAT-0001', '750100', 'Tornillo 1/4', 'PZA', 'PZA', 2, 3, 1, 5, 100, 10, 10), ('MATERIAL', 'MAT-0002', '750200', 'Tuerca 1/4', 'CAJA', 'PZA', 50, 5, 10, 5, 100, 3, 30), " &
            "('COMBO', 'COM-0001', '750300', 'Juego', 'PZA', 'PZA', 3, 8, 1, 0, 0, 0, 0)")
        Sql("INSERT INTO Combos (Combo, Codigo, Descripcion) VALUES ('COM-0001', 'MAT-0001', 'Tornillo 1/4'), ('COM-0001', 'MAT-0002', 'Tuerca 1/4')")
        ' A reception of 10 MAT-0001 gives the movements screen an entry to show.
        Sql("INSERT INTO RecepPedDet (IdRecep, NoRecep, Linea, Codigo, Descripcion, UdmV, ExistenciaVTA, Precio, Importe, Fecha, TipoRecep, Entrada) VALUES (1, 1, 1, 'MAT-0001', 'Tornillo 1/4', 'PZA', 10, 2, 20, @p0, 'Recepción', 10)", Today)
        Clave("Salidas de Articulos", "Sal-1")
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnSalidasArt)
        Dim s = Abierta(Of FrmSalidas)()
        Dialogos.Claves.Enqueue("Sal-1")
        s.btnNuevo.PerformClick()
        s.Solicitante.Text = "Luis Mora" : s.Autorizo.Text = "Ana López"
        s.CargoA.Text = "GASTOS GENERALES" : Tecla(s.CargoA, Keys.Enter)
        ' Saving with no lines must be refused with "Capture Partidas".
        s.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("Capture Partidas")), "salida sin partidas rechazada")
        ' MAT-0002 × 5 is added by code, then COM-0001, which must go in as one line per
        ' component. A scan of barcode 750100 then adds one MAT-0001.
        For Each l In {Tuple.Create("MAT-0002", "5"), Tuple.Create("COM-0001", "1")}
            s.Codigo.Text = l.Item1 : Valida(s.Codigo)
            s.CantSalida.Text = l.Item2 : Tecla(s.CantSalida, Keys.Enter)
            s.btnAddReg.PerformClick()
        Next
        s.CodigoScan.Text = "750100" : Tecla(s.CodigoScan, Keys.Enter)
        Igual("MAT-0002:5,MAT-0001:1,MAT-0002:1,MAT-0001:1", String.Join(",", Sql("SELECT Codigo, CantSalida FROM SalidasDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1)))), "partidas: código, combo en sus componentes y escaneo")
        s.btnGrabar.PerformClick()
        ' Exits count in pieces: MAT-0001 drops 10 − 1 − 1 = 8, and MAT-0002 drops 30 − 5 − 1 = 24
        ' pieces, which is 2.4 boxes.
        Igual("MAT-0001:8:8,MAT-0002:2.4:24", String.Join(",", Sql("SELECT Codigo, Existencia, ExistenciaVTA FROM Articulos WHERE Tipo<>'COMBO' ORDER BY Codigo").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1)) & ":" & CDbl(r(2)))), "existencia tras la salida")
        ' The print must hold 4 rows, one per line.
        Igual(4, Impreso(Of FrmRepUniVCom)(Sub() s.btnImprimir.PerformClick(), 1), "impresión de la salida")
        s.save = False : s.Dispose()

        Clave("Ajustes de Inventario", "Aj-1")
        Menu(m.BtnCompras, m.BtnInventario)
        Dim inv = Abierta(Of FrmInventarioAJS)()
        ' CurrentCell selects the article that the adjustment acts on.
        inv.DGVLista.CurrentCell = inv.DGVLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0001").Cells("Codigo")
        Dialogos.Respuesta = DialogResult.Yes
        Cuando(Of FrmAjustesProd)(Sub(f)
                                      f.ExDeseada.Text = "9" : Tecla(f.ExDeseada, Keys.Enter)
                                      f.Motivo.Text = "Conteo físico"
                                      f.btnGrabar.PerformClick()
                                  End Sub)
        Dialogos.Claves.Enqueue("Aj-1")
        inv.BtnAjustePos.PerformClick()
        ' MAT-0001 is counted at 9, one more than 8; MAT-0002 is then counted at 20 pieces, down
        ' from 24.
        Igual(9.0, CDbl(Sql("SELECT ExistenciaVTA FROM Articulos WHERE Codigo='MAT-0001'").Rows(0)(0)), "ajuste desde el inventario")
        inv.DGVLista.CurrentCell = inv.DGVLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Codigo").Value = "MAT-0002").Cells("Codigo")
        Cuando(Of FrmAjustesProd)(Sub(f)
                                      f.ExDeseada.Text = "20" : Tecla(f.ExDeseada, Keys.Enter)
                                      f.Motivo.Text = "Merma"
                                      f.btnGrabar.PerformClick()
                                  End Sub)
        inv.BtnAjusteNeg.PerformClick()
        Igual(20.0, CDbl(Sql("SELECT ExistenciaVTA FROM Articulos WHERE Codigo='MAT-0002'").Rows(0)(0)), "ajuste negativo desde el inventario")
        inv.bsCriterio.ComboBox.Text = "Código" : inv.bsFiltro.Text = "MAT-0002" : Tecla(inv.bsFiltro, Keys.Enter)
        Igual(1, inv.DGVLista.Rows.Count, "búsqueda en el inventario")
        Dim hojas As New List(Of Integer)
        ' The existence print and the counting sheet both open FrmRepUniVCom, and each must hold
        ' only the 1 article searched.
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is FrmRepUniVCom Then hojas.Add(Datos(CType(f, FrmRepUniVCom).RPVDatos).Rows.Count) : f.Close()
                                     End Sub
        inv.btnImprimir.PerformClick()
        inv.btnHojaInv.PerformClick()
        Igual("1,1", String.Join(",", hojas), "existencias y hoja de conteo de lo buscado")
        inv.Dispose()

        ' For MAT-0001 over the last week, the entries are the reception of 10 and the adjustment
        ' of 1 (11 pieces), and the exits are the two single-piece lines (2 pieces).
        Menu(m.BtnCompras, m.BtnDetalleEntSal)
        Dim mov = Abierta(Of FrmEntSalArt)()
        mov.dtpDesde.Value = Today.AddDays(-7) : mov.dtpHasta.Value = Today
        mov.Codigo.Text = "MAT-0001" : Tecla(mov.Codigo, Keys.Enter)
        Igual("2|2", mov.DGVEntradas.Rows.Count & "|" & mov.DGVSalidas.Rows.Count, "recepción y ajuste entran, dos salidas salen")
        Igual("11|2|23|6", CDbl(mov.ArtRecep.Text) & "|" & CDbl(mov.ArtSalida.Text) & "|" & CDbl(mov.TotalRecep.Text) & "|" & CDbl(mov.TotalSalida.Text), "piezas e importes de los movimientos")
        Dim movimientos = ""
        ' The movements print must carry both sets: 2 entries in its first data source and 2 exits
        ' in the second.
        Cuando(Of FrmRepUniHCom)(Sub(r)
                                     movimientos = Datos(r.RPVDatos).Rows.Count & "|" & Datos(r.RPVDatos, 1).Rows.Count
                                     r.Close()
                                 End Sub)
        mov.btnImprimir.PerformClick()
        Igual("2|2", movimientos, "impresión de los movimientos")
        mov.Dispose()

        ' MAT-0002 is set to 1, below its minimum of 5, and COM-0001 sits at its minimum of 0, so
        ' both are suggested; MAT-0001, at 9, is not.
        Sql("UPDATE Articulos SET Existencia=1, ExistenciaVTA=1 WHERE Codigo='MAT-0002'")
        Menu(m.BtnCompras, m.BtnSugCompras)
        Dim sug = Abierta(Of FrmSugeridoComp)()
        Igual("COM-0001,MAT-0002", String.Join(",", sug.DGVLista.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Codigo").Value)), "sugerido: lo que está en o bajo su mínimo")
        Igual(2, Impreso(Of FrmRepUniHCom)(Sub() sug.btnImprimir.PerformClick()), "impresión del sugerido")
        sug.Dispose()
    End Sub

    ''' <summary>
    ''' Charges an exit to a customer order and edits and deletes its lines. It also deletes an
    ''' unfinished exit and reopens the finished one by number and from the history.
    ''' </summary>
    Public Sub PruebaSalidaCargoOCEdicionBajaEHistorial()
        For Each t In {"Salidas", "SalidasDet", "Articulos", "OC"}
            Sql("DELETE FROM " & t)
        Next
        Sql("INSERT INTO Articulos (Tipo, Codigo, CodigoBar, Descripcion, UDM, UDMVta, PrecioC, PrecioV, PiezasXuni, Minimo, Maximo, Existencia, ExistenciaVTA) VALUES " &
            "('MATERIAL', 'MAT-0001', '750100', 'Tornillo 1/4', 'PZA', 'PZA', 2, 3, 1, 5, 100, 10, 10)")
        Sql("INSERT INTO OC (NoPO, NombreC, Estatus) VALUES ('PO-800', 'Aceros del Norte SA', 'EN PROCESO')")
        Clave("Salidas de Articulos", "Sal-1")
        Dim m = Principal()
        Menu(m.BtnCompras, m.BtnSalidasArt)
        Dim s = Abierta(Of FrmSalidas)()
        Dialogos.Claves.Enqueue("Sal-1")
        s.btnNuevo.PerformClick()
        s.Solicitante.Text = "Luis Mora" : s.Autorizo.Text = "Ana López"
        s.CargoA.Text = "CLIENTE" : Tecla(s.CargoA, Keys.Enter)
        s.POCliente.SelectedIndex = 0
        ' A line can be added by description or by code; here 2 MAT-0001 are added one way and 1
        ' MAT-0001 the other.
        s.Descripcion.Text = "Tornillo 1/4" : Valida(s.Descripcion)
        s.CantSalida.Text = "2" : Tecla(s.CantSalida, Keys.Enter) : s.btnAddReg.PerformClick()
        s.Codigo.Text = "MAT-0001" : Valida(s.Codigo)
        s.CantSalida.Text = "1" : Tecla(s.CantSalida, Keys.Enter) : s.btnAddReg.PerformClick()
        DobleClic(s.DGVArticulos, 0)
        s.CantSalida.Text = "3" : Tecla(s.CantSalida, Keys.Enter) : s.btnAddReg.PerformClick()
        Igual("1:3,2:1", String.Join(",", Sql("SELECT Linea, CantSalida FROM SalidasDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1)))), "partida editada")
        Dialogos.Respuesta = DialogResult.Yes
        DobleClic(s.DGVArticulos, 0)
        s.btnDelReg.PerformClick()
        Igual("1:1", String.Join(",", Sql("SELECT Linea, CantSalida FROM SalidasDet ORDER BY Linea").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CDbl(r(1)))), "partida eliminada y renumerada")
        DobleClic(s.DGVArticulos, 0)
        s.btnGrabar.PerformClick()
        Cierto(Sql("SELECT POCliente FROM Salidas").Rows(0)(0).ToString().StartsWith("PO-800"), "salida con cargo a la OC")
        ' 10 − 1 = 9 after saving the single remaining line.
        Igual(9.0, CDbl(Sql("SELECT ExistenciaVTA FROM Articulos").Rows(0)(0)), "existencia tras la salida")
        Dim primera = s.NoSalida.Text
        Cierto(Not s.btnEliminar.Enabled, "salida terminada no se elimina")
        ' A new exit stores its first line at once under its own number, and deleting that exit
        ' must leave only the first one.
        s.btnNuevo.PerformClick()
        s.Codigo.Text = "MAT-0001" : Valida(s.Codigo)
        s.CantSalida.Text = "1" : Tecla(s.CantSalida, Keys.Enter) : s.btnAddReg.PerformClick()
        Igual(1, Sql("SELECT * FROM SalidasDet WHERE NoSalida=@p0", CInt(s.NoSalida.Text)).Rows.Count, "la nueva salida agrega su primera partida")
        s.btnEliminar.PerformClick()
        Igual(primera, String.Join(",", Sql("SELECT NoSalida FROM Salidas").Rows.Cast(Of DataRow).Select(Function(r) r(0))), "salida en proceso eliminada")
        Dialogos.Claves.Enqueue("Sal-1")
        ' CboBusSal's item at index 0 is the first exit.
        s.CboBusSal.SelectedIndex = 0 : PruebasRequisiciones.Elige(s.CboBusSal, s.CboBusSal.Text)
        Igual(primera, s.NoSalida.Text, "salida abierta por número")

        ' Searches the history by requester, prints it, and reopens the exit from the history with
        ' the queued key. A later opening from the menu must start with no exit number.
        s.btnHistorial.PerformClick()
        Dim h = Abierta(Of FrmSalidasHisto)()
        h.bsCriterio.ComboBox.Text = "Solicitante" : h.bsFiltro.Text = "Mora" : Tecla(h.bsFiltro, Keys.Enter)
        Igual(1, h.DGVDatos.Rows.Count, "búsqueda en el historial")
        Igual(1, Impreso(Of FrmRepUniHCom)(Sub() h.btnPrint.PerformClick()), "impresión del historial de salidas")
        s.Dispose()
        Dialogos.Claves.Enqueue("Sal-1")
        DobleClic(h.DGVDatos, 0)
        s = Abierta(Of FrmSalidas)()
        Igual(primera, s.NoSalida.Text, "salida abierta desde el historial")
        s.Dispose() : h.Dispose()
        Menu(m.BtnCompras, m.BtnSalidasArt)
        Igual("", Abierta(Of FrmSalidas)().NoSalida.Text, "la siguiente apertura empieza vacía")
        Abierta(Of FrmSalidas)().Dispose()
    End Sub
End Module

Public Module PruebasRecepcionesHistorial
    ''' <summary>
    ''' Removes a line from a reception, receives the rest and prints identification sheets. It then
    ''' cancels a reception in progress, reopens the saved one from the history and renumbers its
    ''' invoice.
    ''' </summary>
    Public Sub PruebaRecepcionPartidaHojasFacturaCancelacionEHistorial()
        PedidoBase()
        Sql("INSERT INTO Pedidos (NoPedido, Estatus, Proveedor, Moneda, PrcIva, Fecha) VALUES (1, 'ABIERTA', 'Ferretería Norte SA', 'PESOS MX', 0.16, @p0)", Today)
        Sql("INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) SELECT IdReg, 1, 1, 'MAT-0001', 'Tornillo 1/4', 'PZA', 10, 2, 20, 10 FROM Pedidos")
        Sql("INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) SELECT IdReg, 1, 2, 'MAT-0002', 'Tuerca 1/4', 'CAJA', 3, 60, 180, 3 FROM Pedidos")
        Clave("Recepciones OC", "Rc-1")
        Dim r = PruebasRecepciones.AbreRecepcion()
        Dialogos.Claves.Enqueue("Rc-1")
        r.btnNuevo.PerformClick()
        r.NoPedido.SelectedIndex = 0 : PruebasRequisiciones.Elige(r.NoPedido, r.NoPedido.Text)
        Dialogos.Respuesta = DialogResult.Yes
        ' Row 1, MAT-0002, is removed from the reception before anything is received.
        DobleClic(r.DGVArticulos, 1)
        r.btnDelReg.PerformClick()
        Igual("1:MAT-0001", String.Join(",", Sql("SELECT Linea, Codigo FROM RecepPedDet").Rows.Cast(Of DataRow).Select(Function(x) x(0) & ":" & x(1))), "partida eliminada de la recepción")
        ' All 10 are received, so the reception must end OPER. TERMINADA and the order
        ' RECEPCIONADA.
        PruebasRecepciones.Recibe(r, 0, "10")
        PruebasRecepciones.Factura(r, "COMPLETA")
        Igual("OPER. TERMINADA|RECEPCIONADA", Sql("SELECT Estatus FROM RecepPed").Rows(0)(0) & "|" & Sql("SELECT Estatus FROM Pedidos").Rows(0)(0), "recepción grabada")
        ' Searching by supplier fills CboBusRecep. BtnHojas must then print one identification
        ' sheet and leave HojasIdent empty.
        r.CboBusRecep.Text = "Ferretería" : Tecla(r.CboBusRecep, Keys.Enter)

        Dim hojas = -1
        Cuando(Of FrmRepUniVCom)(Sub(x)
                                     hojas = Datos(x.RPVDatos).Rows.Count
                                     x.Close()
                                 End Sub)
        r.BtnHojas.PerformClick()
        Igual("1|0", hojas & "|" & Sql("SELECT * FROM HojasIdent").Rows.Count, "hojas de identificación impresas y borradas")
        ' The order is set back to partly received so that a new reception can select it;
        ' cancelling that reception must leave only the first one.
        Sql("UPDATE Pedidos SET Estatus='RECEPCIONADA PARCIAL'")
        r.btnNuevo.PerformClick()
        r.NoPedido.SelectedIndex = 0 : PruebasRequisiciones.Elige(r.NoPedido, r.NoPedido.Text)
        r.btnCancelar.PerformClick()
        Igual(1, Sql("SELECT * FROM RecepPed").Rows.Count, "recepción en proceso cancelada")

        r.btnHistorial.PerformClick()
        Dim h = Abierta(Of FrmRecepPedHisto)()
        h.bsCriterio.ComboBox.Text = "Proveedor" : h.bsFiltro.Text = "Norte" : Tecla(h.bsFiltro, Keys.Enter)
        Igual(1, h.DGVDatos.Rows.Count, "búsqueda en el historial de recepciones")
        Igual(1, Impreso(Of FrmRepUniHCom)(Sub() h.btnPrint.PerformClick()), "impresión del historial de recepciones")
        r.save = False : r.Dispose()
        Dialogos.Claves.Enqueue("Rc-1")
        DobleClic(h.DGVDatos, 0)
        r = Abierta(Of frmRecepPed)()
        ' Factura named the invoice "F-" plus reception number 1, so "F-1" shows that the right
        ' record reopened.
        Igual("F-1", r.NoFactura.Text, "recepción abierta desde el historial")
        ' frmAsigFact renumbers the invoice to F-900, both in the table and on the screen.
        Cuando(Of frmAsigFact)(Sub(f)
                                   f.NuevoNoFact.Text = "F-900"
                                   f.btnRenum.PerformClick()
                                   f.Close()
                               End Sub)
        Clic(r.btnRenum)
        Igual("F-900|F-900", Sql("SELECT NoFactura FROM RecepPed").Rows(0)(0) & "|" & r.NoFactura.Text, "factura reasignada")
        r.Dispose() : h.Dispose()
    End Sub
End Module
