Imports System.Data.SqlClient
Public Class FrmPedidosHisto
    ''' <summary>
    ''' Set after the first successful access check and never cleared, so the frmAcceso dialog is
    ''' shown at most once per open form.
    ''' </summary>
    Private PassReg As Boolean

    <System.Runtime.InteropServices.DllImport("user32.Dll")> Private Shared Sub ReleaseCapture()
    End Sub

    <System.Runtime.InteropServices.DllImport("user32.Dll")> Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    '*******************ACCIONES DE LA PANTALLA
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag moves the window. The capture is released and a system move
        ' command is sent, so Windows drags the borderless form as if by its caption.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    '********************************************************
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub FrmPedidosHisto_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Zero marks the grid as unfiltered by text; bsFiltro_KeyDown sets it to 1 after a text
        ' search.
        varReporteConsulta = 0
        dtpDesde.Text = Date.Today
        dtpHasta.Text = Date.Today
        CargarDGV()
        LlenaBusqueda()
    End Sub
    Sub CargarDGV()
        ' This first list has no date or text filter. It keeps only the 50 largest order numbers,
        ' so older orders appear only after a date or text query.
        Dim Consulta2 As String = "SELECT TOP 50 IdReg, NoPedido, NoReq, Estatus, Fecha, FechaEnt, Proveedor, EnviarA, Moneda, Total, Obs from Pedidos " &
                                  "ORDER BY NoPedido DESC"
        Dim cn = New SqlConnection(cstring)
        Try
            cn.Open()
            Dim cmd = New SqlCommand()
            cmd.CommandText = Consulta2
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            Dim da = New SqlDataAdapter(cmd)
            Dim ds = New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            ' Column 0 is IdReg, which stays hidden but is still read by AbrirFormDatos through
            ' Cells("IdReg").
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            cn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString())
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Column indices 1 to 10 follow the SELECT order in CargarDGV and LlenaDatos. Adding, removing
    ''' or reordering a selected column needs the same change here, or headers and formats land on
    ''' the wrong data.
    ''' </summary>
    Sub FormatoFilas()
        With DGVDatos
            .Columns(1).HeaderText = "No. Orden C."   'NoPedido
            .Columns(1).Width = 100
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "No. Requisición"   'NoReq
            .Columns(2).Width = 130
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(3).HeaderText = "Estatus"   'Estatus
            .Columns(3).Width = 120

            .Columns(4).HeaderText = "Fecha"   'Fecha
            .Columns(4).Width = 80

            .Columns(5).HeaderText = "Fecha Ent."  'FechaEnt
            .Columns(5).Width = 80


            .Columns(6).HeaderText = "Proveedor"  'Proveedor
            .Columns(6).Width = 350

            .Columns(7).HeaderText = "Comprador"    'EnviarA
            .Columns(7).Width = 280

            .Columns(8).HeaderText = "Móneda"    'Moneda
            .Columns(8).Width = 100
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Total"        'Total
            ' C2 shows Total as currency with two decimals, using the current culture's symbol.
            .Columns(9).DefaultCellStyle.Format = "C2"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).Width = 100

            .Columns(10).HeaderText = "Observaciones"    'Obs
            .Columns(10).Width = 300
        End With
    End Sub
    ''' <summary>
    ''' Fills the criterion combo. bsFiltro_KeyDown compares the displayed Descripcion text, not
    ''' Codigo, so renaming a description here needs the same change there.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim Tabla As DataTable = New DataTable("Tabla") ' Creando una tabla.
        'y agregando dos columnas.
        With Tabla
            .Columns.Add("Codigo")
            .Columns.Add("Descripcion")
        End With
        With Tabla
            Dim Fila1 As DataRow = .NewRow()
            Fila1("Codigo") = "NoPedido"
            Fila1("Descripcion") = "No. Orden C."
            .Rows.Add(Fila1)

            Fila1 = .NewRow()
            Fila1("Codigo") = "NoReq"
            Fila1("Descripcion") = "No. Requisición"
            .Rows.Add(Fila1)

            Fila1 = .NewRow()
            Fila1("Codigo") = "Estatus"
            Fila1("Descripcion") = "Estatus"
            .Rows.Add(Fila1)

            Fila1 = .NewRow()
            Fila1("Codigo") = "Proveedor"
            Fila1("Descripcion") = "Proveedor"
            .Rows.Add(Fila1)

            Fila1 = .NewRow()
            Fila1("Codigo") = "Comprador"
            Fila1("Descripcion") = "Comprador"
            .Rows.Add(Fila1)
        End With

        bsCriterio.ComboBox.DataSource = Tabla
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Single quotes are doubled so the typed text stays inside the quoted LIKE
                ' pattern.
                Dim textoFiltro As String = bsFiltro.Text.Replace("'", "''")
                If bsCriterio.ComboBox.Text = "No. Orden C." Then
                    ' The order-number branch uses Val, so "12a" searches NoPedido = 12 and
                    ' non-numeric text searches 0. Every branch also restricts Fecha to the two
                    ' pickers' dates, formatted yyyy-MM-dd.
                    varCriterioConsulta = " NoPedido = " & Val(bsFiltro.Text) & " AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "No. Requisición" Then
                    varCriterioConsulta = " NoReq Like '%" & textoFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Estatus" Then
                    varCriterioConsulta = " Estatus Like '%" & textoFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Proveedor" Then
                    varCriterioConsulta = " Proveedor like '%" & textoFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                ElseIf bsCriterio.ComboBox.Text = "Comprador" Then
                    ' The Comprador choice searches the EnviarA column, matching the header
                    ' FormatoFilas gives column 7.
                    varCriterioConsulta = " EnviarA like '%" & textoFiltro & "%' AND Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
                End If
                ' If the combo text matches no branch, the previous varCriterioConsulta is reused.
                ' Errors in this handler are swallowed silently, while LlenaDatos shows its own.
                LlenaDatos()
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub LlenaDatos()
        ' The criterion is joined straight to ORDER BY with no space. Every criterion built in
        ' this form ends with a closing quote, which keeps the two apart.
        Dim Consulta As String = "SELECT IdReg, NoPedido, NoReq, Estatus, Fecha, FechaEnt, Proveedor, EnviarA, Moneda, Total, Obs from Pedidos where " & varCriterioConsulta & "ORDER BY NoPedido desc"
        Dim cn = New SqlConnection(cstring)
        Try
            cn.Open()
            Dim cmd = New SqlCommand()
            cmd.CommandText = Consulta
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            Dim da = New SqlDataAdapter(cmd)
            Dim ds = New DataSet
            da.Fill(ds)
            ' Rebinding replaces the whole grid source, so the hidden IdReg column and the
            ' formatting are applied again each time.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVDatos.DataSource = BindingSource1
            DGVDatos.Columns(0).Visible = False
            FormatoFilas()
            cn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString())
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub dtpHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtpHasta.ValueChanged
        ' Any date change discards the text filter and lists every order between the two dates.
        bsFiltro.Text = ""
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

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        varCriterioConsulta = "Fecha BETWEEN '" & dtpDesde.Value.ToString("yyyy-MM-dd") & "' AND '" & dtpHasta.Value.ToString("yyyy-MM-dd") & "'"
        LlenaDatos()
        varReporteConsulta = 0
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report type is set before the report dialog is created and shown, and it is not
        ' reset afterwards.
        varTipoReporte = "ORDENCOMPRA-LIST"

        Dim rep As FrmRepUniHCom = New FrmRepUniHCom
        rep.lblEncabezado.Text = "Reporte: Historial Ordenes de Compra"
        rep.Text = "Reporte: Historial Ordenes de Compra"
        rep.ShowDialog()

    End Sub

    Private Sub DGVDatos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVDatos.CellContentDoubleClick
        AbrirFormDatos()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        AbrirFormDatos()
    End Sub
    ''' <summary>
    ''' Shared by double-click and the edit button. It refuses while frmPedidos reports an unsaved
    ''' order, and does nothing when no row is current.
    ''' </summary>
    Sub AbrirFormDatos()
        'Verificar que no haya una orden de compra en proceso.
        If frmPedidos.save = True Then
            MsgBox("Atención! Hay una Orden de Compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If DGVDatos.CurrentRow Is Nothing Then Exit Sub
        If PassReg = False Then
            VarOpcion = "Orden de Compra"

            ' The access result is read from VarClaveOK after this modal dialog closes. After one
            ' success, PassReg skips the dialog and forces VarClaveOK to True.
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True
            ' An open frmPedidos is closed before the new record number is set, so the form is
            ' shown again and picks up the new NoOCP. Otherwise it is simply shown.
            If CheckForm(frmPedidos) = True Then
                frmPedidos.Close()
                OCPFromHist = True
                ' CurrentRow is checked at the start of this routine, so it is set here.
                NoOCP = DGVDatos.CurrentRow.Cells("IdReg").Value
                frmPedidos.Show()
                ' The main menu button is tinted to show the order form is active.
                FrmMain.BtnOCProv.BackColor = Color.FromArgb(171, 103, 54)
            Else
                OCPFromHist = True
                NoOCP = DGVDatos.CurrentRow.Cells("IdReg").Value
                frmPedidos.Show()
                FrmMain.BtnOCProv.BackColor = Color.FromArgb(171, 103, 54)
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Mensaje del Sistema")
        End If
    End Sub
    Private Sub DGVDatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDatos.CellFormatting
        ' The event fires for every cell, but the row style changes only while the Estatus cell is
        ' formatted. That one cell colors the whole row.
        If DGVDatos.Columns(e.ColumnIndex).Name = "Estatus" Then
            Dim dgv As DataGridView = DirectCast(sender, DataGridView)
            ' Upper-casing makes the match case-insensitive, so "Abierta" and "ABIERTA" give the
            ' same colors. A status not listed below leaves the row's existing colors unchanged.
            Dim EStatus As String = dgv.Rows(e.RowIndex).Cells("Estatus").Value.ToString.ToUpper

            Select Case EStatus
                Case "ABIERTA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "ENVIADO MAIL"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "CANCELADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Red
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
                Case "RECEPCIONADA"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
                Case "RECEPCIONADA PARCIAL"
                    dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Green
                    dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
            End Select
        End If
    End Sub

End Class
