' Saves and deletes requisitions and edits their line items (partidas), using a header table Req
' and a detail table ReqDet in SQL Server. Saving and deleting a header share one password gate
' through PassReg and VarClaveOK. A line item is filled by looking up Codigo or Descripcion in
' Articulos. Cantidad and Precio then recompute Importe, and btnAdd inserts or updates the row
' depending on EditRegReq. After each line change the grid is reloaded, the total is recomputed
' from the grid and the line fields are cleared. Deleting a line also renumbers the remaining
' lines from the grid order.
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class FrmRequisicion
    Inherits Form

    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click
        Dim control As Control

        ' The loop stops at the first empty header control, names it by its Tag and gives it
        ' focus. Nothing is written until every listed control has text.
        For Each control In New Control() {Fecha, Proveedor, Solicitante, Depto, TipoReq, CargoA, POCliente, Prioridad, Moneda, Total, Estatus}

            If control.Text Is Nothing Or IsDBNull(control.Text) Or control.Text = "" Then
                MsgBox("Atención! El campo " & control.Tag & " es obligatorio.", vbInformation, "Mensaje del sistema")
                control.Focus()

                Exit Sub
            End If
        Next

        ' Counts the ReqDet rows whose IdReq equals Id.Text. A blank or non-numeric Id gives the
        ' criterion IdReq=NULL, and the save is refused when the count comes back 0.
        If CInt(DCount("Linea", "ReqDet", CriterioNumerico("IdReq", Id.Text))) = 0 Then
            MsgBox("Atención! Capture Partidas en esta Requisición para poder guardar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' The access dialog is shown only while PassReg is False. Its result is read afterwards
        ' from VarClaveOK, which this method does not set on that path. Once the check passes,
        ' PassReg stays True, so later saves and deletes on this form skip the dialog.
        If PassReg = False Then
            VarOpcion = "Requisiciones"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            Dim SqlUpdate As String
            ' @NoReq is both the key in WHERE and a SET value, so this statement never changes the
            ' requisition number; it rewrites the row with that number. Capturo is overwritten
            ' with the current user on every save.
            SqlUpdate = "UPDATE Req SET Capturo=@Capturo, NoReq=@NoReq, Estatus=@Estatus, Fecha=@Fecha, Proveedor=@Proveedor, Solicitante=@Solicitante, Depto=@Depto, 
            TipoReq=@TipoReq, CargoA=@CargoA, POCliente=@POCliente, Prioridad=@Prioridad, NoOC=@NoOC, FechaOC=@FechaOC, EstatusOC=@EstatusOC, NoRecep=@NoRecep, FechaRecep=@FechaRecep, 
            DiasTrans=@DiasTrans, Moneda=@Moneda, Total=@Total, Notas=@Notas, NombrePre=@NombrePre, CboPre=@CboPre, MotivoPre=@MotivoPre, NombreAut=@NombreAut, CboAut=@CboAut,
            MotivoAut=@MotivoAut WHERE NoReq=@NoReq"

            Try
                Using conn As New SqlConnection(cstring)
                    Dim cmd As New SqlCommand(SqlUpdate, conn)

                    conn.Open()

                    cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                    ' CInt here and CDbl for Total throw on text they cannot convert. The
                    ' exception ends in the Catch, which shows the full exception text, and
                    ' nothing is saved.
                    cmd.Parameters.AddWithValue("@NoReq", CInt(NoReq.Text))
                    cmd.Parameters.AddWithValue("@Estatus", Estatus.Text)
                    ' Only Fecha is passed as a DateTime through Value. FechaOC and FechaRecep are
                    ' sent as raw text, so the server converts those strings.
                    cmd.Parameters.AddWithValue("@Fecha", Fecha.Value)
                    cmd.Parameters.AddWithValue("@Proveedor", Proveedor.Text)
                    cmd.Parameters.AddWithValue("@Solicitante", Solicitante.Text)
                    cmd.Parameters.AddWithValue("@Depto", Depto.Text)
                    cmd.Parameters.AddWithValue("@TipoReq", TipoReq.Text)
                    cmd.Parameters.AddWithValue("@CargoA", CargoA.Text)
                    cmd.Parameters.AddWithValue("@POCliente", POCliente.Text)
                    cmd.Parameters.AddWithValue("@Prioridad", Prioridad.Text)
                    cmd.Parameters.AddWithValue("@NoOC", NoOC.Text)
                    cmd.Parameters.AddWithValue("@FechaOC", FechaOC.Text)
                    cmd.Parameters.AddWithValue("@EstatusOC", EstatusOC.Text)
                    cmd.Parameters.AddWithValue("@NoRecep", NoRecep.Text)
                    cmd.Parameters.AddWithValue("@FechaRecep", FechaRecep.Text)
                    cmd.Parameters.AddWithValue("@DiasTrans", DiasTrans.Text)
                    cmd.Parameters.AddWithValue("@Moneda", Moneda.Text)
                    cmd.Parameters.AddWithValue("@Total", CDbl(Total.Text))
                    cmd.Parameters.AddWithValue("@Notas", Notas.Text)
                    cmd.Parameters.AddWithValue("@NombrePre", NombrePre.Text)
                    cmd.Parameters.AddWithValue("@CboPre", CboPre.Text)
                    cmd.Parameters.AddWithValue("@MotivoPre", MotivoPre.Text)
                    cmd.Parameters.AddWithValue("@NombreAut", NombreAut.Text)
                    cmd.Parameters.AddWithValue("@CboAut", CboAut.Text)
                    cmd.Parameters.AddWithValue("@MotivoAut", MotivoAut.Text)

                    cmd.ExecuteNonQuery()
                    conn.Close()
                End Using
                ' These steps run only after ExecuteNonQuery returns. They clear the save flag,
                ' enable printing and duplicating, and reload the search combo.
                save = False

                btnImprimir.Enabled = True
                BtnDuplicar.Enabled = True
                TwoColCombo(CboBusReq, "Req", "NoReq", "CONCAT(NoReq, '-',Proveedor) AS DisplayText")

                MsgBox("Atención! Registro guardado exitosamente.", vbInformation, "Mensaje del Sistema")

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Loads the ReqDet rows for NoReq.Text, ordered by Linea, into DGVDatos through
    ''' BindingSource1. FormatoFilas addresses the columns by position in this SELECT list.
    ''' TotalizaReq and ReEnumeraLineas read the cells by the names Importe and Id, so the list and
    ''' those methods must change together.
    ''' </summary>
    Public Sub CargarDGVDatos()
        Dim selQuery As String

        selQuery = "SELECT Id, Linea, Codigo, Descripcion, UDM, Cantidad, Precio, Importe, Prioridad, TipoMov from ReqDet WHERE NoReq=@NoReq order by Linea ASC"
        Dim cn As New SqlConnection(cstring)

        Try
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandText = selQuery
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@NoReq", NoReq.Text)

            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet()
            da.Fill(ds)
            ' Detaching the grid before rebinding makes it rebuild its columns from the new view,
            ' which FormatoFilas then formats.
            DGVDatos.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            DGVDatos.DataSource = BindingSource1

            FormatoFilas()

            cn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Indexes 0 to 9 follow the SELECT order in CargarDGVDatos. The Id column is hidden but kept,
    ''' because ReEnumeraLineas reads it. The C2 format only changes how Precio and Importe are
    ''' shown; the bound values stay numeric.
    ''' </summary>
    Public Sub FormatoFilas()
        With DGVDatos
            .Columns(0).HeaderText = "Id."
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Lin."
            .Columns(1).Width = 35
            .Columns(2).HeaderText = "Código"
            .Columns(2).Width = 165
            .Columns(3).HeaderText = "Descripción"
            .Columns(3).Width = 460
            .Columns(4).HeaderText = "U. de M."
            .Columns(4).Width = 75
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).HeaderText = "Cant."
            .Columns(5).Width = 60
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).HeaderText = "Precio"
            .Columns(6).DefaultCellStyle.Format = "C2"
            .Columns(6).Width = 100
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).HeaderText = "Total"
            .Columns(7).DefaultCellStyle.Format = "C2"
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).Width = 100
            .Columns(8).HeaderText = "Prioridad"
            .Columns(8).Width = 85
            .Columns(9).HeaderText = "Tipo Mov."
            .Columns(9).Width = 80
        End With
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        Dim DescBitacora As String
        ' The log text is built before any check so it holds the values that LimpiarCampos clears
        ' after a successful delete.
        DescBitacora = "No. de Reg.: " & Id.Text & " No. REQ: " & NoReq.Text &
                      " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Proveedor: " & Proveedor.Text

        If NoReq.Text Is Nothing Or IsDBNull(NoReq.Text) Or NoReq.Text = "" Then
            MsgBox("Atención! Cargue un registro para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        Else

            ' Only an exact, case-sensitive PENDIENTE status allows deletion.
            If Estatus.Text <> "PENDIENTE" Then
                MsgBox("Atención! Esta Requisición no puede ser eliminada.", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If

            If PassReg = False Then
                VarOpcion = "Requisiciones"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                PassReg = True
                If MsgBox("Atención! Esta seguro de elimiar esta Requisición?", vbYesNo, "Mensaje del Sistema") = vbYes Then

                    Dim SqlDelete As String
                    SqlDelete = "DELETE FROM Req WHERE NoReq=@NoReq"

                    ' Detail rows are deleted before the header, each with its own command on the
                    ' same open connection.
                    Dim SqlDeleteDet As String
                    SqlDeleteDet = "DELETE FROM ReqDet WHERE NoReq=@NoReq"

                    Try
                        Using conn As New SqlConnection(cstring)
                            conn.Open()
                            Using cmddet As New SqlCommand(SqlDeleteDet, conn)
                                cmddet.Parameters.AddWithValue("NoReq", NoReq.Text)
                                cmddet.ExecuteNonQuery()
                            End Using

                            Using cmd As New SqlCommand(SqlDelete, conn)
                                cmd.Parameters.AddWithValue("NoReq", NoReq.Text)
                                cmd.ExecuteNonQuery()
                            End Using
                        End Using

                        ' The audit entry and the form reset run only when both deletes finished
                        ' without an exception.
                        CreaBitacora(varUsuarioAcceso, "Requisiciones", "Eliminar Req.", DescBitacora)

                        Capturo.Text = ""
                        LimpiarCampos(Me)

                        ' Clearing DataSource, columns and rows leaves the grid empty with no
                        ' column layout. The next CargarDGVDatos rebuilds it.
                        DGVDatos.DataSource = Nothing
                        DGVDatos.Columns.Clear()
                        DGVDatos.Rows.Clear()

                        BtnNuevo.Enabled = True
                        BtnEliminar.Enabled = False
                        btnImprimir.Enabled = False
                        BtnDuplicar.Enabled = False
                        BloquearOC(True)
                        save = False

                        TwoColCombo(CboBusReq, "Req", "NoReq", "CONCAT(NoReq, '-',Proveedor) AS DisplayText")

                        MsgBox("Atención! Requisición eliminada con éxito.", vbInformation, "Mensaje del Sistema")

                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If

            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If

        End If

    End Sub

    'Catalogo de Solicitantes
    Private Sub btnCatSoli_Click(sender As Object, e As EventArgs) Handles btnCatSoli.Click
        ' Opens the Departamentos catalog so that the chosen Nombre fills Solicitante.
        AbrirCatalogoUniversal("Departamentos", "Departamentos", "Requisiciones", Solicitante, "Nombre")
    End Sub

    'Catalogo de Mótivos de Rechazo
    Private Sub BtnCatMotivos_Click(sender As Object, e As EventArgs) Handles BtnCatMotivos.Click
        ' After the catalog closes, MotivoAut is refilled from CatRechazos and left with no
        ' selection, so an entry added in the catalog also appears in the second motive combo.
        AbrirCatalogoUniversal("CatRechazos", "Mótivos de Rechazo", "Requisiciones", MotivoPre, "Concepto")
        LlenarCombo(MotivoAut, "CatRechazos", "Concepto", "Concepto")
        MotivoAut.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Configures the form's default FrmCatUniversalResponsive instance in a fixed order: table,
    ''' grid load, target combo, title and field. It then shows the form modally, with VarNombreForm
    ''' set beforehand. Afterwards Solicitante is reloaded from Departamentos whichever table was
    ''' opened.
    ''' </summary>
    Public Sub AbrirCatalogoUniversal(Tabla As String, Titulo As String, NombreForm As String, Combo As ComboBox, CampoFill As String)
        VarNombreForm = NombreForm
        FrmCatUniversalResponsive.tblname(Tabla)
        FrmCatUniversalResponsive.CargarDGV1()
        FrmCatUniversalResponsive.cboSet(Combo)
        FrmCatUniversalResponsive.setTitulo(Titulo)
        FrmCatUniversalResponsive.CampoALlenar(CampoFill)
        FrmCatUniversalResponsive.ShowDialog()
        TwoColCombo(Solicitante, "Departamentos", "Nombre", "CONCAT(Nombre, '-',Departamento) AS DisplayText")
    End Sub

    Public Sub LLenarComboLocal(cb As ComboBox, tblname As String, Campo1 As String, campo2 As String, drop As Boolean)
        Dim selQuery As String
        Using cn As New SqlConnection(cstring)
            cn.Open()

            ' Column and table names are joined into the SQL text, so callers must pass
            ' identifiers, not user-typed text.
            selQuery = "SELECT " & Campo1 & " as c1, " & campo2 & " as c2  FROM " & tblname
            Dim cmd As New SqlCommand
            cmd.CommandText = selQuery
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn

            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet()
            da.Fill(ds)
            cn.Close()

            cb.DataSource = ds.Tables(0)
            ' Both members point to c2, so the c1 column is fetched but plays no part in the
            ' combo. SelectedIndex -1 leaves nothing chosen, and drop decides whether the list
            ' opens.
            cb.DisplayMember = "c2"
            cb.ValueMember = "c2"
            cb.SelectedIndex = -1
            cb.DroppedDown = drop
        End Using
    End Sub

    Private Sub Codigo_Validated(sender As Object, e As EventArgs) Handles Codigo.Validated
        CargarNP()
    End Sub

    Private Sub Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Codigo.KeyDown
        ' Enter runs the lookup and moves focus to Cantidad. Leaving Codigo then raises Validated,
        ' which runs CargarNP a second time with the same result.
        If e.KeyCode = Keys.Enter Then CargarNP()
    End Sub

    Public Sub CargarNP()
        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
            Exit Sub
        End If

        ' A new line number is the current highest Linea plus one; a line being edited keeps its
        ' number. Every run overwrites quantity and price with fresh values.
        If EditRegReq = False Then Linea.Text = DMaxCriterio("Linea", "ReqDet", CriterioNumerico("NoReq", NoReq.Text)) + 1
        ' Each of the three lookups doubles single quotes so the code stays inside the SQL
        ' literal; for example O'RING becomes 'O''RING'.
        Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
        ' Cantidad is reset to 1 on every lookup, so the first Importe equals the price; a price
        ' of 12.5 shows as $12.50 in a dollar culture.
        Cantidad.Text = 1
        Precio.Text = FormatCurrency(DLookup("PrecioC", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'"), 2)
        Udm.Text = DLookup("UDM", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
        Importe.Text = FormatCurrency(Precio.Text * Cantidad.Text, 2)

        ' The line priority starts as the header priority, and the user can change it before
        ' adding the line.
        PrioridadLin.Text = Prioridad.Text

        Cantidad.Focus()
        Cantidad.SelectAll()

    End Sub

    Private Sub Descripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles Descripcion.KeyDown
        If e.KeyCode = Keys.Enter Then CargarDES()
    End Sub

    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        CargarDES()
    End Sub

    ''' <summary>
    ''' Mirrors CargarNP, but keyed by Descripcion, and fills Codigo from the article found.
    ''' </summary>
    Public Sub CargarDES()
        If Descripcion.Text Is Nothing Or IsDBNull(Descripcion.Text) Or Descripcion.Text = "" Then
            Exit Sub
        End If

        If EditRegReq = False Then Linea.Text = DMaxCriterio("Linea", "ReqDet", CriterioNumerico("NoReq", NoReq.Text)) + 1
        Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
        Cantidad.Text = 1
        Precio.Text = FormatCurrency(DLookup("PrecioC", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'"), 2)
        Udm.Text = DLookup("UDM", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
        Importe.Text = FormatCurrency(Precio.Text * Cantidad.Text, 2)

        PrioridadLin.Text = Prioridad.Text

        Cantidad.Focus()
        Cantidad.SelectAll()

    End Sub

    Private Sub Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cantidad.KeyPress
        NumConFrac(sender, e)
    End Sub

    Private Sub Cantidad_Validated(sender As Object, e As EventArgs) Handles Cantidad.Validated
        ' Validated and Enter both recompute Importe and move focus in the order Cantidad, Precio,
        ' btnAdd.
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

    Private Sub Precio_Validated(sender As Object, e As EventArgs) Handles Precio.Validated
        CalcularImporte()
        btnAdd.Focus()
    End Sub

    Private Sub Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles Precio.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcularImporte()
            btnAdd.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Leave runs before Validated. The text is back in C2 form when CalcularImporte parses it,
    ''' which is why that method parses with NumberStyles.Currency. Text that does not parse becomes
    ''' zero in currency form.
    ''' </summary>
    Private Sub Precio_Leave(sender As Object, e As EventArgs) Handles Precio.Leave

        Dim valPrecio As Decimal
        If Decimal.TryParse(Precio.Text, valPrecio) Then
            Precio.Text = valPrecio.ToString("C2")
        Else
            Precio.Text = 0D.ToString("C2")
        End If
    End Sub

    Private Sub Precio_Enter(sender As Object, e As EventArgs) Handles Precio.Enter
        Dim valPrecio As Decimal
        ' Removes the currency format while the user edits; for example $1,234.50 becomes
        ' 1,234.50, which Leave turns back into $1,234.50. Passing Nothing as the provider means
        ' the current culture.
        If Decimal.TryParse(Precio.Text, NumberStyles.Currency, Nothing, valPrecio) Then
            Precio.Text = valPrecio.ToString("N2")
        End If

    End Sub

    ''' <summary>
    ''' A failed parse leaves 0, so invalid input shows $0.00 instead of raising an error. For
    ''' example, 3 times $12.50 gives $37.50.
    ''' </summary>
    Private Sub CalcularImporte()
        Dim valCantidad As Decimal = 0
        Dim valPrecio As Decimal = 0
        Dim valImporte As Decimal

        Decimal.TryParse(Cantidad.Text, valCantidad)
        Decimal.TryParse(Precio.Text, NumberStyles.Currency, Nothing, valPrecio)

        valImporte = valCantidad * valPrecio

        Importe.Text = valImporte.ToString("C2")
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Dim control As Control

        ' Checks the line fields in order and stops at the first empty one; unlike the header
        ' check, it does not move focus.
        For Each control In New Control() {Codigo, Descripcion, Udm, PrioridadLin, Cantidad, Precio, TipoMov}

            If control.Text Is Nothing Or IsDBNull(control.Text) Or control.Text = "" Then
                MsgBox("Atención! El campo " & control.Tag & " es obligatorio.", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If
        Next

        Dim sqlins As String
        sqlins = ""

        ' EditRegReq decides between inserting a new line and updating an existing one.
        If EditRegReq = False Then

            sqlins = "INSERT INTO ReqDet (IdReq, NoReq, Linea, Codigo, Descripcion, UDM, Cantidad, Precio, Importe, Prioridad, TipoMov) 
                  VALUES (@IdReq, @NoReq, @Linea, @Codigo, @Descripcion, @UDM, @Cantidad, @Precio, @Importe, @Prioridad, @TipoMov)"

        ElseIf EditRegReq = True Then

            ' The update is keyed by Linea and NoReq, so an edited line keeps its number.
            sqlins = "UPDATE ReqDet SET IdReq=@IdReq, NoReq=@NoReq, Codigo=@Codigo, Descripcion=@Descripcion, UDM=@UDM, Cantidad=@Cantidad, 
                  Precio=@Precio, Importe=@Importe, Prioridad=@Prioridad, TipoMov=@TipoMov WHERE Linea=@Linea AND NoReq=@NoReq"


        End If

        Try
            Using conn As New SqlConnection(cstring)
                Dim cmd As New SqlCommand(sqlins, conn)

                conn.Open()
                cmd.Parameters.AddWithValue("@IdReq", Id.Text)
                cmd.Parameters.AddWithValue("@NoReq", NoReq.Text)
                cmd.Parameters.AddWithValue("@Linea", Linea.Text)
                cmd.Parameters.AddWithValue("@Codigo", Codigo.Text)
                cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
                cmd.Parameters.AddWithValue("@UDM", Udm.Text)
                cmd.Parameters.AddWithValue("@Cantidad", Cantidad.Text)
                ' Precio and Importe hold currency-formatted text that CDbl converts here.
                ' Cantidad is passed as text.
                cmd.Parameters.AddWithValue("@Precio", CDbl(Precio.Text))
                cmd.Parameters.AddWithValue("@Importe", CDbl(Importe.Text))
                cmd.Parameters.AddWithValue("@Prioridad", PrioridadLin.Text)
                cmd.Parameters.AddWithValue("@TipoMov", TipoMov.Text)

                cmd.ExecuteNonQuery()
                conn.Close()
            End Using

            ' Reload, leave edit mode, recompute the total, then clear the fields. Total is only
            ' shown on screen; Req is updated when BtnGrabar runs. The success message is the same
            ' for inserts and updates.
            CargarDGVDatos()
            EditRegReq = False
            BtnSum.PerformClick()
            LimpiarDet()

            MsgBox("Atención! Partida agregada exitosamente.", vbInformation, "Mensaje del Sistema")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    'Sumar total de Requisicion
    Private Sub BtnSum_Click(sender As Object, e As EventArgs) Handles BtnSum.Click
        TotalizaReq()
    End Sub

    ''' <summary>
    ''' The total is summed from the grid rows, so it reflects the rows last loaded from ReqDet.
    ''' Importe cells of 37.50 and 12.50 give $50.00, and an empty grid gives $0.00.
    ''' </summary>
    Public Sub TotalizaReq()

        Dim sumimporte As Double = 0

        Dim dataGridRow As DataGridViewRow

        For Each dataGridRow In DGVDatos.Rows

            sumimporte += Val(dataGridRow.Cells("Importe").Value)
        Next

        Total.Text = sumimporte.ToString("C2")

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        ' Linea is filled only while a line is loaded, so it serves as the check that one is
        ' selected.
        If Linea.Text Is Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then
            MsgBox("Atención! Cargue una partida para eliminar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If MsgBox("Seguro(a) de eliminar la partida actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
            Dim sql As String = "DELETE FROM ReqDet WHERE NoReq=@NoReq AND Linea=@Linea"

            Try
                Using conn As New SqlConnection(cstring)
                    Dim cmd As New SqlCommand(sql, conn)

                    conn.Open()
                    cmd.Parameters.AddWithValue("@NoReq", NoReq.Text)
                    cmd.Parameters.AddWithValue("@Linea", Linea.Text)
                    cmd.ExecuteNonQuery()
                    conn.Close()
                End Using

                MsgBox("Atención! Partida eliminada exitosamente.", vbInformation, "Mensaje del Sistema")

                CargarDGVDatos()
                ReEnumeraLineas()
                CargarDGVDatos()

                LimpiarDet()
                BtnSum.PerformClick()
                EditRegReq = False

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Numbers each row from 1 in grid order. CargarDGVDatos sorts by Linea, so the relative order
    ''' of the lines is kept. Each row gets its own UPDATE, matched by IdReq equal to Id.Text and by
    ''' the row's detail Id.
    ''' </summary>
    Public Sub ReEnumeraLineas()
        Dim rowIndex As Integer = 0

        Dim Noreg As String = Id.Text
        Dim idDet As String = ""

        For Each row As DataGridViewRow In DGVDatos.Rows
            rowIndex += 1
            idDet = row.Cells("Id").Value
            ActualizaLineadetalle(rowIndex, Noreg, idDet)
        Next

    End Sub

    ''' <summary>
    ''' Inside this method the Id parameter hides the form's Id control. Errors are caught here, so
    ''' the renumbering loop goes on with the next row after an error.
    ''' </summary>
    Public Sub ActualizaLineadetalle(NoLin As Integer, NoReg As String, Id As String)
        Try
            Using conn As New SqlConnection(cstring)
                Dim SqlUp As String = "UPDATE ReqDet SET Linea = @Linea WHERE IdReq = @IdReq And Id = @Id"

                Dim mycmd As New SqlCommand(SqlUp, conn)

                conn.Open()
                mycmd.Parameters.AddWithValue("@Linea", NoLin)
                mycmd.Parameters.AddWithValue("@IdReq", NoReg)
                mycmd.Parameters.AddWithValue("@Id", Id)
                mycmd.ExecuteNonQuery()
                conn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a numeric SQL criterion with invariant formatting, so only the sign and digits of the
    ''' parsed value reach the string. For example, ("NoReq", " 42 ") gives NoReq=42, while "abc" or
    ''' an empty string gives NoReq=NULL.
    ''' </summary>
    Private Function CriterioNumerico(campo As String, valor As String) As String
        Dim numero As Long
        If Long.TryParse(valor, NumberStyles.Integer, CultureInfo.InvariantCulture, numero) Then
            Return campo & "=" & numero.ToString(CultureInfo.InvariantCulture)
        End If
        Return campo & "=NULL"
    End Function

    ''' <summary>
    ''' Clearing Linea also makes btnDel refuse to delete until a line is loaded again.
    ''' </summary>
    Public Sub LimpiarDet()
        Linea.Text = ""
        Codigo.Text = ""
        Descripcion.Text = ""
        Udm.Text = ""
        PrioridadLin.Text = ""
        Cantidad.Text = ""
        Precio.Text = ""
        Importe.Text = ""
        TipoMov.Text = ""
    End Sub
End Class
