' Maintains the item catalogue in the Articulos table: a grid lists rows, a panel of fields edits
' one row, and buttons insert, update or delete it, store a photo and a generated Code 128 barcode
' image, and open stock-adjustment, report and lookup dialogs. The grid is filled by CargarDGV
' (newest 50), LlenaDatos (a condition built from the filter box) or LlenaDatosTODOS (every row),
' each rebinding BindingSource1 and reapplying the same column formatting. Editing starts through
' btnNuevo or CargaRegistro, both gated by the access dialog unless PassReg is already set.
' GuardaRegistro then writes the row, reads back its Id and stores the barcode for it. The save
' flag marks an unsaved new capture and blocks closing, starting another capture or loading a row
' until that capture is saved or discarded. Much state is exchanged through shared variables, such
' as VarClaveOK, which is read after each access dialog, and varReporteConsulta, which is set
' after each grid load.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports BarcodeLib

Public Class FrmArticulos
    ''' <summary>
    ''' Once a catalogue access check succeeds, this stays True for the life of this form instance,
    ''' so later New, Edit, Delete and out-of-stock actions set VarClaveOK directly instead of
    ''' showing the access dialog again.
    ''' </summary>
    Private PassReg As Boolean
    ''' <summary>
    ''' Plays the same role as PassReg but for the two stock-adjustment buttons, which ask under a
    ''' different varOpcion. Passing one check does not unlock the other.
    ''' </summary>
    Private PassRegAjuste As Boolean
    ''' <summary>
    ''' True only from btnNuevo until a successful GuardaRegistro, a discard or a delete. While it
    ''' is set, closing the form, starting another capture and loading a grid row are refused with a
    ''' message. Loading a row for editing does not set it.
    ''' </summary>
    Private save As Boolean = False
    ''' <summary>
    ''' The two user32 imports are used only by the two MouseMove handlers below.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Acts only while the left button is held down. The same release-then-send pair is repeated in
    ''' PanelBarraTitulo_MouseMove, so both header areas behave alike.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture() : SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture() : SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Refuses to close while an unsaved new capture is in progress. The user must save or discard
    ''' it first.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        If save Then
            MsgBox("Atención! Hay una captura de articulo en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If

        Me.Close()

        Me.Dispose()
        CerrarFormulario()

    End Sub

    ''' <summary>
    ''' Load order: the grid is filled first, then the search criteria and lookup combos, and then
    ''' both field containers are cleared. The form therefore opens with no record selected and with
    ''' varReporteConsulta at 0, the default newest-50 view.
    ''' </summary>
    Private Sub FrmArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0

        CargarDGV()
        LlenaBusqueda()
        LlenarCombos()
        LimpiarCampos(Me)
        LimpiarCampos(PanelCampos)
        Foto.SizeMode = PictureBoxSizeMode.CenterImage
        Fecha.Text = CDate(Today)
    End Sub

    ''' <summary>
    ''' Each combo is filled from a catalogue table, using the same column for display and value.
    ''' The two unit combos and the two supplier combos share a source table but each gets its own
    ''' call.
    ''' </summary>
    Sub LlenarCombos()
        LlenarCombo(Categoria, "CatCategoria", "Categoria", "Categoria")
        LlenarCombo(UDM, "CatUdM", "Concepto", "Concepto")
        LlenarCombo(UDMVta, "CatUdM", "Concepto", "Concepto")


        LlenarCombo(Proveedor1, "Proveedores", "RazonSoc", "RazonSoc")
        LlenarCombo(Proveedor2, "Proveedores", "RazonSoc", "RazonSoc")
    End Sub

    ''' <summary>
    ''' Loads only the 50 rows with the highest Id, newest first, through BindingSource1, so
    ''' BindingNavigator1 pages through the same view. Any failure, including a column name below
    ''' that is not found, is shown as a message and leaves the grid in whatever state it had
    ''' reached.
    ''' </summary>
    Sub CargarDGV()
        Dim sql4 As String

        sql4 = "SELECT TOP 50 * from Articulos order by Id DESC"

        Dim cnn2 As New SqlConnection(cstring)
        Try
            cnn2.Open()
            Dim cmd2 As New SqlCommand
            cmd2.CommandText = sql4
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = cnn2
            Dim adapter1 As New SqlDataAdapter(cmd2)
            Dim dset1 As New DataSet()
            adapter1.Fill(dset1)


            ' Unbinding before assigning the new view makes the grid regenerate its columns from
            ' the freshly filled table.
            DGVProds.DataSource = Nothing
            BindingSource1.DataSource = dset1.Tables(0).DefaultView

            BindingNavigator1.BindingSource = BindingSource1
            DGVProds.DataSource = BindingSource1
            ColumnasImagen(DGVProds, dset1.Tables(0))



            ' These columns are hidden by position, which depends on the column order of the
            ' Articulos table. The named columns below are looked up by name and do not depend on
            ' order.
            DGVProds.Columns(1).Visible = False
            DGVProds.Columns(19).Visible = False
            DGVProds.Columns(20).Visible = False
            DGVProds.Columns(21).Visible = False
            DGVProds.Columns(22).Visible = False

            DGVProds.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' "C2" shows the value in the current culture's currency format with two decimals,
            ' e.g. 12.5 appears as 12.50 with the currency symbol. The "F2" format below shows
            ' plain fixed two decimals, e.g. 3 as 3.00.
            DGVProds.Columns("PrecioC").DefaultCellStyle.Format = "C2"
            DGVProds.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioV").DefaultCellStyle.Format = "C2"

            DGVProds.Columns("Existencia").DefaultCellStyle.Format = "F2"
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Format = "F2"

            DGVProds.Columns("Maximo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("Minimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PiezasXuni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DGVProds.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            ' Headers are applied after the rebinding so they reach the columns just generated.
            FormatoFilas()
            cnn2.Close()
            cmd2 = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try

    End Sub

    ''' <summary>
    ''' Sets headers by position for columns 0 and 2 through 18, matching the column order returned
    ''' by SELECT * on Articulos. Position 1 gets no header because the loaders hide it. Any change
    ''' to the table's column order shifts these labels.
    ''' </summary>
    Sub FormatoFilas()

        With DGVProds
            .Columns(0).HeaderText = "Id. Articulo"
            .Columns(2).HeaderText = "Fecha"
            .Columns(3).HeaderText = "Tipo Art."
            .Columns(4).HeaderText = "Codigo"
            .Columns(5).HeaderText = "Codigo Barras"
            .Columns(6).HeaderText = "Descripción"
            .Columns(7).HeaderText = "Categoría"
            .Columns(8).HeaderText = "UDM C."
            .Columns(9).HeaderText = "Precio C."
            .Columns(10).HeaderText = "Piezas x U."
            .Columns(11).HeaderText = "Máximo"
            .Columns(12).HeaderText = "Mínimo"
            .Columns(13).HeaderText = "Existencia C."
            .Columns(14).HeaderText = "UDM S."
            .Columns(15).HeaderText = "Precio Sal."
            .Columns(16).HeaderText = "Existencia S."
            .Columns(17).HeaderText = "Proveedor 1"
            .Columns(18).HeaderText = "Proveedor 2"

        End With
    End Sub
    ''' <summary>
    ''' Builds an in-memory two-column table of search criteria for the toolbar combo. The search
    ''' handlers compare the displayed Descripcion text, not the Codigo value, so renaming a display
    ''' text here needs the same change in bsCriterio_KeyDown or bsFiltro_KeyDown.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim dt As New DataTable("Tabla")
        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        Dim dr As DataRow

        dr = dt.NewRow
        dr("Codigo") = "TipoProd"
        dr("Descripcion") = "Tipo de Articulo"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Codigo"
        dr("Descripcion") = "Código Prod."
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Descripcion"
        dr("Descripcion") = "Descripción"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Categoria"
        dr("Descripcion") = "Categoría"
        dt.Rows.Add(dr)


        dr = dt.NewRow
        dr("Codigo") = "Proveedor1"
        dr("Descripcion") = "Proveedor 1"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Proveedor2"
        dr("Descripcion") = "Proveedor 2"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "TODOS"
        dr("Descripcion") = "TODOS *.*"
        dt.Rows.Add(dr)


        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"


    End Sub

    Private Sub bsCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles bsCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            bsFiltro.Text = ""
            If bsCriterio.ComboBox.Text = "TODOS *.*" Then
                LlenaDatosTODOS()
                varReporteConsulta = 2
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a LIKE condition on the column that matches the chosen criterion and stores it in the
    ''' shared varCriterioConsulta, which LlenaDatos appends after WHERE. Any exception is caught
    ''' and ignored, so a failure leaves the grid unchanged and shows no message.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Doubling each single quote keeps the typed text inside the SQL string literal.
                ' For example, O'Brien becomes O''Brien and matches a stored O'Brien.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")
                ' If the selected text matches none of these branches, no search is run. An empty
                ' filter becomes like '%%', which matches every non-null value in that column.
                If bsCriterio.ComboBox.Text = "Tipo de Articulo" Then
                    varCriterioConsulta = " Tipo like '%" & filtro & "%'"

                ElseIf bsCriterio.ComboBox.Text = "Código Prod." Then
                    varCriterioConsulta = " Codigo like '%" & filtro & "%'"

                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = " Descripcion like '%" & filtro & "%'"

                ElseIf bsCriterio.ComboBox.Text = "Categoría" Then
                    varCriterioConsulta = " Categoria like '%" & filtro & "%'"


                ElseIf bsCriterio.ComboBox.Text = "Proveedor 1" Then
                    varCriterioConsulta = " Proveedor1 like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Proveedor 2" Then
                    varCriterioConsulta = " Proveedor2 like '%" & filtro & "%'"

                Else
                    Exit Sub
                End If
                ' varReporteConsulta is set to 1 only after LlenaDatos returns, marking the
                ' filtered view.
                LlenaDatos()
                varReporteConsulta = 1
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends the condition prepared by bsFiltro_KeyDown directly after WHERE, so it must be
    ''' called only once varCriterioConsulta holds a complete condition. Unlike CargarDGV it has no
    ''' TOP or ORDER BY, so every matching row is returned in whatever order the server gives.
    ''' </summary>
    Sub LlenaDatos()
        Dim sql5 As String
        sql5 = "SELECT * from Articulos where " & varCriterioConsulta


        Dim cnn2 As New SqlConnection(cstring)
        Try
            cnn2.Open()
            Dim cmd2 As New SqlCommand
            cmd2.CommandText = sql5
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = cnn2
            Dim adapter1 As New SqlDataAdapter(cmd2)
            Dim dset1 As New DataSet()
            adapter1.Fill(dset1)


            DGVProds.DataSource = Nothing
            BindingSource1.DataSource = dset1.Tables(0).DefaultView

            BindingNavigator1.BindingSource = BindingSource1
            DGVProds.DataSource = BindingSource1
            ColumnasImagen(DGVProds, dset1.Tables(0))



            DGVProds.Columns(1).Visible = False
            DGVProds.Columns(18).Visible = False
            DGVProds.Columns(19).Visible = False
            DGVProds.Columns(20).Visible = False
            DGVProds.Columns(21).Visible = False
            DGVProds.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioC").DefaultCellStyle.Format = "C2"
            DGVProds.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioV").DefaultCellStyle.Format = "C2"

            DGVProds.Columns("Existencia").DefaultCellStyle.Format = "F2"
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Format = "F2"

            DGVProds.Columns("Maximo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("Minimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PiezasXuni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DGVProds.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            FormatoFilas()
            cnn2.Close()
            cmd2 = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try

    End Sub

    ''' <summary>
    ''' Loads every row of Articulos, highest Id first, using the same binding and formatting steps
    ''' as LlenaDatos; only the query differs.
    ''' </summary>
    Sub LlenaDatosTODOS()
        Dim sql5 As String
        sql5 = "SELECT * from Articulos order by id desc"


        Dim cnn2 As New SqlConnection(cstring)
        Try
            cnn2.Open()
            Dim cmd2 As New SqlCommand
            cmd2.CommandText = sql5
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = cnn2
            Dim adapter1 As New SqlDataAdapter(cmd2)
            Dim dset1 As New DataSet()
            adapter1.Fill(dset1)


            DGVProds.DataSource = Nothing
            BindingSource1.DataSource = dset1.Tables(0).DefaultView
            DGVProds.DataSource = BindingSource1
            ColumnasImagen(DGVProds, dset1.Tables(0))

            BindingNavigator1.BindingSource = BindingSource1

            DGVProds.Columns(1).Visible = False
            DGVProds.Columns(18).Visible = False
            DGVProds.Columns(19).Visible = False
            DGVProds.Columns(20).Visible = False
            DGVProds.Columns(21).Visible = False
            DGVProds.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioC").DefaultCellStyle.Format = "C2"
            DGVProds.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PrecioV").DefaultCellStyle.Format = "C2"

            DGVProds.Columns("Existencia").DefaultCellStyle.Format = "F2"
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Format = "F2"

            DGVProds.Columns("Maximo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("Minimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("PiezasXuni").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DGVProds.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVProds.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            FormatoFilas()
            cnn2.Close()
            cmd2 = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new capture. The access dialog is shown only until the first success on this form,
    ''' and its result is read from VarClaveOK.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If save Then
            MsgBox("Atención! Hay una captura de articulo en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If
        If PassReg = False Then
            varOpcion = "Catálogo de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True


            ' Clearing Id is what later makes GuardaRegistro choose INSERT rather than UPDATE.
            LimpiarCampos(PanelCampos)
            Id.Text = ""
            Foto.Image = My.Resources.sin_fotos
            Foto.SizeMode = PictureBoxSizeMode.Zoom
            Fecha.Text = CDate(Today)
            ' Shows the current user as the capturer. GuardaRegistro writes varUsuarioAcceso
            ' itself, not this text.
            Capturo.Text = varUsuarioAcceso
            Tipo.Focus()


            btnGrabar.Enabled = True
            btnEliminar.Enabled = True
            BtnAjusteNeg.Enabled = True
            BtnAjustePos.Enabled = True
            ' From here until the record is saved or discarded, the save flag blocks closing, New
            ' and loading another row.
            save = True
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Checks the required fields, warns when both prices are equal, and then saves. For an item of
    ''' type COMBO, the Frmcombos dialog opens after GuardaRegistro returns.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click

        ' Proveedor2 is left out of this list, so it is the only supplier field that may stay
        ' empty. The field name shown in the warning comes from each control's Tag.
        Dim list As New List(Of Control) From {Tipo, Codigo, Descripcion, Categoria, UDM, PrecioC, PiezasXuni, Maximo, Minimo, UDMVta, PrecioV, Proveedor1, CodigoBar}


        For Each ctl As Control In list

            ' Only TextBox and ComboBox entries are checked, and the first empty one stops the
            ' save with a message.
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then

                If ctl.Text Is Nothing Or IsDBNull(ctl.Text) Or ctl.Text = "" Then
                    MsgBox("Atención! El campo " & ctl.Tag & " es obligatorio.", vbInformation, "Mensaje del Sistema")
                    Exit Sub
                End If
            End If
        Next

        ' Relies on CDbl parsing the currency text written by the Validated handlers, so two
        ' fields that both show 12.50 with the currency symbol compare as equal. Text that is not
        ' numeric throws at this point.
        If CDbl(PrecioC.Text) = CDbl(PrecioV.Text) Then
            If MsgBox("Atención!, PRECIO DE COMPRA ES IGUAL A PRECIO DE VENTA, Desea mantener este PRECIO DE VENTA?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then

                GuardaRegistro()

                ' The combo dialog opens only after the user chooses Yes or when the prices
                ' differ. Choosing No exits without saving.
                If Tipo.Text = "COMBO" Then
                    Frmcombos.ShowDialog()
                End If
            Else

                MsgBox("Modifique el PRECIO DE VENTA, y proceda a guardar de nuevo el registro.", vbInformation, "Mensaje del Sistema")
                Exit Sub
            End If

        Else
            GuardaRegistro()
            If Tipo.Text = "COMBO" Then
                Frmcombos.ShowDialog()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Chooses INSERT when Id is empty and an UPDATE of that Id otherwise, and binds every field as
    ''' a parameter. It then refreshes the grid, resolves the new Id and stores the barcode image
    ''' for it. Any failure from the write onward is shown as a message and leaves save as it was.
    ''' </summary>
    Sub GuardaRegistro()

        Dim sql4 As String
        If Id.Text = "" Then
            sql4 = "INSERT INTO Articulos (Capturo, Fecha, Tipo, Codigo, CodigoBar, Descripcion, Categoria, UDM, PrecioC, PiezasXuni, Maximo, Minimo, UDMVta, PrecioV, Proveedor1, Proveedor2, CatABC, Consecutivo) VALUES (@Capturo, @Fecha, @Tipo, @Codigo, @CodigoBar, @Descripcion, @Categoria, @UDM, @PrecioC, @PiezasXuni, @Maximo, @Minimo, @UDMVta, @PrecioV, @Proveedor1, @Proveedor2, @CatABC, @Consecutivo)"
        Else
            sql4 = "UPDATE Articulos SET Capturo=@Capturo, Fecha=@Fecha, Tipo=@Tipo, Codigo=@Codigo, CodigoBar=@CodigoBar, Descripcion=@Descripcion, Categoria=@Categoria, UDM=@UDM, PrecioC=@PrecioC, PiezasXuni=@PiezasXuni, Maximo=@Maximo, Minimo=@Minimo, UDMVta=@UDMVta, PrecioV=@PrecioV, Proveedor1=@Proveedor1, Proveedor2=@Proveedor2, CatABC=@CatABC, Consecutivo=@Consecutivo WHERE id =" & Id.Text
        End If
        Try
            Dim cnn2 As New SqlConnection(cstring)
            Dim cmd2 As New SqlCommand(sql4, cnn2)
            cnn2.Open()

            cmd2.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            ' Fecha.Value is the date control's value rather than its text, so the stored date
            ' does not depend on the display format.
            cmd2.Parameters.AddWithValue("@Fecha", Fecha.Value)
            cmd2.Parameters.AddWithValue("@Tipo", Tipo.Text)
            cmd2.Parameters.AddWithValue("@Codigo", Codigo.Text)
            cmd2.Parameters.AddWithValue("@CodigoBar", CodigoBar.Text)
            cmd2.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            cmd2.Parameters.AddWithValue("@Categoria", Categoria.Text)
            cmd2.Parameters.AddWithValue("@UDM", UDM.Text)
            ' Prices are parsed from their currency-formatted text, so a field showing 12.50 with
            ' the currency symbol is stored as 12.5.
            cmd2.Parameters.AddWithValue("@PrecioC", CDbl(PrecioC.Text))
            ' CInt rounds halves to the nearest even number, so a PiezasXuni, Maximo or Minimo of
            ' 2.5 is stored as 2 and one of 3.5 as 4.
            cmd2.Parameters.AddWithValue("@PiezasXuni", CInt(PiezasXuni.Text))
            cmd2.Parameters.AddWithValue("@Maximo", CInt(Maximo.Text))
            cmd2.Parameters.AddWithValue("@Minimo", CInt(Minimo.Text))
            cmd2.Parameters.AddWithValue("@UDMVta", UDMVta.Text)
            cmd2.Parameters.AddWithValue("@PrecioV", CDbl(PrecioV.Text))
            cmd2.Parameters.AddWithValue("@Proveedor1", Proveedor1.Text)
            cmd2.Parameters.AddWithValue("@Proveedor2", Proveedor2.Text)

            cmd2.Parameters.AddWithValue("@CatABC", CatABC.Text)
            ' CatABC and Consecutivo come from Tipo_Validated, which derives them from the item
            ' type.
            cmd2.Parameters.AddWithValue("@Consecutivo", Consecutivo.Text)

            cmd2.ExecuteNonQuery()
            cnn2.Close()

            ' The grid is reloaded before the Id lookup, so after an insert the new row appears at
            ' the top of the newest-50 list.
            CargarDGV()
            If Id.Text = "" Then
                ' The INSERT does not return the new key, so the Id is read back as the newest row
                ' with the code and description just written.
                Id.Text = DMaxCriterio("Id", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "' and Descripcion='" & Descripcion.Text.Replace("'", "''") & "'")
            End If
            ' Cleared before the barcode step, so a barcode write failure, which GuardaCBImagen
            ' catches itself, does not keep the capture marked as unsaved.
            save = False
            ' The barcode can only be stored once Id is known, because GuardaCBImagen's UPDATE
            ' matches on both Id and Codigo. The trimmed code is encoded, while the untrimmed one
            ' is used for the match.
            GuardaCBImagen(Trim(Codigo.Text), CInt(Id.Text), Codigo.Text, "Articulos")
            ' Reads the stored image back, so CB shows what the database now holds.
            CB.Image = CargarImagen(CInt(Id.Text), "CB", "Articulos")

            MsgBox("Atención, Registro guardado con éxito.", vbInformation, "Mensaje del Sistema")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Encodes CodigoContent as a Code 128 barcode of 500 by 150 pixels, black on a transparent
    ''' background, and writes it as PNG bytes into the CB column of the row in Tabla whose Codigo
    ''' and Id both match. If no row matches, nothing is updated and no error is raised. Encoding
    ''' happens before the Try, so an encoding failure reaches the caller's handler, while a failure
    ''' in the write is shown here.
    ''' </summary>
    Sub GuardaCBImagen(CodigoContent As String, IdReg As Integer, CodeProd As String, Tabla As String)

        Dim newImage As Image
        Dim bc As New BarcodeLib.Barcode
        Dim cmd1 As SqlCommand

        newImage = bc.Encode(BarcodeLib.TYPE.CODE128, CodigoContent, Color.Black, Color.Transparent, 500, 150)

        Try
            Dim binarioImg As New MemoryStream
            newImage.Save(binarioImg, ImageFormat.Png)
            Dim bufferImg() As Byte = binarioImg.GetBuffer()
            Dim cnn1 As New SqlConnection()
            cnn1.ConnectionString = cstring
            Dim sql3 As String = "UPDATE " & Tabla & " SET CB=@image WHERE Codigo = @codigo AND Id = " & IdReg

            cmd1 = New SqlCommand(sql3, cnn1)
            Dim param1 As New SqlParameter("@image", SqlDbType.Image)
            Dim fs As New IO.MemoryStream()
            ' PNG keeps the transparent background, and ToArray returns exactly the bytes written
            ' for the parameter.
            newImage.Save(fs, Imaging.ImageFormat.Png)
            param1.SqlValue = fs.ToArray()
            cmd1.Parameters.Add(param1)
            cmd1.Parameters.AddWithValue("@codigo", CodeProd)
            cnn1.Open()
            cmd1.ExecuteNonQuery()
            cnn1.Close()

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try

    End Sub

    ''' <summary>
    ''' Resets to the default newest-50 view and sets varReporteConsulta to 0 to match.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""

        CargarDGV()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Double-clicking a cell's content and the Edit button both load the current grid row through
    ''' CargaRegistro.
    ''' </summary>
    Private Sub DGVProve_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVProds.CellContentDoubleClick

        CargaRegistro()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click

        CargaRegistro()
    End Sub
    ''' <summary>
    ''' Copies the grid's current row into the edit fields by column name, after the same access
    ''' gate as btnNuevo. It does not set save, so the user can leave a loaded row without saving. A
    ''' missing current row or a cell value that cannot be converted raises an exception, which is
    ''' shown as a message and leaves the fields partly filled.
    ''' </summary>
    Private Sub CargaRegistro()
        If save Then
            MsgBox("Atención! Hay una captura de articulo en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If
        If PassReg = False Then
            varOpcion = "Catálogo de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True
            Try
                ' A non-empty Id makes a later GuardaRegistro update this row instead of inserting
                ' a new one.
                Id.Text = CStr(DGVProds.CurrentRow.Cells("ID").Value)

                Capturo.Text = CStr(DGVProds.CurrentRow.Cells("Capturo").Value)

                Fecha.Text = CStr(DGVProds.CurrentRow.Cells("Fecha").Value)
                Tipo.Text = CStr(DGVProds.CurrentRow.Cells("Tipo").Value)

                Codigo.Text = CStr(DGVProds.CurrentRow.Cells("Codigo").Value)
                CodigoBar.Text = CStr(DGVProds.CurrentRow.Cells("CodigoBar").Value)

                Descripcion.Text = CStr(DGVProds.CurrentRow.Cells("Descripcion").Value)

                Categoria.Text = CStr(DGVProds.CurrentRow.Cells("Categoria").Value)

                UDM.Text = CStr(DGVProds.CurrentRow.Cells("UDM").Value)
                ' Prices are shown in currency format and stock with two decimals, the same
                ' formats the grid uses. GuardaRegistro and the price handlers parse them back
                ' with CDbl.
                Dim pcom As Double = CDbl(DGVProds.CurrentRow.Cells("PrecioC").Value)
                PrecioC.Text = pcom.ToString("c2")
                PiezasXuni.Text = CStr(DGVProds.CurrentRow.Cells("PiezasXuni").Value)

                Maximo.Text = CStr(DGVProds.CurrentRow.Cells("Maximo").Value)
                Minimo.Text = CStr(DGVProds.CurrentRow.Cells("Minimo").Value)

                Dim exc As Double

                exc = CDbl(DGVProds.CurrentRow.Cells("Existencia").Value)
                Existencia.Text = exc.ToString("f2")

                UDMVta.Text = CStr(DGVProds.CurrentRow.Cells("UDMVta").Value)

                Dim pve As Double = CDbl(DGVProds.CurrentRow.Cells("PrecioV").Value)
                PrecioV.Text = pve.ToString("c2")

                Dim exv As Double
                exv = CDbl(DGVProds.CurrentRow.Cells("ExistenciaVTA").Value)
                ExistenciaVTA.Text = exv.ToString("f2")


                Proveedor1.Text = CStr(DGVProds.CurrentRow.Cells("Proveedor1").Value)
                Proveedor2.Text = CStr(DGVProds.CurrentRow.Cells("Proveedor2").Value)
                CatABC.Text = CStr(DGVProds.CurrentRow.Cells("CatABC").Value)
                Consecutivo.Text = CStr(DGVProds.CurrentRow.Cells("Consecutivo").Value)

                ' Both images are read back from the database by Id through CargarImagen, not
                ' taken from the grid cells.
                Foto.Image = CargarImagen(CInt(Id.Text), "Foto", "Articulos")
                CB.Image = CargarImagen(CInt(Id.Text), "CB", "Articulos")
                Foto.SizeMode = PictureBoxSizeMode.Zoom

                btnGrabar.Enabled = True
                btnEliminar.Enabled = True
                BtnAjusteNeg.Enabled = True
                BtnAjustePos.Enabled = True


            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Either discards an unsaved new capture or deletes a saved row whose stock is not positive,
    ''' after the access gate and a confirmation. After a delete it writes a log entry through
    ''' CreaBitacora.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click

        ' The log text is built first so that it records the values before the fields are cleared.
        Dim varbitacora As String = "No. de Reg.: " & Id.Text & " Código: " & Codigo.Text & " Descripcion " & Descripcion.Text & " Fecha eliminación: " & Today.ToString("dd/MM/yyyy") & " Proveedor: " & Proveedor1.Text

        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" And save = True Then
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
                ' Discarding touches no database row; it only clears the form and ends the
                ' capture.
                Capturo.Text = ""
                LimpiarCampos(Me)
                Me.btnEliminar.Enabled = True
                save = False
            End If
        ElseIf Id.Text <> "" Then
            ' Only positive stock blocks deletion. An Existencia of 0.00 or -3.00 allows it, while
            ' 5.00 does not. Text that is not numeric throws.
            If CDbl(Existencia.Text) > 0 Then
                MsgBox("Atención!, este Articulo cuenta con EXISTENCIA. Imposible eliminar.", vbInformation, "Mensaje del Sistema")
            Else


                If PassReg = False Then
                    varOpcion = "Catálogo de Articulos"
                    frmAcceso.ShowDialog()
                Else
                    VarClaveOK = True
                End If
                If VarClaveOK Then
                    PassReg = True
                    If MsgBox("Atención! Esta seguro de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
                        Dim sql As String = "DELETE FROM Articulos WHERE Id=@Id"
                        Try
                            Dim cnn As New SqlConnection(cstring)
                            Dim cmd As New SqlCommand(sql, cnn)
                            cnn.Open()
                            cmd.Parameters.AddWithValue("@Id", Id.Text)
                            cmd.ExecuteNonQuery()

                            cnn.Close()
                            ' The log entry is written only after the delete succeeds. If
                            ' ExecuteNonQuery throws, no entry is written and the fields keep
                            ' their values.
                            CreaBitacora(varUsuarioAcceso, "Catálogo de Articulos", "Eliminar Articulo", varbitacora)
                            Capturo.Text = ""
                            LimpiarCampos(PanelCampos)
                            Id.Text = ""
                            Me.btnEliminar.Enabled = True
                            save = False
                            ' The grid is reloaded after the fields are cleared, so the deleted
                            ' row drops out of it.
                            CargarDGV()
                            Foto.Image = Nothing
                            Foto.SizeMode = PictureBoxSizeMode.CenterImage
                            CB.Image = Nothing
                            CB.SizeMode = PictureBoxSizeMode.CenterImage
                            MsgBox("Atención! registro eliminado con éxito.", vbInformation, "Mensaje del Sistema")


                        Catch ex As Exception
                            MsgBox(ex.ToString)
                        End Try
                    End If
                Else
                    MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only displays the chosen picture; nothing is stored until btnGuardarImg runs. Reading all
    ''' the bytes into a MemoryStream first means the image does not keep the file open.
    ''' </summary>
    Private Sub btnBuscImg_Click(sender As Object, e As EventArgs) Handles btnBuscImg.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Foto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Foto.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    ''' <summary>
    ''' Requires a saved row, then writes the image currently shown in Foto to that row's Foto
    ''' column.
    ''' </summary>
    Private Sub btnGuardarImg_Click(sender As Object, e As EventArgs) Handles btnGuardarImg.Click
        If Id.Text = "" Then
            MsgBox("Atención!, primero guarde el registro actal.", vbInformation)
            Exit Sub
        End If
        Try

            Dim binarioImg As New MemoryStream
            Foto.Image.Save(binarioImg, Foto.Image.RawFormat)
            Dim bufferImg() As Byte = binarioImg.GetBuffer()

            Dim cnn As New SqlConnection()

            cnn.ConnectionString = cstring
            Dim sql As String = "UPDATE Articulos SET Foto=@Logo WHERE ID=" & Id.Text

            Dim cmd As New SqlCommand(sql, cnn)
            Dim param As New SqlParameter("Logo", SqlDbType.Image)
            Dim fs As New MemoryStream()

            ' The image is re-encoded as JPEG whatever its source format, so a placeholder or a
            ' PNG shown in Foto is stored as JPEG too.
            Foto.Image.Save(fs, Imaging.ImageFormat.Jpeg)
            param.SqlValue = fs.ToArray()

            cmd.Parameters.Add(param)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

            MsgBox("Atención! foto Articulo registrada con éxito.", vbInformation)
        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try


    End Sub

    ''' <summary>
    ''' Only changes the display. The stored photo stays in place until btnGuardarImg writes this
    ''' placeholder over it.
    ''' </summary>
    Private Sub btnQuitarImg_Click(sender As Object, e As EventArgs) Handles btnQuitarImg.Click
        Foto.Image = My.Resources.sin_fotos
    End Sub

    ''' <summary>
    ''' Sets the shared report type before opening the report dialog modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        varTipoReporte = "ARTICULOS"

        Dim ReportesCat As New FrmReportesCat
        ReportesCat.lblEncabezado.Text = "Reporte: Articulos"
        ReportesCat.Text = "Reporte: Articulos"
        ReportesCat.ShowDialog()
    End Sub


    ''' <summary>
    ''' Reformats the purchase price as currency and copies it into the sale price, overwriting
    ''' whatever PrecioV held. For example, typing 12.5 shows 12.50 with the currency symbol in both
    ''' fields. Empty text is left alone.
    ''' </summary>
    Private Sub PrecioC_Validated(sender As Object, e As EventArgs) Handles PrecioC.Validated
        If PrecioC.Text Is Nothing Or IsDBNull(PrecioC.Text) Or PrecioC.Text = "" Then
            Exit Sub

        End If
        Dim esteProducto As Double = CDbl(PrecioC.Text)
        PrecioC.Text = esteProducto.ToString("C2")

        PrecioV.Text = esteProducto.ToString("C2")

    End Sub

    ''' <summary>
    ''' Applies the same currency reformatting to the sale price alone. Parsing text that is already
    ''' formatted gives the same value again.
    ''' </summary>
    Private Sub PrecioV_Validated(sender As Object, e As EventArgs) Handles PrecioV.Validated
        If PrecioV.Text Is Nothing Or IsDBNull(PrecioV.Text) Or PrecioV.Text = "" Then
            Exit Sub

        End If
        Dim esteProducto As Double = CDbl(PrecioV.Text)
        PrecioV.Text = esteProducto.ToString("C2")


    End Sub

    ''' <summary>
    ''' Every numeric box routes its keystrokes through the shared NumConFrac, passing itself as the
    ''' target.
    ''' </summary>
    Private Sub PrecioV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PrecioV.KeyPress
        Call NumConFrac(PrecioV, e)
    End Sub

    Private Sub PrecioC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PrecioC.KeyPress
        Call NumConFrac(PrecioC, e)
    End Sub

    Private Sub PiezasXuni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PiezasXuni.KeyPress
        Call NumConFrac(PiezasXuni, e)
    End Sub

    Private Sub Maximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Maximo.KeyPress
        Call NumConFrac(Maximo, e)
    End Sub

    Private Sub Miniimo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Minimo.KeyPress
        Call NumConFrac(Minimo, e)
    End Sub


    ''' <summary>
    ''' Raises stock. It requires a loaded code, passes its own access gate through PassRegAjuste,
    ''' and hands the origin, adjustment type and code to FrmAjustesProd through shared variables.
    ''' On OK the new stock figures are read back from VarExistenciaC and VarExistenciaV; the grid
    ''' is not reloaded.
    ''' </summary>
    Private Sub BtnAjustePos_Click(sender As Object, e As EventArgs) Handles BtnAjustePos.Click

        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
            MsgBox("Atención!, Primero carge un articulo para ajustar.", vbCritical + vbOKOnly, "Mensaje del Sistema")

            Exit Sub
        End If
        If PassRegAjuste = False Then
            varOpcion = "Ajustes de Inventario"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassRegAjuste = True
            VarOrigenAjuste = "Articulos"
            ' The trailing plus sign is what separates this from BtnAjusteNeg, which sends
            ' PRODUCTOS- instead.
            TipoAjuste = "PRODUCTOS+"
            VarCodigo = Codigo.Text

            If (FrmAjustesProd.ShowDialog = DialogResult.OK) Then
                Existencia.Text = VarExistenciaC
                ExistenciaVTA.Text = VarExistenciaV
            Else
                MsgBox("Aviso!, Ningún ajuste realizado.", MsgBoxStyle.Information, "Mensaje del Sistema.")

            End If


        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtnAjustePos but with TipoAjuste set to PRODUCTOS-. Everything else is the same,
    ''' including the shared PassRegAjuste flag.
    ''' </summary>
    Private Sub BtnAjusteNeg_Click(sender As Object, e As EventArgs) Handles BtnAjusteNeg.Click

        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
            MsgBox("Atención!, Primero carge un articulo para ajustar.", vbCritical + vbOKOnly, "Mensaje del Sistema")

            Exit Sub
        End If
        If PassRegAjuste = False Then
            varOpcion = "Ajustes de Inventario"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassRegAjuste = True
            VarOrigenAjuste = "Articulos"
            TipoAjuste = "PRODUCTOS-"
            VarCodigo = Codigo.Text

            If (FrmAjustesProd.ShowDialog = DialogResult.OK) Then
                Existencia.Text = VarExistenciaC
                ExistenciaVTA.Text = VarExistenciaV
            Else
                MsgBox("Aviso!, Ningún ajuste realizado.", MsgBoxStyle.Information, "Mensaje del Sistema.")

            End If


        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other gated actions, this one shows the access dialog every time, because no pass
    ''' flag is kept for the sale list.
    ''' </summary>
    Private Sub BtnCreaLista_Click(sender As Object, e As EventArgs) Handles BtnCreaLista.Click
        varOpcion = "Lista de Venta/Salida"
        frmAcceso.ShowDialog()

        If VarClaveOK Then

            FrmListaVenta.ShowDialog()

        Else
            MsgBox("Password incorrecto o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub


    ''' <summary>
    ''' Each catalogue button opens the shared lookup form for one table, together with the combo it
    ''' should fill.
    ''' </summary>
    Private Sub BtnCategorias_Click(sender As Object, e As EventArgs) Handles BtnCategorias.Click

        AbrirCatalogoUniversal("CatCategoria", "Categorias", "Articulos", Categoria, "Categoria")
    End Sub

    Private Sub BtnUdmC_Click(sender As Object, e As EventArgs) Handles BtnUdmC.Click
        AbrirCatalogoUniversal("CatUdM", "Unidad de Med.", "Articulos", UDM, "Concepto")
    End Sub
    Private Sub BtnUdmV_Click(sender As Object, e As EventArgs) Handles BtnUdmV.Click
        AbrirCatalogoUniversal("CatUdM", "Unidad de Med.", "Articulos", UDMVta, "Concepto")
    End Sub

    ''' <summary>
    ''' Configures the default instance of FrmCatUniversalResponsive in a fixed order (table name,
    ''' grid load, target combo, title, field to fill) and then shows it modally. The table name
    ''' must be set before CargarDGV1 loads.
    ''' </summary>
    Sub AbrirCatalogoUniversal(Tabla As String, Titulo As String, NombreForm As String, Combo As ComboBox, CampoFill As String)
        VarNombreForm = NombreForm
        FrmCatUniversalResponsive.tblname(Tabla)
        FrmCatUniversalResponsive.CargarDGV1()
        FrmCatUniversalResponsive.cboSet(Combo)
        FrmCatUniversalResponsive.setTitulo(Titulo)
        FrmCatUniversalResponsive.CampoALlenar(CampoFill)
        FrmCatUniversalResponsive.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills a combo with one table column, aliased c2, used as both display text and value. Campo1
    ''' is selected as c1 but not bound. When drop is True, the list opens immediately.
    ''' </summary>
    Sub LLenarComboLocal(cb As ComboBox, tblname As String, Campo1 As String, campo2 As String, drop As Boolean)

        Dim SQL1 As String

        Dim cnn5 As New SqlConnection(cstring)
        cnn5.Open()
        SQL1 = "SELECT " & Campo1 & " as c1, " & campo2 & " as c2  FROM " & tblname

        Dim cmd1 As New SqlCommand()
        cmd1.CommandText = SQL1
        cmd1.CommandType = CommandType.Text
        cmd1.Connection = cnn5

        Dim adapter1 As New SqlDataAdapter(cmd1)
        Dim dset1 As New DataSet()
        adapter1.Fill(dset1)
        cnn5.Close()

        cb.DataSource = dset1.Tables(0)
        cb.DisplayMember = "c2"
        cb.ValueMember = "c2"
        ' An index of -1 leaves no item selected after binding, so the combo starts empty.
        cb.SelectedIndex = -1
        cb.DroppedDown = drop

    End Sub

    ''' <summary>
    ''' Follows the same pattern as btnImprimir, but with the barcode report type and the
    ''' list-report form.
    ''' </summary>
    Private Sub BtnImprimirCB_Click(sender As Object, e As EventArgs) Handles BtnImprimirCB.Click
        varTipoReporte = "ARTICULOS-BarCode"


        Dim ReporteCB As New FrmRptListaV
        ReporteCB.lblEncabezado.Text = "Reporte: Articulos-BARCODE"
        ReporteCB.Text = "Reporte: Articulos-BARCODE"
        ReporteCB.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shared by Codigo and CodigoBar. It warns when text is typed before New has been used and
    ''' before any access check has passed on this form.
    ''' </summary>
    Private Sub Codigo_Validated(sender As Object, e As EventArgs) Handles Codigo.Validated, CodigoBar.Validated
        If save = False And PassReg = False And sender.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            Descripcion.Text = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Applies the same guard to Descripcion and clears the typed text.
    ''' </summary>
    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        If save = False And PassReg = False And Descripcion.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            Descripcion.Text = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Derives CatABC and the next Consecutivo from the item type and rebuilds Codigo from them. It
    ''' runs on every validation of Tipo, including after an existing row has been loaded.
    ''' </summary>
    Private Sub Tipo_Validated(sender As Object, e As EventArgs) Handles Tipo.Validated

        Dim consecutNo As String = Nothing
        Dim CodigoABC As String = Tipo.Text


        ' Mid is 1-based, so this takes the first three characters. A type such as PRODUCTO gives
        ' PRO, and a type shorter than three characters is kept whole.
        CatABC.Text = Mid(CodigoABC, 1, 3)

        ' The next number is the current highest Consecutivo for this CatABC plus one; for
        ' example, a highest value of 41 gives 42.
        Consecutivo.Text = CStr(DMaxCriterio("Consecutivo", "Articulos", "CatABC='" & CatABC.Text.Replace("'", "''") & "'") + 1)
        'SI LA LONGITUD DE LA CADENA ES IGUAL A 1, LE AGREGO TRES "0" (cero)
        If Len(Consecutivo.Text) = 1 Then
            consecutNo = "000" & Consecutivo.Text
            'SI LA LONGITUD DE LA CADENA ES IGUAL A 2, LE AGREGO DOS "0" (ceros)
        ElseIf Len(Consecutivo.Text) = 2 Then
            consecutNo = "00" & Consecutivo.Text
            'SI LA LONGITUD DE LA CADENA ES IGUAL A 3, LE AGREGO UN "0" (cero)
        ElseIf Len(Consecutivo.Text) = 3 Then
            consecutNo = "0" & Consecutivo.Text
            'SI LA LONGITUD DE LA CADENA ES MAYOR A 3 (TRES), NO LE AGREGO NADA
        ElseIf Len(Consecutivo.Text) > 3 Then
            consecutNo = Consecutivo.Text
        End If
        ' Continuing the example, CatABC PRO with 42 gives PRO-0042, and with 12345 it gives
        ' PRO-12345.
        Codigo.Text = CatABC.Text & "-" & consecutNo
    End Sub

    ''' <summary>
    ''' Uses the same access gate as New, then opens FrmProdsNega modally. An exception from the
    ''' dialog is shown as a message.
    ''' </summary>
    Private Sub BtnOutStock_Click(sender As Object, e As EventArgs) Handles BtnOutStock.Click
        If PassReg = False Then
            varOpcion = "Catálogo de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK Then

            PassReg = True


            Try

                FrmProdsNega.ShowDialog()


            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' When the sale and purchase units match, the sale price equals the purchase price. Otherwise
    ''' it is the purchase price split over PiezasXuni; for example, a PrecioC of 120 with 12 pieces
    ''' per unit gives 10.00 in currency format. An empty PrecioC leaves the sale price untouched.
    ''' </summary>
    Private Sub UDMVta_Validated(sender As Object, e As EventArgs) Handles UDMVta.Validated
        Dim pve As Double
        If PrecioC.Text = "" Then Exit Sub
        If UDM.Text = UDMVta.Text Then
            pve = CDbl(PrecioC.Text)
            PrecioV.Text = pve.ToString("C2")

        Else
            ' There is no Try here: an empty PiezasXuni or a non-numeric PrecioC throws. A
            ' PiezasXuni of 0 gives Double division by zero, which yields infinity rather than an
            ' error.
            pve = CDbl(PrecioC.Text) / CInt(PiezasXuni.Text)
            PrecioV.Text = pve.ToString("C2")

        End If
    End Sub


End Class
