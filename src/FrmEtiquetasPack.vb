' Shows the packing lines of the current pack, lets the user type a label count, pieces per label
' and a note for each line, and writes one temporary label record per requested label before
' opening the label report. Loading runs CargarDGV, which binds the query result and then calls
' FormatoFilas, so the column indexes used there depend on the SELECT column order. The three
' typed columns are unbound grid columns. Their values exist only in the grid until
' BtnImprimirET_Click copies them into EtiEmbTempo.
Imports System.Data.SqlClient
Public Class FrmEtiquetasPack
    'Librerías para mover el formulario mediante el mouse
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    'EVENTOS PARA MOVER EL FORMULARIO A TRAVES DEL MOUSE
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a drag with the left button held moves the form; any other mouse movement over the
        ' title bar is ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' Same drag handling as the title panel, so that the label sitting on the bar does not block
    ''' moving the form.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmEtiquetasPack_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDGV()
    End Sub
    Public Sub CargarDGV()
        ' Clearing the data source, rows and columns first lets a reload rebuild the grid from
        ' scratch instead of stacking columns from an earlier load.
        DGVData.DataSource = Nothing
        DGVData.Rows.Clear()
        DGVData.Columns.Clear()

        Dim qrySelect As String = "SELECT DatosClienteEnvio, NoPO, Fecha, Linea, NoParte, Descripcion, UDM, CantEnv from VwEmbLabels WHERE NoPack=@NoPack order by Linea ASC"
        Dim Conn As New SqlConnection(cstring)
        Try
            Conn.Open()
            Dim sqlComando As New SqlCommand
            sqlComando.CommandText = qrySelect
            sqlComando.CommandType = CommandType.Text
            sqlComando.Connection = Conn
            ' Rows are limited to the pack held in NoPack and ordered by line number.
            sqlComando.Parameters.AddWithValue("@NoPack", NoPack)
            Dim adp As New SqlDataAdapter(sqlComando)
            Dim ds As New DataSet()
            adp.Fill(ds)
            ' Asignar un  BindingSource
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            ' Asignar el BindingSource como DataSource del DataGridView
            DGVData.DataSource = BindingSource1

            ' The three typed columns are added after the eight bound ones, so they take indexes 8
            ' to 10 and stay editable, because FormatoFilas only locks 0 to 7.
            If Not DGVData.Columns.Contains("Etiquetas") Then
                Dim txtCol As New DataGridViewTextBoxColumn()
                txtCol.Name = "Etiquetas"
                txtCol.HeaderText = "ETIQUETAS"
                txtCol.Width = 100
                txtCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DGVData.Columns.Add(txtCol)
            End If
            If Not DGVData.Columns.Contains("Piezas") Then
                Dim txtCol As New DataGridViewTextBoxColumn()
                txtCol.Name = "Piezas"
                txtCol.HeaderText = "PIEZAS"
                txtCol.Width = 60
                txtCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DGVData.Columns.Add(txtCol)
            End If
            If Not DGVData.Columns.Contains("Notas") Then
                Dim txtCol As New DataGridViewTextBoxColumn()
                txtCol.Name = "Notas"
                txtCol.HeaderText = "NOTAS"
                txtCol.Width = 250
                txtCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                DGVData.Columns.Add(txtCol)
            End If
            ' Formatting runs only after binding, since it addresses the bound columns by
            ' position.
            FormatoFilas()
            Conn.Close()
            sqlComando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    Public Sub FormatoFilas()
        With DGVData
            ' Indexes follow the SELECT order: 0 to 2 are customer data, PO and date, and 5 is the
            ' description, all hidden but still kept for the insert.
            For i As Integer = 0 To 2 Step 1
                .Columns(i).Visible = False
            Next
            .Columns(5).Visible = False

            For i As Integer = 0 To 7
                .Columns(i).ReadOnly = True
            Next

            .Columns(3).HeaderText = "Lin."
            .Columns(3).Width = 35
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "NO. PARTE"
            .Columns(4).Width = 120

            .Columns(5).HeaderText = "DESCRIPCION"
            .Columns(5).Width = 250

            .Columns(6).HeaderText = "UDM"
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "CANT. ENV."
            .Columns(7).Width = 95
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

    'Obtiene únicamente dígitos
    Private Sub DGVData_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DGVData.EditingControlShowing
        ' The grid reuses one editing TextBox across cells, so the digit filter is always detached
        ' first and attached again only for the Etiquetas and Piezas columns, leaving Notas as
        ' free text.
        Dim txt = TryCast(e.Control, TextBox)
        If txt IsNot Nothing Then
            ' Remove handler to avoid duplicates
            RemoveHandler txt.KeyPress, AddressOf SoloNumeros_KeyPress
            Select Case DGVData.CurrentCell.OwningColumn.Name
                Case "Etiquetas", "Piezas"
                    AddHandler txt.KeyPress, AddressOf SoloNumeros_KeyPress
            End Select
        End If
    End Sub

    Private Sub SoloNumeros_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Si no es control y no es dígito, ignorar
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BtnProcOTS_Click(sender As Object, e As EventArgs) Handles BtnProcOTS.Click
        'Colocar nulo la información en cada celda de las tres siguientes columnas: etiquetas, piezas y notas
        For Each row As DataGridViewRow In DGVData.Rows
            ' Only the typed columns are blanked; the bound pack data stays as loaded.
            If Not row.IsNewRow Then
                row.Cells("Etiquetas").Value = Nothing
                row.Cells("Piezas").Value = Nothing
                row.Cells("Notas").Value = Nothing
            End If
        Next
    End Sub

    Private Sub BtnImprimirET_Click(sender As Object, e As EventArgs) Handles BtnImprimirET.Click
        'Limpiar la tabla EtiEmbTempo
        Call QryInsUpDel("DELETE FROM EtiEmbTempo")

        'Insertar los datos del grid en la tabla EtiEmbTempo
        For Each row As DataGridViewRow In DGVData.Rows
            ' A blank or zero label count skips the line, and so does the new row, whose empty
            ' cell converts to 0.
            If CeldaEntero(row.Cells("Etiquetas").Value) <> 0 Then
                ' One record is inserted per label. For example, Etiquetas 3 with Piezas 50 gives
                ' three rows, each with Qty 50.
                For i As Integer = 1 To CeldaEntero(row.Cells("Etiquetas").Value)
                    Dim sqlInsert As String = "INSERT INTO EtiEmbTempo (Customer, NoParte, NoPack, NoPO, Fecha, Qty, Notas) VALUES (@Customer, @NoParte, @NoPack, @NoPO, @Fecha, @Qty, @Notas)"
                    Using dbConnection As New SqlConnection(cstring)
                        Dim dbCommand As New SqlCommand(sqlInsert, dbConnection)
                        dbConnection.Open()

                        dbCommand.Parameters.AddWithValue("@Customer", row.Cells("DatosClienteEnvio").Value)
                        dbCommand.Parameters.AddWithValue("@NoParte", row.Cells("NoParte").Value)
                        dbCommand.Parameters.AddWithValue("@NoPack", NoPack)
                        dbCommand.Parameters.AddWithValue("@NoPO", row.Cells("NoPO").Value)
                        dbCommand.Parameters.AddWithValue("@Fecha", row.Cells("Fecha").Value)
                        ' A blank Piezas cell is stored as Qty 0.
                        dbCommand.Parameters.AddWithValue("@Qty", CeldaEntero(row.Cells("Piezas").Value))

                        Dim notaCell = row.Cells("Notas").Value
                        ' An empty note is sent as database null rather than as text.
                        If notaCell Is Nothing OrElse Convert.IsDBNull(notaCell) Then
                            dbCommand.Parameters.AddWithValue("@Notas", DBNull.Value)
                        Else
                            dbCommand.Parameters.AddWithValue("@Notas", notaCell.ToString())
                        End If

                        dbCommand.ExecuteNonQuery()

                        dbCommand = Nothing
                        dbConnection.Close()
                    End Using
                Next
            End If
        Next

        ' The report opens modally only after every insert has finished, so the temporary table is
        ' complete when it is shown.
        varTipoReporte = "ETI-EMPAQUE"
        Dim rephMan As New frmRepUniHMan()
        rephMan.lblEncabezado.Text = "Reporte: Etiqueta de Empaque"
        rephMan.Text = "Reporte: Etiqueta de Empaque"
        rephMan.ShowDialog()
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both become 0. Any other value goes through Convert.ToInt32, which throws
    ''' on non-numeric text or on a number beyond the Integer range.
    ''' </summary>
    Private Function CeldaEntero(valor As Object) As Integer
        If valor Is Nothing OrElse Convert.IsDBNull(valor) Then Return 0
        Return Convert.ToInt32(valor)
    End Function
End Class
