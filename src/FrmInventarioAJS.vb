' Inventory browser form that lists articles from the Articulos table in a grid, filters them by a
' chosen field, opens two report dialogs and starts positive or negative stock adjustments. Each
' load path opens its own connection, fills a DataSet, rebinds the grid through BindingSource1 and
' then applies the same alignment, currency and column layout. The shared value varReporteConsulta
' records which query last filled the grid: 0 for the first 250 rows, 1 for a filtered query and 2
' for all rows. A successful access check is remembered in PassRegAjuste, so later adjustments in
' the same form instance skip the password dialog.
Imports System.Runtime.InteropServices

Public Class FrmInventarioAJS

    ''' <summary>
    ''' Set to True after the first adjustment click that passes the access check. It stays True
    ''' until the form is disposed, so frmAcceso is shown at most until a check succeeds.
    ''' </summary>
    Private PassRegAjuste As Boolean

    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCerrar.Click
        Dispose()
        Me.Close()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Holding the left button on the title panel starts a move of the whole borderless form. The
    ''' code releases mouse capture and then sends the window a system-command message that tells
    ''' Windows to drag it as if its caption were held.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' The company label covers part of the title bar, so it repeats the same drag logic to keep
    ''' that area draggable too.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub frmExistenciasMed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        varReporteConsulta = 0

        CargarDGV()
        LlenaBusqueda()
    End Sub

    Sub CargarDGV()
        ' TOP 250 limits the first load to the first 250 rows in Tipo, Codigo order. Both button
        ' handlers that reload the list use this same capped query.
        Dim varSQL As String = "SELECT Top 250 Id, Tipo, Categoria, Codigo, CodigoBar, Descripcion, UdmVta, ExistenciaVTA, PrecioV FROM Articulos order by Tipo, Codigo"

        'Variables de Consulta
        Dim cn As New SqlClient.SqlConnection(cstring)
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            'Conexión y Consulta
            cn.Open()
            cmd = New SqlClient.SqlCommand
            With cmd
                .CommandText = varSQL
                .CommandType = CommandType.Text
                .Connection = cn
            End With
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(ds)

            ' Clearing the grid's source before binding the new view makes the grid rebuild its
            ' columns from the new result. Without this, the column lookups by name below could
            ' not rely on a fresh column set.
            DGVLista.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView

            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1

            'I_Cambios 13-07-2023

            DGVLista.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' C2 formats the price with the current culture's currency symbol and two decimals.
            ' For example, 12.5 is shown as $12.50 under a dollar culture.
            DGVLista.Columns("PrecioV").DefaultCellStyle.Format = ("C2")
            'F_Cambios 13-07-2023

            'Formato de las filas
            FormatoFilas()
            cn.Close()
            cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            ' Runs even when Open or Fill throws, so the connection is not left open after the
            ' error message is shown.
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the grid is bound, because the columns are generated from the query result.
    ''' Widths are set by column name, but headers are set by position, so the SELECT column order
    ''' (Id first, PrecioV ninth) has to stay as it is.
    ''' </summary>
    Sub FormatoFilas()
        'Formato columnas
        DGVLista.Columns("Id").Width = 80
        DGVLista.Columns("Tipo").Width = 135
        DGVLista.Columns("Categoria").Width = 135
        DGVLista.Columns("Codigo").Width = 70
        DGVLista.Columns("CodigoBar").Width = 100
        DGVLista.Columns("Descripcion").Width = 350
        DGVLista.Columns("UdmVta").Width = 80
        DGVLista.Columns("ExistenciaVTA").Width = 80
        DGVLista.Columns("PrecioV").Width = 100

        With DGVLista
            .Columns(0).HeaderText = "Id. Reg"
            .Columns(1).HeaderText = "Tipo"
            .Columns(2).HeaderText = "Categoría"
            .Columns(3).HeaderText = "Código"
            .Columns(4).HeaderText = "Código Bar."
            .Columns(5).HeaderText = "Descripción"
            .Columns(6).HeaderText = "UdM Vta."
            .Columns(7).HeaderText = "Exist. Vta."
            .Columns(8).HeaderText = "Precio Vta."

        End With
    End Sub

    ''' <summary>
    ''' Builds the in-memory list of search fields for the criterion combo. The handlers compare the
    ''' combo's displayed text (Descripcion), not its Codigo value, so renaming a Descripcion here
    ''' also requires changing the matching string in bsFiltro_KeyDown and bsCriterio_KeyDown.
    ''' </summary>
    Sub LlenaBusqueda()

        'Variables para la busqueda
        Dim dt As New DataTable("Tabla")
        Dim dr As DataRow

        dt.Columns.Add("Codigo")
        dt.Columns.Add("Descripcion")

        dr = dt.NewRow

        dr("Codigo") = "Tipo"
        dr("Descripcion") = "Tipo"

        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Cat"
        dr("Descripcion") = "Categoría"

        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Codigo"
        dr("Descripcion") = "Código"

        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "CodigoBar"
        dr("Descripcion") = "Código barras"

        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "Desc"
        dr("Descripcion") = "Descripción"

        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Codigo") = "TODOS"
        dr("Descripcion") = "TODOS *.*"

        dt.Rows.Add(dr)

        bsCriterio.ComboBox.DataSource = dt
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"

    End Sub

    Private Sub bsCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles bsCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then

            bsFiltro.Text = ""

            If bsCriterio.ComboBox.Text = "TODOS *.*" Then

                LlenaDatosTODOS()

                varReporteConsulta = 2

                Return
            End If

        End If

    End Sub

    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        If e.KeyCode = Keys.Enter Then

            Try

                ' Doubling single quotes keeps a quote typed by the user inside the SQL string
                ' literal. For example, O'Brien becomes O''Brien.
                Dim varFiltro As String = bsFiltro.Text.Replace("'", "''")

                ' Each branch builds a LIKE '%text%' condition on one column, so a match can occur
                ' anywhere in the value. If the combo text matches no branch, varCriterioConsulta
                ' keeps its previous value and LlenaDatos runs with that older condition.
                If bsCriterio.ComboBox.Text = "Tipo" Then
                    varCriterioConsulta = " Tipo Like '%" & varFiltro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Categoría" Then
                    varCriterioConsulta = " Categoria like '%" & varFiltro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Código" Then
                    varCriterioConsulta = " Codigo like '%" & varFiltro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Código barras" Then
                    varCriterioConsulta = " CodigoBar like '%" & varFiltro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Descripción" Then
                    varCriterioConsulta = " Descripcion like '%" & varFiltro & "%'"
                ElseIf bsCriterio.ComboBox.Text = "TODOS *.*" Then
                    LlenaDatosTODOS()
                    varReporteConsulta = 2
                    Return
                End If

                ' LlenaDatos shows its own error message, so the empty Catch below only covers
                ' failures in this handler's own statements.
                LlenaDatos()

                varReporteConsulta = 1

            Catch ex As Exception
            End Try

        End If
    End Sub
    Sub LlenaDatos()
        ' The WHERE clause comes entirely from varCriterioConsulta, so a criterion must be set
        ' before this method is called.
        Dim varSQL As String = "SELECT Id, Tipo, Categoria, Codigo, CodigoBar, Descripcion, UdmVta, ExistenciaVTA, PrecioV FROM Articulos " & " where " & varCriterioConsulta & "order by Tipo, Codigo"

        'Variables de Consulta
        Dim cn As New SqlClient.SqlConnection(cstring)
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            'Conexión y Consulta
            cn.Open()
            cmd = New SqlClient.SqlCommand
            With cmd
                .CommandText = varSQL
                .CommandType = CommandType.Text
                .Connection = cn
            End With
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(ds)

            DGVLista.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView

            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1

            'I_Cambios 13-07-2023

            DGVLista.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DGVLista.Columns("PrecioV").DefaultCellStyle.Format = ("C2")
            'F_Cambios 13-07-2023

            'Formato de las filas
            FormatoFilas()
            cn.Close()
            cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cn.Close()
        End Try


    End Sub

    Sub LlenaDatosTODOS()
        Dim varSQL As String = "SELECT Id, Tipo, Categoria, Codigo, CodigoBar, Descripcion, UdmVta, ExistenciaVTA, PrecioV FROM Articulos order by Tipo, Codigo"

        'Variables de Consulta
        Dim cn As New SqlClient.SqlConnection(cstring)
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet

        Try
            'Conexión y Consulta
            cn.Open()
            cmd = New SqlClient.SqlCommand
            With cmd
                .CommandText = varSQL
                .CommandType = CommandType.Text
                .Connection = cn
            End With
            da = New SqlClient.SqlDataAdapter(cmd)
            da.Fill(ds)

            DGVLista.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView

            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1

            'I_Cambios 13-07-2023

            DGVLista.Columns("ExistenciaVTA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVLista.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DGVLista.Columns("PrecioV").DefaultCellStyle.Format = ("C2")
            'F_Cambios 13-07-2023

            'Formato de las filas
            FormatoFilas()
            cn.Close()
            cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears the filter and goes back to the capped first-250 list. It also resets the recorded
    ''' query kind to 0.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        CargarDGV()

        varReporteConsulta = 0
    End Sub

    ''' <summary>
    ''' varTipoReporte is assigned before the report form is created and shown modally. That lets
    ''' the report form pick the article-report layout while it is opening.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        'Asignamos el tipo de reporte
        varTipoReporte = "GRAL. ARTICULOS"

        'Ejecutamos el reporte 
        Dim f2 As New FrmRepUniVCom
        f2.lblEncabezado.Text = "Reporte: " & "General de Articulos - Existencias"
        f2.Text = "Reporte: " & "General de Articulos - Existencias"

        f2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as btnImprimir_Click, but it selects the inventory-sheet report type.
    ''' </summary>
    Private Sub btnHojaInv_Click(sender As Object, e As EventArgs) Handles btnHojaInv.Click
        'Asignamos el tipo de reporte
        varTipoReporte = "HOJA-INVENTA"

        'Ejecutamos el reporte 
        Dim f2 As New FrmRepUniVCom
        f2.lblEncabezado.Text = "Reporte: " & "Hoja para Inventario"
        f2.Text = "Reporte: " & "Hoja para Inventario"

        f2.ShowDialog()
    End Sub

    Private Sub BtnAjustePos_Click(sender As Object, e As EventArgs) Handles BtnAjustePos.Click

        'Validacion para Ajuste de Inventario
        If PassRegAjuste = False Then
            VarOpcion = "Ajustes de Inventario"

            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            ' The pass is remembered before the row check. If no row is selected, a later click
            ' still skips the password.
            PassRegAjuste = True

            VarOrigenAjuste = "Inventario"
            ' The plus sign marks this as an increase. BtnAjusteNeg_Click uses the minus sign, and
            ' FrmAjustesProd receives the direction through this shared value together with
            ' VarOrigenAjuste.
            TipoAjuste = "PRODUCTOS+"

            If DGVLista.CurrentRow Is Nothing Then Return
            ' Passes the selected article's Codigo cell to the adjustment dialog through the
            ' shared VarCodigo.
            VarCodigo = CStr(DGVLista.CurrentRow.Cells("Codigo").Value)

            ' On OK, the grid is reloaded with the capped default query so the new stock is shown.
            ' Any other result only shows a notice.
            If FrmAjustesProd.ShowDialog() = DialogResult.OK Then
                'Actualizamos la Lista
                CargarDGV()
            Else
                MsgBox("Aviso!, Ningún ajuste realizado.", MsgBoxStyle.Information, "Mensaje del Sistema.")
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtnAjustePos_Click step by step. The only difference is TipoAjuste, which is set to
    ''' PRODUCTOS- for a decrease.
    ''' </summary>
    Private Sub BtnAjusteNeg_Click(sender As Object, e As EventArgs) Handles BtnAjusteNeg.Click


        'Validacion para Ajuste de Inventario
        If PassRegAjuste = False Then
            VarOpcion = "Ajustes de Inventario"

            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassRegAjuste = True

            VarOrigenAjuste = "Inventario"
            TipoAjuste = "PRODUCTOS-"

            ' Returns without a message when the grid has no current row. PassRegAjuste has
            ' already been set by this point.
            If DGVLista.CurrentRow Is Nothing Then Return
            VarCodigo = CStr(DGVLista.CurrentRow.Cells("Codigo").Value)

            If FrmAjustesProd.ShowDialog() = DialogResult.OK Then
                'Actualizamos la Lista
                CargarDGV()
            Else
                MsgBox("Aviso!, Ningún ajuste realizado.", MsgBoxStyle.Information, "Mensaje del Sistema.")
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If

    End Sub
End Class
