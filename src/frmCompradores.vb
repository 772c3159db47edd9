' Shows a database table in an editable grid, saves its edits, then refreshes a combo box on the
' calling form from that table. Callers set the table with tblname and the combo with cboSet
' before calling CargarDGV1, which builds the adapter that GuardarDGV later needs. Both buttons
' refresh the combo through LlenarDatosFormulario before closing.
Imports System.Data.SqlClient

Public Class frmCompradores
    Dim connectionString As String
    Dim connection As SqlConnection
    Dim adapter As SqlDataAdapter
    Dim cmdBuilder As SqlCommandBuilder
    Dim ds As New DataSet
    Dim changes As DataSet
    Dim sql, table As String
    Private cbox As ComboBox
    Private tTitulo As String
    ''' <summary>
    ''' Set only when GuardarDGV finishes without an exception, so btnGrabar_Click closes the form
    ''' only after a successful save.
    ''' </summary>
    Private guardado As Boolean

    Public Sub setTitulo(ByVal titulo As String)
        tTitulo = titulo
        Me.Text = titulo
        lblForm.Text = UCase(titulo)
    End Sub

    Public Sub tblname(ByVal tbl As String)
        table = tbl
    End Sub

    Public Sub cboSet(ByVal cb As ComboBox)
        cbox = cb
    End Sub

    Public Sub CargarDGV1()
        ' Detaching the grid and clearing ds first keeps a repeated load from adding the same rows
        ' again.
        DataGridView1.DataSource = Nothing
        ds.Clear()

        connectionString = GlobalVariables.cstring
        connection = New SqlConnection(connectionString)

        sql = "Select * from " & table & " order by id"

        Try
            connection.Open()
            adapter = New SqlDataAdapter(sql, connection)
            adapter.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DataGridView1.DataSource = BindingSource1

            ' These settings assume the table has at least nine columns; with fewer, the index
            ' error is caught and shown below.
            DataGridView1.Columns(0).ReadOnly = True 'bloquear la columna del numero que es de identificacion
            DataGridView1.Columns(0).Width = 40
            DataGridView1.Columns(1).Width = 160
            DataGridView1.Columns(2).Width = 130
            DataGridView1.Columns(3).Width = 160
            DataGridView1.Columns(4).Width = 40
            DataGridView1.Columns(5).Width = 150
            DataGridView1.Columns(6).Width = 60
            DataGridView1.Columns(7).Width = 70
            DataGridView1.Columns(8).Width = 90

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            connection.Close()
        End Try
    End Sub

    Public Sub GuardarDGV()
        guardado = False
        Try
            ' Builds the insert, update and delete commands from the adapter's select.
            cmdBuilder = New SqlCommandBuilder(adapter)
            changes = ds.GetChanges

            ' GetChanges returns Nothing when no row was edited, so the save still counts as
            ' successful.
            If Not changes Is Nothing Then
                adapter.Update(changes)
            End If

            guardado = True
            MsgBox("Datos Guardados.", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        GuardarDGV()
        If Not guardado Then Exit Sub
        LlenarDatosFormulario()
        Me.Close()
    End Sub


    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' The combo is refreshed even when the form closes without saving.
        LlenarDatosFormulario()
        Me.Close()
    End Sub

    Public Sub LlenarDatosFormulario()
        frmPedidos.LLenarComboLocal(cbox, table, "Comprador", "Comprador", True)
    End Sub
End Class
