' Shows the history of operation-sequence records from the SecuenciaOpMaster table in a grid and
' lets the user narrow it by part number, description or customer, or list every row. Each query
' builds its own connection from the shared cstring, fills a DataSet and rebinds BindingSource1 to
' the grid, and FormatoFilas then renders the columns. The shared varReporteConsulta records which
' query last filled the grid: 0 for the latest 250, 1 for a filtered search, 3 for all rows.
' Opening a row sends its key values to FrmSecuenciaOp after a password check and closes this
' form.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FrmHistSecuenciaOp

    <DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)
    End Sub

    ''' <summary>
    ''' The form is dragged by its custom title panel: on a left-button move, mouse capture is
    ''' released and a WM_SYSCOMMAND move request is sent so Windows moves the window as if its
    ''' caption were dragged.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Same drag behaviour as the title panel, so clicking on the company label also moves the
    ''' window.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmHistSecuenciaOp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The mode is reset before the first load so it matches the top-250 query CargarDGV runs.
        varReporteConsulta = 0
        CargarDGV()
        LlenaBusqueda()
    End Sub

    Sub CargarDGV()

        Dim mySQLstring As String
        ' Only the 250 highest ids are loaded at start, newest first; the search methods below
        ' have no such limit.
        mySQLstring = "SELECT top 250 * from SecuenciaOpMaster order by id desc"

        Dim StringConn As String = cstring
        Dim cn As New SqlConnection(StringConn)
        Dim da As SqlDataAdapter
        Dim dt As DataSet

        Try
            cn.Open()

            Dim cm As SqlCommand
            cm = New SqlCommand
            cm.CommandText = mySQLstring
            cm.CommandType = CommandType.Text
            cm.Connection = cn
            da = New SqlDataAdapter(cm)
            dt = New DataSet
            da.Fill(dt)
            ' The grid binds through BindingSource1 to the table's DefaultView; unlike the search
            ' methods, BindingNavigator1 is not reassigned here.
            BindingSource1.DataSource = dt.Tables(0).DefaultView
            DGV.DataSource = BindingSource1
            ' Formatting must follow binding, because the columns exist only once DataSource is
            ' set.
            FormatoFilas()
            cn.Close()
            cm = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this depends on SELECT * returning Id first and at
    ''' least nine columns in this order; with fewer, indexing throws and the caller's Catch shows
    ''' the error.
    ''' </summary>
    Sub FormatoFilas()
        With DGV
            .Columns(0).HeaderText = "Id"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "No. Reg."
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).HeaderText = "Capturo"
            .Columns(2).Width = 150
            .Columns(3).HeaderText = "Fecha"
            .Columns(3).Width = 120
            .Columns(4).HeaderText = "Fecha Modif."
            .Columns(4).Width = 120
            .Columns(5).HeaderText = "No. Parte"
            .Columns(5).Width = 120
            .Columns(6).HeaderText = "Descripcion"
            .Columns(6).Width = 250
            .Columns(7).HeaderText = "Cliente"
            .Columns(7).Width = 250
            .Columns(8).HeaderText = "No. Opers."
            .Columns(8).Width = 80
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Sub

    ''' <summary>
    ''' The dropdown's values feed the search: the last entry lists every row, and the other three
    ''' pick the column to search when Enter is pressed in bsFiltro.
    ''' </summary>
    Sub LlenaBusqueda()
        Dim dt As New DataTable("Tabla")
        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        Dim newRow As DataRow = dt.NewRow()
        newRow("Codigo") = "NoParte"
        newRow("Descripcion") = "No Parte"
        dt.Rows.Add(newRow)

        newRow = dt.NewRow()
        newRow("Codigo") = "Descripcion"
        newRow("Descripcion") = "Descripción"
        dt.Rows.Add(newRow)

        newRow = dt.NewRow()
        newRow("Codigo") = "Cliente"
        newRow("Descripcion") = "Cliente"
        dt.Rows.Add(newRow)

        newRow = dt.NewRow()
        newRow("Codigo") = "TODOS"
        newRow("Descripcion") = "TODOS *.*"
        dt.Rows.Add(newRow)

        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub

    Private Sub bsCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles bsCriterio.KeyDown
        ' Enter clears the old filter text; only the list-all choice runs a query here, while the
        ' other criteria wait for text and Enter in bsFiltro.
        If e.KeyCode = Keys.Enter Then
            bsFiltro.Text = ""
            If bsCriterio.ComboBox.Text = "TODOS *.*" Then
                LlenaDatosTodos()
                varReporteConsulta = 3
            End If
        End If
    End Sub

    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown

        ' Exceptions here are dropped without a message; LlenaDatos shows its own errors.
        Try
            If e.KeyCode = Keys.Enter Then
                ' Single quotes are doubled so the text stays inside the SQL literal, e.g. O'Brien
                ' under Cliente gives Cliente like '%O''Brien%'.
                Dim filtro As String = Replace(bsFiltro.Text, "'", "''")
                ' Matching is on the display text from LlenaBusqueda, not on Codigo. If no branch
                ' matches, no search is run.
                If bsCriterio.ComboBox.Text = "No Parte" Then
                    varCriterioConsulta = "NoParte like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = "Descripcion like '%" & filtro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Cliente" Then
                    varCriterioConsulta = "Cliente like '%" & filtro & "%'"
                Else
                    Exit Sub
                End If
                LlenaDatos()
                ' Set only after the query has run, so a non-matching criterion leaves the
                ' previous mode in place.
                varReporteConsulta = 1
            End If
        Catch ex As Exception

        End Try

    End Sub

    Sub LlenaDatos()

        Dim mySQLstring As String
        ' The WHERE text comes from the shared varCriterioConsulta, so bsFiltro_KeyDown must set
        ' it before this runs.
        mySQLstring = "SELECT * from SecuenciaOpMaster where " & varCriterioConsulta & " ORDER BY ID DESC"

        Dim StringConn As String = cstring
        Dim cn As New SqlConnection(StringConn)
        Dim da As SqlDataAdapter
        Dim dt As DataSet

        Try
            cn.Open()

            Dim cm As SqlCommand
            cm = New SqlCommand
            cm.CommandText = mySQLstring
            cm.CommandType = CommandType.Text
            cm.Connection = cn
            da = New SqlDataAdapter(cm)
            dt = New DataSet
            da.Fill(dt)
            BindingSource1.DataSource = dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            cn.Close()
            cm = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            ' The Finally closes the connection even when Fill or formatting throws; closing an
            ' already closed connection does nothing.
            cn.Close()
        End Try

    End Sub

    Sub LlenaDatosTodos()

        Dim mySQLstring As String
        ' No WHERE and no TOP, so this loads the whole table, newest id first.
        mySQLstring = "SELECT * from SecuenciaOpMaster ORDER BY ID DESC"

        Dim StringConn As String = cstring
        Dim cn As New SqlConnection(StringConn)
        Dim da As SqlDataAdapter
        Dim dt As DataSet

        Try
            cn.Open()

            Dim cm As SqlCommand
            cm = New SqlCommand
            cm.CommandText = mySQLstring
            cm.CommandType = CommandType.Text
            cm.Connection = cn
            da = New SqlDataAdapter(cm)
            dt = New DataSet
            da.Fill(dt)
            BindingSource1.DataSource = dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGV.DataSource = BindingSource1
            FormatoFilas()
            cn.Close()
            cm = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        ' Clearing the filter and reloading returns the grid to its start-up state of the latest
        ' 250 rows.
        bsFiltro.Text = ""
        CargarDGV()
        varReporteConsulta = 0
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CargaRegistro()

    End Sub

    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        CargaRegistro()
    End Sub

    ''' <summary>
    ''' Stays True once a password check succeeds, letting later calls on this form instance skip
    ''' frmAcceso.
    ''' </summary>
    Dim PassReg As Boolean

    Sub CargaRegistro()

        ' With no current row, for example an empty result, nothing is opened and no password is
        ' asked.
        If DGV.CurrentRow Is Nothing Then Exit Sub

        If PassReg = False Then
            ' VarOpcion names the protected action before frmAcceso is shown; the result is read
            ' back from the shared VarClaveOK.
            VarOpcion = "Edición Secuencia de Operaciones"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            ' Cells are read by column name, not position, so NoParte, Id and NoReg must exist in
            ' the bound table; this form closes only after FrmSecuenciaOp has received them.
            FrmSecuenciaOp.CargarHistorial(CStr(DGV.CurrentRow.Cells("NoParte").Value), CStr(DGV.CurrentRow.Cells("Id").Value), CStr(DGV.CurrentRow.Cells("NoReg").Value))
            Me.Close()
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report type goes into a shared value set before the report form is created and shown
        ' modally.
        varTipoReporte = "SECUENCIAOPLIST"
        Dim frmReporte As New frmRepUniVMan
        frmReporte.lblEncabezado.Text = "Reporte: Historial Secuencia de Operaciones"
        frmReporte.Text = "Reporte: Historial Secuencia de Operaciones"
        frmReporte.ShowDialog()
    End Sub

End Class
