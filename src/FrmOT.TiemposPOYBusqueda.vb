' Keeps a work order's times, progress and status in step with the database and its purchase
' order, and fills the order header from a chosen purchase-order line. CalculaTiempos works out
' each grid row's operating and dead minutes and writes them to OTDet. It then writes hours and
' percent complete to OT and picks a status, which it passes to ActualizaPO to update the OCDet
' line and the OC header. Choosing a row in RegsDisp splits its text into the header fields, then
' calls CargarNp for order and product data and CrearDetalle. Almost every query uses the NoOT,
' NoPO, Partida and NoParte text boxes as keys, so these must hold valid values first.
Imports System.Data.SqlClient
Partial Public Class FrmOT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wraps a value in single quotes and doubles any quote inside it, so O'Neil becomes 'O''Neil'.
    ''' Nothing becomes two quotes with nothing between them.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        Return "'" & If(valor, String.Empty).Replace("'", "''") & "'"
    End Function

    Public Sub CalculaTiempos()
        'Obteniendo tiempos de proceso y tiempo muerto------------------------
        For Each fila As DataGridViewRow In DGV.Rows
            ' Any failure in this row, whether an empty or unparseable time or a failed update,
            ' lands in the Catch and leaves the cell at 0.
            Try
                Dim hoI As DateTime = Convert.ToDateTime(fila.Cells(COL_HORA_INICIO).Value)
                Dim minutos As TimeSpan = Convert.ToDateTime(fila.Cells(COL_HORA_TERMINO).Value) - hoI
                ' Minutes are rounded to two decimals, so 08:00 to 09:30 gives 90.
                fila.Cells("TiempoOper").Value = Math.Round(minutos.TotalMinutes, 2)
                ' CInt rounds to a whole minute, with ties going to the even number, so the grid
                ' can show 90.75 while OTDet stores 91.
                QryInsUpDel("UPDATE OTDet SET TiempoOper=" & CInt(fila.Cells("TiempoOper").Value) & " WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & CInt(fila.Cells("Sec").Value))
            Catch ex As Exception
                fila.Cells("TiempoOper").Value = 0
            End Try
        Next
        ' A second pass does the same for the dead-time start and end columns.
        For Each fila As DataGridViewRow In DGV.Rows
            Try
                Dim hoI As DateTime = Convert.ToDateTime(fila.Cells(COL_HORA_INICIOTM).Value)
                Dim minutos As TimeSpan = Convert.ToDateTime(fila.Cells(COL_HORA_TERMINOTM).Value) - hoI
                fila.Cells("TiempoMuerto").Value = Math.Round(minutos.TotalMinutes, 2)
                QryInsUpDel("UPDATE OTDet SET TiempoMuerto=" & CInt(fila.Cells("TiempoMuerto").Value) & " WHERE NoOT=" & CInt(NoOT.Text) & " AND Sec=" & CInt(fila.Cells("Sec").Value))
            Catch ex As Exception
                fila.Cells("TiempoMuerto").Value = 0
            End Try
        Next
        Dim sumaT As Double = 0
        Dim sumaTM As Double = 0
        ' Skips the new-row placeholder and any value that is not numeric, so only converted rows
        ' add to the totals.
        For Each fila As DataGridViewRow In DGV.Rows
            If Not fila.IsNewRow Then
                Dim CST = fila.Cells("TiempoOper").Value
                If IsNumeric(CST) Then
                    sumaT += Convert.ToDouble(CST)
                End If
            End If
        Next
        For Each fila As DataGridViewRow In DGV.Rows
            If Not fila.IsNewRow Then
                Dim CST2 = fila.Cells("TiempoMuerto").Value
                If IsNumeric(CST2) Then
                    sumaTM += Convert.ToDouble(CST2)
                End If
            End If
        Next
        'calculando horas trabajadas en proceso y tiempo muerto
        Dim MinT As Double = sumaT / 60
        ' Converts minutes to hours, so a total of 150 minutes shows as 2.50.
        Dim MinTM As Double = sumaTM / 60
        HorasTrabajadas.Text = MinT.ToString("0.00")
        TiempoMuerto.Text = MinTM.ToString("0.00")
        QryInsUpDel("UPDATE OT SET HorasTrabajadas=" & CDbl(HorasTrabajadas.Text) & ", TiempoMuerto=" & CDbl(TiempoMuerto.Text) & " WHERE NoOT=" & CInt(NoOT.Text) & "")
        'Calculando el % de terminado de la OT utilizando DCOunt
        Dim vterm As Decimal = 0
        ' TryParse leaves 0 when the count cannot be parsed, and the percentage below then stays
        ' 0.
        Decimal.TryParse(CStr(DCount("Sec", "OTDet", "Terminado=1 and NoOT=" & CInt(NoOT.Text) & "")), vterm)
        Dim vdtot As Decimal = 0
        Decimal.TryParse(CStr(DCount("Sec", "OTDet", "NoOT=" & CInt(NoOT.Text) & "")), vdtot)
        Dim por As Decimal = 0
        ' Finished rows are a subset of all rows, so a positive finished count also means a
        ' positive total and the division is safe. For example, 2 of 3 gives 66.7, which the "0"
        ' format shows as "67%".
        If vterm > 0 Then
            por = (vterm / vdtot) * 100
            por = Math.Round(por, 1)
        End If
        EstatusPorcent.Text = por.ToString("0") & "%"
        QryInsUpDel("UPDATE OT SET EstatusPorcent='" & EstatusPorcent.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
        ' Branches are tried in order and the first match wins, and when por is 0 nothing changes.
        ' VB's And evaluates every operand, so CantFinal and Cantidad must hold integers even when
        ' por is 0.
        If por > 0 And Not SecAntes And CInt(CantFinal.Text) = 0 Then
            Estatus.Text = "EN PROCESO"
            QryInsUpDel("UPDATE OT SET EstatusPorcent='" & EstatusPorcent.Text & "', Estatus='" & Estatus.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
            ActualizaPO(Estatus.Text)
        ElseIf por > 0 And SecAntes Then
            Estatus.Text = "TERMINADA MAQ."
            ' Only the machining-finished branch also stamps FechaEntrega with today's date in
            ' yyyy-MM-dd form.
            QryInsUpDel("UPDATE OT SET EstatusPorcent='" & EstatusPorcent.Text & "', FechaEntrega='" & Date.Today.ToString("yyyy-MM-dd") & "', Estatus='" & Estatus.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
            ActualizaPO(Estatus.Text)
        ElseIf por > 0 And CInt(Cantidad.Text) > CInt(CantFinal.Text) Then
            Estatus.Text = "TERMINADA PARCIAL"
            QryInsUpDel("UPDATE OT SET EstatusPorcent='" & EstatusPorcent.Text & "', Estatus='" & Estatus.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
            ActualizaPO(Estatus.Text)
        ElseIf por >= 100 Then
            Estatus.Text = "TERMINADA TOTAL"
            QryInsUpDel("UPDATE OT SET EstatusPorcent='" & EstatusPorcent.Text & "', Estatus='" & Estatus.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
            ActualizaPO(Estatus.Text)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing for any status other than the four that CalculaTiempos and BtnCerrarPO_Click
    ''' send.
    ''' </summary>
    Public Sub ActualizaPO(Estado As String)
        ' Both in-progress statuses update the purchase-order line first. The header takes the
        ' same status only when it is not already partial, total or ready for packing, which is
        ' why the Then branch is empty.
        If Estado = "EN PROCESO" Or Estado = "TERMINADA MAQ." Then
            QryInsUpDel("UPDATE OCDet SET Estatus=" & TextoSql(Estado) & " WHERE NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & "")
            Dim CP As String = DLookup("Estatus", "OC", "NoPO=" & TextoSql(NoPO.Text))
            If CP = "TERMINADA PARCIAL" Or CP = "TERMINADA TOTAL" Or CP = "DISP. P/PACKING" Then
            Else
                QryInsUpDel("UPDATE OC SET Estatus=" & TextoSql(Estado) & " WHERE NoPO=" & TextoSql(NoPO.Text))
            End If
        ElseIf Estado = "TERMINADA PARCIAL" Or Estado = "TERMINADA TOTAL" Then
            QryInsUpDel("UPDATE OCDet SET Estatus=" & TextoSql(Estado) & " WHERE NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & "")
            ' Totals are summed over every work order of the PO, and the header goes to DISP.
            ' P/PACKING for both partial and total completion.
            Dim vCantF As Integer = CInt(DSum("CantFinal", "OT", "NoPO=" & TextoSql(NoPO.Text)))
            Dim vScrap As Integer = CInt(DSum("Scrap", "OT", "NoPO=" & TextoSql(NoPO.Text)))
            Dim vRet As Integer = CInt(DSum("Retrabajo", "OT", "NoPO=" & TextoSql(NoPO.Text)))
            Dim vDisp As Integer = CInt(DSum("Disponible", "OT", "NoPO=" & TextoSql(NoPO.Text)))
            Dim vEmba As Integer = CInt(DSum("Embarcado", "OT", "NoPO=" & TextoSql(NoPO.Text)))
            QryInsUpDel("UPDATE OC SET Estatus='DISP. P/PACKING', CantFinal=" & vCantF & ", Scrap=" & vScrap & ", Retrabajo=" & vRet & ",  Disponible=" & vDisp & ", Embarcado=" & vEmba & " WHERE NoPO=" & TextoSql(NoPO.Text))
        End If
    End Sub

    ''' <summary>
    ''' Needs the access dialog to set GlobalVariables.VarClaveOK and then a Yes to the prompt.
    ''' Setting the order to TERMINADA TOTAL sends it through ActualizaPO, so the PO becomes ready
    ''' for packing with its totals, and ActualizarForm then reloads the form.
    ''' </summary>
    Private Sub BtnCerrarPO_Click(sender As Object, e As EventArgs) Handles BtnCerrarPO.Click
        GlobalVariables.VarOpcion = "Operación en OT"
        frmAcceso.ShowDialog()
        If GlobalVariables.VarClaveOK = True Then
            If MsgBox("Atención!, esta acción dará por cerrada la Orden de Compra, esta seguro(a) de continuar?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                Try
                    Estatus.Text = "TERMINADA TOTAL"
                    QryInsUpDel("UPDATE OT SET NotasFinales='* PO Cerrada manualmente *', Estatus='" & Estatus.Text & "' WHERE NoOT=" & CInt(NoOT.Text) & "")
                    ActualizaPO(Estatus.Text)
                    ActualizarForm(CInt(NoOT.Text))
                Catch ex As Exception
                    ' Shows the full exception text, stack included.
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    Public Sub CargarComboNoParte()
        Dim dt As New DataTable
        ' Lists only lines not yet started, in insertion order by Id.
        Dim sel As String = "SELECT NoParte, NoPO, Linea, Cantidad FROM OCDet where Iniciada=0 ORDER BY Id"
        Using conexion As New SqlConnection(GlobalVariables.cstring)
            conexion.Open()
            Dim adaptador As New SqlDataAdapter(sel, conexion)
            adaptador.Fill(dt)
        End Using
        RegsDisp.Items.Clear()
        ' encabezado
        Dim encabezado As String = String.Format("{0,-12} {1,-6} {2,-4} {3,-8}", "NoParte", "NoPO", "Linea", "Cantidad")
        ' Item 0 is this header row, which is why the draw handler styles index 0 and the
        ' selection handler ignores it.
        RegsDisp.Items.Add(encabezado)
        ' filas alineadas
        For Each row As DataRow In dt.Rows
            ' Fixed-width padding lines up the columns but does not cut longer values. The
            ' selection handler therefore splits on runs of spaces instead of fixed positions.
            Dim item As String = String.Format("{0,-12} {1,-6} {2,-4} {3,-8}",
                                           row("NoParte").ToString(),
                                           row("NoPO").ToString(),
                                           row("Linea").ToString(),
                                           row("Cantidad").ToString())
            RegsDisp.Items.Add(item)
        Next
        'autajustar el tamaño del combo
        Dim maxAncho As Integer = 0
        ' Measures each item's text in the combo's font so the dropdown is at least as wide as the
        ' widest row, plus a 20-pixel margin.
        Using g As Graphics = RegsDisp.CreateGraphics()
            For Each item In RegsDisp.Items
                Dim tamaño As Integer = CInt(g.MeasureString(item.ToString(), RegsDisp.Font).Width)
                If tamaño > maxAncho Then
                    maxAncho = tamaño
                End If
            Next
        End Using
        ' se ajusta el ancho del combo con un margen
        RegsDisp.DropDownWidth = maxAncho + 20
    End Sub

    Private Sub RegsDisp_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles RegsDisp.DrawItem
        ' Index -1 is raised when there is no item to draw and is skipped.
        If e.Index >= 0 Then
            e.DrawBackground()
            Dim texto = RegsDisp.Items(e.Index).ToString()
            ' A fresh font is made for each item and disposed right after drawing. The header row
            ' is bold dark blue, and the others are plain black.
            Dim fuente As Font = If(e.Index = 0, New Font("Consolas", 9, FontStyle.Bold), New Font("Consolas", 9))
            Dim brush As Brush = If(e.Index = 0, Brushes.DarkBlue, Brushes.Black)
            e.Graphics.DrawString(texto, fuente, brush, e.Bounds)
            fuente.Dispose()
            e.DrawFocusRectangle()
        End If
    End Sub

    Private Sub RegsDisp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RegsDisp.SelectedIndexChanged
        ' Index 0 is the header row and is ignored.
        If RegsDisp.SelectedIndex > 0 AndAlso RegsDisp.SelectedItem IsNot Nothing Then
            Dim seleccion As String = RegsDisp.SelectedItem.ToString()
            ' A normal row splits into four tokens: part, PO, line and quantity.
            Dim partes As String() = seleccion.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If partes.Length = 4 Then
                Dim NP = partes(0).Trim()
                Dim NO = partes(1).Trim()
                Dim Lín = partes(2).Trim()
                Cant = partes(3).Trim()
                ' Clearing the selection leaves the combo blank. The change event this raises has
                ' index -1 and fails the guard above.
                RegsDisp.SelectedItem = Nothing
                NoParte.Text = NP
                NoPO.Text = NO
                Partida.Text = Lín
                Cantidad.Text = Cant
                ' NoPO and Partida are set first because these lookups and CargarNp read them back
                ' from the text boxes.
                FechaReq.Value = CDate(DLookup("FechaReq", "OCDet", "NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & ""))
                Descripcion.Text = DLookup("Descripcion", "OCDet", "NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & "")
                Master.Text = "PO: " & NO & " / NO. PARTE: " & NP & " / QTY ORDENADA: " & Cant
                CargarNp()
                ' NoOT must already hold a numeric order number, or CInt throws here.
                CrearDetalle(CInt(NoOT.Text))
                Lotes.Focus()
            End If
            ' Five tokens means the part number held one space, so the first two tokens are joined
            ' again. For example, "AB 123 4500 2 100" gives part "AB 123". Any other token count
            ' leaves the form unchanged.
            If partes.Length = 5 Then
                Dim NP = partes(0).Trim() & " " & partes(1)
                Dim NO = partes(2).Trim()
                Dim Lín = partes(3).Trim()
                Cant = partes(4).Trim()
                RegsDisp.SelectedItem = Nothing
                NoParte.Text = NP
                NoPO.Text = NO
                Partida.Text = Lín
                Cantidad.Text = Cant
                FechaReq.Value = CDate(DLookup("FechaReq", "OCDet", "NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & ""))
                Descripcion.Text = DLookup("Descripcion", "OCDet", "NoPO=" & TextoSql(NoPO.Text) & " AND Linea=" & CInt(Partida.Text) & "")
                Master.Text = "PO: " & NO & " / NO. PARTE: " & NP & " / QTY ORDENADA: " & Cant
                CargarNp()
                CrearDetalle(CInt(NoOT.Text))
                Lotes.Focus()
            End If
        End If
    End Sub

    Public Sub CargarNp()
        ' Customer and order data come from OC by PO number, and drawing and material data come
        ' from Productos by part number.
        NoWO.Text = DLookup("NoWO", "OC", "NoPO=" & TextoSql(NoPO.Text))
        Cliente.Text = DLookup("NombreC", "OC", "NoPO=" & TextoSql(NoPO.Text))
        Planta.Text = DLookup("Planta", "OC", "NoPO=" & TextoSql(NoPO.Text))
        Dibujo.Text = DLookup("Dibujo", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        Revision.Text = DLookup("Revision", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        Material.Text = DLookup("TipoMaterial", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        Medidas.Text = DLookup("Meds", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        UDM.Text = DLookup("UDMMP", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        Rendimiento.Text = DLookup("Rendimiento", "Productos", "NoParte=" & TextoSql(NoParte.Text))
        ' The empty Then branch skips navigation when there is no drawing path.
        If Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or Dibujo.Text = "" Then
        Else
            PDF.Navigate(Dibujo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Built once and shared by every formatting call instead of making a font for each cell.
    ''' </summary>
    Private Shared ReadOnly fuenteHoras As New Font("Segoe UI", 7.5F)

    Private Sub DGV_CellFormatting(ByVal sender As Object,
                                   ByVal e As DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting
        Dim grilla As DataGridView = CType(sender, DataGridView)
        ' Column indexes are looked up by name on each call, and only the four time columns get
        ' the smaller font.
        Dim colIndexInicio As Integer = grilla.Columns(COL_HORA_INICIO).Index
        Dim colIndexTermino As Integer = grilla.Columns(COL_HORA_TERMINO).Index
        Dim colIndexInicioTM As Integer = grilla.Columns(COL_HORA_INICIOTM).Index
        Dim colIndexTerminoTM As Integer = grilla.Columns(COL_HORA_TERMINOTM).Index
        If e.ColumnIndex = colIndexInicio OrElse e.ColumnIndex = colIndexTermino _
            OrElse e.ColumnIndex = colIndexInicioTM OrElse e.ColumnIndex = colIndexTerminoTM Then
            e.CellStyle.Font = fuenteHoras
        End If
    End Sub

    Private Sub BtnAddOper_Click(sender As Object, e As EventArgs) Handles BtnAddOper.Click
        If NoOT.Text Is Nothing Or IsDBNull(NoOT.Text) Or NoOT.Text = "" Then
            MsgBox("Atención! Primero seleccione una Orden de Trabajo.", vbInformation, "Mensaje del sistema")
            Exit Sub
        End If
        ' PassReg remembers a successful password for this form, so later additions skip the
        ' access dialog.
        If Not PassReg Then
            GlobalVariables.VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
        Else
            GlobalVariables.VarClaveOK = True
        End If

        If GlobalVariables.VarClaveOK = True Then
            PassReg = True
            GlobalVariables.VarInsertar = False
            FrmOpers.ShowDialog()
            ' Disposed once it returns: Mono never ends a ShowDialog whose form disposes itself inside it.
            FrmOpers.Dispose()
            ' FrmOpers sets VarInsertar and the VarOperacion, VarEspecific, VarMaquina and VarStd
            ' values read below.
            If GlobalVariables.VarInsertar = True Then
                ' The new sequence follows the highest existing one for this order, so a max of 3
                ' gives 4.
                Dim NSec As Double = DMaxCriterio("Sec", "OTDet", "NoOT=" & CInt(NoOT.Text)) + 1
                ' QTY, Scrap and Retr start at 0. VarOperacion is not quoted, so it must be
                ' numeric.
                QryInsUpDel("INSERT INTO OTDet (NoOT, Sec, Operacion, Especificacion, Maquina, QTY, Scrap, Retr, StdXHora) Values (" & CInt(NoOT.Text) & ", " & NSec & ",  " & VarOperacion & ", " & TextoSql(CStr(VarEspecific)) & ", " & TextoSql(CStr(VarMaquina)) & " ,0, 0, 0, " & TextoSql(CStr(VarStd)) & ")")
                ActualizarForm(CInt(NoOT.Text))
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    Private Sub btnGrande_Click(sender As Object, e As EventArgs) Handles btnGrande.Click
        If Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or Dibujo.Text = "" Then
            MsgBox("Atención! No existe dibujo para abrir.", vbInformation, "Mensaje del Sistema")
        Else
            AbrirConPredeterminado(Dibujo.Text)
        End If
    End Sub

    Private Sub CboBusOT_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusOT.SelectionChangeCommitted
        ' The order number is the text before the first hyphen, so "125-..." loads order 125.
        ' Non-numeric text makes CInt throw here.
        Dim vBusEmp As Integer = CInt(Me.CboBusOT.Text.Split("-"c)(0))
        CargaForm(vBusEmp)
    End Sub

    Private Sub CboBusOT_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusOT.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim texto As String = Me.CboBusOT.Text.Split("-"c)(0)
            ' Unlike the selection handler, Enter loads only when the leading part is numeric.
            If IsNumeric(texto) Then
                Dim vBusEmp As Integer = CInt(texto)
                CargaForm(vBusEmp)
            End If
        End If
    End Sub

End Class
