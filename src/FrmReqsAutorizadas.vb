' Lists the authorized, not yet ordered requisitions of the supplier in
' GlobalVariables.VarNombreProv and lets the user tick some to load into the current purchase
' order. On confirmation, the order's detail lines in PedidosDet (keyed by GlobalVariables.NoOCP)
' are deleted. They are replaced by the ReqDet lines of every ticked requisition, and the
' requisition numbers are collected in GlobalVariables.NumsReq. The open frmPedidos is then
' refreshed, renumbered and re-totalled, so this form expects that order form and the global order
' values to be set before it opens.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Public Class FrmReqsAutorizadas

#Region "Mover con clic sostenido"
    ''' <summary>
    ''' Dragging either header control releases the mouse capture and sends the form a system
    ''' command, so Windows moves the window while the left button stays held.
    ''' </summary>
    <DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        ' Without this check, mere hovering would start a move.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()

        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()

        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

#End Region

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmReqsAutorizadas_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarDGV()
    End Sub

    ''' <summary>
    ''' Can be called again from outside to refresh the list; each call builds a new DataSet and
    ''' rebinds it.
    ''' </summary>
    Public Sub CargarDGV()
        Dim ConsultaSQL As String
        ' Only rows with CboAut='SI' and Ordenada=0 appear. The column order here must match the
        ' indexes used in FormatoFilas, and Marcada, the checkbox column, must stay last.
        ConsultaSQL = "SELECT  NoReq, Fecha, Solicitante, CargoA, Proveedor, Total, Marcada from Req where CboAut='SI' and Ordenada=0 and Proveedor = @Proveedor order by NoReq"
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim MiSqlConexion As SqlConnection
        Dim cmd As SqlCommand


        MiSqlConexion = New SqlConnection(GlobalVariables.cstring)

        Try
            MiSqlConexion.Open()
            cmd = New SqlCommand
            cmd.CommandText = ConsultaSQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = MiSqlConexion
            cmd.Parameters.AddWithValue("@Proveedor", GlobalVariables.VarNombreProv)

            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)

            ' The grid and the navigator share one BindingSource, so paging with the navigator
            ' moves the grid's current row.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVLista.DataSource = BindingSource1

            DGVLista.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' C2 formats the total as currency with two decimals, using the current culture.
            DGVLista.Columns("Total").DefaultCellStyle.Format = "C2"

            FormatoFilas()

            MiSqlConexion.Close()
            cmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Styles columns by position (0 to 6), not by name. Column 6 (Marcada) is left editable
    ''' because ticking it is how the user selects a requisition.
    ''' </summary>
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "No. Req."
            .Columns(0).Width = 80
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).ReadOnly = True
            .Columns(1).HeaderText = "Fecha"
            .Columns(1).Width = 80
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "Solicitante"
            .Columns(2).Width = 200
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "Cargo A"
            .Columns(3).Width = 120
            .Columns(3).ReadOnly = True
            .Columns(4).HeaderText = "Proveedor"
            .Columns(4).Width = 300
            .Columns(4).ReadOnly = True
            .Columns(5).HeaderText = "Total"
            .Columns(5).Width = 100
            .Columns(5).ReadOnly = True
            .Columns(6).HeaderText = "Selec."
            .Columns(6).Width = 50

        End With
    End Sub

    Private Sub btnCargarReqs_Click(sender As Object, e As EventArgs) Handles btnCargarReqs.Click
        'Validar antes de continuar
        If HayRequisicionMarcada() = False Then
            MessageBox.Show("Debe seleccionar una requisición antes de continuar.",
                            "Mensaje del Sistema",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            Exit Sub
        End If


        'Confirmacion de carga de Requisiciones
        Dim Mensaje As String = "Atención!, esta acción agregará las requisiciones marcadas a la orden de compra actual, esta seguro(a) de continuar?"
        ' Commits a checkbox still in edit mode, so the loop below reads its latest value.
        DGVLista.EndEdit()
        If MsgBox(Mensaje, MsgBoxStyle.YesNo, "MEnsaje del Sistema") = MsgBoxResult.Yes Then
            Dim VarSolicitante As String
            Dim VarDepto As String
            Dim VarEmail As String

            Dim partes() As String

            ' "SN" marks that no number has been collected yet. The first ticked requisition
            ' replaces it, and later ones are appended. For example, ticking 12 and then 15 gives
            ' "12, 15".
            GlobalVariables.NumsReq = "SN"

            'Borrar los detalles actuales
            Dim SQL As String = "DELETE FROM PedidosDet WHERE NoPedido=@NoPedido"

            ' Runs before any insert, so the order's detail is replaced by the ticked requisitions
            ' rather than added to.
            Using conexion As New SqlConnection(GlobalVariables.cstring)
                conexion.Open()

                Using comando As New SqlCommand(SQL, conexion)

                    comando.Parameters.AddWithValue("NoPedido", GlobalVariables.NoOCP)

                    comando.ExecuteNonQuery()
                End Using
            End Using

            'Recorrer las filas del DataGridView
            For Each row As DataGridViewRow In DGVLista.Rows
                ' Asegúrate de que no sea la última fila (la que se usa para nuevas filas)
                If Not row.IsNewRow Then
                    ' Verifica si la columna "Marcada" está marcada
                    Dim celdaVerificada As Object = row.Cells("Marcada").Value

                    If celdaVerificada IsNot Nothing Then
                        If CBool(celdaVerificada) Then
                            ' The Solicitante value is expected to be "name-department". For
                            ' example, "Name-Dept" gives partes(0)="Name" and partes(1)="Dept". A
                            ' value without a hyphen leaves partes with one element, so reading
                            ' partes(1) throws.
                            partes = DLookup("Solicitante", "Req", "NoReq=" & CInt(row.Cells("NoReq").Value) & "").Split("-"c)
                            VarSolicitante = partes(0)
                            VarDepto = partes(1)
                            ' Doubling single quotes keeps a name such as O'Neil a valid SQL
                            ' literal inside this concatenated criterion.
                            VarEmail = DLookup("email", "Departamentos", "Nombre = '" & partes(0).Replace("'", "''") & "'")
                            CargaDetalles(CInt(row.Cells("NoReq").Value), VarSolicitante, VarDepto, VarEmail)
                            If GlobalVariables.NumsReq = "SN" Then
                                GlobalVariables.NumsReq = row.Cells("NoReq").Value
                            Else
                                GlobalVariables.NumsReq = GlobalVariables.NumsReq & ", " & row.Cells("NoReq").Value
                            End If
                        End If
                    End If
                End If
            Next

            'Reenumerar lineas y recargar los detalles
            frmPedidos.CargarDGVDatos()
            ' Each requisition brings its own Linea values, which can repeat across requisitions.
            ' The grid is reloaded after renumbering so it shows the numbers written.
            frmPedidos.ReEnumeraLineas()

            frmPedidos.CargarDGVDatos()

            frmPedidos.LimpiarDet()
            ' Clicking the order form's subtotal button runs its own handler, so the totals are
            ' recomputed from the new lines.
            frmPedidos.btnSubTotal.PerformClick()

            frmPedidos.NoReq.Text = GlobalVariables.NumsReq
            MessageBox.Show("Atención!, Requisiciones agregadas con éxito.",
                            "Pedido generado",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Used only as a guard before the confirmation prompt. Convert.ToBoolean returns False for
    ''' Nothing but throws on DBNull.
    ''' </summary>
    Private Function HayRequisicionMarcada() As Boolean
        For Each row As DataGridViewRow In DGVLista.Rows
            If Not row.IsNewRow AndAlso Convert.ToBoolean(row.Cells("Marcada").Value) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Copies every ReqDet line of one requisition in a single INSERT...SELECT. PorRecibir starts
    ''' equal to Cantidad, so the whole quantity is pending receipt. A requisition with no lines
    ''' inserts nothing and raises no error.
    ''' </summary>
    Sub CargaDetalles(VarNoReq As Integer, VarSolicitante As String, VarDepto As String, VarEmail As String)
        Dim InsertQuery As String = "
    INSERT INTO PedidosDet 
    (IdPedido, NoPedido, Linea, Codigo, Descripcion, Udm, Cantidad, Precio, Importe, PorRecibir, NoReq, Solicitante, Depto, Email)
    SELECT 
    @IdPedido,
    @NoPedido,
    Linea,
    Codigo,
    Descripcion,
    Udm,
    Cantidad,
    Precio,
    Importe,
    Cantidad,
    @NoReq,
    @Solicitante,
    @Depto, 
    @Email
    FROM ReqDet
    WHERE NoReq = @NoReq"
        Using conn As New SqlConnection(GlobalVariables.cstring)
            Using cmd As New SqlCommand(InsertQuery, conn)
                ' VarID and NoOCP come from global state set by the order form, so every inserted
                ' line belongs to the order that is currently open.
                cmd.Parameters.AddWithValue("@IdPedido", GlobalVariables.VarID)
                cmd.Parameters.AddWithValue("@NoPedido", GlobalVariables.NoOCP)
                cmd.Parameters.AddWithValue("@NoReq", VarNoReq)
                cmd.Parameters.AddWithValue("@Solicitante", VarSolicitante)
                cmd.Parameters.AddWithValue("@Depto", VarDepto)
                cmd.Parameters.AddWithValue("@Email", VarEmail)
                conn.Open()
                cmd.ExecuteNonQuery()
                conn.Close()
            End Using
        End Using

    End Sub

End Class
