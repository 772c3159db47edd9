' The report viewer and barcode stand-ins, as the program's own forms use them.
Imports UglyToad.PdfPig
Imports ZXing

''' <summary>
''' Two checks run the program's own forms. The first seeds one client and confirms the report form
''' binds that row, names its report file and renders a PDF that shows the name. The second stores a
''' barcode image for a new article and reads it back with ZXing. Each check deletes its rows first,
''' so a rerun starts from the same state.
''' </summary>
Public Module PruebasStandIns
    Public Sub PruebaReporteListaYPdf()
        Sql("DELETE FROM Clientes")
        Sql("INSERT INTO Clientes (Sucursal, RazonSoc, NombreComp) VALUES ('Matriz', 'Aceros del Norte SA', 'Aceros del Norte')")
        GlobalVariables.varTipoReporte = "Clientes"
        GlobalVariables.varReporteConsulta = 0
        Dim f As New frmRepUniHMan
        f.Show()
        ' Pumps pending messages so the shown form finishes loading before its report data is
        ' read.
        Application.DoEvents()
        Dim datos = CType(f.RPVDatos.LocalReport.DataSources(0).Value, DataTable)
        Igual("Aceros del Norte SA", datos.Rows(0)("RazonSoc"), "fila del reporte")
        Cierto(f.RPVDatos.Header.Text.Contains("RptClientesList.rdlc"), "el visor nombra el reporte")
        Using pdf = PdfDocument.Open(f.RPVDatos.LocalReport.Render("PDF"))
            Cierto(pdf.GetPages().Any(Function(p) p.Text.Contains("Aceros del Norte SA")), "el PDF lista los datos")
        End Using
        f.Close()
    End Sub

    Public Sub PruebaCodigoDeBarrasSeLee()
        Sql("DELETE FROM Articulos WHERE Codigo='TOR-0042'")
        ' Both statements run as one batch, so SCOPE_IDENTITY returns the new article's id.
        Dim id = CInt(Sql("INSERT INTO Articulos (Codigo, Tipo) VALUES ('TOR-0042', 'ARTICULO') SELECT SCOPE_IDENTITY()").Rows(0)(0))
        Call New FrmArticulos().GuardaCBImagen("TOR-0042", id, "TOR-0042", "Articulos")
        Dim bytes = CType(Sql("SELECT CB FROM Articulos WHERE Id=@p0", id).Rows(0)(0), Byte())
        Using bmp As New Bitmap(New IO.MemoryStream(bytes))
            ' Drawing onto a white canvas removes any transparency, leaving dark bars on a light
            ' background for the decoder.
            Dim plano As New Bitmap(bmp.Width, bmp.Height)
            Using g = System.Drawing.Graphics.FromImage(plano)
                g.Clear(Color.White)
                g.DrawImage(bmp, 0, 0)
            End Using
            ' If no barcode is found, ?. passes Nothing to Igual, so the check fails rather than
            ' throwing.
            Igual("TOR-0042", New BarcodeReader().Decode(plano)?.Text, "código leído")
        End Using
    End Sub
End Module
