' Captures process inspections, with a header row in InspeccionProc and numbered detail lines in
' InspeccionProcDet that are linked by IdInsp. A header row is inserted as soon as a capture
' starts, by btnNuevo or CrearInspeccion, so detail lines always have a real Id to point to. The
' save flag then marks the capture as open until btnGrabar updates the header or btnEliminar
' removes it. While it is open, closing, starting a new capture and loading another record are all
' refused. Operation texts have the form "Operacion*DescOperacion*Especificaciones" and are split
' on '*' when lines are added, when saving back to SecuenciaOpDet, and when searching.
Imports System.Data.SqlClient
Public Class FrmInspeccionProcesos
    ''' <summary>
    ''' True from the moment a header row is inserted until btnGrabar completes its update or
    ''' btnEliminar clears the capture. Every entry point that would replace the shown record checks
    ''' it first, so an inserted header is not silently abandoned.
    ''' </summary>
    Private save As Boolean = False
    ''' <summary>
    ''' Caches a passed access check for the life of this form instance. Once it is True, btnNuevo,
    ''' btnGrabar and btnEliminar skip frmAcceso and set VarClaveOK themselves. CrearInspeccion sets
    ''' it without showing the dialog.
    ''' </summary>
    Private PassReg As Boolean
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Acts only while the left button is held. It releases mouse capture and then sends a message
    ''' to the form's own window handle. lblEmpresa_MouseMove repeats these exact steps, so any
    ''' change must be made in both handlers.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Closing is refused while a capture is open, so the header row already inserted must first be
    ''' saved or deleted.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        If Me.save = True Then
            MsgBox("Atención! Hay una captura en proceso. Graba o Elimina para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Else
            Me.Dispose()
            Me.Close()
            CerrarFormulario()
        End If
    End Sub

    ''' <summary>
    ''' The search combo shows NoParte*Operacion*Id. Because Operacion is stored as its own
    ''' three-part star text, each item normally has five parts with the Id last, which the two
    ''' CboBusInspeccion handlers rely on.
    ''' </summary>
    Private Sub FrmInspeccionProcesos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(Me.NoParte, "SecuenciaOpMaster", "NoParte", "NoParte")
        TwoColCombo(CboBusInspeccion, "InspeccionProc", "NoParte", "CONCAT(NoParte, '*',Operacion, '*',Id) AS DisplayText")
        AjustaDropDownWidth(Me.CboBusInspeccion)
        LimpiarCampos(Me)
    End Sub

    ''' <summary>
    ''' Starts a blank capture. It clears the form and grid, passes the access check, then inserts a
    ''' header holding only Fecha and Capturo. NoParte is enabled afterwards so the part can be
    ''' chosen and filled in by CargarNP. Printing stays disabled until btnGrabar succeeds.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If Me.save = True Then
            MsgBox("Atención! Hay una captura en proceso. Graba o Elimina para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Else
            LimpiarCampos(Me)
            Me.DGV.DataSource = Nothing
            Me.DGV.Columns.Clear()
            Me.DGV.Rows.Clear()
            If Me.PassReg = False Then
                ' VarOpcion is set before the modal dialog opens, and VarClaveOK is read after it
                ' closes as the outcome of the check.
                VarOpcion = "Inspección de Procesos"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                Me.PassReg = True

                ' The date goes through the TextBox and back through CDate, so both conversions
                ' use the current culture's date format.
                Me.Fecha.Text = Date.Today
                Dim QRY_Inspeccion As String
                ' Both statements run as one batch. ExecuteScalar returns the first column of the
                ' first row, which is the identity created by this insert, so Id.Text receives the
                ' new key.
                QRY_Inspeccion = "INSERT INTO InspeccionProc (Fecha, Capturo) Values (@Fecha, @Capturo) SELECT SCOPE_IDENTITY()"

                Try
                    Dim CONN As New SqlConnection(cstring)
                    Dim CMD As New SqlCommand(QRY_Inspeccion, CONN)
                    CONN.Open()
                    CMD.Parameters.AddWithValue("@Fecha", CDate(Me.Fecha.Text))
                    CMD.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                    Me.Id.Text = CMD.ExecuteScalar
                    CONN.Close()
                    CMD = Nothing
                    Me.save = True
                    HabilitarDetalle(True)
                    Me.Capturo.Text = varUsuarioAcceso
                    Me.btnGrabar.Enabled = True
                    Me.btnEliminar.Enabled = True
                    Me.NoParte.Enabled = True
                    Me.btnImprimir.Enabled = False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point for other forms to open a capture already filled in for a part and operation. It
    ''' returns "Captura En Proceso" while a capture is open, the new Id as text on success, and
    ''' Nothing after an exception, because the untyped Function reaches its end without a Return.
    ''' </summary>
    Public Function CrearInspeccion(ByVal Np As String, ByVal Desc As String, ByVal Cliente As String, ByVal Operacion As String)
        If Me.save = True Then
            Return "Captura En Proceso"
        Else
            Me.Show()
            Dim QRY_Inspeccion As String
            QRY_Inspeccion = "INSERT INTO InspeccionProc (Fecha, NoParte, Descripcion, Cliente, Revision, Operacion, Capturo) Values (@Fecha, @NoParte, @Descripcion, @Cliente, @Revision, @Operacion, @Capturo) SELECT SCOPE_IDENTITY()"
            Try
                Dim CONN As New SqlConnection(cstring)
                Dim CMD As New SqlCommand(QRY_Inspeccion, CONN)
                CONN.Open()
                Me.Fecha.Text = Date.Today.ToString("dd/MM/yyyy")
                CMD.Parameters.AddWithValue("@Fecha", Date.Today)
                CMD.Parameters.AddWithValue("@NoParte", Np)
                CMD.Parameters.AddWithValue("@Descripcion", Desc)
                CMD.Parameters.AddWithValue("@Cliente", Cliente)
                ' Revision is not a parameter of this method. It is looked up from Productos by
                ' part number, with single quotes doubled inside the criterion string.
                CMD.Parameters.AddWithValue("@Revision", DLookup("Revision", "Productos", "NoParte='" & Replace(Np, "'", "''") & "'"))
                CMD.Parameters.AddWithValue("@Operacion", Operacion)
                CMD.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                Me.Id.Text = CMD.ExecuteScalar
                CONN.Close()
                CMD = Nothing
                ' This must run before save is set to True. CargarInspeccion refuses to load while
                ' save is True, so swapping these steps would leave the fields and grid empty.
                CargarInspeccion(Me.Id.Text)
                HabilitarDetalle(True)
                btnGrabar.Enabled = True
                btnEliminar.Enabled = True
                Me.NoParte.Enabled = False
                Me.btnImprimir.Enabled = False
                ' Locks the operation and puts back the caller's text, replacing whatever
                ' CargarInspeccion read from the new row.
                Me.Operacion.Enabled = False
                Me.Operacion.Text = Operacion
                Me.save = True
                Me.PassReg = True
                Return Me.Id.Text
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Loads a header by Id into the fields and then reloads the grid. It does nothing while a
    ''' capture is open. When no row matches, the fields keep their previous values, yet CargarDGV
    ''' still runs for whatever Id.Text already holds. CargaRegistro performs the same steps.
    ''' </summary>
    Public Sub CargarInspeccion(ByVal Id As String)
        If Me.save = True Then
            MsgBox("Atención! Hay una captura en proceso, grabe o cancele para continuar.")
        Else
            Me.Show()
            Dim CONN As New SqlConnection(cstring)
            Dim SQL As String = "SELECT * FROM InspeccionProc WHERE Id=@Id"
            Try
                Dim CMD As New SqlCommand(SQL, CONN)
                CMD.Parameters.AddWithValue("@Id", Id)
                CONN.Open()
                Dim READER As SqlDataReader = CMD.ExecuteReader
                If READER.HasRows Then
                    READER.Read()
                    Me.Id.Text = READER("Id")
                    Me.Descripcion.Text = READER("Descripcion")
                    Me.Cliente.Text = READER("Cliente")
                    Me.NoParte.Text = READER("NoParte")
                    Me.Fecha.Text = READER("Fecha")
                    Me.Revision.Text = READER("Revision")
                    Me.Operacion.Text = READER("Operacion")
                    Me.Capturo.Text = READER("Capturo")
                    Me.btnGrabar.Enabled = True
                    Me.btnEliminar.Enabled = True
                    Me.NoParte.Enabled = False
                    Me.btnImprimir.Enabled = True
                Else
                    MsgBox("Atención, información de numero de parte no encontrada.", MsgBoxStyle.Information, "Mensaje del Sistema")
                End If
                READER.Close()
                CMD.Dispose()
                CONN.Close()
                CargarDGV()
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                CONN.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the detail-entry fields, the line buttons and the grid as one group.
    ''' </summary>
    Public Sub HabilitarDetalle(ByVal Habilitar As Boolean)
        Dim CTL() As Control = {Me.Inspeccion, Me.Maxima, Me.Nominal, Me.Minima, Me.btnAdd, Me.btnDel, Me.DGV}
        For C = 0 To CTL.Length - 1
            CTL(C).Enabled = Habilitar
        Next
    End Sub

    ''' <summary>
    ''' Saving requires at least one detail line for this Id, then the access check. It copies the
    ''' header fields into the row inserted earlier and closes the capture. Finally it writes the
    ''' inspection Id back to the operation sequence through UpdateSecuenciaOps.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        If CInt(DCount("Linea", "InspeccionProcDet", "IdInsp=" & Me.Id.Text)) <= 0 Then
            MsgBox("Atención! Capture inspecciones para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        If Me.PassReg = False Then
            VarOpcion = "Inspección de Procesos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            Me.PassReg = True
            Dim QRY_EditaInspeccion As String
            QRY_EditaInspeccion = "UPDATE InspeccionProc SET NoParte=@NoParte, Descripcion=@Descripcion, Cliente=@Cliente, Revision=@Revision, Operacion=@Operacion, Capturo=@Capturo WHERE Id=@Id"

            Try
                Dim CONN As New SqlConnection(cstring)
                Dim CMD As New SqlCommand(QRY_EditaInspeccion, CONN)
                CONN.Open()
                CMD.Parameters.AddWithValue("@Id", Me.Id.Text)
                CMD.Parameters.AddWithValue("@NoParte", Me.NoParte.Text)
                CMD.Parameters.AddWithValue("@Descripcion", Me.Descripcion.Text)
                CMD.Parameters.AddWithValue("@Cliente", Me.Cliente.Text)
                CMD.Parameters.AddWithValue("@Revision", Me.Revision.Text)
                CMD.Parameters.AddWithValue("@Operacion", Me.Operacion.Text)
                ' Capturo is overwritten with the current user on every save, not kept from when
                ' the row was first inserted.
                CMD.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                CMD.ExecuteNonQuery()
                CONN.Close()
                Me.save = False
                Me.btnImprimir.Enabled = True
                UpdateSecuenciaOps()
                MsgBox("Atención, Inspección registrada con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Writes this inspection's Id into the SecuenciaOpDet row that matches the part's NoReg and Id
    ''' and the selected operation. An error reaches btnGrabar's Catch, so the save is not reported.
    ''' </summary>
    Public Sub UpdateSecuenciaOps()
        ' NoReg and Id of the part's SecuenciaOpMaster row are each found by NoParte, and each
        ' result is converted to Integer.
        Dim No As Integer = DLookup("NoReg", "SecuenciaOpMaster", "NoParte='" & Replace(Me.NoParte.Text, "'", "''") & "'")
        Dim IdOp As Integer = DLookup("Id", "SecuenciaOpMaster", "NoParte='" & Replace(Me.NoParte.Text, "'", "''") & "'")
        ' For example, "10*Torneado*Diam 20" gives Operacion 10 and Especificaciones "Diam 20".
        ' DescOperacion at index 1 plays no part in the match. Text with fewer than three parts
        ' raises an index error here.
        Dim Split As String() = Me.Operacion.Text.Split("*")
        Dim Operacion As Integer = Split(0)
        Dim Especificaciones As String = Split(2)
        Dim query As String = "UPDATE SecuenciaOpDet SET NoInspeccion=@NoInspeccion WHERE NoReg=@NoReg and IdOp=@IdOp AND Operacion=@Operacion AND Especificaciones=@Especificaciones"
        Dim CONN As New SqlConnection(cstring)
        Dim CMD As New SqlCommand(query, CONN)
        CONN.Open()
        CMD.Parameters.AddWithValue("@NoReg", No)
        CMD.Parameters.AddWithValue("@IdOp", IdOp)
        CMD.Parameters.AddWithValue("@Operacion", Operacion)
        CMD.Parameters.AddWithValue("@Especificaciones", Especificaciones)
        CMD.Parameters.AddWithValue("@NoInspeccion", Me.Id.Text)
        CMD.ExecuteNonQuery()
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Has two paths: discarding an unsaved capture that has no Id, and deleting a stored
    ''' inspection with its lines. Comentario is built first so the log entry keeps the Id and part
    ''' number before the fields are cleared.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim Comentario As String = "No. de Reg.: " & Me.Id.Text & " " & "Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " No. Parte: " & Me.NoParte.Text

        If Me.Id.Text Is Nothing Or IsDBNull(Me.Id.Text) = True Or Me.Id.Text = "" And Me.save = True Then

            ' This branch only clears the form and closes the capture. It writes nothing to the
            ' database.
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", vbYesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                Me.Capturo.Text = ""
                LimpiarCampos(Me)
                Me.btnEliminar.Enabled = True
                Me.save = False
                Exit Sub
            End If

        ElseIf Me.Id.Text <> "" Then

            If Me.PassReg = False Then
                VarOpcion = "Inspección de Procesos"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                Me.PassReg = True
                If MsgBox("Atención! Seguro que desea eliminar esta Inspección?", vbYesNo, "Mensaje del Sistena") = MsgBoxResult.Yes Then

                    ' The header is deleted before its lines, as two separate commands on one
                    ' connection. If the second command fails, the Catch reports it after the
                    ' header is already gone.
                    Dim QRY_EliminaInspeccion As String = "DELETE FROM InspeccionProc WHERE Id=@Id"
                    Dim QRY_EliminaInspeccionDet As String = "DELETE FROM InspeccionProcDet WHERE IdInsp=@IdInsp"
                    Try
                        Dim CONN As New SqlConnection(cstring)
                        Dim CMD As New SqlCommand(QRY_EliminaInspeccion, CONN)
                        Dim CMD1 As New SqlCommand(QRY_EliminaInspeccionDet, CONN)
                        CONN.Open()
                        CMD.Parameters.AddWithValue("@Id", Me.Id.Text)
                        CMD1.Parameters.AddWithValue("@IdInsp", Me.Id.Text)
                        CMD.ExecuteNonQuery()
                        CMD1.ExecuteNonQuery()
                        CONN.Close()
                        CMD = Nothing
                        ' The deletion is logged with the current user and the comment built at
                        ' the start.
                        CreaBitacora(varUsuarioAcceso, "Inspección de Procesos", "Eliminar registro", Comentario)
                        LimpiarCampos(Me)
                        Me.DGV.DataSource = Nothing
                        Me.save = False
                        MsgBox("Atención!, regisro eliminado con éxito", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires all five fields, naming a missing one by its Tag. An empty Linea means a new line
    ''' is inserted; a Linea filled by double-clicking the grid means that line is updated.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim CTL() As Control = {Me.Operacion, Me.Inspeccion, Me.Minima, Me.Maxima, Me.Nominal}
        For C = 0 To CTL.Length - 1
            ' Controls in the list that are not TextBox or ComboBox are skipped by this check.
            If TypeOf CTL(C) Is TextBox Or TypeOf CTL(C) Is ComboBox Then
                If CTL(C).Text Is Nothing Or IsDBNull(CTL(C).Text) Or CTL(C).Text = "" Then
                    MsgBox("Atención! El Campo " & CTL(C).Tag & " es obligatorio", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Exit Sub
                End If
            End If
        Next

        Dim Split As String() = Me.Operacion.Text.Split("*")
        Dim Operacion As Integer = Split(0)
        ' The line stores only the first two parts joined by a hyphen. For example,
        ' "10*Torneado*Diam 20" is saved as "10-Torneado".
        Dim DescOperacion As String = Split(1)
        Dim QRY_AddReg As String = ""
        If Me.Linea.Text Is Nothing Or IsDBNull(Me.Linea.Text) = True Or Me.Linea.Text = "" Then
            QRY_AddReg = "INSERT INTO InspeccionProcDet (IdInsp, Linea, Operacion, Inspeccion, Minima, Nominal, Maxima) VALUES (@IdInsp, @Linea, @Operacion, @Inspeccion, @Minima, @Nominal, @Maxima)"
        Else
            QRY_AddReg = "UPDATE InspeccionProcDet SET Operacion=@Operacion, Inspeccion=@Inspeccion, Minima=@Minima, Nominal=@Nominal, Maxima=@Maxima WHERE Linea=@LineaSel AND IdInsp=@IdInsp"
        End If

        Try
            Dim CONN As New SqlConnection(cstring)
            Dim CMD As New SqlCommand(QRY_AddReg, CONN)
            CONN.Open()
            CMD.Parameters.AddWithValue("@IdInsp", Me.Id.Text)
            CMD.Parameters.AddWithValue("@Linea", DMaxCriterio("Linea", "InspeccionProcDet", "IdInsp=" & Me.Id.Text) + 1)
            CMD.Parameters.AddWithValue("@LineaSel", Me.Linea.Text)
            CMD.Parameters.AddWithValue("@Operacion", Operacion & "-" & DescOperacion)
            CMD.Parameters.AddWithValue("@Inspeccion", Me.Inspeccion.Text)
            CMD.Parameters.AddWithValue("@Minima", Me.Minima.Text)
            CMD.Parameters.AddWithValue("@Nominal", Me.Nominal.Text)
            CMD.Parameters.AddWithValue("@Maxima", Me.Maxima.Text)
            CMD.ExecuteNonQuery()
            CONN.Close()
            ' The grid is reloaded and the entry fields cleared, including Linea, so the next add
            ' becomes an insert again.
            CargarDGV()
            LimpiaDetalle()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with this inspection's lines in Linea order, through BindingSource1 and a
    ''' DataView. Id.Text is placed directly into the SQL text, so it must hold a number. An empty
    ''' Id produces a statement the server rejects, which the Catch shows.
    ''' </summary>
    Public Sub CargarDGV()
        Dim QRY_CargarDGV As String = "SELECT * from InspeccionProcDet where IdInsp=" & Me.Id.Text & " order by Linea asc"
        Dim Conex As String = cstring
        Dim CONN As New SqlConnection(Conex)
        Try
            CONN.Open()
            Dim CMD As New SqlCommand()
            CMD.CommandText = QRY_CargarDGV
            CMD.CommandType = CommandType.Text
            CMD.Connection = CONN
            Dim ADAPTER As New SqlDataAdapter(CMD)
            Dim DS As New DataSet
            ADAPTER.Fill(DS)
            BindingSource1.DataSource = DS.Tables(0).DefaultView
            Me.DGV.DataSource = BindingSource1
            FormatoFilas()
            CONN.Close()
            CMD = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            CONN.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this relies on the column order that SELECT * returns
    ''' from InspeccionProcDet: Id, IdInsp, Linea, Operacion, Inspeccion, Minima, Nominal, Maxima.
    ''' </summary>
    Public Sub FormatoFilas()
        With Me.DGV
            .Columns(0).HeaderText = "Id"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Id. Inspección"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Linea"
            .Columns(2).Width = 60
            .Columns(3).HeaderText = "Operación"
            .Columns(3).Width = 200
            .Columns(4).HeaderText = "Inspección"
            .Columns(4).Width = 300
            .Columns(5).HeaderText = "Minima"
            .Columns(5).Width = 80
            .Columns(6).HeaderText = "Nominal"
            .Columns(6).Width = 80
            .Columns(7).HeaderText = "Maxima"
            .Columns(7).Width = 80
        End With
    End Sub

    ''' <summary>
    ''' Operacion is not in this list, so consecutive lines can be added under the same operation
    ''' without selecting it again.
    ''' </summary>
    Public Sub LimpiaDetalle()
        Dim CTL() As Control = {Me.Linea, Me.Inspeccion, Me.Minima, Me.Nominal, Me.Maxima}

        For C = 0 To CTL.Length - 1
            If TypeOf CTL(C) Is TextBox Or TypeOf CTL(C) Is ComboBox Then
                CTL(C).Text = ""
            End If
        Next

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If Me.Linea.Text Is Nothing Or IsDBNull(Me.Linea.Text) = True Or Me.Linea.Text = "" Then
            MsgBox("Atención! Carge algun registro para elminar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        Dim QRY_DelReg As String = "DELETE FROM InspeccionProcDet WHERE Linea=@Linea AND IdInsp=@IdInsp"
        Try
            Dim CONN As New SqlConnection(cstring)
            Dim CMD As New SqlCommand(QRY_DelReg, CONN)
            CONN.Open()
            CMD.Parameters.AddWithValue("@IdInsp", Me.Id.Text)
            CMD.Parameters.AddWithValue("@Linea", Me.Linea.Text)
            CMD.ExecuteNonQuery()
            CONN.Close()
            CargarDGV()
            ReEnumeraLineas()
            CargarDGV()
            LimpiaDetalle()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers follow the current row order of the grid, which is Linea order as loaded by
    ''' CargarDGV. Each row is matched by its own Id cell, so only the Linea value changes.
    ''' </summary>
    Public Sub ReEnumeraLineas()
        Dim No As Integer = 0
        Dim IdInsp As String = Me.Id.Text
        Dim IdLinea As String = 0
        For Each row As DataGridViewRow In Me.DGV.Rows
            No = No + 1
            IdLinea = row.Cells("Id").Value
            ActualizaLineadetalle(No, IdInsp, IdLinea)
        Next
    End Sub

    ''' <summary>
    ''' IdOp receives the inspection Id. Each call opens its own connection. A failure shows only
    ''' the message, and the renumbering loop then goes on to the next row.
    ''' </summary>
    Public Sub ActualizaLineadetalle(ByVal NoLin As Integer, ByVal IdOp As String, ByVal IdLinea As String)
        Try
            Using CONN As New SqlConnection(cstring)
                Dim QRY_Update As String = "UPDATE InspeccionProcDet SET Linea = @Secuencia WHERE IdInsp = @IdInsp AND Id=@IdLinea"
                Dim CMD As New SqlCommand(QRY_Update, CONN)
                CONN.Open()
                CMD.Parameters.AddWithValue("@Secuencia", NoLin)
                CMD.Parameters.AddWithValue("@IdInsp", IdOp)
                CMD.Parameters.AddWithValue("@IdLinea", IdLinea)
                CMD.ExecuteNonQuery()
                CONN.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the clicked line into the entry fields. The filled Linea switches btnAdd to update
    ''' mode. Operacion is not copied, so the update writes whatever operation the combo currently
    ''' shows.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        Try
            Me.Linea.Text = CStr(Me.DGV.CurrentRow.Cells("Linea").Value)
            Me.Inspeccion.Text = CStr(Me.DGV.CurrentRow.Cells("Inspeccion").Value)
            Me.Minima.Text = CStr(Me.DGV.CurrentRow.Cells("Minima").Value)
            Me.Nominal.Text = CStr(Me.DGV.CurrentRow.Cells("Nominal").Value)
            Me.Maxima.Text = CStr(Me.DGV.CurrentRow.Cells("Maxima").Value)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Minima_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Minima.KeyPress, Maxima.KeyPress, Nominal.KeyPress

    End Sub

    ''' <summary>
    ''' Both leaving the field and pressing Enter call CargarNP, so it can run twice for the same
    ''' part.
    ''' </summary>
    Private Sub NoParte_Validated(sender As Object, e As EventArgs) Handles NoParte.Validated
        CargarNP()
    End Sub

    Private Sub NoParte_KeyDown(sender As Object, e As KeyEventArgs) Handles NoParte.KeyDown

        If e.KeyCode = Keys.Enter Then
            CargarNP()
        End If
    End Sub

    ''' <summary>
    ''' An empty part number does nothing. Otherwise it fills description, client and revision from
    ''' Productos, then refills the Operacion combo with the part's SecuenciaOpDet rows. This refill
    ''' runs even when Productos has no row for the part.
    ''' </summary>
    Public Sub CargarNP()
        If Me.NoParte.Text Is Nothing Or IsDBNull(Me.NoParte.Text) = True Or Me.NoParte.Text = "" Then
        Else
            Dim CONN As New SqlConnection(cstring)
            Dim QRY_NP As String = "SELECT Descripcion, Cliente, Revision FROM Productos WHERE NoParte=@NoParte"
            Try
                Dim CMD As New SqlCommand(QRY_NP, CONN)
                CMD.Parameters.AddWithValue("@NoParte", Me.NoParte.Text)
                CONN.Open()
                Dim READER As SqlDataReader = CMD.ExecuteReader
                If READER.HasRows Then
                    READER.Read()
                    Me.Descripcion.Text = READER("Descripcion")
                    Me.Cliente.Text = READER("Cliente")
                    Me.Revision.Text = READER("Revision")
                Else
                    MsgBox("Atención, información de numero de parte no encontrada.", MsgBoxStyle.Information, "Mensaje del Sistema")
                End If
                READER.Close()
                CMD.Dispose()
                CONN.Close()
                Dim No As Integer = DLookup("NoReg", "SecuenciaOpMaster", "NoParte='" & Replace(Me.NoParte.Text, "'", "''") & "'")
                ' The display text "Operacion*DescOperacion*Especificaciones" is the format that
                ' btnAdd and UpdateSecuenciaOps split on '*'.
                TwoColComboCriterio(Me.Operacion, "SecuenciaOpDet", "Operacion", "NoReg=" & No, "CONCAT(Operacion, '*',DescOperacion, '*',Especificaciones) AS DisplayText")
                AjustaDropDownWidth(Me.Operacion)
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Measures each item's display text in the combo's font and adds the scrollbar width plus 10
    ''' pixels. For example, a widest item of 230 px with a 17 px scrollbar gives 257. Math.Max
    ''' means the drop-down can only widen, never narrow.
    ''' </summary>
    Private Sub AjustaDropDownWidth(cbo As ComboBox)
        Dim Sw As Integer = 0
        For Each item In cbo.Items
            Dim S As Integer = TextRenderer.MeasureText(cbo.GetItemText(item), cbo.Font).Width
            If (S > Sw) Then
                Sw = S
            End If
        Next
        Sw = Sw + (SystemInformation.VerticalScrollBarWidth + 10)
        cbo.DropDownWidth = Math.Max(cbo.DropDownWidth, Sw)
    End Sub

    ''' <summary>
    ''' Does nothing without an Id. It sets the shared varTipoReporte and IdProceso before opening
    ''' frmRepUniHMan modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If Me.Id.Text Is Nothing Or IsDBNull(Me.Id.Text) = True Or Me.Id.Text = "" Then
        Else
            varTipoReporte = "INSPECCION_PROC"
            IdProceso = Me.Id.Text
            Dim frm As New frmRepUniHMan
            frm.lblEncabezado.Text = "Reporte: INSPECCION DE PROCESO"
            frm.Text = "Reporte: INSPECCION DE PROCESO"
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Takes the last star-separated part as the Id, so typing either a full item or just a number
    ''' works. For example, "AB-100*10*Torneado*Diam 20*57" loads 57. Text that does not end in a
    ''' number is ignored.
    ''' </summary>
    Private Sub CboBusInspeccion_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusInspeccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim Split As String() = Me.CboBusInspeccion.Text.Split("*")
            Dim IdInspeccion As Integer
            If Integer.TryParse(Split(Split.Length - 1), IdInspeccion) Then
                CargaRegistro(IdInspeccion)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 4 is the Id when the stored Operacion has three parts. For example,
    ''' "AB-100*10*Torneado*Diam 20*57" splits into five parts, and part 4 is 57.
    ''' </summary>
    Private Sub CboBusInspeccion_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusInspeccion.SelectionChangeCommitted
        Dim Split As String() = Me.CboBusInspeccion.GetItemText(Me.CboBusInspeccion.SelectedItem).Split("*")
        Dim IdInspeccion As Integer = Split(4)
        CargaRegistro(IdInspeccion)
    End Sub

    ''' <summary>
    ''' Performs the same steps as CargarInspeccion and is reached from the search combo, so any
    ''' change to one should be mirrored in the other.
    ''' </summary>
    Public Sub CargaRegistro(Id As String)
        If Me.save = True Then
            MsgBox("Atención! Hay una captura en proceso, grabe o cancele para continuar.")
        Else
            Me.Show()
            Dim CONN As New SqlConnection(cstring)
            Dim SQL As String = "SELECT * FROM InspeccionProc WHERE Id=@Id"
            Try
                Dim CMD As New SqlCommand(SQL, CONN)
                CMD.Parameters.AddWithValue("@Id", Id)
                CONN.Open()
                Dim READER As SqlDataReader = CMD.ExecuteReader
                If READER.HasRows Then
                    READER.Read()
                    Me.Id.Text = READER("Id")
                    Me.Descripcion.Text = READER("Descripcion")
                    Me.Cliente.Text = READER("Cliente")
                    Me.NoParte.Text = READER("NoParte")
                    Me.Fecha.Text = READER("Fecha")
                    Me.Revision.Text = READER("Revision")
                    Me.Operacion.Text = READER("Operacion")
                    Me.Capturo.Text = READER("Capturo")
                    Me.btnGrabar.Enabled = True
                    Me.btnEliminar.Enabled = True
                    Me.NoParte.Enabled = False
                    Me.btnImprimir.Enabled = True
                Else
                    MsgBox("Atención, información de numero de parte no encontrada.", MsgBoxStyle.Information, "Mensaje del Sistema")
                End If
                READER.Close()
                CMD.Dispose()
                CONN.Close()
                CargarDGV()
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Finally
                CONN.Close()
            End Try
        End If
    End Sub
End Class
