' Handles the header of the purchase-order reception form: loading it, showing a saved reception,
' and starting a new one. On load the reception combo is filled, and then either a reception
' picked from history is shown through ActualizarForm, or the fields are cleared and locked.
' ActualizarForm reads one RecepPed row into the header fields and calls CargarDGVDatos for its
' detail lines, which empties the grid with VaciarGrid and then applies FormatoFilas. It then
' enables or locks controls by status, using BloquearRecep. btnNuevo_Click checks access and
' inserts a RecepPed row right away to get its IdReg; it then sets the shared save flag, which
' both btnCerrar_Click and btnNuevo_Click check so an unfinished reception is not left behind.
Imports System.Data.SqlClient
Partial Public Class frmRecepPed
    Inherits System.Windows.Forms.Form

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag on the title panel moves the form; other buttons and plain
        ' hovering do nothing.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mover ventana al arrastrarla con el mouse presionado
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' The company label sits on the title bar, so it gets the same drag handling, and the whole
    ''' strip can move the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mover ventana al arrastrarla con el mouse presionado
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' save is set to True only after btnNuevo_Click has inserted a new RecepPed row, so the
        ' form cannot close while that row is still being captured.
        If save = True Then
            MsgBox("Atención! Hay una Recepción en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else
            Me.Close()
            CerrarFormulario()
        End If

    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub frmRecepPed_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Styles the PDF path label like a link: blue, underlined, with a hand cursor.
        PDFArchivo.ForeColor = Color.Blue
        PDFArchivo.Font = New Font(PDFArchivo.Font, FontStyle.Underline)
        PDFArchivo.Cursor = Cursors.Hand

        ' With PassReg False, the first btnNuevo_Click after load opens the access dialog again.
        PassReg = False
        Me.KeyPreview = True ' permite que el evento keydown se pueda ejecutar sin importar en que objeto esté el foco
        save = False

        ' The combo value is NoRecep and the shown text joins it with the supplier, e.g. reception
        ' 15 appears as "15-" followed by the supplier name.
        TwoColCombo(CboBusRecep, "RecepPed", "NoRecep", "CONCAT(NoRecep, '-',Proveedor) AS DisplayText")
        If RecepFromHist = True Then
            ' The flag is reset at once, so a later load of this form starts empty unless a caller
            ' sets it again.
            RecepFromHist = False
            LimpiarCampos(Me)
            ' The fields are cleared first, so ActualizarForm fills a blank form.
            ActualizarForm(GlobalVariables.NoRecep)
        Else
            ' With no reception chosen, the editing controls stay locked until btnNuevo_Click
            ' unlocks them.
            BloquearRecep(True)
            LimpiarCampos(Me)
        End If

    End Sub
    Sub ActualizarForm(IdRecep As Integer)
        ' IdReg keeps the id that CargarDGVDatos reads back as its @IdRecep parameter.
        IdReg.Text = (IdRecep)
        Dim CnReg As New SqlConnection(cstring)
        Dim cm As New SqlCommand
        cm.CommandType = CommandType.Text
        cm.Connection = CnReg
        cm.CommandText = "Select * from RecepPed where IdReg=" + IdRecep.ToString
        Try
            CnReg.Open()
            Dim dr As SqlDataReader = cm.ExecuteReader
            ' When no row matches, the fields keep their cleared values and the grid is not
            ' reloaded.
            If dr.HasRows = True Then
                dr.Read()
                NoRecep.Text = dr("NoRecep")
                Capturo.Text = dr("Capturo")
                Estatus.Text = dr("Estatus")

                NoRecep.Text = dr("NoRecep")
                NoPedido.Text = dr("NoPedido")
                ' The PO number comes from the detail table (RecepPedDet) for this reception, not
                ' from the header row; it is used below to fetch the PO's VAT and currency.
                VarNoOC = CInt(DLookupNum("NoPedido", "RecepPedDet", "IdRecep=" & CInt(IdReg.Text)))
                NoReq.Text = dr("NoReq")
                Fecha.Value = CDate(dr("Fecha"))
                Proveedor.Text = dr("Proveedor")
                Notas.Text = dr("Notas")

                ' An empty invoice date shows a blank picker: a custom format of a single space
                ' hides the value.
                If dr("FechaFac") = "" Then
                    FechaFac.Format = DateTimePickerFormat.Custom
                    FechaFac.CustomFormat = " "
                Else
                    FechaFac.Format = DateTimePickerFormat.Short
                    FechaFac.Value = CDate(dr("FechaFac"))
                End If
                NoFactura.Text = dr("NoFactura")
                ' "C2" shows the amount as currency with two decimals in the current culture, e.g.
                ' 1234.5 becomes "$1,234.50" where the symbol is $.
                TotalFactura.Text = Convert.ToDouble(dr("TotalFactura")).ToString("C2")
                TipoR.Text = dr("TipoR")
                TotalB.Text = dr("TotalB")
                PDFArchivo.Text = dr("PDFArchivo")
                XMLArchivo.Text = dr("XMLArchivo")
                ' PrcIVA is stored and shown as a fraction (0.16), as CargaDatosOC shows it. The currency
                ' fields use "C2", which follows the current culture.
                PrcIVA.Text = Convert.ToDouble(dr("PrcIVA"))
                Moneda.Text = dr("Moneda")
                SubTotal.Text = Convert.ToDouble(dr("Subtotal")).ToString("C2")
                Iva.Text = Convert.ToDouble(dr("Iva")).ToString("C2")
                Total.Text = Convert.ToDouble(dr("Total")).ToString("C2")

                ' The grid is loaded after IdReg is set, because CargarDGVDatos filters on it.
                CargarDGVDatos()
                ' Only these two status values change the buttons; any other status leaves their
                ' enabled state as it was.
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
                    BloquearRecep(False)
                ElseIf Estatus.Text = "OPER. TERMINADA" Then
                    btnGrabar.Enabled = False
                    btnAddReg.Enabled = False
                    btnDelReg.Enabled = False
                    Codigo.Enabled = False
                    btnCancelar.Enabled = False
                    btnImprimir.Enabled = True
                    BtnHojas.Enabled = True
                    BloquearRecep(True)
                End If

            End If
            dr.Close()
            cm.Dispose()
            CnReg.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cm.Dispose()
            CnReg.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Passing True disables every listed control and False enables them; btnGrabar, btnCancelar,
    ''' btnImprimir, BtnHojas and Codigo are not in the list, so callers set them.
    ''' </summary>
    Public Sub BloquearRecep(Bloquear As Boolean)
        Dim Controles() As Object = {Fecha, NoPedido, Proveedor, Notas, NoFactura, FechaFac, TotalFactura,
                                     TipoR, Estatus, TotalB, PDFArchivo, XMLArchivo, Moneda, btnAddReg, btnDelReg, DGVArticulos, Cantidad,
                                    Precio, Entrada, BtnSubTotal, SubTotal, Iva, PrcIVA, Total, btnPathXML, btnPatPDf, btnRenum}

        For Each ctrl As Control In Controles
            ctrl.Enabled = Not Bloquear
        Next

    End Sub

    ''' <summary>
    ''' A left click shows today's date; a right click blanks the display with a single-space custom
    ''' format, while Value itself stays unchanged.
    ''' </summary>
    Private Sub Fecha_MouseDown(sender As Object, e As MouseEventArgs) Handles Fecha.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                Fecha.Format = DateTimePickerFormat.Short
                Fecha.Value = Date.Today
            Case MouseButtons.Right
                Fecha.Format = DateTimePickerFormat.Custom
                Fecha.CustomFormat = " "
        End Select
    End Sub

    ''' <summary>
    ''' Same handling for the invoice date, matching the blank state that ActualizarForm uses for an
    ''' empty FechaFac.
    ''' </summary>
    Private Sub FechaFac_MouseDown(sender As Object, e As MouseEventArgs) Handles FechaFac.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                FechaFac.Format = DateTimePickerFormat.Short
                FechaFac.Value = Date.Today
            Case MouseButtons.Right
                FechaFac.Format = DateTimePickerFormat.Custom
                FechaFac.CustomFormat = " "
        End Select
    End Sub


    Sub VaciarGrid()
        ' The data source is detached first, because Rows.Clear throws on a data-bound grid.
        DGVArticulos.DataSource = Nothing
        DGVArticulos.Rows.Clear()
        DGVArticulos.Refresh()
    End Sub

    Sub CargarDGVDatos()
        VaciarGrid()
        Dim SQLD As String = "Select * from RecepPedDet where IdRecep=@IdRecep order by Linea"

        Dim Con As New SqlConnection(cstring)
        Try

            Con.Open()

            Dim cmd As New SqlCommand
            cmd.CommandText = SQLD
            cmd.CommandType = CommandType.Text
            cmd.Connection = Con
            ' IdReg.Text holds the id set by ActualizarForm or by the insert in btnNuevo_Click.
            cmd.Parameters.AddWithValue("@IdRecep", IdReg.Text)

            Dim adp As SqlDataAdapter
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            adp.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            DGVArticulos.DataSource = BindingSource1

            ' Columns are hidden by position, which depends on the column order returned by Select
            ' * on RecepPedDet; positions 4 to 17 are the ones that FormatoFilas titles.
            DGVArticulos.Columns(0).Visible = False
            DGVArticulos.Columns(1).Visible = False
            DGVArticulos.Columns(2).Visible = False
            DGVArticulos.Columns(3).Visible = False
            DGVArticulos.Columns(18).Visible = False
            DGVArticulos.Columns(19).Visible = False
            DGVArticulos.Columns(20).Visible = False
            DGVArticulos.Columns("Linea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Cantidad").DefaultCellStyle.Format = "F2"
            DGVArticulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Precio").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Importe").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Entrada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Entrada").DefaultCellStyle.Format = "F2"
            DGVArticulos.Columns("PorRecibir").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("PorRecibir").DefaultCellStyle.Format = "F2"
            DGVArticulos.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("ExistenciaVTA").DefaultCellStyle.Format = "F2"

            FormatoFilas()

            Con.Close()
            cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            Con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Widths are set by column name but headers by position 4 to 17, so both depend on the same
    ''' RecepPedDet column order.
    ''' </summary>
    Public Sub FormatoFilas()
        DGVArticulos.Columns("Linea").Width = 50
        DGVArticulos.Columns("Codigo").Width = 75
        DGVArticulos.Columns("Descripcion").Width = 360
        DGVArticulos.Columns("UdmC").Width = 75
        DGVArticulos.Columns("PiezasXU").Width = 85
        DGVArticulos.Columns("Cantidad").Width = 55
        DGVArticulos.Columns("Precio").Width = 75
        DGVArticulos.Columns("Importe").Width = 75
        DGVArticulos.Columns("Completo").Width = 75
        DGVArticulos.Columns("Entrada").Width = 75
        DGVArticulos.Columns("PorRecibir").Width = 95
        DGVArticulos.Columns("UdmV").Width = 75
        DGVArticulos.Columns("ExistenciaVTA").Width = 85
        DGVArticulos.Columns("AfectoInv").Width = 75

        With DGVArticulos
            .Columns(4).HeaderText = "LINEA"
            .Columns(5).HeaderText = "CODIGO"
            .Columns(6).HeaderText = "DESCRIPCION"
            .Columns(7).HeaderText = "UDM C."
            .Columns(8).HeaderText = "PIEZAS X U."
            .Columns(9).HeaderText = "CANT."
            .Columns(10).HeaderText = "PRECIO"
            .Columns(11).HeaderText = "IMPORTE"
            .Columns(12).HeaderText = "COMPLETO"
            .Columns(13).HeaderText = "ENTRADA"
            .Columns(14).HeaderText = "POR RECIBIR"
            .Columns(15).HeaderText = "UDM V."
            .Columns(16).HeaderText = "EXIST. VTA."
            .Columns(17).HeaderText = "A.I."
        End With


    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If save = True Then
            MsgBox("Atención! Hay una Recepción en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Access is asked only on the first new reception after load; once it succeeds, PassReg
        ' stays True and later new receptions skip frmAcceso.
        If PassReg = False Then
            VarOpcion = "Recepciones OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        ' VarClaveOK is read after the dialog closes, or is forced True when access was already
        ' granted.
        If VarClaveOK = True Then
            PassReg = True  ' significa qe esta captura y no podrá validar permisos
            EditRegReq = False
            LimpiarCampos(Me)
            DGVArticulos.DataSource = Nothing
            ' Unlike VaciarGrid, the columns are removed too, so the previous reception's bound
            ' columns do not remain.
            DGVArticulos.Columns.Clear()
            DGVArticulos.Rows.Clear()
            BloquearRecep(False)

            Estatus.Text = "EN PROCESO"
            Capturo.Text = varUsuarioAcceso
            ' The PO list offers only orders whose status is ABIERTA, RECEPCIONADA PARCIAL or
            ' ENVIADO MAIL.
            TwoColComboCriterio(NoPedido, "Pedidos", "NoPedido", "Estatus='ABIERTA' Or Estatus='RECEPCIONADA PARCIAL' Or Estatus='ENVIADO MAIL'", "CONCAT(NoPedido, '-',Proveedor) AS DisplayText")


            ' Both date pickers are blanked, then Fecha is set to today, so only the invoice date
            ' stays empty.
            Fecha.Format = DateTimePickerFormat.Custom
            Fecha.CustomFormat = " "
            FechaFac.Format = DateTimePickerFormat.Custom
            FechaFac.CustomFormat = " "
            Fecha.Format = DateTimePickerFormat.Short
            Fecha.Value = Date.Today
            ' The next number is the highest NoRecep plus one, e.g. 41 becomes 42.
            NoRecep.Text = DMax("NoRecep", "RecepPed") + 1

            ' The insert and SELECT SCOPE_IDENTITY() run as one batch, so ExecuteScalar returns
            ' the identity of the row just inserted, and it is stored in IdReg; only Capturo and
            ' NoRecep are filled at this point.
            Dim Cadena1 As String = "INSERT INTO RecepPed (Capturo, NoRecep) VALUES(@Capturo, @NoRecep) SELECT SCOPE_IDENTITY()"
            Dim Cnxion1 As SqlConnection = Nothing
            Dim Comando As SqlCommand = Nothing
            Try
                Cnxion1 = New SqlConnection(cstring)
                Comando = New SqlCommand(Cadena1, Cnxion1)
                Cnxion1.Open()
                With Comando
                    .Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                    .Parameters.AddWithValue("@NoRecep", CInt(NoRecep.Text))

                    IdReg.Text = .ExecuteScalar()
                End With
                Cnxion1.Close()
                Comando = Nothing

                ' These button states and save = True are reached only when the insert succeeds;
                ' if it throws, save stays False and the buttons keep their previous state.
                btnGrabar.Enabled = True
                btnImprimir.Enabled = False
                BtnHojas.Enabled = False
                btnCancelar.Enabled = True
                save = True
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                If Comando IsNot Nothing Then Comando.Dispose()
                If Cnxion1 IsNot Nothing Then Cnxion1.Close()
            End Try
        Else
            ' Shown when the access dialog did not set VarClaveOK.
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

End Class
