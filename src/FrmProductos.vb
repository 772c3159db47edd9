' Keeps the Productos table in SQL Server: a grid lists rows, a panel of fields lets the user
' capture, edit or delete one, and a toolbar searches by a chosen column. Nuevo, Editar (or a
' double-click) and Eliminar show the access dialog only until one of them succeeds; after that
' PassReg lets them skip it. The save flag marks a new capture that is not yet stored, and while
' it is set the form refuses to close, start another capture or load another row. Grabar runs an
' INSERT when Id is empty and an UPDATE otherwise, then reloads the grid and fills Id for a new
' row. Search builds a WHERE fragment in the shared varCriterioConsulta for LlenaDatos, and
' varReporteConsulta records which listing was last loaded: 0 for the newest 150, 1 for a filtered
' search, 2 for all rows.
Imports System.Data.SqlClient
Imports System.IO

Public Class FrmProductos
    ''' <summary>
    ''' Set True once the access dialog accepts the user. Nuevo, CargaDatos and Eliminar then set
    ''' VarClaveOK themselves instead of showing frmAcceso again, and the Validated handlers stop
    ''' clearing typed text.
    ''' </summary>
    Private PassReg As Boolean
    ''' <summary>
    ''' True from Nuevo until Grabar succeeds or the unsaved capture is discarded in
    ''' btnEliminar_Click. CargaDatos does not set it, so a loaded row can be edited without
    ''' blocking close.
    ''' </summary>
    Private save As Boolean = False

    ''' <summary>
    ''' These Win32 calls let the user drag the window by panels and labels instead of a standard
    ''' title bar.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' ReleaseCapture drops the capture the control took on mouse-down. Windows can then handle the
    ''' system-command message sent next as a move of the whole form.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a drag with the left button moves the window. Plain mouse motion over the panel is
        ' ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    ''' <summary>
    ''' Same drag behaviour as the title panel, so the company label and Panel2 also move the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub PanelCampos_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Closing is refused while a capture is pending, so unsaved fields are not silently lost.
        If save = True Then
            MsgBox("Atención! Hay una captura de producto en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        Else
            Me.Close()
            Me.Dispose()
            CerrarFormulario()
        End If
    End Sub

    Private Sub FrmProductos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Marks the default newest-150 listing as the current one before the grid is first filled.
        varReporteConsulta = 0
        CargarDGV()
        LlenaBusqueda()
        ' UDM and UDMMP are both filled from CatUDM. Product and raw material pick from the same
        ' unit list.
        LlenarCombo(UDM, "CatUDM", "Concepto", "Concepto")
        LlenarCombo(UDMMP, "CatUDM", "Concepto", "Concepto")
        LlenarCombo(TipoProducto, "CatTipoProducto", "Concepto", "Concepto")
        LlenarCombo(TipoMaterialMP, "CatTipoMaterial", "Concepto", "Concepto")
        LlenarCombo(Cliente, "Clientes", "RazonSoc", "RazonSoc")
        ' Clears the fields after the combos are filled, so the form opens with no product shown.
        ' The date field then gets today's date.
        LimpiarCampos(Panel2)
        Fecha.Text = Date.Today
    End Sub

    Sub CargarDGV()
        ' Only the 150 highest Ids are loaded, newest first. LlenaDatosTODOS is the path that
        ' loads every row.
        Dim linea_sql As String = "SELECT TOP 150 * from Productos order by Id DESC"
        Dim cnx As New SqlConnection(GlobalVariables.cstring)
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Try
            cnx.Open()
            cmd = New SqlCommand
            cmd.CommandText = linea_sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnx
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds) ' When we use the Fill command for SqlClient we can give it three parameters: (DataSet, Table Start, Table Name) The default values are (DataSet,0, 'Table') These are fine, because we are using only one table the default values are acceptable.
            ' Detaching the grid before rebinding makes it take its columns from the new table.
            DGV.DataSource = Nothing
            ' Binding through the DefaultView and BindingSource lets BindingNavigator1 page
            ' through the same rows the grid shows.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            ' Must run after binding, because FormatoFilas addresses the generated columns by
            ' position.
            FormatoFilas()
            cnx.Close()
            cmd = Nothing
        Catch ex As Exception
            ' On failure the full exception text is shown and the grid keeps what it showed
            ' before.
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sets header texts by column position 0 to 21, so the SELECT * result must keep this column
    ''' order. A table with fewer than 22 columns makes the indexer throw. Id and Capturo stay
    ''' loaded but hidden, which CargaDatos relies on when it reads those cells by name.
    ''' </summary>
    Sub FormatoFilas()

        With DGV
            .Columns(0).HeaderText = "Id."
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Fecha"
            .Columns(2).HeaderText = "Capturó"
            .Columns(2).Visible = False
            .Columns(3).HeaderText = "Clasificación"
            .Columns(4).HeaderText = "No. Parte"
            .Columns(5).HeaderText = "Descripción"
            .Columns(6).HeaderText = "Cliente"
            .Columns(7).HeaderText = "Unidad de Medida"
            .Columns(8).HeaderText = "Peso en libras"
            .Columns(9).HeaderText = "Tipo de Producto"
            .Columns(10).HeaderText = "Dibujo"
            .Columns(11).HeaderText = "Revisión"
            .Columns(12).HeaderText = "Precio"
            ' C2 shows the value as currency with two decimals in the current culture; for
            ' example, 1234.5 becomes $1,234.50 under en-US.
            .Columns(12).DefaultCellStyle.Format = "C2"
            .Columns(13).HeaderText = "Móneda"
            .Columns(14).HeaderText = "No. Parte MP"
            .Columns(15).HeaderText = "Descripción MP"
            .Columns(16).HeaderText = "Tipo Material MP"
            .Columns(17).HeaderText = "Diámetro/Longitud/Meds."
            .Columns(18).HeaderText = "Unidad de Medida MP"
            .Columns(19).HeaderText = "Rendimiento"
            .Columns(20).HeaderText = "Costo M.P."
            .Columns(20).DefaultCellStyle.Format = "C2"
            .Columns(21).HeaderText = "Móneda MP"
        End With
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' A pending capture must be saved or discarded before another one starts.
        If save = True Then
            MsgBox("Atención! Hay una captura de producto en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The first time, the modal access dialog runs and its outcome is read back from the
        ' shared VarClaveOK. Later calls skip the dialog by forcing VarClaveOK True.
        If PassReg = False Then
            VarOpcion = "Catálogo Productos de Fab."
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then   'PASSWORD VALIDATION
            PassReg = True
            ' Refreshes the raw-material part combo from Productos, so numbers saved earlier are
            ' offered; picking one lets CargaMP copy their data.
            LlenarCombo(NoParteMP, "Productos", "NoParteMP", "NoParteMP")
            LimpiarCampos(Panel2)
            Fecha.Text = Date.Today
            Capturo.Text = varUsuarioAcceso
            NoParte.Focus()
            ' Clears the drawing preview left by the last loaded product.
            PDF.src = Nothing
            btnGrabar.Enabled = True
            btnEliminar.Enabled = True
            ' From here on, close, Nuevo and CargaDatos are blocked until Grabar succeeds or the
            ' capture is discarded.
            save = True
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        ' Each listed TextBox or ComboBox must have text. The first empty one stops the save and
        ' is named by its Tag, so every listed control's Tag must hold a readable field name.
        ' Dibujo and Fecha are not in the list and may be empty.
        For Each ctrl As Control In {NoParte, Clasificacion, Descripcion, Cliente, Revision, UDM, Peso, TipoProducto, Costo, NoParteMP, DescripcionMP, TipoMaterialMP, UDMMP, MedMP, Rendimiento, CostoMP, MonedaMP, MonedaPro}
            If TypeOf (ctrl) Is TextBox Or TypeOf (ctrl) Is ComboBox Then
                If ctrl.Text Is Nothing Or IsDBNull(ctrl.Text) Or ctrl.Text = "" Then
                    MsgBox("Atención! El campo " & ctrl.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Exit Sub
                End If
            End If
        Next

        Dim linea_sql As String = ""
        ' An empty Id means a new capture, which gives an INSERT. CargaDatos and the read-back
        ' after an insert fill Id, which gives an UPDATE of that row.
        If Id.Text = "" Then
            linea_sql = "INSERT INTO Productos (Fecha, Capturo, Clasificacion, NoParte, Descripcion, Cliente, UDM, Peso, TipoProducto, Dibujo, Revision, Costo, MonedaPro, NoParteMP, DescripcionMP, TipoMaterial, Meds, UDMMP, Rendimiento, CostoMP, MonedaMP) 
                   VALUES (@Fecha, @Capturo, @Clasificacion, @NoParte, @Descripcion, @Cliente, @UDM, @Peso, @TipoProducto, @Dibujo, @Revision, @Costo, @MonedaPro,  @NoParteMP, @DescripcionMP, @TipoMaterial, @Meds, @UDMMP, @Rendimiento, @CostoMP, @MonedaMP)"
        Else
            linea_sql = "UPDATE Productos SET Fecha=@Fecha, Capturo=@Capturo, Clasificacion=@Clasificacion, NoParte=@NoParte, Descripcion=@Descripcion, Cliente=@Cliente, UDM=@UDM, Peso=@Peso, 
TipoProducto=@TipoProducto, Dibujo=@Dibujo, Revision=@Revision, Costo=@Costo, MonedaPro=@MonedaPro, NoParteMP=@NoParteMP, DescripcionMP=@DescripcionMP, TipoMaterial=@TipoMaterial, Meds=@Meds, UDMMP=@UDMMP, Rendimiento=@Rendimiento, CostoMP=@CostoMP, MonedaMP=@MonedaMP WHERE Id =@Id"
        End If

        Try
            Dim cnx As New SqlConnection(cstring)
            Dim cmd As New SqlCommand(linea_sql, cnx)
            cnx.Open()
            ' AddWithValue infers each parameter type from the .NET value. Most fields, including
            ' Fecha and Peso, go as strings and the server converts them to the column types.
            cmd.Parameters.AddWithValue("@Fecha", Fecha.Text)
            ' The capturer is always the current user, not the Capturo box, so an UPDATE reassigns
            ' the row to whoever saves it.
            cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            cmd.Parameters.AddWithValue("@Clasificacion", Clasificacion.Text)
            cmd.Parameters.AddWithValue("@NoParte", NoParte.Text)
            cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            cmd.Parameters.AddWithValue("@Cliente", Cliente.Text)
            cmd.Parameters.AddWithValue("@UDM", UDM.Text)
            cmd.Parameters.AddWithValue("@Peso", Peso.Text)
            cmd.Parameters.AddWithValue("@TipoProducto", TipoProducto.Text)
            cmd.Parameters.AddWithValue("@Dibujo", Dibujo.Text)
            cmd.Parameters.AddWithValue("@Revision", Revision.Text)
            ' CDbl accepts the currency-formatted text that FormatCurrency leaves in the box; for
            ' example, $1,234.50 becomes 1234.5 under en-US. Text that is not a number throws and
            ' lands in the Catch, so nothing is written.
            cmd.Parameters.AddWithValue("@Costo", CDbl(Costo.Text))
            cmd.Parameters.AddWithValue("@MonedaPro", MonedaPro.Text)
            cmd.Parameters.AddWithValue("@NoParteMP", NoParteMP.Text)
            cmd.Parameters.AddWithValue("@DescripcionMP", DescripcionMP.Text)
            cmd.Parameters.AddWithValue("@TipoMaterial", TipoMaterialMP.Text)
            cmd.Parameters.AddWithValue("@Meds", MedMP.Text)
            cmd.Parameters.AddWithValue("@UDMMP", UDMMP.Text)
            cmd.Parameters.AddWithValue("@Rendimiento", Rendimiento.Text)
            cmd.Parameters.AddWithValue("@CostoMP", CDbl(CostoMP.Text))
            cmd.Parameters.AddWithValue("@MonedaMP", MonedaMP.Text)
            ' Only the UPDATE text references @Id, so the parameter is added just in that case.
            If Id.Text <> "" Then
                cmd.Parameters.AddWithValue("@Id", Id.Text)
            End If
            cmd.ExecuteNonQuery()
            cnx.Close()
            ' The grid is reloaded before the new Id is read back, so the new row is already
            ' listed.
            CargarDGV()
            If Id.Text = "" Then
                ' The INSERT does not return the new key, so it is read back as the newest row with
                ' this part number and description. Quotes are doubled to fit inside the literal.
                Id.Text = DMaxCriterio("Id", "Productos", "NoParte='" & Replace(NoParte.Text, "'", "''") & "' and Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
            End If
            ' Cleared only after the write succeeds. If an exception occurs, save stays True and
            ' the capture stays blocked from closing.
            save = False
            MsgBox("Atención! Registro guardado exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' Built before any field is cleared, so the log entry holds the values on screen at the
        ' moment of the click.
        Dim detalles As String = "No. de Reg.: " & Id.Text & " No. Parte: " & NoParte.Text & " Descripcion " & Descripcion.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Cliente: " & Cliente.Text

        ' And binds tighter than Or, so the save test applies only to the empty-Id case. An empty
        ' Id while save is False has no record to delete and does nothing.
        If (Id.Text Is Nothing) Or IsDBNull(Id.Text) Or (Id.Text = "") And save = True Then
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                Capturo.Text = ""
                ' This branch clears the whole form, while the delete branch below clears only
                ' Panel2.
                LimpiarCampos(Me)
                btnEliminar.Enabled = True
                save = False
            End If
        ElseIf Id.Text <> "" Then
            If PassReg = False Then
                VarOpcion = "Catálogo Productos de Fab."
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If
            ' The same once-per-form access gate as Nuevo and CargaDatos.
            If VarClaveOK = True Then   'PASSWORD VALIDATION
                PassReg = True
                If MsgBox("Atención! Esta seguro de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                    ' The Id is passed as a parameter, so the text in the box cannot change the
                    ' statement.
                    Dim linea_sql As String = "DELETE FROM Productos WHERE Id=@Id"
                    Try
                        Dim cnx As New SqlConnection(cstring)
                        Dim cmd As New SqlCommand(linea_sql, cnx)
                        cnx.Open()
                        cmd.Parameters.AddWithValue("@Id", Id.Text)
                        cmd.ExecuteNonQuery()
                        cnx.Close()
                        ' The log entry is written only after the DELETE succeeds, using the
                        ' details captured at the start of the handler.
                        CreaBitacora(varUsuarioAcceso, "Productos de Fab.", "Eliminar Producto", detalles)
                        Capturo.Text = ""
                        LimpiarCampos(Panel2)
                        btnEliminar.Enabled = True
                        save = False
                        ' Reloads the newest-150 listing, so the deleted row disappears from the
                        ' grid.
                        CargarDGV()
                        MsgBox("Atención! registro eliminado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
                    End Try
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        End If
    End Sub

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        varReporteConsulta = 0
        CargarDGV()
    End Sub

    '------- A P E R T U R A   D E   E X P L O R A D O R    ----------
    Private Sub btnPathDibujo_Click(sender As Object, e As EventArgs) Handles btnPathDibujo.Click
        With OpenFileDialog1
            ' FilterIndex is 1-based, so the first entry, All Files, is preselected. Any file can
            ' therefore be chosen and handed to the PDF viewer.
            .Filter = "All Files|*.*|PDFs|*.pdf"
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The full local path is what Grabar stores. Later previews work only while the file
            ' still exists at that path.
            Dibujo.Text = OpenFileDialog1.FileName
            CargaPDF(Dibujo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Loads the file into the PDF control only if it exists, fitted to the view and without a
    ''' toolbar, as a small preview. A missing file shows an error and leaves the current preview as
    ''' it was.
    ''' </summary>
    Sub CargaPDF(ByVal Ruta As String)
        If File.Exists(Ruta) Then
            PDF.LoadFile(Ruta)
            PDF.setView("Fit")

            PDF.setShowToolbar(False)
            PDF.Visible = True
        Else
            MessageBox.Show("El archivo .PDF no existe en la ruta especificada.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '------- Lamado a Catálogos Universales -------

    Private Sub btnCatUDM_Click(sender As Object, e As EventArgs) Handles btnCatUDM.Click
        AbrirCatalogoUniversal("CatUDM", "Unidad de Medida", "Productos", UDM, "Concepto")
    End Sub

    Private Sub btnCatTipoProd_Click(sender As Object, e As EventArgs) Handles btnCatTipoProd.Click
        AbrirCatalogoUniversal("CatTipoProducto", "Tipo de Producto", "Productos", TipoProducto, "Concepto")
    End Sub

    Private Sub btnCatUDMMP_Click(sender As Object, e As EventArgs) Handles btnCatUDMMP.Click
        AbrirCatalogoUniversal("CatUDM", "Unidad de Medida", "Productos", UDMMP, "Concepto")
    End Sub

    Private Sub btnCatTipoMaterial_Click(sender As Object, e As EventArgs) Handles btnCatTipoMaterial.Click
        AbrirCatalogoUniversal("CatTipoMaterial", "Tipo de Material", "Productos", TipoMaterialMP, "Concepto")
    End Sub

    ''' <summary>
    ''' Configures the shared default instance of FrmCatUniversalResponsive in a fixed order before
    ''' showing it as a modal dialog. The table name is set before CargarDGV1, then the target
    ''' combo, title and field name follow. Because the default instance is reused, these settings
    ''' carry over between calls.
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

    '----- S U B   P A R A   L L E N A R   C O M B O S   ----
    Sub LLenarComboLocal(cb As ComboBox, tblname As String, Campo1 As String, campo2 As String, drop As Boolean)
        Dim cnx As New SqlConnection(GlobalVariables.cstring)
        Dim linea_sql As String
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim cmd As SqlCommand

        cnx.Open()
        linea_sql = "SELECT " & Campo1 & " as c1, " & campo2 & " as c2  FROM " & tblname
        cmd = New SqlClient.SqlCommand
        cmd.CommandText = linea_sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnx
        da = New SqlClient.SqlDataAdapter(cmd)
        ds = New DataSet
        da.Fill(ds)
        cnx.Close()
        cb.DataSource = (ds.Tables(0))
        cb.DisplayMember = "c2"
        cb.ValueMember = "c2"
        cb.SelectedIndex = -1 ' ningún elemento seleccionado
        cb.DroppedDown = drop
    End Sub

    ''' <summary>
    ''' One handler serves both cost boxes. NumConFrac decides which keystrokes are accepted.
    ''' </summary>
    Private Sub Costo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Costo.KeyPress, CostoMP.KeyPress
        NumConFrac(sender, e)
    End Sub

    Private Sub Peso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Peso.KeyPress
        NumConFrac(sender, e)
    End Sub

    Private Sub BtnEditar_Click(sender As Object, e As EventArgs) Handles BtnEditar.Click
        CargaDatos()
    End Sub

    ''' <summary>
    ''' A double-click on cell content loads the current row, the same as Editar.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        CargaDatos()
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into the fields by column name, after the same pending-capture
    ''' check and access gate as Nuevo. A NULL cell cannot be converted to Text and throws. The copy
    ''' then stops partway with earlier fields already filled, the error is shown, and the buttons
    ''' are not re-enabled. No current row also lands in the Catch.
    ''' </summary>
    Public Sub CargaDatos()

        If save = True Then
            MsgBox("Atención! Hay una captura de producto en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If PassReg = False Then
            VarOpcion = "Catálogo Productos de Fab."
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then   'PASSWORD VALIDATION
            PassReg = True
            Try
                ' Filling Id first makes the next Grabar an UPDATE of this row.
                Id.Text = DGV.CurrentRow.Cells("Id").Value
                Fecha.Text = DGV.CurrentRow.Cells("Fecha").Value
                Capturo.Text = DGV.CurrentRow.Cells("Capturo").Value
                Clasificacion.Text = DGV.CurrentRow.Cells("Clasificacion").Value
                NoParte.Text = DGV.CurrentRow.Cells("NoParte").Value
                Descripcion.Text = DGV.CurrentRow.Cells("Descripcion").Value
                Cliente.Text = DGV.CurrentRow.Cells("Cliente").Value
                UDM.Text = DGV.CurrentRow.Cells("UDM").Value
                Peso.Text = DGV.CurrentRow.Cells("Peso").Value
                TipoProducto.Text = DGV.CurrentRow.Cells("TipoProducto").Value
                Dibujo.Text = DGV.CurrentRow.Cells("Dibujo").Value
                Revision.Text = DGV.CurrentRow.Cells("Revision").Value
                NoParteMP.Text = DGV.CurrentRow.Cells("NoParteMP").Value
                DescripcionMP.Text = DGV.CurrentRow.Cells("DescripcionMP").Value
                TipoMaterialMP.Text = DGV.CurrentRow.Cells("TipoMaterial").Value
                MedMP.Text = DGV.CurrentRow.Cells("Meds").Value
                UDMMP.Text = DGV.CurrentRow.Cells("UDMMP").Value
                Costo.Text = DGV.CurrentRow.Cells("Costo").Value
                Rendimiento.Text = DGV.CurrentRow.Cells("Rendimiento").Value
                CostoMP.Text = DGV.CurrentRow.Cells("CostoMP").Value
                MonedaPro.Text = DGV.CurrentRow.Cells("MonedaPro").Value
                MonedaMP.Text = DGV.CurrentRow.Cells("MonedaMP").Value

                ' Shows the stored costs as currency with two decimals; for example, 1234.5
                ' becomes $1,234.50 under en-US. CDbl in Grabar turns them back into numbers.
                Costo.Text = FormatCurrency(Costo.Text, 2)
                CostoMP.Text = FormatCurrency(CostoMP.Text, 2)

                ' An empty drawing path skips the preview. A path to a missing file is reported by
                ' CargaPDF.
                If Not (Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or (Dibujo.Text = "")) Then
                    Call CargaPDF(Dibujo.Text)
                End If
                btnGrabar.Enabled = True
                btnEliminar.Enabled = True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds an in-memory list of seven search options for the toolbar combo. Codigo holds a
    ''' Productos column name and Descripcion the label shown. bsFiltro_KeyDown compares the shown
    ''' label, not Codigo, so any label changed here must be changed there too.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim tabla As DataTable = New DataTable("Tabla") ' Crea una tabla temporal.
        Dim linea As DataRow ' sirve para insertar filas en la tabla temporal.
        tabla.Columns.Add("Codigo")   ' 1ª columna
        tabla.Columns.Add("Descripcion")  ' 2ª columna
        linea = tabla.NewRow  ' Crea una fila nueva.

        linea("Codigo") = "NoParte"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "No Parte"  ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "Descripcion"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "Descripción"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "Cliente"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "Cliente"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "TipoProducto"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "Tipo Producto"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "NoParteMP"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "No Parte Materia Prima"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "DescripcionMP"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "Descripción Materia Prima"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        linea = tabla.NewRow
        linea("Codigo") = "TipoMaterial"   ' A la columna "Codigo" asigno el primer valor.
        linea("Descripcion") = "Tipo Material"   ' A la columna "Descripcion" asigno el valor.
        tabla.Rows.Add(linea)  ' Añade la linea a la tabla.

        bsCriterio.ComboBox.DataSource = tabla  ' Fuente de datos del ComboBox.
        bsCriterio.ComboBox.ValueMember = "Codigo"  ' Valor de la propiedad "value".
        bsCriterio.ComboBox.DisplayMember = "Descripcion" ' Lo que verá la columna "Descripcion".
    End Sub

    Private Sub bsCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles bsCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            bsFiltro.Text = ""
            If bsCriterio.ComboBox.Text = "TODOS *.*" Then
                LlenaDatosTODOS()
                ' Records the full listing as the current one.
                varReporteConsulta = 2

            End If
        End If
    End Sub

    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Each branch builds a LIKE fragment with % on both ends, so it is a contains
                ' match. Single quotes are doubled to keep the typed text inside the literal. If
                ' no label matches, no search is run.
                If bsCriterio.ComboBox.Text = "No Parte" Then
                    ' For example, typing A'B with No Parte selected gives the fragment NoParte
                    ' like '%A''B%'.
                    varCriterioConsulta = "NoParte like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = "Descripcion like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Cliente" Then
                    varCriterioConsulta = "Cliente like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Tipo Producto" Then
                    varCriterioConsulta = "TipoProducto like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "No Parte Materia Prima" Then
                    varCriterioConsulta = "NoParteMP like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción Materia Prima" Then
                    varCriterioConsulta = "DescripcionMP like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Tipo Material" Then
                    varCriterioConsulta = "TipoMaterial like '%" & Replace(bsFiltro.Text, "'", "''") & "%'"
                Else
                    Exit Sub
                End If
                ' Marks the Enter key as handled, then loads the filtered rows and records 1 as
                ' the current listing.
                e.Handled = True
                LlenaDatos()
                varReporteConsulta = 1

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Places varCriterioConsulta straight after WHERE, so it must be set before this call. An
    ''' empty criterion makes the SQL invalid, and the error is shown by the Catch. Unlike CargarDGV
    ''' there is no TOP limit, and the binding steps are the same.
    ''' </summary>
    Sub LlenaDatos()
        Dim linea_sql As String = "SELECT * from Productos where " & varCriterioConsulta & " ORDER BY ID DESC"
        Dim cnx As New SqlConnection(GlobalVariables.cstring)
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Try
            cnx.Open()
            cmd = New SqlCommand
            cmd.CommandText = linea_sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnx
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds) ' When we use the Fill command for SqlClient we can give it three parameters: (DataSet, Table Start, Table Name) The default values are (DataSet,0, 'Table') These are fine, because we are using only one table the default values are acceptable.
            DGV.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            cnx.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    Sub LlenaDatosTODOS()
        ' Loads every row, newest first, with no row limit, using the same binding as CargarDGV.
        Dim linea_sql As String = "SELECT * from Productos ORDER BY ID DESC"
        Dim cnx As New SqlConnection(GlobalVariables.cstring)
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet

        Try
            cnx.Open()
            cmd = New SqlCommand
            cmd.CommandText = linea_sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnx
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds) ' When we use the Fill command for SqlClient we can give it three parameters: (DataSet, Table Start, Table Name) The default values are (DataSet,0, 'Table') These are fine, because we are using only one table the default values are acceptable.
            DGV.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            cnx.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub Costo_Validated(sender As Object, e As EventArgs) Handles Costo.Validated, CostoMP.Validated
        ' Empty text is left as it is, since FormatCurrency needs a number. A value of 12.5
        ' becomes $12.50 under en-US.
        If Not Costo.Text = "" Then
            Costo.Text = FormatCurrency(Costo.Text, 2)
        End If
    End Sub

    Private Sub Costo_KeyDown(sender As Object, e As KeyEventArgs) Handles Costo.KeyDown, CostoMP.KeyDown
        ' Enter applies the same currency formatting without the user leaving the box.
        If e.KeyCode = Keys.Enter Then
            If Not Costo.Text = "" Then
                Costo.Text = FormatCurrency(Costo.Text, 2)
            End If
        End If

    End Sub

    Private Sub PDF_Enter(sender As Object, e As EventArgs)
        PDF.Location = New Point(16, 16)
        PDF.Size = New Size(933, 192)
    End Sub

    Private Sub PDF_Leave(sender As Object, e As EventArgs)
        PDF.Location = New Point(757, 16)
        PDF.Size = New Size(192, 192)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report type is set in the shared variable before the report form opens. A new report
        ' form is created and shown modally each time.
        varTipoReporte = "PRODUCTOS"
        Dim d As New frmRepUniHMan
        d.lblEncabezado.Text = "Reporte: HISTORIAL DE PRODUCTOS"
        d.Text = "Reporte: HISTORIAL DE PRODUCTOS"
        d.ShowDialog()
    End Sub

    Private Sub PDF_Enter_1(sender As Object, e As EventArgs) Handles PDF.Enter
        ' Focusing the preview opens the stored drawing path in the system's default application.
        ' Nothing happens if the file is missing.
        Dim pdfPath As String = Dibujo.Text ' Ruta al archivo PDF

        ' Verificar si el archivo existe
        If File.Exists(pdfPath) Then
            Try
                ' Abrir el archivo PDF con la aplicación predeterminada del sistema
                AbrirConPredeterminado(pdfPath)
            Catch ex As Exception
                ' Manejar cualquier error que pueda ocurrir al intentar abrir el PDF
                MessageBox.Show("No se pudo abrir el archivo PDF.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub NoParte_Validated(sender As Object, e As EventArgs) Handles NoParte.Validated
        ' Before any capture or access, typed text is erased, which points the user to Nuevo. Once
        ' PassReg is True, text is kept even when no capture is pending.
        If save = False And PassReg = False And NoParte.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            NoParte.Text = ""
        End If
    End Sub

    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        If save = False And PassReg = False And Descripcion.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            Descripcion.Text = ""
        End If
    End Sub

    Private Sub NoParteMP_Validated(sender As Object, e As EventArgs) Handles NoParteMP.Validated
        ' Without a capture or access, non-empty text is erased. Otherwise leaving the box runs
        ' CargaMP, even when the box is empty.
        If save = False And PassReg = False Then
            If NoParteMP.Text = "" Then Exit Sub
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            NoParteMP.Text = ""
        Else
            CargaMP()
        End If
    End Sub

    Private Sub NoParteMP_KeyDown(sender As Object, e As KeyEventArgs) Handles NoParteMP.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargaMP()
        End If
    End Sub

    Sub CargaMP()
        ' Fills the raw-material fields from an existing product with the same NoParteMP, so a new
        ' product reuses that data. There is one lookup per field, and quotes are doubled to stay
        ' inside the literal.
        TipoMaterialMP.Text = DLookup("TipoMaterial", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        DescripcionMP.Text = DLookup("DescripcionMP", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        MedMP.Text = DLookup("Meds", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        UDMMP.Text = DLookup("UDMMP", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        Rendimiento.Text = DLookup("Rendimiento", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        CostoMP.Text = DLookup("CostoMP", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
        MonedaMP.Text = DLookup("MonedaMP", "Productos", "NoParteMP='" & Replace(NoParteMP.Text, "'", "''") & "'")
    End Sub

    Private Sub Rendimiento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Rendimiento.KeyPress
        NumConFrac(sender, e)

    End Sub

    Private Sub btnGrande_Click(sender As Object, e As EventArgs) Handles btnGrande.Click
        ' With no path, a message is shown. Otherwise the file opens in the system's default
        ' application, outside the small preview.
        If Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or (Dibujo.Text = "") Then
            MsgBox("Atención! No existe dibujo para abrir.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        Else
            AbrirConPredeterminado(Dibujo.Text)

        End If
    End Sub

    Private Sub DGVDatos_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DGV.DataError
        ' Stops the grid from showing its default error dialog when a cell value cannot be
        ' displayed or committed, and cancels that operation.
        e.ThrowException = False
        e.Cancel = True
    End Sub

End Class
