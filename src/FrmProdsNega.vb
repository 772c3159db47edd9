' Lists the products returned by the VWProdOutStock view in a grid and offers three actions:
' reload the list, print a report of it, or open a positive stock adjustment for the selected
' product. CargarDGV fills one BindingSource that both the grid and its navigator use, then
' FormatoFilas labels the columns by position. An adjustment asks for access once per form
' instance; after that, PassRegAjuste skips the dialog.
Imports System.Data.SqlClient
Public Class FrmProdsNega

    ''' <summary>
    ''' Set to True only after an access check succeeds, so later adjustments from this form
    ''' instance skip frmAcceso.
    ''' </summary>
    Private PassRegAjuste As Boolean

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

    <Runtime.InteropServices.DllImport("user32.Dll")> Private Shared Sub ReleaseCapture()

    End Sub
    <Runtime.InteropServices.DllImport("user32.Dll")> Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmProdsNega_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CargarDGV()
    End Sub

    ''' <summary>
    ''' Runs the query again on every call and replaces the binding, so the grid shows current data,
    ''' newest load sorted by Tipo descending. A missing named column or too few columns throws
    ''' inside the Try and is shown in a message box instead of crashing the form.
    ''' </summary>
    Sub CargarDGV()

        Dim Query As String
        Query = "SELECT  * from VWProdOutStock order by Tipo DESC"
        Dim Conexion As New SqlConnection(cstring)

        Try
            Conexion.Open()
            Dim comando As New SqlCommand

            comando.CommandText = Query
            comando.CommandType = CommandType.Text
            comando.Connection = Conexion

            Dim adaptador As New SqlDataAdapter(comando)
            Dim ds As New DataSet

            adaptador.Fill(ds)

            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1

            DGVLista.DataSource = BindingSource1

            DGVLista.Columns("Maximo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("Minimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' F2 shows two decimals, so an existence of 3.5 displays as 3.50.
            DGVLista.Columns("Existencia").DefaultCellStyle.Format = "F2"
            FormatoFilas()

            Conexion.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)

        Finally
            ' Runs even when Fill or formatting throws; closing an already closed SqlConnection
            ' does not raise an error.
            Conexion.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Columns are addressed by index, so this depends on the view keeping its column order; a view
    ''' with fewer than nine columns makes it throw.
    ''' </summary>
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "Id. REG."
            .Columns(0).Width = 70
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderText = "TIPO"
            .Columns(2).HeaderText = "CODIGO"
            .Columns(2).Width = 80
            .Columns(3).HeaderText = "DESCRIPCION"
            .Columns(3).Width = 400
            .Columns(4).HeaderText = "CATEGORIA"
            .Columns(4).Width = 120
            .Columns(5).HeaderText = "UDM"
            .Columns(5).Width = 70
            .Columns(6).HeaderText = "MAXIMO"
            .Columns(6).Width = 70
            .Columns(7).HeaderText = "MINIMO"
            .Columns(7).Width = 70
            .Columns(8).HeaderText = "EXISTENCIA"
            .Columns(8).Width = 80
        End With
    End Sub

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click

        CargarDGV()
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click

        If DGVLista.CurrentRow Is Nothing Then
            MsgBox("Atención!, Primero seleccione un articulo para ajustar.", vbCritical + vbOKOnly, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Convert.ToString turns a Nothing or DBNull cell into an empty string, so the
        ' empty-string test is what catches a blank code.
        Dim CodArt As String = Convert.ToString(DGVLista.CurrentRow.Cells("Codigo").Value())
        If CodArt Is Nothing Or IsDBNull(CodArt) Or CodArt = "" Then
            MsgBox("Atención!, Primero seleccione un articulo para ajustar.", vbCritical + vbOKOnly, "Mensaje del Sistema")
            Exit Sub
        End If

        ' VarOpcion is set before the access dialog opens; the dialog's outcome is read from
        ' VarClaveOK afterwards.
        If Not PassRegAjuste Then
            VarOpcion = "Ajustes de Inventario"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK Then
            VarOrigenAjuste = "Articulos"
            PassRegAjuste = True
            ' Showing then hiding makes the adjustment form load, which reads the article from VarCodigo,
            ' before the values below are set.
            VarCodigo = CodArt
            FrmAjustesProd.Show()
            FrmAjustesProd.Hide()
            ' These fields are filled in before CargaRegistro runs, and the form is shown again
            ' only after loading.
            FrmAjustesProd.TipoAjuste.Text = "AJUSTE POSITIVO"
            FrmAjustesProd.Codigo.Text = CodArt
            FrmAjustesProd.Realizo.Text = varUsuarioAcceso
            FrmAjustesProd.CargaRegistro()
            FrmAjustesProd.Show()
            FrmAjustesProd.Motivo.Focus()
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbOKOnly + vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click

        ' Set before the report form is created, since it is the only value passed that selects
        ' which report to show.
        varTipoReporte = "PRODOUTSTOCK"
        Dim frm As New FrmRptListaV
        frm.lblEncabezado.Text = "Reporte: PRODUCTOS FUERA DE STOCK"
        frm.Text = "Reporte: PRODUCTOS FUERA DE STOCK"
        frm.ShowDialog()
    End Sub

End Class
