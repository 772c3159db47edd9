' Maintains the ListaVenta table: the user picks an article from Articulos by code or description,
' and the form fills in its description, price, photo and barcode; the user then chooses the
' Tiempo (shown as Almacén) before saving. GuardaRegistro inserts a new row when the Id box is
' empty, or updates the row whose Id it holds. It then writes a generated barcode image and the
' current photo into that row with two further UPDATE calls. Double-clicking a grid row loads that
' row into the controls, so the next save becomes an update. Saving or deleting clears the
' controls and reloads the grid through CargarDGV, while the connection string and the current
' user come from GlobalVariables.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports BarcodeLib


Public Class FrmListaVenta
    'detectar posición del mouse Encabezado
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    'Mover ventana
    Private Sub lblEncabezado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mouse capture is released before the message goes to the form's own handle, so the
        ' system can take over the drag while the left button is held; both header handlers share
        ' these steps.
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    'Mover ventana
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Checks the three required boxes in order and stops at the first empty one, focusing it for
    ''' the user; the Tiempo box is reported as ALMACEN, and the price box is not checked here.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        'Campos obligatorios: ALMACEN, CODIGO Y DESCRIPCION
        If Tiempo.Text Is Nothing Or IsDBNull(Tiempo.Text) Or Tiempo.Text = "" Then
            MsgBox("Atención!, campo ALMACEN es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Tiempo.Focus()
            Exit Sub
        End If
        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
            MsgBox("Atención!, campo CODIGO es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Codigo.Focus()
            Exit Sub
        End If
        If Descripcion.Text Is Nothing Or IsDBNull(Descripcion.Text) Or Descripcion.Text = "" Then
            MsgBox("Atención!, campo DESCRIPCION es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Descripcion.Focus()
            Exit Sub
        End If
        GuardaRegistro() 'Rutina para grabar Nuevos registros y tambíen para Editar (Actualizar) registros
    End Sub
    ''' <summary>
    ''' Builds either an INSERT or an UPDATE over the same five parameters, runs it, and makes sure
    ''' the Id box holds the row's key. It then stores the barcode and photo against that key,
    ''' clears the form and reloads the grid. Any exception along the way skips the remaining steps
    ''' and shows its text.
    ''' </summary>
    Public Sub GuardaRegistro()
        Dim Pasa As String = ""
        ' An empty Id means the controls hold a new record; a filled Id, set by a grid
        ' double-click or by an earlier insert, selects the UPDATE of that row.
        If Id.Text = "" Then
            Pasa = "INSERT INTO ListaVenta (Capturo, Tiempo, Codigo, Descripcion, PrecioV) VALUES (@Capturo, @Tiempo, @Codigo, @Descripcion, @PrecioV)"
        Else
            Pasa = "UPDATE ListaVenta SET Capturo=@Capturo, Tiempo=@Tiempo, Codigo=@Codigo, Descripcion=@Descripcion, PrecioV=@PrecioV WHERE id =@Id"
        End If
        Try
            Using SQLConn As New SqlConnection(GlobalVariables.cstring)
                Dim SQLComm As New SqlCommand(Pasa, SQLConn)
                SQLConn.Open()
                'parametros de inserción
                SQLComm.Parameters.AddWithValue("@Capturo", GlobalVariables.varUsuarioAcceso)
                SQLComm.Parameters.AddWithValue("@Tiempo", Tiempo.Text)
                SQLComm.Parameters.AddWithValue("@Codigo", Codigo.Text)
                SQLComm.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

                ' CDbl throws on an empty or non-numeric price; that happens before
                ' ExecuteNonQuery, so nothing is written and the Catch shows the error.
                SQLComm.Parameters.AddWithValue("@PrecioV", CDbl(PrecioV.Text))
                ' @Id is added only for the UPDATE text, the only statement that names it.
                If Id.Text <> "" Then
                    SQLComm.Parameters.AddWithValue("@Id", Id.Text)
                End If
                SQLComm.ExecuteNonQuery()
                SQLConn.Close()
            End Using
            ' A new row's Id is the newest one with its Codigo, Descripcion and Tiempo. Single
            ' quotes are doubled to keep the values inside the SQL literals.
            If Id.Text = "" Then
                Id.Text = DMaxCriterio("Id", "ListaVenta", "Codigo='" & Replace(Codigo.Text, "'", "''") & "' and Descripcion='" & Replace(Descripcion.Text, "'", "''") & "' and Tiempo='" & Replace(Tiempo.Text, "'", "''") & "'")
            End If
            'Código de Barras generado externamente con librerias de BarcodeLib
            GuardaCBImagen(Trim(Codigo.Text), Id.Text, Codigo.Text, "ListaVenta")
            ' Both image writes run after the Id box is filled, because each targets the row by
            ' its Id.
            GuardaFoto()
            MsgBox("Atención, Registro agregado Correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
            ' The combo boxes and picture boxes are reset by hand after LimpiarCampos so that no
            ' item stays selected and no image remains shown.
            LimpiarCampos(Me) 'Limpiar todos los controles individuales del formulario que tengan TAG <> ""
            Codigo.SelectedIndex = -1
            Descripcion.SelectedIndex = -1
            Tiempo.SelectedIndex = -1
            Foto.Image = Nothing
            Foto.SizeMode = PictureBoxSizeMode.CenterImage
            CB.Image = Nothing
            CB.SizeMode = PictureBoxSizeMode.CenterImage
            CargarDGV()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Encodes CodigoContent as a Code 128 image of 500 by 150 pixels, with black bars on a
    ''' transparent background, and stores it as PNG bytes in the CB column of the Tabla row
    ''' matching both CodeProd and IdReg. GuardaRegistro passes the trimmed code as the content but
    ''' the untrimmed text as CodeProd, so the row is matched on the code exactly as it was saved.
    ''' </summary>
    Sub GuardaCBImagen(ByVal CodigoContent As String, ByVal IdReg As Integer, ByVal CodeProd As String, ByVal Tabla As String)
        Dim b As Image
        Dim mibarcode As New Barcode

        ' Encode runs outside the Try, so an exception from it goes to the caller; from
        ' GuardaRegistro it lands in that method's Catch after the row is already saved.
        b = mibarcode.Encode(BarcodeLib.TYPE.CODE128, CodigoContent, Color.Black, Color.Transparent, 500, 150)
        Try
            Dim mstream As New MemoryStream()
            b.Save(mstream, System.Drawing.Imaging.ImageFormat.Png)
            Dim arrImage() As Byte = mstream.GetBuffer()
            Dim SQLConn As New SqlConnection
            SQLConn.ConnectionString = GlobalVariables.cstring
            ' Tabla and IdReg are joined into the SQL text because a parameter cannot stand for a
            ' table name; only the code is passed as a parameter.
            Dim Pasa As String = "UPDATE " & Tabla & " SET CB=@image WHERE Codigo =@Codigo AND Id = " & IdReg
            Dim SQLComm As New SqlCommand(Pasa, SQLConn)
            Dim prmImage As New SqlParameter("@image", SqlDbType.Image)
            Dim memStream As New IO.MemoryStream
            b.Save(memStream, System.Drawing.Imaging.ImageFormat.Png)
            ' The parameter takes ToArray of the second stream, which holds only the bytes that
            ' were written.
            prmImage.SqlValue = memStream.ToArray()
            SQLComm.Parameters.Add(prmImage)
            SQLComm.Parameters.AddWithValue("@Codigo", CodeProd)
            SQLConn.Open()
            SQLComm.ExecuteNonQuery()
            SQLConn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the picture shown in Foto into the Foto column of the ListaVenta row with the current
    ''' Id, re-encoded as JPEG. It needs a saved row, so it stops when Id is empty. When no picture
    ''' is loaded, the Save call throws and the Catch shows the exception instead of writing
    ''' anything.
    ''' </summary>
    Public Sub GuardaFoto()
        If Id.Text = "" Then
            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            Dim mstream As New MemoryStream()
            Foto.Image.Save(mstream, Foto.Image.RawFormat)
            Dim arrImage() As Byte = mstream.GetBuffer()
            Dim SQLConn As New SqlConnection
            SQLConn.ConnectionString = GlobalVariables.cstring
            Dim Pasa As String = "UPDATE ListaVenta SET Foto=@Logo WHERE ID=@Id"
            Dim SQLComm As New SqlCommand(Pasa, SQLConn)
            Dim prmImage As New SqlClient.SqlParameter("Logo", SqlDbType.Image)
            Dim memStream As New IO.MemoryStream
            Foto.Image.Save(memStream, System.Drawing.Imaging.ImageFormat.Jpeg)
            prmImage.SqlValue = memStream.ToArray()
            SQLComm.Parameters.Add(prmImage)
            SQLComm.Parameters.AddWithValue("@Id", Id.Text)
            SQLConn.Open()
            SQLComm.ExecuteNonQuery()
            SQLConn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both combo boxes are filled from Articulos before the grid loads; the selections are then
    ''' cleared so the form opens on an empty record.
    ''' </summary>
    Private Sub FrmListaVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(Codigo, "Articulos", "Codigo", "Codigo")
        LlenarCombo(Descripcion, "Articulos", "Descripcion", "Descripcion")
        CargarDGV()
        LimpiarCampos(Me)
        Codigo.SelectedIndex = -1
        Descripcion.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Reloads the whole ListaVenta table into a DataSet and binds its default view to the grid
    ''' through BindingSource1. It then hides two columns and sets alignment, currency format and
    ''' header texts. An error shows the exception and leaves the previous binding in place if it
    ''' fails before rebinding.
    ''' </summary>
    Sub CargarDGV()
        ' Rows are ordered by Tiempo ascending, then by Id descending within each Tiempo: rows
        ' with Tiempo 1 and Ids 4, 9 show as 9, 4, before any row with Tiempo 2.
        Dim Pasa As String = "SELECT  * from ListaVenta order by Tiempo, Id DESC"
        Dim SQLConn As New SqlClient.SqlConnection(GlobalVariables.cstring)
        Try
            SQLConn.Open()
            Dim SQLComm As New SqlClient.SqlCommand
            SQLComm.CommandText = Pasa
            SQLComm.CommandType = CommandType.Text
            SQLComm.Connection = SQLConn
            Dim ADP As New SqlClient.SqlDataAdapter(SQLComm)
            Dim DS As New DataSet
            ADP.Fill(DS)
            DGVLista.DataSource = Nothing
            Me.BindingSource1.DataSource = DS.Tables(0).DefaultView()
            DGVLista.DataSource = Me.BindingSource1
            ColumnasImagen(DGVLista, DS.Tables(0))
            ' Columns are hidden by position, the seventh and eighth in the table, after the six
            ' that FormatoFilas titles; reordering the table columns changes which ones are
            ' hidden.
            DGVLista.Columns(6).Visible = False
            DGVLista.Columns(7).Visible = False
            DGVLista.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("PrecioV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("PrecioV").DefaultCellStyle.Format = "C2" 'Formato a dos decimales
            DGVLista.Columns("Tiempo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            FormatoFilas()
            SQLConn.Close()
            SQLComm = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Titles depend on the column order returned by SELECT *: Id, Capturo, Tiempo, Codigo,
    ''' Descripcion, PrecioV.
    ''' </summary>
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "Id. Reg"
            .Columns(1).HeaderText = "Capturo"
            .Columns(2).HeaderText = "Almacén"
            .Columns(3).HeaderText = "Codigo"
            .Columns(4).HeaderText = "Descripción"
            .Columns(5).HeaderText = "Precio Vta."
        End With
    End Sub

    ''' <summary>
    ''' On Enter with a non-empty code, fills the description, price, photo and barcode of the
    ''' matching article from Articulos, then moves on to the Tiempo list. Other keys, or an empty
    ''' code, do nothing.
    ''' </summary>
    Private Sub Codigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Codigo.KeyDown
        'detectar presion de la tecla enter, salta al siguiente control
        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
        Else
            If e.KeyCode = Keys.Enter Then
                ' Cargar campo CODIGO
                Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
                ' The locals PrecioV and Id shadow the controls of the same names, which is why
                ' the control is reached through Me.PrecioV and the form's Id box is left
                ' untouched.
                Dim PrecioV As Double = DLookup("PrecioV", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
                Dim Id As Double = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
                ' Images come from the Articulos row, so a new ListaVenta record starts with the
                ' article's photo, which GuardaFoto later copies into ListaVenta.
                Me.Foto.Image = CargarImagen(CInt(Id), "Foto", "Articulos")
                Me.CB.Image = CargarImagen(CInt(Id), "CB", "Articulos")
                Foto.SizeMode = PictureBoxSizeMode.Zoom
                Me.PrecioV.Text = PrecioV.ToString("c2")
                ' Tiempo is cleared and its list opened so the user must pick it afresh for each
                ' article.
                Tiempo.Focus()
                Tiempo.SelectedIndex = -1
                Tiempo.DroppedDown = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Repeats the KeyDown lookups whenever the code box is validated, so leaving the box with a
    ''' code also fills the other fields.
    ''' </summary>
    Private Sub Codigo_Validated(sender As Object, e As EventArgs) Handles Codigo.Validated
        If Codigo.Text Is Nothing Or IsDBNull(Codigo.Text) Or Codigo.Text = "" Then
        Else
            ' Cargar campo CODIGO
            Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            Dim Id As Double = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            Me.Foto.Image = CargarImagen(CInt(Id), "Foto", "Articulos")
            Me.CB.Image = CargarImagen(CInt(Id), "CB", "Articulos")
            Foto.SizeMode = PictureBoxSizeMode.Zoom
            Dim PrecioV As Double = DLookup("PrecioV", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            Me.PrecioV.Text = PrecioV.ToString("c2")
            Tiempo.Focus()
            Tiempo.SelectedIndex = -1
            Tiempo.DroppedDown = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reverse lookup: finds the article's code by exact description. The Id and images are then
    ''' fetched through that code, and the price through the description.
    ''' </summary>
    Private Sub Descripcion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Descripcion.KeyDown
        'detectar presion de la tecla enter, salta al siguiente control
        If Descripcion.Text Is Nothing Or IsDBNull(Descripcion.Text) Or Descripcion.Text = "" Then
        Else
            If e.KeyCode = Keys.Enter Then
                ' Cargar campo Descripcion
                Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
                Dim Id As Double = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
                Me.Foto.Image = CargarImagen(CInt(Id), "Foto", "Articulos")
                Me.CB.Image = CargarImagen(CInt(Id), "CB", "Articulos")
                Foto.SizeMode = PictureBoxSizeMode.Zoom
                Dim PrecioV As Double = DLookup("PrecioV", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
                Me.PrecioV.Text = PrecioV.ToString("c2")
                Tiempo.Focus()
                Tiempo.SelectedIndex = -1
                Tiempo.DroppedDown = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as Descripcion_KeyDown, but runs whenever the description box is validated.
    ''' </summary>
    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        If Descripcion.Text Is Nothing Or IsDBNull(Descripcion.Text) Or Descripcion.Text = "" Then
        Else

            ' Cargar campo Descripcion
            Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
            Dim Id As Double = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            Me.Foto.Image = CargarImagen(CInt(Id), "Foto", "Articulos")
            Me.CB.Image = CargarImagen(CInt(Id), "CB", "Articulos")
            Foto.SizeMode = PictureBoxSizeMode.Zoom
            Dim PrecioV As Double = DLookup("PrecioV", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
            Me.PrecioV.Text = PrecioV.ToString("c2")
            Tiempo.Focus()
            Tiempo.SelectedIndex = -1
            Tiempo.DroppedDown = True
            Exit Sub

        End If
    End Sub
    ''' <summary>
    ''' Once a Tiempo is chosen and validated, focus moves on to the price.
    ''' </summary>
    Private Sub Tiempo_Validated(sender As Object, e As EventArgs) Handles Tiempo.Validated
        PrecioV.Focus()
    End Sub

    ''' <summary>
    ''' Loads the grid's current row into the controls; setting the Id box turns the next save into
    ''' an UPDATE and makes the row the target of Eliminar.
    ''' </summary>
    Private Sub DGVLista_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVLista.CellContentDoubleClick
        Me.Id.Text = DGVLista.CurrentRow.Cells("ID").Value
        Me.Tiempo.Text = DGVLista.CurrentRow.Cells("Tiempo").Value
        Me.Capturo.Text = DGVLista.CurrentRow.Cells("Capturo").Value
        Me.Codigo.Text = DGVLista.CurrentRow.Cells("Codigo").Value
        Me.Descripcion.Text = DGVLista.CurrentRow.Cells("Descripcion").Value
        ' The stored price is read as a number and redisplayed in currency format, matching how
        ' lookups fill the box.
        Dim PrecioV As Double = DGVLista.CurrentRow.Cells("PrecioV").Value
        Me.PrecioV.Text = PrecioV.ToString("c2")
        ' Images here come from the ListaVenta row itself, not from Articulos.
        Me.Foto.Image = CargarImagen(CInt(Me.Id.Text), "Foto", "ListaVenta")
        Me.CB.Image = CargarImagen(CInt(Me.Id.Text), "CB", "ListaVenta")
        Foto.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Deletes the loaded row only when the Id box holds a key and the user confirms; afterwards
    ''' the grid is reloaded and the form is cleared the same way as after a save.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If Id.Text = "" Then
            MsgBox("Atención!, no existe registro cargado para Eliminar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        Dim sqldel As String = ""
        sqldel = " DELETE FROM ListaVenta WHERE id =@Id"
        If MsgBox("Seguro(a) de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            Try
                Dim SQLConn As New SqlConnection(GlobalVariables.cstring)
                Dim SQLComm As New SqlCommand(sqldel, SQLConn)
                SQLComm.Parameters.AddWithValue("@Id", Id.Text)
                SQLConn.Open()
                SQLComm.ExecuteNonQuery()
                SQLConn.Close()
                CargarDGV()
                LimpiarCampos(Me)
                Codigo.SelectedIndex = -1
                Descripcion.SelectedIndex = -1
                Tiempo.SelectedIndex = -1
                Foto.Image = Nothing
                Foto.SizeMode = PictureBoxSizeMode.CenterImage
                CB.Image = Nothing
                CB.SizeMode = PictureBoxSizeMode.CenterImage
                MsgBox("Datos eliminados correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The shared report type is set before the report form is created and shown modally, so the
    ''' value is already in place when that form loads.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GlobalVariables.varTipoReporte = "LISTA DE VENTA - ALMACEN 1"
        Dim Reporte As New FrmRptListaV
        Reporte.lblEncabezado.Text = "Reporte: LISTA DE VENTA - ALMACEN 1"
        Reporte.Text = "Reporte: LISTA DE VENTA - ALMACEN 1"
        Reporte.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as Button1 but for almacén 2; only the report type and the captions differ.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GlobalVariables.varTipoReporte = "LISTA DE VENTA - ALMACEN 2"
        Dim Reporte As New FrmRptListaV
        Reporte.lblEncabezado.Text = "Reporte: LISTA DE VENTA - ALMACEN 2"
        Reporte.Text = "Reporte: LISTA DE VENTA - ALMACEN 2"
        Reporte.ShowDialog()
    End Sub
End Class
