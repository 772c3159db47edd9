' Lists goods-receipt records from the RecepPed table in a borderless window and lets the user
' narrow them by a date range plus an optional text criterion. On load the grid shows the 50
' newest receptions. Changing a date reruns LlenaDatos with a date-only filter, and Enter in the
' filter box adds a column match. Both paths share the module-level varCriterioConsulta string and
' set varReporteConsulta before printing. A double-click or Edit opens the selected record in
' frmRecepPed behind a one-time access check.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FrmRecepPedHisto
    ''' <summary>
    ''' Becomes True after the first successful access check, so later openings from this window
    ''' skip frmAcceso.
    ''' </summary>
    Dim PassReg As Boolean
    ''' <summary>
    ''' Empty bodies are intended: DllImport routes these calls to user32, and together they let the
    ''' borderless form be dragged.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()

    End Sub
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)

    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' Sends WM_SYSCOMMAND with a caption-drag move command after releasing mouse capture, so
        ' Windows moves the whole form while the left button is held.
        SendMessage(MyBase.Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Same drag handling as the title bar, so grabbing the company label also moves the window.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(MyBase.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub FrmRecepPedHisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts in date-only report mode; no text search has run yet.
        varReporteConsulta = 0
        ' Assigning the dates can raise ValueChanged and run a date-filtered LlenaDatos first.
        ' CargarDGV runs afterwards, so the initial grid is always the unfiltered top-50 list.
        dtpDesde.Text = Today
        dtpHasta.Text = Today
        CargarDGV()
        LlenaBusqueda()
    End Sub
    Sub CargarDGV()
        ' Takes the 50 rows with the highest NoRecep regardless of date. The column order here
        ' must match LlenaDatos and the fixed indexes in FormatoFilas.
        Dim varQuery As String = "SELECT TOP 50 IdReg, NoRecep, TipoR, Fecha, NoPedido, NoReq, Proveedor, NoFactura, FechaFac, TotalFactura, TotalB, Moneda, Total, Notas from RecepPed  ORDER BY NoRecep DESC"
        Dim varConn As New SqlConnection(cstring)
        Try
            varConn.Open()
            Dim varCmd As New SqlCommand
            varCmd.CommandText = varQuery
            varCmd.CommandType = CommandType.Text
            varCmd.Connection = varConn
            Dim varAdp As New SqlDataAdapter(varCmd)
            Dim vardts As New DataSet
            varAdp.Fill(vardts)
            ' Binding through BindingSource1 keeps the navigator and the grid on the same current
            ' row.
            BindingSource1.DataSource = vardts.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            ' Column 0 is IdReg: it stays hidden but is still read by AbrirFormDatos to pick the
            ' record.
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            varConn.Close()
            varCmd = Nothing
        Catch ex As Exception
            varConn.Close()
            ' Any open or fill error is shown in full to the user and leaves the grid unchanged.
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Styles columns by position, so it is only valid right after binding a result whose columns
    ''' follow the SELECT order (IdReg, NoRecep, TipoR, …, Notas). C2 renders amounts as currency in
    ''' the current culture.
    ''' </summary>
    Sub FormatoFilas()
        With DGVDatos
            .Columns(1).HeaderText = "No. Recep."
            .Columns(1).Width = 100
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).HeaderText = "Tipo Recep."
            .Columns(2).Width = 100
            .Columns(3).HeaderText = "Fecha"
            .Columns(3).Width = 80
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).HeaderText = "No. Pedido"
            .Columns(4).Width = 100
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).HeaderText = "No. Requisición"
            .Columns(5).Width = 115
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).HeaderText = "Proveedor"
            .Columns(6).Width = 350
            .Columns(7).HeaderText = "No. Factura"
            .Columns(7).Width = 120
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).HeaderText = "Fecha Fact."
            .Columns(8).Width = 90
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(9).HeaderText = "Total Fact."
            .Columns(9).DefaultCellStyle.Format = "C2"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).Width = 90
            .Columns(10).HeaderText = "Bultos"
            .Columns(10).Width = 60
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(11).HeaderText = "Móneda"
            .Columns(11).Width = 100
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(12).HeaderText = "Total"
            .Columns(12).DefaultCellStyle.Format = "C2"
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(12).Width = 90
            .Columns(13).HeaderText = "Notas/Obs."
            .Columns(13).Width = 300
        End With

    End Sub
    ''' <summary>
    ''' Builds an in-memory list of search fields for the criterion combo. Each row pairs a column
    ''' code with the caption the user sees.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim dtbl As DataTable
        dtbl = New DataTable("Tabla")
        dtbl.Columns.Add("Codigo")
        dtbl.Columns.Add("Descripcion")
        Dim fila As DataRow = dtbl.NewRow
        fila.Item("Codigo") = "NoRecep"
        fila.Item("Descripcion") = "No. Recepción"
        dtbl.Rows.Add(fila)
        fila = dtbl.NewRow
        fila.Item("Codigo") = "NoPedido"
        fila.Item("Descripcion") = "No. Pedido"
        dtbl.Rows.Add(fila)
        fila = dtbl.NewRow
        fila.Item("Codigo") = "NoReq"
        fila.Item("Descripcion") = "No. Requisición"
        dtbl.Rows.Add(fila)
        fila = dtbl.NewRow
        fila.Item("Codigo") = "Tipo"
        fila.Item("Descripcion") = "Tipo Recep."
        dtbl.Rows.Add(fila)
        fila = dtbl.NewRow
        fila.Item("Codigo") = "Proveedor"
        fila.Item("Descripcion") = "Proveedor"
        dtbl.Rows.Add(fila)
        fila = dtbl.NewRow
        fila.Item("Codigo") = "NoFactura"
        fila.Item("Descripcion") = "No. Factura"
        dtbl.Rows.Add(fila)
        bsCriterio.ComboBox.DataSource = dtbl
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    ''' <summary>
    ''' Runs only on Enter. Exceptions raised while building or running the search are swallowed
    ''' here, though LlenaDatos reports its own database errors.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Doubles single quotes so the text stays inside the SQL literal, e.g. O'Neil
                ' becomes O''Neil.
                Dim varFiltro As String = Replace(bsFiltro.Text, "'", "''")
                ' Chooses the field by the combo's displayed caption, not its ValueMember. If no
                ' caption matches, varCriterioConsulta keeps its previous value and that filter is
                ' rerun.
                If bsCriterio.ComboBox.Text = "No. Recepción" Then
                    ' Reception and order numbers need an exact match; the other fields use LIKE
                    ' '%text%'. Every branch also limits Fecha to the picked range, inclusive at
                    ' both ends, as yyyy-MM-dd strings.
                    varCriterioConsulta = " NoRecep = '" & varFiltro & "' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. Pedido" Then
                    varCriterioConsulta = " NoPedido = '" & varFiltro & "' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. Requisición" Then
                    varCriterioConsulta = " NoReq Like '%" & varFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Tipo Recep." Then
                    varCriterioConsulta = " TipoR Like '%" & varFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Proveedor" Then
                    varCriterioConsulta = " Proveedor like '%" & varFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. Factura" Then
                    varCriterioConsulta = " NoFactura like '%" & varFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                End If
                LlenaDatos()
                ' Marks the current grid as the result of a text search rather than a plain date
                ' range.
                varReporteConsulta = 1
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs whatever WHERE text is in varCriterioConsulta, with no row limit, and rebinds and
    ''' reformats the grid the same way as CargarDGV.
    ''' </summary>
    Sub LlenaDatos()
        Dim varQuery As String = "SELECT IdReg, NoRecep, TipoR, Fecha, NoPedido, NoReq, Proveedor, NoFactura, FechaFac, TotalFactura, TotalB, Moneda, Total, Notas From RecepPed where " & varCriterioConsulta & "ORDER BY NoRecep desc"
        Dim varConn As New SqlConnection(cstring)
        Try
            varConn.Open()
            Dim varCmd As New SqlCommand
            varCmd.CommandText = varQuery
            varCmd.CommandType = CommandType.Text
            varCmd.Connection = varConn
            Dim varAdp As New SqlDataAdapter(varCmd)
            Dim vardts As New DataSet
            varAdp.Fill(vardts)
            BindingSource1.DataSource = vardts.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            varConn.Close()
            varCmd = Nothing
        Catch ex As Exception
            varConn.Close()
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        ' Clears the search text so the box matches the date-only filter that is about to run.
        bsFiltro.Text = ""
        ' Rebuilds the filter from both pickers on every change, so editing one end keeps the
        ' other end in effect.
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        ' Resets to date-only mode after reloading.
        varReporteConsulta = 0
    End Sub

    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Discards any text criterion and shows every reception within the current date range, not the
    ''' whole table.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Sets the shared report type before the report form opens, then shows it modally so this
        ' window waits until it closes.
        varTipoReporte = "RECEPCIONES-LIST"
        Dim frmReporte As New FrmRepUniHCom
        frmReporte.lblEncabezado.Text = "Reporte: Historial Recepciones OC"
        frmReporte.Text = "Reporte: Historial Recepciones OC"
        frmReporte.ShowDialog()
    End Sub

    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        AbrirFormDatos()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub
    Sub AbrirFormDatos()
        ' Nothing happens when the grid has no selected row, for example after a search that
        ' returned nothing.
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub
        ' Refuses to switch records while frmRecepPed has unsaved work pending.
        If frmRecepPed.save Then
            MsgBox("Atención! Hay una Recepción en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The access dialog runs only the first time; afterwards VarClaveOK is forced True so the
        ' check passes.
        If PassReg = False Then
            VarOpcion = "Recepciones OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK Then
            PassReg = True
            ' When frmRecepPed is already open it is closed first, so Show opens it again with the
            ' newly selected record. Either way the hidden IdReg value, not the visible NoRecep,
            ' is passed through NoRecep together with RecepFromHist.
            If CheckForm(frmRecepPed) Then
                frmRecepPed.Close()
                RecepFromHist = True
                NoRecep = DGVDatos.CurrentRow.Cells.Item("IdReg").Value
                frmRecepPed.Show()
                ' Highlights the main window's reception button to show that screen is active.
                FrmMain.BtnRecepOC.BackColor = Color.FromArgb(171, 103, 54)
            Else
                RecepFromHist = True
                NoRecep = DGVDatos.CurrentRow.Cells.Item("IdReg").Value
                frmRecepPed.Show()
                FrmMain.BtnRecepOC.BackColor = Color.FromArgb(171, 103, 54)
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Runs for every cell but acts only on the TipoR column. It colours the whole row from that
    ''' value, case-insensitively: "parcial" gives light gray, "COMPLETA" gives light yellow, and
    ''' any other value leaves the row style unchanged.
    ''' </summary>
    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting
        If DGVDatos.Columns(e.ColumnIndex).Name = "TipoR" Then
            Dim dgv As DataGridView = CType(sender, DataGridView)
            Dim cellValue = dgv.Rows(e.RowIndex).Cells("TipoR").Value
            Select Case cellValue.ToString().ToUpper
                Case "PARCIAL"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "COMPLETA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
            End Select
        End If
    End Sub

End Class
