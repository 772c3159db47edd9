' Manages bills of materials: one header row in ExplosionMat per finished part, plus numbered
' material lines in ExplosionMatD linked to it by IdReg. btnNuevo inserts the header at once and
' reads its identity into Id, so every line insert, update and delete, and the per-piece cost
' total, are keyed on that Id before btnGrabar writes the header fields. The save flag marks that
' capture as open and blocks starting, loading or closing another record until the capture is
' saved or deleted. PassReg remembers that the access dialog was passed, so later actions skip it.
' The history grid lists headers (the newest fifty, all, or filtered), and a double-click or
' btnEditar reloads one into the form together with its lines and drawing.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FrmExplosionMat
    ''' <summary>
    ''' True from the moment btnNuevo inserts a header row until btnGrabar saves it or btnEliminar
    ''' removes it. While it is True, starting a new capture, loading another record and closing the
    ''' form are all refused.
    ''' </summary>
    Dim save As Boolean = False
    ''' <summary>
    ''' Set once the access check has passed. Later calls from btnNuevo, btnEliminar or
    ''' CargarExplosion then set VarClaveOK to True directly and skip the access dialog for the rest
    ''' of this form's life.
    ''' </summary>
    Dim PassReg As Boolean

    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    ''' <summary>
    ''' Only a left-button drag acts. Mouse capture is released first, then a message is sent to the
    ''' form's own window handle. The lblEmpresa handler repeats the same two calls, so dragging
    ''' over the label behaves like dragging the panel.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' The order matters. Both part combos and the search criteria are filled and the history is
    ''' loaded before LimpiarCampos clears the form. The detail entry and NoParte then stay locked
    ''' until btnNuevo or CargarExplosion provides a header Id for lines to attach to.
    ''' </summary>
    Private Sub FrmExplosionMat_Load(sender As Object, e As EventArgs) Handles Me.Load
        LlenarCombo(NoParte, "Productos", "NoParte", "NoParte")
        LlenarCombo(NoParteMP, "Productos", "NoParte", "NoParte")
        LlenaBusqueda()
        CargarHistorial()
        LimpiarCampos(Me)
        BloquearDetalle(True)
        NoParte.Enabled = False
    End Sub

    Sub BloquearDetalle(Bloquear As Boolean)
        ' Only these four controls are toggled. UdM, Costo and Total are not in the list and keep
        ' their own state.
        Dim Campos = New Control() {NoParteMP, DescripcionMP, Cantidad, DGV}
        For Each Ctrl As Control In Campos
            Ctrl.Enabled = Not Bloquear
        Next
    End Sub
    Sub CargarHistorial()
        Dim Sql As String

        ' Returns only the fifty newest headers by Id. CargarHistorialTodo and LlenaDatos load the
        ' same grid with all rows or filtered rows, and all three bind through BindingSource2, so
        ' BindingNavigator1 pages whichever set was loaded last.
        Sql = "SELECT top 50 * from ExplosionMat order by Id desc"
        Dim Con As New SqlConnection(cstring)

        Try
            Con.Open()

            Dim Cmd As SqlCommand
            Cmd = New SqlCommand
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Con

            Dim Da As SqlDataAdapter
            Da = New SqlDataAdapter(Cmd)

            Dim Dt As DataSet
            Dt = New DataSet

            Da.Fill(Dt)

            BindingSource2.DataSource = Dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource2

            DGVHist.DataSource = BindingSource2

            FormatoFilasHist()

            Con.Close()
            Cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub
    Sub FormatoFilasHist()
        ' Columns are addressed by position, so this relies on the SELECT * order of ExplosionMat
        ' having at least eight columns, with Id, Fecha, NoParte and Descripcion first; the next
        ' four are hidden.
        With DGVHist
            .Columns(0).HeaderText = "Id."
            .Columns(0).Width = 50
            .Columns(1).HeaderText = "Fecha"
            .Columns(1).Width = 80
            .Columns(2).HeaderText = "No. Parte"
            .Columns(3).HeaderText = "Descripción"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
        End With
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        'Modo captura
        If save = True Then
            ' A second insert would leave the header row of this capture behind, so a new capture
            ' starts only after btnGrabar or btnEliminar has cleared save.
            MsgBox("Atención! Hay una captura en proceso. Graba o Elimina para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        Else
        End If

        'Control de acceso  
        If Not PassReg Then
            ' VarOpcion names the screen for the access dialog. The outcome is read from
            ' VarClaveOK after the dialog closes.
            VarOpcion = "Explosión de Materiales"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            Fecha.Text = Date.Today

            Dim Sql As String
            ' The header is inserted immediately with only Fecha and Capturo. SCOPE_IDENTITY in
            ' the same batch returns the identity created by this INSERT, and ExecuteScalar reads
            ' it into Id. Detail lines are then stored against that Id before the header's other
            ' fields are written.
            Sql = "INSERT INTO ExplosionMat (Fecha, Capturo) Values (@Fecha, @Capturo) SELECT SCOPE_IDENTITY()"

            Try
                Dim Con As New SqlConnection(cstring)
                Dim Cmd As New SqlCommand(Sql, Con)
                Con.Open()

                Cmd.Parameters.AddWithValue("@Fecha", Fecha.Text)
                Cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                Id.Text = Cmd.ExecuteScalar
                Con.Close()

                Cmd = Nothing
                ' From here the capture is open: the detail entry is unlocked and emptied, the
                ' grid reloads with no lines for the new Id, and printing stays off until
                ' btnGrabar succeeds.
                save = True
                Capturo.Text = varUsuarioAcceso
                BloquearDetalle(False)
                LimpiaDetalle()
                CargarDGV()
                Descripcion.Text = ""
                Dibujo.Text = ""
                Cliente.Text = ""
                btnGrabar.Enabled = True
                btnEliminar.Enabled = True
                NoParte.Enabled = True
                btnImprimir.Enabled = False

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing requires a loaded Id; with Id empty there is no record to report on.
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" Then
            MsgBox("Atención! No existe un registro cargado, Por favor carge uno para continuar.",
                   vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' The report type, record Id and part number are placed in shared variables before the
        ' report dialog opens modally.
        varTipoReporte = "EXPLOSION-MAT"
        IdExplosion = Id.Text
        NoParteExplosion = NoParte.Text

        Dim Reporte As New frmRepUniVMan
        Reporte.lblEncabezado.Text = "Reporte: EXPLOSION DE MATERIALES"
        Reporte.Text = "Reporte: EXPLOSION DE MATERIALES"
        Reporte.ShowDialog()
    End Sub

    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        Dim Sql As String
        Sql = "UPDATE ExplosionMat SET NoParte=@NoParte, Descripcion=@Descripcion, Dibujo=@Dibujo, Cliente=@Cliente, CostoPP=@CostoPP, Capturo=@Capturo WHERE Id=@Id"

        'Validación de captura
        Dim Detalle As Integer
        ' At least one material line must already exist in ExplosionMatD for this Id. A header
        ' with zero lines is not saved, and the capture stays open.
        Detalle = DCount("Linea", "ExplosionMatD", "IdReg=" & Id.Text)

        If Detalle <= 0 Then
            MsgBox("Atención! Capture material para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        Try
            Dim Con As New SqlConnection(cstring)
            Dim Cmd As New SqlCommand(Sql, Con)
            Con.Open()

            Cmd.Parameters.AddWithValue("@Id", Id.Text)
            Cmd.Parameters.AddWithValue("@NoParte", NoParte.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            Cmd.Parameters.AddWithValue("@Dibujo", Dibujo.Text)
            Cmd.Parameters.AddWithValue("@Cliente", Cliente.Text)
            ' CostoPP holds currency-formatted text from DSum or from the loaded record, and CDbl
            ' converts it back to a number. If the conversion throws, the Catch shows the error
            ' and save stays True.
            Cmd.Parameters.AddWithValue("@CostoPP", CDbl(CostoPP.Text))
            ' Capturo is rewritten with the user who saves, not kept from whoever created the
            ' header.
            Cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            Cmd.ExecuteNonQuery()
            Con.Close()

            ' Clearing save ends the capture, enables printing and lets other records be loaded.
            ' The history is reloaded so the saved part appears in it.
            save = False
            btnImprimir.Enabled = True
            CargarHistorial()
            MsgBox("Registro guardado con éxito.", vbInformation, "Mensaje del Sistema")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim Bitacora As String
        ' The log text is built before anything is cleared, because LimpiarCampos later empties Id
        ' and NoParte.
        Bitacora = "No. de Reg.: " & Id.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " No. Parte: " & NoParte.Text


        ' And binds tighter than Or, so save is only tested together with the empty-Id case. An
        ' empty Id with save False has no record to delete and does nothing.
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" And save = True Then
            ' This branch only clears the form; nothing is deleted from the database.
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                Capturo.Text = ""
                LimpiarCampos(Me)
                btnEliminar.Enabled = True
                save = False
                Exit Sub
            End If
        ElseIf Id.Text <> "" Then
            ' Control de acceso  
            If Not PassReg Then
                VarOpcion = "Explosión de Materiales"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                PassReg = True

                ' A capture started by btnNuevo already has an Id, so deleting it also comes
                ' through this branch and removes its header and lines from the database.
                If MsgBox("Atención! Seguro que desea eliminar esta explosión de materiales?", vbYesNo, "Mensaje del Sistena") = vbYes Then
                    Dim Sql As String
                    Sql = "DELETE FROM ExplosionMat WHERE Id=@Id"

                    Dim SqlDet As String
                    SqlDet = "DELETE FROM ExplosionMatD WHERE IdReg=@IdReg"

                    Try
                        Dim Con As New SqlConnection(cstring)
                        Dim Cmd As New SqlCommand(Sql, Con)
                        Dim UpdDetail As New SqlCommand(SqlDet, Con)

                        Con.Open()

                        Cmd.Parameters.AddWithValue("@Id", Id.Text)
                        UpdDetail.Parameters.AddWithValue("@IdReg", Id.Text)

                        ' Both statements run on one open connection: the header first, then every
                        ' ExplosionMatD line whose IdReg equals this Id.
                        Cmd.ExecuteNonQuery()
                        UpdDetail.ExecuteNonQuery()

                        Con.Close()

                        Cmd = Nothing

                        'AQUI SE CREA UN REGISTRO EN LA BITACORA
                        CreaBitacora(varUsuarioAcceso, "Exlosión de Materiales", "Eliminar registro", Bitacora)
                        ' After deletion the form and the lines grid are emptied and save is
                        ' cleared, which also ends an unsaved capture removed this way.
                        LimpiarCampos(Me)
                        DGV.DataSource = Nothing
                        save = False
                        CargarHistorial()
                        MsgBox("Registro eliminado con éxito.", vbInformation, "Mensaje del Sistema")

                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Closing is refused while a capture is open, so the header row inserted by btnNuevo must
        ' first be saved or deleted.
        If save = True Then
            MsgBox("Atención! Hay una captura en proceso. Graba o Elimina para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        Dispose()
        Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        'Validación de captura
        Dim Campos = New Control() {NoParteMP, DescripcionMP, Cantidad, UdM, Costo, Total}
        For Each Ctrl As Control In Campos
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Then
                If Ctrl.Text Is Nothing Or IsDBNull(Ctrl.Text) Or Ctrl.Text = "" Then
                    MsgBox("Atención! El campo " & Ctrl.Tag & " es obligatorio.",
                           vbInformation, "Mensaje del sistema")
                    Ctrl.Focus()
                    Exit Sub
                End If
            Else
            End If
        Next

        Dim Sql As String
        Sql = ""

        ' Linea decides the mode. Empty means a new line is inserted; a value set by a grid
        ' double-click updates that existing line. LimpiaDetalle empties Linea again after each
        ' write.
        If Linea.Text Is Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then
            Sql = "INSERT INTO ExplosionMatD (IdReg, Linea, Primario, NoParte, Descripcion, UDM, Costo, Cantidad, Total) VALUES (@IdReg, @Linea, @Primario, @NoParte, @Descripcion, @UDM, @Costo, @Cantidad, @Total)"
        Else
            Sql = "UPDATE ExplosionMatD SET  Primario=@Primario, NoParte=@NoParte, Descripcion=@Descripcion, UDM=@UDM, Costo=@Costo, Cantidad=@Cantidad, Total=@Total WHERE IdReg=@IdReg AND Linea=@LineaSel"
        End If

        Try
            Dim Con As New SqlConnection(cstring)
            Dim Cmd As New SqlCommand(Sql, Con)
            Con.Open()

            Cmd.Parameters.AddWithValue("@Idreg", Id.Text)
            Cmd.Parameters.AddWithValue("@Linea", DMaxCriterio("Linea", "ExplosionMatD", "IdReg=" & Id.Text) + 1)
            Cmd.Parameters.AddWithValue("@LineaSel", Linea.Text)
            Cmd.Parameters.AddWithValue("@Primario", Primario.Checked)
            Cmd.Parameters.AddWithValue("@NoParte", NoParteMP.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", DescripcionMP.Text)
            Cmd.Parameters.AddWithValue("@UDM", UdM.Text)
            ' Costo and Total are shown as currency text and converted back with CDbl. Primario
            ' goes in as the checkbox Boolean.
            Cmd.Parameters.AddWithValue("@Costo", CDbl(Costo.Text))
            Cmd.Parameters.AddWithValue("@Cantidad", CDbl(Cantidad.Text))
            Cmd.Parameters.AddWithValue("@Total", CDbl(Total.Text))
            Cmd.ExecuteNonQuery()
            Con.Close()

            CargarDGV()
            LimpiaDetalle()

            'ACTUALIZA EL COSTO POR PIEZA
            Dim CostoPPCalc As Double
            ' The per-piece cost is the sum of Total over all lines of this header; for example,
            ' lines of 12.00 and 7.50 give 19.50. It is shown in currency format, which btnGrabar
            ' converts back later.
            CostoPPCalc = DSum("Total", "ExplosionMatD", "IdReg=" & Id.Text & "")
            CostoPP.Text = CostoPPCalc.ToString("C2")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub CargarDGV()
        Dim Sql As String
        ' Lines are read in ascending Linea order, which ReEnumeraLineas relies on when it numbers
        ' the grid rows from the top.
        Sql = "SELECT * from ExplosionMatD where IdReg=@IdReg order by Linea asc"

        Dim Con As New SqlConnection(cstring)

        Try
            Con.Open()

            Dim Cmd As SqlCommand
            Cmd = New SqlCommand
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Con
            Cmd.Parameters.AddWithValue("@IdReg", Id.Text)

            Dim Da As SqlDataAdapter
            Da = New SqlDataAdapter(Cmd)

            Dim Dt As DataSet
            Dt = New DataSet

            Da.Fill(Dt)

            DGV.DataSource = Nothing
            BindingSource1.DataSource = Dt.Tables(0).DefaultView
            DGV.DataSource = BindingSource1

            'Formatos de numeros y cantidades

            DGV.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Columns are found by name here but by position in FormatoFilas, so both depend on
            ' the column set returned by SELECT * from ExplosionMatD.
            DGV.Columns("UDM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGV.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGV.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGV.Columns("Linea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            FormatoFilas()

            Con.Close()
            Cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub

    Sub FormatoFilas()
        ' Positions 0 to 9 assume the order Id, IdReg, Linea, Primario, NoParte, Descripcion, UDM,
        ' Costo, Cantidad, Total. The two id columns are hidden, and Costo and Total display as
        ' currency.
        With DGV
            .Columns(0).HeaderText = "Id."
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Id. Reg"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Ln."
            .Columns(2).Width = 40
            .Columns(3).HeaderText = "Prim."
            .Columns(3).Width = 40
            .Columns(4).HeaderText = "No. Parte"
            .Columns(4).Width = 140
            .Columns(5).HeaderText = "Descripción"
            .Columns(5).Width = 360
            .Columns(6).HeaderText = "U. de M."
            .Columns(6).Width = 80
            .Columns(7).HeaderText = "Costo"
            .Columns(7).Width = 60
            .Columns(7).DefaultCellStyle.Format = "C2"
            .Columns(8).HeaderText = "Cantidad"
            .Columns(8).Width = 70
            .Columns(9).HeaderText = "Total"
            .Columns(9).Width = 80
            .Columns(9).DefaultCellStyle.Format = "C2"
        End With
    End Sub


    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        'Validación de select

        If Linea.Text Is Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then

            ' A line must first be picked by double-clicking the grid, which fills Linea; without
            ' it there is no line to delete.
            MsgBox("Atención! Carge algun registro para eliminar.", vbInformation, "Mensaje del Sistema")
            Exit Sub

        End If

        Dim Sql As String
        ' The line is deleted by its line number within this header, not by the row's own Id.
        Sql = "DELETE FROM ExplosionMatD WHERE Linea=@Linea AND IdReg=@IdReg"

        Try
            Dim Con As New SqlConnection(cstring)
            Dim Cmd As New SqlCommand(Sql, Con)
            Con.Open()

            Cmd.Parameters.AddWithValue("@IdReg", Id.Text)
            Cmd.Parameters.AddWithValue("@Linea", Linea.Text)
            Cmd.ExecuteNonQuery()
            Con.Close()

            CargarDGV()
            ReEnumeraLineas()
            CargarDGV()

            LimpiaDetalle()

            'ACTUALIZA EL COSTO POR PIEZA
            Dim CostoPPCalc As Double
            ' Same recomputation as in btnAdd, so the per-piece cost drops by the deleted line's
            ' Total.
            CostoPPCalc = DSum("Total", "ExplosionMatD", "IdReg=" & Id.Text & "")
            CostoPP.Text = CostoPPCalc.ToString("C2")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub LimpiaDetalle()
        ' Captura

        Dim Campos = New Control() {Linea, NoParteMP, DescripcionMP, Cantidad, UdM, Costo, Total}
        ' Emptying Linea returns btnAdd to insert mode and leaves btnDel with no line selected;
        ' Primario is unchecked as well.
        For Each Ctrl As Control In Campos
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Then
                Ctrl.Text = ""
            Else
            End If
        Next
        Primario.Checked = False
    End Sub

    Sub ReEnumeraLineas()
        ' Walks the rows in grid order, which CargarDGV loads by ascending Linea, and numbers them
        ' 1, 2, 3 and so on. Each row is updated through its own Id, so gaps left by deletions
        ' close while the order is kept.
        Dim Linea As Integer = 0
        Dim Registro As String = Id.Text
        Dim IdLinea As String = 0

        ' Iterar a través de cada fila en el DataGridView
        For Each row As DataGridViewRow In DGV.Rows
            Linea = Linea + 1

            'Se ingresa el numero de linea

            IdLinea = row.Cells("Id").Value

            ' Ejecutar la actualización en la base de datos
            ActualizaLineadetalle(Linea, Registro, IdLinea)
        Next

    End Sub

    'Actualizar Partida
    Sub ActualizaLineadetalle(NoLin As Integer, IdReg As String, IdLinea As String)
        ' Each call opens and closes its own connection and issues one UPDATE. An error shows only
        ' its message, and the loop in ReEnumeraLineas continues with the next row.
        Try
            ' Crear una conexión a la base de datos
            Using sqlCon As New SqlConnection(cstring)
                ' Crear una consulta SQL para actualizar el número de línea
                Dim Sql As String
                ' Matching on both IdReg and the row Id limits the update to a single line of this
                ' header.
                Sql = "UPDATE ExplosionMatD SET Linea = @Linea WHERE IdReg = @IdReg AND Id=@IdLinea"

                ' Crear un comando SQL con parámetros
                Dim Cmd As New SqlCommand(Sql, sqlCon)

                'Abrir conexion
                sqlCon.Open()

                ' Asignar valores a los parámetros
                Cmd.Parameters.AddWithValue("@Linea", NoLin)
                Cmd.Parameters.AddWithValue("@IdReg", IdReg)
                Cmd.Parameters.AddWithValue("@IdLinea", IdLinea)

                ' Ejecutar la consulta SQL
                Cmd.ExecuteNonQuery()

                sqlCon.Close()
            End Using
        Catch ex As Exception
            ' Manejar cualquier error que ocurra durante la actualización
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NoParteMP_KeyDown(sender As Object, e As KeyEventArgs) Handles NoParteMP.KeyDown
        ' Pressing Enter and leaving the field both trigger the lookup, so the same lookups can
        ' run twice for one entry.
        If e.KeyCode = Keys.Enter Then
            CargarNpMp()
        End If
    End Sub


    Private Sub NoParteMP_Validated(sender As Object, e As EventArgs) Handles NoParteMP.Validated
        CargarNpMp()
    End Sub

    Sub CargarNpMp()
        'VALIDACION E INSERT DEL DETALLE

        If Not (NoParteMP.Text Is Nothing Or IsDBNull(NoParteMP.Text) Or NoParteMP.Text = "") Then
            ' A bill cannot list its own finished part as a material, so the entry is emptied
            ' instead.
            If NoParteMP.Text = NoParte.Text Then
                MsgBox("Atención! No. de Parte debe ser diferente al No. Parte Principal, imposible agregar", vbInformation, "Mensaje del Sistema")
                NoParteMP.Text = ""
                DescripcionMP.Text = ""
                Cantidad.Text = ""
            Else
                ' Description, unit and cost come from the Productos row with this part number,
                ' with quotes doubled so the criterion stays a valid string literal. Costo is
                ' shown as currency text, which the Cantidad handlers and btnAdd convert back.
                DescripcionMP.Text = DLookup("Descripcion", "Productos", "NoParte='" & NoParteMP.Text.Replace("'", "''") & "'")
                UdM.Text = DLookup("UDM", "Productos", "NoParte='" & NoParteMP.Text.Replace("'", "''") & "'")
                Dim CostoMP As Double
                CostoMP = DLookupNum("Costo", "Productos", "NoParte='" & NoParteMP.Text.Replace("'", "''") & "'")

                Costo.Text = CostoMP.ToString("C2")

                Cantidad.Focus()
            End If
        End If
    End Sub

    Private Sub CantidadMP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cantidad.KeyPress
        ' Keystrokes go through NumConFrac, the same filter TextBox1 uses.
        Dim tb As TextBox = DirectCast(sender, TextBox)
        NumConFrac(tb, e)
    End Sub

    Private Sub NoParte_Validated(sender As Object, e As EventArgs) Handles NoParte.Validated
        ' The part this BOM already holds is not loaded again (Mono validates every field when the form closes).
        If NoParte.Text = DLookup("NoParte", "ExplosionMat", "Id=" & Val(Id.Text)) Then Exit Sub
        CargarMP()
    End Sub
    Private Sub NoParte_KeyDown(sender As Object, e As KeyEventArgs) Handles NoParte.KeyDown
        If e.KeyCode = Keys.Enter Then CargarMP()
    End Sub

    Sub CargarMP()
        ' Besides the header fields, the entry line is pre-filled with the product's own material
        ' from its NoParteMP, DescripcionMP and UDMMP columns and marked Primario, so the first
        ' line added is normally that material.
        If Not (NoParte.Text Is Nothing Or IsDBNull(NoParte.Text) Or NoParte.Text = "") Then
            Descripcion.Text = DLookup("Descripcion", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Dibujo.Text = DLookup("Dibujo", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Cliente.Text = DLookup("Cliente", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Primario.Checked = True
            NoParteMP.Text = DLookup("NoParteMP", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            DescripcionMP.Text = DLookup("DescripcionMP", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            UdM.Text = DLookup("UDMMP", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Dim CostoMP As Double
            CostoMP = DLookupNum("CostoMP", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Dim RendimientoMP As Integer
            RendimientoMP = DLookupNum("Rendimiento", "Productos", "NoParte='" & NoParte.Text.Replace("'", "''") & "'")
            Dim CostoMPFin As Double
            ' The material's unit cost per piece is CostoMP divided by Rendimiento; for example,
            ' 30.00 / 4 = 7.50. Rendimiento is held in an Integer, so a fractional value is
            ' rounded before the division.
            CostoMPFin = CostoMP / RendimientoMP

            Costo.Text = CostoMPFin.ToString("C2")

            Cantidad.Focus()

            ' Dibujo now holds the drawing path from Productos, which CargaPDF shows in the viewer
            ' or reports as missing.
            CargaPDF(Dibujo.Text)
        End If
    End Sub

    Sub CargarHistorialTodo()
        Dim Sql As String

        ' Same query as CargarHistorial, without the fifty-row limit.
        Sql = "SELECT * from ExplosionMat order by Id desc"
        Dim Con As New SqlConnection(cstring)

        Try
            Con.Open()

            Dim Cmd As SqlCommand
            Cmd = New SqlCommand
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Con

            Dim Da As SqlDataAdapter
            Da = New SqlDataAdapter(Cmd)

            Dim Dt As DataSet
            Dt = New DataSet

            Da.Fill(Dt)

            BindingSource2.DataSource = Dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource2

            DGVHist.DataSource = BindingSource2

            FormatoFilasHist()

            Con.Close()
            Cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        CargarHistorialTodo()
    End Sub

    Sub LlenaBusqueda()
        'Llena Combo Criterio
        Dim dt As New DataTable("Tabla")
        ' Each criterion row pairs a column name with its display caption. bsFiltro_KeyDown
        ' compares the displayed caption, not the value, when it builds its filter.
        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        Dim Row As DataRow = dt.NewRow
        Row("Codigo") = "Id"
        Row("Descripcion") = "Id"
        dt.Rows.Add(Row)

        Row = dt.NewRow
        Row("Codigo") = "NoParte"
        Row("Descripcion") = "No. Parte"
        dt.Rows.Add(Row)

        Row = dt.NewRow
        Row("Codigo") = "Descripcion"
        Row("Descripcion") = "Descripción"
        dt.Rows.Add(Row)

        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub

    Sub LlenaDatos()
        Dim Sql As String
        ' varCriterioConsulta is a WHERE condition prepared by bsFiltro_KeyDown. The results
        ' replace whatever history the grid showed before.
        Sql = "SELECT * from ExplosionMat where " & varCriterioConsulta & " ORDER BY ID DESC"

        Dim Con As New SqlConnection(cstring)

        Try
            Con.Open()

            Dim Cmd As SqlCommand
            Cmd = New SqlCommand
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Con

            Dim Da As SqlDataAdapter
            Da = New SqlDataAdapter(Cmd)

            Dim Dt As DataSet
            Dt = New DataSet

            Da.Fill(Dt)

            BindingSource2.DataSource = Dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource2

            DGVHist.DataSource = BindingSource2

            FormatoFilasHist()

            Con.Close()
            Cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub

    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Each criterion becomes a LIKE match on any part of the column, with single
                ' quotes doubled. For Id the number is matched as text, so 12 also finds 112 and
                ' 120. If the caption matches none of the three, the previous condition is kept.
                If bsCriterio.ComboBox.Text = "No. Parte" Then
                    varCriterioConsulta = "NoParte like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = "Descripcion like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                Else
                    If bsCriterio.ComboBox.Text = "Id" Then
                        varCriterioConsulta = "Id like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                    End If
                End If
                e.Handled = True
                LlenaDatos()
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVHist_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVHist.CellDoubleClick
        CargarExplosion()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CargarExplosion()
    End Sub

    Sub CargarExplosion()
        ' Without a selected history row there is nothing to load. Otherwise the same open-capture
        ' and access checks as in btnNuevo apply.
        If DGVHist.CurrentRow Is Nothing Then Exit Sub
        'Modo captura
        If save = True Then
            MsgBox("Atención! Hay una captura en proceso. Graba o Elimina para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        Else
        End If

        'Control de acceso  
        If Not PassReg Then
            VarOpcion = "Explosión de Materiales"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            LimpiarCampos(Me)

            DGV.DataSource = Nothing
            ' Columns and rows are cleared as well as the data source, so CargarDGV rebuilds the
            ' lines grid from the new header alone.
            DGV.Columns.Clear()
            DGV.Rows.Clear()

            ' The Id comes from the selected history row and drives both the header query and
            ' CargarDGV.
            Id.Text = DGVHist.CurrentRow.Cells("Id").Value

            Dim Sql As String
            Sql = "SELECT NoParte, Descripcion, Fecha, Dibujo, Cliente, CostoPP, Capturo FROM ExplosionMat Where Id=@Id"
            Dim Con As New SqlConnection(cstring)

            Try
                Dim Cmd As New SqlCommand(Sql, Con)
                Cmd.Parameters.AddWithValue("@Id", Id.Text)
                Con.Open()
                Dim Dr As SqlDataReader
                Dr = Cmd.ExecuteReader
                ' If no header row has this Id, the fields stay cleared and only the lines grid is
                ' reloaded.
                If Dr.HasRows Then
                    Dr.Read()
                    NoParte.Text = Dr("NoParte")
                    Descripcion.Text = Dr("Descripcion")
                    Fecha.Text = Dr("Fecha")
                    Dibujo.Text = Dr("Dibujo")
                    Cliente.Text = Dr("Cliente")
                    Dim CostoPPReg As Double
                    CostoPPReg = Dr("CostoPP")
                    CostoPP.Text = CostoPPReg.ToString("C2")
                    Capturo.Text = Dr("Capturo")

                    CargaPDF(Dibujo.Text)
                End If

                Dr.Close()
                Cmd.Dispose()
                Con.Close()

                'CARGA DETALLE
                CargarDGV()

                ' Loading does not set save. btnGrabar writes header changes, while btnAdd and
                ' btnDel write line changes immediately.
                BloquearDetalle(False)

                btnNuevo.Enabled = True
                btnGrabar.Enabled = True
                btnEliminar.Enabled = True
                btnImprimir.Enabled = True
                NoParte.Enabled = True


            Catch ex As Exception

                MsgBox(ex.ToString, vbCritical)

            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    Public Sub CargaPDF(Ruta As String)
        ' Ruta is a file path taken from Dibujo. When the file exists, the viewer shows it fitted
        ' and without a toolbar; otherwise an error box appears and the viewer keeps whatever it
        ' showed.
        Dim Path As String = Ruta

        If IO.File.Exists(Path) Then
            PDF.LoadFile(Path)
            PDF.setView("Fit")
            PDF.setShowToolbar(False)
            PDF.Visible = True
        Else
            MessageBox.Show("Atención! el dibujo no existe en el Path especificado o bien la ubicación se encuentra fuera de esta red.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Copies the row into the entry line and sets Linea, which makes btnAdd update this line and
    ''' lets btnDel remove it.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        'Datos partida seleccionada
        Try
            Linea.Text = DGV.CurrentRow.Cells("Linea").Value
            Primario.Checked = DGV.CurrentRow.Cells("Primario").Value
            NoParteMP.Text = DGV.CurrentRow.Cells("NoParte").Value
            DescripcionMP.Text = DGV.CurrentRow.Cells("Descripcion").Value
            Cantidad.Text = DGV.CurrentRow.Cells("Cantidad").Value
            UdM.Text = DGV.CurrentRow.Cells("UDM").Value
            ' Costo and Total are reformatted as currency so the entry line matches what
            ' CargarNpMp and the Cantidad handlers produce, and the later conversions receive the
            ' same kind of text.
            Costo.Text = CDbl(DGV.CurrentRow.Cells("Costo").Value).ToString("C2")
            Total.Text = CDbl(DGV.CurrentRow.Cells("Total").Value).ToString("C2")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub PDF_Enter(sender As Object, e As EventArgs) Handles PDF.Enter
        ' Focusing the embedded viewer hands the same drawing path to AbrirConPredeterminado. Here
        ' a missing file just does nothing, whereas CargaPDF shows a message.
        Dim pdfPath As String = Dibujo.Text

        If File.Exists(pdfPath) Then
            Try
                AbrirConPredeterminado(pdfPath)
            Catch ex As Exception
                MessageBox.Show("No se pudo abrir el archivo PDF.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Cantidad.KeyDown
        ' Total is Costo times Cantidad, both text converted implicitly; for example, 7.50 × 4 =
        ' 30.00. Focus then moves to btnAdd so the line can be stored next.
        If e.KeyCode = Keys.Enter And Costo.Text <> "" And Cantidad.Text <> "" Then
            Dim CostoTotal As Double
            CostoTotal = Costo.Text * Cantidad.Text
            Total.Text = CostoTotal.ToString("C2")
            btnAdd.Focus()
        End If
    End Sub

    Private Sub Cantidad_Validated(sender As Object, e As EventArgs) Handles Cantidad.Validated
        ' Leaving the field computes the same Total as pressing Enter, but only when both Cantidad
        ' and Costo have text.
        If Not (Cantidad.Text Is Nothing Or IsDBNull(Cantidad.Text) Or Cantidad.Text = "" Or Costo.Text = "") Then
            Dim CostoTotal As Double
            CostoTotal = Costo.Text * Cantidad.Text
            Total.Text = CostoTotal.ToString("C2")
            btnAdd.Focus()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Runs only once a per-piece cost exists, which btnAdd, btnDel or a loaded record
            ' provide.
            If Not (CostoPP.Text Is Nothing Or IsDBNull(CostoPP.Text) Or CostoPP.Text = "") Then
                Dim CostoCoest As Double
                ' The batch estimate is cost per piece times pieces, e.g. 19.50 × 100 = 1,950.00.
                ' The cost is text converted implicitly; empty pieces count as 0.
                CostoCoest = CostoPP.Text * Val(TextBox1.Text)
                LblTotal.Text = "Total: " & CostoCoest.ToString("C2")
            End If
        End If
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim tb As TextBox = DirectCast(sender, TextBox)
        NumConFrac(tb, e)
    End Sub

    Private Sub btnGrande_Click(sender As Object, e As EventArgs) Handles btnGrande.Click
        'Validacion de campo
        If Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or Dibujo.Text = "" Then
            ' Without a drawing path there is nothing to open. Otherwise the path goes straight to
            ' AbrirConPredeterminado, without the file-existence check that PDF_Enter makes.
            MsgBox("Atención! No existe dibujo para abrir.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        AbrirConPredeterminado(Dibujo.Text)
    End Sub

End Class
