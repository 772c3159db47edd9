' Shows the history of item exits from the Salidas table in a grid and lets the user filter it,
' print it, and open a record in FrmSalidas. On load, CargarDGV shows the 50 newest rows and
' LlenaBusqueda fills the search criteria combo. Date changes, the "see all" button and Enter in
' the filter box each build a WHERE fragment in the shared varCriterioConsulta and call
' LlenaDatos. Both loaders rebind BindingSource1 and then reapply FormatoFilas. varReporteConsulta
' is set to 1 after a text search and to 0 after a date-only query.
Imports System.Data.SqlClient

Public Class FrmSalidasHisto
    ''' <summary>
    ''' Becomes True once this form instance has accepted the password, so later openings in
    ''' AbrirFormDatos skip the access dialog.
    ''' </summary>
    Private PassReg As Boolean

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer,
                                               ByVal wParam As Integer, ByVal lParam As Integer)


    ''' <summary>
    ''' Acts only while the left button is held. It frees the mouse capture held by the panel, then
    ''' sends a fixed message to the form's own handle so the borderless form can be dragged from
    ''' this panel.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As System.Object, e As System.EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' This handler and FrmSalidasHisto_Load are both wired to MyBase.Load, so each one runs when
    ''' the form loads.
    ''' </summary>
    Private Sub FrmRequisicionList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0

        dtpDesde.Text = DateTime.Today
        dtpHasta.Text = DateTime.Today
        CargarDGV()
        LlenaBusqueda()
    End Sub

    Private Sub FrmSalidasHisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0

        dtpDesde.Text = DateTime.Today
        dtpHasta.Text = DateTime.Today
        CargarDGV()
        LlenaBusqueda()
    End Sub

    ''' <summary>
    ''' Loads the first view without a date filter: TOP 50 with ORDER BY NoSalida desc returns the
    ''' 50 highest exit numbers. Errors are shown in a message box, and Finally disposes the
    ''' connection on both paths.
    ''' </summary>
    Sub CargarDGV()
        Dim cstring As String = "SELECT TOP 50 IdReg, NoSalida, Fecha, Estatus, CargoA, POCliente, Solicitante, Autorizo, TotalArt, TotalSalida, Notas from Salidas " _
        & "ORDER BY NoSalida desc"
        Dim connection As New SqlConnection(GlobalVariables.cstring)

        Try
            connection.Open()
            Dim cmd As New SqlCommand

            cmd.CommandText = cstring
            cmd.CommandType = CommandType.Text
            cmd.Connection = connection

            Dim adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
            Dim dataset As DataSet = New DataSet
            adapter.Fill(dataset)

            ' Binding through BindingSource1 keeps the navigator and the grid on the same current
            ' row.
            BindingSource1.DataSource = dataset.Tables(0).DefaultView
            Me.BindingNavigator1.BindingSource = BindingSource1
            Me.DGVDatos.DataSource = BindingSource1

            ' Column 0 is IdReg. It is hidden but still read by name in AbrirFormDatos.
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            connection.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            connection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Works by column position, so it depends on the SELECT lists in CargarDGV and LlenaDatos
    ''' keeping the order IdReg, NoSalida, Fecha, …, Notas. Column 9 uses the "C2" format, which
    ''' shows a currency value with two decimals in the current culture.
    ''' </summary>
    Sub FormatoFilas()
        With Me.DGVDatos

            .Columns(1).HeaderText = "No. Salida"
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Fecha"
            .Columns(2).Width = 80

            .Columns(3).HeaderText = "Estatus"
            .Columns(3).Width = 140


            .Columns(4).HeaderText = "Cargo A"
            .Columns(4).Width = 200

            .Columns(5).HeaderText = "PO Cliente"
            .Columns(5).Width = 200

            .Columns(6).HeaderText = "Solicitante"
            .Columns(6).Width = 220

            .Columns(7).HeaderText = "Autorizo"
            .Columns(7).Width = 220

            .Columns(8).HeaderText = "Total Art."
            .Columns(8).Width = 80
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Total Salida"
            .Columns(9).DefaultCellStyle.Format = "C2"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).Width = 100

            .Columns(10).HeaderText = "Notas/Obs."
            .Columns(10).Width = 327

        End With
    End Sub

    ''' <summary>
    ''' Builds an in-memory table of column codes and display labels for the criterion combo. The
    ''' key handler compares against the display text, not the code.
    ''' </summary>
    Sub LlenaBusqueda()
        ''LLenado de Combo Criterio
        Dim dt As New DataTable("Tabla")
        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        Dim dr = dt.NewRow
        dr("Codigo") = "NoSalida"
        dr("Descripcion") = "No. Salida"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "CargoA"
        dr("Descripcion") = "Cargo A"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "POCliente"
        dr("Descripcion") = "PO Cliente"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Solicitante"
        dr("Descripcion") = "Solicitante"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Autorizo"
        dr("Descripcion") = "Autorizó"
        dt.Rows.Add(dr)


        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"

    End Sub

    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown

        Try
            ' The criterion is chosen by the combo's visible text. If that text matches no branch,
            ' varCriterioConsulta keeps its previous value and LlenaDatos reruns the last query.
            ' Every branch also limits Fecha to the picker range, and BETWEEN includes both ends.
            If (e.KeyCode = Keys.Enter) Then
                If bsCriterio.ComboBox.Text = "No. Salida" Then
                    ' Val reads the leading number, so "125abc" gives 125 and non-numeric text
                    ' gives 0, which keeps the fragment numeric.
                    varCriterioConsulta = " NoSalida = " & Val(bsFiltro.Text) & " AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Cargo A" Then
                    ' Single quotes are doubled so a name like O'Brien stays inside the LIKE
                    ' literal, which matches the text anywhere in the column.
                    varCriterioConsulta = " CargoA like '%" & bsFiltro.Text.Replace("'", "''") & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "PO Cliente" Then
                    varCriterioConsulta = " POCliente like '%" & bsFiltro.Text.Replace("'", "''") & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Solicitante" Then
                    varCriterioConsulta = " Solicitante Like '%" & bsFiltro.Text.Replace("'", "''") & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Autorizó" Then
                    varCriterioConsulta = " Autorizo like '%" & bsFiltro.Text.Replace("'", "''") & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                End If
                LlenaDatos()
                varReporteConsulta = 1
            End If


        Catch ex As Exception

        End Try
    End Sub

    Sub LlenaDatos()

        ' varCriterioConsulta is appended directly before "ORDER BY" with no space. Every fragment
        ' built in this form ends with a closing quote, which separates the two. Unlike CargarDGV,
        ' there is no TOP limit here.
        Dim cstring As String = "SELECT IdReg, NoSalida, Fecha, Estatus, CargoA, POCliente, Solicitante, Autorizo, TotalArt, TotalSalida, Notas from Salidas  where " _
        & varCriterioConsulta & "ORDER BY NoSalida desc"
        Dim connection As New SqlConnection(GlobalVariables.cstring)

        Try
            connection.Open()
            Dim cmd As New SqlCommand

            cmd.CommandText = cstring
            cmd.CommandType = CommandType.Text
            cmd.Connection = connection

            Dim adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
            Dim dataset As DataSet = New DataSet
            adapter.Fill(dataset)

            BindingSource1.DataSource = dataset.Tables(0).DefaultView
            Me.BindingNavigator1.BindingSource = BindingSource1
            Me.DGVDatos.DataSource = BindingSource1

            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            connection.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            connection.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Changing either date clears the text filter and falls back to a date-only query, so
    ''' varReporteConsulta returns to 0.
    ''' </summary>
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        ' Dates are formatted as yyyy-MM-dd so the SQL literal does not depend on the machine's
        ' culture; for example, a range of March 1 to 5 becomes Fecha BETWEEN '2024-03-01' AND
        ' '2024-03-05'.
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Does the same as a date change: it clears the filter and lists every exit in the current
    ''' date range.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Sets the shared report type and opens the report form modally, so this form waits until
        ' the report closes.
        varTipoReporte = "SALIDAS-LIST"

        Dim R As New FrmRepUniHCom

        R.lblEncabezado.Text = "Reporte: Historial de Salidas"
        R.Text = "Reporte: Historial de Salidas"

        R.ShowDialog()

    End Sub

    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        AbrirFormDatos()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub

    ''' <summary>
    ''' Opens the selected exit in FrmSalidas. It refuses while FrmSalidas.save is True, asks for
    ''' the password only the first time, then passes the row's IdReg (not NoSalida) through the
    ''' shared NoSalida variable with SalFromHist set.
    ''' </summary>
    Sub AbrirFormDatos()
        ' Returns when the grid has no current row, for example after a filter that returned
        ' nothing.
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub

        If FrmSalidas.save = True Then
            MsgBox("Atención! Hay una Salida de articulos en proceso, Guarda o Cancela para continuar.", vbInformation)
        Else
            'Solicitar password
            If PassReg = False Then
                VarOpcion = "Salidas de Articulos"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK = True Then
                'Cambia el passwrod para todo el resto del programa
                PassReg = True

                ' When FrmSalidas is already open, it is closed first and then shown again, so it
                ' starts fresh with the new NoSalida and SalFromHist values.
                If CheckForm(FrmSalidas) Then
                    'Significa que la Form ya estaba abierta
                    FrmSalidas.Close()

                    SalFromHist = True
                    NoSalida = DGVDatos.CurrentRow.Cells("IdReg").Value
                    FrmSalidas.Show()
                    FrmMain.BtnSalidasArt.BackColor = Color.FromArgb(171, 103, 54)

                Else
                    SalFromHist = True
                    NoSalida = DGVDatos.CurrentRow.Cells("IdReg").Value
                    FrmSalidas.Show()
                    FrmMain.BtnSalidasArt.BackColor = Color.FromArgb(171, 103, 54)
                End If

            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colors the whole row from its Estatus value, compared in upper case: "en proceso" becomes
    ''' light gray and "Oper. Terminada" becomes light yellow. Any other status leaves the row style
    ''' as it was.
    ''' </summary>
    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting

        If DGVDatos.Columns(e.ColumnIndex).Name = "Estatus" Then
            Dim dgv As DataGridView = (DirectCast(sender, DataGridView))

            Select Case dgv.Rows(e.RowIndex).Cells("Estatus").Value.ToString.ToUpper

                Case "EN PROCESO"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black

                Case "OPER. TERMINADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black

            End Select
        End If

    End Sub
End Class
