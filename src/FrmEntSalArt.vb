' Builds an inventory movements view for one article over a date range, with entries and exits
' shown side by side. Pressing Enter in the Codigo or Descripcion box builds two WHERE filters
' from the date pickers and the typed text. CrearRegs then empties the DetalleEnt and DetalleSal
' tables and refills them row by row from receptions, positive adjustments, exits and negative
' adjustments through InsertarDetalle. After that, CargaDGV rebinds both grids to those tables and
' Totalizar sums them. The order matters: if CrearRegs fails, ErrorCrearRegs stops the reload, and
' printing reads the totals labels that Totalizar leaves behind.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Public Class FrmEntSalArt
    ''' <summary>
    ''' Filter fragment for the entry sources. Codigo_KeyDown or Descripcion_KeyDown sets it before
    ''' CrearRegs uses it. It filters on a column named fecha, and CrearRegs also applies it to both
    ''' AjustesInv queries.
    ''' </summary>
    Dim CadenaBusquedaEnt As String = ""
    ''' <summary>
    ''' Same filter as CadenaBusquedaEnt, but it compares against fechasal, the date column of
    ''' SalidasDet.
    ''' </summary>
    Dim CadenaBusquedaSal As String = ""

    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    ''' <summary>
    ''' A left-button drag on the title panel calls ReleaseCapture and then SendMessage on the
    ''' form's own handle. Any other button exits at once.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' Same drag handling as the title panel, so grabbing the company label also works.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Dispose()
        Me.Close()
        CerrarFormulario()

    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub frmCoDetESArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Emptying both staging tables on open means the grids first bind with their columns but
        ' no leftover rows from an earlier search.
        QryInsUpDel("truncate table DetalleEnt")
        QryInsUpDel("truncate table DetalleSal")
        dtpDesde.Format = DateTimePickerFormat.Custom
        ' A single-space custom format makes the picker display blank. Its Value is still set, and
        ' the search handlers read that Value.
        dtpDesde.CustomFormat = " "
        dtpHasta.Format = DateTimePickerFormat.Custom
        dtpHasta.CustomFormat = " "
        LlenarComboCriterio(Codigo, "Articulos", "Codigo", "Tipo <> 'COMBO'", "Codigo")
        LlenarComboCriterio(Descripcion, "Articulos", "Descripcion", "Tipo <> 'COMBO'", "Descripcion")
        ' Clears the box right after LlenarComboCriterio fills it, so no article looks selected at
        ' start.
        Descripcion.Text = ""

        CargaDGV()
    End Sub
    ''' <summary>
    ''' A left click shows the picker in short format and resets it to today. A right click blanks
    ''' the display again, and the Value is left unchanged.
    ''' </summary>
    Private Sub dtpDesde_MouseDown(sender As Object, e As MouseEventArgs) Handles dtpDesde.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                dtpDesde.Format = DateTimePickerFormat.Short
                dtpDesde.Value = Date.Today
            Case Windows.Forms.MouseButtons.Right
                dtpDesde.Format = DateTimePickerFormat.Custom
                dtpDesde.CustomFormat = " "
        End Select
    End Sub
    Private Sub dtpHasta_MouseDown(sender As Object, e As MouseEventArgs) Handles dtpHasta.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                dtpHasta.Format = DateTimePickerFormat.Short
                dtpHasta.Value = Date.Today
            Case Windows.Forms.MouseButtons.Right
                dtpHasta.Format = DateTimePickerFormat.Custom
                dtpHasta.CustomFormat = " "
        End Select
    End Sub
    ''' <summary>
    ''' Binds DGVEntradas to DetalleEnt, newest NoRecep first, and DGVSalidas to DetalleSal, newest
    ''' Nosalida first. Each grid gets its own connection and Try, so a failure in one is reported
    ''' in a message box and the other still loads. Each grid gets a fresh DataSet on every call,
    ''' wrapped in a BindingSource that feeds both the grid and its navigator.
    ''' </summary>
    Sub CargaDGV()
        Dim SQL As String
        SQL = "SELECT * from DetalleEnt order by NoRecep desc"
        Dim cn = New SqlConnection(GlobalVariables.cstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand()
            With cmd
                .CommandText = SQL
                .CommandType = CommandType.Text
                .Connection = cn
            End With
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            '&&&&&&&& Binding Navegator &&&&&&&&&
            BindingNavigator1.BindingSource = BindingSource1
            DGVEntradas.DataSource = BindingSource1
            ' Column 0 of each staging table is hidden. The visible columns are then styled by
            ' name, and Precio and Importe use the currency format C2.
            DGVEntradas.Columns(0).Visible = False
            DGVEntradas.Columns("NoRecep").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVEntradas.Columns("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVEntradas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVEntradas.Columns("Precio").DefaultCellStyle.Format = "C2"
            DGVEntradas.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVEntradas.Columns("Importe").DefaultCellStyle.Format = "C2"
            DGVEntradas.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cn.Dispose()
        End Try
        SQL = "SELECT * from DetalleSal order by Nosalida desc"
        cn = New SqlConnection(GlobalVariables.cstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand()
            With cmd
                .CommandText = SQL
                .CommandType = CommandType.Text
                .Connection = cn
            End With
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource2.DataSource = ds.Tables(0).DefaultView
            '&&&&&&&& Binding Navegator &&&&&&&&&
            BindingNavigator2.BindingSource = BindingSource2
            DGVSalidas.DataSource = BindingSource2
            DGVSalidas.Columns(0).Visible = False
            DGVSalidas.Columns("NoSalida").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVSalidas.Columns("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVSalidas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVSalidas.Columns("Precio").DefaultCellStyle.Format = "C2"
            DGVSalidas.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVSalidas.Columns("Importe").DefaultCellStyle.Format = "C2"
            DGVSalidas.Columns("Importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' FormatoFilas works on both grids, so it runs only after DGVSalidas is bound. Any
            ' exception it throws lands in this block's Catch.
            FormatoFilas()
            cn.Close()
            SQL = ""
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Widths are set by column name, but header texts are set by position 1 to 9. Changing the
    ''' column order of DetalleEnt or DetalleSal therefore mislabels the headers without raising any
    ''' error.
    ''' </summary>
    Sub FormatoFilas()
        With DGVEntradas
            .Columns("NoRecep").Width = 90
            .Columns("TipoReg").Width = 90
            .Columns("Fecha").Width = 90
            .Columns("Codigo").Width = 75
            .Columns("Descripcion").Width = 360
            .Columns("Udm").Width = 90
            .Columns("Cantidad").Width = 55
            .Columns("Precio").Width = 75
            .Columns("Importe").Width = 75

            .Columns(1).HeaderText = "NO. RECEP."
            .Columns(2).HeaderText = "TIPO REG."
            .Columns(3).HeaderText = "FECHA"
            .Columns(4).HeaderText = "CODIGO"
            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(6).HeaderText = "UDM. VTA."
            .Columns(7).HeaderText = "CANT."
            .Columns(8).HeaderText = "PRECIO"
            .Columns(9).HeaderText = "TOTAL"
        End With
        With DGVSalidas
            .Columns("NoSalida").Width = 90
            .Columns("TipoReg").Width = 90
            .Columns("Fecha").Width = 90
            .Columns("Codigo").Width = 75
            .Columns("Descripcion").Width = 360
            .Columns("Udm").Width = 90
            .Columns("Cantidad").Width = 55
            .Columns("Precio").Width = 75
            .Columns("Importe").Width = 75

            .Columns(1).HeaderText = "NO. SALIDA."
            .Columns(2).HeaderText = "TIPO REG."
            .Columns(3).HeaderText = "FECHA"
            .Columns(4).HeaderText = "CODIGO"
            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(6).HeaderText = "UDM. VTA."
            .Columns(7).HeaderText = "CANT."
            .Columns(8).HeaderText = "PRECIO"
            .Columns(9).HeaderText = "TOTAL"
        End With
    End Sub
    'MOSTRAR REGS SEGUN SELECCION
    Private Sub Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Codigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Empty input does nothing. In that case the filters, the staging tables and the grids
            ' all stay as they were.
            If (Me.Codigo.Text Is Nothing) Or IsDBNull(Me.Codigo.Text) Or (Me.Codigo.Text = "") Then
            Else
                Dim fechaDes As String
                ' The yyyy/MM/dd text is placed in quotes inside the filter. The range is
                ' inclusive on both ends, from dtpDesde through dtpHasta.
                fechaDes = Me.dtpDesde.Value.Date.ToString("yyyy/MM/dd")
                Dim fechaHas As String
                fechaHas = Me.dtpHasta.Value.Date.ToString("yyyy/MM/dd")

                ' Doubling single quotes keeps the typed text inside its SQL literal; for example,
                ' O'Neil becomes O''Neil. The LIKE with a leading and trailing % matches the text
                ' anywhere in Codigo.
                CadenaBusquedaEnt = "fecha >= '" & fechaDes & "' and fecha <= '" & fechaHas & "' and Codigo like '%" & Codigo.Text.Replace("'", "''") & "%'"
                CadenaBusquedaSal = "fechasal >= '" & fechaDes & "' and fechasal <= '" & fechaHas & "' and Codigo like '%" & Codigo.Text.Replace("'", "''") & "%'"
                ' Fills Descripcion from the article whose Codigo exactly equals the typed text.
                ' The filters above still use the partial LIKE match.
                Descripcion.Text = DLookup("descripcion", "Articulos", "Codigo='" & Codigo.Text.Replace("'", "''") & "'")
                CrearRegs()
                ' Skips the reload and the success message when CrearRegs reported an error. The
                ' grids then keep their previous binding.
                If ErrorCrearRegs Then Exit Sub
                CargaDGV()
                Totalizar()
                MsgBox("Atención!, Busqueda realizada con exito", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub
    Private Sub Descripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles Descripcion.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Me.Descripcion.Text Is Nothing) Or IsDBNull(Me.Descripcion.Text) Or (Me.Descripcion.Text = "") Then
            Else
                Dim fechaDes As String
                fechaDes = Me.dtpDesde.Value.Date.ToString("yyyy/MM/dd")
                Dim fechaHas As String
                fechaHas = Me.dtpHasta.Value.Date.ToString("yyyy/MM/dd")

                ' Same as the Codigo search, but it matches the typed text anywhere in
                ' Descripcion, and the exact-match lookup fills Codigo instead.
                CadenaBusquedaEnt = "fecha >= '" & fechaDes & "' and fecha <= '" & fechaHas & "' and Descripcion like '%" & Descripcion.Text.Replace("'", "''") & "%'"
                CadenaBusquedaSal = "fechasal >= '" & fechaDes & "' and fechasal <= '" & fechaHas & "' and Descripcion like '%" & Descripcion.Text.Replace("'", "''") & "%'"
                Codigo.Text = DLookup("codigo", "Articulos", "descripcion='" & Descripcion.Text.Replace("'", "''") & "'")
                CrearRegs()
                If ErrorCrearRegs Then Exit Sub
                CargaDGV()
                Totalizar()
                MsgBox("Atención!, Busqueda realizada con exito", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub
    ''' <summary>
    ''' DataSet shared by the four source queries in CrearRegs. Each query replaces it in turn.
    ''' </summary>
    Dim Ds As DataSet
    ''' <summary>
    ''' Set by CrearRegs when any of its steps throws. The search handlers check it before reloading
    ''' the grids.
    ''' </summary>
    Dim ErrorCrearRegs As Boolean = False
    ''' <summary>
    ''' Copies one source row into a staging table with its own connection. Tabla and ColNo are
    ''' concatenated into the statement. The CampoNo, CampoTipo, CampoUdm and CampoCant arguments
    ''' name the source columns, because each source names its number, type, unit and quantity
    ''' columns differently.
    ''' </summary>
    Private Sub InsertarDetalle(ByVal Tabla As String, ByVal ColNo As String, ByVal Fila As DataRow, ByVal CampoNo As String, ByVal CampoTipo As String, ByVal CampoUdm As String, ByVal CampoCant As String)
        Dim SQL As String = "insert into " & Tabla & " (" & ColNo & ", TipoReg, Fecha, Codigo, Descripcion, Udm, Cantidad, Precio, Importe) values (@No, @TipoReg, @Fecha, @Codigo, @Descripcion, @Udm, @Cantidad, @Precio, @Importe)"
        Using cn As New SqlConnection(GlobalVariables.cstring)
            Using cmd As New SqlCommand(SQL, cn)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@No", Fila.Item(CampoNo))
                cmd.Parameters.AddWithValue("@TipoReg", Fila.Item(CampoTipo).ToString)
                ' The date is read by position because it is the third column in every source
                ' SELECT in CrearRegs, under the name Fecha or FechaSal. Keep it third if those
                ' SELECTs change.
                cmd.Parameters.AddWithValue("@Fecha", Fila.Item(2))
                cmd.Parameters.AddWithValue("@Codigo", Fila.Item("Codigo").ToString)
                cmd.Parameters.AddWithValue("@Descripcion", Fila.Item("Descripcion").ToString)
                cmd.Parameters.AddWithValue("@Udm", Fila.Item(CampoUdm).ToString)
                cmd.Parameters.AddWithValue("@Cantidad", Fila.Item(CampoCant))
                cmd.Parameters.AddWithValue("@Precio", Fila.Item("Precio"))
                cmd.Parameters.AddWithValue("@Importe", Fila.Item("Importe"))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Rebuilds both staging tables from four sources, in this order: receptions and positive
    ''' adjustments go into DetalleEnt, then exits and negative adjustments go into DetalleSal. A
    ''' source with no matching rows is skipped along with its progress display. Any exception sets
    ''' ErrorCrearRegs, and rows already inserted stay in place.
    ''' </summary>
    Sub CrearRegs()
        ErrorCrearRegs = False
        Try
            QryInsUpDel("truncate table DetalleEnt")
            QryInsUpDel("truncate table DetalleSal")
            ' Selecting into the same nine-column shape for every source lets InsertarDetalle
            ' treat all four alike.
            Ds = QryConsulta("SELECT NoRecep, TipoRecep, Fecha, Codigo, Descripcion, UdmV, ExistenciaVTA, Precio, Importe from RecepPedDet where " & CadenaBusquedaEnt & "")
            If Ds.Tables(0).Rows.Count > 0 Then
                btnActualizar.Visible = True
                ProgressBar2.Visible = True
                lblPorcentaje.Visible = True
                btnActualizar.Image = My.Resources.loading
                btnActualizar.Refresh()
                ProgressBar2.Value = 0
                ' With Maximum equal to the row count and Value set to the loop index, the
                ' percentage runs from 0 upward. For example, with 3 rows it shows 0, 33, and 67
                ' after CLng rounds 66.67.
                ProgressBar2.Maximum = Ds.Tables(0).Rows.Count
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    InsertarDetalle("DetalleEnt", "NoRecep", Ds.Tables(0).Rows(i), "NoRecep", "TipoRecep", "UdmV", "ExistenciaVTA")
                    ProgressBar2.Value = i
                    lblPorcentaje.Text = CLng(ProgressBar2.Value * 100 / ProgressBar2.Maximum) & " %"
                    lblPorcentaje.Refresh()
                Next
                ProgressBar2.Visible = False
                lblPorcentaje.Visible = False
                btnActualizar.Visible = False
                btnActualizar.Image = My.Resources.refresh
                btnActualizar.Refresh()
                Ds.Dispose()
            End If
            ' Positive adjustments count as entries, so they use the fecha-based entry filter and
            ' go into DetalleEnt under NoRecep, taking their number from Id.
            Ds = QryConsulta("SELECT Id, TipoReg, Fecha, Codigo, Descripcion, Udm, Cantidad, Precio, Importe from AjustesInv where " & CadenaBusquedaEnt & " and TipoReg='AJUSTE POSITIVO'")
            If Ds.Tables(0).Rows.Count > 0 Then
                btnActualizar.Visible = True
                ProgressBar2.Visible = True
                lblPorcentaje.Visible = True
                btnActualizar.Image = My.Resources.loading
                btnActualizar.Refresh()
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = Ds.Tables(0).Rows.Count
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    InsertarDetalle("DetalleEnt", "NoRecep", Ds.Tables(0).Rows(i), "Id", "TipoReg", "Udm", "Cantidad")
                    ProgressBar2.Value = i
                    lblPorcentaje.Text = CLng(ProgressBar2.Value * 100 / ProgressBar2.Maximum) & " %"
                    lblPorcentaje.Refresh()
                Next
                ProgressBar2.Visible = False
                lblPorcentaje.Visible = False
                btnActualizar.Visible = False
                btnActualizar.Image = My.Resources.refresh
                btnActualizar.Refresh()
                Ds.Dispose()
            End If
            ' Exits use CadenaBusquedaSal because SalidasDet dates are in FechaSal.
            Ds = QryConsulta("SELECT NoSalida, TipoSal, FechaSal, Codigo, Descripcion, UdmVta, CantSalida, Precio, Importe from SalidasDet where " & CadenaBusquedaSal & "")
            If Ds.Tables(0).Rows.Count > 0 Then
                ProgressBar2.Visible = True
                lblPorcentaje.Visible = True
                btnActualizar.Visible = True
                btnActualizar.Image = My.Resources.loading
                btnActualizar.Refresh()
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = Ds.Tables(0).Rows.Count
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    InsertarDetalle("DetalleSal", "NoSalida", Ds.Tables(0).Rows(i), "NoSalida", "TipoSal", "UdmVta", "CantSalida")
                    ProgressBar2.Value = i
                    lblPorcentaje.Text = CLng(ProgressBar2.Value * 100 / ProgressBar2.Maximum) & " %"
                    lblPorcentaje.Refresh()
                Next
                ProgressBar2.Visible = False
                lblPorcentaje.Visible = False
                btnActualizar.Visible = False
                btnActualizar.Image = My.Resources.refresh
                btnActualizar.Refresh()
                Ds.Dispose()
            End If
            ' Negative adjustments come from AjustesInv, so they still use the fecha-based entry
            ' filter. Their rows go into DetalleSal, taking their number from Id and storing it in
            ' NoSalida.
            Ds = QryConsulta("SELECT Id, TipoReg, Fecha, Codigo, Descripcion, Udm, Cantidad, Precio, Importe from AjustesInv where " & CadenaBusquedaEnt & " and TipoReg='AJUSTE NEGATIVO'")
            If Ds.Tables(0).Rows.Count > 0 Then
                btnActualizar.Visible = True
                ProgressBar2.Visible = True
                lblPorcentaje.Visible = True
                btnActualizar.Image = My.Resources.loading
                btnActualizar.Refresh()
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = Ds.Tables(0).Rows.Count
                For i = 0 To Ds.Tables(0).Rows.Count - 1
                    InsertarDetalle("DetalleSal", "NoSalida", Ds.Tables(0).Rows(i), "Id", "TipoReg", "Udm", "Cantidad")
                    ProgressBar2.Value = i
                    lblPorcentaje.Text = CLng(ProgressBar2.Value * 100 / ProgressBar2.Maximum) & " %"
                    lblPorcentaje.Refresh()
                Next
                ProgressBar2.Visible = False
                lblPorcentaje.Visible = False
                btnActualizar.Visible = False
                btnActualizar.Image = My.Resources.refresh
                btnActualizar.Refresh()
                Ds.Dispose()
            End If
        Catch ex As Exception
            ErrorCrearRegs = True
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the Cantidad and Importe values of the rows bound to each grid, with Val turning each
    ''' cell into a Double. For example, quantities of 2.5 and 3 show as 5.50, and the importes show
    ''' in the current currency format.
    ''' </summary>
    Sub Totalizar()
        Dim TotEntradas As Double = 0
        Dim ArtEntradas As Double = 0
        For Each r As DataGridViewRow In DGVEntradas.Rows
            ArtEntradas += Val(r.Cells("Cantidad").Value)
            TotEntradas += Val(r.Cells("Importe").Value)
        Next
        ArtRecep.Text = ArtEntradas.ToString("F2")
        TotalRecep.Text = TotEntradas.ToString("C2")

        Dim TotSalidas As Double = 0
        Dim ArtSalidas As Double = 0
        For Each r5 As DataGridViewRow In DGVSalidas.Rows
            ArtSalidas += Val(r5.Cells("Cantidad").Value)
            TotSalidas += Val(r5.Cells("Importe").Value)
        Next
        ArtSalida.Text = ArtSalidas.ToString("F2")
        TotalSalida.Text = TotSalidas.ToString("C2")
    End Sub
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' A report needs an article code. The check covers only Codigo, so a description-only
        ' search still needs Codigo filled before printing.
        If (Me.Codigo.Text Is Nothing) Or IsDBNull(Me.Codigo.Text) Or (Me.Codigo.Text = "") Then
            MsgBox("Atención!, debe elegir un producto a reportear.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Exit Sub
        End If
        ' The totals are passed on as the already formatted label text, not as numbers, through
        ' these variables. varTipoReporte is set just before the report form opens.
        ArtEnt = ArtRecep.Text
        TotalartEnt = TotalRecep.Text
        ArtSal = ArtSalida.Text
        TotalArtSal = TotalSalida.Text
        varTipoReporte = "ENTRADA/SALIDA-ART"
        ' The report form opens modally, so this handler returns only after the report is closed.
        With New FrmRepUniHCom
            .lblEncabezado.Text = "Reporte: ENTRADAS/SALIDAS X ARTICULO"
            .Text = "Reporte: ENTRADAS/SALIDAS X ARTICULO"
            .ShowDialog()
        End With
    End Sub

End Class
