' Runs the screen for recording an outgoing stock issue: a header row in Salidas and its item
' lines in SalidasDet, shown in DGVArticulos. The usual path starts with btnNuevo, which inserts
' an empty header and reserves the next issue number. Lookups by code, barcode or description then
' fill the detail fields, btnAddReg writes each line, and btnGrabar closes the issue and calls
' BajaInventario to subtract the quantities from Articulos. Existing issues reach the form through
' the search combo via CargaForm, or from the history screen via ActualizarForm at load. The
' form-level flag save blocks closing, starting another issue or loading one while a new issue is
' unsaved, and PassReg makes the access dialog appear only until it first succeeds after a load,
' while the shared EditRegSal decides whether btnAddReg inserts or updates a line.
Imports System.Data.SqlClient

Public Class FrmSalidas

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag reaches the two API calls below; any other button, or plain
        ' hovering, exits at once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        ' Same handling as the title bar panel, so pressing on the company label and dragging
        ' gives the same result.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' While a new issue is unsaved the form stays open; save is set by btnNuevo and cleared by
        ' a successful btnGrabar, a deletion or a new load.
        If save = True Then
            MsgBox("Atención! Hay una Salida de Articulos en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Remembers which input started the current item lookup: "Codigo", "Scan" or "DESCRIPCION".
    ''' btnAddReg uses it to decide whether to check required fields and where to return focus
    ''' afterwards.
    ''' </summary>
    Dim OrigenScan As String
    ''' <summary>
    ''' Ds holds query results reused by btnAddReg for combo components and by BajaInventario for
    ''' the lines to subtract; each disposes it after processing its rows.
    ''' </summary>
    Dim Ds, DsDos As DataSet
    Dim VarNumEnt As Integer
    ''' <summary>
    ''' True from the moment btnNuevo has inserted the header row until the issue is saved or
    ''' deleted; while True, closing, btnNuevo and CargaForm refuse to proceed.
    ''' </summary>
    Public save As Boolean = False
    ''' <summary>
    ''' Set once the access dialog has accepted the user; later actions then set VarClaveOK to True
    ''' themselves instead of showing frmAcceso again.
    ''' </summary>
    Dim PassReg As Boolean

    '=========================== LOAD PANTALLA ============================================
    Private Sub FrmSalidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load starts with no access granted and no unsaved issue, so the first guarded
        ' action asks for the password.
        PassReg = False
        Me.KeyPreview = True 'PERMITE USAR EVENTOS DE TECLADO
        save = False
        '==================================== CARGA DE COMBOS
        LlenarCombo(Me.Codigo, "Articulos", "Codigo", "Codigo")
        LlenarCombo(Me.Descripcion, "Articulos", "Descripcion", "Descripcion")
        TwoColCombo(Me.CboBusSal, "Salidas", "NoSalida", "CONCAT(NoSalida, '-',CargoA) AS DisplayText")
        '========== Si la pantalla se lanza desde la historia, se dispara la busqueda
        If SalFromHist = True Then
            SalFromHist = False
            Call LimpiarCampos(Me) 'LIMPIA CAMPOS DEL FORM
            Call ActualizarForm(GlobalVariables.NoSalida)
            Exit Sub
        Else
            ' Otherwise the header and detail inputs start disabled until btnNuevo, or loading an
            ' issue still in process, unlocks them.
            Call BloquearSal(True)
            Call LimpiarCampos(Me) 'LIMPIA CAMPOS DEL FORM
        End If
    End Sub

    '=========================== ROLLBACK INFORMACION DE FORMULARIO =============================
    Public Sub ActualizarForm(ByVal NoSal As Integer)
        ' Loads one issue by its identity value IdReg, not by its issue number. IdReg is shown
        ' even when no row matches; in that case the other fields keep what they held and no lock
        ' or button state changes.
        Me.IdReg.Text = NoSal
        Dim Conn As New SqlConnection(cstring)
        Dim MiCmd As String
        MiCmd = "SELECT * FROM Salidas WHERE Idreg=" & NoSal

        Try
            Dim cmd As New SqlCommand(MiCmd, Conn)
            Conn.Open()

            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If reader.HasRows Then
                reader.Read()

                Me.Capturo.Text = reader("Capturo")
                Me.Estatus.Text = reader("Estatus")
                Me.NoSalida.Text = reader("NoSalida")
                ' CDate needs Fecha to hold a date; the total is reformatted as currency text,
                ' which btnGrabar later converts back with CDbl.
                Me.Fecha.Value = CDate(reader("Fecha"))
                Me.Solicitante.Text = reader("Solicitante")
                Me.CargoA.Text = reader("CargoA")
                Me.POCliente.Text = reader("POCliente")
                Me.Autorizo.Text = reader("Autorizo")
                Me.Notas.Text = reader("Notas")
                Me.TotalArt.Text = reader("TotalArt")
                Me.TotalSalida.Text = Convert.ToDouble(reader("TotalSalida")).ToString("C2")
                ' The detail grid is read by the NoSalida just placed in the form, so that field
                ' must be set before this call.
                Call CargarDGVDatos()

                ' Any status other than "EN PROCESO", such as "OPER. TERMINADA", leaves the issue
                ' read-only with printing allowed; an issue in process stays editable and
                ' deletable.
                If Me.Estatus.Text <> "EN PROCESO" Then
                    Me.btnEliminar.Enabled = False
                    Me.btnGrabar.Enabled = False
                    Me.btnImprimir.Enabled = True
                    Call BloquearSal(True)
                Else
                    Me.btnEliminar.Enabled = True
                    Me.btnGrabar.Enabled = True
                    Me.btnImprimir.Enabled = True
                    Call BloquearSal(False)
                End If
            End If
            reader.Close()
            cmd.Dispose()
            Conn.Close()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Conn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Enables or disables, as a group, the header inputs and the detail-entry controls including
    ''' the grid; True locks them. The save, delete and print buttons are not in the list, so
    ''' callers set those separately.
    ''' </summary>
    Sub BloquearSal(ByVal Bloquear As Boolean)
        Dim Campos = New Object() {Fecha, CargoA, POCliente, Solicitante, Autorizo, btnAddReg, btnDelReg, DGVArticulos, btnRecalc, Codigo,
                                   Descripcion, CodigoScan}
        For Iteracion = 0 To Campos.Length - 1
            CType(Campos(Iteracion), Control).Enabled = Not Bloquear
        Next
    End Sub


    '========================================= CONTROL VISUAL CALENDARIO ======================================
    Private Sub Fecha_MouseDown(sender As Object, e As MouseEventArgs) Handles Fecha.MouseDown 'MANEJA LOS VALORES CON EL MOUSE
        ' A left click restores the normal date display and resets the value to today; a right
        ' click switches to a custom format of a single space, which shows the box empty while
        ' Value keeps its date.
        Select Case e.Button
            Case MouseButtons.Left
                Fecha.Format = DateTimePickerFormat.Short
                Fecha.Value = Today
            Case MouseButtons.Right
                Fecha.Format = DateTimePickerFormat.Custom
                Fecha.CustomFormat = " "
        End Select
    End Sub

    '================================= CARGA DGV ARTICULOS =========================================================
    Sub CargarDGVDatos()
        ' Reads the detail lines of the issue number shown in NoSalida, in Linea order;
        ' ReEnumeraLineas relies on this order when it renumbers.
        Dim Qry As String = "Select * from SalidasDet where NoSalida=@NoSalida order by Linea"
        Dim Cn As SqlClient.SqlConnection
        Dim Dt As DataSet
        Cn = New SqlClient.SqlConnection(cstring)

        Try
            Cn.Open()
            Dim Adapt As SqlClient.SqlDataAdapter
            Dim Cmd As SqlClient.SqlCommand
            Cmd = New SqlClient.SqlCommand
            Cmd.CommandText = Qry
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Cn
            Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
            Adapt = New SqlClient.SqlDataAdapter(Cmd)
            Dt = New DataSet
            Adapt.Fill(Dt)
            ' Unbinding first makes the grid regenerate its columns from the new table, so the
            ' positions used below always refer to the freshly bound columns.
            DGVArticulos.DataSource = Nothing
            BindingSource1.DataSource = Dt.Tables(0).DefaultView
            DGVArticulos.DataSource = BindingSource1

            ' Hidden columns are chosen by position and so depend on the column order of
            ' SalidasDet; the headers in FormatoFilas expect Linea to AI at positions 3 to 11,
            ' leaving 0 to 2 and 12 to 14 hidden.
            Me.DGVArticulos.Columns(0).Visible = False 'Ocultamos la columna  
            Me.DGVArticulos.Columns(1).Visible = False 'Ocultamos la columna  
            Me.DGVArticulos.Columns(2).Visible = False 'Ocultamos la columna  
            Me.DGVArticulos.Columns(12).Visible = False 'Ocultamos la columna  
            Me.DGVArticulos.Columns(13).Visible = False
            Me.DGVArticulos.Columns(14).Visible = False

            ' These formats change only the display; the cell values stay numeric, which
            ' TotalizaSalida and the double-click handler rely on.
            DGVArticulos.Columns("Linea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("CantSalida").DefaultCellStyle.Format = "F2"
            DGVArticulos.Columns("CantSalida").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Precio").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("Importe").DefaultCellStyle.Format = "C2"
            DGVArticulos.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVArticulos.Columns("ExistenciaVta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVArticulos.Columns("UdmVta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Call FormatoFilas()
            Cn.Close()
            Cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub

    '================================== BAJA FORMATO DE LAS FILAS ===============================
    Sub FormatoFilas()
        ' Widths are set by column name and header texts by position; both need the grid to be
        ' bound already, which CargarDGVDatos ensures by calling this after binding.
        Me.DGVArticulos.Columns("Linea").Width = 50
        Me.DGVArticulos.Columns("Codigo").Width = 100
        Me.DGVArticulos.Columns("Descripcion").Width = 400
        Me.DGVArticulos.Columns("UdmVta").Width = 75
        Me.DGVArticulos.Columns("ExistenciaVta").Width = 75
        Me.DGVArticulos.Columns("Precio").Width = 75
        Me.DGVArticulos.Columns("CantSalida").Width = 120
        Me.DGVArticulos.Columns("Importe").Width = 75
        Me.DGVArticulos.Columns("AI").Width = 30

        With DGVArticulos
            .Columns(3).HeaderText = "LINEA"
            .Columns(4).HeaderText = "CODIGO"
            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(6).HeaderText = "UDM VTA."
            .Columns(7).HeaderText = "EXISTENCIA"
            .Columns(8).HeaderText = "PRECIO"
            .Columns(9).HeaderText = "CANT. SALIDA"
            .Columns(10).HeaderText = "TOTAL"
            .Columns(11).HeaderText = "A.I."
        End With
    End Sub

    '==================== NUEVA SALIDA ========================================
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Dim Qry As String

        ' A header row that has been inserted but not yet saved blocks a second one.
        If save = True Then
            MsgBox("Atención! Hay una Salida de Articulos en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If

        ' The access dialog appears only until it succeeds once; after that VarClaveOK is forced
        ' to True so the check below passes without asking again.
        If Not PassReg Then
            VarOpcion = "Salidas de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            ' EditRegSal False makes the item lookups compute a fresh line number and makes
            ' btnAddReg insert rather than update.
            EditRegSal = False 'VARIABLE BOOL TRUE = ACTIVA EL MODO DE EDICION
            'PARA QUE NO ENTRE EN ESTATUS DE EDICION
            Call LimpiarCampos(Me) 'LIMPIA CAMPOS DEL FORM 

            ' Unbinding and clearing both columns and rows empties the grid fully, since the
            ' previous issue's columns were generated from its table.
            Me.DGVArticulos.DataSource = Nothing
            Me.DGVArticulos.Columns.Clear()
            Me.DGVArticulos.Rows.Clear()

            Call BloquearSal(False)
            Me.Fecha.Value = Today

            Me.Estatus.Text = "EN PROCESO"
            Me.Capturo.Text = varUsuarioAcceso
            ' The next issue number is one above the largest stored; for example, 57 gives 58. It
            ' is read before the insert, so it reflects the rows that exist at that moment.
            Me.NoSalida.Text = DMax("NoSalida", "Salidas") + 1

            ' The header row is created at once with only Capturo and NoSalida. SCOPE_IDENTITY
            ' returns its identity value, which becomes IdReg and links every detail line through
            ' IdSalida.
            Qry = "INSERT INTO Salidas (Capturo, NoSalida) VALUES(@Capturo, @NoSalida) SELECT SCOPE_IDENTITY()"

            Try
                Dim Cn As New SqlConnection(cstring)
                Dim Cmd As New SqlCommand(Qry, Cn)
                Cn.Open()
                Cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                Cmd.Parameters.AddWithValue("@NoSalida", CInt(Me.NoSalida.Text))
                Me.IdReg.Text = Cmd.ExecuteScalar
                Cn.Close()
                Cmd = Nothing

                Me.btnGrabar.Enabled = True
                ' Printing stays off until the issue is saved, while deleting is allowed so the
                ' empty header can be removed.
                Me.btnImprimir.Enabled = False
                Me.btnEliminar.Enabled = True
                ' save becomes True only after the header row exists. If the insert fails, the
                ' form is locked again with no number shown and save stays False.
                save = True

            Catch ex As Exception
                MsgBox(ex.ToString)
                Me.NoSalida.Text = ""
                Call BloquearSal(True)
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub


    '============================= CARGA DE PARTIDAS ENTRADA ===================================

    Private Sub Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Codigo.KeyDown
        ' Enter runs the lookup at once; the Validated handler below runs it again when focus
        ' leaves a non-empty field.
        If e.KeyCode = Keys.Enter Then
            OrigenScan = "Codigo"
            Call CargaRegistro()
        End If
    End Sub
    Private Sub Codigo_Validated(sender As Object, e As EventArgs) Handles Codigo.Validated
        If Codigo.Text = "" Then Exit Sub
        OrigenScan = "Codigo"
        Call CargaRegistro()
    End Sub


    Private Sub CodigoScan_KeyDown(sender As Object, e As KeyEventArgs) Handles CodigoScan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A barcode entry is tagged "Scan", so btnAddReg skips its required-field check,
            ' because CargaRegistroSCAN fills every field itself.
            OrigenScan = "Scan"
            Call CargaRegistroSCAN()
        End If
    End Sub
    Private Sub CodigoScan_Validated(sender As Object, e As EventArgs) Handles CodigoScan.Validated
        If CodigoScan.Text = "" Then Exit Sub
        OrigenScan = "Scan"
        Call CargaRegistroSCAN()
    End Sub

    Sub CargaRegistro()
        ' Lines are stored under both the issue number and IdReg, so no line can be prepared
        ' before btnNuevo or a load has set them.
        If Me.NoSalida.Text Is Nothing Or IsDBNull(Me.NoSalida.Text) Or Me.NoSalida.Text = "" Then
            MsgBox("Atención!, No Existe NO. DE SALIDA, haga click en boton NUEVO.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        If Me.Codigo.Text Is Nothing Or IsDBNull(Me.Codigo.Text) Or Me.Codigo.Text = "" Then
        Else
            Dim Existencia As Integer = DCount("id", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'") 'OBTENER VALOR DE EXISTENCIA DEL CODIGO
            If Existencia > 0 Then
                If EditRegSal = False Then Linea.Text = DMaxCriterio("Linea", "SalidasDet", "IdSalida='" & Me.IdReg.Text & "'") + 1
                Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'")
                UdmVta.Text = DLookup("UdmVta", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'")
                ExistenciaVta.Text = DLookup("ExistenciaVta", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'")
                Dim PrecioB As Double = DLookup("PrecioV", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'")
                Precio.Text = PrecioB.ToString("c2")
                Me.CantSalida.Focus()
            Else
                MsgBox("Atención!, Codigo escaneado INEXISTENTE.", vbCritical, "Mensaje del Sistema")
                LimpiarDet()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same lookup as CargaRegistro but by barcode, also filling Codigo from the match,
    ''' and then writes the line at once: the quantity is fixed at 1, Importe equals the price, and
    ''' btnAddReg is clicked in code. For example, a scanned article priced 12.50 gives quantity 1
    ''' and an Importe of 12.50. The price text is in currency format, so the multiplication relies
    ''' on VB converting that text back to a number.
    ''' </summary>
    Sub CargaRegistroSCAN()
        If Me.NoSalida.Text Is Nothing Or IsDBNull(Me.NoSalida.Text) Or Me.NoSalida.Text = "" Then
            MsgBox("Atención!, No Existe NO. DE SALIDA, haga click en boton NUEVO.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        If Me.CodigoScan.Text Is Nothing Or IsDBNull(Me.CodigoScan.Text) Or Me.CodigoScan.Text = "" Then
        Else
            Dim Existencia As Integer = DCount("ID", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'") 'OBTENER VALOR DE EXISTENCIA DEL CODIGO
            If Existencia > 0 Then
                If EditRegSal = False Then Linea.Text = DMaxCriterio("Linea", "SalidasDet", "IdSalida='" & Me.IdReg.Text & "'") + 1
                Codigo.Text = DLookup("Codigo", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'")
                Descripcion.Text = DLookup("Descripcion", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'")
                UdmVta.Text = DLookup("UdmVta", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'")
                ExistenciaVta.Text = DLookup("ExistenciaVta", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'")
                Dim PrecioB As Double = DLookup("PrecioV", "Articulos", "CodigoBar='" & Me.CodigoScan.Text.Replace("'", "''") & "'")
                Precio.Text = PrecioB.ToString("c2")
                CantSalida.Text = 1
                Dim imp As Double = Me.CantSalida.Text * Me.Precio.Text
                Importe.Text = imp.ToString("C2")
                btnAddReg.PerformClick()
            Else
                MsgBox("Atención!, Codigo escaneado INEXISTENTE.", vbCritical, "Mensaje del Sistema")
                LimpiarDet()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        If Descripcion.Text = "" Then Exit Sub
        OrigenScan = "DESCRIPCION"
        Call CargaRegistroDesc()
    End Sub

    Private Sub Descripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles Descripcion.KeyDown
        If e.KeyCode = Keys.Enter Then
            OrigenScan = "DESCRIPCION"
            Call CargaRegistroDesc()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup, keyed on the exact description chosen or typed, that fills Codigo instead of
    ''' Descripcion; as in CargaRegistro, the quantity is left for the user.
    ''' </summary>
    Sub CargaRegistroDesc()
        If Me.NoSalida.Text Is Nothing Or IsDBNull(Me.NoSalida.Text) Or Me.NoSalida.Text = "" Then
            MsgBox("Atención!, No Existe NO. DE SALIDA, haga click en boton NUEVO.", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If

        If Me.Descripcion.Text Is Nothing Or IsDBNull(Me.Descripcion.Text) Or Me.Descripcion.Text = "" Then
        Else
            Dim Existencia As Integer = DCount("id", "Articulos", "Descripcion='" & Me.Descripcion.Text.Replace("'", "''") & "'") 'OBTENER VALOR DE EXISTENCIA DEL CODIGO
            If Existencia > 0 Then
                If EditRegSal = False Then Linea.Text = DMaxCriterio("Linea", "SalidasDet", "IdSalida='" & Me.IdReg.Text & "'") + 1
                Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Me.Descripcion.Text.Replace("'", "''") & "'")
                UdmVta.Text = DLookup("UdmVta", "Articulos", "Descripcion='" & Me.Descripcion.Text.Replace("'", "''") & "'")
                ExistenciaVta.Text = DLookup("ExistenciaVta", "Articulos", "Descripcion='" & Me.Descripcion.Text.Replace("'", "''") & "'")
                Dim PrecioB As Double = DLookup("PrecioV", "Articulos", "Descripcion='" & Me.Descripcion.Text.Replace("'", "''") & "'")
                Precio.Text = PrecioB.ToString("c2")
                CantSalida.Focus()
            Else
                MsgBox("Atención!, Descripción de articulo INEXISTENTE.", vbCritical, "Mensaje del Sistema")
                LimpiarDet()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter computes Importe as the quantity times the currency-formatted price, for example 3 ×
    ''' 12.50 = 37.50, and moves focus to the add button so a second Enter writes the line.
    ''' </summary>
    Private Sub CantSalida_KeyDown(sender As Object, e As KeyEventArgs) Handles CantSalida.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.CantSalida.Text Is Nothing Or IsDBNull(Me.CantSalida.Text) Or Me.CantSalida.Text = "" Then
            Else
                Dim imp As Double = Me.CantSalida.Text * Me.Precio.Text
                Importe.Text = imp.ToString("C2")
                btnAddReg.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same computation when focus leaves the quantity, so Importe is current even if the user
    ''' clicks elsewhere instead of pressing Enter.
    ''' </summary>
    Private Sub CantSalida_Validated(sender As Object, e As EventArgs) Handles CantSalida.Validated
        If Me.CantSalida.Text Is Nothing Or IsDBNull(Me.CantSalida.Text) Or Me.CantSalida.Text = "" Then
        Else
            Dim imp As Double = Me.CantSalida.Text * Me.Precio.Text
            Importe.Text = imp.ToString("C2")
            btnAddReg.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Copies the clicked grid row into the detail fields and switches to edit mode. btnAddReg then
    ''' updates the row with this IdReg and Linea instead of inserting, and the lookups keep this
    ''' Linea rather than computing a new one.
    ''' </summary>
    Private Sub DGVArticulos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVArticulos.CellContentDoubleClick
        Try
            Me.Linea.Text = Me.DGVArticulos.CurrentRow.Cells("Linea").Value
            Me.Codigo.Text = Me.DGVArticulos.CurrentRow.Cells("Codigo").Value
            Me.Descripcion.Text = Me.DGVArticulos.CurrentRow.Cells("Descripcion").Value
            Me.UdmVta.Text = Me.DGVArticulos.CurrentRow.Cells("UdmVta").Value
            Me.ExistenciaVta.Text = Me.DGVArticulos.CurrentRow.Cells("ExistenciaVta").Value
            Dim preB As Double = (Me.DGVArticulos.CurrentRow.Cells("Precio").Value)
            Me.Precio.Text = preB.ToString("c2")
            Dim cantU As Double = (Me.DGVArticulos.CurrentRow.Cells("CantSalida").Value)
            Me.CantSalida.Text = cantU.ToString("F2")
            Dim imp As Double = (Me.DGVArticulos.CurrentRow.Cells("Importe").Value)
            Me.Importe.Text = imp.ToString("c2")
            EditRegSal = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A line must be loaded, by double-click or lookup, so that Linea names the row to delete.
    ''' </summary>
    Private Sub btnDelReg_Click(sender As Object, e As EventArgs) Handles btnDelReg.Click
        If Me.Linea.Text Is Nothing Or IsDBNull(Me.Linea.Text) Or Me.Linea.Text = "" Then
            MsgBox("Atención! Cargue una partida para eliminar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If MsgBox("Seguro(a) de eliminar la partida actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
            Dim Qry As String
            ' Deletion matches the issue number and the line, so every row sharing that Linea
            ' under this number is removed.
            Qry = "DELETE FROM SalidasDet WHERE NoSalida=@NoSalida AND Linea=@Linea"

            Try
                Dim Cn As New SqlConnection(cstring)
                Dim Cmd As New SqlCommand(Qry, Cn)
                Cn.Open()
                Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
                Cmd.Parameters.AddWithValue("@Linea", Me.Linea.Text)
                Cmd.ExecuteNonQuery()
                Cn.Close()

                MsgBox("Atención! Partida eliminada exitosamente.", vbInformation, "Mensaje del Sistema")
                CargarDGVDatos()
                ReEnumeraLineas()
                CargarDGVDatos()
                Call LimpiarDet()
                Me.btnRecalc.PerformClick() 'Totaliza
                EditRegSal = False
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Gives each line its position in the grid, starting at 1, and writes it through
    ''' ActualizaLineadetalle using the hidden id column. The grid must be loaded in Linea order
    ''' first, which CargarDGVDatos does, so the relative order survives; rows whose number already
    ''' matches are written anyway.
    ''' </summary>
    Sub ReEnumeraLineas()
        Dim v As Integer = 0
        ' IdReg must hold a number, which it does once an issue has been created or loaded.
        Dim NoReg As Integer = Me.IdReg.Text
        Dim Partida As Integer

        For Each row As DataGridViewRow In Me.DGVArticulos.Rows
            v = v + 1
            Partida = row.Cells("id").Value
            ActualizaLineadetalle(v, NoReg, Partida)
        Next
    End Sub

    ''' <summary>
    ''' Writes one new Linea to the detail row matching both the issue IdReg and the row id. The
    ''' Using block disposes the connection even when the update throws; the error is shown and
    ''' ReEnumeraLineas goes on with the next row.
    ''' </summary>
    Sub ActualizaLineadetalle(ByVal NoLin As Integer, ByVal NoReg As Integer, ByVal IDRegistro As Integer)

        Try
            Using cn As New SqlConnection(cstring)
                Dim sql As String
                sql = "UPDATE SalidasDet SET Linea = @Linea WHERE IdSalida = " & NoReg & " and id = " & IDRegistro
                Dim cmd As New SqlCommand(sql, cn)
                cn.Open()
                cmd.Parameters.AddWithValue("@Linea", NoLin)
                cmd.ExecuteNonQuery()
                cn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Empties only the detail-entry fields, including the barcode box; the header fields and the
    ''' grid are untouched.
    ''' </summary>
    Sub LimpiarDet()
        Dim Campos = New Object() {Linea, Codigo, Descripcion, UdmVta, ExistenciaVta, CantSalida, Precio, Importe, CodigoScan}
        For Iteracion = 0 To Campos.Length - 1
            CType(Campos(Iteracion), Control).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Writes the detail fields as lines of the current issue: an insert when EditRegSal is False,
    ''' or an update of the loaded line when it is True. It then reloads the grid, refreshes the
    ''' totals through btnRecalc and clears the detail fields.
    ''' </summary>
    Private Sub btnAddReg_Click(sender As Object, e As EventArgs) Handles btnAddReg.Click
        Dim Qry As String
        Dim PrecioA, PrecioV As Double

        ' Manual entries by code or description must have all five fields filled, and each
        ' control's Tag supplies the field name in the message; scans skip this check because
        ' CargaRegistroSCAN has just filled them.
        If OrigenScan = "Codigo" Or OrigenScan = "DESCRIPCION" Then

            Dim RequiredFields = New Object() {Codigo, Descripcion, UdmVta, CantSalida, Precio}
            For Iteracion = 0 To RequiredFields.Length - 1
                Dim Campo As Control = CType(RequiredFields(Iteracion), Control)
                If Campo.Text Is Nothing Or IsDBNull(Campo.Text) Or Campo.Text = "" Then
                    MsgBox("Atención! El campo " & Campo.Tag & " es obligatorio.", vbInformation, "Mensaje del Sistema")
                    Exit Sub
                End If
            Next
        End If


        If EditRegSal = False Then

            ' An article whose Tipo is "COMBO" is written as its components from Combos, one line
            ' per component, rather than as itself.
            If DLookup("Tipo", "Articulos", "Codigo='" & Me.Codigo.Text.Replace("'", "''") & "'") = "COMBO" Then
                Ds = QryConsulta("SELECT Codigo, Descripcion from Combos where Combo='" & Me.Codigo.Text.Replace("'", "''") & "'")
                ' A combo with no components writes nothing, and the detail fields are left as
                ' they were.
                If Ds.Tables(0).Rows.Count > 0 Then
                    Qry = "INSERT INTO SalidasDet (IdSalida, NoSalida, Linea, Codigo, Descripcion, UdmVta, ExistenciaVta, Precio, Cantsalida, Importe, AI, TipoSal, FechaSal, Solicitante) " &
                          "VALUES (@IdSalida, @NoSalida, @Linea, @Codigo, @Descripcion, @UdmVta, @ExistenciaVta, @Precio, @CantSalida, @Importe, @AI, @TipoSal, @FechaSal, @Solicitante)"

                    ' Each component gets its own connection and the same Linea; a failure is
                    ' shown and the loop moves on to the next component, so a combo can end up
                    ' partly written.
                    For Iteracion = 0 To Ds.Tables(0).Rows.Count - 1
                        Dim CodigoCombo As String = Convert.ToString(Ds.Tables(0).Rows(Iteracion)("Codigo")).Replace("'", "''")
                        Dim Cn As New SqlConnection(cstring)
                        Try
                            Dim Cmd As New SqlCommand(Qry, Cn)
                            Cn.Open()
                            Cmd.Parameters.AddWithValue("@IdSalida", Me.IdReg.Text)
                            Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
                            Cmd.Parameters.AddWithValue("@Linea", Me.Linea.Text)
                            Cmd.Parameters.AddWithValue("@Codigo", Ds.Tables(0).Rows(Iteracion)("Codigo"))
                            Cmd.Parameters.AddWithValue("@Descripcion", Ds.Tables(0).Rows(Iteracion)("Descripcion"))
                            ' Unit, stock and price come from the component's own Articulos row,
                            ' and the quantity entered for the combo applies to each component, so
                            ' Importe is the component price times that quantity, for example 2 ×
                            ' 8.00 = 16.00.
                            Cmd.Parameters.AddWithValue("@UdmVta", DLookup("UDMVta", "Articulos", "Codigo='" & CodigoCombo & "'"))
                            Cmd.Parameters.AddWithValue("@ExistenciaVta", CDbl(DLookup("ExistenciaVTA", "Articulos", "Codigo='" & CodigoCombo & "'")))
                            Cmd.Parameters.AddWithValue("@Precio", CDbl(DLookup("PrecioV", "Articulos", "Codigo='" & CodigoCombo & "'")))
                            PrecioA = DLookup("PrecioV", "Articulos", "Codigo='" & CodigoCombo & "'")
                            Cmd.Parameters.AddWithValue("@CantSalida", CDbl(Me.CantSalida.Text)) 'Salida
                            PrecioV = PrecioA * Me.CantSalida.Text
                            Cmd.Parameters.AddWithValue("@Importe", PrecioV)
                            Cmd.Parameters.AddWithValue("@AI", 0) 'Ajuste al inventario
                            Cmd.Parameters.AddWithValue("@TipoSal", "SALIDA")
                            Cmd.Parameters.AddWithValue("@FechaSal", Me.Fecha.Value)
                            Cmd.Parameters.AddWithValue("@Solicitante", Me.Solicitante.Text)
                            Cmd.ExecuteNonQuery()
                            Cn.Close()
                        Catch ex As Exception
                            MsgBox(ex.ToString)
                            Cn.Close()
                        End Try

                    Next
                    Call CargarDGVDatos()
                    Call ReEnumeraLineas()
                    Call CargarDGVDatos()
                    EditRegSal = False 'La partida se grabo... por lo tanto se cambia el estado de modificación
                    Me.btnRecalc.PerformClick() 'Totaliza
                    Call LimpiarDet() 'SE LIMPIAN LOS CAMPOS DEL DETALLE 
                    Ds.Dispose() 'DESTRUYE SET USADO PARA COMBOS 
                End If
            Else
                ' A plain article is written from the form fields; Precio and Importe are currency
                ' text converted with CDbl, and AI starts at 0 until BajaInventario marks the
                ' line.
                Qry = "INSERT INTO SalidasDet (IdSalida, NoSalida, Linea, Codigo, Descripcion, UdmVta, ExistenciaVta, Precio, Cantsalida, Importe, AI, TipoSal, FechaSal, Solicitante) " &
                  "VALUES (@IdSalida, @NoSalida, @Linea, @Codigo, @Descripcion, @UdmVta, @ExistenciaVta, @Precio, @CantSalida, @Importe, @AI, @TipoSal, @FechaSal, @Solicitante)"
                Try
                    Dim Cn As New SqlConnection(cstring)
                    Dim Cmd As New SqlCommand(Qry, Cn)
                    Cn.Open()
                    Cmd.Parameters.AddWithValue("@IdSalida", Me.IdReg.Text)
                    Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
                    Cmd.Parameters.AddWithValue("@Linea", Me.Linea.Text)
                    Cmd.Parameters.AddWithValue("@Codigo", Me.Codigo.Text)
                    Cmd.Parameters.AddWithValue("@Descripcion", Me.Descripcion.Text)
                    Cmd.Parameters.AddWithValue("@UdmVta", Me.UdmVta.Text)
                    Cmd.Parameters.AddWithValue("@ExistenciaVta", CDbl(Me.ExistenciaVta.Text))
                    Cmd.Parameters.AddWithValue("@Precio", CDbl(Me.Precio.Text))
                    Cmd.Parameters.AddWithValue("@CantSalida", CDbl(Me.CantSalida.Text))
                    Cmd.Parameters.AddWithValue("@Importe", CDbl(Me.Importe.Text))
                    Cmd.Parameters.AddWithValue("@AI", 0) 'Ajuste al inventario
                    Cmd.Parameters.AddWithValue("@TipoSal", "SALIDA")
                    Cmd.Parameters.AddWithValue("@FechaSal", Me.Fecha.Value)
                    Cmd.Parameters.AddWithValue("@Solicitante", Me.Solicitante.Text)
                    Cmd.ExecuteNonQuery()
                    Cn.Close()
                    Call CargarDGVDatos()
                    EditRegSal = False 'La partida se grabo... por lo tanto se cambia el estado de modificación

                    Me.btnRecalc.PerformClick() 'Totaliza
                    Call LimpiarDet() 'SE LIMPIAN LOS CAMPOS DEL DETALLE 

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If

        Else
            If EditRegSal = True Then
                ' The update matches IdSalida and Linea, the values the double-click handler
                ' copied from the grid, and rewrites every column, so changing Codigo here changes
                ' the article on that line; combo expansion does not apply in edit mode.
                Qry = "UPDATE SalidasDet SET IdSalida=@IdSalida, NoSalida=@NoSalida, Linea=@Linea, Codigo=@Codigo, Descripcion=@Descripcion, UdmVta=@UdmVta, " &
                      "ExistenciaVta=@ExistenciaVta, Precio=@Precio, CantSalida=@CantSalida, Importe=@Importe, AI=@AI, TipoSal=@TipoSal, FechaSal=@FechaSal, " &
                      "Solicitante=@Solicitante  WHERE IdSalida =@IdSalida AND Linea=@Linea"

                Try
                    Dim Cn As New SqlConnection(cstring)
                    Dim Cmd As New SqlCommand(Qry, Cn)
                    Cn.Open()
                    Cmd.Parameters.AddWithValue("@IdSalida", Me.IdReg.Text)
                    Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
                    Cmd.Parameters.AddWithValue("@Linea", Me.Linea.Text)
                    Cmd.Parameters.AddWithValue("@Codigo", Me.Codigo.Text)
                    Cmd.Parameters.AddWithValue("@Descripcion", Me.Descripcion.Text)
                    Cmd.Parameters.AddWithValue("@UdmVta", Me.UdmVta.Text)
                    Cmd.Parameters.AddWithValue("@ExistenciaVta", CDbl(Me.ExistenciaVta.Text))
                    Cmd.Parameters.AddWithValue("@Precio", CDbl(Me.Precio.Text))
                    Cmd.Parameters.AddWithValue("@CantSalida", CDbl(Me.CantSalida.Text))
                    Cmd.Parameters.AddWithValue("@Importe", CDbl(Me.Importe.Text))
                    Cmd.Parameters.AddWithValue("@AI", 0) 'Ajuste al inventario
                    Cmd.Parameters.AddWithValue("@TipoSal", "SALIDA")
                    Cmd.Parameters.AddWithValue("@FechaSal", Me.Fecha.Value)
                    Cmd.Parameters.AddWithValue("@Solicitante", Me.Solicitante.Text)
                    Cmd.ExecuteNonQuery()
                    Cn.Close()
                    Call CargarDGVDatos()
                    EditRegSal = False 'La partida se grabo... por lo tanto se cambia el estado de modificación

                    Me.btnRecalc.PerformClick() 'Totaliza
                    Call LimpiarDet() 'SE LIMPIAN LOS CAMPOS DEL DETALLE 


                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        End If
        ' Focus returns to the input that started the entry, ready for the next article.
        If OrigenScan = "Codigo" Then
            Codigo.Focus()
        ElseIf OrigenScan = "Scan" Then
            CodigoScan.Focus()
        ElseIf OrigenScan = "DESCRIPCION" Then
            Descripcion.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the issue. It recomputes the totals, checks the header and lines, asks for access
    ''' once, and stores the header with status "OPER. TERMINADA" and the totals. It then subtracts
    ''' the quantities from stock through BajaInventario.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        Dim Partidas As Integer
        Dim Qry As String

        Call TotalizaSalida() 'LLAMA PROCEDIMIENTO DE RE-CALCULO PARA ASEGURARSE QUE LOS TOTALES SE MODIFIQUEN

        '==================== VALIDACION DE CAMPOS REQUERIDOS=================================
        Dim FieldsRequerid = New Object() {Fecha, Autorizo, Solicitante, CargoA, POCliente}

        ' The first empty required header field gets focus and stops the save; POCliente holds
        ' "NA" when CargoA is not CLIENTE, so it passes this check.
        For Iteracion = 0 To FieldsRequerid.Length - 1
            Dim Campo As Control = CType(FieldsRequerid(Iteracion), Control)
            If Campo.Text Is Nothing Or IsDBNull(Campo.Text) Or Campo.Text = "" Then
                MsgBox("Atención! El campo " & Campo.Tag & " es obligatorio.", vbInformation, "Mensaje del sistema")
                Campo.Focus()
                Exit Sub
            End If
        Next

        ' Lines are counted by IdSalida, so an issue with only its header row cannot be closed.
        Partidas = DCount("Linea", "SalidasDet", "IdSalida=" & Me.IdReg.Text)
        If Partidas = 0 Then
            MsgBox("Atención! Capture Partidas en esta Requisición para poder guardar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        ' Any article on this issue number whose PiezasXUni is 0 blocks the save, because
        ' BajaInventario divides by that value.
        If QryConsultaTabla("SELECT Id FROM Articulos WHERE PiezasXUni=0 AND Codigo IN (SELECT Codigo FROM SalidasDet WHERE NoSalida=@NoSalida)", New Dictionary(Of String, Object) From {{"@NoSalida", NoSalida.Text}}).Rows.Count > 0 Then
            MsgBox("Atención!, el articulo no tiene Piezas por Unidad definidas.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Only an issue still in process is written; a finished one gets the warning below, and
        ' any other status does nothing.
        If Me.Estatus.Text = "EN PROCESO" Then

            If Not PassReg Then
                VarOpcion = "Salidas de Articulos"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                PassReg = True

                ' The status is shown on screen only after the UPDATE has stored it.

                Qry = "UPDATE Salidas SET Capturo=@Capturo, NoSalida=@NoSalida, Estatus=@Estatus, Fecha=@Fecha, " &
                      "POCliente=@POCliente, CargoA=@CargoA, Autorizo=@Autorizo, Solicitante=@Solicitante, Notas=@Notas, " &
                      "TotalArt=@TotalArt, TotalSalida=@TotalSalida WHERE IDReg =@IdReg"
                Try
                    Dim Cn As New SqlConnection(cstring)
                    Dim Cmd As New SqlCommand(Qry, Cn)
                    Cn.Open()
                    Cmd.Parameters.AddWithValue("@Capturo", Me.Capturo.Text)
                    Cmd.Parameters.AddWithValue("@NoSalida", Me.NoSalida.Text)
                    Cmd.Parameters.AddWithValue("@Estatus", "OPER. TERMINADA")
                    Cmd.Parameters.AddWithValue("@Fecha", Me.Fecha.Value)
                    Cmd.Parameters.AddWithValue("@POCliente", Me.POCliente.Text)
                    Cmd.Parameters.AddWithValue("@Solicitante", Me.Solicitante.Text)
                    Cmd.Parameters.AddWithValue("@CargoA", Me.CargoA.Text)
                    Cmd.Parameters.AddWithValue("@Autorizo", Me.Autorizo.Text)
                    Cmd.Parameters.AddWithValue("@Notas", Me.Notas.Text)
                    Cmd.Parameters.AddWithValue("@TotalArt", CDbl(Me.TotalArt.Text))
                    ' TotalArt and TotalSalida hold formatted text from TotalizaSalida, such as
                    ' "4.00" and a currency amount, which CDbl turns back into numbers.
                    Cmd.Parameters.AddWithValue("@TotalSalida", CDbl(Me.TotalSalida.Text))
                    Cmd.Parameters.AddWithValue("@IdReg", Me.IdReg.Text)

                    Cmd.ExecuteNonQuery()
                    Cn.Close()
                    Me.Estatus.Text = "OPER. TERMINADA"

                    save = False 'Variable para validar que el documento ya se grabo y no dispare alerta al salir sin grabar
                    Call BajaInventario() 'Realiza ajuste al inventario
                    Call LimpiarDet() 'Limpia partidas una vez registradas
                    ' Only the code inputs are disabled here instead of calling BloquearSal, so
                    ' the other header fields stay enabled until the issue is reloaded.
                    Me.Codigo.Enabled = False
                    Me.CodigoScan.Enabled = False
                    Me.btnEliminar.Enabled = False
                    Me.btnGrabar.Enabled = False
                    Me.btnImprimir.Enabled = True

                    ' The search combo is refilled so its text shows the CargoA just stored.
                    TwoColCombo(Me.CboBusSal, "Salidas", "NoSalida", "CONCAT(NoSalida, '-',CargoA) AS DisplayText") 'CARGA COMBO BUSQUEDA POR No. de Salida
                    MsgBox("Atención! Salida registrada con éxito.", vbInformation, "Mensaje del Sistema")

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            End If
        ElseIf Me.Estatus.Text = "OPER. TERMINADA" Then
            MsgBox("Atención!, Salida con estatus OPERACION TERMINADA, imposible registrar cambios.", vbCritical, "Mensaje del Sistema")
        End If


    End Sub

    ''' <summary>
    ''' Subtracts every line of the current issue number from Articulos and marks each line with AI
    ''' set to true. Existencia is reduced by the quantity divided by PiezasXUni, and ExistenciaVta
    ''' by the quantity itself: a line of 24 with PiezasXUni 12 lowers Existencia by 2 and
    ''' ExistenciaVta by 24. Fractions are kept, so 18 against 12 lowers Existencia by 1.5.
    ''' </summary>
    Sub BajaInventario()
        Dim ExVta, Existencia, PiezasU As Double
        ' Lines are read by issue number in the order they were inserted (id).
        Ds = QryConsulta("select NoSalida, Codigo, CantSalida, Linea from SalidasDet where NoSalida = " & NoSalida.Text & " order by id")

        If Ds.Tables(0).Rows.Count > 0 Then 'CONTABILIZA RECORDSET PARA SABER SI HAY REGISTROS QUE AGREGAR
            For Iteracion = 0 To Ds.Tables(0).Rows.Count - 1
                Dim CodigoArt As String = Convert.ToString(Ds.Tables(0).Rows(Iteracion)("Codigo")).Replace("'", "''")
                Existencia = DLookup("Existencia", "Articulos", "Codigo='" & CodigoArt & "'")
                PiezasU = DLookup("PiezasXUni", "Articulos", "Codigo='" & CodigoArt & "'")
                ' btnGrabar refuses an issue with an article whose PiezasXUni is 0.
                Dim SalidaU As Double = CDbl(Ds.Tables(0).Rows(Iteracion)("CantSalida")) / PiezasU
                Existencia = Existencia - SalidaU
                ExVta = DLookup("ExistenciaVta", "Articulos", "Codigo='" & CodigoArt & "'")
                ExVta = ExVta - CDbl(Ds.Tables(0).Rows(Iteracion)("CantSalida"))
                '=========== USO DEL COMANDO DIRECTO PARA CARGAR VARIOS CAMPOS EN UN SOLO UPDATE==========================
                QryInsUpDel("UPDATE Articulos SET Existencia = Existencia - " & SalidaU & ", ExistenciaVTA = ExistenciaVTA - " & CDbl(Ds.Tables(0).Rows(Iteracion)("CantSalida")) & " WHERE Codigo='" & CodigoArt & "'")

                '========== MARCA LA LINEA COMO PROCESADA PARA NO DOBLE VALOR A BAJAS DE INVENTARIO
                QryInsUpDel("UPDATE SalidasDet SET AI =" & "'true'" & " WHERE Linea=" & Ds.Tables(0).Rows(Iteracion)("Linea") & " and NoSalida=" & Me.NoSalida.Text & "")
            Next
            Ds.Dispose() 'Destruye el Dataset
            ' The grid is reloaded so the AI column shows the new marks.
            Call CargarDGVDatos() 'Recarga Grid de articulos
        End If

    End Sub

    ''' <summary>
    ''' Deletes the loaded issue, triggered by btnEliminar, but only while its status is "EN
    ''' PROCESO". It asks for access once and then for confirmation, removes the lines and the
    ''' header, and writes a log entry.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click

        '================================= BITACORA DE ELIMINADOS ===================================================
        Dim MensajeBit As String
        ' The log text is built from the fields before any check runs, and records the current
        ' date as the deletion date.
        MensajeBit = "No. de Reg.: " & IdReg.Text & " No. SALIDA: " & NoSalida.Text & " Fecha eliminación: " & Today.ToString("dd/MM/yyyy") & " Cargo A: " & CargoA.Text

        If Me.NoSalida.Text Is Nothing Or IsDBNull(Me.NoSalida.Text) Or Me.NoSalida.Text = "" Then
            MsgBox("Atención! Cargue un registro para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If Me.Estatus.Text <> "EN PROCESO" Then
            MsgBox("Atención! Esta Salida no puede ser eliminada.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If Not PassReg Then
            VarOpcion = "Salidas de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            If MsgBox("Atención! Esta seguro de elimiar esta Salida?", vbYesNo, "Mensaje del Sistema") = vbYes Then

                Try
                    Dim Qry As String = "DELETE FROM Salidas WHERE NoSalida=@NoSalida"
                    Dim Qry2 As String = "DELETE FROM SalidasDet WHERE NoSalida=@NoSalida"

                    Using cn As New SqlConnection(cstring)
                        cn.Open()
                        ' Detail lines are deleted first and the header second, both by issue
                        ' number on one connection; if the second delete fails, the lines are
                        ' already gone.
                        Using cmd As New SqlCommand(Qry2, cn)
                            cmd.Parameters.AddWithValue("NoSalida", Me.NoSalida.Text)
                            cmd.ExecuteNonQuery()
                        End Using

                        Using cmd As New SqlCommand(Qry, cn)
                            cmd.Parameters.AddWithValue("NoSalida", Me.NoSalida.Text)
                            cmd.ExecuteNonQuery()
                        End Using

                    End Using

                    ' The log entry is written only after both deletes have succeeded.
                    CreaBitacora(varUsuarioAcceso, "Salidas Articulos", "Eliminar Salida", MensajeBit)

                    Me.Capturo.Text = ""
                    Call LimpiarCampos(Me) 'LIMPIA CAMPOS DEL FORM
                    Me.DGVArticulos.DataSource = Nothing
                    Me.DGVArticulos.Columns.Clear()
                    Me.DGVArticulos.Rows.Clear()
                    Me.btnNuevo.Enabled = True
                    Me.btnEliminar.Enabled = False
                    Me.btnImprimir.Enabled = False
                    Call LimpiarDet()
                    ' The form returns to its locked empty state and save is cleared, so closing
                    ' and btnNuevo work again.
                    Call BloquearSal(True)
                    save = False
                    TwoColCombo(Me.CboBusSal, "Salidas", "NoSalida", "CONCAT(NoSalida, '-',CargoA) AS DisplayText") 'CARGA COMBO BUSQUEDA POR No. de Salida
                    MsgBox("Atención! Salida eliminada con éxito.", vbInformation, "Mensaje del Sistema")

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Requires a loaded issue; the issue number and the report type reach FrmRepUniVCom through
    ''' the shared variables, and the report opens modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If Me.NoSalida.Text Is Nothing Or IsDBNull(Me.NoSalida.Text) Or Me.NoSalida.Text = "" Then
            MsgBox("Atención! No existe una Salida de Articulos cargada para imprimir, Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        varTipoReporte = "SALIDA DE ARTICULOS"
        GlobalVariables.NoSalida = CInt(Me.NoSalida.Text)

        Dim ReporteSal As New FrmRepUniVCom
        ReporteSal.lblEncabezado.Text = "Reporte: Salida de Articulos"
        ReporteSal.Text = "Reporte: Salida de Articulos"

        ReporteSal.ShowDialog()

    End Sub

    Private Sub CantSalida_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CantSalida.KeyPress
        NumConFrac(CantSalida, e)
    End Sub

    Private Sub btnHistorial_Click(sender As Object, e As EventArgs) Handles btnHistorial.Click
        FrmSalidasHisto.Show()
    End Sub

    ''' <summary>
    ''' Pressing Enter in CargoA applies the same rule as leaving it. Any value but "CLIENTE" sets
    ''' POCliente to "NA" and locks it. "CLIENTE" fills POCliente with orders in the four listed
    ''' statuses, each shown as NoPO joined to NombreC.
    ''' </summary>
    Private Sub TipoSalida_KeyDown(sender As Object, e As KeyEventArgs) Handles CargoA.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.CargoA.Text <> "CLIENTE" Then
                Me.POCliente.Text = "NA"
                Me.POCliente.Enabled = False
            Else
                TwoColComboCriterio(Me.POCliente, "OC", "NoPO", "Estatus IN ('EN ESPERA', 'PROGRAMADA', 'EN PROCESO', 'TERMINADA MAQ.')", "CONCAT(NoPO, '-',NombreC) AS DisplayText")
                Me.POCliente.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule when focus leaves CargoA, so it holds whether or not the user presses Enter.
    ''' </summary>
    Private Sub TipoSalida_Validated(sender As Object, e As EventArgs) Handles CargoA.Validated
        If Me.CargoA.Text <> "CLIENTE" Then
            Me.POCliente.Text = "NA"
            Me.POCliente.Enabled = False
        Else
            TwoColComboCriterio(Me.POCliente, "OC", "NoPO", "Estatus IN ('EN ESPERA', 'PROGRAMADA', 'EN PROCESO', 'TERMINADA MAQ.')", "CONCAT(NoPO, '-',NombreC) AS DisplayText")
            Me.POCliente.Enabled = True
        End If
    End Sub

    Private Sub btnRecalc_Click_1(sender As Object, e As EventArgs) Handles btnRecalc.Click
        Call TotalizaSalida()
    End Sub

    ''' <summary>
    ''' Sums Importe and CantSalida over the grid rows, so TotalArt is the total quantity, not the
    ''' number of lines. Lines of 3 × 12.50 and 1 × 12.50 give 50.00 in currency format and 4.00; an
    ''' empty grid gives zero for both.
    ''' </summary>
    Sub TotalizaSalida()
        Dim Total As Double
        Dim TotalC As Double

        For Each row As DataGridViewRow In Me.DGVArticulos.Rows
            Total += Val(row.Cells("Importe").Value)
            TotalC += Val(row.Cells("CantSalida").Value)
        Next

        Me.TotalSalida.Text = Total.ToString("C2")
        Me.TotalArt.Text = TotalC.ToString("F2")
    End Sub

    '================================================================================ SALIDA DE ARTICULOS ========================================== 

    Private Sub CboBusSal_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusSal.KeyDown
        Dim NoSal As String
        If e.KeyCode = Keys.Enter Then
            ' The combo shows "NoSalida-CargoA", for example "58-NOMINAS", so the number is the
            ' part before the first dash. Text that does not start with a number is ignored
            ' here.
            If Not IsNumeric(CboBusSal.Text.Split("-"c)(0)) Then Exit Sub
            NoSal = CInt(CboBusSal.Text.Split("-"c)(0))
            CargaForm(CInt(NoSal))
        End If
    End Sub

    ''' <summary>
    ''' A committed selection loads the issue whose number comes before the first dash of the combo
    ''' text, as the Enter handler does, but without its numeric check.
    ''' </summary>
    Private Sub CboBusSal_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusSal.SelectionChangeCommitted
        Dim NoSal As String
        NoSal = CInt(CboBusSal.Text.Split("-"c)(0))
        CargaForm(CInt(NoSal))
    End Sub

    '========================================================= CARGA REGISTROS DESLIZADOR =============================================
    Sub CargaForm(ByVal VarNumeroSAL As Integer)
        ' Loads an issue by its number for viewing or further editing; an unsaved new issue blocks
        ' it, and access is asked once, as in the other actions.
        If save = True Then
            MsgBox("Atención! Hay una Salida de Articulos en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If

        If Not PassReg Then
            VarOpcion = "Salidas de Articulos"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            Dim Conn As New SqlConnection(cstring)
            Dim MiCmd As String
            ' The header is read by NoSalida and IdReg is taken from the row, whereas
            ' ActualizarForm receives IdReg; if the number is not found, the form is left as it
            ' was.
            MiCmd = "SELECT * FROM Salidas WHERE NoSalida=" & VarNumeroSAL

            Try
                Dim cmd As New SqlCommand(MiCmd, Conn)
                Conn.Open()

                Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                If reader.HasRows Then
                    reader.Read()

                    Me.IdReg.Text = reader("IdReg")
                    Me.Capturo.Text = reader("Capturo")
                    Me.Estatus.Text = reader("Estatus")
                    Me.NoSalida.Text = reader("NoSalida")
                    Me.Fecha.Value = CDate(reader("Fecha"))
                    Me.Solicitante.Text = reader("Solicitante")
                    Me.CargoA.Text = reader("CargoA")
                    Me.POCliente.Text = reader("POCliente")
                    Me.Autorizo.Text = reader("Autorizo")
                    Me.Notas.Text = reader("Notas")
                    Me.TotalArt.Text = reader("TotalArt")
                    Me.TotalSalida.Text = Convert.ToDouble(reader("TotalSalida")).ToString("C2")
                    ' Lines are loaded by the NoSalida just set, and the status decides the lock
                    ' state, as in ActualizarForm.
                    Call CargarDGVDatos()

                    If Me.Estatus.Text <> "EN PROCESO" Then
                        Me.btnEliminar.Enabled = False
                        Me.btnGrabar.Enabled = False
                        Me.btnImprimir.Enabled = True
                        Call BloquearSal(True)
                    Else
                        Me.btnEliminar.Enabled = True
                        Me.btnGrabar.Enabled = True
                        Me.btnImprimir.Enabled = True
                        Call BloquearSal(False)
                    End If
                End If
                reader.Close()
                cmd.Dispose()
                Conn.Close()

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                Conn.Close()
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

End Class
