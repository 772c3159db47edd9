' Shows order detail rows from the OCDetView view in a borderless window that the user drags by
' its title panel or company label. On load it shows the newest 50 records. After that, each date
' change, the view-all button or an Enter in the search box builds a WHERE fragment in
' varCriterioConsulta and reruns the query through LlenaDatos. Both loaders bind the result
' through BindingSource1 to the grid and the navigator. FormatoFilas then renames and sizes the
' columns by position, and CellFormatting masks the two money columns and colours each row by its
' status. TipoFec names the date column the range applies to and must be set before any criterion
' is built.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Public Class FrmOCDet
    ''' <summary>
    ''' Win32 entry points used to move the window without a standard caption bar.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    ''' <summary>
    ''' Dragging with the left button releases the mouse capture so Windows can take it over, then
    ''' sends WM_SYSCOMMAND (0x112) with 0xF012, which starts the system move loop as if the caption
    ''' had been grabbed.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' Same drag behaviour as the title panel, so grabbing the label also moves the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' The first entry of TipoFecha is selected and its text is mapped to a view column before any
    ''' query runs, because every later criterion puts TipoFec straight into the SQL.
    ''' </summary>
    Private Sub FrmOCDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0
        TipoFecha.SelectedIndex = 0
        If TipoFecha.Text = "Fecha O.C." Then
            TipoFec = "FechaOC"
        ElseIf TipoFecha.Text = "Fecha Req." Then
            TipoFec = "FechaReq"
        ElseIf TipoFecha.Text = "Fecha Emisión" Then
            TipoFec = "FechaEm"
        End If
        ' Both pickers start at today, so a date-only query at this point covers just the current
        ' day.
        dtpDesde.Text = CStr(Date.Today)
        dtpHasta.Text = CStr(Date.Today)
        ' The grid must be loaded and its columns created before FormatoFilas can index them. The
        ' search combo is filled afterwards.
        CargarDGV()
        LlenaBusqueda()
    End Sub
    Sub CargarDGV()
        ' The initial view has no date filter. It shows only the 50 highest NoReg values, newest
        ' first.
        Dim miQuery As String = "SELECT top 50 * from OCDetView order by NoReg desc"
        Dim conn As New SqlConnection(cstring)
        Try
            conn.Open()
            Dim oCmd As New SqlCommand
            With oCmd
                .CommandText = miQuery
                .CommandType = CommandType.Text
                .Connection = conn
            End With
            Dim da As New SqlDataAdapter(oCmd)
            Dim dt As New DataSet
            da.Fill(dt)
            ' The grid binds to the table's DefaultView through BindingSource1, so the navigator
            ' and the grid share one current position.
            BindingSource1.DataSource = dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            ' Rebinding regenerates the columns from the query result, so the headers and widths
            ' have to be applied again after every load.
            FormatoFilas()
            conn.Close()
            oCmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Finally
            conn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Formats the columns by index and relies on the view returning at least 18 columns in this
    ''' fixed order. Column 0 (NoReg) is kept for sorting but hidden.
    ''' </summary>
    Sub FormatoFilas()
        With DGV
            .Columns(0).HeaderText = "No. Reg."
            .Columns(0).Width = 70
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "No. P.O."
            .Columns(1).Width = 80

            .Columns(2).HeaderText = "No W.O."
            .Columns(2).Width = 80

            .Columns(3).HeaderText = "Planta MNF"
            .Columns(3).Width = 120

            .Columns(4).HeaderText = "Fecha OC"
            .Columns(4).Width = 80

            .Columns(5).HeaderText = "Fecha Req."
            .Columns(5).Width = 85

            .Columns(6).HeaderText = "Cliente"
            .Columns(6).Width = 280

            .Columns(7).HeaderText = "Ln."
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).Width = 30

            .Columns(8).HeaderText = "No. Parte"
            .Columns(8).Width = 100

            .Columns(9).HeaderText = "Descripción"
            .Columns(9).Width = 235

            .Columns(10).HeaderText = "Cant."
            .Columns(10).Width = 70
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(11).HeaderText = "Precio x U."
            .Columns(11).Width = 80
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(12).HeaderText = "Total"
            .Columns(12).Width = 80
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(13).HeaderText = "Estatus"
            .Columns(13).Width = 140

            .Columns(14).HeaderText = "Ini."
            .Columns(14).Width = 30

            .Columns(15).HeaderText = "Fecha Em."
            .Columns(15).Width = 80

            .Columns(16).HeaderText = "No O.T."
            .Columns(16).Width = 75
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Lote"
            .Columns(17).Width = 40
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub
    ''' <summary>
    ''' Runs for every painted cell. It handles the display of prices and the colour of the whole
    ''' row.
    ''' </summary>
    Private Sub DGV_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        ' Columns 11 and 12 (unit price and total) show one asterisk per character of the real
        ' value. For example, 1250.50 is shown as seven asterisks. The raw value is first stored
        ' in the row's Tag.
        If e.ColumnIndex = 11 Or e.ColumnIndex = 12 Then
            DGV.Rows(e.RowIndex).Tag = e.Value
            e.Value = New String("*"c, e.Value.ToString().Length)
        End If

        ' Looks up the column by name rather than index. The comparison is upper-cased, so status
        ' text matches regardless of case.
        If DGV.Columns(e.ColumnIndex).Name = "Estatus" Then
            With CType(sender, DataGridView)
                ' Statuses not listed here leave whatever colours the row already had. Lighter
                ' backgrounds are used for early stages, blues for production and green or grey
                ' for finished and shipped lines.
                Select Case .Rows(e.RowIndex).Cells("Estatus").Value.ToString.ToUpper
                    Case "EN ESPERA"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                    Case "PROGRAMADA"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LemonChiffon
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                    Case "INICIADA"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                    Case "EN PROCESO"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CadetBlue
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                    Case "TERMINADA MAQ."
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CornflowerBlue
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                    Case "TERMINADA PARCIAL"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                    Case "TERMINADA TOTAL"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Green
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                    Case "EMBARCADA"
                        .Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Gray
                        .Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Builds the search-field choices in memory. Codigo holds the view column name and Descripcion
    ''' the text shown.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim bsca As New DataTable("Tabla")
        bsca.Columns.Add("Codigo")
        bsca.Columns.Add("Descripcion")
        Dim nRenglon As DataRow
        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "NoPO"
        nRenglon("Descripcion") = "No. P.O."
        bsca.Rows.Add(nRenglon)

        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "NoWO"
        nRenglon("Descripcion") = "No. W.O."
        bsca.Rows.Add(nRenglon)

        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "Estatus"
        nRenglon("Descripcion") = "Estatus"
        bsca.Rows.Add(nRenglon)

        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "Cliente"
        nRenglon("Descripcion") = "Cliente"
        bsca.Rows.Add(nRenglon)

        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "Planta"
        nRenglon("Descripcion") = "Planta"
        bsca.Rows.Add(nRenglon)

        nRenglon = bsca.NewRow
        nRenglon("Codigo") = "Sucursal"
        nRenglon("Descripcion") = "Sucursal"
        bsca.Rows.Add(nRenglon)

        ' The combo is a hosted ToolStrip combo, so it binds through its inner ComboBox.
        ' DataSource is set before the members.
        bsCriterio.ComboBox.DataSource = bsca
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Doubles any single quote so the typed text stays inside the LIKE string literal.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")
                ' Branches on the displayed text, not ValueMember. If the text matches none of
                ' these, varCriterioConsulta keeps its previous value and that query runs again.
                If bsCriterio.ComboBox.Text = "No. P.O." Then
                    ' Example: typing 12 with No. W.O. and Fecha Req. selected gives NoWO like
                    ' '%12%' AND FechaReq BETWEEN the two picker dates as yyyy-MM-dd strings. That
                    ' format is independent of the machine's culture.
                    varCriterioConsulta = " NoPO like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "No. W.O." Then
                    varCriterioConsulta = " NoWO like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Estatus" Then
                    varCriterioConsulta = " Estatus like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Cliente" Then
                    varCriterioConsulta = " Cliente like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Sucursal" Then
                    varCriterioConsulta = " Sucursal like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Planta" Then
                    varCriterioConsulta = " Planta like '%" + filtro + "%' AND " + TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                End If
                ' Any exception raised while building the criterion or running the query is caught
                ' below and produces no message.
                LlenaDatos()
                ' Marks the last load as a text search. The date-only handlers set this back to 0.
                varReporteConsulta = 1

            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub LlenaDatos()
        ' Unlike CargarDGV, this has no TOP limit and returns every row matching
        ' varCriterioConsulta, newest NoReg first.
        Dim miQuery As String = "SELECT * from OCDetView where " + varCriterioConsulta + " ORDER BY NoReg DESC"
        Dim conn As New SqlConnection(cstring)
        Try
            conn.Open()
            Dim oCmd As New SqlCommand
            With oCmd
                .CommandText = miQuery
                .CommandType = CommandType.Text
                .Connection = conn
            End With
            Dim da As New SqlDataAdapter(oCmd)
            Dim dt As New DataSet
            da.Fill(dt)
            BindingSource1.DataSource = dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            conn.Close()
            oCmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Finally
            conn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Changing either date drops the text filter and reloads by date range only, using the current
    ''' TipoFec column.
    ''' </summary>
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    ''' <summary>
    ''' Despite showing all records, this still limits rows to the selected date range. Only the
    ''' text filter is cleared.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = TipoFec + " BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report type is set before the report form opens. ShowDialog keeps this form blocked
        ' until the report is closed.
        varTipoReporte = "OCDetView"
        Dim frmDoc = New frmRepUniHMan
        frmDoc.lblEncabezado.Text = "Reporte: Detalle Orden de Compra"
        frmDoc.Text = "Reporte: Detalle Orden de Compra"
        frmDoc.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only records the chosen date column. The grid is not reloaded until a date, the view-all
    ''' button or a search triggers a query.
    ''' </summary>
    Private Sub TipoFecha_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TipoFecha.SelectedIndexChanged
        If TipoFecha.Text = "Fecha O.C." Then
            TipoFec = "FechaOC"
        ElseIf TipoFecha.Text = "Fecha Req." Then
            TipoFec = "FechaReq"
        ElseIf TipoFecha.Text = "Fecha Emisión" Then
            TipoFec = "FechaEm"
        End If
    End Sub
End Class
