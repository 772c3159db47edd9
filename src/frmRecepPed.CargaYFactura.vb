' Builds and edits the receipt of goods against a purchase order (PO) on this form. CargaDatosOC
' copies a PO's header into the form and rebuilds the receipt's RecepPedDet rows from the PO lines
' still pending. CargaForm reloads a saved receipt by number and enables or locks controls by its
' status. A grid double-click copies one line into the edit fields and stores its pending quantity
' in VarPorRec, which the Entrada and Completo handlers use to recompute PorRecibir, Importe and
' ExistenciaVTA. Other handlers pick invoice files, total with VAT, renumber invoices and open
' reports that read GlobalVariables.NoRecep and varTipoReporte.
Imports System.Data.SqlClient
Imports BarcodeStandard

Partial Public Class frmRecepPed
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header from the PO with one DLookup per field, then rebuilds this receipt's detail
    ''' rows. IdReg and NoRecep must already hold the receipt being built, because every detail row
    ''' is keyed by them.
    ''' </summary>
    Public Sub CargaDatosOC(VarNumPedido As Integer)
        Proveedor.Text = DLookup("Proveedor", "Pedidos", "NoPedido=" & VarNumPedido & "")
        Notas.Text = DLookup("Obs", "Pedidos", "NoPedido=" & VarNumPedido & "")
        Moneda.Text = DLookup("Moneda", "Pedidos", "NoPedido=" & VarNumPedido & "")
        NoReq.Text = DLookup("NoReq", "Pedidos", "NoPedido=" & VarNumPedido & "")
        ' The totals are blanked, not computed here, so they stay empty until BtnSubTotal is used.
        SubTotal.Text = ""
        PrcIVA.Text = DLookup("PrcIva", "Pedidos", "NoPedido=" & VarNumPedido & "")
        Iva.Text = ""
        Total.Text = ""
        Try
            Using connDet As New SqlConnection(cstring)
            connDet.Open()
            ' Clears any detail rows this receipt already has before inserting. Loading a PO
            ' twice, or switching PO, therefore replaces the lines instead of adding duplicates.
            Using cmdDel As New SqlCommand("DELETE FROM RecepPedDet WHERE IdRecep = @IdRecep", connDet)
                cmdDel.Parameters.AddWithValue("@IdRecep", IdReg.Text)
                cmdDel.ExecuteNonQuery()
            End Using
            ' Only lines with something still pending are copied, in PO insertion order. Fully
            ' received lines never reach the receipt.
            Ds = QryConsulta("select NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir from PedidosDet where NoPedido = " & VarNumPedido & " and PorRecibir>0 order by id")
            ' With no pending lines, the delete above has still run, but the grid is not reloaded
            ' here.
            If Ds.Tables(0).Rows.Count > 0 Then
                For A = 0 To Ds.Tables(0).Rows.Count - 1
                    Dim ContValVTA As Double
                    Dim VarUdmC As String
                    Dim VarUdmV As String
                    Dim ExistenciaVTA As Double
                    ' Quotes in the item code are doubled so the code can sit inside the SQL
                    ' string literal.
                    ContValVTA = DLookup("PiezasXUni", "Articulos", "Codigo='" & Replace(Ds.Tables(0).Rows(A)("Codigo").ToString, "'", "''") & "'")
                    VarUdmC = Ds.Tables(0).Rows(A)("Udm")
                    VarUdmV = DLookup("UdmVTA", "Articulos", "Codigo='" & Replace(Ds.Tables(0).Rows(A)("Codigo").ToString, "'", "''") & "'")
                    ' Pending stock is expressed in the sale unit. If the PO unit differs from
                    ' UdmVTA, the pending amount is multiplied by the item's pieces per unit: 5
                    ' pending with PiezasXUni 24 gives 120. If the units match, it stays 5.
                    If VarUdmC <> VarUdmV Then
                        ExistenciaVTA = ContValVTA * Convert.ToDouble(Ds.Tables(0).Rows(A)("PorRecibir"))
                    Else
                        ExistenciaVTA = Convert.ToDouble(Ds.Tables(0).Rows(A)("PorRecibir"))
                    End If
                    ' New rows start unreceived, with Completo false, Entrada 0 and AfectoInv
                    ' false. Linea is stored twice, once as the receipt line and once as
                    ' LineaDetOC, which points back to the PO line.
                    Using cmdIns As New SqlCommand("insert into RecepPedDet (IdRecep, NoRecep, NoPedido, Linea, LineaDetOC, Codigo, Descripcion, UdmC, PiezasXU, Cantidad, Precio, Importe, Completo, Entrada, PorRecibir, UdmV, ExistenciaVTA, AfectoInv) " _
                        & "values (@IdRecep, @NoRecep, @NoPedido, @Linea, @LineaDetOC, @Codigo, @Descripcion, @UdmC, @PiezasXU, @Cantidad, @Precio, @Importe, 'false', '0', @PorRecibir, @UdmV, @ExistenciaVTA, 'false')", connDet)
                        cmdIns.Parameters.AddWithValue("@IdRecep", IdReg.Text)
                        cmdIns.Parameters.AddWithValue("@NoRecep", NoRecep.Text)
                        cmdIns.Parameters.AddWithValue("@NoPedido", Ds.Tables(0).Rows(A)("NoPedido"))
                        cmdIns.Parameters.AddWithValue("@Linea", Ds.Tables(0).Rows(A)("Linea"))
                        cmdIns.Parameters.AddWithValue("@LineaDetOC", Ds.Tables(0).Rows(A)("Linea"))
                        cmdIns.Parameters.AddWithValue("@Codigo", Ds.Tables(0).Rows(A)("Codigo").ToString)
                        cmdIns.Parameters.AddWithValue("@Descripcion", Ds.Tables(0).Rows(A)("Descripcion").ToString)
                        cmdIns.Parameters.AddWithValue("@UdmC", Ds.Tables(0).Rows(A)("Udm").ToString)
                        cmdIns.Parameters.AddWithValue("@PiezasXU", ContValVTA)
                        cmdIns.Parameters.AddWithValue("@Cantidad", Ds.Tables(0).Rows(A)("Cantidad"))
                        cmdIns.Parameters.AddWithValue("@Precio", Ds.Tables(0).Rows(A)("Precio"))
                        cmdIns.Parameters.AddWithValue("@Importe", Ds.Tables(0).Rows(A)("importe"))
                        cmdIns.Parameters.AddWithValue("@PorRecibir", Ds.Tables(0).Rows(A)("PorRecibir"))
                        cmdIns.Parameters.AddWithValue("@UdmV", VarUdmV)
                        cmdIns.Parameters.AddWithValue("@ExistenciaVTA", ExistenciaVTA)
                        cmdIns.ExecuteNonQuery()
                    End Using
                Next A
                Ds.Dispose()
                CargarDGVDatos()
            End If
            End Using
        Catch ex As Exception
            ' Any failure, including one partway through the inserts, is only shown to the user.
            ' Rows already written stay in place.
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the clicked grid row into the edit fields and switches the form into editing an
    ''' existing line. Precio and Importe are shown as currency text, while the quantities keep
    ''' their raw values.
    ''' </summary>
    Private Sub DGVArticulos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVArticulos.CellContentDoubleClick
        Try
            Linea.Text = DGVArticulos.CurrentRow.Cells("Linea").Value
            Codigo.Text = DGVArticulos.CurrentRow.Cells("Codigo").Value
            Descripcion.Text = DGVArticulos.CurrentRow.Cells("Descripcion").Value
            UdmC.Text = DGVArticulos.CurrentRow.Cells("UdmC").Value
            PiezasXU.Text = DGVArticulos.CurrentRow.Cells("PiezasXU").Value
            Cantidad.Text = DGVArticulos.CurrentRow.Cells("Cantidad").Value
            Dim varPrecio As Double = DGVArticulos.CurrentRow.Cells("Precio").Value
            Precio.Text = varPrecio.ToString("c2")
            Dim VarImporte As Double = DGVArticulos.CurrentRow.Cells("Importe").Value
            Importe.Text = VarImporte.ToString("c2")
            Completo.Checked = DGVArticulos.CurrentRow.Cells("Completo").Value
            Entrada.Text = DGVArticulos.CurrentRow.Cells("Entrada").Value
            PorRecibir.Text = DGVArticulos.CurrentRow.Cells("PorRecibir").Value
            UdmV.Text = DGVArticulos.CurrentRow.Cells("UdmV").Value
            ExistenciaVTA.Text = DGVArticulos.CurrentRow.Cells("ExistenciaVTA").Value
            ' VarPorRec keeps the pending quantity as it was when the row was opened. The Entrada
            ' handlers always subtract from it, not from the current PorRecibir, so re-entering
            ' Entrada does not subtract twice. With 8 pending, typing 3 and then 5 leaves
            ' PorRecibir at 3.
            VarPorRec = CType(PorRecibir.Text, Double)
            EditRegRecep = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Only the chosen file's full path is stored. Cancelling leaves PDFArchivo unchanged, and
    ''' RestoreDirectory puts the process's current directory back after the dialog closes.
    ''' </summary>
    Private Sub btnPatPDf_Click(sender As Object, e As EventArgs) Handles btnPatPDf.Click
        Dim dlgArchivo As New OpenFileDialog
        dlgArchivo.InitialDirectory = "C:\GARVETOR-SFT\Compras\PDFS\"
        dlgArchivo.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
        dlgArchivo.FilterIndex = 1
        dlgArchivo.RestoreDirectory = True
        If dlgArchivo.ShowDialog() = DialogResult.OK Then
            PDFArchivo.Text = dlgArchivo.FileName
        End If
        dlgArchivo.Dispose()
    End Sub

    ''' <summary>
    ''' Same as the PDF picker, but it filters for XML and fills XMLArchivo.
    ''' </summary>
    Private Sub btnPathXML_Click(sender As Object, e As EventArgs) Handles btnPathXML.Click
        Dim dlgArchivo As New OpenFileDialog
        dlgArchivo.InitialDirectory = "C:\GARVETOR-SFT\Compras\PDFS\"
        dlgArchivo.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
        dlgArchivo.FilterIndex = 1
        dlgArchivo.RestoreDirectory = True
        If dlgArchivo.ShowDialog() = DialogResult.OK Then
            XMLArchivo.Text = dlgArchivo.FileName
        End If
        dlgArchivo.Dispose()
    End Sub

    Private Sub Precio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Precio.KeyPress
        NumConFrac(Precio, e)
    End Sub

    Private Sub Entrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Entrada.KeyPress
        NumConFrac(Entrada, e)
    End Sub

    ''' <summary>
    ''' Enter in Precio prices the ordered quantity: Cantidad 10 at Precio 2 gives Importe 20. The
    ''' Entrada handlers later overwrite Importe with Entrada × Precio, so whichever runs last
    ''' decides the value.
    ''' </summary>
    Private Sub Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles Precio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty price skips the recalculation, leaving Importe as it was.
            If Not (Precio.Text Is Nothing Or IsDBNull(Precio.Text) Or Precio.Text = "") Then
                Dim VarImporte As Double = CType(Cantidad.Text, Double) * CType(Precio.Text, Double)
                Importe.Text = VarImporte.ToString("C2")
                Entrada.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the Enter logic when the field is left some other way, so Importe is refreshed
    ''' either way.
    ''' </summary>
    Private Sub Precio_Validated(sender As Object, e As EventArgs) Handles Precio.Validated
        If Not (Precio.Text Is Nothing Or IsDBNull(Precio.Text) Or Precio.Text = "") Then
            Dim VarImporte As Double = CType(Cantidad.Text, Double) * CType(Precio.Text, Double)
            Importe.Text = VarImporte.ToString("C2")
            Entrada.Focus()
        End If
    End Sub

    Private Sub Entrada_KeyDown(sender As Object, e As KeyEventArgs) Handles Entrada.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Importe uses the received quantity, not the ordered one. For example, 10 pending when
            ' the row was opened, Entrada 4 and Precio 2.5 give Importe 10 and PorRecibir 6, and with
            ' PiezasXU 12 and different units, ExistenciaVTA is 48.
            If Not (Entrada.Text Is Nothing Or IsDBNull(Entrada.Text) Or Entrada.Text = "") Then
                Dim VarImporte As Double = CType(Entrada.Text, Double) * CType(Precio.Text, Double)
                Importe.Text = VarImporte.ToString("C2")
                PorRecibir.Text = VarPorRec - CType(Entrada.Text, Double)
                If UdmC.Text <> UdmV.Text Then
                    ExistenciaVTA.Text = CType(PiezasXU.Text, Double) * CType(Entrada.Text, Double)
                Else
                    ExistenciaVTA.Text = CType(Entrada.Text, Double)
                End If
                btnAddReg.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the Enter calculation when focus leaves Entrada without pressing Enter.
    ''' </summary>
    Private Sub Entrada_Validated(sender As Object, e As EventArgs) Handles Entrada.Validated
        If Not (Entrada.Text Is Nothing Or IsDBNull(Entrada.Text) Or Entrada.Text = "") Then
            Dim VarImporte As Double = CType(Entrada.Text, Double) * CType(Precio.Text, Double)
            Importe.Text = VarImporte.ToString("C2")
            PorRecibir.Text = VarPorRec - CType(Entrada.Text, Double)
            If UdmC.Text <> UdmV.Text Then
                ExistenciaVTA.Text = CType(PiezasXU.Text, Double) * CType(Entrada.Text, Double)
            Else
                ExistenciaVTA.Text = CType(Entrada.Text, Double)
            End If
            btnAddReg.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checking Completo receives whatever PorRecibir shows at that moment and zeroes it.
    ''' Unchecking resets Entrada to 0 and restores the pending amount saved in VarPorRec when the
    ''' row was opened. Neither branch recomputes Importe or ExistenciaVTA.
    ''' </summary>
    Private Sub Completo_Click(sender As Object, e As EventArgs) Handles Completo.Click
        If Completo.Checked = True Then
            Entrada.Text = PorRecibir.Text
            PorRecibir.Text = 0
        ElseIf Completo.Checked = False Then
            Entrada.Text = 0
            PorRecibir.Text = VarPorRec
        End If
    End Sub

    ''' <summary>
    ''' Sums Entrada over the receipt's rows stored in RecepPedDet, so edits not yet saved to the
    ''' table are not counted. NoRecep must hold a number.
    ''' </summary>
    Private Sub btnRecalc_Click(sender As Object, e As EventArgs) Handles btnRecalc.Click
        TotalB.Text = DSum("Entrada", "RecepPedDet", "Norecep=" & CInt(NoRecep.Text) & "")
    End Sub

    Private Sub btnHistorial_Click(sender As Object, e As EventArgs) Handles btnHistorial.Click
        FrmRecepPedHisto.Show()
    End Sub

    ''' <summary>
    ''' The report form reads the report type and receipt number from the shared variables set here.
    ''' It is shown modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If NoRecep.Text Is Nothing Or IsDBNull(NoRecep.Text) Or NoRecep.Text = "" Then
            MsgBox("Atención! No existe una Recepcion cargada para imprimir, Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        varTipoReporte = "RECEPCION DE OC"
        GlobalVariables.NoRecep = NoRecep.Text
        Dim frm As New FrmRepUniHCom
        frm.lblEncabezado.Text = "Reporte: Recepción OC"
        frm.Text = "Reporte: Recepción OC"
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' TotalizaPedido is expected to fill SubTotal. VAT is the subtotal times the stored rate:
    ''' SubTotal 1000 with PrcIVA 0.16 gives Iva 160 and Total 1160.
    ''' </summary>
    Private Sub BtnSubTotal_Click(sender As Object, e As EventArgs) Handles BtnSubTotal.Click
        TotalizaPedido()
        ' Only the exact text "0.00" takes this branch. Any other zero text still yields 0 through
        ' the else branch.
        If SubTotal.Text = "0.00" Then
            Iva.Text = "0.00"
            Total.Text = "0.00"
        Else

            Dim VarPrcIVA As Double = CType(PrcIVA.Text, Double) 'SE RECIBE COMO UN DECIMAL EN EL SISTEMA, EN EL MER UN ENTERO
            Dim VarSubTotal As Double = CType(SubTotal.Text, Double)
            Dim VarIva As Double = VarSubTotal * VarPrcIVA
            Dim VarTotal As Double = VarSubTotal + VarIva
            Iva.Text = VarIva.ToString("c2")
            Total.Text = VarTotal.ToString("c2")
        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless the receipt already has an invoice number to renumber.
    ''' </summary>
    Private Sub btnRenum_Click(sender As Object, e As EventArgs) Handles btnRenum.Click
        If NoFactura.Text Is Nothing Or IsDBNull(NoFactura.Text) Or NoFactura.Text = "" Then

        Else
            ' The default frmAsigFact instance is shown and hidden first so its Load runs before
            ' its fields are cleared and filled. It is then reopened modally.
            frmAsigFact.Show()
            frmAsigFact.Hide()
            frmAsigFact.NoFact.Text = ""
            frmAsigFact.NuevoNoFact.Text = ""
            frmAsigFact.FechaFac.Text = ""
            frmAsigFact.NoFact.Text = NoFactura.Text
            frmAsigFact.FechaFac.Format = DateTimePickerFormat.Custom
            '---Formato personalizado de un espacio vacío
            frmAsigFact.FechaFac.CustomFormat = " "
            frmAsigFact.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The combo text is expected as "number-description". Only the part before the first hyphen is
    ''' used, so "125-..." loads receipt 125. Unlike the Enter handler, no numeric check is made.
    ''' </summary>
    Private Sub CboBusRecep_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusRecep.SelectionChangeCommitted
        Dim VarNumCliente As String
        VarNumCliente = CInt(CboBusRecep.Text.Split("-")(0))
        CargaForm(VarNumCliente)
    End Sub


    Private Sub CboBusRecep_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusRecep.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim VarNumCliente As String
            ' Typed text whose first segment is not numeric is ignored instead of raising a
            ' conversion error.
            If Not IsNumeric(CboBusRecep.Text.Split("-")(0)) Then Exit Sub
            VarNumCliente = CInt(CboBusRecep.Text.Split("-")(0))
            CargaForm(VarNumCliente)
        End If
    End Sub


    ''' <summary>
    ''' Loads a saved receipt and sets the form's editability from its status. The access dialog
    ''' appears only until one check succeeds. After that PassReg stays True and later loads skip
    ''' it.
    ''' </summary>
    Public Sub CargaForm(VarNumRecepcion As Integer)
        If PassReg = False Then
            VarOpcion = "Recepciones OC"
            ' The outcome is read from VarClaveOK after the dialog closes.
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            Dim conn As SqlConnection = New SqlConnection(cstring)
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            cmd.CommandText = "Select * from RecepPed where NoRecep=" & VarNumRecepcion
            Try
                conn.Open()
                Dim dr As SqlDataReader
                dr = cmd.ExecuteReader()
                ' When no receipt has that number, the form keeps its previous contents without
                ' any message.
                If dr.HasRows Then
                    dr.Read()
                    IdReg.Text = dr("IdReg")
                    NoRecep.Text = dr("NoRecep")
                    Capturo.Text = dr("Capturo")
                    Estatus.Text = dr("Estatus")

                    NoRecep.Text = dr("NoRecep")
                    NoPedido.Text = dr("NoPedido")
                    ' The PO number used below comes from the receipt's detail rows, found by
                    ' IdReg, not from the header's NoPedido field.
                    VarNoOC = CInt(DLookupNum("NoPedido", "RecepPedDet", "IdRecep=" & CInt(IdReg.Text)))
                    NoReq.Text = dr("NoReq")
                    Fecha.Value = dr("Fecha")
                    Proveedor.Text = dr("Proveedor")
                    Notas.Text = dr("Notas")
                    ' An empty stored invoice date shows the picker blank. Otherwise the picker
                    ' switches back to short format and shows the date.
                    If dr("FechaFac") = "" Then
                        FechaFac.Format = DateTimePickerFormat.Custom
                        FechaFac.CustomFormat = " "
                    Else
                        FechaFac.Format = DateTimePickerFormat.Short
                        FechaFac.Value = dr("FechaFac")
                    End If

                    NoFactura.Text = dr("NoFactura")
                    Dim VarMontoFact As Double = Convert.ToDouble(dr("TotalFactura"))
                    TotalFactura.Text = VarMontoFact.ToString("C2")
                    TipoR.Text = dr("TipoR")
                    TotalB.Text = dr("TotalB")
                    PDFArchivo.Text = dr("PDFArchivo")
                    XMLArchivo.Text = dr("XMLArchivo")
                    Dim VarPrcIVA As Double = Convert.ToDouble(dr("PrcIVA")) 'SE RECIBE COMO UN DECIMAL EN EL SISTEMA, EN EL MER UN ENTERO
                    PrcIVA.Text = VarPrcIVA
                    Moneda.Text = dr("Moneda")
                    Dim VarSubtotal As Double = Convert.ToDouble(dr("Subtotal")) 'SE RECIBE COMO UN DECIMAL EN EL SISTEMA
                    SubTotal.Text = VarSubtotal.ToString("C2")
                    Dim VarIva As Double = Convert.ToDouble(dr("Iva"))
                    Iva.Text = VarIva.ToString("C2")
                    Dim VarTotal As Double = Convert.ToDouble(dr("Total"))
                    Total.Text = VarTotal.ToString("C2")

                    ' The grid is reloaded before the status check, so a finished receipt still
                    ' shows its lines.
                    CargarDGVDatos()

                    ' An open receipt keeps editing enabled. A finished one locks everything
                    ' except printing and the identification sheets. Any other status leaves the
                    ' buttons as they already were.
                    If Estatus.Text = "EN PROCESO" Then
                        ' Not saved yet: its VAT and currency are its PO's, as when the PO was first picked.
                        PrcIVA.Text = DLookupNum("PrcIva", "Pedidos", "NoPedido=" & VarNoOC)
                        Moneda.Text = DLookup("Moneda", "Pedidos", "NoPedido=" & VarNoOC)
                        btnGrabar.Enabled = True
                        btnAddReg.Enabled = True
                        btnDelReg.Enabled = True
                        Codigo.Enabled = True
                        btnCancelar.Enabled = True
                        btnImprimir.Enabled = True
                        BtnHojas.Enabled = True
                        BloquearRecep(0)
                    ElseIf Estatus.Text = "OPER. TERMINADA" Then
                        btnGrabar.Enabled = False
                        btnAddReg.Enabled = False
                        btnDelReg.Enabled = False
                        Codigo.Enabled = False
                        btnCancelar.Enabled = False
                        btnImprimir.Enabled = True
                        BtnHojas.Enabled = True
                        BloquearRecep(1)
                    End If
                End If
                dr.Close()
                cmd.Dispose()
                conn.Close()
            Catch ex As Exception
                MsgBox(ex.ToString, vbCritical)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Reformats the invoice total as currency and moves on to TipoR. The Enter handler below does
    ''' the same.
    ''' </summary>
    Private Sub TotalFactura_Validated(sender As Object, e As EventArgs) Handles TotalFactura.Validated
        If Not (TotalFactura.Text Is Nothing Or IsDBNull(TotalFactura.Text) Or TotalFactura.Text = "") Then
            Dim VarMontoFact As Double = CType(TotalFactura.Text, Double)
            TotalFactura.Text = VarMontoFact.ToString("C2")
            TipoR.Focus()
        End If
    End Sub

    Private Sub TotalFactura_KeyDown(sender As Object, e As KeyEventArgs) Handles TotalFactura.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not (TotalFactura.Text Is Nothing Or IsDBNull(TotalFactura.Text) Or TotalFactura.Text = "") Then
                Dim VarMontoFact As Double = CType(TotalFactura.Text, Double)
                TotalFactura.Text = VarMontoFact.ToString("C2")
                TipoR.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The identification sheets are created by CreaHojas just before the report opens. Because the
    ''' report is modal, the delete below runs only after it closes, so this receipt's HojasIdent
    ''' rows exist only while the report is shown.
    ''' </summary>
    Private Sub BtnHojas_Click(sender As Object, e As EventArgs) Handles BtnHojas.Click
        If NoRecep.Text Is Nothing Or IsDBNull(NoRecep.Text) Or NoRecep.Text = "" Then
            MsgBox("Atención! No existe una Recepcion cargada para imprimir, Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        CreaHojas()
        varTipoReporte = "HOJAS DE IDENTIFICACION"
        GlobalVariables.NoRecep = NoRecep.Text
        Dim frm As New FrmRepUniVCom
        frm.lblEncabezado.Text = "Reporte: Hoja de Identificación y Rastreabilidad"
        frm.Text = "Reporte: Hoja de Identificación y Rastreabilidad"
        frm.ShowDialog()

        Using con As New SqlConnection(cstring)
            con.Open()
            Using transaction As SqlTransaction = con.BeginTransaction()
                Try
                    Using cmd As New SqlCommand("
                                                DELETE FROM HojasIdent 
                                                WHERE NoRecep=@NoRecep;", con, transaction)

                        ' The receipt number is sent as a typed integer parameter, so NoRecep must
                        ' hold a valid number.
                        cmd.Parameters.Add("@NoRecep", SqlDbType.Int).Value = CInt(NoRecep.Text)

                        cmd.ExecuteNonQuery()
                    End Using
                    transaction.Commit()
                Catch ex As Exception

                End Try
            End Using
        End Using
    End Sub

End Class
