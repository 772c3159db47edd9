' A borderless editor window that loads one database table into a grid, writes grid edits back,
' and then refreshes a combo box on the form that opened it. Callers set the table with tblname,
' the combo with cboSet and the caption with setTitulo before calling CargarDGV1, because the
' query and the later refresh read those fields. The shared DataSet holds the loaded rows and
' their pending edits, and GuardarDGV reuses the adapter that the load created.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public Class frmCatUniversal
    'Variable Para Mover el formulario
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    Dim connectionString As String
    Dim connection As SqlConnection
    Dim adapter As SqlDataAdapter
    Dim cmdBuilder As SqlCommandBuilder
    Dim ds As New DataSet
    Dim changes As DataSet
    Dim sql, table As String
    Dim cbox As ComboBox
    Dim tTitulo As String
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' ReleaseCapture frees the mouse from the panel, then WM_SYSCOMMAND with the caption-move
        ' code lets Windows drag the window as if its title bar were held.
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    Sub CargarDGV1()
        'Si quieres hacerlo en tiempo de ejecución utiliza las siguientes
        DataGridView1.DataSource = Nothing
        ds.Clear()
        connectionString = GlobalVariables.cstring
        connection = New SqlConnection(connectionString)
        ' A table name cannot be passed as a parameter, so only letters, digits, underscores, dots
        ' and brackets are accepted: "dbo.[Color]" passes, while "Color; x" fails on the space and
        ' semicolon.
        If table Is Nothing OrElse Not Regex.IsMatch(table, "^[\w\.\[\]]+$") Then
            MsgBox("Nombre de tabla no válido.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The table must have an id column, or the query fails and the error text is shown.
        sql = "Select * from " & table & " order by id"
        Try
            connection.Open()
            adapter = New SqlDataAdapter(sql, connection)
            adapter.Fill(ds)
            'Llena el DataGridView pucesta
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DataGridView1.DataSource = BindingSource1
            ' At least two columns are assumed; the first is locked so the id stays uneditable.
            DataGridView1.Columns.Item(0).ReadOnly = True
            DataGridView1.Columns(0).Width = 30
            DataGridView1.Columns(1).Width = 213
            connection.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            connection.Close()
        End Try
    End Sub
    Sub GuardarDGV()
        Try
            'Verifica se hubo cambios en el DataGridView
            cmdBuilder = New SqlCommandBuilder(adapter)
            changes = ds.GetChanges()
            'Verifica si identifico algún cambio
            If changes IsNot Nothing Then
                'Si hay cambios actualiza el DataGridView en la Base de Datos
                adapter.Update(changes)
            End If
            ' This confirmation appears even when there were no changes.
            MsgBox("Datos Guardados.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub
    Private Sub frmGerProd_Combos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Sub setTitulo(titulo As String)
        tTitulo = titulo
        Me.Text = titulo
        lblForm.Text = UCase(titulo)
    End Sub
    Sub tblname(tbl As String)
        table = tbl
    End Sub
    Sub cboSet(cb As ComboBox)
        cbox = cb
    End Sub
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        GuardarDGV()
        LlenarDatosFormulario()
        Me.Close()
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        LlenarDatosFormulario()
        Me.Close()
    End Sub
    Sub LlenarDatosFormulario()
        ' Any other form name leaves the combo untouched.
        If GlobalVariables.VarNombreForm = "Productos" Then
            FrmProductos.LLenarComboLocal(cbox, table, "Concepto", "Concepto", True)
        ElseIf GlobalVariables.VarNombreForm = "Orden de Compra" Then
            frmPedidos.LLenarComboLocal(cbox, table, "Concepto", "Concepto", True)
        End If
    End Sub
End Class
