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

    Public Sub PruebaClientesAltaBusquedaImpresionYBaja()
        Sql("DELETE FROM Clientes") : Sql("DELETE FROM BitacoraRegs")
        Clave("Catálogo de Clientes", "Cli-7")
        GlobalVariables.varReporteConsulta = 2
        Dim m = Principal()
        m.BtnManufactura.PerformClick()
        m.btnClientes.PerformClick()
        Dim c = Abierta(Of FrmClientes)()
        Dialogos.Claves.Enqueue("Cli-7")
        Cliente(c, "Aceros del Norte SA", "Juan Pérez", "")
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("el campo RFC es obligatorio")), "RFC vacío rechazado")
        c.RFC.Text = "ANO010101AA1" : c.btnGrabar.PerformClick()
        Cliente(c, "Tornillos Rápidos SA", "Rosa Díaz")
        Igual(2, Sql("SELECT * FROM Clientes").Rows.Count, "clientes guardados")
        Igual(2, c.DGVClientes.Rows.Count, "la lista muestra los nuevos")

        Dim impresos As New List(Of Integer)
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is frmRepUniHMan Then impresos.Add(Datos(CType(f, frmRepUniHMan).RPVDatos).Rows.Count) : f.Close()
                                     End Sub
        c.btnImprimir.PerformClick()
        c.bsCriterio.ComboBox.Text = "Contácto"
        c.bsFiltro.Text = "Díaz"
        Tecla(c.bsFiltro, Keys.Enter)
        Igual(1, c.DGVClientes.Rows.Count, "búsqueda por contacto")
        Igual("Tornillos Rápidos SA", c.DGVClientes.Rows(0).Cells("RazonSoc").Value, "cliente hallado")
        c.btnImprimir.PerformClick()
        Igual("2,1", String.Join(",", impresos), "filas impresas: todas, luego las halladas")

        Dialogos.Respuesta = DialogResult.Yes
        c.btnEditar.PerformClick()
        c.btnEliminar.PerformClick()
        Igual(0, Sql("SELECT * FROM Clientes WHERE RazonSoc='Tornillos Rápidos SA'").Rows.Count, "cliente eliminado")
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Accion='Eliminar Cliente'").Rows.Count, "baja en la bitácora")
        c.Dispose()
    End Sub
End Module

Public Module PruebasProductos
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

    Public Function AbreProductos() As FrmProductos
        Dim m = Principal()
        m.BtnManufactura.PerformClick()
        m.BtnProductos.PerformClick()
        Return Abierta(Of FrmProductos)()
    End Function

    Public Sub PruebaProductosAltaCopiaMPEdicionEImpresion()
        Sql("DELETE FROM Productos")
        Clave("Catálogo Productos de Fab.", "Prod-3")
        Dim p = AbreProductos()
        Dialogos.Claves.Enqueue("Prod-3")
        p.btnNuevo.PerformClick()
        p.btnGrabar.PerformClick()
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("es obligatorio")), "campo vacío rechazado")
        p.Dispose()
        p = AbreProductos()
        Dialogos.Claves.Enqueue("Prod-3")
        Producto(p, "BR-100", "Buje rectificado")
        Producto(p, "BR-200", "Buje largo", "AC-1018")
        Dim b = Sql("SELECT DescripcionMP, Rendimiento, CostoMP FROM Productos WHERE NoParte='BR-200'").Rows(0)
        Igual("Barra acero 1018|8|120", b(0) & "|" & CDbl(b(1)) & "|" & CDbl(b(2)), "materia prima copiada de BR-100")

        p.DGV.CurrentCell = p.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NoParte").Value = "BR-100").Cells("NoParte")
        p.BtnEditar.PerformClick()
        p.Descripcion.Text = "Buje rectificado 2"
        Valida(p.NoParteMP)
        p.btnGrabar.PerformClick()
        Igual("Buje rectificado 2|AC-1018", String.Join("|", Sql("SELECT Descripcion, NoParteMP FROM Productos WHERE NoParte='BR-100'").Rows(0).ItemArray), "producto editado")

        p.bsCriterio.ComboBox.Text = "No Parte"
        p.bsFiltro.Text = "BR-2"
        Tecla(p.bsFiltro, Keys.Enter)
        Igual(1, p.DGV.Rows.Count, "búsqueda por número de parte")
        Dim filas = -1
        Cuando(Of frmRepUniHMan)(Sub(r)
                                     filas = Datos(r.RPVDatos).Rows.Count
                                     r.Close()
                                 End Sub)
        p.btnPrint.PerformClick()
        Igual(1, filas, "el reporte muestra lo hallado")
        p.Dispose()
    End Sub
End Module
