' Lets the user edit one database table in a grid and then refreshes a calling form's combo box
' from that table. Before the form loads, a caller supplies the title, table, field and combo box
' through setTitulo, tblname, CampoALlenar and cboSet, because the query and the combo refresh
' both read them. CargarDGV1 fills ds through adapter and binds it via BindingSource1 to the grid
' and navigator. GuardarDGV later sends ds's pending changes back through that same adapter. Grid
' events and a one-tick timer size the columns and make the form as wide as their total.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices


Public Class FrmCatUniversalResponsive

    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' This runs on every mouse move while the left button is held; mouse capture is released
    ''' before the message goes to the form's own handle.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Handle, 274, 61458, 0)
        End If
    End Sub

    Dim connectionString As String
    Dim connection As SqlConnection
    Dim adapter As SqlDataAdapter
    Dim cmdBuilder As SqlCommandBuilder
    ''' <summary>
    ''' Holds the single table loaded by CargarDGV1; each load replaces it, and GuardarDGV reads its
    ''' pending changes.
    ''' </summary>
    Dim ds As New DataSet
    Dim changes As DataSet
    Dim sql As String
    Dim table As String
    Dim CampoOrden As String
    Dim cbox As ComboBox
    Dim tTitulo As String
    ''' <summary>
    ''' Set only by GuardarDGV so btnGrabar_Click can keep the form open when saving throws.
    ''' </summary>
    Dim guardadoFallido As Boolean

    Sub CargarDGV1()

        Try
            ' Any earlier connection is closed before this field points to a new one.
            If connection IsNot Nothing AndAlso connection.State = ConnectionState.Open Then
                connection.Close()
            End If

            ' Unbinding and clearing the columns lets the grid build its columns again from the
            ' newly loaded table.
            DataGridView1.DataSource = Nothing
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            DataGridView1.Refresh()

            If ds IsNot Nothing Then
                ds.Dispose()
            End If

            ds = New DataSet
            BindingSource1.DataSource = Nothing
            BindingNavigator1.BindingSource = Nothing
            connectionString = GlobalVariables.cstring
            connection = New SqlConnection(connectionString)
            ' The table must have an id column to sort by; if the query fails, the catch shows the
            ' error and the grid stays empty.
            sql = "SELECT * FROM " & table & " ORDER BY id"

            connection.Open()
            adapter = New SqlDataAdapter(sql, connection)

            adapter.Fill(ds)
            BindingSource1 = New BindingSource()
            ' Binding to the DefaultView sends grid edits into ds.Tables(0), where GuardarDGV's
            ' GetChanges finds them.
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            ' Mono's DataGridView cannot auto-size columns while it binds them, nor when it binds again as its
            ' handle is created, so the handle comes first and sizing waits until the columns are in.
            Dim hWnd As IntPtr = DataGridView1.Handle
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView1.DataSource = BindingSource1


            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

            If DataGridView1.Columns.Count > 0 Then
                ' This locks whichever column the query returns first.
                DataGridView1.Columns(0).ReadOnly = True
            End If

            connection.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is closed on both the success and the error path, and closing it
            ' again is harmless.
            If connection IsNot Nothing Then connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sums the column widths and uses the total as the form width: columns of 80, 120 and 100 give
    ''' a 300-wide form, which is then centred.
    ''' </summary>
    Sub ResizeFor()

        Dim n As Integer = DataGridView1.Columns.Count
        Dim tW As Integer = 0

        For i As Integer = 0 To n - 1
            tW += DataGridView1.Columns(i).Width

        Next

        Dim sW As Integer = DataGridView1.Width

        Me.Width = tW
        Me.CenterToScreen()

        DataGridView1.AutoResizeColumns()

    End Sub

    Sub GuardarDGV()
        guardadoFallido = False
        Try
            ' The builder creates the insert, update and delete commands from the adapter's
            ' SELECT, so updates and deletes need the table's key columns.
            cmdBuilder = New SqlCommandBuilder(adapter)
            changes = ds.GetChanges()
            ' GetChanges returns Nothing when nothing was edited; the update is skipped but the
            ' message still appears.
            If Not changes Is Nothing Then adapter.Update(changes)

            MsgBox("Datos Guardados.", vbInformation)

        Catch ex As Exception
            guardadoFallido = True
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub frmGerProd_Combos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Column sizing waits for the timer's first tick, not the load itself.
        Timer1.Start()

    End Sub

    Sub setTitulo(titulo As String)
        tTitulo = titulo
        Me.Text = titulo
        lblForm.Text = UCase(titulo)
    End Sub

    Sub tblname(tbl As String)
        table = tbl
    End Sub

    Sub CampoALlenar(CampoA As String)
        CampoOrden = CampoA
    End Sub

    Sub cboSet(cb As ComboBox)
        cbox = cb
    End Sub


    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        GuardarDGV()
        ' After a failed save the form stays open, so the unsaved edits are still in the grid.
        If guardadoFallido Then Exit Sub
        LlenarDatosFormulario()
        Close()

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Unsaved grid edits are discarded, but the caller's combo box is still refreshed.
        LlenarDatosFormulario()
        Close()
    End Sub

    Sub LlenarDatosFormulario()

        ' The calling form is picked by name; a name that matches none of these does nothing. Each
        ' call passes CampoOrden as both field arguments.
        If GlobalVariables.VarNombreForm = "SecuenciaOP" Then
            FrmSecuenciaOp.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        ElseIf GlobalVariables.VarNombreForm = "OC" Then
            FrmOC.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        ElseIf GlobalVariables.VarNombreForm = "Productos" Then
            FrmProductos.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        ElseIf GlobalVariables.VarNombreForm = "Articulos" Then
            FrmArticulos.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        ElseIf GlobalVariables.VarNombreForm = "Requisiciones" Then
            FrmRequisicion.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        ElseIf GlobalVariables.VarNombreForm = "Orden de Compra" Then
            frmPedidos.LLenarComboLocal(cbox, table, CampoOrden, CampoOrden, True)
        End If

    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' Adding a row or finishing a cell edit sizes the columns again and then the form.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        DataGridView1.AutoResizeColumns()
        ResizeFor()
    End Sub

    Private Sub DataGridView1_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValidated
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        DataGridView1.AutoResizeColumns()
        ResizeFor()
    End Sub

    Private Sub FrmCatUniversalResponsive_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        DataGridView1.AutoResizeColumns()
        ResizeFor()
    End Sub


    ''' <summary>
    ''' Counts timer ticks; it returns to 0 once sizing has run.
    ''' </summary>
    Dim Seconds As Integer = 0

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Seconds += 1
        ' On the first tick Seconds goes from 0 to 1, so sizing runs once, then the counter resets
        ' and the timer stops.
        If Seconds = 1 Then
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            DataGridView1.AutoResizeColumns()
            ResizeFor()
            Seconds = 0
            Timer1.Stop()
        End If
    End Sub
End Class
