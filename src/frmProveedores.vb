' Maintains a supplier catalogue stored in the SQL Server table Proveedores. A grid shows up to
' 150 rows, a toolbar search narrows them, and a panel of fields lets the user create, edit or
' delete a supplier, attach a logo, open its evaluation and print a report. New, Edit/double-click
' and Delete first pass an access check through frmAcceso, which is asked only once per form
' instance and then remembered in PassReg. Save validates the required fields and runs an INSERT
' when Id is empty or an UPDATE otherwise. The save flag marks an unsaved new capture and blocks
' Close, New and loading another row until it is saved or discarded. Module-level variables carry
' the connection string, current user, search criterion, report mode and the supplier handed to
' the evaluation form.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data.SqlClient

Public Class frmProveedores

    Dim CadenaBusqueda As String = ""
    ''' <summary>
    ''' Starts False and becomes True after the first accepted access check, so later New, Edit and
    ''' Delete skip frmAcceso. It is never set back to False in this class.
    ''' </summary>
    Dim PassReg As Boolean
    ''' <summary>
    ''' True only while a capture started by New is open. It is cleared by a successful save, a
    ''' delete, discarding the capture, or Load. Loading an existing row does not set it.
    ''' </summary>
    Dim save As Boolean = False

    ''' <summary>
    ''' Win32 calls used by the two MouseMove handlers below to let the user move the borderless
    ''' form with the mouse.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Acts only while the left button is held. Capture is released first so the message sent to
    ''' the form's own handle is handled by Windows instead of by this label.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Same handling as the header label, so the whole title bar panel can be used to drag the
    ''' form.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Closing is refused while a new capture is unsaved. The user must Save or Delete (discard)
    ''' first.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click

        If save = True Then

            MsgBox("Atención! Hay una captura de proveedor en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub

        Else

            Me.Close()
            Me.Dispose()
            ' Runs last, after the form has already been closed and disposed.
            CerrarFormulario()

        End If

    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Dim myform As Form = Me
        myform.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The grid is bound and the search combo filled before the fields are cleared. LimpiarCampos
    ''' also puts the placeholder image in Foto, and save is forced to False so the form opens with
    ''' nothing in progress.
    ''' </summary>
    Private Sub frmCatProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CargarDGV()
        LlenaBusqueda()

        LimpiarCampos(Me)
        save = False

    End Sub

    ''' <summary>
    ''' Loads the 150 newest suppliers, highest Id first, into a fresh DataSet. Their DefaultView is
    ''' bound through BindingSource1, which the navigator and the grid share. Column positions in
    ''' the SELECT fix the indexes used below and in FormatoFilas, so reordering the columns here
    ''' means renumbering those too. LlenaDatos and CargaTodas repeat this setup.
    ''' </summary>
    Sub CargarDGV()

        '*****************************************************Cargando Datos
        Dim sTSQL As String
        sTSQL = "SELECT TOP 150 Id, Fecha, Tipo, RazonSoc, NombreCom, Calle, Numero, Colonia, CodPos, Estado, Pais, " &
            "TelUno, TelDos, Credito, LimiteCred, Plazo, Contacto1, Email1, Ext1, Contacto2, Email2, Ext2, Notas, " &
            "Capturo, FechaEval, Calificacion  from Proveedores  order by Id DESC"

        Dim conn As SqlConnection = New SqlConnection(cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandText = sTSQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim dsDatos As DataSet
            Dim sdDatos As SqlDataAdapter = New SqlDataAdapter(cmd)
            dsDatos = New DataSet
            sdDatos.Fill(dsDatos)
            DGVProve.DataSource = Nothing
            BindingSource1.DataSource = dsDatos.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVProve.DataSource = BindingSource1
            ' Index 23 is Capturo in the SELECT order and stays hidden. It is still in the row, so
            ' CargaRegistro can read it by name.
            DGVProve.Columns(23).Visible = False
            ' Calificacion is stored as a fraction. For example, 0.85 shows as "85.00 %" under the
            ' "P" format, though the exact text depends on the culture.
            DGVProve.Columns(25).DefaultCellStyle.Format = "P" 'pone el 0.0% en las calificaciones cal...
            FormatoFilas()

            ' The connection is closed here and again in Finally. Closing an already closed
            ' SqlConnection is allowed, so the double call does no harm.
            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the headers strictly by position, matching the SELECT order shared by all three
    ''' loaders. Index 23 (Capturo) is skipped because that column is hidden.
    ''' </summary>
    Sub FormatoFilas()

        With DGVProve

            'FORMATOS DE FILAS
            .Columns(0).HeaderText = "Id. Proveedor"
            .Columns(1).HeaderText = "Fecha"
            .Columns(2).HeaderText = "Tipo Prov."
            .Columns(3).HeaderText = "Razón Social"
            .Columns(4).HeaderText = "Nombre Comercial"
            .Columns(5).HeaderText = "Calle"
            .Columns(6).HeaderText = "Número"
            .Columns(7).HeaderText = "Colonia"
            .Columns(8).HeaderText = "Cod. Postal"
            .Columns(9).HeaderText = "Estado"
            .Columns(10).HeaderText = "País"
            .Columns(11).HeaderText = "Teléfono 1"
            .Columns(12).HeaderText = "Teléfono 2"
            .Columns(13).HeaderText = "Crédito"
            .Columns(14).HeaderText = "Límite Cred."
            .Columns(15).HeaderText = "Plazo (días)"
            .Columns(16).HeaderText = "Contácto 1"
            .Columns(17).HeaderText = "E-mail"
            .Columns(18).HeaderText = "Ext. 1"
            .Columns(19).HeaderText = "Contácto 2"
            .Columns(20).HeaderText = "E-mail"
            .Columns(21).HeaderText = "Ext. 2"
            .Columns(22).HeaderText = "Notas"
            .Columns(24).HeaderText = "Fecha Eval."
            .Columns(25).HeaderText = "Calif."

        End With

    End Sub

    ''' <summary>
    ''' Builds a two-column in-memory table of six search criteria and binds it to the toolbar
    ''' combo. The filter in bsFiltro_KeyDown compares the combo's displayed Descripcion text, not
    ''' the Codigo value. Renaming a Descripcion here therefore requires the same change in the
    ''' matching branch there.
    ''' </summary>
    Sub LlenaBusqueda()

        'AQUI FILTRAMOS SEGUN EL CLIENTE
        Dim tBusca As DataTable = New DataTable("Tabla")

        tBusca.Columns.Add("Codigo")
        tBusca.Columns.Add("Descripcion")

        Dim dr As DataRow
        dr = tBusca.NewRow()
        dr("Codigo") = "RazonS"
        dr("Descripcion") = "Razón Social"
        tBusca.Rows.Add(dr)

        dr = tBusca.NewRow()
        dr("Codigo") = "NomCom"
        dr("Descripcion") = "Nombre Comercial"
        tBusca.Rows.Add(dr)

        dr = tBusca.NewRow()
        dr("Codigo") = "Tel1"
        dr("Descripcion") = "Teléfono 1"
        tBusca.Rows.Add(dr)

        dr = tBusca.NewRow()
        dr("Codigo") = "Tel2"
        dr("Descripcion") = "Teléfono 2"
        tBusca.Rows.Add(dr)

        dr = tBusca.NewRow()
        dr("Codigo") = "Credito"
        dr("Descripcion") = "Crédito"
        tBusca.Rows.Add(dr)

        dr = tBusca.NewRow()
        dr("Codigo") = "Contacto"
        dr("Descripcion") = "Contácto 1"
        tBusca.Rows.Add(dr)

        bsCriterio.ComboBox.DataSource = tBusca
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"

    End Sub

    ''' <summary>
    ''' On Enter, turns the chosen criterion and typed text into a WHERE fragment in the module
    ''' variable varCriterioConsulta, then reloads the grid through LlenaDatos. Other keys do
    ''' nothing.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                ' Single quotes are doubled so they stay inside the SQL string literal. For
                ' example, O'Neil becomes O''Neil.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")

                ' The choice is made on the displayed text. With "Teléfono 1" and filter 555, the
                ' fragment is " TelUno like '%555%'". If no branch matches, varCriterioConsulta
                ' keeps whatever value it had before.
                If bsCriterio.ComboBox.Text = "Razón Social" Then
                    varCriterioConsulta = " RazonSoc like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Nombre Comercial" Then
                    varCriterioConsulta = " NombreCom like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Teléfono 1" Then
                    varCriterioConsulta = " TelUno like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Teléfono 2" Then
                    varCriterioConsulta = " TelDos like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Contácto 1" Then
                    varCriterioConsulta = " Contacto1 like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Crédito" Then
                    varCriterioConsulta = " Credito like '%" & filtro & "%'"
                End If

                ' LlenaDatos reads varCriterioConsulta, so it must run after the fragment is
                ' assigned above.
                LlenaDatos()

                ' Marks that the grid now shows a filtered result. btnVerTodos sets it back to 0.
                varReporteConsulta = 1

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same column list, grid binding and formatting as CargarDGV, but limited by
    ''' varCriterioConsulta and with no ORDER BY, so the 150 rows come back in server order. If the
    ''' criterion is empty, the statement ends in a bare "where". The server rejects that, and the
    ''' Catch shows the error.
    ''' </summary>
    Sub LlenaDatos()

        '*****************************************************Cargando Datos
        Dim sTSQL As String
        sTSQL = "SELECT TOP 150 Id, Fecha, Tipo, RazonSoc, NombreCom, Calle, Numero, Colonia, CodPos, " &
            "Estado, Pais, TelUno, TelDos, Credito, LimiteCred, Plazo, Contacto1, Email1, Ext1, Contacto2, " &
            "Email2, Ext2, Notas, Capturo, FechaEval, Calificacion from Proveedores " &
            "where " & varCriterioConsulta

        Dim conn As SqlConnection = New SqlConnection(cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandText = sTSQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim dsDatos As DataSet
            Dim sdDatos As SqlDataAdapter = New SqlDataAdapter(cmd)
            dsDatos = New DataSet
            sdDatos.Fill(dsDatos)
            DGVProve.DataSource = Nothing
            BindingSource1.DataSource = dsDatos.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVProve.DataSource = BindingSource1
            DGVProve.Columns(23).Visible = False
            DGVProve.Columns(25).DefaultCellStyle.Format = "P" 'pone el 0.0% en las calificaciones cal...
            FormatoFilas()

            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            conn.Close()
        End Try

    End Sub


    '-----------------------------------------------------------------
    '. LIMPIAR CAMPOS
    '-----------------------------------------------------------------
    Sub LimpiarCampos(ByVal c1 As Control)

        ' Walks every child control of c1. Each type test that fails recurses into that control,
        ' so fields inside nested panels and group boxes are reached at any depth.
        For Each ctrl As Control In c1.Controls
            If TypeOf ctrl Is TextBox Then ctrl.Text = "" Else LimpiarCampos(ctrl)
            If TypeOf ctrl Is ComboBox Then ctrl.Text = "" Else LimpiarCampos(ctrl)
            ' The picker's value is reset to today, as Module1.LimpiarCampos does (Mono cannot parse Text
            ' back through the blank custom format that btnNuevo gives FechaEval).
            If TypeOf ctrl Is DateTimePicker Then CType(ctrl, DateTimePicker).Value = Date.Today Else LimpiarCampos(ctrl)
            If TypeOf ctrl Is CheckBox Then DirectCast(ctrl, CheckBox).Checked = False Else LimpiarCampos(ctrl)
            If TypeOf ctrl Is RadioButton Then DirectCast(ctrl, RadioButton).Checked = False Else LimpiarCampos(ctrl)
            ' Runs on every pass of the loop, so the placeholder image, centred, is what remains
            ' when the walk ends.
            Foto.Image = My.Resources.sin_fotos
            Foto.SizeMode = PictureBoxSizeMode.CenterImage

        Next
    End Sub


    ''' <summary>
    ''' Checks the required fields in a fixed order, stops at the first empty one, and puts focus
    ''' there. TelDos, Ext1, Contacto2, Email2, Ext2 and Notas are optional. Nothing is written
    ''' unless every check passes.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click

        'Validaciones del sistema...

        If RazonSoc.Text Is Nothing Or IsDBNull(RazonSoc.Text) = True Or RazonSoc.Text = "" Then

            MsgBox("Atención!, campo RAZON SOCIAL es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            RazonSoc.Focus()
            Exit Sub

        End If

        If NombreCom.Text Is Nothing Or IsDBNull(NombreCom.Text) = True Or NombreCom.Text = "" Then

            MsgBox("Atención!, campo NOMBRE COMERCIAL es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            NombreCom.Focus()
            Exit Sub

        End If

        If Calle.Text Is Nothing Or IsDBNull(Calle.Text) = True Or Calle.Text = "" Then

            MsgBox("Atención! el campo Calle es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Calle.Focus()
            Exit Sub
        End If

        If Numero.Text Is Nothing Or IsDBNull(Numero.Text) = True Or Numero.Text = "" Then

            MsgBox("Atención! el campo Numero es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Numero.Focus()
            Exit Sub
        End If

        If Colonia.Text Is Nothing Or IsDBNull(Colonia.Text) = True Or Colonia.Text = "" Then

            MsgBox("Atención! el campo Colonia es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Colonia.Focus()
            Exit Sub
        End If

        If CodPos.Text Is Nothing Or IsDBNull(CodPos.Text) = True Or CodPos.Text = "" Then

            MsgBox("Atención! el campo Codigo Postal es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            CodPos.Focus()
            Exit Sub
        End If

        If Estado.Text Is Nothing Or IsDBNull(Estado.Text) = True Or Estado.Text = "" Then

            MsgBox("Atención! el campo Estado es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Estado.Focus()
            Exit Sub
        End If

        If Pais.Text Is Nothing Or IsDBNull(Pais.Text) = True Or Pais.Text = "" Then

            MsgBox("Atención! el campo Pais es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Pais.Focus()
            Exit Sub
        End If

        If Tipo.Text Is Nothing Or IsDBNull(Tipo.Text) = True Or Tipo.Text = "" Then

            MsgBox("Atención!, campo TIPO DE PROVEEDOR es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Tipo.Focus()
            Exit Sub
        End If

        If TelUno.Text Is Nothing Or IsDBNull(TelUno.Text) = True Or TelUno.Text = "" Then

            MsgBox("Atención!, campo TELEFONO 1 es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            TelUno.Focus()
            Exit Sub
        End If

        If Contacto1.Text Is Nothing Or IsDBNull(Contacto1.Text) = True Or Contacto1.Text = "" Then

            MsgBox("Atención!, campo CONTACTO 1 es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Contacto1.Focus()
            Exit Sub
        End If

        If Email1.Text Is Nothing Or IsDBNull(Email1.Text) = True Or Email1.Text = "" Then

            MsgBox("Atención!, campo EMAIL 1 es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Email1.Focus()
            Exit Sub
        End If

        If Credito.Text Is Nothing Or IsDBNull(Credito.Text) = True Or Credito.Text = "" Then

            MsgBox("Atención!, campo CREDITO es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Credito.Focus()
            Exit Sub
        End If

        If LimiteCred.Text Is Nothing Or IsDBNull(LimiteCred.Text) = True Or LimiteCred.Text = "" Then

            MsgBox("Atención!, campo LIMITE DE CREDITO es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            LimiteCred.Focus()
            Exit Sub
        End If

        If Plazo.Text Is Nothing Or IsDBNull(Plazo.Text) = True Or Plazo.Text = "" Then

            MsgBox("Atención!, campo PLAZO DE PAGO es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Plazo.Focus()
            Exit Sub
        End If

        ' Reached only when all required fields hold text. Whether this inserts or updates is
        ' decided inside GuardaRegistro by Id.
        GuardaRegistro()


    End Sub

    ''' <summary>
    ''' An empty Id means a new supplier (INSERT); otherwise the row with that Id is updated. Foto,
    ''' FechaEval and Calificacion are in neither statement, so saving leaves their stored values
    ''' alone. Those are written by btnGuardarImg and the evaluation form.
    ''' </summary>
    Sub GuardaRegistro()

        '-----------------------------------------------------------------------
        ' Guarda Nuevo Registro
        '-----------------------------------------------------------------------
        Dim sTSQL As String = ""
        If Id.Text = "" Then

            sTSQL = "INSERT INTO Proveedores (Capturo, Fecha, Tipo, RazonSoc, NombreCom, Calle, Numero, Colonia, CodPos, Estado," &
            " Pais, TelUno, TelDos, Contacto1, Email1, Ext1, Contacto2, Email2, Ext2, Notas, Credito, LimiteCred, Plazo)" &
            " VALUES (@Capturo, @Fecha, @Tipo, @RazonSoc, @NombreCom, @Calle, @Numero, @Colonia, @CodPos, @Estado," &
            " @Pais, @TelUno, @TelDos, @Contacto1, @Email1, @Ext1, @Contacto2, @Email2, @Ext2, @Notas, @Credito, @LimiteCred, @Plazo)"
        Else

            '-----------------------------------------------------------------------
            ' Actualiza Registro Existente
            '-----------------------------------------------------------------------

            sTSQL = "UPDATE Proveedores SET Capturo=@Capturo, Fecha=@Fecha, Tipo=@Tipo, RazonSoc=@RazonSoc, NombreCom=@NombreCom, " &
                "Calle=@Calle, Numero=@Numero, Colonia=@Colonia, CodPos=@CodPos, Estado=@Estado, Pais=@Pais, TelUno=@TelUno, " &
                "TelDos=@TelDos, Contacto1=@Contacto1, Email1=@Email1, Ext1=@Ext1, Contacto2=@Contacto2, Email2=@Email2, " &
                "Ext2=@Ext2, Notas=@Notas, Credito=@Credito, LimiteCred=@LimiteCred, Plazo=@Plazo WHERE id =@Id"
        End If

        Dim conn As SqlConnection = New SqlConnection(cstring)
        Try
            Dim comm As SqlCommand = New SqlCommand(sTSQL, conn)
            conn.Open()
            '-----------------------------------------------------------------------
            ' Parámetros de la Consulta
            '-----------------------------------------------------------------------
            comm.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            ' Takes the picker's date value, not its displayed text.
            comm.Parameters.AddWithValue("@Fecha", Me.Fecha.Value)
            comm.Parameters.AddWithValue("@Tipo", Tipo.Text)
            comm.Parameters.AddWithValue("@RazonSoc", RazonSoc.Text)
            comm.Parameters.AddWithValue("@NombreCom", NombreCom.Text)
            comm.Parameters.AddWithValue("@Calle", Calle.Text)
            comm.Parameters.AddWithValue("@Numero", Numero.Text)
            comm.Parameters.AddWithValue("@Colonia", Colonia.Text)
            comm.Parameters.AddWithValue("@CodPos", CodPos.Text)
            comm.Parameters.AddWithValue("@Estado", Estado.Text)
            comm.Parameters.AddWithValue("@Pais", Pais.Text)
            comm.Parameters.AddWithValue("@TelUno", TelUno.Text)
            comm.Parameters.AddWithValue("@TelDos", TelDos.Text)
            comm.Parameters.AddWithValue("@Contacto1", Contacto1.Text)
            comm.Parameters.AddWithValue("@Email1", Email1.Text)
            comm.Parameters.AddWithValue("@Ext1", Ext1.Text)
            comm.Parameters.AddWithValue("@Contacto2", Contacto2.Text)
            comm.Parameters.AddWithValue("@Email2", Email2.Text)
            comm.Parameters.AddWithValue("@Ext2", Ext2.Text)
            comm.Parameters.AddWithValue("@Notas", Notas.Text)
            comm.Parameters.AddWithValue("@credito", Credito.Text)
            ' LimiteCred and Plazo are converted with CDbl before the command runs. If a value
            ' cannot be converted, the Catch reports it and nothing is written.
            comm.Parameters.AddWithValue("@LimiteCred", CDbl(LimiteCred.Text))
            comm.Parameters.AddWithValue("@Plazo", CDbl(Plazo.Text))
            ' Only the UPDATE refers to @Id, so the parameter is added only when Id is filled.
            If Id.Text <> "" Then comm.Parameters.AddWithValue("@Id", Id.Text)

            '-----------------------------------------------------------------------
            ' Ejecuta Consulta
            '-----------------------------------------------------------------------
            comm.ExecuteNonQuery()
            conn.Close()

            ' The grid is reloaded after the connection is closed so the inserted or changed row
            ' shows up at once.
            CargarDGV()

            If Id.Text = "" Then
                ' The new Id is the newest row with this RazonSoc and NombreCom. Filling Id makes
                ' later saves UPDATEs and unlocks the logo and evaluation buttons.
                Id.Text = DMaxCriterio("Id", "Proveedores", "RazonSoc='" & RazonSoc.Text.Replace("'", "''") & "' and NombreCom='" & NombreCom.Text.Replace("'", "''") & "'")
            End If

            ' Clearing the flag lets the user close the form, start a new capture or load another
            ' row again.
            save = False

            MsgBox("Atención, Datos Guardados Correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)

        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the unfiltered 150 newest rows, then resets the report
    ''' mode to 0 to match.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click

        bsFiltro.Text = ""
        CargaTodas()
        varReporteConsulta = 0

    End Sub

    ''' <summary>
    ''' Same query and grid setup as CargarDGV, used by the "see all" button.
    ''' </summary>
    Sub CargaTodas()

        '*****************************************************Cargando Datos
        Dim sTSQL As String
        sTSQL = "SELECT TOP 150 Id, Fecha, Tipo, RazonSoc, NombreCom, Calle, Numero, Colonia, CodPos, " &
            "Estado, Pais, TelUno, TelDos, Credito, LimiteCred, Plazo, Contacto1, Email1, Ext1, Contacto2, " &
            "Email2, Ext2, Notas, Capturo, FechaEval, Calificacion from Proveedores  order by Id DESC"

        Dim conn As SqlConnection = New SqlConnection(cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandText = sTSQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim dsDatos As DataSet
            Dim sdDatos As SqlDataAdapter = New SqlDataAdapter(cmd)
            dsDatos = New DataSet
            sdDatos.Fill(dsDatos)
            DGVProve.DataSource = Nothing
            BindingSource1.DataSource = dsDatos.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVProve.DataSource = BindingSource1
            DGVProve.Columns(23).Visible = False
            DGVProve.Columns(25).DefaultCellStyle.Format = "P" 'pone el 0.0% en las calificaciones cal...
            FormatoFilas()

            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new capture. It refuses if one is already open, runs the access check, then clears
    ''' the fields and stamps Capturo with the current user. It blanks the evaluation date and sets
    ''' the score to 0, enables Save and Delete, and sets save to True.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click

        If save = True Then

            MsgBox("Atención! Hay una captura de proveedor en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub

        Else


        End If
        ' Only the first time on this form is frmAcceso shown. VarClaveOK is read after the modal
        ' dialog closes. Later calls set VarClaveOK directly.
        If PassReg = False Then

            VarOpcion = "Catálogo de Proveedores"
            frmAcceso.ShowDialog()

        Else

            VarClaveOK = True

        End If


        If VarClaveOK = True Then

            PassReg = True
            LimpiarCampos(Me)
            Foto.Image = My.Resources.sin_fotos
            Capturo.Text = varUsuarioAcceso

            ' A custom format of a single space makes the picker show nothing, while its Value
            ' still holds a date (today, from LimpiarCampos). CargaRegistro switches it back to
            ' Short when a stored date exists.
            FechaEval.Format = DateTimePickerFormat.Custom
            FechaEval.CustomFormat = " "

            ' The integer is converted to the text "0".
            Calificación.Text = 0

            btnGrabar.Enabled = True
            btnEliminar.Enabled = True

            save = True
            Tipo.Focus()

        Else

            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")

        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a cell's content loads that row into the fields, exactly as the Edit button
    ''' does.
    ''' </summary>
    Private Sub DGVProve_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVProve.CellContentDoubleClick
        CargaRegistro()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CargaRegistro()
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into the fields after the same open-capture check and access
    ''' check used by New. The fields are read by column name, so they must match the SELECT
    ''' aliases. The row is loaded with save left False, so edits to an existing supplier do not
    ''' block Close or New.
    ''' </summary>
    Private Sub CargaRegistro()

        If save = True Then

            MsgBox("Atención! Hay una captura de cliente en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub

        Else


        End If
        If PassReg = False Then

            VarOpcion = "Catálogo de Proveedores"
            frmAcceso.ShowDialog()

        Else

            VarClaveOK = True

        End If


        If VarClaveOK = True Then

            PassReg = True

            Try

                ' Any failure, including an empty grid with no current row, jumps to the Catch.
                ' Fields filled before the failure keep their new values.
                Id.Text = DGVProve.CurrentRow.Cells("ID").Value
                Capturo.Text = DGVProve.CurrentRow.Cells("Capturo").Value
                Fecha.Text = DGVProve.CurrentRow.Cells("Fecha").Value
                Tipo.Text = DGVProve.CurrentRow.Cells("Tipo").Value
                RazonSoc.Text = DGVProve.CurrentRow.Cells("RazonSoc").Value
                NombreCom.Text = DGVProve.CurrentRow.Cells("NombreCom").Value
                Calle.Text = DGVProve.CurrentRow.Cells("Calle").Value
                Numero.Text = DGVProve.CurrentRow.Cells("Numero").Value
                Colonia.Text = DGVProve.CurrentRow.Cells("Colonia").Value
                CodPos.Text = DGVProve.CurrentRow.Cells("CodPos").Value

                Estado.Text = DGVProve.CurrentRow.Cells("Estado").Value
                Pais.Text = DGVProve.CurrentRow.Cells("Pais").Value
                TelUno.Text = DGVProve.CurrentRow.Cells("TelUno").Value
                TelDos.Text = DGVProve.CurrentRow.Cells("TelDos").Value
                Contacto1.Text = DGVProve.CurrentRow.Cells("Contacto1").Value
                Email1.Text = DGVProve.CurrentRow.Cells("Email1").Value
                Ext1.Text = DGVProve.CurrentRow.Cells("Ext1").Value
                Contacto2.Text = DGVProve.CurrentRow.Cells("Contacto2").Value
                Email2.Text = DGVProve.CurrentRow.Cells("Email2").Value
                Ext2.Text = DGVProve.CurrentRow.Cells("Ext2").Value
                Notas.Text = DGVProve.CurrentRow.Cells("Notas").Value

                Credito.Text = DGVProve.CurrentRow.Cells("Credito").Value
                ' The stored number is shown as currency with two decimals. For example, 1500
                ' becomes "$1,500.00" under a culture that uses the dollar sign.
                Dim tot As Double = CDbl(DGVProve.CurrentRow.Cells("LimiteCred").Value)
                LimiteCred.Text = tot.ToString("c2")
                Plazo.Text = DGVProve.CurrentRow.Cells("Plazo").Value

                ' Shows the stored fraction as a percentage with two decimals. For example, 0.85
                ' becomes "85.00%".
                Calificación.Text = FormatPercent(DGVProve.CurrentRow.Cells("Calificacion").Value, 2)

                ' Reads this supplier's stored logo by Id and zooms it to fit the box.
                Foto.Image = CargarImagen(CInt(Id.Text), "Foto", "Proveedores")
                Foto.SizeMode = PictureBoxSizeMode.Zoom

                ' A null or empty evaluation date shows as a blank picker (the same single-space
                ' format New uses). Otherwise the picker switches to Short format and takes the
                ' stored date.
                If IsDBNull(DGVProve.CurrentRow.Cells("FechaEval").Value) OrElse DGVProve.CurrentRow.Cells("FechaEval").Value.ToString() = "" Then

                    FechaEval.Format = DateTimePickerFormat.Custom
                    FechaEval.CustomFormat = " "

                Else

                    FechaEval.Format = DateTimePickerFormat.[Short]
                    FechaEval.Value = DGVProve.CurrentRow.Cells("FechaEval").Value

                End If


            Catch ex As Exception

                MsgBox(ex.ToString, MsgBoxStyle.OkOnly)

            End Try

        Else

            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")

        End If


    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        EliminarRegistro()
    End Sub

    ''' <summary>
    ''' The log text is built first, while Id and RazonSoc still hold the record being removed. The
    ''' fields are cleared later on success.
    ''' </summary>
    Sub EliminarRegistro()

        Dim detalle As String = "No. de Reg.: " & Id.Text & " Fecha eliminación: " & DateTime.Today.ToString("dd/MM/yyyy") & " Proveedor: " & RazonSoc.Text

        '-----------------------------------------------------------------------
        ' Resgistro Nuevo (No Guardado)
        '-----------------------------------------------------------------------
        If Id.Text = "" And save = False Then Exit Sub

        ' And binds tighter than Or, so the last test reads "Id empty and save True". Because the
        ' line above already exits on an empty Id with save False, an empty Id here always means
        ' an unsaved capture. That capture is only discarded, with no database call. A filled Id,
        ' for example 12, goes to the delete branch below.
        If Id.Text Is Nothing Or IsDBNull(Id.Text) = True Or Id.Text = "" And save = True Then

            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = 6 Then

                Capturo.Text = ""
                LimpiarCampos(Me)
                btnEliminar.Enabled = True
                save = False

            End If

        Else

            ' Deleting a stored supplier needs the same one-time access check as New and Edit.
            If PassReg = False Then

                VarOpcion = "Catálogo de Proveedores"
                frmAcceso.ShowDialog()

            Else

                VarClaveOK = True

            End If


            If VarClaveOK = True Then

                PassReg = True

                ' Nothing is removed unless the user confirms. Declining leaves the fields and the
                ' grid untouched.
                If MsgBox("Atención! Esta seguro de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = 6 Then

                    '-----------------------------------------------------------------------
                    ' Elimina Registro de la BD
                    '-----------------------------------------------------------------------
                    Dim sTSQL As String = "DELETE FROM Proveedores WHERE Id=@Id"

                    Try
                        Dim Conn As SqlConnection = New SqlConnection(cstring)
                        Dim comm As SqlCommand = New SqlCommand(sTSQL, Conn)
                        Conn.Open()

                        '-----------------------------------------------------------------------
                        ' Parámetro del WHERE
                        '-----------------------------------------------------------------------
                        comm.Parameters.AddWithValue("@Id", Id.Text)

                        '-----------------------------------------------------------------------
                        ' Ejecuta Consulta
                        '-----------------------------------------------------------------------
                        comm.ExecuteNonQuery()
                        Conn.Close()

                        'Creando bitácora Usuario
                        CreaBitacora(varUsuarioAcceso, "Cat. Proveedores", "Eliminar Proveedor", detalle)

                        Capturo.Text = ""
                        LimpiarCampos(Me)
                        btnEliminar.Enabled = True

                        ' Set after LimpiarCampos, which had put in the placeholder, so the form
                        ' ends with no image at all.
                        Foto.Image = Nothing
                        Foto.SizeMode = PictureBoxSizeMode.CenterImage

                        save = False
                        ' Reloads the grid so the deleted row disappears. The Catch covers the
                        ' delete, the log and the reload together.
                        CargarDGV()

                        MsgBox("Atención! registro eliminado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")

                    Catch ex As Exception

                        MsgBox(ex.ToString, MsgBoxStyle.OkOnly)

                    End Try

                End If

            Else

                MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only changes the on-screen logo. The image is stored only when btnGuardarImg is clicked.
    ''' </summary>
    Private Sub btnBuscImg_Click(sender As Object, e As EventArgs) Handles btnBuscImg.Click

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The file is read into memory, so it is not kept open while the image is in use.
            Foto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            ' Zoom fits the picked image inside the box without distorting it.
            Foto.SizeMode = PictureBoxSizeMode.Zoom

        End If

    End Sub

    ''' <summary>
    ''' Stores the on-screen logo in the Foto column of the saved supplier. It needs a filled Id, so
    ''' a new supplier must be saved first.
    ''' </summary>
    Private Sub btnGuardarImg_Click(sender As Object, e As EventArgs) Handles btnGuardarImg.Click

        If Id.Text = "" Then

            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub

        End If

        Try

            Dim ms As New MemoryStream
            Dim bytImage As Byte()
            Me.Foto.Image.Save(ms, Me.Foto.Image.RawFormat)
            bytImage = ms.ToArray()
            ' Guarda la imagen en la tabla SQL

            Dim Conn As New SqlConnection()
            'Indico la cadena de conexión a la base de datos
            Conn.ConnectionString = cstring
            Dim sSQL As String = "UPDATE Proveedores SET Foto=@Foto WHERE ID=@Id"
            Dim cmd As SqlCommand = New SqlCommand(sSQL, Conn)

            Dim Parametro As SqlParameter = New SqlParameter("Foto", SqlDbType.Image)
            Dim ms2 As New MemoryStream
            ' Whatever format was loaded, the stored bytes are always JPEG. If Foto holds no image
            ' (as after a delete), this throws and the outer Catch reports it.
            Me.Foto.Image.Save(ms2, ImageFormat.Jpeg)
            Parametro.SqlValue = ms2.ToArray()
            cmd.Parameters.Add(Parametro)
            cmd.Parameters.AddWithValue("@Id", Id.Text)

            Conn.Open()
            ' The inner Finally closes the connection even if the UPDATE fails. The outer Catch
            ' then shows the error instead of the success message.
            Try
                cmd.ExecuteNonQuery()
            Finally
                Conn.Close()
            End Try
            MsgBox("Logo proveedor registrado con éxito.", vbInformation)

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Changes only the display. The stored logo stays until btnGuardarImg runs, and that would
    ''' then store the placeholder image.
    ''' </summary>
    Private Sub btnQuitarImg_Click(sender As Object, e As EventArgs) Handles btnQuitarImg.Click

        Foto.Image = My.Resources.sin_fotos

    End Sub

    ''' <summary>
    ''' The report type is set in the module variable before the report form is created and shown
    ''' modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        varTipoReporte = "PROVEEDORES"

        Dim MyReporte As New FrmReportesCat()
        MyReporte.lblEncabezado.Text = "Reporte: PROVEEDORES"
        MyReporte.Text = "Reporte: PROVEEDORES"

        MyReporte.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs when the credit choice loses focus. "NO" forces the limit and term to 0. "SI" empties
    ''' both and moves focus to the limit. Any other text leaves them unchanged.
    ''' </summary>
    Private Sub ComboBox1_Validated(sender As Object, e As EventArgs) Handles Credito.Validated

        If Credito.Text Is Nothing Or IsDBNull(Credito.Text) = True Or Credito.Text = "" Then
            Exit Sub

        End If

        If Credito.Text = "NO" Then

            ' Integers assigned to Text become "0", which the required-field checks accept and
            ' CDbl converts back to 0.
            LimiteCred.Text = 0
            Plazo.Text = 0

        ElseIf Credito.Text = "SI" Then

            LimiteCred.Text = ""
            Plazo.Text = ""
            LimiteCred.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Handles leaving either the limit or the term box, but only the limit is reformatted. For
    ''' example, "1500" becomes "$1,500.00" under a dollar-sign culture. Empty text is left as it
    ''' is.
    ''' </summary>
    Private Sub LimiteCred_Validated(sender As Object, e As EventArgs) Handles LimiteCred.Validated, Plazo.Validated

        If LimiteCred.Text Is Nothing Or IsDBNull(LimiteCred.Text) = True Or LimiteCred.Text = "" Then
            Exit Sub
        End If

        Dim tot As Double = CDbl(LimiteCred.Text)
        LimiteCred.Text = tot.ToString("C2")


    End Sub

    ''' <summary>
    ''' Typing a supplier type before New (and before any accepted access check) is undone with a
    ''' warning. Once PassReg is True this guard no longer fires, even when no capture is open.
    ''' </summary>
    Private Sub Tipo_Validated(sender As Object, e As EventArgs) Handles Tipo.Validated

        If save = False And PassReg = False And Tipo.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            Tipo.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Same guard as Tipo_Validated, applied to the legal name.
    ''' </summary>
    Private Sub RazonSoc_Validated(sender As Object, e As EventArgs) Handles RazonSoc.Validated

        If save = False And PassReg = False And RazonSoc.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            RazonSoc.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Same guard as Tipo_Validated, applied to the trade name.
    ''' </summary>
    Private Sub NombreCom_Validated(sender As Object, e As EventArgs) Handles NombreCom.Validated

        If save = False And PassReg = False And NombreCom.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            NombreCom.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Opens the evaluation form for the saved supplier. The Id and legal name are passed through
    ''' module variables set before the form is shown without blocking this one.
    ''' </summary>
    Private Sub btnEval_Click(sender As Object, e As EventArgs) Handles btnEval.Click

        If Id.Text = "" Then
            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub
        End If

        VarID = CInt(Id.Text)
        VarNombreProv = RazonSoc.Text

        FrmEvalProveedor.Show()


    End Sub

End Class
