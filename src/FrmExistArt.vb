' Shows article stock rows from the VWExistArt view in a grid and lets the user narrow them by
' type, code or description, or list every row. On load, CargarDGV fills the grid and
' LlenaBusqueda fills the criterion combo. Pressing Enter in the filter box builds a LIKE clause
' in GlobalVariables.varCriterioConsulta, and LlenaDatos runs it. All three loaders rebind the
' same BindingSource1 and record in varReporteConsulta which query last filled the grid, before
' the print button opens the report form.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FrmExistArt
    <DllImport("user32.Dll")> Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll")> Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)
    End Sub
    ''' <summary>
    ''' Dragging the header label or the title panel moves the form: after capture is released,
    ''' WM_SYSCOMMAND with the move command plus caption hit-test is posted to the form's own
    ''' handle.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub FrmExistArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is loaded before the search list is filled; its print starts from the same list.
        varReporteConsulta = 0
        CargarDGV()
        LlenaBusqueda()
        LimpiarCampos(Me)
    End Sub
    Public Sub CargarDGV()
        ' Only the first 100 rows in descending Tipo order are loaded; the full list comes from
        ' LlenaDatosTODOS.
        Dim consulta As String = "SELECT top 100 * from VWExistArt order by Tipo DESC"
        Dim conn As New SqlConnection(GlobalVariables.cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandText = consulta
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            ' The grid, the navigator and the loaders share BindingSource1, so later loaders only
            ' swap its DataSource to refresh the grid.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1
            ' Columns are looked up by name, so the view must expose Maximo, Minimo and
            ' Existencia; a missing name gives Nothing and the resulting exception is shown by the
            ' MsgBox below.
            DGVLista.Columns("Maximo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("Minimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' F2 shows two decimals, so a stock of 12.5 appears as 12.50.
            DGVLista.Columns("Existencia").DefaultCellStyle.Format = "F2"

            FormatoFilas()
            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are addressed by position, so the view must return at least nine columns in this
    ''' order: id, type, code, description, category, unit, max, min, stock.
    ''' </summary>
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "Id. REG." : .Columns(0).Width = 70 : .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderText = "TIPO"
            .Columns(2).HeaderText = "CODIGO" : .Columns(2).Width = 80
            .Columns(3).HeaderText = "DESCRIPCION" : .Columns(3).Width = 400
            .Columns(4).HeaderText = "CATEGORIA" : .Columns(4).Width = 120
            .Columns(5).HeaderText = "UDM" : .Columns(5).Width = 70
            .Columns(6).HeaderText = "MAXIMO" : .Columns(6).Width = 70
            .Columns(7).HeaderText = "MINIMO" : .Columns(7).Width = 70
            .Columns(8).HeaderText = "EXISTENCIA" : .Columns(8).Width = 80

        End With
    End Sub
    Sub LlenaBusqueda()
        Dim tabla As New DataTable("Tabla")
        tabla.Columns.Add("Codigo") : tabla.Columns.Add("Descripcion")
        Dim row As DataRow = tabla.NewRow()
        row("Codigo") = "TipoProd" : row("Descripcion") = "Tipo de Articulo"
        tabla.Rows.Add(row)
        row = tabla.NewRow()
        row("Codigo") = "Codigo" : row("Descripcion") = "Código Prod."
        tabla.Rows.Add(row)
        row = tabla.NewRow()
        row("Codigo") = "Descripcion" : row("Descripcion") = "Descripción"
        tabla.Rows.Add(row)
        row = tabla.NewRow()
        row("Codigo") = "TODOS" : row("Descripcion") = "TODOS *.*"
        tabla.Rows.Add(row)
        ' The DataSource is set before ValueMember and DisplayMember; the combo shows the
        ' Descripcion texts, which are the strings bsFiltro_KeyDown compares.
        bsCriterio.ComboBox.DataSource = tabla
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles bsCriterio.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            bsFiltro.Text = ""
            If (bsCriterio.ComboBox.Text = "TODOS *.*") Then
                LlenaDatosTODOS()
                GlobalVariables.varReporteConsulta = 2 'Imprimir con listado completo
            End If
        End If
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then
                ' Single quotes are doubled so the text stays inside the SQL literal, e.g. O'Neil
                ' becomes O''Neil.
                Dim filtro As String = bsFiltro.Text.Replace("'", "''")
                ' These branches compare the displayed text, not ValueMember, so they must match
                ' the Descripcion strings in LlenaBusqueda exactly. If none matches, no search is
                ' run.
                If (bsCriterio.ComboBox.Text = "Tipo de Articulo") Then
                    ' With filtro "tor" this stores " Tipo like '%tor%'", which matches any type
                    ' containing tor.
                    GlobalVariables.varCriterioConsulta = " Tipo like '%" + filtro + "%'" 'SE AGREGAN PORCENTAJES PARA CONSULTAR LOS PARECIDOS
                ElseIf (bsCriterio.ComboBox.Text = "Código Prod.") Then
                    GlobalVariables.varCriterioConsulta = " Codigo like '%" + filtro + "%'"
                ElseIf (bsCriterio.ComboBox.Text = "Descripción") Then
                    GlobalVariables.varCriterioConsulta = " Descripcion like '%" + filtro + "%'"
                Else
                    Exit Sub
                End If
                LlenaDatos()
                GlobalVariables.varReporteConsulta = 1 'Con filtros, útil para Imprimir en reporte
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub LlenaDatos()
        ' The stored criterion is appended after WHERE as it stands; with no ORDER BY the row
        ' order is whatever the server returns.
        Dim consulta As String = "SELECT * from VWExistArt where " & GlobalVariables.varCriterioConsulta
        Dim conn As New SqlConnection(GlobalVariables.cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandText = consulta
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1
            FormatoFilas()
            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub
    Sub LlenaDatosTODOS()
        ' Unlike CargarDGV there is no TOP limit, and rows come in descending id order.
        Dim consulta As String = "SELECT * from VWExistArt order by id desc"
        Dim conn As New SqlConnection(GlobalVariables.cstring)
        Try
            conn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandText = consulta
            cmd.CommandType = CommandType.Text
            cmd.Connection = conn
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            ' Column 1 holds the type, which FormatoFilas leaves visible; this list hides it.
            DGVLista.Columns(1).Visible = False
            FormatoFilas()
            conn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        ' The grid is reloaded first and then the flag is reset to 0, matching the top-100 load it
        ' now shows.
        CargarDGV()
        GlobalVariables.varReporteConsulta = 0
    End Sub
    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        ' The report type is set in the global before the report form is created; ShowDialog keeps
        ' this form waiting until the report closes.
        GlobalVariables.varTipoReporte = "EXISTENCIA-ART"
        Dim FrmR As New FrmRptListaV
        FrmR.lblEncabezado.Text = "Reporte: EXISTENCIA - ARTICULOS"
        FrmR.Text = "Reporte: EXISTENCIA - ARTICULOS"
        FrmR.ShowDialog()
    End Sub

End Class
