Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Deployment.Internal.CodeSigning
Imports System.Runtime.InteropServices

Public Class Frmcombos

    ''' <summary>
    ''' Win32 entry points called only by the two MouseMove handlers below.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' Acts only while the left button is held, and releases mouse capture before the message is
    ''' sent to the form's Handle. PanelBarraTitulo_MouseMove repeats the same steps so both header
    ''' surfaces respond alike.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Both checks must pass before GuardaRegistro runs. On failure the message names the field and
    ''' focus returns to it. Combo is not checked here, so it relies on the value set at load and
    ''' after each clear.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        '****** CAMPOS OBLIGATORIOS ****
        If (Codigo.Text Is Nothing) Or (IsDBNull(Codigo.Text)) Or (Codigo.Text = "") Then
            MsgBox("Atención!, campo CODIGO es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Codigo.Focus()
            Exit Sub
        End If
        If (Descripcion.Text Is Nothing) Or (IsDBNull(Descripcion.Text)) Or (Descripcion.Text = "") Then
            MsgBox("Atención!, campo DESCRIPCION es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Descripcion.Focus()
            Exit Sub
        End If
        '************************************
        GuardaRegistro()
    End Sub
    ''' <summary>
    ''' Chooses INSERT when Id is empty and UPDATE otherwise, so the Id textbox is the only flag for
    ''' a new row. After the row is written it makes sure Id holds the key, saves the barcode and
    ''' photo against it, resets the form for the next entry and reloads the grid. Any exception
    ''' stops the remaining steps and is shown in full.
    ''' </summary>
    Sub GuardaRegistro()

        Dim SqlStr As String = ""

        If Id.Text = "" Then
            SqlStr = "INSERT INTO Combos (Capturo, Combo, Codigo, Descripcion) VALUES (@Capturo, @Combo, @Codigo, @Descripcion)"
        Else
            SqlStr = "UPDATE combos SET Capturo=@Capturo, Combo=@combo, Codigo=@Codigo, Descripcion=@Descripcion WHERE id =@Id"
        End If

        Try
            Dim SqlCon As SqlConnection = New SqlConnection(cstring)
            Dim SqlCmd As SqlCommand = New SqlCommand(SqlStr, SqlCon)
            SqlCon.Open()
            ' Capturo always records the current user from varUsuarioAcceso, on updates as well as
            ' inserts. @Id is added even for the INSERT, whose statement does not reference it.
            SqlCmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            SqlCmd.Parameters.AddWithValue("@Combo", Combo.Text)
            SqlCmd.Parameters.AddWithValue("@Codigo", Codigo.Text)
            SqlCmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            SqlCmd.Parameters.AddWithValue("@Id", Id.Text)
            SqlCmd.ExecuteNonQuery()
            SqlCon.Close()

            If Id.Text = "" Then
                ' The INSERT returns no key, so the new Id is the newest row with this Combo,
                ' Codigo and Descripcion. Quotes are doubled so the text stays inside the SQL literal, e.g.
                ' O'Neil becomes O''Neil. Id.Text must be set here because the barcode and photo
                ' saves both key on it.
                Id.Text = DMaxCriterio("Id", "Combos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "' and Descripcion='" & Replace(Descripcion.Text, "'", "''") & "' and Combo='" & Replace(Combo.Text, "'", "''") & "'")
            End If

            '********** GUARDAR CODIGO DE BARRAS EN UNA IMAGEN. OJO EL PARAMETRO DE CAMPOS ID Y COD DEBEN DE OBTENERSE EN EL FORMULARIO LLMADOR
            GuardaCBImagen(Trim(Codigo.Text), CInt(Id.Text), Codigo.Text, "Combos")

            ''********** GUARDAR FOTOGRAFIA EN LA BASE DE DATOS
            GuardaFoto()

            MsgBox("Atención, Registro agregado Correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")

            'LIMPIAR CAMPOS
            LimpiarCampos(Me)
            ' Clearing puts FrmArticulos.Codigo back into Combo so the next entry and CargarDGV
            ' stay on the same combo. The picture boxes are emptied and set back to CenterImage.
            Codigo.SelectedIndex = -1
            Descripcion.SelectedIndex = -1
            Combo.Text = FrmArticulos.Codigo.Text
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
    ''' Builds a 500 by 150 Code 128 image of CodigoContent in black on a transparent background and
    ''' stores it as PNG bytes in the CB column of Tabla. The row is matched on both Codigo and Id,
    ''' so CodeProd must equal the stored Codigo exactly; the caller passes trimmed text for the
    ''' barcode but untrimmed text for matching. Errors are shown and swallowed, so the caller goes
    ''' on to the photo.
    ''' </summary>
    Sub GuardaCBImagen(ByVal CodigoContent As String, ByVal IdReg As Integer, ByVal CodeProd As String, ByVal Tabla As String)
        '****** CREA Y GUARDA UNA IMAGEN EN LA BASE DE DATOS
        Dim CB As BarcodeLib.Barcode
        Dim Img As Image
        CB = New BarcodeLib.Barcode()
        Img = CB.Encode(BarcodeLib.TYPE.CODE128, CodigoContent, Color.Black, Color.Transparent, 500, 150)

        Try

            Dim MS As New MemoryStream
            Img.Save(MS, Imaging.ImageFormat.Png)
            Dim bytImagen() As Byte = MS.GetBuffer

            '************ guarda imagen codigo de barras en campo tipo Image ****************
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = cstring
            ' Tabla is joined into the SQL text because a table name cannot be passed as a
            ' parameter; the only call here passes "Combos".
            Dim sql As String = "UPDATE " & Tabla & " SET CB=@image WHERE Codigo =@Codigo AND Id = @Id"
            Dim cm As New SqlClient.SqlCommand(sql, cn)

            Dim p As New SqlClient.SqlParameter
            p.ParameterName = "@image"
            p.SqlDbType = SqlDbType.Image

            ' PNG keeps the transparent background, and ToArray returns only the bytes actually
            ' written.
            Dim memoryStream As MemoryStream = New MemoryStream()
            Img.Save(memoryStream, ImageFormat.Png)
            p.SqlValue = memoryStream.ToArray()
            cm.Parameters.Add(p)
            cm.Parameters.AddWithValue("@Codigo", CodeProd)
            cm.Parameters.AddWithValue("@Id", IdReg)
            cn.Open()
            cm.ExecuteNonQuery()
            cn.Close()
            '************************************************************************
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the current Foto picture into the Foto column of the Combos row with this Id, so it
    ''' needs the key that GuardaRegistro has just ensured. If Foto holds no image, the Save call
    ''' raises an exception, which is shown, and the row is left untouched.
    ''' </summary>
    Sub GuardaFoto()

        If Id.Text = "" Then
            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Try
            Dim ms As New MemoryStream
            Foto.Image.Save(ms, Foto.Image.RawFormat)
            Dim bytImagen() As Byte = ms.GetBuffer

            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = cstring
            Dim sql As String = "UPDATE Combos SET Foto=@Logo WHERE ID=@Id"
            Dim cm As New SqlClient.SqlCommand(sql, cn)
            Dim p As New SqlClient.SqlParameter
            p.ParameterName = "Logo"
            p.SqlDbType = SqlDbType.Image
            Dim oImageStream As System.IO.MemoryStream = New System.IO.MemoryStream()
            ' Re-encoding means the stored bytes are JPEG whatever format the picture was loaded
            ' in.
            Foto.Image.Save(oImageStream, Imaging.ImageFormat.Jpeg)
            p.SqlValue = oImageStream.ToArray()
            cm.Parameters.Add(p)
            cm.Parameters.AddWithValue("@Id", Id.Text)
            cn.Open()
            cm.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Order matters here. The lists are filled before LimpiarCampos, the selection is then
    ''' cleared, and Combo must be set from FrmArticulos before CargarDGV because the grid query
    ''' filters on Combo.Text.
    ''' </summary>
    Private Sub Frmcombos_Load(sender As Object, e As EventArgs) Handles Me.Load
        'cargar combos de busqueda
        LlenarCombo(Codigo, "Articulos", "Codigo", "Codigo")
        LlenarCombo(Descripcion, "Articulos", "Descripcion", "Descripcion")
        LimpiarCampos(Me)
        Codigo.SelectedIndex = -1
        Descripcion.SelectedIndex = -1
        Combo.Text = FrmArticulos.Codigo.Text
        CargarDGV()
    End Sub

    ''' <summary>
    ''' Loads every Combos row whose Combo equals Combo.Text. Since all rows share one Combo value,
    ''' the sort effectively puts the newest Id first. The grid is unbound before rebinding through
    ''' BindingSource1 so its columns are rebuilt from the new table, and ColumnasImagen gets the
    ''' table before columns are hidden and titled.
    ''' </summary>
    Sub CargarDGV()
        Dim SqlStr As String
        SqlStr = "SELECT  * from Combos where Combo=@Combo order by combo, Id DESC"

        Dim SqlCon As SqlConnection = New SqlConnection(cstring)
        Try
            SqlCon.Open()
            Dim SqlCmd As SqlCommand = New SqlCommand()
            SqlCmd.CommandText = SqlStr
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.Connection = SqlCon
            SqlCmd.Parameters.AddWithValue("@Combo", Combo.Text)
            Dim adapter As SqlDataAdapter = New SqlDataAdapter(SqlCmd)
            Dim ds As DataSet = New DataSet()
            adapter.Fill(ds)
            DGVLista.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            DGVLista.DataSource = BindingSource1
            ColumnasImagen(DGVLista, ds.Tables(0))

            ' Columns 5 and 6 are hidden by position, which depends on the column order SELECT *
            ' returns; FormatoFilas relies on the same order for columns 0 to 4.
            DGVLista.Columns(5).Visible = False
            DGVLista.Columns(6).Visible = False

            DGVLista.Columns("Id").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVLista.Columns("Combo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            FormatoFilas()

            SqlCon.Close()
            SqlCmd = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try


    End Sub
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "Id. Reg"
            .Columns(1).HeaderText = "Capturo"
            .Columns(2).HeaderText = "Combo"
            .Columns(3).HeaderText = "Codigo"
            .Columns(4).HeaderText = "Descripción"
        End With
    End Sub

    ''' <summary>
    ''' On Enter, fills Descripcion and the article's photo and barcode from the Articulos row with
    ''' this Codigo, doubling quotes so the code stays inside the literal. Codigo_Validated repeats
    ''' the lookup when focus leaves the field, so either action confirms a code.
    ''' </summary>
    Private Sub Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Codigo.KeyDown
        Dim Prec As Double
        Dim IdArt As Double

        ' An empty Codigo is skipped so no lookup runs with a blank key.
        If (Codigo.Text Is Nothing) Or (IsDBNull(Codigo.Text)) Or (Codigo.Text = "") Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            Prec = DLookup("PrecioV", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
            IdArt = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")

            Foto.Image = CargarImagen(IdArt, "Foto", "Articulos")
            CB.Image = CargarImagen(IdArt, "CB", "Articulos")
            Foto.SizeMode = PictureBoxSizeMode.Zoom

        End If
    End Sub

    Private Sub Codigo_Validated(sender As Object, e As EventArgs) Handles Codigo.Validated
        Dim IdArt As Double

        If (Codigo.Text Is Nothing) Or (IsDBNull(Codigo.Text)) Or (Codigo.Text = "") Then Exit Sub

        Descripcion.Text = DLookup("Descripcion", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")
        IdArt = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")

        Foto.Image = CargarImagen(IdArt, "Foto", "Articulos")
        CB.Image = CargarImagen(IdArt, "CB", "Articulos")
        Foto.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Works in reverse: the description finds the article's Codigo, and that Codigo then finds its
    ''' Id, so the images follow whatever Codigo the description lookup returned.
    ''' </summary>
    Private Sub Descripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles Descripcion.KeyDown
        Dim IdArt As Double

        If (Descripcion.Text Is Nothing) Or (IsDBNull(Descripcion.Text)) Or (Descripcion.Text = "") Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
            IdArt = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")

            Foto.Image = CargarImagen(IdArt, "Foto", "Articulos")
            CB.Image = CargarImagen(IdArt, "CB", "Articulos")
            Foto.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub
    ''' <summary>
    ''' Same lookups as the Enter handler, run when focus leaves Descripcion.
    ''' </summary>
    Private Sub Descripcion_Validated(sender As Object, e As EventArgs) Handles Descripcion.Validated
        Dim IdArt As Double

        If (Descripcion.Text Is Nothing) Or (IsDBNull(Descripcion.Text)) Or (Descripcion.Text = "") Then Exit Sub

        Codigo.Text = DLookup("Codigo", "Articulos", "Descripcion='" & Replace(Descripcion.Text, "'", "''") & "'")
        IdArt = DLookup("Id", "Articulos", "Codigo='" & Replace(Codigo.Text, "'", "''") & "'")

        Foto.Image = CargarImagen(IdArt, "Foto", "Articulos")
        CB.Image = CargarImagen(IdArt, "CB", "Articulos")
        Foto.SizeMode = PictureBoxSizeMode.Zoom

    End Sub
    ''' <summary>
    ''' Loads the double-clicked row into the form. Cells are read by column name, so renaming table
    ''' columns breaks this. Setting Id makes the next save an UPDATE of this row. Unlike the
    ''' article lookups, the images come from the Combos row itself, keyed by its Id.
    ''' </summary>
    Private Sub DGVLista_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVLista.CellContentDoubleClick
        Id.Text = DGVLista.CurrentRow.Cells("ID").Value
        Combo.Text = DGVLista.CurrentRow.Cells("Combo").Value
        Capturo.Text = DGVLista.CurrentRow.Cells("Capturo").Value
        Codigo.Text = DGVLista.CurrentRow.Cells("Codigo").Value
        Descripcion.Text = DGVLista.CurrentRow.Cells("Descripcion").Value

        '******** CARGA FOTO E IMAGEN DE CODIGO DE BARRAS PARA EL ID DADO
        Foto.Image = CargarImagen(CInt(Id.Text), "Foto", "Combos")
        CB.Image = CargarImagen(CInt(Id.Text), "CB", "Combos")
        Foto.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Needs a loaded row and a Yes answer. The grid is reloaded before the fields are cleared,
    ''' while Combo.Text still shows the loaded row's combo. Clearing then restores Combo from
    ''' FrmArticulos and empties both pictures, so no stale Id remains for the next save.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If Id.Text = "" Then
            MsgBox("Atención!, no existe registro cargado para Eliminar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        Dim SqlStr As String = ""
        SqlStr = " DELETE FROM Combos WHERE id =@Id"

        If MsgBox("Seguro(a) de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            Try
                Dim SqlCon As SqlConnection = New SqlConnection(cstring)
                Dim SqlCmd As SqlCommand = New SqlCommand(SqlStr, SqlCon)
                SqlCmd.Parameters.AddWithValue("@Id", Id.Text)
                SqlCon.Open()
                SqlCmd.ExecuteNonQuery()
                SqlCon.Close()

                CargarDGV()

                LimpiarCampos(Me)
                Codigo.SelectedIndex = -1
                Descripcion.SelectedIndex = -1
                Combo.Text = FrmArticulos.Codigo.Text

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

End Class
