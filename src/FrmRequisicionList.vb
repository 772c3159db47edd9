' Lists purchase requisitions from the Req table in a grid. The user can narrow the list by one
' chosen field plus a date range, open the selected requisition in the requisition form, or print
' a report. On load, CargarDGV shows the latest 50 rows. The date pickers, the show-all button and
' Enter in the filter box instead write a WHERE clause into the shared varCriterioConsulta and
' call LlenaDatos to run it. Both loaders bind the same 20-column result through BindingSource1
' and then apply FormatoFilas, so column positions must stay aligned with both SELECT lists.
' Opening a row passes its Id through the shared NoReq and ReqFromHist values, after an access
' dialog that, once passed, is skipped for the rest of this form's life.
Imports System.Data.SqlClient
Public Class FrmRequisicionList
    ''' <summary>
    ''' ReleaseCapture and SendMessage are imported from user32 for the two mouse-move handlers
    ''' below.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)
    ''' <summary>
    ''' Acts only while the left button is held down. Capture is released before the message is sent
    ''' to this form's own handle, and lblEmpresa repeats the same pair so pressing on the label
    ''' behaves like pressing on the panel.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    ''' <summary>
    ''' Close runs before CerrarFormulario, so the form's closing events have already fired when
    ''' that call runs.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Set to True after the first accepted access check in AbrirFormDatos; from then on this
    ''' instance opens requisitions without showing frmAcceso again.
    ''' </summary>
    Dim PassReg As Boolean
    ''' <summary>
    ''' Resets varReporteConsulta to 0 and both dates to today before CargarDGV, so the grid first
    ''' shows the newest 50 requisitions regardless of date; only then is the search-field combo
    ''' filled.
    ''' </summary>
    Private Sub FrmRequisicionList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0
        dtpDesde.Text = Date.Today
        dtpHasta.Text = Date.Today
        CargarDGV()
        LlenaBusqueda()
    End Sub
    ''' <summary>
    ''' Shows the 50 requisitions with the highest NoReq, with no date or field filter. FormatoFilas
    ''' indexes columns by their position in this SELECT, so adding or moving a column here means
    ''' renumbering there.
    ''' </summary>
    Public Sub CargarDGV()
        Dim Sql As String = "SELECT TOP 50 Id, NoReq, Fecha, Solicitante, Depto, CargoA, Proveedor, Prioridad, Moneda, Total, Estatus, CboPre, CboAut, Notas, NoOC, FechaOC, EstatusOC, NoRecep, FechaRecep, Diastrans from Req ORDER BY NoReq desc"
        Dim cnn As SqlConnection = New SqlConnection(cstring)
        Try
            cnn.Open()
            Dim command As SqlCommand
            command = New SqlCommand
            command.CommandText = Sql
            command.CommandType = CommandType.Text
            command.Connection = cnn

            Dim dataAdap As New SqlDataAdapter(command)
            Dim dataSet As New DataSet
            dataAdap.Fill(dataSet)

            ' Binding the navigator and the grid through the same BindingSource keeps the
            ' navigator's position in step with the grid's current row.
            BindingSource1.DataSource = dataSet.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            ' Column 0 is Id. It is hidden but stays in the grid because AbrirFormDatos reads it
            ' by name.
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            cnn.Close()
            command = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cnn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Sets header, width and alignment by column index 1 to 19, matching the SELECT order in
    ''' CargarDGV and LlenaDatos. It assumes the grid already has at least 20 columns, so it must
    ''' run after DataSource is set.
    ''' </summary>
    Public Sub FormatoFilas()
        With DGVDatos
            'No. Req.
            .Columns(1).HeaderText = "No. Req."
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Fecha
            .Columns(2).HeaderText = "Fecha"
            .Columns(2).Width = 80

            'Solicitante
            .Columns(3).HeaderText = "Solicitante"
            .Columns(3).Width = 280

            'Departamento
            .Columns(4).HeaderText = "Departamento"
            .Columns(4).Width = 120

            'Cargo A
            .Columns(5).HeaderText = "Cargo A"
            .Columns(5).Width = 200

            'Proveedor
            .Columns(6).HeaderText = "Proveedor"
            .Columns(6).Width = 300

            'Prioridad
            .Columns(7).HeaderText = "Prioridad"
            .Columns(7).Width = 100

            'Moneda
            .Columns(8).HeaderText = "Móneda"
            .Columns(8).Width = 100
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'Total
            .Columns(9).HeaderText = "Total"
            ' C2 shows Total as currency with two decimals in the current culture's format.
            .Columns(9).DefaultCellStyle.Format = "C2"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).Width = 100

            'Estatus
            .Columns(10).HeaderText = "Estatus"
            .Columns(10).Width = 120

            'CboPre
            .Columns(11).HeaderText = "Pre-Aut."
            .Columns(11).Width = 60
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'CboAut
            .Columns(12).HeaderText = "Aut."
            .Columns(12).Width = 60
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'Notas/Observaciones
            .Columns(13).HeaderText = "Notas/Observaciones"
            .Columns(13).Width = 300

            'No. OC
            .Columns(14).HeaderText = "No. OC"
            .Columns(14).Width = 100
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Fecha OC
            .Columns(15).HeaderText = "Fecha OC"
            .Columns(15).Width = 80

            'Estatus OC
            .Columns(16).HeaderText = "Estatus OC"
            .Columns(16).Width = 120

            'No. Recep.
            .Columns(17).HeaderText = "No. Recep."
            .Columns(17).Width = 100
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Fecha Rececp.
            .Columns(18).HeaderText = "Fecha Recep."
            .Columns(18).Width = 100

            'Dias trans.
            .Columns(19).HeaderText = "Dias Trans."
            .Columns(19).Width = 100
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Sub
    ''' <summary>
    ''' Builds an in-memory two-column table as the combo's source: Codigo holds the Req column name
    ''' and Descripcion the caption shown. bsFiltro_KeyDown matches on the displayed caption, not on
    ''' Codigo, so any caption changed here, such as the accented Móneda, must be changed
    ''' identically there.
    ''' </summary>
    Public Sub LlenaBusqueda()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = New DataTable("Tabla")
        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        dr = dt.NewRow
        dr("Codigo") = "NoReq"
        dr("Descripcion") = "No. Requisición"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Solicitante"
        dr("Descripcion") = "Solicitante"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Depto"
        dr("Descripcion") = "Departamento"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "CargoA"
        dr("Descripcion") = "Cargo A"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Proveedor"
        dr("Descripcion") = "Proveedor"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Moneda"
        dr("Descripcion") = "Móneda"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Estatus"
        dr("Descripcion") = "Estatus"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Prioridad"
        dr("Descripcion") = "Prioridad"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "NoOC"
        dr("Descripcion") = "No. Orden Compra"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "NoRecep"
        dr("Descripcion") = "No. Recepción"
        dt.Rows.Add(dr)

        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"

    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a SQL string literal; for example, it's
    ''' becomes it''s, which the server reads back as it's.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        Return valor.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Accepts only text that trims to a whole number within Long's range and returns its canonical
    ''' digits. For example, " 042 " becomes 42, while "12a" or empty text becomes the literal NULL.
    ''' </summary>
    Private Function NumeroSql(valor As String) As String
        Dim numero As Long
        If Long.TryParse(valor.Trim(), numero) Then
            Return numero.ToString()
        End If
        Return "NULL"
    End Function
    ''' <summary>
    ''' Runs the search only on Enter. The branch is chosen by the combo's display text, and each
    ''' branch builds a criterion that ANDs one field condition with the inclusive range from
    ''' dtpDesde to dtpHasta, with dates written as yyyy-MM-dd.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        ' Any exception raised while building the criterion is discarded without a message;
        ' failures inside LlenaDatos are reported by LlenaDatos itself.
        Try
            If e.KeyCode = Keys.Enter Then

                If Me.bsCriterio.ComboBox.Text = "No. Requisición" Then
                    ' Numeric fields use equality through NumeroSql. With text such as abc the
                    ' condition becomes NoReq = NULL, which SQL never evaluates as true, so the
                    ' grid comes back empty.
                    varCriterioConsulta = " NoReq = " + NumeroSql(bsFiltro.Text) + " AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Solicitante" Then
                    ' Text fields use a contains match; typing it's under Solicitante gives
                    ' Solicitante Like '%it''s%' plus the date range.
                    varCriterioConsulta = " Solicitante Like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Departamento" Then
                    varCriterioConsulta = " Depto like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Cargo A" Then
                    varCriterioConsulta = " CargoA like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Proveedor" Then
                    varCriterioConsulta = " Proveedor like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Móneda" Then
                    varCriterioConsulta = " Moneda like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Estatus" Then
                    varCriterioConsulta = " Estatus like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "Prioridad" Then
                    varCriterioConsulta = " Prioridad like '%" + TextoSql(bsFiltro.Text) + "%' AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "No. Orden Compra" Then
                    varCriterioConsulta = " NoOC = " + NumeroSql(bsFiltro.Text) + " AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf Me.bsCriterio.ComboBox.Text = "No. Recepción" Then
                    varCriterioConsulta = " NoRecep =" + NumeroSql(bsFiltro.Text) + " AND Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"

                End If
                ' If the combo text matched no branch, varCriterioConsulta keeps whatever
                ' criterion was set last, and that query is simply run again.
                LlenaDatos()
                ' Set to 1 only after a keyed field search; the date handlers and show-all reset
                ' it to 0.
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Selects the same 20 columns as CargarDGV, without the 50-row limit, filtered by whatever
    ''' varCriterioConsulta holds. A caller must set that criterion first, since the WHERE keyword
    ''' is already in the text.
    ''' </summary>
    Public Sub LlenaDatos()
        Dim Sql As String = "SELECT Id, NoReq, Fecha, Solicitante, Depto, CargoA, Proveedor, Prioridad, Moneda, Total, Estatus, CboPre, CboAut, Notas, NoOC, FechaOC, EstatusOC, NoRecep, FechaRecep, Diastrans from Req where " & (varCriterioConsulta & "ORDER BY NoReq desc")
        Dim cnn As SqlConnection = New SqlConnection(cstring)
        Try
            cnn.Open()

            Dim command As SqlCommand
            command = New SqlCommand
            command.CommandText = Sql
            command.CommandType = CommandType.Text
            command.Connection = cnn

            Dim dataAdap As New SqlDataAdapter(command)
            Dim dataSet As New DataSet
            dataAdap.Fill(dataSet)

            BindingSource1.DataSource = dataSet.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVDatos.DataSource = BindingSource1
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            cnn.Close()
            command = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cnn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Changing either date discards the typed filter and lists every requisition in the new range.
    ''' If dtpDesde is later than dtpHasta, BETWEEN matches nothing and the grid is empty.
    ''' </summary>
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    ''' <summary>
    ''' Works like a date change: it clears the filter text and keeps only the date range, so it
    ''' shows all requisitions between the two dates rather than the whole table.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    ''' <summary>
    ''' varTipoReporte is assigned before the report form is created and shown modally; Dispose runs
    ''' only after ShowDialog returns.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        varTipoReporte = "REQUISICION-LIST"
        Dim Frm As New FrmRepUniHCom
        Frm.lblEncabezado.Text = "Reporte: Historial Requisiciones"
        Frm.Text = "Reporte: Historial Requisiciones"
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub
    ''' <summary>
    ''' CellContentDoubleClick fires only when the double click lands on a cell's content, and it
    ''' shares AbrirFormDatos with the Edit button.
    ''' </summary>
    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        AbrirFormDatos()
    End Sub
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub
    ''' <summary>
    ''' Opens the current row in FrmRequisicion. It refuses while FrmRequisicion.save is True and
    ''' asks for access through frmAcceso on the first attempt, relying on that dialog to leave
    ''' VarClaveOK set. After one success, PassReg makes later calls skip the dialog.
    ''' </summary>
    Sub AbrirFormDatos()
        ' With no current row, for example after a search that returned nothing, the call does
        ' nothing.
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub
        If Not FrmRequisicion.save Then
            If Not PassReg Then
                VarOpcion = "Requisiciones"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If

            If VarClaveOK Then
                PassReg = True
                ' When CheckForm reports FrmRequisicion, that form is closed first and shown again
                ' so it loads with the new NoReq; apart from that, both branches do the same
                ' steps.
                If CheckForm(FrmRequisicion) Then
                    FrmRequisicion.Close()
                    ReqFromHist = True
                    ' NoReq receives the hidden Id column, not the displayed No. Req. value.
                    NoReq = DGVDatos.CurrentRow.Cells("Id").Value
                    FrmRequisicion.Show()
                    FrmMain.BtnReqElec.BackColor = Color.FromArgb(171, 103, 54)
                    Exit Sub
                Else
                    ReqFromHist = True
                    NoReq = DGVDatos.CurrentRow.Cells("Id").Value
                    FrmRequisicion.Show()
                    FrmMain.BtnReqElec.BackColor = Color.FromArgb(171, 103, 54)
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        Else
            MsgBox("Atención! Hay una Requisición en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Colors the whole row, not just the cell, according to Estatus compared in upper case; for
    ''' example, Liberada becomes LIBERADA and gets a CadetBlue background. Any other status leaves
    ''' the row's style as it was.
    ''' </summary>
    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting
        ' Verificar que la columna sea la de "Estatus"
        If DGVDatos.Columns(e.ColumnIndex).Name = "Estatus" Then
            Dim dgv As DataGridView = CType(sender, DataGridView)

            ' Obtener el valor de la celda "Estatus" para la fila actual
            Dim valorEstatus As String = dgv.Rows(e.RowIndex).Cells("Estatus").Value.ToString.ToUpper()

            ' Cambiar el color de fondo dependiendo del estado
            Select Case valorEstatus
                Case "PENDIENTE"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "COTIZADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "LIBERADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CadetBlue
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "RECHAZADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Red
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "PRE-AUTORIZADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "AUTORIZADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Green
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
            End Select
        End If
    End Sub

End Class
