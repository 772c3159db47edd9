' Lists rows of the OC table in a grid: on load the 50 rows with the highest NoReg, and afterwards
' the rows matching a WHERE clause built from the two date pickers and an optional text search.
' Each handler writes the condition into the shared varCriterioConsulta before calling LlenaDatos.
' varReporteConsulta records whether the last query came from the text search (1) or from dates
' alone (0), and the print button sets varTipoReporte. Both loaders rebind one BindingSource and
' then reapply FormatoFilas, which depends on the SELECT column order. Opening a row hands its
' NoReg to FrmOC through shared variables, after an access check that runs once per form instance.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FrmOCHist
    <DllImport("user32.Dll")> Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll")> Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    ''' <summary>
    ''' Set to True after the first accepted access check, and never reset in this form, so later
    ''' edits of this instance skip frmAcceso.
    ''' </summary>
    Dim PassReg As Boolean
    ''' <summary>
    ''' Only a left-button drag counts; releasing capture and then sending the message hands the
    ''' drag to Windows, so the form follows the cursor from this panel.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    ''' <summary>
    ''' Same drag handling as the title panel, so grabbing the label also moves the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Setting the picker Text may raise ValueChanged, which runs a date-only LlenaDatos; CargarDGV
    ''' then replaces that result with the latest 50 rows.
    ''' </summary>
    Private Sub FrmOCHist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0
        dtpDesde.Text = Date.Today
        dtpHasta.Text = Date.Today
        CargarDGV()
        LlenaBusqueda()

    End Sub

    ''' <summary>
    ''' Ignores the date range and takes the 50 highest NoReg values. Any failure is shown as a
    ''' message box, and the Finally block disposes the connection whether or not Open or Fill
    ''' succeeded.
    ''' </summary>
    Sub CargarDGV()
        Dim str As String = "SELECT TOP 50 NoReg, NoPO, Int, NoWO, Estatus, FechaOC, NombreC, SucursalCte, Total, Moneda, Planta, OcCompra from OC ORDER BY NoReg desc"
        Dim sqlCon As New SqlConnection(cstring)
        Try
            sqlCon.Open()
            Dim com As SqlCommand = New SqlCommand
            com.CommandText = str
            com.CommandType = CommandType.Text
            com.Connection = sqlCon
            Dim adap As SqlDataAdapter = New SqlDataAdapter(com)
            Dim ds As New DataSet
            adap.Fill(ds)
            ' The navigator and the grid share this BindingSource, so they stay on the same
            ' current row.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            ' Must run after binding, because the grid columns are generated from the query
            ' result.
            FormatoFilas()
            sqlCon.Close()
            com = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            sqlCon.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Indexes 0 to 11 follow the SELECT column order used by both CargarDGV and LlenaDatos; adding
    ''' or reordering columns in either query shifts every setting here. "C2" shows Total as
    ''' currency with two decimals in the current culture.
    ''' </summary>
    Sub FormatoFilas()
        With DGVDatos
            .Columns(0).HeaderText = "No. Reg."
            .Columns(0).Width = 70
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderText = "No. P.O."
            .Columns(1).Width = 90
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderText = "INT."
            .Columns(2).Width = 30
            .Columns(3).HeaderText = "No. W.O."
            .Columns(3).Width = 90
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).HeaderText = "Estatus"
            .Columns(4).Width = 130
            .Columns(5).HeaderText = "Fecha OC"
            .Columns(5).Width = 80
            .Columns(6).HeaderText = "Cliente"
            .Columns(6).Width = 300
            .Columns(7).HeaderText = "Sucursal"
            .Columns(7).Width = 120
            .Columns(8).HeaderText = "Total"
            .Columns(8).DefaultCellStyle.Format = "C2"
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).Width = 100
            .Columns(9).HeaderText = "Moneda"
            .Columns(9).Width = 80
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).HeaderText = "Planta MNF"
            .Columns(10).Width = 120
            .Columns(11).HeaderText = "Compra Mat. Status"
            .Columns(11).Width = 160
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    ''' <summary>
    ''' The combo shows Descripcion and stores Codigo, but bsFiltro_KeyDown compares the displayed
    ''' text, so each Descripcion here must match one of its branches exactly; "No. P.O." selects
    ''' the NoPO branch.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim itemOp As DataTable = New DataTable("Tabla")
        Dim fila As DataRow
        itemOp.Columns.Add("Codigo")
        itemOp.Columns.Add("Descripcion")

        fila = itemOp.NewRow()
        fila("Codigo") = "NoPO"
        fila("Descripcion") = "No. P.O."
        itemOp.Rows.Add(fila)

        fila = itemOp.NewRow()
        fila("Codigo") = "NoWO"
        fila("Descripcion") = "No. W.O."
        itemOp.Rows.Add(fila)

        fila = itemOp.NewRow()
        fila("Codigo") = "Estatus"
        fila("Descripcion") = "Estatus"
        itemOp.Rows.Add(fila)

        fila = itemOp.NewRow()
        fila("Codigo") = "Cliente"
        fila("Descripcion") = "Cliente"
        itemOp.Rows.Add(fila)

        fila = itemOp.NewRow()
        fila("Codigo") = "Sucursal"
        fila("Descripcion") = "Sucursal"
        itemOp.Rows.Add(fila)

        fila = itemOp.NewRow()
        fila("Codigo") = "Planta"
        fila("Descripcion") = "Planta"
        itemOp.Rows.Add(fila)

        bsCriterio.ComboBox.DataSource = itemOp
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub


    ''' <summary>
    ''' Acts only on Enter. Each branch builds a LIKE '%text%' test on one column plus a FechaOC
    ''' range formatted yyyy-MM-dd. For example, Cliente with text abc gives " NombreC like '%abc%'
    ''' AND FechaOC BETWEEN '&lt;desde&gt;' AND '&lt;hasta&gt;'". Doubling each single quote keeps
    ''' text such as O'Neil inside the literal. If the combo text matches no branch, the previous
    ''' varCriterioConsulta is run again.
    ''' </summary>
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then
                If bsCriterio.ComboBox.Text = "No. P.O." Then
                    varCriterioConsulta = " NoPO like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "No. W.O." Then
                    varCriterioConsulta = " NoWO like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Estatus" Then
                    varCriterioConsulta = " Estatus like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Cliente" Then
                    varCriterioConsulta = " NombreC like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Sucursal" Then
                    varCriterioConsulta = " SucursalCte like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                ElseIf bsCriterio.ComboBox.Text = "Planta" Then
                    varCriterioConsulta = " Planta like '%" + bsFiltro.Text.Replace("'", "''") + "%' AND FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
                End If
                LlenaDatos()
                ' Set after LlenaDatos returns; LlenaDatos reports its own errors, so the flag
                ' becomes 1 even when the query failed.
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No TOP limit. varCriterioConsulta is appended right after WHERE, so it must hold a complete
    ''' condition; every caller here sets it first. The binding and error handling are the same as
    ''' in CargarDGV.
    ''' </summary>
    Sub LlenaDatos()
        Dim str As String = "SELECT NoReg, NoPO, Int, NoWO, Estatus, FechaOC, NombreC, SucursalCte, Total, Moneda, Planta, OcCompra from OC where " + varCriterioConsulta
        Dim sqlCon As New SqlConnection(cstring)
        Try
            sqlCon.Open()
            Dim com As SqlCommand = New SqlCommand
            com.CommandText = str
            com.CommandType = CommandType.Text
            com.Connection = sqlCon
            Dim adap As SqlDataAdapter = New SqlDataAdapter(com)
            Dim ds As New DataSet
            adap.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            FormatoFilas()
            sqlCon.Close()
            com = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            sqlCon.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Changing either date clears the search text and queries by date alone. BETWEEN includes both
    ''' end days, and a Desde later than Hasta returns no rows.
    ''' </summary>
    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    Private Sub dtpDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged
        bsFiltro.Text = ""
        varCriterioConsulta = "FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' Runs the same date-only query as the picker handlers, so rows outside the chosen dates are
    ''' still excluded.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "FechaOC BETWEEN '" + dtpDesde.Value.ToString("yyyy-MM-dd") + "' AND '" + dtpHasta.Value.ToString("yyyy-MM-dd") + "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' varTipoReporte is set before the report form is created and shown modally.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        varTipoReporte = "OC-HIST"
        Dim F As New frmRepUniHMan()
        F.lblEncabezado.Text = "Reporte: Historial Ordenes de Compra"
        F.Text = "Reporte: Historial Ordenes de Compra"
        F.ShowDialog()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub

    ''' <summary>
    ''' Stops when no row is current or when FrmOC.save is True. The first time, it shows frmAcceso
    ''' with VarOpcion set and then reads VarClaveOK after the dialog closes. Later calls set
    ''' VarClaveOK to True directly.
    ''' </summary>
    Sub AbrirFormDatos()
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub

        If FrmOC.save = True Then
            MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If


        If PassReg = False Then
            VarOpcion = "Operación en OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True
            ' When CheckForm(FrmOC) returns True, the default FrmOC instance is closed first, so
            ' the following Show opens a fresh instance that picks up the new NoRegOC; otherwise
            ' both branches set the same values.
            If CheckForm(FrmOC) = True Then
                FrmOC.Close()
                OCFromHist = True
                ' The key is read by column name, so it does not depend on the grid column order.
                NoRegOC = DGVDatos.CurrentRow.Cells.Item("NoReg").Value
                FrmOC.Show()
                ' Marks the main form button for the OC screen with this color while FrmOC is
                ' open.
                FrmMain.BtnOCCliente.BackColor = Color.FromArgb(171, 103, 54)
            Else
                OCFromHist = True
                NoRegOC = DGVDatos.CurrentRow.Cells.Item("NoReg").Value
                FrmOC.Show()
                FrmMain.BtnOCCliente.BackColor = Color.FromArgb(171, 103, 54)
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Runs only for the Estatus column but colors the whole row. ToUpper makes the match
    ''' case-insensitive. An unlisted status leaves the row's current colors unchanged.
    ''' </summary>
    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting
        If Me.DGVDatos.Columns(e.ColumnIndex).Name = "Estatus" Then

            Dim dgv As DataGridView = CType(sender, DataGridView)
            Select Case dgv.Rows(e.RowIndex).Cells("Estatus").Value.ToString().ToUpper
                Case "EN ESPERA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "PROGRAMADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "EN PROCESO"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CadetBlue
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "DISP. P/PACKING"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "EMB. PARCIAL"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "EMB. TOTAL"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Green
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "TERMINADA MAQ."
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.CornflowerBlue
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Double-clicking cell content opens the row the same way as the Editar button.
    ''' </summary>
    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        AbrirFormDatos()
    End Sub
End Class
