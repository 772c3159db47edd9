' Shows work orders from the OT table in a grid and lets the user narrow them by a date range plus
' one text or number field. On load it chooses the date column, shows the 150 newest orders, and
' fills the field chooser. Pressing Enter in the filter box, changing a date, or clicking
' btnVerTodos writes a WHERE clause into GlobalVariables.varCriterioConsulta, which LlenaDatos
' then splices into its query. GlobalVariables.varReporteConsulta is set to 1 after a
' field-filtered query and to 0 otherwise, and the print button opens the report form. Picking a
' row opens FrmOT with GlobalVariables.NoOT and OTFromHist set for it.
Imports System.Data.SqlClient

Public Class FrmOTHisto
    ''' <summary>
    ''' These user32 imports back the drag handlers below: ReleaseCapture runs first, then
    ''' SendMessage is sent to this form's handle.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)

    ''' <summary>
    ''' Only a move with the left button held does anything, so plain hovering over the title panel
    ''' is ignored.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Same fixed message as the title panel handler, so dragging the company label behaves exactly
    ''' like dragging the panel.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub FrmOTHisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the shared report flag at 0, the value used for unfiltered or date-only results,
        ' until an Enter search sets it to 1.
        GlobalVariables.varReporteConsulta = 0
        ' Maps the visible date choice to the real column name, e.g. "Fecha Requerido" becomes
        ' FechaReq; text matching no branch leaves TipoFec unchanged.
        TipoFecha.SelectedIndex = 0
        If TipoFecha.Text = "Fecha Emisión" Then
            GlobalVariables.TipoFec = "FechaEmision"
        ElseIf TipoFecha.Text = "Fecha Requerido" Then
            GlobalVariables.TipoFec = "FechaReq"
        ElseIf TipoFecha.Text = "Fecha Terminación" Then
            GlobalVariables.TipoFec = "FechaEntrega"
        End If

        ' If these assignments change the pickers' values, their ValueChanged handlers each run a
        ' date-only query first. CargarDGV then replaces that grid content, so the form opens on
        ' the latest 150 orders whatever the dates are.
        dtpDesde.Text = Date.Today
        dtpHasta.Text = Date.Today
        CargarDGV()
        LlenaBusqueda()
    End Sub

    ''' <summary>
    ''' Loads the 150 highest NoOT values, newest first, and binds them to the grid and navigator
    ''' through BindingSource1. Any error is shown as the full exception text, and Finally disposes
    ''' the connection on both paths.
    ''' </summary>
    Sub CargarDGV()
        ' FormatoFilas formats by position, so this column order (NoOT at 0 through
        ' HorasTrabajadas at 18) must stay in step with it.
        Dim strsql As String = "SELECT top 150 NoOT, NoLote, Planta, FechaEmision, NoPO, NoWO, Partida, NoParte, Revision, Cliente, FechaReq, FechaEntrega, Cantidad, Estatus, EstatusPorcent, CantProd, CantFinal, Scrap, HorasTrabajadas from OT order by NoOT desc"
        Dim conn As New SqlConnection(GlobalVariables.cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand()
            Dim ds As DataSet
            Dim da As SqlDataAdapter
            cmd.CommandText = strsql
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            ' Formatting must come after binding, because the grid only creates its columns once
            ' DataSource is set.
            FormatoFilas()
            conn.Close()

            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sets headers, widths and alignment by column index. NoLote, Planta and NoWO (1, 2, 5) are
    ''' hidden but stay in the data, so filters on Planta and NoWO still work.
    ''' </summary>
    Sub FormatoFilas()
        With DGV
            .Columns(0).HeaderText = "No. OT"
            .Columns(0).Width = 60
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(1).HeaderText = "No. Lotes"
            .Columns(1).Width = 85
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).Visible = False

            .Columns(2).HeaderText = "Planta MNF"
            .Columns(2).Width = 120
            .Columns(2).Visible = False

            .Columns(3).HeaderText = "Fecha Emisión"
            .Columns(3).Width = 105
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "No. P.O."
            .Columns(4).Width = 95

            .Columns(5).HeaderText = "No. W.O."
            .Columns(5).Width = 95
            .Columns(5).Visible = False

            .Columns(6).HeaderText = "Lin."
            .Columns(6).Width = 35
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "No. Parte"
            .Columns(7).Width = 80

            .Columns(8).HeaderText = "Rev."
            .Columns(8).Width = 35

            .Columns(9).HeaderText = "Cliente"
            .Columns(9).Width = 285

            .Columns(10).HeaderText = "Fecha Req."
            .Columns(10).Width = 90
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Fecha Term."
            .Columns(11).Width = 90
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Cantidad"
            .Columns(12).Width = 80
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(13).HeaderText = "Estatus"
            .Columns(13).Width = 140

            .Columns(14).HeaderText = "%"
            .Columns(14).Width = 45
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Cant. Prod."
            .Columns(15).Width = 95
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "Cant. Lib."
            .Columns(16).Width = 95
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Scrap"
            .Columns(17).Width = 80
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).HeaderText = "Horas Trab."
            .Columns(18).Width = 95
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

    End Sub

    ''' <summary>
    ''' Builds an in-memory list for the filter combo: Codigo holds a column name and Descripcion
    ''' the label shown. bsFiltro_KeyDown matches on the shown text, so these labels must equal its
    ''' literals exactly.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim tb As New DataTable("Tabla")
        Dim drw As DataRow
        tb.Columns.Add("Codigo")
        tb.Columns.Add("Descripcion")

        drw = tb.NewRow()
        drw("Codigo") = "NoOT"
        drw("Descripcion") = "No. O.T."
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "NoPO"
        drw("Descripcion") = "No. P.O."
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "NoWO"
        drw("Descripcion") = "No. W.O."
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "Estatus"
        drw("Descripcion") = "Estatus"
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "Cliente"
        drw("Descripcion") = "Cliente"
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "Planta"
        drw("Descripcion") = "Planta"
        tb.Rows.Add(drw)

        drw = tb.NewRow()
        drw("Codigo") = "NoParte"
        drw("Descripcion") = "No. Parte"
        tb.Rows.Add(drw)

        bsCriterio.ComboBox.DataSource = tb
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub

    ''' <summary>
    ''' Only Enter runs a search; each branch adds the same inclusive BETWEEN on the chosen date
    ''' column, with dates written as year-month-day text.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then
                ' Single quotes are doubled so input such as O'Neil stays inside the LIKE string
                ' literal as O''Neil.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")
                If (bsCriterio.ComboBox.Text = "No. O.T.") Then
                    Dim numOT As Integer = 0
                    ' Non-numeric input leaves numOT at 0, so typing "abc" searches for NoOT = 0.
                    ' Typing 1250 with Fecha Emisión gives " NoOT = 1250 AND FechaEmision BETWEEN
                    ' '…' AND '…'".
                    Integer.TryParse(bsFiltro.Text, numOT)
                    GlobalVariables.varCriterioConsulta = " NoOT = " & numOT & " AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "No. P.O.") Then
                    ' The pattern '%text%' matches the text anywhere in the field, so an empty
                    ' filter keeps every non-null value within the dates.
                    GlobalVariables.varCriterioConsulta = " NoPO Like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "No. W.O.") Then
                    GlobalVariables.varCriterioConsulta = " NoWO like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "Estatus") Then
                    GlobalVariables.varCriterioConsulta = " Estatus like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "Cliente") Then
                    GlobalVariables.varCriterioConsulta = " Cliente like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "No. Parte") Then
                    GlobalVariables.varCriterioConsulta = " NoParte like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf (bsCriterio.ComboBox.Text = "Planta") Then
                    GlobalVariables.varCriterioConsulta = " Planta like '%" & filtro & "%' AND " & GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                End If
                LlenaDatos()
                ' LlenaDatos handles its own errors, so the flag becomes 1 even if the query
                ' failed and the grid was left as it was.
                GlobalVariables.varReporteConsulta = 1
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like CargarDGV but has no row limit and uses the shared criterion as its WHERE clause,
    ''' so callers must set varCriterioConsulta before calling it.
    ''' </summary>
    Sub LlenaDatos()
        Dim strsql As String = "SELECT NoOT, NoLote, Planta, FechaEmision, NoPO, NoWO, Partida, NoParte, Revision, Cliente, FechaReq, FechaEntrega, Cantidad, Estatus, EstatusPorcent, CantProd, CantFinal, Scrap, HorasTrabajadas from OT where " & GlobalVariables.varCriterioConsulta & " ORDER BY NoOT DESC"
        Dim conn As New SqlConnection(GlobalVariables.cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand()
            Dim ds As DataSet
            Dim da As SqlDataAdapter
            cmd.CommandText = strsql
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            conn.Close()

            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A new end date drops any field filter, requeries by date range only, and marks the result as
    ''' unfiltered (0) for the report.
    ''' </summary>
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        GlobalVariables.varCriterioConsulta = GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        GlobalVariables.varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Same reset as the end-date handler, so moving either picker always gives a date-only result.
    ''' </summary>
    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        GlobalVariables.varCriterioConsulta = GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        GlobalVariables.varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Clears the field filter but keeps the current date range and date column, so it returns to
    ''' the pickers' span and not to CargarDGV's 150-row list.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        GlobalVariables.varCriterioConsulta = GlobalVariables.TipoFec & " BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        GlobalVariables.varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' varTipoReporte is set before the report form is created. ShowDialog blocks this form until
    ''' the report closes.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GlobalVariables.varTipoReporte = "OTHisto"
        With New frmRepUniHMan
            .lblEncabezado.Text = "Reporte: Historial de OT's"
            .Text = "Reporte: Historial OT's"
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Only updates the column name; the grid keeps showing the old results until the next Enter,
    ''' date change or btnVerTodos.
    ''' </summary>
    Private Sub TipoFecha_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TipoFecha.SelectedIndexChanged
        If TipoFecha.Text = "Fecha Emisión" Then
            GlobalVariables.TipoFec = "FechaEmision"
        ElseIf TipoFecha.Text = "Fecha Requerido" Then
            GlobalVariables.TipoFec = "FechaReq"
        ElseIf TipoFecha.Text = "Fecha Terminación" Then
            GlobalVariables.TipoFec = "FechaEntrega"
        End If
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub

    ''' <summary>
    ''' Does nothing without a current row, and refuses to continue while FrmOT.save is True.
    ''' Otherwise it passes the row's NoOT through GlobalVariables and shows FrmOT.
    ''' </summary>
    Sub AbrirFormDatos()
        If DGV.CurrentRow Is Nothing Then Exit Sub
        If FrmOT.save = True Then
            MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' An already open FrmOT is closed first, so showing it again opens it for the newly chosen
        ' NoOT. Both branches set OTFromHist and NoOT before Show, so they are in place when it
        ' opens.
        If CheckForm(FrmOT) = True Then
            FrmOT.Close()
            GlobalVariables.OTFromHist = True
            GlobalVariables.NoOT = CInt(DGV.CurrentRow.Cells("NoOT").Value)
            FrmOT.Show()
            FrmMain.BtnOT.BackColor = Color.FromArgb(171, 103, 54)
        Else
            GlobalVariables.OTFromHist = True
            GlobalVariables.NoOT = CInt(DGV.CurrentRow.Cells("NoOT").Value)
            FrmOT.Show()
            FrmMain.BtnOT.BackColor = Color.FromArgb(171, 103, 54)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking cell content does the same as btnEditar.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        AbrirFormDatos()
    End Sub

    ''' <summary>
    ''' Runs for each cell being formatted, but only the Estatus cell triggers it, and it recolors
    ''' the whole row. Uppercasing makes the match case-insensitive, e.g. "Iniciada" gets light
    ''' blue. Any status not listed leaves the row's current colors as they are.
    ''' </summary>
    Private Sub DGV_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        If Me.DGV.Columns(e.ColumnIndex).Name = "Estatus" Then

            Dim grid As DataGridView = DirectCast(sender, DataGridView)
            Select Case grid.Rows(e.RowIndex).Cells("Estatus").Value.ToString.ToUpper
                Case "EN ESPERA"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "PROGRAMADA"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Yellow
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "INICIADA"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "EN PROCESO"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CadetBlue
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "TERMINADA MAQ."
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CornflowerBlue
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "TERMINADA PARCIAL"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "TERMINADA TOTAL"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Green
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "EMBARCADA"
                    grid.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Gray
                    grid.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
            End Select
        End If
    End Sub
End Class
