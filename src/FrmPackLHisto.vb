' Shows packing-list history from the PackL table in a grid and lets the user filter it, print it,
' or open one pack for editing. The grid first lists the newest 50 packs; after that, a shared
' criteria string is built from the search box or the date pickers and fed to LlenaDatos, which
' reruns the query and rebinds the grid. FormatoFilas depends on both queries returning the same
' twelve columns in the same order. Opening a pack passes its number and a history flag through
' shared variables before FrmPackL is shown.
Imports System.Data.SqlClient
Public Class FrmPackLHisto
    ''' <summary>
    ''' Becomes True after the first successful access check, so later edits from this form instance
    ''' skip the password dialog.
    ''' </summary>
    Dim PassReg As Boolean
    <System.Runtime.InteropServices.DllImportAttribute("user32.Dll")> _
    Private Shared Sub ReleaseCapture()
    End Sub

    <System.Runtime.InteropServices.DllImportAttribute("user32.Dll")> _
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag reaches the native calls; any other button leaves the form where
        ' it is.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Call ReleaseCapture()
        ' The message goes to the form's own handle, so dragging the title panel moves the whole
        ' window.
        Call SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Call ReleaseCapture()
        Call SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub FrmPackLHisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Zero marks the list as date-range only; the search handler sets it to 1 after a criteria
        ' search.
        varReporteConsulta = 0
        dtpDesde.Text = Date.Today
        dtpHasta.Text = Date.Today
        ' If setting the pickers above raises their ValueChanged handlers, those load a date-range
        ' list first; this call runs afterwards, so the grid ends up showing the latest 50 packs.
        CargarDGV()
        LlenaBusqueda()
    End Sub

    Sub CargarDGV()
        Dim StrSQL As String
        ' The column order here must match the indexes used in FormatoFilas and the CellFormatting
        ' handler.
        StrSQL = "SELECT TOP 50 NoPack, Estatus, Capturo, Fecha, NoPO, FechaOC, NombreC, Comprador, PzasEmb, Facturado, NoFactura, Total from PackL ORDER BY NoPack desc"
        Dim cnx As SqlConnection
        cnx = New SqlConnection(cstring)
        Try
            cnx.Open()
            Dim da As SqlCommand
            da = New SqlCommand
            da.CommandText = StrSQL
            da.CommandType = CommandType.Text
            da.Connection = cnx
            Dim sqladap As New SqlDataAdapter(da)
            Dim dSet As New DataSet
            sqladap.Fill(dSet)
            ' Binding through BindingSource1 lets the navigator and the grid share one current
            ' position.
            BindingSource1.DataSource = dSet.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            FormatoFilas()
            cnx.Close()
            da = Nothing
        Catch ex As Exception
            ' Errors are shown in full, and the grid keeps whatever it was bound to before.
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cnx.Dispose()
        End Try
    End Sub
    Sub FormatoFilas()
        ' Columns are addressed by position, so each index maps to the SELECT list: 0 is NoPack
        ' and 11 is Total.
        With DGVDatos
            '1 ROW numerico
            .Columns(0).HeaderText = "No. Pack."
            .Columns(0).Width = 80
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(1).HeaderText = "Estatus"
            .Columns(1).Width = 130
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(2).HeaderText = "Capturo"
            .Columns(2).Width = 200

            .Columns(3).HeaderText = "Fecha"
            .Columns(3).Width = 80
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "No. P.O."
            .Columns(4).Width = 90

            .Columns(5).HeaderText = "Fecha PO"
            .Columns(5).Width = 80
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Cliente"
            .Columns(6).Width = 300
            .Columns(7).HeaderText = "Comprador"
            .Columns(7).Width = 180
            .Columns(8).HeaderText = "Piezas Emb."
            .Columns(8).Width = 95
            .Columns(9).HeaderText = "Fact."
            .Columns(9).Width = 50
            .Columns(10).HeaderText = "No. Factura"
            .Columns(10).Width = 120
            .Columns(11).HeaderText = "Total"
            .Columns(11).DefaultCellStyle.Format = "C2"

            ' This later setting replaces the centered alignment set above, so column 1 ends up
            ' right-aligned.
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
    End Sub

    Sub LlenaBusqueda()
        'Agregando valor cambio 26/07/2019 -------------------
        Dim rowCambio As DataRow
        ' The Codigo values are never read back; the search handler matches on the Descripcion
        ' text shown in the combo.
        Dim tblCambio As New DataTable("Tabla")

        tblCambio.Columns.Add("Codigo")
        tblCambio.Columns.Add("Descripcion")
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "NoPack"
        rowCambio.Item("Descripcion") = "No. Pack"
        tblCambio.Rows.Add(rowCambio)
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "NoPO"
        rowCambio.Item("Descripcion") = "No. P.O."
        tblCambio.Rows.Add(rowCambio)
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "Estatus"
        rowCambio.Item("Descripcion") = "Estatus"
        tblCambio.Rows.Add(rowCambio)
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "Cliente"
        rowCambio.Item("Descripcion") = "Cliente"
        tblCambio.Rows.Add(rowCambio)
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "Comprador"
        rowCambio.Item("Descripcion") = "Comprador"
        tblCambio.Rows.Add(rowCambio)
        rowCambio = tblCambio.NewRow
        rowCambio.Item("Codigo") = "NoFactura"
        rowCambio.Item("Descripcion") = "No. Factura"
        tblCambio.Rows.Add(rowCambio)

        bsCriterio.ComboBox.DataSource = tblCambio
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Doubling single quotes keeps the typed text inside the quoted LIKE pattern.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")
                ' The branch is picked by the combo's display text. If nothing matches,
                ' varCriterioConsulta keeps its previous value and the last query runs again.
                If bsCriterio.ComboBox.Text = "No. Pack" Then
                    ' Val reads leading digits only, so "12ab" becomes NoPack = 12 and empty text
                    ' becomes 0. The dates are written as yyyy-MM-dd strings for the BETWEEN
                    ' range.
                    varCriterioConsulta = " NoPack = " & CLng(Val(bsFiltro.Text)) & " AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. P.O." Then
                    varCriterioConsulta = " NoPO Like '%" & filtro & "%' AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Estatus" Then
                    varCriterioConsulta = " Estatus like '%" & filtro & "%' AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Cliente" Then
                    varCriterioConsulta = " NombreC like '%" & filtro & "%' AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Comprador" Then
                    varCriterioConsulta = " Comprador like '%" & filtro & "%' AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. Factura" Then
                    varCriterioConsulta = " NoFactura like '%" & filtro & "%' AND Fecha BETWEEN '" &
                        dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
                        dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                End If
                ' Any exception from building the criteria or querying is dropped here without a
                ' message.
                LlenaDatos()
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub LlenaDatos()
        Dim StrSQL As String
        ' The criteria string is placed after WHERE as it stands, so it must be a complete
        ' condition. Unlike CargarDGV, this query has no TOP limit.
        StrSQL = "SELECT NoPack, Estatus, Capturo, Fecha, NoPO, FechaOC, NombreC, Comprador, PzasEmb, Facturado, NoFactura, Total from PackL  where " & varCriterioConsulta & " ORDER BY NoPack desc"
        Dim cnx As SqlConnection
        cnx = New SqlConnection(cstring)
        Try
            cnx.Open()
            Dim da As SqlCommand
            da = New SqlCommand
            da.CommandText = StrSQL
            da.CommandType = CommandType.Text
            da.Connection = cnx
            Dim sqladap As New SqlDataAdapter(da)
            Dim dSet As New DataSet
            sqladap.Fill(dSet)
            BindingSource1.DataSource = dSet.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            FormatoFilas()
            cnx.Close()
            da = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cnx.Dispose()
        End Try
    End Sub
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        ' Clearing the search box and rebuilding a date-only condition keeps the two pickers and
        ' the grid in step.
        varCriterioConsulta = "Fecha BETWEEN '" &
            dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
            dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" &
            dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
            dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Shows every pack between the two picker dates, not the whole table.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" &
            dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" &
            dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report type is set before the dialog opens so the report form can pick it up while
        ' it loads.
        varTipoReporte = "PACK-HIST"
        Dim mfrmRep As New frmRepUniHMan
        mfrmRep.lblEncabezado.Text = "Reporte: Historial Packing List"
        mfrmRep.Text = "Reporte:Historial Packing List"
        ' ShowDialog blocks until the report window is closed.
        mfrmRep.ShowDialog()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub
    Sub AbrirFormDatos()
        ' With no selected row there is no pack number to pass on.
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub
        ' Opening another pack while FrmPackL has unsaved work in progress is refused.
        If FrmPackL.save Then
            MsgBox("Atención! Hay un Packing List en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Operación en Packing"
            ' VarClaveOK is read once this modal access dialog returns.
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK Then
            PassReg = True
            ' If FrmPackL is already open, it is closed first so that showing it again loads the
            ' pack chosen here.
            If CheckForm(FrmPackL) = True Then
                FrmPackL.Close()
                PackFromHist = True
                ' NoPack and PackFromHist must both be set before Show so the packing form knows
                ' which pack to load.
                NoPack = CInt(DGVDatos.CurrentRow.Cells("NoPack").Value)
                FrmPackL.Show()
                '16-03-23 Mostrar boton encendido del menu principal cuando esta seleccionada la opc
                FrmMain.BtnPackingL.BackColor = Color.FromArgb(171, 103, 54)
            Else
                PackFromHist = True
                NoPack = CInt(DGVDatos.CurrentRow.Cells("NoPack").Value)
                FrmPackL.Show()
                '16-03-23 Mostrar boton encendido del menu principal cuando esta seleccionada la opc
                FrmMain.BtnPackingL.BackColor = Color.FromArgb(171, 103, 54)
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting
        ' Total (column 11) is masked. The real value is kept in the row's Tag, and the cell shows
        ' one asterisk per character, e.g. 1234.5 becomes "******".
        If e.ColumnIndex = 11 Then
            ' 17-03-23 ajuste de monto a oculto en el pack libre
            DGVDatos.Rows(e.RowIndex).Tag = e.Value
            e.Value = New String("*"c, e.Value.ToString().Length)
        End If

        ' The RowIndex check skips the header row, which has no Facturado cell.
        If DGVDatos.Columns(e.ColumnIndex).Name = "Facturado" AndAlso e.RowIndex >= 0 Then
            Dim dataGridView As DataGridView = CType(sender, DataGridView)

            Dim isFacturado As Boolean = False
            ' Null or DBNull counts as not invoiced, so those rows keep their default colours.
            If dataGridView.Rows(e.RowIndex).Cells("Facturado").Value IsNot Nothing AndAlso Not IsDBNull(dataGridView.Rows(e.RowIndex).Cells("Facturado").Value) Then
                isFacturado = Convert.ToBoolean(dataGridView.Rows(e.RowIndex).Cells("Facturado").Value)
            End If

            ' Cambiar el color de fila
            If isFacturado Then
                dataGridView.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                dataGridView.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        ' A double-click takes the same checks and path as the Edit button.
        AbrirFormDatos()
    End Sub
End Class
