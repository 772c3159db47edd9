''' <summary>
''' Edits purchase orders: it loads an order and its lines from the Pedidos and PedidosDet tables,
''' adds, edits, deletes and renumbers lines, totals them at a chosen tax rate, and saves, deletes,
''' prints or emails the order. A new order is inserted as a stub row first, so its identity in
''' IdReg can key detail lines before btnGrabar saves the full header. The save flag blocks closing
''' or starting another order while one is pending. PassReg remembers that the access dialog was
''' passed once. The shared EditRegOCP flag decides whether btnAddReg inserts a new line or updates
''' the one picked from the grid. Values move between controls and the database as Text, formatted
''' as currency for display and parsed back with CDbl or Decimal.TryParse.
''' </summary>
Public Class frmPedidos
    Dim varMensaje As String
    ''' <summary>
    ''' Recipient list built by the two mail handlers and put into the Para field of the mail form
    ''' they open.
    ''' </summary>
    Private BuzonCompleto As String
    Dim Ds As DataSet
    ''' <summary>
    ''' Price of the article in the line editor as last loaded, from the catalog or from the picked
    ''' grid row; btnAddReg compares the entered price against it to decide whether to rewrite the
    ''' article's stored prices.
    ''' </summary>
    Private PrecioEncontrado As Double
    ''' <summary>
    ''' True from the moment btnNuevo inserts a stub order until that order is saved or deleted;
    ''' while it is True, closing the form or starting another order is refused.
    ''' </summary>
    Public save As Boolean = False
    ''' <summary>
    ''' Set once the access check succeeds, so later protected actions on this form set VarClaveOK
    ''' directly instead of showing frmAcceso again; every load resets it to False.
    ''' </summary>
    Private PassReg As Boolean
    ''' <summary>
    ''' Win32 imports used only by the two MouseMove handlers below.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a held left button continues; capture is released before SendMessage so the form
        ' itself receives the message rather than the control holding the mouse.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Call ReleaseCapture()
        Call SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        ' Same steps as the title panel handler, so a left-button drag over the label acts like
        ' one over the panel.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Call ReleaseCapture()
        Call SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' An order inserted by btnNuevo but not yet saved or deleted keeps the form open until the
        ' user resolves it.
        If save = True Then
            MsgBox("Atención! Hay una Orden de Compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub frmPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load starts with no remembered access and no pending order; KeyPreview lets the
        ' form see key events before its controls do.
        PassReg = False
        Me.KeyPreview = True
        save = False
        ' Fill the lookup combos. The search combo shows NoPedido and the provider joined by a
        ' hyphen, the same shape the CboBusOC handlers split apart again.
        LlenarCombo(Proveedor, "Proveedores", "RazonSoc", "RazonSoc")
        LlenarCombo(Descripcion, "Articulos", "Descripcion", "Descripcion")
        LlenarCombo(Codigo, "Articulos", "Codigo", "Codigo")
        LlenarCombo(EnviarA, "Compradores", "Comprador", "Comprador")
        LlenarCombo(MetodoEnv, "CatMetodoEnv", "Concepto", "Concepto")
        TwoColCombo(CboBusOC, "Pedidos", "NoPedido", "CONCAT(NoPedido, '-',Proveedor) AS DisplayText")

        ' When the form is opened from the history, the row whose IdReg equals NoOCP is loaded
        ' through ActualizarForm, which sets the lock state from the order's status, so the
        ' generic lock below is skipped.
        If (OCPFromHist = True) Then
            ' Cleared first so that a later ordinary opening of the form does not take this branch
            ' again.
            OCPFromHist = False
            LimpiarCampos(Me)
            ActualizarForm(NoOCP)
            Exit Sub
        End If

        ' With no order loaded, the header fields stay locked until btnNuevo or a loaded order
        ' unlocks them.
        BloquearOC(True)
        LimpiarCampos(Me)
    End Sub

    ''' <summary>
    ''' Loads one order by its IdReg key without the access check, then its lines; CargaForm does
    ''' the same lookup by NoPedido behind the access check. Each column is assigned straight to a
    ''' control, so a NULL in any of them raises a cast error that the catch shows as the full
    ''' exception text.
    ''' </summary>
    Public Sub ActualizarForm(IdOrden As Integer)
        IdReg.Text = IdOrden
        Dim Conn As New SqlClient.SqlConnection(cstring)
        ' IdOrden is an Integer, so the key joined into the SQL text is always a plain number.
        Dim Sql As String = "Select * from Pedidos where IdReg=" & IdOrden
        Try
            Dim Cmd As New SqlClient.SqlCommand(Sql, Conn)
            Conn.Open()
            Dim Dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
            ' No matching row leaves every control as it was and only closes the reader.
            If Dr.HasRows Then
                Dr.Read()
                NoPedido.Text = Dr("NoPedido")
                NoReq.Text = Dr("NoReq")
                Capturo.Text = Dr("Capturo")
                Estatus.Text = Dr("Estatus")
                Fecha.Value = Dr("Fecha")
                FechaEnt.Value = Dr("FechaEnt")
                Proveedor.Text = Dr("Proveedor")
                EnviarA.Text = Dr("EnviarA")
                Direccion.Text = Dr("Direccion")
                DireccionEnv.Text = Dr("DireccionEnv")
                Atencion.Text = Dr("Atencion")
                MetodoEnv.Text = Dr("MetodoEnv")
                Obs.Text = Dr("Obs")
                Moneda.Text = Dr("Moneda")
                ' Money columns are shown as currency text with two decimals; btnGrabar parses
                ' these back with CDbl.
                SubTotal.Text = FormatCurrency(Dr("SubTotal"), 2)
                Iva.Text = FormatCurrency(Dr("Iva"), 2)
                Total.Text = FormatCurrency(Dr("Total"), 2)
                PrcIva.Text = Dr("PrcIva")
                Notas.Text = Dr("Notas")
                ' Lines are loaded only after IdReg.Text has been set, because CargarDGVDatos
                ' filters PedidosDet by that text.
                CargarDGVDatos()

                ' Open or mailed orders stay editable. Received, partly received and cancelled
                ' ones become read-only except for printing. A status outside both groups leaves
                ' the current button states as they were.
                If Estatus.Text = "ABIERTA" Or Estatus.Text = "ENVIADO MAIL" Then
                    btnGrabar.Enabled = True

                    btnAddReg.Enabled = True
                    btnDelReg.Enabled = True
                    Codigo.Enabled = True

                    btnCancelar.Enabled = True
                    btnImprimir.Enabled = True

                    btnReqs.Enabled = True
                    btnMailReq.Enabled = True

                    BloquearOC(False)
                ElseIf Estatus.Text = "RECEPCIONADA" Or Estatus.Text = "RECEPCIONADA PARCIAL" Or Estatus.Text = "CANCELADA" Then
                    btnGrabar.Enabled = False

                    btnAddReg.Enabled = False
                    btnDelReg.Enabled = False
                    Codigo.Enabled = False

                    btnCancelar.Enabled = False
                    btnImprimir.Enabled = True

                    btnReqs.Enabled = False
                    btnMailReq.Enabled = False

                    BloquearOC(True)
                End If
            End If
            Dr.Close()
            Cmd.Dispose()
            Conn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub BloquearOC(Bloquear As Boolean)
        ' Header and line-editing controls toggled as a group; Codigo, btnGrabar and the other
        ' action buttons are not in the list and callers set them separately.
        Dim ctrl As New List(Of Control) From {Fecha, Proveedor, Direccion, EnviarA, DireccionEnv, Atencion, MetodoEnv, btnCatMetodo, btnCompradores, Obs, Notas, Moneda, btnAddReg, btnDelReg, DGVArticulos, btnSubTotal, btnIva0, btnIva16, BtnIva8}

        For Each c As Control In ctrl
            ' Bloquear True disables every listed control, False enables them all.
            c.Enabled = Not Bloquear
        Next
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' A second new order is refused while one is still unsaved.
        If save = True Then
            MsgBox("Atención! Hay una Orden de Compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The first protected action shows frmAcceso and then reads the shared VarClaveOK; after
        ' one success, PassReg skips the dialog and forces VarClaveOK True.
        If PassReg = False Then
            VarOpcion = "Orden de Compra"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            ' A new order starts in line-insert mode with an empty grid. Its columns are removed
            ' so CargarDGVDatos rebuilds them on the next load.
            EditRegOCP = False
            LimpiarCampos(Me)

            DGVArticulos.DataSource = Nothing
            DGVArticulos.Columns.Clear()
            DGVArticulos.Rows.Clear()

            BloquearOC(False)
            Fecha.Value = DateTime.Today
            Estatus.Text = "ABIERTA"
            ' A single-space custom format shows the delivery date as blank; FechaEnt_MouseDown
            ' switches it back to a visible date.
            FechaEnt.Format = DateTimePickerFormat.Custom
            FechaEnt.CustomFormat = " "
            Capturo.Text = varUsuarioAcceso
            ' The next order number is one more than what DMax returns for NoPedido in Pedidos, so
            ' 250 becomes 251.
            NoPedido.Text = DMax("NoPedido", "Pedidos") + 1

            ' The stub row is inserted now so that its identity, returned by SCOPE_IDENTITY in the
            ' same batch, can key detail lines through IdPedido before the full header is saved.
            Dim sql As String = "INSERT INTO Pedidos (Capturo, NoPedido) VALUES(@Capturo, @NoPedido) SELECT SCOPE_IDENTITY()"
            Try
                Dim Conn As New SqlClient.SqlConnection(cstring)
                Dim Cmd As New SqlClient.SqlCommand(sql, Conn)
                Conn.Open()

                Cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                Cmd.Parameters.AddWithValue("@NoPedido", CInt(NoPedido.Text))
                ' That identity goes into IdReg.Text, which CargarDGVDatos, btnAddReg and
                ' btnGrabar all read.
                IdReg.Text = Cmd.ExecuteScalar()
                Conn.Close()
                Cmd = Nothing
                ' Printing and mailing stay off until btnGrabar succeeds, and save marks the order
                ' as pending.
                btnGrabar.Enabled = True
                btnImprimir.Enabled = False
                btnCancelar.Enabled = True
                btnMail.Enabled = False
                btnReqs.Enabled = True
                btnMailReq.Enabled = False
                save = True
                Proveedor.Focus()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing needs a loaded order number, which is then handed to the report through NoOCP.
        If NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            MsgBox("Atención! No existe una Orden de Compra cargada para imprimir, Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        ' The report's type, order number and master-detail flag travel through these shared
        ' variables, set just before the report form is created and shown modally.
        varTipoReporte = "ORDEN DE COMPRA"
        NoOCP = CInt(NoPedido.Text)
        VarMasterDetail = True
        Dim FrmRep As New FrmRepUniVCom()
        FrmRep.lblEncabezado.Text = "Reporte: " & "Orden de Compra"
        FrmRep.Text = "Reporte: " & "Orden de Compra"
        FrmRep.ShowDialog()
    End Sub
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        ' Required header fields. The control's Tag supplies the name shown in the message, and
        ' the first empty control gets focus.
        Dim ctrl As List(Of Control) = New List(Of Control) From {Fecha, Estatus, Proveedor, Direccion, EnviarA, DireccionEnv, MetodoEnv, Moneda, SubTotal, Iva, Total}
        For Each C As Control In ctrl
            If C.Text Is Nothing Or IsDBNull(C.Text) Or C.Text = "" Then
                MsgBox("Atención! El campo " & C.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del sistema")
                C.Focus()
                Exit Sub
            End If
        Next
        ' At least one line must exist in PedidosDet for this IdReg before the header can be
        ' saved.
        If CInt(DCount("Linea", "PedidosDet", "IdPedido=" & IdReg.Text)) = 0 Then
            MsgBox("Atención! Capture Partidas en esta Orden de Compra, imposible Guardar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Same access pattern as btnNuevo: the dialog is shown only until the first success on
        ' this form.
        If PassReg = False Then
            VarOpcion = "Orden de Compra"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            ' Overwrites every header column of the row created by btnNuevo, matched by IdReg.
            ' FechaEnt.Value is written even while the picker shows blank.
            Dim sql As String = "UPDATE Pedidos SET Capturo=@Capturo, NoPedido=@NoPedido, NoReq=@NoReq, Estatus=@Estatus, Fecha=@Fecha, FechaEnt=@FechaEnt, Proveedor=@Proveedor, Direccion=@Direccion, EnviarA=@EnviarA, DireccionEnv=@DireccionEnv, Atencion=@Atencion, MetodoEnv=@MetodoEnv, Obs=@Obs, PrcIva=@PrcIva, Moneda=@Moneda, Subtotal=@Subtotal, Iva=@Iva, Total=@Total, Notas=@Notas WHERE IDReg =@IdReg"
            Try
                Dim Conn As New SqlClient.SqlConnection(cstring)
                Dim Cmd As New SqlClient.SqlCommand(sql, Conn)
                Conn.Open()
                Cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                Cmd.Parameters.AddWithValue("@NoPedido", NoPedido.Text)
                Cmd.Parameters.AddWithValue("@NoReq", NoReq.Text)
                Cmd.Parameters.AddWithValue("@Estatus", Estatus.Text)
                Cmd.Parameters.AddWithValue("@Fecha", Fecha.Value)
                Cmd.Parameters.AddWithValue("@FechaEnt", FechaEnt.Value)
                Cmd.Parameters.AddWithValue("@Proveedor", Proveedor.Text)
                Cmd.Parameters.AddWithValue("@Direccion", Direccion.Text)
                Cmd.Parameters.AddWithValue("@EnviarA", EnviarA.Text)
                Cmd.Parameters.AddWithValue("@DireccionEnv", DireccionEnv.Text)
                Cmd.Parameters.AddWithValue("@Atencion", Atencion.Text)
                Cmd.Parameters.AddWithValue("@MetodoEnv", MetodoEnv.Text)
                Cmd.Parameters.AddWithValue("@obs", Obs.Text)
                Cmd.Parameters.AddWithValue("@PrcIva", PrcIva.Text)
                Cmd.Parameters.AddWithValue("@Moneda", Moneda.Text)
                ' CDbl turns the currency text produced by the totals buttons back into numbers
                ' for the money columns.
                Cmd.Parameters.AddWithValue("@Subtotal", CDbl(SubTotal.Text))
                Cmd.Parameters.AddWithValue("@Iva", CDbl(Iva.Text))
                Cmd.Parameters.AddWithValue("@Total", CDbl(Total.Text))
                Cmd.Parameters.AddWithValue("@Notas", Notas.Text)
                Cmd.Parameters.AddWithValue("@IdReg", IdReg.Text)

                Cmd.ExecuteNonQuery()
                Conn.Close()

                ' Clears the pending flag and enables the output actions now that the header is
                ' stored.
                save = False
                btnImprimir.Enabled = True
                btnMail.Enabled = True
                btnMailReq.Enabled = True

                ' Requisitions listed in NoReq are stamped with this order, then the search combo
                ' is refilled so that a new order or a changed provider shows up in it.
                MarcaRequisiciones()
                TwoColCombo(CboBusOC, "Pedidos", "NoPedido", "CONCAT(NoPedido, '-',Proveedor) AS DisplayText")
                MsgBox("Atención! Registro guardado exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Marks each valid requisition number in NoReq with this order's status, number and date
    ''' through QryInsUpDel. Spaces are removed and the text is split on commas; empty or
    ''' non-integer pieces are skipped. For example, "12, 15,,abc" updates requisitions 12 and 15
    ''' only.
    ''' </summary>
    Public Sub MarcaRequisiciones()
        If Not NoReq.Text Is Nothing Then
            Dim SeparaIds As String() = NoReq.Text.Trim().Replace(" ", "").Split(","c)

            For Each IdPpto As String In SeparaIds
                Dim NoReqMarca As Integer
                If IdPpto <> "" AndAlso Integer.TryParse(IdPpto, NoReqMarca) Then
                    QryInsUpDel("UPDATE Req SET EstatusOC ='" & Estatus.Text & "', NoOc='" & NoPedido.Text & "', Ordenada=1, FechaOC='" & Fecha.Value & "' WHERE NoReq=" & NoReqMarca & "")
                End If
            Next
        End If
    End Sub

    Private Sub FechaEnt_MouseDown(sender As Object, e As MouseEventArgs) Handles FechaEnt.MouseDown
        ' A left click fills the delivery date with today and shows it. A right click blanks the
        ' display again with the single-space format, while Value keeps its date.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                FechaEnt.Format = DateTimePickerFormat.Short
                FechaEnt.Value = DateTime.Today
            Case Windows.Forms.MouseButtons.Right
                FechaEnt.Format = DateTimePickerFormat.Custom
                FechaEnt.CustomFormat = " "
        End Select
    End Sub

    ''' <summary>
    ''' Binds the grid to this order's lines, sorted by Linea so ReEnumeraLineas walks them in line
    ''' order. Hidden columns are chosen by position, so the layout depends on PedidosDet's column
    ''' order, and any named column missing from the result raises into the catch.
    ''' </summary>
    Public Sub CargarDGVDatos()
        Dim SQL As String = "Select * from PedidosDet where IdPedido=" & IdReg.Text & " order by Linea"
        Dim ConnO As New SqlClient.SqlConnection(cstring)
        Try
            ConnO.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandText = SQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = ConnO
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            ' Binding goes through BindingSource1. The DataSet is local and replaced on every
            ' reload.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            DGVArticulos.DataSource = BindingSource1
            DGVArticulos.Columns(0).Visible = False
            DGVArticulos.Columns(1).Visible = False
            DGVArticulos.Columns(2).Visible = False
            DGVArticulos.Columns(10).Visible = False
            DGVArticulos.Columns(11).Visible = False
            DGVArticulos.Columns(12).Visible = False
            DGVArticulos.Columns(13).Visible = False
            DGVArticulos.Columns(14).Visible = False

            DGVArticulos.Columns("Linea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DGVArticulos.Columns("Cantidad").DefaultCellStyle.Format = "F2"
            DGVArticulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DGVArticulos.Columns("Precio").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DGVArticulos.Columns("Importe").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            FormatoFilas()

            ConnO.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Widths are set by column name but headers by position 3 to 9, so the headers match Linea
    ''' through Importe only while those columns sit at those positions.
    ''' </summary>
    Public Sub FormatoFilas()
        DGVArticulos.Columns("Linea").Width = 50
        DGVArticulos.Columns("Codigo").Width = 75
        DGVArticulos.Columns("Descripcion").Width = 360
        DGVArticulos.Columns("Udm").Width = 75
        DGVArticulos.Columns("Cantidad").Width = 55
        DGVArticulos.Columns("Precio").Width = 75
        DGVArticulos.Columns("Importe").Width = 75
        With Me.DGVArticulos
            .Columns(3).HeaderText = "LINEA"
            .Columns(4).HeaderText = "CODIGO"
            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(6).HeaderText = "U. DE M."
            .Columns(7).HeaderText = "CANT."
            .Columns(8).HeaderText = "PRECIO"
            .Columns(9).HeaderText = "TOTAL"
        End With
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Log text for the deletion record is built first, from the values shown at click time.
        Dim ObsBit = "No. de Reg.: " & IdReg.Text & " No. OC: " & NoPedido.Text & " Fecha eliminación: " & DateTime.Today.ToString("dd/MM/yyyy") & " Proveedor: " & Proveedor.Text

        If NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            MsgBox("Atención! Cargue un registro para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        ' Only an ABIERTA order may be deleted; mailed, received or cancelled orders are refused.
        If Estatus.Text <> "ABIERTA" Then
            MsgBox("Atención! Esta Orden de Compra no puede ser eliminada.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Orden de Compra"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            Dim Elimina As MsgBoxResult = MsgBox("Atención! Esta seguro de elimiar esta Orden de Compra?", MsgBoxStyle.YesNo, "Mensaje del Sistema")

            If Elimina = MsgBoxResult.Yes Then
                Try
                    Dim QueryP = "DELETE FROM Pedidos WHERE NoPedido=@NoPedido"
                    ' Detail rows are removed first, then the header, on one open connection; both
                    ' statements match on NoPedido rather than IdReg.
                    Dim QueryD = "DELETE FROM PedidosDet WHERE NoPedido=@NoPedido"
                    Using Conn As New SqlClient.SqlConnection(cstring)
                        Conn.Open()
                        Using DeleteDet As New SqlClient.SqlCommand(QueryD, Conn)
                            DeleteDet.Parameters.AddWithValue("NoPedido", NoPedido.Text)
                            DeleteDet.ExecuteNonQuery()
                        End Using
                        Using DeleteMast As New SqlClient.SqlCommand(QueryP, Conn)
                            DeleteMast.Parameters.AddWithValue("NoPedido", NoPedido.Text)
                            DeleteMast.ExecuteNonQuery()
                        End Using
                    End Using
                    'CREA BITACORA
                    CreaBitacora(varUsuarioAcceso, "Orden de Compra", "Eliminar OC", ObsBit)
                    ' After deletion the form returns to the empty, locked state, and the pending
                    ' flag is cleared so the form can close again.
                    Capturo.Text = ""
                    LimpiarCampos(Me)
                    DGVArticulos.DataSource = Nothing
                    DGVArticulos.Columns.Clear()
                    DGVArticulos.Rows.Clear()
                    btnNuevo.Enabled = True
                    btnCancelar.Enabled = False
                    btnImprimir.Enabled = False
                    btnMail.Enabled = False
                    BloquearOC(True)
                    save = False
                    TwoColCombo(CboBusOC, "Pedidos", "NoPedido", "CONCAT(NoPedido, '-',Proveedor) AS DisplayText")
                    btnNuevo.Focus()
                    MsgBox("Atención! Orden de Compra eliminada con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub Proveedor_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Proveedor.Validated
        ' Leaving the provider combo or pressing Enter in it rebuilds the supplier address
        ' whenever a name is present.
        If Not IsDBNull(Proveedor.Text) And Proveedor.Text <> "" Then
            ArmaDireccion()
        End If
    End Sub
    Private Sub Proveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Proveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not IsDBNull(Proveedor.Text) And Proveedor.Text <> "" Then
                ArmaDireccion()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the first value of column Campo for a row where CampoFiltro equals Valor. Only Valor
    ''' is passed as a parameter; the column and table names are joined into the text. A missing
    ''' row, a NULL or any error, the latter after a message box, gives Nothing, which callers read
    ''' as Nothing in a String or 0 in a Double.
    ''' </summary>
    Private Function BuscarCampo(Campo As String, Tabla As String, CampoFiltro As String, Valor As String) As Object
        Try
            Using Conn As New SqlClient.SqlConnection(cstring)
                Using Cmd As New SqlClient.SqlCommand("SELECT TOP 1 " & Campo & " FROM " & Tabla & " WHERE " & CampoFiltro & "=@Valor", Conn)
                    Cmd.Parameters.AddWithValue("@Valor", Valor)
                    Conn.Open()
                    Dim Resultado As Object = Cmd.ExecuteScalar()
                    If Resultado Is Nothing OrElse IsDBNull(Resultado) Then
                        Return Nothing
                    End If
                    Return Resultado
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes the sale and purchase price of the article with this Codigo; errors are shown and not
    ''' rethrown.
    ''' </summary>
    Private Sub ActualizaPreciosArticulo(PrecioVenta As Double, PrecioCompra As Double, CodigoArt As String)
        Try
            Using Conn As New SqlClient.SqlConnection(cstring)
                Using Cmd As New SqlClient.SqlCommand("UPDATE Articulos SET PrecioV=@PrecioV, PrecioC=@PrecioC WHERE Codigo=@Codigo", Conn)
                    Cmd.Parameters.AddWithValue("@PrecioV", PrecioVenta)
                    Cmd.Parameters.AddWithValue("@PrecioC", PrecioCompra)
                    Cmd.Parameters.AddWithValue("@Codigo", CodigoArt)
                    Conn.Open()
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the supplier address block with one BuscarCampo call per column, each on its own
    ''' connection. For example, calle "A", numero "10", colonia "B", ciudad "C", cp "1000" and a
    ''' phone give the lines "A 10 COL. B", "C,  CP 1000" and the phone. A lookup that returns
    ''' Nothing adds nothing to the text.
    ''' </summary>
    Public Sub ArmaDireccion()
        Dim calle As String = BuscarCampo("Calle", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim numero As String = BuscarCampo("Numero", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim colonia As String = BuscarCampo("Colonia", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim ciudad As String = BuscarCampo("Ciudad", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim cp As String = BuscarCampo("CodPos", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim estado As String = BuscarCampo("Estado", "Proveedores", "RazonSoc", Proveedor.Text)
        Dim telefono1 As String = BuscarCampo("TelUno", "Proveedores", "RazonSoc", Proveedor.Text)
        Direccion.Text = calle + " " + numero + " COL. " + colonia + vbNewLine + ciudad + ",  CP " + cp + vbNewLine + telefono1
        ' Focus then moves on to EnviarA, the next header field.
        EnviarA.Focus()
    End Sub

    Private Sub EnviarA_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnviarA.Validated
        If Not IsDBNull(EnviarA.Text) And EnviarA.Text <> "" Then
            ArmaDireccionEnvio()
        End If
    End Sub

    Private Sub EnviarA_KeyDown(sender As Object, e As KeyEventArgs) Handles EnviarA.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not IsDBNull(EnviarA.Text) And EnviarA.Text <> "" Then
                ArmaDireccionEnvio()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the ship-to block from the Compradores row chosen in EnviarA: company, address,
    ''' "city, cp" and phone on four lines.
    ''' </summary>
    Public Sub ArmaDireccionEnvio()

        Dim mgtr As String = BuscarCampo("Empresa", "Compradores", "Comprador", EnviarA.Text)
        Dim dirempresa As String = BuscarCampo("Direccion", "Compradores", "Comprador", EnviarA.Text)
        Dim ciudad As String = BuscarCampo("Ciudad", "Compradores", "Comprador", EnviarA.Text)
        Dim cp As String = BuscarCampo("Cp", "Compradores", "Comprador", EnviarA.Text)
        Dim telefono1 As String = BuscarCampo("Telefono", "Compradores", "Comprador", EnviarA.Text)
        DireccionEnv.Text = mgtr + vbNewLine + dirempresa + vbNewLine + ciudad + ", " + cp + vbNewLine + telefono1
    End Sub

    Private Sub Codigo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Codigo.Validated
        ' Leaving Codigo or pressing Enter loads the article into the line editor.
        CargaRegistro()
    End Sub
    Private Sub Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Codigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargaRegistro()
        End If
    End Sub
    ''' <summary>
    ''' Fills the line editor from the article whose code is Codigo.Text, and needs an order number
    ''' first. In insert mode the line number is one above what DMaxCriterio returns for this
    ''' IdPedido, so 3 becomes 4; in edit mode the line picked from the grid keeps its number.
    ''' Quantity starts at 1, and the catalog purchase price is kept in PrecioEncontrado so
    ''' btnAddReg can tell whether the user changed it.
    ''' </summary>
    Public Sub CargaRegistro()
        If Not IsDBNull(Codigo.Text) And Codigo.Text <> "" Then
            If IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
                MsgBox("Atención!, No Existe NO. DE ORDEN DE COMPRA, imposible continuar", MsgBoxStyle.Critical, "Mensaje del Sistema")
                Exit Sub
            End If
            If EditRegOCP = False Then Linea.Text = DMaxCriterio("Linea", "PedidosDet", "IdPedido='" & IdReg.Text & "'") + 1
            Descripcion.Text = BuscarCampo("Descripcion", "Articulos", "Codigo", Codigo.Text)
            Cantidad.Text = 1
            Udm.Text = BuscarCampo("Udm", "Articulos", "Codigo", Codigo.Text)
            ' A missing price comes back as Nothing and becomes 0 in the Double field.
            PrecioEncontrado = BuscarCampo("PrecioC", "Articulos", "Codigo", Codigo.Text)
            Precio.Text = PrecioEncontrado.ToString("c2")
            ' Importe is price times quantity; for example, $35.50 times 1 gives $35.50, with CDbl
            ' parsing the currency text just written.
            Importe.Text = FormatCurrency(CDbl(Precio.Text) * CDbl(Cantidad.Text), 2)
            Cantidad.Focus()
            Cantidad.SelectAll()
        End If
    End Sub
    Private Sub Descripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Descripcion.Validated
        ' An empty description skips the lookup on leave, while Enter always calls
        ' CargaRegistroDesc, which checks again itself.
        If Descripcion.Text = "" Then Exit Sub
        CargaRegistroDesc()
    End Sub
    Private Sub Descripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles Descripcion.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargaRegistroDesc()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of CargaRegistro keyed by description: the code is looked up from Descripcion, and
    ''' here the order-number check runs before the empty-description check.
    ''' </summary>
    Public Sub CargaRegistroDesc()
        If IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            MsgBox("Atención!, No Existe NO. DE ORDEN DE COMPRA, imposible continuar", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Exit Sub
        End If
        If Not IsDBNull(Descripcion.Text) And Descripcion.Text <> "" Then
            If EditRegOCP = False Then Linea.Text = DMaxCriterio("Linea", "PedidosDet", "IdPedido='" & IdReg.Text & "'") + 1
            Codigo.Text = BuscarCampo("Codigo", "Articulos", "Descripcion", Descripcion.Text)
            Cantidad.Text = 1
            Udm.Text = BuscarCampo("Udm", "Articulos", "Descripcion", Descripcion.Text)
            PrecioEncontrado = BuscarCampo("PrecioC", "Articulos", "Descripcion", Descripcion.Text)
            Precio.Text = PrecioEncontrado.ToString("c2")
            Importe.Text = FormatCurrency(CDbl(Precio.Text) * CDbl(Cantidad.Text), 2)
            Cantidad.Focus()
            Cantidad.SelectAll()
        End If
    End Sub

    Private Sub Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cantidad.KeyPress
        ' Keys typed into the quantity are filtered by NumConFrac.
        NumConFrac(sender, e)
    End Sub
    Private Sub Cantidad_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cantidad.Validated
        ' Each exit from Cantidad recomputes Importe and moves to Precio, so Enter steps through
        ' the line editor in order.
        CalcularImporte()
        Precio.Focus()
    End Sub
    Private Sub Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Cantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcularImporte()
            Precio.Focus()
        End If
    End Sub

    Private Sub Precio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Precio.KeyPress
        NumConFrac(sender, e)
    End Sub
    Private Sub Precio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Precio.Validated
        ' After Precio, Importe is recomputed and focus moves to btnAddReg.
        CalcularImporte()
        btnAddReg.Focus()
    End Sub
    Private Sub Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles Precio.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcularImporte()
            btnAddReg.Focus()
        End If
    End Sub
    Private Sub Precio_Leave(sender As Object, e As EventArgs) Handles Precio.Leave
        Dim valorNumerico As Decimal
        ' On leaving, default number styles accept thousands separators, so "1,234.5" becomes
        ' 1234.5 and shows as currency with two decimals, "$1,234.50" under a dollar culture.
        If Decimal.TryParse(Precio.Text, valorNumerico) Then
            ' Formatear el valor como moneda
            Precio.Text = valorNumerico.ToString("C2") ' "C2" indica formato de moneda con 2 decimales
        Else
            ' Si no es un valor numérico válido, se establece cero
            Precio.Text = (0D).ToString("C2")
        End If
    End Sub
    Private Sub Precio_Enter(sender As Object, e As EventArgs) Handles Precio.Enter
        Dim valorNumerico As Decimal
        ' On entering, currency formatting is stripped so editing starts from plain digits, for
        ' example "$1,234.50" becomes "1,234.50"; text that does not parse as currency stays as
        ' typed.
        If Decimal.TryParse(Precio.Text, Globalization.NumberStyles.Currency, Nothing, valorNumerico) Then
            ' El valor es una moneda, desformatearlo
            Precio.Text = valorNumerico.ToString("N2") ' "N2" indica formato numérico con 2 decimales
        End If
    End Sub

    ''' <summary>
    ''' Importe is Cantidad times Precio computed in Decimal, and a field that fails to parse counts
    ''' as 0. For example, "2.5" and "$40.00" give "$100.00", while an empty quantity gives "$0.00".
    ''' Precio is parsed with currency style, so it works whether or not Precio_Leave has already
    ''' reformatted it.
    ''' </summary>
    Private Sub CalcularImporte()

        Dim Cantidad_ As Decimal = 0D
        Dim Precio_ As Decimal = 0D
        Dim Importe_ As Decimal
        Decimal.TryParse(Me.Cantidad.Text, Cantidad_)
        Decimal.TryParse(Me.Precio.Text, Globalization.NumberStyles.Currency, Nothing, Precio_)
        Importe_ = Decimal.Multiply(Cantidad_, Precio_)
        Me.Importe.Text = Importe_.ToString("C2")
    End Sub

    ''' <summary>
    ''' Copies the double-clicked row into the line editor and switches to edit mode, so btnAddReg
    ''' updates that IdPedido and Linea instead of inserting. PrecioEncontrado takes the row's saved
    ''' price, so btnAddReg then compares against that price rather than the catalog price. A DBNull
    ''' cell raises and is shown by the catch.
    ''' </summary>
    Private Sub DGVArticulos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVArticulos.CellContentDoubleClick
        Try
            Linea.Text = DGVArticulos.CurrentRow.Cells("Linea").Value
            Codigo.Text = DGVArticulos.CurrentRow.Cells("Codigo").Value
            Descripcion.Text = DGVArticulos.CurrentRow.Cells("Descripcion").Value
            Udm.Text = DGVArticulos.CurrentRow.Cells("UDM").Value
            Cantidad.Text = DGVArticulos.CurrentRow.Cells("Cantidad").Value
            PrecioEncontrado = DGVArticulos.CurrentRow.Cells("Precio").Value
            Precio.Text = FormatCurrency(CDbl(DGVArticulos.CurrentRow.Cells("Precio").Value))
            Importe.Text = FormatCurrency(CDbl(DGVArticulos.CurrentRow.Cells("Importe").Value))
            EditRegOCP = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnDelReg_Click(sender As Object, e As EventArgs) Handles btnDelReg.Click

        ' A line must already be in the editor, normally loaded by double-clicking the grid.
        If Linea.Text Is Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then
            MsgBox("Atención! Cargue una partida para eliminar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        Dim Elimina As MsgBoxResult = MsgBox("Seguro(a) de eliminar la partida actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema")

        If Elimina = MsgBoxResult.Yes Then
            ' The line is matched by NoPedido and Linea.
            Dim sql As String = "DELETE FROM PedidosDet WHERE NoPedido=@NoPedido AND Linea=@Linea"
            Try
                Dim Conn As New SqlClient.SqlConnection(cstring)
                Dim Cmd As New SqlClient.SqlCommand(sql, Conn)
                Conn.Open()
                Cmd.Parameters.AddWithValue("@NoPedido", NoPedido.Text)
                Cmd.Parameters.AddWithValue("@Linea", Linea.Text)
                Cmd.ExecuteNonQuery()
                Conn.Close()
                MsgBox("Atención! Partida eliminada exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
                ' The first reload drops the deleted line from the grid, ReEnumeraLineas renumbers
                ' from that grid, and the second reload shows the new numbers. The editor is then
                ' cleared and totals recomputed through btnSubTotal.
                CargarDGVDatos()
                ReEnumeraLineas()
                CargarDGVDatos()
                LimpiarDet()
                btnSubTotal.PerformClick()
                EditRegOCP = False
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    Public Sub ReEnumeraLineas()
        Dim Linea As Integer = 0
        Dim IdOCP As String = Me.IdReg.Text
        Dim IdDet As String = ""

        For Each row As DataGridViewRow In DGVArticulos.Rows
            Linea += 1
            IdDet = row.Cells("Id").Value
            ActualizaLineadetalle(Linea, IdOCP, IdDet)
        Next
    End Sub

    ''' <summary>
    ''' Updates one detail's Linea, matched on both IdPedido and Id. Errors show only the message
    ''' and are not rethrown, so renumbering moves on to the next row.
    ''' </summary>
    Public Sub ActualizaLineadetalle(ByVal NoLin As Integer, ByVal NoReg As String, ByVal Id As String)

        Try
            Using Conn As New SqlClient.SqlConnection(cstring)
                Dim query As String = "UPDATE PedidosDet SET Linea = @Linea WHERE IdPedido = @IdPedido And Id = @Id"
                Dim Cmd As New SqlClient.SqlCommand(query, Conn)
                Conn.Open()
                Cmd.Parameters.AddWithValue("@Linea", NoLin)
                Cmd.Parameters.AddWithValue("@IdPedido", NoReg)
                Cmd.Parameters.AddWithValue("@Id", Id)
                Cmd.ExecuteNonQuery()
                Conn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the line editor; EditRegOCP is reset separately by the callers.
    ''' </summary>
    Public Sub LimpiarDet()
        Dim ctrl As List(Of Control) = New List(Of Control) From {Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe}
        For Each C As Control In ctrl
            C.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Recomputes the subtotal from the grid and applies the rate already in PrcIva, held as a
    ''' fraction. A subtotal of $1,000.00 with PrcIva "0.16" gives IVA $160.00 and total $1,160.00,
    ''' and an empty PrcIva reads as 0 through Val.
    ''' </summary>
    Private Sub btnSubTotal_Click(sender As Object, e As EventArgs) Handles btnSubTotal.Click
        TotalizaPedido()
        Iva.Text = (CDbl(SubTotal.Text) * Val(PrcIva.Text)).ToString("c2")
        Total.Text = (CDbl(SubTotal.Text) + CDbl(Iva.Text)).ToString("c2")
    End Sub

    Private Sub btnIva0_Click(sender As Object, e As EventArgs) Handles btnIva0.Click
        ' Zero rate: IVA is shown as "0.00" without currency format, and the total copies the
        ' subtotal text.
        TotalizaPedido()
        PrcIva.Text = 0
        Iva.Text = "0.00"
        Total.Text = SubTotal.Text
    End Sub

    Private Sub BtnIva8_Click(sender As Object, e As EventArgs) Handles BtnIva8.Click
        ' The 8% rate is stored in PrcIva so later subtotal recalculations keep it; $250.00 gives
        ' IVA $20.00 and total $270.00.
        TotalizaPedido()
        PrcIva.Text = 0.08
        Dim dbSubTotal As Double = CDbl(SubTotal.Text)
        Dim dbIva As Double = dbSubTotal * 0.08
        Dim dbTotal As Double = dbSubTotal + dbIva

        Me.Iva.Text = dbIva.ToString("c2")
        Me.Total.Text = dbTotal.ToString("c2")
    End Sub

    Private Sub btnIva16_Click(sender As Object, e As EventArgs) Handles btnIva16.Click
        ' Same steps at 16%: $500.00 gives IVA $80.00 and total $580.00, with 0.16 kept in PrcIva.
        TotalizaPedido()
        PrcIva.Text = 0.16
        Dim dbSubTotal As Double = CDbl(SubTotal.Text)
        Dim dbIva As Double = dbSubTotal * 0.16
        Dim dbTotal As Double = dbSubTotal + dbIva

        Me.Iva.Text = dbIva.ToString("c2")
        Me.Total.Text = dbTotal.ToString("c2")
    End Sub

    ''' <summary>
    ''' Sums the Importe cell of every grid row with Val and writes the result as currency text,
    ''' which the tax buttons then parse with CDbl.
    ''' </summary>
    Public Sub TotalizaPedido()
        Dim TotPrecio As Double = 0
        For Each row As DataGridViewRow In DGVArticulos.Rows
            TotPrecio += Val(row.Cells("Importe").Value)
        Next
        SubTotal.Text = TotPrecio.ToString("C2")
    End Sub

    Private Sub btnAddReg_Click(sender As Object, e As EventArgs) Handles btnAddReg.Click
        ' Every field of the line editor is required, and the Tag of the first empty control names
        ' it in the message.
        Dim ctrl As List(Of Control) = New List(Of Control) From {Codigo, Descripcion, Udm, Cantidad, Precio, Importe}
        For Each C As Control In ctrl
            If C.Text Is Nothing Or IsDBNull(C.Text) Or C.Text = "" Then
                MsgBox("Atención! El campo " & C.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next
        Dim sql As String = ""
        ' EditRegOCP chooses between inserting a new line and updating the IdPedido and Linea row
        ' picked from the grid.
        If EditRegOCP = False Then
            sql = "INSERT INTO PedidosDet (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir) VALUES (@IdPedido, @NoPedido, @Linea, @Codigo, @Descripcion, @Udm, @Cantidad, @Precio, @Importe, @PorRecibir)"
        ElseIf EditRegOCP = True Then
            sql = "UPDATE PedidosDet SET IdPedido=@IdPedido, NoPedido=@NoPedido, Linea=@Linea, Codigo=@Codigo, Descripcion=@Descripcion, Udm=@Udm, Cantidad=@Cantidad, Precio=@Precio, Importe=@Importe, PorRecibir=@PorRecibir WHERE IdPedido =@IdPedido AND Linea=@Linea"
        End If

        Try
            Dim Conn As New SqlClient.SqlConnection(cstring)
            Dim Cmd As New SqlClient.SqlCommand(sql, Conn)
            Conn.Open()
            Cmd.Parameters.AddWithValue("@IdPedido", IdReg.Text)
            Cmd.Parameters.AddWithValue("@NoPedido", NoPedido.Text)
            Cmd.Parameters.AddWithValue("@Linea", Linea.Text)
            Cmd.Parameters.AddWithValue("@Codigo", Codigo.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            Cmd.Parameters.AddWithValue("@Udm", Udm.Text)
            Cmd.Parameters.AddWithValue("@Cantidad", CDbl(Cantidad.Text))
            Cmd.Parameters.AddWithValue("@Precio", CDbl(Precio.Text))
            Cmd.Parameters.AddWithValue("@Importe", CDbl(Importe.Text))
            ' PorRecibir starts equal to the ordered quantity.
            Cmd.Parameters.AddWithValue("@PorRecibir", CDbl(Cantidad.Text))
            Cmd.ExecuteNonQuery()
            Conn.Close()
            ' Reload the grid, return to insert mode and total the lines.
            CargarDGVDatos()
            EditRegOCP = False
            TotalizaPedido()
            MsgBox("Atención! Partida agregada exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' When the entered price differs from PrecioEncontrado, the article's stored prices are
        ' rewritten. If the purchase and sale units match, both prices become the entered one.
        ' Otherwise the sale price is the entered price divided by PiezasXuni rounded by CInt, so
        ' 120 over 12 pieces gives 10.
        If PrecioEncontrado <> CDbl(Precio.Text) Then
            Dim udmc As String = BuscarCampo("UDM", "Articulos", "Codigo", Codigo.Text)
            Dim udmv As String = BuscarCampo("UDMVta", "Articulos", "Codigo", Codigo.Text)
            Dim piezas As Double = BuscarCampo("PiezasXuni", "Articulos", "Codigo", Codigo.Text)

            If udmc = udmv Then
                ActualizaPreciosArticulo(CDbl(Precio.Text), CDbl(Precio.Text), Codigo.Text)
            Else
                Dim PrecioV As Double = CDbl(Precio.Text) / CInt(piezas)
                ActualizaPreciosArticulo(PrecioV, CDbl(Precio.Text), Codigo.Text)
            End If
        End If

        ' Clearing the editor and clicking btnSubTotal refresh IVA and total at the current rate.
        LimpiarDet()
        btnSubTotal.PerformClick()
    End Sub

    Private Sub btnCompradores_Click(sender As Object, e As EventArgs) Handles btnCompradores.Click
        ' The buyers catalog is given its table name, the EnviarA combo and a title before it is
        ' shown modally.
        frmCompradores.tblname("Compradores")
        frmCompradores.CargarDGV1()
        frmCompradores.cboSet(EnviarA)
        frmCompradores.setTitulo("Catálogo de Compradores")
        frmCompradores.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads two columns, aliased c1 and c2, from a table into a combo. Display and value both use
    ''' c2, SelectedIndex -1 leaves nothing selected, and drop opens the list at once.
    ''' </summary>
    Public Sub LLenarComboLocal(cb As ComboBox, tblname As String, Campo1 As String, campo2 As String, drop As Boolean)
        Dim cmd As New SqlClient.SqlCommand
        Dim Ds As New DataSet
        Dim s As String
        Dim Conn As New SqlClient.SqlConnection(cstring)
        Conn.Open()
        ' Column and table names are joined into the SQL text as given.
        s = "SELECT " & Campo1 & " as c1, " & campo2 & " as c2  FROM " & tblname
        cmd = New SqlClient.SqlCommand
        cmd.CommandText = s
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(Ds)
        Conn.Close()
        cb.DataSource = Ds.Tables(0)
        cb.DisplayMember = "c2"
        cb.ValueMember = "c2"
        cb.SelectedIndex = -1
        cb.DroppedDown = drop
    End Sub

    Private Sub btnCatMetodo_Click(sender As Object, e As EventArgs) Handles btnCatMetodo.Click
        AbrirCatalogoUniversal("CatMetodoEnv", "Método de Envío", "Orden de Compra", MetodoEnv, "Concepto")
    End Sub

    ''' <summary>
    ''' Sets VarNombreForm, then passes the shared catalog form its table, target combo, title and
    ''' field to fill, and shows it modally.
    ''' </summary>
    Public Sub AbrirCatalogoUniversal(Tabla As String, Titulo As String, NombreForm As String, Combo As ComboBox, CampoFill As String)
        VarNombreForm = NombreForm
        FrmCatUniversalResponsive.tblname(Tabla)
        FrmCatUniversalResponsive.CargarDGV1()
        FrmCatUniversalResponsive.cboSet(Combo)
        FrmCatUniversalResponsive.setTitulo(Titulo)
        FrmCatUniversalResponsive.CampoALlenar(CampoFill)
        FrmCatUniversalResponsive.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds the order PDF through an invisible report form, collects the supplier's two mail
    ''' addresses and prefills the mail form. If the mail form reports success through
    ''' VarEmailEstatus, the order is marked ENVIADO MAIL in the database and on screen.
    ''' </summary>
    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click

        If NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            MsgBox("Atención! No existe Orden de Compra cargada para enviar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        VarNombreForm = "Orden de Compra"
        varTipoReporte = "ORDEN DE COMPRA"
        NoOCP = CInt(NoPedido.Text)
        VarNombreProv = Proveedor.Text
        Dim frmrep As New FrmRepUniVCom()
        frmrep.lblEncabezado.Text = "Reporte: " & "Orden de Compra"
        frmrep.Text = "Reporte: " & "Orden de Compra"
        ' The report form is shown and hidden so it is loaded before CreaPDFOC runs, then closed.
        frmrep.Show()
        frmrep.Hide()
        frmrep.CreaPDFOC()
        frmrep.Close()

        Dim Buzon1 As String = BuscarCampo("email1", "proveedores", "razonsoc", Proveedor.Text)
        Dim Buzon2 As String = BuscarCampo("email2", "proveedores", "razonsoc", Proveedor.Text)

        ' Recipients are email1 alone, email2 alone, or both joined as "A, B". A missing value
        ' comes back as Nothing, which compares equal to "" and is skipped.
        BuzonCompleto = ""
        If Buzon1 <> "" Then
            BuzonCompleto = Buzon1
        End If
        If Buzon2 <> "" Then
            BuzonCompleto = If(Buzon1 = "", Buzon2, Buzon1 + ", " + Buzon2)
        End If

        ' The mail form is shown and hidden so it is loaded before its fields are cleared and
        ' filled.
        frmMail.Show()
        frmMail.Hide()
        frmMail.Para.Text = ""
        frmMail.Asunto.Text = ""
        frmMail.Adjunto1.Text = ""
        frmMail.Mensaje.Text = ""
        frmMail.Para.Text = BuzonCompleto
        ' The first word of the supplier name is appended to the order number in both the subject
        ' and the attachment name; order 251 for "ALFA SA" gives "251ALFA".
        Dim SeparaProv = Proveedor.Text.Split(" "c)
        frmMail.Asunto.Text = "Orden de Compra No.: " & NoPedido.Text & SeparaProv(0) & " - de GARVETOR"
        frmMail.Adjunto1.Text = "C:\GARVETOR-SFT\PDFs\OrdenC-" & NoPedido.Text & SeparaProv(0) & ".pdf"
        Dim Mensaje As String = "Buen dia estimado proveedor, adjunto al presente Orden de Compra. " + vbNewLine + vbNewLine + vbNewLine + "Depto. de Compras" + vbNewLine + "EMPRESA EJEMPLO S.A." & vbNewLine & "Tel oficina: 555 000 0000" & (vbNewLine + vbNewLine) & "PD. Por favor responda este correo a la cuenta de: compras@empresa.example, si no puede ver este documento adjunto favor de bajar el Acrobat Reader"
        frmMail.Mensaje.Text = Mensaje
        ' Reset before the dialog, so only a success reported during this dialog changes the
        ' status.
        VarEmailEstatus = False
        frmMail.ShowDialog()
        If VarEmailEstatus = True Then
            ' CInt keeps the order number numeric inside the update text.
            QryInsUpDel("UPDATE Pedidos SET Estatus ='ENVIADO MAIL' WHERE NoPedido=" & CInt(NoPedido.Text) & "")
            Estatus.Text = "ENVIADO MAIL"
        End If
    End Sub

    ''' <summary>
    ''' Each double-click moves the status one step around the cycle ABIERTA, ENVIADO MAIL,
    ''' RECEPCIONADA, RECEPCIONADA PARCIAL, CANCELADA and back to ABIERTA, and writes it to Pedidos
    ''' at once by NoPedido. Any other text is written back unchanged. Button and lock states are
    ''' not refreshed until the order is loaded again.
    ''' </summary>
    Private Sub LblEstatus_DoubleClick(sender As Object, e As EventArgs) Handles LblEstatus.DoubleClick
        If Estatus.Text = "ABIERTA" Then
            Estatus.Text = "ENVIADO MAIL"
        ElseIf Estatus.Text = "ENVIADO MAIL" Then
            Estatus.Text = "RECEPCIONADA"
        ElseIf Estatus.Text = "RECEPCIONADA" Then
            Estatus.Text = "RECEPCIONADA PARCIAL"
        ElseIf Estatus.Text = "RECEPCIONADA PARCIAL" Then
            Estatus.Text = "CANCELADA"
        ElseIf Estatus.Text = "CANCELADA" Then
            Estatus.Text = "ABIERTA"
        End If
        QryInsUpDel("UPDATE Pedidos SET Estatus ='" & Estatus.Text & "' WHERE NoPedido=" & NoPedido.Text & "")
    End Sub

    Private Sub CboBusOC_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusOC.KeyDown
        ' Enter loads the order whose number is the text before the first hyphen, so "251-ALFA SA"
        ' loads 251; a non-numeric prefix does nothing.
        If e.KeyCode = Keys.Enter Then
            If Not IsNumeric(CboBusOC.Text.Split("-"c)(0)) Then Exit Sub
            Dim myArray As String() = CboBusOC.Text.Split("-"c)
            Dim VarNumReq As String = CInt(myArray(0))
            CargaForm(VarNumReq)
        End If
    End Sub

    Private Sub CboBusOC_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusOC.SelectionChangeCommitted
        ' Picking from the list uses the same split on the "number-provider" items filled by
        ' TwoColCombo.
        Dim myArray As String() = CboBusOC.Text.Split("-"c)
        Dim VarNumReq As String = CInt(myArray(0))
        CargaForm(VarNumReq)
    End Sub

    ''' <summary>
    ''' Loads an order by NoPedido behind the access check, with the same field mapping and
    ''' status-based locking as ActualizarForm. It also reads IdReg from the row, so line operations
    ''' target that order.
    ''' </summary>
    Public Sub CargaForm(VarNumPedido As Integer)

        If PassReg = False Then
            VarOpcion = "Orden de Compra"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            Dim Conn As New SqlClient.SqlConnection(cstring)
            ' VarNumPedido is an Integer, so only a number is joined into the SQL text.
            Dim Sql As String = "Select * from Pedidos where NoPedido=" & VarNumPedido
            Try
                Dim Cmd As New SqlClient.SqlCommand(Sql, Conn)
                Conn.Open()
                Dim Dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
                If Dr.HasRows Then
                    Dr.Read()
                    ' IdReg is set before CargarDGVDatos runs, because that method filters the
                    ' lines by it.
                    IdReg.Text = Dr("IdReg")
                    NoPedido.Text = Dr("NoPedido")
                    NoReq.Text = Dr("NoReq")
                    Capturo.Text = Dr("Capturo")
                    Estatus.Text = Dr("Estatus")
                    Fecha.Value = Dr("Fecha")
                    FechaEnt.Value = Dr("FechaEnt")
                    Proveedor.Text = Dr("Proveedor")
                    EnviarA.Text = Dr("EnviarA")
                    Direccion.Text = Dr("Direccion")
                    DireccionEnv.Text = Dr("DireccionEnv")
                    Atencion.Text = Dr("Atencion")
                    MetodoEnv.Text = Dr("MetodoEnv")
                    Obs.Text = Dr("Obs")
                    Moneda.Text = Dr("Moneda")
                    SubTotal.Text = FormatCurrency(Dr("SubTotal"), 2)
                    Iva.Text = FormatCurrency(Dr("Iva"), 2)
                    Total.Text = FormatCurrency(Dr("Total"), 2)
                    PrcIva.Text = Dr("PrcIva")
                    Notas.Text = Dr("Notas")
                    CargarDGVDatos()

                    If Estatus.Text = "ABIERTA" Or Estatus.Text = "ENVIADO MAIL" Then
                        btnGrabar.Enabled = True

                        btnAddReg.Enabled = True
                        btnDelReg.Enabled = True
                        Codigo.Enabled = True

                        btnCancelar.Enabled = True
                        btnImprimir.Enabled = True

                        btnReqs.Enabled = True
                        btnMailReq.Enabled = True

                        BloquearOC(False)
                    ElseIf Estatus.Text = "RECEPCIONADA" Or Estatus.Text = "RECEPCIONADA PARCIAL" Or Estatus.Text = "CANCELADA" Then
                        btnGrabar.Enabled = False

                        btnAddReg.Enabled = False
                        btnDelReg.Enabled = False
                        Codigo.Enabled = False

                        btnCancelar.Enabled = False
                        btnImprimir.Enabled = True

                        btnReqs.Enabled = False
                        btnMailReq.Enabled = False

                        BloquearOC(True)
                    End If
                End If
                Dr.Close()
                Cmd.Dispose()
                Conn.Close()
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub btnReqs_Click(sender As Object, e As EventArgs) Handles btnReqs.Click
        ' The supplier, order number and IdReg are passed through shared variables to the
        ' authorized-requisitions dialog, which is shown modally.
        VarNombreProv = Proveedor.Text
        NoOCP = CInt(NoPedido.Text)
        VarID = CInt(IdReg.Text)
        FrmReqsAutorizadas.ShowDialog()

    End Sub

    ''' <summary>
    ''' Notifies requisitioners. It collects the non-empty Email cells of the grid rows, removes
    ''' blanks and duplicates, and prefills the internal notice form with them, a fixed subject and
    ''' a message naming NoReq and the order number.
    ''' </summary>
    Private Sub btnMailReq_Click(sender As Object, e As EventArgs) Handles btnMailReq.Click

        '----------------REQUISITORES PARA ENVIO DE MAIL------------------------------------
        Dim EmailReq As String = "SN"
        If NoPedido.Text Is Nothing Or IsDBNull(NoPedido.Text) Or NoPedido.Text = "" Then
            MsgBox("Atención! No existe Orden de Compra cargada para enviar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        ' Until an address is found EmailReq holds the marker "SN"; the first address replaces it
        ' and each later one is appended after ", ".
        For Each row As DataGridViewRow In DGVArticulos.Rows
            If row.IsNewRow = False Then
                Dim cellValue As Object = row.Cells("Email").Value
                If cellValue IsNot Nothing AndAlso Not IsDBNull(cellValue) AndAlso cellValue.ToString().Trim() <> "" Then
                    If EmailReq = "SN" Then
                        EmailReq = row.Cells("Email").Value
                    Else
                        EmailReq = EmailReq & ", " & row.Cells("Email").Value
                    End If
                End If

            End If
        Next

        ' 1) Dividir por coma y limpiar espacios alrededor de cada elemento
        ' 2) Quitar cadenas vacías
        ' 3) Eliminar duplicados usando Distinct()
        Dim listaCorreos As List(Of String) = EmailReq.Split(","c).
                                          Select(Function(x) x.Trim()).
                                          Where(Function(x) x <> "").
                                          Distinct().
                                          ToList()

        ' Volver a unir la lista sin repetidos (separados por ", ")
        Dim correosSinRepetidos As String = String.Join(", ", listaCorreos)

        ' With cells "A", "B" and "A", the trimmed distinct list joins back to "A, B".
        BuzonCompleto = correosSinRepetidos
        '----------------FIN REQUISITORES PARA ENVIO DE MAIL-------------------------------
        VarNombreForm = "Orden de Compra"
        ' The notice form is shown and hidden so it is loaded before its fields are filled; then
        ' it is shown modally.
        FrmMailAviso.Show()
        FrmMailAviso.Hide()

        FrmMailAviso.Para.Text = ""
        FrmMailAviso.Asunto.Text = ""
        FrmMailAviso.Mensaje.Text = ""

        FrmMailAviso.Para.Text = BuzonCompleto

        FrmMailAviso.Asunto.Text = "Correspondencia Interna - Notificación de Compra Realizada"

        Dim Mensaje As String = "Buen dia, " & "se han ordenado las requisicones: " + NoReq.Text + ", de las cuales usted es uno de los solicitantes en la Orden de Compra No. " + NoPedido.Text + ". Revise por favor su Orden si desea saber los detalles de su compra." + vbNewLine + vbNewLine + vbNewLine + "Mensajeria interna." + vbNewLine + "GARVETOR-ERP Ver. 1.0" & (vbNewLine + vbNewLine) & "PD. Por favor NO RESPONDA a este correo, solo es de carácter informativo."


        FrmMailAviso.Mensaje.Text = Mensaje

        FrmMailAviso.ShowDialog()

    End Sub

    Private Sub btnHistorial_Click(sender As Object, e As EventArgs) Handles btnHistorial.Click
        ' The history form opens non-modally, so this form stays usable.
        FrmPedidosHisto.Show()
    End Sub
End Class
