''' <summary>
''' Records a stock adjustment for one product and lets the user browse the AjustesInv history. On
''' load it fills the history grid, the search criteria list and the article fields for the code in
''' VarCodigo, and takes the adjustment direction from GlobalVariables.TipoAjuste. When a desired
''' stock is entered in ExDeseada, the quantity and cost are worked out against the current stock,
''' and Validated turns saving on or off based on the direction. Saving checks the required fields
''' and asks for confirmation. It then inserts a history row, rewrites the article's two stock
''' columns, and closes with DialogResult OK once GuardadoOk is set. Searching stores a LIKE filter
''' in the shared varCriterioConsulta, which LlenaDatos reads.
''' </summary>
Public Class FrmAjustesProd
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr,
                     ByVal wMsg As Integer, ByVal wParam As Integer,
                     ByVal lParam As Integer)
    Private GuardadoOk As Boolean
    ''' <summary>
    ''' Runs only while the left button is held; capture is released before the message is sent to
    ''' the form's own handle, and the panel handler below does the same.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles LblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub frmCoHistoAjustes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Cargamos la exist
        CargarDGV()
        LlenaBusqueda()
        ' Clearing happens before the fields are filled below, so it cannot wipe TipoAjuste,
        ' Realizo, Codigo or the article data.
        LimpiarCampos(Me)

        'Botones de accion
        btnGrabar.Enabled = True
        btnEliminar.Enabled = True

        'Llenamos los campos
        If GlobalVariables.TipoAjuste = "PRODUCTOS+" Then
            TipoAjuste.Text = "AJUSTE POSITIVO"
        ElseIf GlobalVariables.TipoAjuste = "PRODUCTOS-" Then
            TipoAjuste.Text = "AJUSTE NEGATIVO"
        End If
        Realizo.Text = varUsuarioAcceso
        ' CargaRegistro looks the article up by the code placed here from VarCodigo.
        Codigo.Text = VarCodigo

        'Llenamos la el resto de los campos
        CargaRegistro()

        'Nos ubicamos en Motivo
        Motivo.Focus()
    End Sub
    ''' <summary>
    ''' DCount first confirms the code exists in Articulos, so each DLookup that follows (one query
    ''' per field) finds a row. When the code is missing, the user is warned and the fields stay as
    ''' LimpiarCampos left them.
    ''' </summary>
    Sub CargaRegistro()
        If CInt(DCount("id", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")) > 0 Then
            Dim Precio1 As Double
            Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
            Udm.Text = DLookup("Udmvta", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
            Precio1 = DLookup("PrecioV", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
            ' Precio is shown as currency with two decimals; the ExDeseada handlers fetch PrecioV
            ' again instead of reading this text.
            Precio.Text = Precio1.ToString("c2")
            ExActual.Text = DLookup("ExistenciaVta", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
        Else
            MsgBox("Atención!, Codigo de Articulo INEXISTENTE.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Shows the 50 most recent adjustments, newest Id first. The grid and navigator share
    ''' BindingSource1, so they move together. Errors are shown in full in a message box.
    ''' </summary>
    Sub CargarDGV()
        Dim sql As String = "SELECT TOP 50 * from AjustesInv order by Id DESC"
        Dim sqlConexion As New SqlClient.SqlConnection(cstring)
        Try
            sqlConexion.Open()
            Dim comando As New SqlClient.SqlCommand
            comando.CommandText = sql
            comando.CommandType = CommandType.Text
            comando.Connection = sqlConexion

            Dim da As New SqlClient.SqlDataAdapter(comando)
            Dim ds As New DataSet
            da.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVAjustes.DataSource = BindingSource1

            ' FormatoFilas names headers by position, so it depends on SELECT * returning columns
            ' in table order.
            Call FormatoFilas()
            sqlConexion.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Headers are set by column index, matching the AjustesInv order Id, TipoReg, Fecha, Realizo,
    ''' Codigo, Descripcion, Udm, Motivo, ExActual, ExDeseada, Cantidad, Precio, Importe; a result
    ''' with fewer than 13 columns makes this throw.
    ''' </summary>
    Sub FormatoFilas()
        With DGVAjustes
            .Columns(0).HeaderText = "Id"
            .Columns(1).HeaderText = "Tipo Ajuste"
            .Columns(2).HeaderText = "Fecha"
            .Columns(3).HeaderText = "Realizó"
            .Columns(4).HeaderText = "Código"
            .Columns(5).HeaderText = "Descripción"
            .Columns(6).HeaderText = "UDM Vta."
            .Columns(7).HeaderText = "Motivo Ajuste"
            .Columns(8).HeaderText = "Exist. Actual"
            .Columns(9).HeaderText = "Exist. Deseada"
            .Columns(10).HeaderText = "Cant. a ajustar"
            .Columns(11).HeaderText = "Precio Unit."
            .Columns(12).HeaderText = "Costo Ajuste"

        End With
    End Sub
    ''' <summary>
    ''' Each row's Codigo is an AjustesInv column name and its Descripcion is the label the user
    ''' sees.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim dt As New DataTable("Tabla") 'Creamos un nuevo datatable 
        dt.Columns.Add("Codigo") ' Agregamos la primera columna 
        dt.Columns.Add("Descripcion") ' Agregamos la Segunda columna 

        Dim dr As DataRow = dt.NewRow() ' Insertamos la fila 
        dr("Codigo") = "TipoReg"
        dr("Descripcion") = "Tipo Ajuste"
        dt.Rows.Add(dr) ' Metemos los datos 

        dr = dt.NewRow() ' Insertamos la fila 
        dr("Codigo") = "Codigo"
        dr("Descripcion") = "Código Producto"
        dt.Rows.Add(dr) ' Metemos los datos

        dr = dt.NewRow() ' Insertamos la fila 
        dr("Codigo") = "Descripcion"
        dr("Descripcion") = "Descripción"
        dt.Rows.Add(dr) ' Metemos los datos

        dr = dt.NewRow() ' Insertamos la fila 
        dr("Codigo") = "Realizo"
        dr("Descripcion") = "Realizó"
        dt.Rows.Add(dr) ' Metemos los datos 

        ' bsFiltro_KeyDown matches on the displayed label, not on ValueMember, so the labels here
        ' and there must stay identical.
        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    ''' <summary>
    ''' On Enter, the chosen label and typed text become a LIKE filter with quotes doubled; for
    ''' example, criterion Realizó and text caja give Realizo like '%caja%'. If no label matches,
    ''' varCriterioConsulta keeps its previous value. Exceptions are swallowed without a message.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If bsCriterio.ComboBox.Text = "Tipo Ajuste" Then
                    varCriterioConsulta = " TipoReg like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Código Producto" Then
                    varCriterioConsulta = " Codigo like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = " Descripcion like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Realizó" Then
                    varCriterioConsulta = " Realizo like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                End If
                LlenaDatos()
                varReporteConsulta = 1
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads every AjustesInv row matching the shared varCriterioConsulta, with no ordering, into
    ''' the same binding chain that CargarDGV uses.
    ''' </summary>
    Sub LlenaDatos()
        Dim sql As String = "SELECT * from AjustesInv where " & varCriterioConsulta
        Dim sqlConexion As New SqlClient.SqlConnection(cstring)
        Try
            sqlConexion.Open()
            Dim comando As New SqlClient.SqlCommand
            comando.CommandText = sql
            comando.CommandType = CommandType.Text
            comando.Connection = sqlConexion

            Dim da As New SqlClient.SqlDataAdapter(comando)
            Dim ds As New DataSet
            da.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVAjustes.DataSource = BindingSource1

            Call FormatoFilas()
            sqlConexion.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            sqlConexion.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same binding as CargarDGV but without the 50-row limit, still newest Id first.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        Dim sql As String = "SELECT * from AjustesInv order by id desc"
        Dim sqlConexion As New SqlClient.SqlConnection(cstring)
        Try
            sqlConexion.Open()
            Dim comando As New SqlClient.SqlCommand
            comando.CommandText = sql
            comando.CommandType = CommandType.Text
            comando.Connection = sqlConexion

            Dim da As New SqlClient.SqlDataAdapter(comando)
            Dim ds As New DataSet
            da.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVAjustes.DataSource = BindingSource1

            Call FormatoFilas()
            sqlConexion.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Only TextBox and ComboBox controls in this list are checked; a control of any other type
    ''' passes. Each control's Tag supplies the field name in the message, and ExActual, Precio and
    ''' Importe are not checked here.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        'Si hay campos nulos o "" terminamos
        Dim txt As Control
        For Each txt In {TipoAjuste, Realizo, Codigo, Descripcion, ExDeseada, Motivo, Cantidad}
            If (TypeOf (txt) Is TextBox Or TypeOf (txt) Is ComboBox) AndAlso (txt.Text Is Nothing Or IsDBNull(txt.Text) Or txt.Text = "") Then
                MsgBox("Atención! El campo " & txt.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next
        'Preguntamos si quiere guardar
        If MsgBox("Atención! esta a punto de realizar un ajuste de inventario y modificar la existencia del articulo. Esta seguro(a) de continuar?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
            GuardarRegistro()
            If Not GuardadoOk Then Exit Sub
            btnGrabar.Enabled = False
            btnEliminar.Enabled = False
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MsgBox("Operación abortada", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub
    ''' <summary>
    ''' GuardadoOk starts False and becomes True only after the INSERT and RealizarAjuste both
    ''' return, before the grid refresh and success message.
    ''' </summary>
    Sub GuardarRegistro()
        GuardadoOk = False
        ' Text values have single quotes doubled and the date is sent as yyyy-MM-dd. Numbers are
        ' parsed by CDbl under the current culture but written with InvariantCulture, so 1234,5
        ' typed on a comma-decimal system is sent as 1234.5.
        Dim SQL As String = "INSERT INTO AjustesInv (TipoReg, Fecha, Realizo, Codigo, Descripcion, Udm, Motivo, ExActual, ExDeseada, Cantidad, Precio, Importe) " &
        "VALUES ('" & TipoAjuste.Text.Replace("'", "''") & "','" & Fecha.Value.ToString("yyyy-MM-dd") & "', '" & Realizo.Text.Replace("'", "''") & "', '" & Codigo.Text.Replace("'", "''") & "', '" & Descripcion.Text.Replace("'", "''") & "', '" & Udm.Text.Replace("'", "''") & "', '" & Motivo.Text.Replace("'", "''") & "', " & CDbl(ExActual.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & CDbl(ExDeseada.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
        CDbl(Cantidad.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & CDbl(Precio.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & CDbl(Importe.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"

        'Mensajes de error
        Try
            ' A PiezasXUni of 0 stops the save before anything is written, so the division in
            ' RealizarAjuste never runs with a zero divisor.
            If CDbl(DLookup("PiezasXUni", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")) = 0 Then
                MsgBox("Atención!, el articulo no tiene Piezas por Unidad definidas.", MsgBoxStyle.Critical, "Mensaje del Sistema")
                Exit Sub
            End If
            ' The insert and the two stock updates are separate calls. If RealizarAjuste throws,
            ' the AjustesInv row already inserted remains and GuardadoOk stays False.
            QryInsUpDel(SQL)
            RealizarAjuste()
            GuardadoOk = True
            'Mensaje
            CargarDGV()
            MsgBox("Atencion! Ajuste realizado exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The article stock is set to the desired quantity rather than changed by Cantidad, so the
    ''' same code serves positive and negative adjustments.
    ''' </summary>
    Sub RealizarAjuste()
        '¿Existencia deseada?
        Dim ExDec As Double
        ExDec = CDbl(ExDeseada.Text)
        'Carcular PiezasXUni
        Dim PiezasxU As Double
        PiezasxU = DLookup("PiezasXUni", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
        'Ajuste nueva Capacidad
        Dim ExisU As Double
        ' Existencia is kept in purchase units and ExistenciaVTA in sale pieces. For example, a
        ' desired 24 pieces with PiezasXUni 12 gives Existencia 2. GuardarRegistro refuses a
        ' PiezasXUni of 0 before this runs.
        ExisU = ExDec / PiezasxU

        ' ExistenciaVTA receives the desired pieces and Existencia the derived units, in two
        ' separate UPDATEs keyed by Codigo.
        QryInsUpDel("UPDATE Articulos SET ExistenciaVTA =" & ExDec.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE Codigo='" & Codigo.Text.Replace("'", "''") & "'")
        QryInsUpDel("UPDATE Articulos SET Existencia =" & ExisU.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE Codigo='" & Codigo.Text.Replace("'", "''") & "'")

        'Regresamos las existencias
        If VarOrigenAjuste = "Articulos" Then
            VarExistenciaC = ExisU
            VarExistenciaV = ExDec
        ElseIf VarOrigenAjuste = "PLATILLOS" Then

        End If
    End Sub
    ''' <summary>
    ''' Discards the entry and closes; unlike btnGrabar_Click, it never sets DialogResult to OK.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        LimpiarCampos(Me)
        TipoAjuste.Enabled = False
        btnGrabar.Enabled = False
        btnEliminar.Enabled = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' On Enter, previews the adjustment without touching btnGrabar. A negative adjustment needs
    ''' desired below actual: actual 10 and desired 7 give Cantidad 3 and Importe 3 times PrecioV.
    ''' Equal values are rejected in both directions.
    ''' </summary>
    Private Sub ExDeseada_KeyDown(sender As Object, e As KeyEventArgs) Handles ExDeseada.KeyDown
        If Not (ExDeseada.Text Is Nothing Or IsDBNull(ExDeseada.Text) Or ExDeseada.Text = "") Then
            If e.KeyCode = Keys.Enter Then
                Dim dec1, dec2, costo As Double
                dec1 = CDbl(ExActual.Text)
                dec2 = CDbl(ExDeseada.Text)
                costo = CDbl(DLookup("PrecioV", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'"))
                If TipoAjuste.Text = "AJUSTE NEGATIVO" Then
                    If dec2 >= dec1 Then
                        MsgBox("Atención!, En ajuste NEGATIVO la existencia deseada no puede ser MAYOR O IGUAL a la existencia actual", MsgBoxStyle.Information, "Mensaje del Sistema")
                        Exit Sub
                    Else
                        Dim difer As Double
                        difer = dec1 - dec2
                        ' Cantidad gets the Double through implicit conversion, so it is formatted
                        ' in the current culture, which CDbl in GuardarRegistro parses back.
                        Cantidad.Text = difer
                        Importe.Text = (difer * costo).ToString("C2")
                    End If
                ElseIf TipoAjuste.Text = "AJUSTE POSITIVO" Then
                    If dec2 <= dec1 Then
                        MsgBox("Atención!, En ajuste POSITIVO la existencia deseada no puede ser MENOR O IGUAL a la existencia actual", MsgBoxStyle.Information, "Mensaje del Sistema")
                        Exit Sub
                    Else
                        Dim difer As Double
                        difer = dec2 - dec1
                        Cantidad.Text = difer
                        Importe.Text = (difer * costo).ToString("C2")
                    End If
                Else
                    MsgBox("Atención!, elija un TIPO DE AJUSTE.", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Exit Sub
                End If
            End If

        End If
    End Sub
    Private Sub ExDeseada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ExDeseada.KeyPress
        NumConFrac(ExDeseada, e)
    End Sub
    ''' <summary>
    ''' Repeats the KeyDown calculation when ExDeseada validates on losing focus, and also controls
    ''' saving: a rejected value disables btnGrabar until a valid value is validated.
    ''' </summary>
    Private Sub ExDeseada_Validated(sender As Object, e As EventArgs) Handles ExDeseada.Validated
        If Not (ExDeseada.Text Is Nothing Or IsDBNull(ExDeseada.Text) Or ExDeseada.Text = "") Then
            Dim dec1, dec2, costo As Double
            dec1 = CDbl(ExActual.Text)
            dec2 = CDbl(ExDeseada.Text)
            costo = CDbl(DLookup("PrecioV", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'"))
            If TipoAjuste.Text = "AJUSTE NEGATIVO" Then
                If dec2 >= dec1 Then
                    MsgBox("Atención!, En ajuste NEGATIVO la existencia deseada no puede ser MAYOR O IGUAL a la existencia actual", MsgBoxStyle.Information, "Mensaje del Sistema")
                    btnGrabar.Enabled = False
                    Exit Sub
                Else
                    Dim difer As Double
                    difer = dec1 - dec2
                    Cantidad.Text = difer
                    Importe.Text = (difer * costo).ToString("C2")
                    btnGrabar.Enabled = True
                End If
            ElseIf TipoAjuste.Text = "AJUSTE POSITIVO" Then
                If dec2 <= dec1 Then
                    MsgBox("Atención!, En ajuste POSITIVO la existencia deseada no puede ser MENOR O IGUAL a la existencia actual", MsgBoxStyle.Information, "Mensaje del Sistema")
                    btnGrabar.Enabled = False
                    Exit Sub
                Else
                    Dim difer As Double
                    difer = dec2 - dec1
                    Cantidad.Text = difer
                    Importe.Text = (difer * costo).ToString("C2")
                    btnGrabar.Enabled = True
                End If
            Else
                MsgBox("Atención!, elija un TIPO DE AJUSTE.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        End If
    End Sub

End Class
