' Builds packing lists for customer purchase orders: a new packing inserts a header row, copies
' the PO's still-pending detail lines into PackLDet and lists the PO's finished work orders.
' Ticking work orders in DGVOTS adds each one's available pieces to the matching part and line in
' DGV, which keeps CantEnv, Balance, Total and the PzasEmb count in memory only. The process
' button then posts those quantities to the OT, OC, OCDet and PackLDet tables and computes
' subtotal and tax, and the save button writes the header fields back by Id. Form-level flags tie
' the steps together: save blocks closing or starting another packing while one is open, PassReg
' skips the access dialog after the first accepted login, and VarCargado with VarNoPo keep the
' grids from reloading for an unchanged PO.
Imports System.Data.SqlClient
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Public Class FrmPackL
    '----------------------------------------------------
    Public save As Boolean = False
    ''' <summary>
    ''' Set to True after the first accepted access check; from then on every protected action (new,
    ''' save, delete, load) forces VarClaveOK to True instead of showing frmAcceso again. Load
    ''' resets it, so each opening of the form asks once.
    ''' </summary>
    Private PassReg As Boolean
    ''' <summary>
    ''' PO number taken from the left side of the "NoPO*NombreC" combo text in CargaGrids;
    ''' NoPO_Validated compares the box text with it to decide whether the grids must be reloaded.
    ''' </summary>
    Dim VarNoPo As String
    ''' <summary>
    ''' True once Enter has loaded the grids for the chosen PO, and False again after New, so
    ''' leaving the combo only triggers a reload when Enter was not used.
    ''' </summary>
    Dim VarCargado As Boolean
    Dim varMensaje As String
    ''' <summary>
    ''' Holds the recipient text read from the Buzones table in btnMail_Click before it is copied
    ''' into the mail form.
    ''' </summary>
    Dim BuzonCompleto As String
    '----------------------------------------------------
    'Mover la forma sin bordes.....
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    '-------------------------------------------
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag moves the window; other buttons return without touching capture.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Capture is released first so the message sent to the form's own handle can hand the drag
        ' to the system, which moves the borderless form while the button is held.
        ReleaseCapture() : SendMessage(Me.Handle, &H112, 61458, 0)
    End Sub

    ''' <summary>
    ''' Same drag handling as the title panel, so grabbing the company label also moves the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture() : SendMessage(Me.Handle, &H112, 61458, 0)
    End Sub
    '----------------------------------------------------------------------------------
    'Dar funcionalidad a los botones de la barra del título
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' While a packing created by New is still unsaved, the form refuses to close so the header
        ' row inserted in the database is not left behind without a decision.
        If save Then
            MsgBox("Atención! Hay una Orden de trabajo en proceso, Guarda o Cancela para continuar.", vbInformation)
            Return
        End If
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinimizar.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmPackL_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Resetting here means the first protected action after opening the form always shows the
        ' access dialog.
        PassReg = False
        Call LimpiarCampos(Me)
        ' The search combo shows "NoPack-NombreC" text; the selection handlers split that text on
        ' '-' and take the first part as the packing number.
        Call TwoColCombo(CboBusPKL, "PackL", "NoPack", "CONCAT(NoPack, '-',NombreC) AS DisplayText")

        ' PackFromHist is shared with other code; it is cleared before loading so a later open of
        ' this form starts blank unless the flag is raised again.
        If PackFromHist Then
            PackFromHist = False
            Call ActualizarForm(GlobalVariables.NoPack)
        Else
            ' With no packing loaded, every editing control, grid and action button in Bloquear's
            ' list is disabled until New or a search fills the form.
            Call Bloquear(True)
        End If

    End Sub

    ''' <summary>
    ''' Enables or disables the listed controls as a group; True disables them. Because the list
    ''' contains the action buttons too, callers that need a different button state set those
    ''' buttons again right after calling this.
    ''' </summary>
    Sub Bloquear(Bloquear As Boolean)
        Dim DControl() As Object = {Fecha, NoPO, Comprador, Notas, PzasEmb, Estatus,
            BtnEliminar, BtnGrabar, BtnImprimir, BtnImprimirET, btnMail, BtnProcOTS, DGV, DGVOTS}
        For Each DCtrl As Control In DControl
            DCtrl.Enabled = Not Bloquear
        Next
    End Sub

    ''' <summary>
    ''' Loads an existing packing by number without asking for credentials: fills the header fields,
    ''' reloads the line grid from PackLDet and the work-order grid from OTs already linked to this
    ''' packing, then sets the edit state from the status. If no row exists, only the NoPack box
    ''' changes. A NULL in any read column makes its assignment throw, which ends in the Catch
    ''' message.
    ''' </summary>
    Public Sub ActualizarForm(ByVal NoPack As Integer)
        Me.NoPack.Text = NoPack
        Dim conectaBD As New SqlConnection(cstring)
        Dim sql As String = "SELECT * FROM PackL WHERE NoPack=" & NoPack

        Try
            Dim cmd As New SqlCommand(sql, conectaBD)
            conectaBD.Open()  'con esta sentencia abrimos la conexión
            Dim Reader As SqlDataReader = cmd.ExecuteReader()

            If Reader.HasRows Then
                Reader.Read()
                Id.Text = Reader("Id")
                Capturo.Text = Reader("Capturo")
                Fecha.Value = Reader("Fecha")
                Estatus.Text = Reader("Estatus")
                NoPO.Text = Reader("NoPO")
                FechaOC.Value = Reader("FechaOC")
                NombreC.Text = Reader("NombreC")
                DatosCliente.Text = Reader("DatosCliente")
                DatosClienteEnvio.Text = Reader("DatosClienteEnvio")
                Comprador.Text = Reader("Comprador")
                PzasEmb.Text = Reader("PzasEmb")
                Notas.Text = Reader("Notas")
                Facturado.Checked = Reader("Facturado")
                NoFactura.Text = Reader("NoFactura")
                Dim SubTotal As Double = Reader("Subtotal")
                ' Shown with currency format, e.g. 1234.5 becomes a two-decimal currency string
                ' such as 1,234.50 with the culture's symbol.
                Me.SubTotal.Text = SubTotal.ToString("C2")

                ' The line grid comes from the saved PackLDet rows and the work orders are found
                ' by their NoPacking, not by PO status, so a processed packing still shows the
                ' orders it shipped.
                Call CargarDGV()
                Call CargaDetalleOTsFromHisto()

                ' Only a packing still "EN PROCESO" stays editable and deletable; any other
                ' status, such as "PACK.PROCESADO", is read-only but can still be printed,
                ' labelled and mailed.
                If Me.Estatus.Text = "EN PROCESO" Then
                    Call Bloquear(False)
                    BtnEliminar.Enabled = True
                    BtnGrabar.Enabled = True
                    BtnImprimir.Enabled = True
                    BtnImprimirET.Enabled = True
                    btnMail.Enabled = True
                Else
                    Call Bloquear(True)
                    BtnEliminar.Enabled = False
                    BtnGrabar.Enabled = False
                    BtnImprimir.Enabled = True
                    BtnImprimirET.Enabled = True
                    btnMail.Enabled = True
                End If
            End If

            Reader.Close()
            cmd.Dispose()
            conectaBD.Close()

        Catch ex As Exception
            MsgBox(ex.ToString, vbCritical)
        Finally
            conectaBD.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new packing: checks access, clears the form, lists the POs that can be packed, and
    ''' inserts a header row right away so that detail rows inserted later have a header Id and
    ''' number to refer to.
    ''' </summary>
    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        If save Then
            MsgBox("Atención! Hay un Packing  en proceso, Guarda o Cancela para continuar.", vbInformation)
            Return
        End If

        ' frmAcceso is expected to set the shared VarClaveOK; once PassReg is True the dialog is
        ' skipped and the flag is forced on.
        If PassReg = False Then
            VarOpcion = "Operación en Packing"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True
            Call LimpiarCampos(Me)

            NoPO.Enabled = True
            ' Only POs whose status is "DISP. P/PACKING" or "EMB. PARCIAL" and that still have
            ' Disponible above zero are offered, each shown as "NoPO*NombreC" so CargaGrids can
            ' split the PO number from the client name.
            Call TwoColComboCriterio(NoPO, "OC", "NoPO", "Estatus IN ('DISP. P/PACKING', 'EMB. PARCIAL') AND Disponible > 0", "CONCAT(NoPO, '*',NombreC) AS DisplayText")

            ' The previous packing's bound data and generated columns are dropped so no old lines
            ' show before a PO is chosen.
            DGV.DataSource = Nothing
            DGV.Columns.Clear()
            DGV.Rows.Clear()

            ' Unlocks the editing controls; the button states it also turns on are adjusted again
            ' after the header insert succeeds.
            Call Bloquear(False)
            Fecha.Value = Date.Today
            Estatus.Text = "EN PROCESO"

            Capturo.Text = varUsuarioAcceso
            VarCargado = False

            ' The next packing number is the highest existing one plus one, e.g. a highest of 41
            ' gives 42.
            NoPack.Text = DMax("NoPack", "PackL") + 1
            ' The INSERT and SELECT SCOPE_IDENTITY() run as one batch, so ExecuteScalar returns
            ' the identity created by this insert; it goes into Id, which InsertaDetallePO uses as
            ' NoRegP and BtnGrabar uses as the key of its UPDATE.
            Dim sql As String = "INSERT INTO PACKL (Capturo, NoPack) VALUES(@Capturo, @NoPack) SELECT SCOPE_IDENTITY()"

            Try
                Dim conectaBD As New SqlConnection(cstring)
                Dim cmd As New SqlCommand(sql, conectaBD)
                conectaBD.Open()
                cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                cmd.Parameters.AddWithValue("@NoPack", CInt(NoPack.Text))
                Id.Text = cmd.ExecuteScalar()
                conectaBD.Close()
                cmd = Nothing

                ' Save, print and mail stay off until the work orders are processed; delete stays
                ' on so the empty header can be removed.
                BtnGrabar.Enabled = False
                BtnImprimir.Enabled = False
                BtnImprimirET.Enabled = False
                btnMail.Enabled = False
                BtnEliminar.Enabled = True
                BtnProcOTS.Enabled = True
                btnRefresh.Enabled = True

                ' Marks the packing as open, which blocks closing and another New until it is
                ' saved or deleted.
                save = True

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Widens the drop-down list to fit the longest item text measured in the combo's font, plus 80
    ''' pixels. For a 200-pixel combo whose longest item measures 310, the list becomes 390 wide;
    ''' with shorter items it is 280.
    ''' </summary>
    Private Sub NoPO_DropDown(sender As Object, e As EventArgs) Handles NoPO.DropDown
        Dim g As Graphics = NoPO.CreateGraphics()
        Dim ancho As Integer = NoPO.Width
        For Each x In NoPO.Items
            Dim mTemp As Integer = g.MeasureString(x.ToString, NoPO.Font).Width
            If mTemp > ancho Then
                ancho = mTemp
            End If
        Next
        g.Dispose()
        NoPO.DropDownWidth = ancho + 80
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Reloads the PO list with the same filter as New, picking up POs that became available
        ' after the packing was started.
        Call TwoColComboCriterio(Me.NoPO, "OC", "NoPO", "Estatus IN ('DISP. P/PACKING', 'EMB. PARCIAL') AND Disponible > 0", "CONCAT(NoPO, '*',NombreC) AS DisplayText")
    End Sub

    Private Sub NoPO_KeyDown(sender As Object, e As KeyEventArgs) Handles NoPO.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Loading on Enter and setting VarCargado lets the Validated handler skip a second
            ' load of the same PO.
            Call CargaGrids()
            VarCargado = True
        End If
    End Sub

    Private Sub NoPO_Validated(sender As Object, e As EventArgs) Handles NoPO.Validated
        ' Reloads when Enter was never used or the text differs from the last loaded PO.
        ' CargaGrids writes VarNoPo back into the box, so after a load the text matches and
        ' leaving the box does nothing.
        If VarCargado = False OrElse NoPO.Text <> VarNoPo Then
            Call CargaGrids()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a list item is selected. Splits the "NoPO*NombreC" text, e.g.
    ''' "PO-1001*CLIENTE X" gives PO "PO-1001" and client "CLIENTE X"; text without a '*' would
    ''' leave index 1 out of range. It then fills both addresses from OC, rebuilds the packing
    ''' lines, lists the finished work orders and the client contacts, and resets the piece count.
    ''' </summary>
    Public Sub CargaGrids()
        'CARGA DIRECCIONES CLIENTE FACTURACIÓN Y ENVIO'
        If NoPO.SelectedIndex >= 0 AndAlso NoPO.SelectedItem IsNot Nothing Then
            Dim textsplit As String() = NoPO.Text.Split("*")
            VarNoPo = textsplit(0)
            Me.NombreC.Text = textsplit(1)
            Me.NoPO.Text = VarNoPo

            ' Single quotes are doubled because the PO number is placed inside a quoted SQL
            ' literal.
            Dim VarRazonSoc As String = DLookup("DatosCliente", "OC", "NoPO='" & VarNoPo.Replace("'", "''") & "'")
            Dim VarRazSoc As String = DLookup("DatosClienteEnvio", "OC", "NoPO='" & VarNoPo.Replace("'", "''") & "'")

            ' Both address boxes start with the client name on its own line, followed by the text
            ' stored on the PO.
            Me.DatosCliente.Text = Me.NombreC.Text & vbNewLine & VarRazonSoc
            Me.DatosClienteEnvio.Text = Me.NombreC.Text & vbNewLine & VarRazSoc

            'CARGA DETALLE PO''
            Call InsertaDetallePO(VarNoPo)
            ' Lines are inserted before the work orders are listed, since ticking a work order
            ' updates the DGV row with the same part and line.
            Call CargaDetalleOTs(VarNoPo)
            '----------------'
            Call CargarContactos(Me.NombreC.Text)
            ' No work order is ticked yet, so zero pieces; the process button refuses to run while
            ' this stays at zero.
            Me.PzasEmb.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Offers the client's contacts as buyer choices: reads Contacto1 to Contacto3 from the first
    ''' Clientes row whose RazonSoc equals the name, skipping NULL and blank values after trimming.
    ''' With no matching client the list stays empty and nothing is selected.
    ''' </summary>
    Private Sub CargarContactos(VarRazSoc As String)
        Comprador.Items.Clear()

        Dim query As String = "SELECT Contacto1, Contacto2, Contacto3 FROM Clientes WHERE RazonSoc = @razon"

        Using conn As New SqlConnection(cstring)
            Using cmd As New SqlCommand(query, conn)
                cmd.Parameters.AddWithValue("@razon", VarRazSoc)

                conn.Open()
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        For i As Integer = 0 To 2 ' Columnas Contacto1..3 (índices 0 a 2)
                            If Not reader.IsDBNull(i) Then
                                Dim contacto As String = reader.GetString(i).Trim()
                                If contacto <> "" Then
                                    Comprador.Items.Add(contacto)
                                End If
                            End If
                        Next
                    End If
                End Using
            End Using
        End Using

        ' Seleccionar el primer item si hay elementos
        If Comprador.Items.Count > 0 Then
            Comprador.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds this packing's detail from the PO. Deleting first means choosing another PO, or the
    ''' same one again, never duplicates lines. Only OCDet lines with Balance above zero are copied,
    ''' and that balance becomes the packing line's Cantidad, e.g. a line ordered 100 with 60
    ''' already shipped is copied with Cantidad 40.
    ''' </summary>
    Sub InsertaDetallePO(NumPO As String)
        QryInsUpDel("DELETE FROM PackLDet where NoPack=" & CInt(Me.NoPack.Text) & "")
        Dim Cmd As DataSet
        Cmd = QryConsulta("SELECT * FROM OCDet WHERE NoPO='" & NumPO.Replace("'", "''") & "' and Balance>0 ORDER BY Linea ASC")
        Dim sql As String = "INSERT INTO PackLDet (NoRegP, NoPack, Linea, NoParte, Descripcion, UDM, Cantidad, Precio) VALUES (@NoRegP, @NoPack, @Linea, @NoParte, @Descripcion, @UDM, @Cantidad, @Precio)"

        ' Each row opens its own connection; a failed insert shows its error and the loop
        ' continues with the next row.
        For r = 0 To Cmd.Tables(0).Rows.Count - 1
            Try
                Dim conectaBD As New SqlConnection(cstring)
                Dim Qry As New SqlCommand(sql, conectaBD)
                conectaBD.Open()
                Qry.Parameters.AddWithValue("@NoRegP", CInt(Me.Id.Text))
                Qry.Parameters.AddWithValue("@NoPack", CInt(Me.NoPack.Text))
                Qry.Parameters.AddWithValue("@Linea", Cmd.Tables(0).Rows(r).Item("Linea"))
                Qry.Parameters.AddWithValue("@NoParte", Cmd.Tables(0).Rows(r).Item("NoParte"))
                Qry.Parameters.AddWithValue("@Descripcion", Cmd.Tables(0).Rows(r).Item("Descripcion"))
                Qry.Parameters.AddWithValue("@UDM", Cmd.Tables(0).Rows(r).Item("UDM"))
                Qry.Parameters.AddWithValue("@Cantidad", Cmd.Tables(0).Rows(r).Item("Balance"))
                Qry.Parameters.AddWithValue("@Precio", Cmd.Tables(0).Rows(r).Item("Precio"))
                Qry.ExecuteNonQuery()
                conectaBD.Close()
                ' The grid is reloaded after every insert, so it reflects the rows written so far.
                Call CargarDGV()

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Binds this packing's PackLDet rows, ordered by Id, to DGV through BindingSource1, then fills
    ''' Balance and applies headers. FormatoFilas addresses columns by position, so the SELECT *
    ''' column order must match it.
    ''' </summary>
    Public Sub CargarDGV()
        Dim ComandoSQL As String = "SELECT * from PackLDet WHERE NoPack=@NoPack order by Id ASC"
        Dim ConectaBD As New SqlConnection(cstring)
        Try
            ConectaBD.Open()
            Dim Comando As New SqlCommand

            Comando.CommandText = ComandoSQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = ConectaBD
            Comando.Parameters.AddWithValue("@NoPack", Me.NoPack.Text)

            Dim Adaptador As New SqlDataAdapter(Comando)
            Dim ds As New DataSet
            Adaptador.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            DGV.DataSource = BindingSource1

            Call InicializarDetalleOrdenCompra()
            Call FormatoFilas()
            ConectaBD.Close()
            Comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Computes Balance in the grid only as Cantidad minus CantEnv, treating NULL as zero; a NULL
    ''' CantEnv cell is also written back as 0. For Cantidad 40 and no CantEnv, Balance shows 40.
    ''' </summary>
    Private Sub InicializarDetalleOrdenCompra()
        For Each row As DataGridViewRow In DGV.Rows
            Dim cant As Integer = 0
            If Not IsDBNull(row.Cells("Cantidad").Value) Then
                cant = Convert.ToInt32(row.Cells("Cantidad").Value)
            End If

            If IsDBNull(row.Cells("CantEnv").Value) OrElse row.Cells("CantEnv").Value Is Nothing Then
                row.Cells("CantEnv").Value = 0
            End If

            Dim cantEnv As Integer = Convert.ToInt32(row.Cells("CantEnv").Value)

            row.Cells("Balance").Value = cant - cantEnv
        Next
    End Sub

    ''' <summary>
    ''' Formats columns by index: the first three are hidden, and columns 3 to 11 get headers,
    ''' widths and alignment in table order, with price and total shown as currency. A change in the
    ''' table's column order would put these headers on the wrong data.
    ''' </summary>
    Sub FormatoFilas()
        With DGV
            'Ocultar columnas no necesarias Interfaz... \
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False

            'Tamaño de columnas
            .Columns(3).HeaderText = "Lin."
            .Columns(3).Width = 35
            'Formato a celdas... \
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "NO. PARTE"
            .Columns(4).Width = 120

            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(5).Width = 400

            .Columns(6).HeaderText = "UDM"
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "CANT. PEND."
            .Columns(7).Width = 95
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "CANT. ENV."
            .Columns(8).Width = 95
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "BALANCE"
            .Columns(9).Width = 95
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "PRECIO"
            .Columns(10).Width = 95
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(10).DefaultCellStyle.Format = "C2"

            .Columns(11).HeaderText = "TOTAL"
            .Columns(11).Width = 95
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(11).DefaultCellStyle.Format = "C2"

        End With

    End Sub

    ''' <summary>
    ''' Lists the PO's work orders whose status is "TERMINADA PARCIAL" or "TERMINADA TOTAL", in NoOT
    ''' order, through BindingSource2. The explicit column list fixes the positions FormatoFilasOT
    ''' relies on, with Marcado at index 6.
    ''' </summary>
    Sub CargaDetalleOTs(NumPO As String)
        Dim ComandoSQL As String = "SELECT NoOT, NoPO, Partida, NoParte, Descripcion, Disponible, Marcado, NoPacking from OT WHERE NoPO=@NoPO" &
            " and (Estatus ='TERMINADA PARCIAL' Or Estatus='TERMINADA TOTAL') order by NoOT ASC"


        Dim ConectaBD As New SqlConnection(cstring)
        Try
            ConectaBD.Open()
            Dim Comando As New SqlCommand

            Comando.CommandText = ComandoSQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = ConectaBD
            Comando.Parameters.AddWithValue("@NoPO", NumPO)

            Dim Adaptador As New SqlDataAdapter(Comando)
            Dim ds As New DataSet
            Adaptador.Fill(ds)

            BindingSource2.DataSource = ds.Tables(0).DefaultView
            DGVOTS.DataSource = BindingSource2

            Call FormatoFilasOT()
            ' The header check box is placed after the columns are formatted, since its position
            ' comes from the Marcado header cell.
            Call AgregarCheckBoxEncabezado()

            ConectaBD.Close()
            Comando = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Used when opening a saved packing: lists the work orders whose NoPacking equals this packing
    ''' number, whatever their status, with the same columns as CargaDetalleOTs.
    ''' </summary>
    Sub CargaDetalleOTsFromHisto()
        Dim ComandoSQL As String = "SELECT NoOT, NoPO, Partida, NoParte, Descripcion, Disponible, Marcado, NoPacking from OT WHERE NoPacking=@NoPack" &
            " order by NoOT ASC"

        Dim ConectaBD As New SqlConnection(cstring)
        Try
            ConectaBD.Open()
            Dim Comando As New SqlCommand

            Comando.CommandText = ComandoSQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = ConectaBD
            Comando.Parameters.AddWithValue("@NoPack", Me.NoPack.Text)

            Dim Adaptador As New SqlDataAdapter(Comando)
            Dim ds As New DataSet
            Adaptador.Fill(ds)

            BindingSource2.DataSource = ds.Tables(0).DefaultView
            DGVOTS.DataSource = BindingSource2

            Call FormatoFilasOT()
            Call AgregarCheckBoxEncabezado()

            ConectaBD.Close()
            Comando = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Every column except Marcado (index 6) is read-only, so the tick box is the only cell a user
    ''' can change.
    ''' </summary>
    Sub FormatoFilasOT()
        With DGVOTS
            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
            .Columns(7).ReadOnly = True

            .Columns(0).HeaderText = "No. OT"
            .Columns(0).Width = 60
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(1).HeaderText = "No. P.O."
            .Columns(1).Width = 120
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(2).HeaderText = "Lin."
            .Columns(2).Width = 35
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(3).HeaderText = "No. Parte"
            .Columns(3).Width = 100

            .Columns(4).HeaderText = "Descripcion"
            .Columns(4).Width = 350

            .Columns(5).HeaderText = "Cant. Disp."
            .Columns(5).Width = 95
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The blank header leaves room for the check box that AgregarCheckBoxEncabezado draws
            ' over this column.
            .Columns(6).HeaderText = ""
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "No Pack."
            .Columns(7).Width = 75
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Sub

    ''' <summary>
    ''' Keeps DGV in step with each single tick. Ticking adds the work order's Disponible to CantEnv
    ''' of the DGV row with the same NoParte and Linea equal to the order's Partida; unticking
    ''' subtracts it. E.g. Cantidad 40, CantEnv 10, Disponible 15 gives CantEnv 25, Balance 15 and
    ''' Total 25 times Precio. Only the first matching line changes; with no match only NoPacking
    ''' changes. Skipped while the header box drives a mass change.
    ''' </summary>
    Private Sub DGVOTS_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGVOTS.CellValueChanged
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ' Detecta cambio en columna 'Marcado'
            If DGVOTS.Columns(e.ColumnIndex).Name = "Marcado" AndAlso Not HeaderCheckBoxClicked Then
                ' Obtener valor actual de 'Marcado'
                Dim marcado As Boolean = False
                ' A cell with no value counts as unticked.
                If DGVOTS.Rows(e.RowIndex).Cells("Marcado").Value IsNot Nothing Then
                    marcado = Convert.ToBoolean(DGVOTS.Rows(e.RowIndex).Cells("Marcado").Value)
                End If

                ' Obtener NoPart y Disponible desde esta fila
                Dim noPart As String = DGVOTS.Rows(e.RowIndex).Cells("NoParte").Value.ToString()
                Dim disponible As Integer = Convert.ToInt32(DGVOTS.Rows(e.RowIndex).Cells("Disponible").Value)
                Dim partidaOTS As Integer = Convert.ToInt32(DGVOTS.Rows(e.RowIndex).Cells("Partida").Value)

                If marcado Then
                    ' Asignar NoPacking en DGVOTS
                    DGVOTS.Rows(e.RowIndex).Cells("NoPacking").Value = NoPack.Text
                Else
                    ' Si se desmarcó, quizá quieras limpiar NoPacking
                    DGVOTS.Rows(e.RowIndex).Cells("NoPacking").Value = 0 ' o "" si prefieres string vacío
                End If

                ' Buscar en DGV la misma parte
                For Each rowDGV As DataGridViewRow In DGV.Rows
                    ' Both part and line must match, so the same part on two PO lines is counted
                    ' against its own line only.
                    If rowDGV.Cells("NoParte").Value.ToString() = noPart And rowDGV.Cells("Linea").Value = partidaOTS Then
                        ' Sumar o restar la cantidad al CantEnv
                        Dim cantEnvActual As Integer = If(IsDBNull(rowDGV.Cells("CantEnv").Value), 0, Convert.ToInt32(rowDGV.Cells("CantEnv").Value))
                        Dim nuevoCantEnv As Integer = If(marcado, cantEnvActual + disponible, cantEnvActual - disponible)

                        rowDGV.Cells("CantEnv").Value = nuevoCantEnv

                        ' Actualizar Balance si aplica
                        Dim cantidad As Integer = If(IsDBNull(rowDGV.Cells("Cantidad").Value), 0, Convert.ToInt32(rowDGV.Cells("Cantidad").Value))
                        rowDGV.Cells("BALANCE").Value = cantidad - nuevoCantEnv

                        ' Actualizar Total si aplica
                        Dim precio As Double = If(IsDBNull(rowDGV.Cells("Precio").Value), 0, Convert.ToDouble(rowDGV.Cells("Precio").Value))
                        rowDGV.Cells("Total").Value = nuevoCantEnv * precio

                        Exit For
                    End If
                Next
                ' Chequear si todos están marcados
                Dim todosMarcados As Boolean = True
                For Each filaOTS As DataGridViewRow In DGVOTS.Rows
                    If Not Convert.ToBoolean(filaOTS.Cells("Marcado").Value) Then
                        todosMarcados = False
                        Exit For
                    End If
                Next

                ' The guard is raised while the header box is synced, so its CheckedChanged
                ' handler does not re-tick every row.
                HeaderCheckBoxClicked = True
                HeaderCheckBox.Checked = todosMarcados
                HeaderCheckBoxClicked = False
            End If
            ' Runs for any committed cell change in the grid, not only Marcado, so the piece count
            ' is refreshed each time.
            Call ActualizarTotalEmbarcadas()
        End If
    End Sub

    ''' <summary>
    ''' Sums CantEnv over all DGV rows into PzasEmb, skipping NULL cells; e.g. lines with 25 and 10
    ''' give 35.
    ''' </summary>
    Private Sub ActualizarTotalEmbarcadas()
        Dim totalEmbarcadas As Integer = 0

        For Each filaDGV As DataGridViewRow In DGV.Rows
            If Not IsDBNull(filaDGV.Cells("CantEnv").Value) Then
                totalEmbarcadas += Convert.ToInt32(filaDGV.Cells("CantEnv").Value)
            End If
        Next

        PzasEmb.Text = totalEmbarcadas.ToString()
    End Sub

    Private Sub DGVOTS_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DGVOTS.CurrentCellDirtyStateChanged
        ' Hacer que el cambio en el CheckBox se registre inmediatamente
        If DGVOTS.IsCurrentCellDirty Then
            ' A check box cell only raises CellValueChanged once its edit is committed; committing
            ' as soon as it turns dirty makes each click update the totals at once instead of when
            ' the cell loses focus.
            DGVOTS.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    '------CB HEADER DVGOTS----' 
    Private WithEvents HeaderCheckBox As New CheckBox()
    ''' <summary>
    ''' Guard shared by the header box and the row handler: while True, row changes skip their own
    ''' add or subtract and the header handler ignores programmatic changes.
    ''' </summary>
    Private HeaderCheckBoxClicked As Boolean = False

    ''' <summary>
    ''' Places one header check box over the Marcado column each time the work-order grid is loaded,
    ''' removing the earlier one first. It is 18 by 18 and centred across the cell, e.g. a header at
    ''' x 700 and 50 wide puts it at 700 + (50 - 18) \ 2 = 716, 4 pixels below the top.
    ''' </summary>
    Private Sub AgregarCheckBoxEncabezado()
        If DGVOTS.Controls.Contains(HeaderCheckBox) Then
            DGVOTS.Controls.Remove(HeaderCheckBox)
        End If

        Dim headerRectangle As Rectangle = DGVOTS.GetCellDisplayRectangle(DGVOTS.Columns("Marcado").Index, -1, True)
        HeaderCheckBox.Name = "chkHeader"
        HeaderCheckBox.Size = New Size(18, 18)
        HeaderCheckBox.Location = New Point(headerRectangle.Left + (headerRectangle.Width - HeaderCheckBox.Width) \ 2, headerRectangle.Top + 4)
        HeaderCheckBox.BackColor = Color.Transparent
        ' The guard flag is raised while the box is reset, so CheckedChanged leaves Marcado on
        ' the rows of the grid just loaded as they are.
        HeaderCheckBoxClicked = True
        HeaderCheckBox.Checked = False
        HeaderCheckBoxClicked = False
        ' Added as a child of the grid so it sits over the header cell; BringToFront keeps it
        ' above the grid's own painting.
        DGVOTS.Controls.Add(HeaderCheckBox)
        HeaderCheckBox.BringToFront()
    End Sub

    ''' <summary>
    ''' A click on the header box ticks or unticks every work-order row and sets NoPacking to this
    ''' packing number or 0. The guard stays up during the loop so each row's incremental add or
    ''' subtract is skipped, which would otherwise count pieces again, and the totals are rebuilt
    ''' once afterwards.
    ''' </summary>
    Private Sub HeaderCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles HeaderCheckBox.CheckedChanged
        If Not HeaderCheckBoxClicked Then
            HeaderCheckBoxClicked = True
            For Each row As DataGridViewRow In DGVOTS.Rows
                If Not row.IsNewRow Then
                    row.Cells("Marcado").Value = HeaderCheckBox.Checked

                    ' Actualizar 'NoPacking' si es necesario
                    If HeaderCheckBox.Checked Then
                        row.Cells("NoPacking").Value = NoPack.Text ' suponiendo que NoPack.Text es la variable que quieres asignar
                    Else
                        row.Cells("NoPacking").Value = 0 ' o "" dependiendo de tu lógica
                    End If
                End If
            Next

            ' Ahora sí, llamamos a la lógica para actualizar el DGV
            RecalcularTotalesDesdeGridOTS()

            HeaderCheckBoxClicked = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DGV quantities from scratch instead of adding step by step: every line is reset to
    ''' CantEnv 0, Balance equal to Cantidad and Total 0, then each ticked work order adds its
    ''' Disponible to its matching line. Two orders of 15 and 10 on a line with Cantidad 40 end with
    ''' CantEnv 25 and Balance 15.
    ''' </summary>
    Private Sub RecalcularTotalesDesdeGridOTS()
        ' ========== 1. LIMPIAR DGV PRIMERO ==========
        For Each filaDGV As DataGridViewRow In DGV.Rows
            ' Resetear cantidades enviadas a 0
            filaDGV.Cells("CantEnv").Value = 0

            ' Balance debe volver a la cantidad total
            Dim cantidad As Integer = If(IsDBNull(filaDGV.Cells("Cantidad").Value), 0, Convert.ToInt32(filaDGV.Cells("Cantidad").Value))
            filaDGV.Cells("BALANCE").Value = cantidad

            ' Resetear total
            filaDGV.Cells("Total").Value = 0
        Next

        ' ========== 2. RECALCULAR MARCADOS ==========
        For Each filaOTS As DataGridViewRow In DGVOTS.Rows
            If Convert.ToBoolean(filaOTS.Cells("Marcado").Value) Then
                ' Obtener datos de la orden de trabajo marcada
                Dim noParte As String = filaOTS.Cells("NoParte").Value.ToString()
                Dim disponible As Integer = Convert.ToInt32(filaOTS.Cells("Disponible").Value)
                Dim partidaOT As Integer = Convert.ToInt32(filaOTS.Cells("Partida").Value)

                ' Buscar la fila correspondiente en el DGV
                For Each filaDGV As DataGridViewRow In DGV.Rows
                    If filaDGV.Cells("NoParte").Value.ToString() = noParte And filaDGV.Cells("Linea").Value = partidaOT Then
                        ' Actualizar CantEnv
                        Dim cantEnvActual As Integer = If(IsDBNull(filaDGV.Cells("CantEnv").Value), 0, Convert.ToInt32(filaDGV.Cells("CantEnv").Value))
                        filaDGV.Cells("CantEnv").Value = cantEnvActual + disponible

                        ' Calcular Balance
                        Dim cantidad As Integer = If(IsDBNull(filaDGV.Cells("Cantidad").Value), 0, Convert.ToInt32(filaDGV.Cells("Cantidad").Value))
                        filaDGV.Cells("Balance").Value = cantidad - Convert.ToInt32(filaDGV.Cells("CantEnv").Value)

                        ' Calcular Total ($)
                        Dim precio As Double = If(IsDBNull(filaDGV.Cells("Precio").Value), 0, Convert.ToDouble(filaDGV.Cells("Precio").Value))
                        ' Uses the accumulated amount, so a line fed by several orders is priced
                        ' on their sum.
                        filaDGV.Cells("Total").Value = precio * (cantEnvActual + disponible)

                        Exit For
                    End If
                Next
            End If
        Next
        Call ActualizarTotalEmbarcadas()
    End Sub

    ''' <summary>
    ''' Saves the header of the loaded packing by Id. NoPO, both addresses and the buyer must not be
    ''' empty; the message names the field through the control's Tag and moves focus there. After
    ''' the access check all header fields, amounts and status are written in one UPDATE.
    ''' </summary>
    Private Sub BtnGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGrabar.Click
        Dim Dcontrol = {NoPO, DatosCliente, DatosClienteEnvio, Comprador}
        For Each vDato As Control In Dcontrol
            If vDato.Text Is Nothing Or IsDBNull(vDato.Text) Or vDato.Text = "" Then
                MsgBox("Atención! El campo " & vDato.Tag & " es obligatorio.", vbInformation, "Mensaje del sistema")
                vDato.Focus()
                Exit Sub
            End If
        Next

        If PassReg = False Then
            VarOpcion = "Operación en Packing"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True
            Dim sql As String =
                "UPDATE PackL SET Capturo=@Capturo, Fecha=@Fecha, NoPack=@NoPack, Estatus=@Estatus, NoPO=@NoPO, FechaOC=@FechaOC, NombreC=@NombreC,
                            DatosCliente=@DatosCliente, DatosClienteEnvio=@DatosClienteEnvio, Comprador=@Comprador, PzasEmb=@PzasEmb, Notas=@Notas, Moneda=@Moneda,
                            SubTotal=@SubTotal, PrcIva=@PrcIva, Iva=@Iva, Total=@Total WHERE Id=@Id"

            Try
                Dim conectaBD As New SqlConnection(cstring)
                Dim Qry As New SqlCommand(sql, conectaBD)
                conectaBD.Open()

                Qry.Parameters.AddWithValue("@Id", Id.Text)
                Qry.Parameters.AddWithValue("@Capturo", Capturo.Text)
                Qry.Parameters.AddWithValue("@Fecha", Fecha.Value)
                Qry.Parameters.AddWithValue("@NoPack", NoPack.Text)
                Qry.Parameters.AddWithValue("@Estatus", Estatus.Text)
                Qry.Parameters.AddWithValue("@NoPO", NoPO.Text)
                Qry.Parameters.AddWithValue("@FechaOC", FechaOC.Value)
                Qry.Parameters.AddWithValue("@NombreC", NombreC.Text)
                Qry.Parameters.AddWithValue("@DatosCliente", DatosCliente.Text)
                Qry.Parameters.AddWithValue("@DatosClienteEnvio", DatosClienteEnvio.Text)
                Qry.Parameters.AddWithValue("@Comprador", Comprador.Text)
                ' Piece count and amounts are converted from their boxes; text that cannot be
                ' converted throws and ends in the Catch message without saving.
                Qry.Parameters.AddWithValue("@PzasEmb", CInt(PzasEmb.Text))
                Qry.Parameters.AddWithValue("@Notas", Notas.Text)
                Qry.Parameters.AddWithValue("@Moneda", Moneda.Text)
                Qry.Parameters.AddWithValue("@SubTotal", CDbl(SubTotal.Text))
                Qry.Parameters.AddWithValue("@PrcIva", PrcIva.Text)
                Qry.Parameters.AddWithValue("@IVA", CDbl(Iva.Text))
                Qry.Parameters.AddWithValue("@Total", CDbl(Total.Text))

                Qry.ExecuteNonQuery()
                conectaBD.Close()
                ' Clearing the flag allows closing and starting another packing; the search list
                ' is reloaded so the saved packing can be found.
                save = False
                BtnImprimir.Enabled = True
                BtnImprimirET.Enabled = True
                btnMail.Enabled = True
                btnRefresh.Enabled = True
                Call TwoColCombo(CboBusPKL, "PackL", "NoPack", "CONCAT(NoPack, '-',NombreC) AS DisplayText")

                MsgBox("Atención! Packing List guardado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Catch ex As Exception
                MsgBox(ex.ToString())
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Posts the ticked work orders permanently and computes the money totals. First the OT rows
    ''' lose their Disponible into Embarcado and are marked "EMBARCADA" with this packing; then the
    ''' PO gets its status and shipped pieces; then each packing line with pieces sent is written to
    ''' PackLDet and its balance to OCDet. Each statement goes through QryInsUpDel on its own.
    ''' Refuses to run with zero pieces, and answering No returns before anything is written.
    ''' </summary>
    Private Sub BtnProcOTS_Click(sender As Object, e As EventArgs) Handles BtnProcOTS.Click
        Dim Estatus As String = ""
        Dim CantEnv As Integer
        Dim Total As Double = 0

        If CInt(PzasEmb.Text) = 0 Then
            MsgBox("Atención!, PIEZAS EMBARCADAS=0, seleccione OTs a Embarcar", vbInformation, "Mensaje del Sistema")
            Return
        End If

        Try
            If MsgBox("Atención!, esta acción procesará cantidades embarcadas y balances de envio de la PO del cliente, y no permite deshacer cambios... esta seguro(a) de continuar?", MsgBoxStyle.YesNo, "Mensjae del Sistema") = vbYes Then
                For Each row As DataGridViewRow In DGVOTS.Rows
                    If Convert.ToBoolean(row.Cells("Marcado").Value) Then
                        Dim noOT As Integer = CInt(row.Cells("NoOT").Value)
                        ' NoPacking was written into the row when it was ticked, so it holds this
                        ' packing's number.
                        Dim noPacking As Integer = CInt(row.Cells("NoPacking").Value)
                        Dim disponible As Integer = Convert.ToInt32(row.Cells("Disponible").Value)
                        Dim partida As Integer = CInt(row.Cells("Partida").Value)
                        'Actualziar cantidades Disponibles, embarcadas y No.Pack
                        ' ACTUALIZACIONES EN LA OT ########################
                        QryInsUpDel("UPDATE OT SET Disponible=Disponible-" & disponible & " WHERE NoOT=" & noOT & " and Partida=" & partida)
                        QryInsUpDel("UPDATE OT SET Embarcado=Embarcado+" & disponible & " WHERE NoOT=" & noOT & " and Partida=" & partida)
                        QryInsUpDel("UPDATE OT SET NoPacking=" & noPacking & ", Estatus='EMBARCADA' WHERE NoOT=" & noOT & " and Partida=" & partida)
                        ' ACTUALIZACIONES EN LA OT ########################
                    End If
                Next
            Else
                Return
            End If

            ' The PO status compares what is left of CantFinal after earlier packings with this
            ' packing's pieces. For example, CantFinal 500 with 300 shipped before and PzasEmb 100
            ' gives EMB. PARCIAL; PzasEmb of 200 or more gives EMB. TOTAL.
            Dim cantFinal As Integer = DLookup("CantFinal", "OC", "NoPO='" & NoPO.Text.Replace("'", "''") & "'") - DLookup("Embarcado", "OC", "NoPO='" & NoPO.Text.Replace("'", "''") & "'")

            If cantFinal > CInt(PzasEmb.Text) Then
                Estatus = "EMB. PARCIAL"
            ElseIf cantFinal <= CInt(PzasEmb.Text) Then
                Estatus = "EMB. TOTAL"
            End If

            'ACTUALIZACIONES EN LA ORDEN DE COMPRA ########################
            QryInsUpDel("UPDATE OC SET Disponible=Disponible-" & CInt(PzasEmb.Text) & " WHERE NoPO='" & NoPO.Text.Replace("'", "''") & "'")
            QryInsUpDel("UPDATE OC SET Embarcado=Embarcado+" & CInt(PzasEmb.Text) & " WHERE NoPO='" & NoPO.Text.Replace("'", "''") & "'")
            QryInsUpDel("UPDATE OC SET Estatus='" & Estatus & "' WHERE NoPO='" & NoPO.Text.Replace("'", "''") & "'")
            'ACTUALIZACIONES EN LA ORDEN DE COMPRA ########################

            'ACTUALIZACIONES EN EL DETALLE ########################
            For Each rowDGV As DataGridViewRow In DGV.Rows
                Dim CEnv As Integer = Convert.ToInt32(rowDGV.Cells("CantEnv").Value)

                ' Lines with nothing sent are left unchanged in both PackLDet and OCDet.
                If CEnv <> 0 Then
                    CantEnv = CInt(rowDGV.Cells("CantEnv").Value)
                    Dim TotLin As Double = CDbl(rowDGV.Cells("Total").Value)
                    Dim BalLin As Integer = CInt(rowDGV.Cells("Balance").Value)
                    Dim Linea As Integer = CInt(rowDGV.Cells("Linea").Value)
                    ' Line totals add up to the subtotal of the packing.
                    Total += Convert.ToDouble(rowDGV.Cells("Total").Value)

                    QryInsUpDel("UPDATE PAckLDet SET CantEnv=" & CantEnv & " WHERE NoPack=" & CInt(NoPack.Text) & " and Linea=" & Linea)
                    QryInsUpDel("UPDATE PAckLDet SET Total=" & TotLin & " WHERE NoPack=" & CInt(NoPack.Text) & " and Linea=" & Linea)
                    QryInsUpDel("UPDATE PAckLDet SET Balance=" & BalLin & " WHERE NoPack=" & CInt(NoPack.Text) & " and Linea=" & Linea)
                    ' The packing line's Cantidad was the PO line's pending balance when copied,
                    ' so its remaining balance becomes the new pending amount, e.g. 40 pending
                    ' with 25 sent leaves OCDet Balance 15.
                    QryInsUpDel("UPDATE OCDet SET Balance=" & BalLin & " WHERE NoPo='" & NoPO.Text.Replace("'", "''") & "' and Linea=" & Linea)
                End If
            Next
            Moneda.Text = DLookup("Moneda", "OC", "NoPO='" & NoPO.Text.Replace("'", "''") & "'")
            SubTotal.Text = Total
            PrcIva.Text = DLookup("PrcIva", "OC", "NoPO='" & NoPO.Text.Replace("'", "''") & "'")
            ' Tax uses the PO's percentage as a whole number, e.g. subtotal 1000 with PrcIva 16
            ' gives 160 and a total of 1160.
            Iva.Text = CDbl(SubTotal.Text) * CInt(PrcIva.Text) / 100
            Me.Total.Text = CDbl(SubTotal.Text) + CDbl(Iva.Text)

            ' ##############################
            Me.Estatus.Text = "PACK.PROCESADO"
            NoPO.Enabled = False
            ' ###############################

            MsgBox("Packing List procesado con éxito, proceda a Grabar e Imprimir Packing.", vbInformation, "Mensaje del Sistema")
            ' Processing turns itself off so the same orders are not posted twice from this
            ' screen, and Grabar is enabled and focused to store the header.
            BtnGrabar.Enabled = True
            BtnGrabar.Focus()
            BtnProcOTS.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a packing that is still "EN PROCESO", after the access check and a confirmation.
    ''' Detail rows go before the header on one connection, then the deletion is logged with the
    ''' packing, PO, date and client text built before the checks, and the form returns to its
    ''' locked empty state.
    ''' </summary>
    Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Dim Mensaje As String = "No. de Packing: " & NoPack.Text & " No. OC: " & NoPO.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Cliente: " & NombreC.Text

        If NoPack.Text Is Nothing Or IsDBNull(NoPack.Text) Or NoPack.Text = "" Then
            MsgBox("Atención! Cargue un registro para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Only unprocessed packings can be deleted; processed ones have already changed OT and PO
        ' quantities.
        If Estatus.Text <> "EN PROCESO" Then
            MsgBox("Atención! Este Packing List no puede ser eliminado.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Operación en Packing"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True
            Dim DR As Integer
            DR = MsgBox("Atención! Esta seguro(a) de elimiar este Packing List?", MsgBoxStyle.YesNo, "Mensaje del Sistema")
            If DR = vbYes Then
                Try
                    Dim sqlEnc As String = "DELETE FROM PackL WHERE NoPack=@NoPack"
                    Dim sqlDet As String = "DELETE FROM PackLDet WHERE NoPack=@NoPack"

                    Using conn As New SqlConnection(cstring)
                        conn.Open()

                        ' Primero eliminamos el detalle
                        Using cmdDet As New SqlCommand(sqlDet, conn)
                            cmdDet.Parameters.AddWithValue("NoPack", NoPack.Text)
                            cmdDet.ExecuteNonQuery()
                        End Using

                        ' Luego eliminamos el encabezado
                        Using cmdEnc As New SqlCommand(sqlEnc, conn)
                            cmdEnc.Parameters.AddWithValue("NoPack", NoPack.Text)
                            cmdEnc.ExecuteNonQuery()
                        End Using
                    End Using

                    ' The log entry is written only after both deletes complete without an
                    ' exception.
                    CreaBitacora(varUsuarioAcceso, "Packing List", "Eliminar Packing", Mensaje)

                    Capturo.Text = ""
                    Call LimpiarCampos(Me)

                    ' Both grids lose their data source and generated columns so nothing of the
                    ' deleted packing remains visible.
                    DGV.DataSource = Nothing
                    DGV.Columns.Clear()
                    DGV.Rows.Clear()

                    DGVOTS.DataSource = Nothing
                    DGVOTS.Columns.Clear()
                    DGVOTS.Rows.Clear()

                    Call Bloquear(True)
                    BtnNuevo.Enabled = True
                    Call TwoColCombo(CboBusPKL, "PackL", "NoPack", "CONCAT(NoPack, '-',NombreC) AS DisplayText")

                    ' Clearing the flag lets the form close or start another packing.
                    save = False
                    MsgBox("Atención! Packing List eliminado con éxito", MsgBoxStyle.Information, "Mensaje del Sistema")

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Opens the packing report modally; the report type, packing number and master-detail flag are
    ''' shared values set before the dialog opens.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        If NoPack.Text Is Nothing Or IsDBNull(NoPack.Text) Or NoPack.Text = "" Then
            MsgBox("Atención! No existe Packing list cargado para imprimir. Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        varTipoReporte = "PACKING"
        GlobalVariables.NoPack = CInt(Me.NoPack.Text)
        VarMasterDetail = True
        Dim Rep As New frmRepUniVMan With {
            .Text = "Reporte: Packing List"
        }
        Rep.lblEncabezado.Text = "Reporte: Packing List"
        Rep.ShowDialog()

    End Sub

    Private Sub BtnImprimirET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimirET.Click
        ' The packing number is published through GlobalVariables before the label form is shown
        ' modally.
        GlobalVariables.NoPack = CInt(Me.NoPack.Text)
        FrmEtiquetasPack.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes the number before the first '-' of "NoPack-NombreC", e.g. "42-CLIENTE X" loads packing
    ''' 42; a dash inside the client name does not matter since only the first part is used.
    ''' </summary>
    Private Sub CboBusOT_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusPKL.SelectionChangeCommitted
        Dim NomSel As String = CboBusPKL.Text
        Dim parts As String() = NomSel.Split("-"c) ' Separar por guion
        Dim NoPack As Integer = CInt(parts(0)) ' Obtener el No. de Packing

        Call CargaForm(NoPack)
    End Sub

    Private Sub CboBusOT_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusPKL.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim NomSel As String = CboBusPKL.Text
            Dim parts As String() = NomSel.Split("-"c) ' Separar por guion
            ' Typed text whose first part is not numeric is ignored instead of failing in CInt.
            If Not IsNumeric(parts(0)) Then Exit Sub
            Dim NoPack As Integer = CInt(parts(0)) ' Obtener el No. de Packing

            Call CargaForm(NoPack)
        End If
    End Sub

    ''' <summary>
    ''' Loads a packing chosen in the search combo behind the access check; once allowed, it fills
    ''' the header, both grids and the button states the same way ActualizarForm does.
    ''' </summary>
    Sub CargaForm(NoPack As Integer)
        If PassReg = False Then
            VarOpcion = "Operación en Packing"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            PassReg = True

            Me.NoPack.Text = NoPack
            Dim conectaBD As New SqlConnection(cstring)
            Dim sql As String = "SELECT * FROM PackL WHERE NoPack=" & NoPack

            Try
                Dim cmd As New SqlCommand(sql, conectaBD)
                conectaBD.Open()  'con esta sentencia abrimos la conexión
                Dim Reader As SqlDataReader = cmd.ExecuteReader()

                If Reader.HasRows Then
                    Reader.Read()
                    Id.Text = Reader("Id")
                    Capturo.Text = Reader("Capturo")
                    Fecha.Value = Reader("Fecha")
                    Estatus.Text = Reader("Estatus")
                    NoPO.Text = Reader("NoPO")
                    FechaOC.Value = Reader("FechaOC")
                    NombreC.Text = Reader("NombreC")
                    DatosCliente.Text = Reader("DatosCliente")
                    DatosClienteEnvio.Text = Reader("DatosClienteEnvio")
                    Comprador.Text = Reader("Comprador")
                    PzasEmb.Text = Reader("PzasEmb")
                    Notas.Text = Reader("Notas")
                    Facturado.Checked = Reader("Facturado")
                    NoFactura.Text = Reader("NoFactura")
                    Dim SubTotal As Double = Reader("Subtotal")
                    Me.SubTotal.Text = SubTotal.ToString("C2")

                    Call CargarDGV()
                    Call CargaDetalleOTsFromHisto()

                    ' The same status rule as ActualizarForm decides whether the loaded packing
                    ' stays editable.
                    If Me.Estatus.Text = "EN PROCESO" Then
                        Call Bloquear(False)
                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        BtnImprimir.Enabled = True
                        BtnImprimirET.Enabled = True
                        btnMail.Enabled = True
                    Else
                        Call Bloquear(True)
                        BtnEliminar.Enabled = False
                        BtnGrabar.Enabled = False
                        BtnImprimir.Enabled = True
                        BtnImprimirET.Enabled = True
                        btnMail.Enabled = True
                    End If
                End If

                Reader.Close()
                cmd.Dispose()
                conectaBD.Close()

            Catch ex As Exception
                MsgBox(ex.ToString, vbCritical)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Mails the loaded packing: the report form is created, kept hidden while it writes the PDF,
    ''' and closed, then the mail form is prefilled with the Packing department recipients, a
    ''' subject with the packing number, the PDF as attachment and a fixed body text.
    ''' </summary>
    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        If NoPack.Text Is Nothing Or IsDBNull(NoPack.Text) Or NoPack.Text = "" Then
            MsgBox("Atención! No existe Packing list cargado para imprimir. Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        VarNombreForm = "Packing"
        varTipoReporte = "PACKING"
        GlobalVariables.NoPack = CInt(Me.NoPack.Text)

        Dim Rep As New frmRepUniVMan With {
            .Text = "Reporte: Packing List"
        }
        Rep.lblEncabezado.Text = "Reporte: Packing List"
        Rep.Show()
        Rep.Hide()
        Rep.CreaPDFPacking()
        Rep.Close()

        ' Recipients come from the Buzones row whose Depto is 'Packing', with surrounding spaces
        ' removed.
        BuzonCompleto = Trim(DLookup("Buzones", "Buzones", "Depto='Packing'"))

        frmMail.Show()
        frmMail.Hide()
        ' Fields are emptied first so nothing from an earlier use of the shared mail form stays in
        ' place.
        frmMail.Para.Text = ""
        frmMail.Asunto.Text = ""
        frmMail.Adjunto1.Text = ""
        frmMail.Mensaje.Text = ""

        frmMail.Para.Text = BuzonCompleto
        frmMail.Asunto.Text = "Notificación Mensajeria Interna - Packing List No.: " & GlobalVariables.NoPack
        ' The attachment name is "Packing-" plus the number with a .pdf extension in the fixed PDF
        ' folder, e.g. Packing-42.pdf.
        frmMail.Adjunto1.Text = "C:\GARVETOR-SFT\PDFs\Packing-" & GlobalVariables.NoPack & ".pdf"

        Dim body As String
        body = "Buen dia, adjunto al presente Packing List para su correspondiente manejo." & vbNewLine & vbNewLine & vbNewLine &
            "Mensajeria interna." & vbNewLine &
            "GARVETOR-ERP Ver. 1.0" & vbNewLine & vbNewLine &
            "PD. Por favor NO RESPONDA a este correo... solo es de carácter informativo, si no puede ver este documento favor de bajar el Acrobat Reader."

        frmMail.Mensaje.Text = body
        ' Shown modally, so the user reviews and sends the prepared message before returning to
        ' the packing.
        frmMail.ShowDialog()
    End Sub
End Class
