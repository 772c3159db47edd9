Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Maintains the Usuarios table. The grid lists rows, and a double-click copies one into the edit
''' fields. Whether the Id box is empty decides if saving inserts or updates. The photo is written
''' to the Logo column by its own button, apart from the other fields.
''' </summary>
Public Class frmUsuarios
    Dim CadenaBusqueda As String = ""

    ''' <summary>
    ''' These user32 imports are used only by the MouseMove handlers below, so that a left-button
    ''' drag on the title panel, the company label or the field panel moves the form.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <Runtime.InteropServices.DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            ' Capture is released before the message is sent to the form's own handle, so Windows
            ' takes over the drag instead of the panel keeping the mouse.
            SendMessage(Handle, &H112&, &HF012&, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same drag-to-move as the title panel, written as an early exit when the left button is not
    ''' held.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub PanelCampos_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelCampos.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click_1(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()

        Call CerrarFormulario()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The grid is loaded first, then the fields are cleared. Clearing also puts the placeholder
    ''' photo in Foto, so the form opens with no record loaded.
    ''' </summary>
    Private Sub frmUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CargarDGV()
        Call LimpiarCampos(Me)
    End Sub

    ''' <summary>
    ''' Reloads at most 250 users, ordered by name, into BindingSource1, which feeds both the
    ''' navigator and the grid. The filter box works on this same source, so a user beyond the first
    ''' 250 by name cannot be reached by filtering.
    ''' </summary>
    Sub CargarDGV()
        Dim Sql As String
        Sql = "SELECT TOP 250 Id, FechaA, Nombre, Usuario, Password, RePassword, Nivel, Departamento, Email, Capturo" &
              " from Usuarios " &
              " order by Nombre"

        Dim cn As SqlConnection = New SqlConnection(cstring)
        Try
            cn.Open()
            Dim cmd As SqlCommand
            cmd = New SqlCommand()
            cmd.CommandText = Sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn

            Dim Adat As SqlDataAdapter
            Adat = New SqlDataAdapter(cmd)
            Dim Dt As DataSet = New DataSet

            Adat.Fill(Dt)
            BindingSource1.DataSource = Dt.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVProve.DataSource = BindingSource1
            ' Columns are hidden by position, so the SELECT list order matters: 4 and 5 are
            ' Password and RePassword, and 9 is Capturo. Reordering the query would show or hide
            ' the wrong fields.
            DGVProve.Columns(4).Visible = False
            DGVProve.Columns(5).Visible = False
            DGVProve.Columns(9).Visible = False

            FormatoFilas()
            cn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The indexes follow the SELECT in CargarDGV: 0 Id, 1 FechaA, 2 Nombre, 3 Usuario, 6 Nivel, 7
    ''' Departamento, 8 Email. Columns 4, 5 and 9 are hidden there and get no header.
    ''' </summary>
    Sub FormatoFilas()
        With DGVProve
            .Columns(0).HeaderText = "Id."
            .Columns(0).Width = 50
            .Columns(1).HeaderText = "Fecha"
            .Columns(1).Width = 80

            .Columns(2).HeaderText = "Nombre."
            .Columns(2).Width = 230
            .Columns(3).HeaderText = "Usuario del Sistema"
            .Columns(3).Width = 110

            .Columns(6).HeaderText = "Nivel"
            .Columns(7).HeaderText = "Departamento"
            .Columns(7).Width = 160
            .Columns(8).HeaderText = "E-mail"
            .Columns(8).Width = 200
        End With
    End Sub

    ''LIMPIA LOS OBJETOS EN EL FORMULARIO ACTUAL
    Sub LimpiarCampos(ByVal c1 As Control)
        ' Descends into child containers, so inputs inside panels are reset too. The photo is
        ' reset inside the loop, so it changes only when the container has at least one child
        ' control.
        For Each c As Control In c1.Controls
            If TypeOf c Is TextBox Then
                c.Text = ""
            Else
                Call LimpiarCampos(c)
            End If
            If TypeOf c Is ComboBox Then
                c.Text = ""
            Else
                Call LimpiarCampos(c)
            End If
            If TypeOf c Is DateTimePicker Then
                ' Assigning today's date to Text of a DateTimePicker sets its Value to today
                ' rather than emptying it.
                c.Text = Date.Today
            Else
                Call LimpiarCampos(c)
            End If
            If TypeOf c Is CheckBox Then
                DirectCast(c, CheckBox).Checked = False
            Else
                Call LimpiarCampos(c)
            End If
            If TypeOf c Is RadioButton Then
                DirectCast(c, RadioButton).Checked = False
            Else
                Call LimpiarCampos(c)
            End If
            Foto.Image = My.Resources.Resources.sin_fotos
            Foto.SizeMode = PictureBoxSizeMode.CenterImage
        Next
    End Sub

    ''' <summary>
    ''' The fields are checked in screen order, and the first empty one gets the focus. The password
    ''' match is checked only after all seven are filled. Nothing is written unless every check
    ''' passes.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click

        If Nombre.Text Is Nothing Or IsDBNull(Nombre.Text) Or Nombre.Text = "" Then
            MsgBox("Atención!, campo Nombre es obligatorio.", vbCritical, "Mensaje del Sistema")
            Nombre.Focus()
            Exit Sub
        End If
        If Usuario.Text Is Nothing Or IsDBNull(Usuario.Text) Or Usuario.Text = "" Then
            MsgBox("Atención!, campo Usuario es obligatorio.", vbCritical, "Mensaje del Sistema")
            Usuario.Focus()
            Exit Sub
        End If
        If Password.Text Is Nothing Or IsDBNull(Password.Text) Or Password.Text = "" Then
            MsgBox("Atención!, campo Password es obligatorio.", vbCritical, "Mensaje del Sistema")
            Password.Focus()
            Exit Sub
        End If
        If RePassword.Text Is Nothing Or IsDBNull(RePassword.Text) Or RePassword.Text = "" Then
            MsgBox("Atención!, campo Conf. Password es obligatorio.", vbCritical, "Mensaje del Sistema")
            RePassword.Focus()
            Exit Sub
        End If
        If Nivel.Text Is Nothing Or IsDBNull(Nivel.Text) Or Nivel.Text = "" Then
            MsgBox("Atención!, campo Nivel es obligatorio.", vbCritical, "Mensaje del Sistema")
            Nivel.Focus()
            Exit Sub
        End If
        If Departamento.Text Is Nothing Or IsDBNull(Departamento.Text) Or Departamento.Text = "" Then
            MsgBox("Atención!, campo Departamento es obligatorio.", vbCritical, "Mensaje del Sistema")
            Departamento.Focus()
            Exit Sub
        End If
        If Email.Text Is Nothing Or IsDBNull(Email.Text) Or Email.Text = "" Then
            MsgBox("Atención!, campo Email es obligatorio.", vbCritical, "Mensaje del Sistema")
            Email.Focus()
            Exit Sub
        End If
        If RePassword.Text <> Password.Text Then
            MsgBox("Atención!, PASSWORDS NO COINCIDEN.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        Call GuardaRegistro()

    End Sub

    Sub GuardaRegistro()
        Dim Sql As String = ""
        If Id.Text = "" Then
            Sql = "INSERT INTO Usuarios (FechaA, Nombre, Usuario, Password, RePassword, Nivel, Departamento, Email, Capturo) " &
                  "VALUES (@FechaA, @Nombre, @Usuario, @Password, @RePassword, @Nivel, @Departamento, @Email, @Capturo)"
        Else
            Sql = "UPDATE Usuarios SET FechaA=@FechaA, Nombre=@Nombre, Usuario=@Usuario, Password=@Password, " &
                  "RePassword=@RePassword, Nivel=@Nivel, Departamento=@Departamento, Email=@Email, Capturo=@Capturo " &
                  "WHERE id =@Id"
        End If

        Dim cn As SqlConnection = New SqlConnection(cstring)
        Try
            Dim cmd As SqlCommand = New SqlCommand(Sql, cn)
            cn.Open()
            cmd.Parameters.AddWithValue("@FechaA", Fecha.Value)
            cmd.Parameters.AddWithValue("@Nombre", Nombre.Text)
            cmd.Parameters.AddWithValue("@Usuario", Usuario.Text)
            cmd.Parameters.AddWithValue("@Password", Password.Text)
            cmd.Parameters.AddWithValue("@RePassword", RePassword.Text)
            cmd.Parameters.AddWithValue("@Nivel", Nivel.Text)
            cmd.Parameters.AddWithValue("@Departamento", Departamento.Text)
            cmd.Parameters.AddWithValue("@Email", Email.Text)
            ' Capturo comes from varUsuarioAcceso, not from the Capturo box. Each save therefore
            ' stamps the row with that value, whatever was loaded.
            cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            cmd.Parameters.AddWithValue("@Id", Id.Text)
            cmd.ExecuteNonQuery()
            cn.Close()

            ' After an insert, Id takes the value that DMaxCriterio returns for rows with this
            ' Nombre and Usuario, with single quotes doubled in the literal. Filling Id makes the
            ' next save an UPDATE instead of a second INSERT.
            If Id.Text = "" Then
                Id.Text = DMaxCriterio("Id", "Usuarios", "Nombre='" & Nombre.Text.Replace("'", "''") & "' and Usuario='" & Usuario.Text.Replace("'", "''") & "'")
            End If

            Call CargarDGV()
            MsgBox("Atención, Datos Guardados Correctamente.", vbInformation, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Emptying bsFiltro fires its TextChanged handler, and the filter becomes Nombre like '%%'.
    ''' That matches every row with a non-null name before the reload.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        CargarDGV()

        varReporteConsulta = 0
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Call LimpiarCampos(Me)
        Nombre.Focus()
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the edit fields. This includes Password, RePassword and
    ''' Capturo: their columns are only hidden, so the row still holds their values by name.
    ''' </summary>
    Private Sub CargaRegistro()
        Dim fs As New MemoryStream

        Id.Text = DGVProve.CurrentRow.Cells("ID").Value
        Capturo.Text = DGVProve.CurrentRow.Cells("Capturo").Value
        Fecha.Text = DGVProve.CurrentRow.Cells("FechaA").Value
        Nombre.Text = DGVProve.CurrentRow.Cells("Nombre").Value
        Usuario.Text = DGVProve.CurrentRow.Cells("Usuario").Value
        Password.Text = DGVProve.CurrentRow.Cells("Password").Value
        RePassword.Text = DGVProve.CurrentRow.Cells("RePassword").Value
        Nivel.Text = DGVProve.CurrentRow.Cells("Nivel").Value
        Departamento.Text = DGVProve.CurrentRow.Cells("Departamento").Value
        Email.Text = DGVProve.CurrentRow.Cells("Email").Value

        ' Id.Text is converted to Integer for CargarImagen, and the photo is read from the
        ' database rather than from the grid.
        Foto.Image = CargarImagen(Id.Text)
    End Sub

    ''' <summary>
    ''' Reads one user's Logo bytes and decodes them. If there is no row, a NULL logo that cannot
    ''' become a Byte array, or bytes that are not an image, control goes to Catch, which returns
    ''' the xfoto resource.
    ''' </summary>
    Public Function CargarImagen(ByVal id As Integer) As Image
        Dim conn As New SqlConnection
        Try
            conn.ConnectionString = cstring
            Dim sql = "select logo from Usuarios where id = " & id
            Dim cmd As SqlCommand = New SqlCommand(sql, conn)
            conn.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader
            dr.Read()
            Dim buffer() As Byte = dr.GetValue(0)
            conn.Close()
            ' The MemoryStream is left open because a GDI+ Image built from a stream needs that
            ' stream for its whole lifetime.
            Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(buffer))
        Catch ex As Exception
            Return My.Resources.xfoto
        Finally
            conn.Dispose()
        End Try
    End Function

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Call EliminarRegistro()
    End Sub

    ''' <summary>
    ''' Needs a loaded Id and a Yes to the prompt. It deletes the Usuarios row, reloads the grid,
    ''' then deletes the Claves rows whose Usuario equals this user's Nombre, not the login name.
    ''' </summary>
    Sub EliminarRegistro()

        If Id.Text = "" Then
            MsgBox("Atención!, no existe registro cargado para Eliminar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        Dim Sql As String = "DELETE FROM Usuarios WHERE id =@Id"
        If MsgBox("Seguro(a) de eliminar el registro actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
            Try
                Dim cn As SqlConnection = New SqlConnection(cstring)
                Dim cmd As SqlCommand = New SqlCommand(Sql, cn)
                cmd.Parameters.AddWithValue("@Id", Id.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
                Call CargarDGV()
                ' This runs before LimpiarCampos because it reads Nombre.Text, which clearing
                ' would empty.
                QryInsUpDel("DELETE FROM Claves WHERE Usuario ='" & Nombre.Text.Replace("'", "''") & "'")
                Call LimpiarCampos(Me)
                MsgBox("Usuario eliminado correctamente.", vbInformation, "Mensaje del Sistema")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The file is read into memory first, so the Image does not keep the file locked. The picture
    ''' is only shown here and reaches the database only through btnGuardarImg.
    ''' </summary>
    Private Sub btnBuscImg_Click(sender As Object, e As EventArgs) Handles btnBuscImg.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Foto.Image = Bitmap.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
        End If
    End Sub

    ''' <summary>
    ''' Updates Logo on an existing row, so an Id must already be loaded or saved. With no photo in
    ''' Foto, Save throws and the exception text is shown.
    ''' </summary>
    Private Sub btnGuardarImg_Click(sender As Object, e As EventArgs) Handles btnGuardarImg.Click
        If Id.Text = "" Then
            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            Dim imagen As Byte()
            Dim ms As MemoryStream = New MemoryStream()

            Foto.Image.Save(ms, Foto.Image.RawFormat)
            imagen = ms.GetBuffer()

            Dim cn As New SqlConnection
            cn.ConnectionString = cstring
            Dim Sql As String = "UPDATE Usuarios SET Logo=@Logo WHERE ID=@Id"
            Dim cmd As New SqlCommand(Sql, cn)

            Dim pLogo As New SqlParameter("Logo", SqlDbType.Image)

            Dim ms1 As New MemoryStream
            ' The image is re-encoded as JPEG whatever format it was loaded in. CargarImagen
            ' therefore always gets JPEG bytes back for rows saved here.
            Foto.Image.Save(ms1, System.Drawing.Imaging.ImageFormat.Jpeg)
            pLogo.SqlValue = ms1.ToArray()
            cmd.Parameters.Add(pLogo)
            cmd.Parameters.AddWithValue("@Id", Id.Text)

            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            MsgBox("Foto de Usuario registrado con éxito.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only the on-screen picture changes. The stored Logo stays until btnGuardarImg runs, and that
    ''' would then save this placeholder as JPEG.
    ''' </summary>
    Private Sub btnQuitarImg_Click(sender As Object, e As EventArgs) Handles btnQuitarImg.Click
        Foto.Image = My.Resources.sin_fotos
    End Sub

    ''' <summary>
    ''' Warns when focus leaves the confirmation field but does not stop the focus change. btnGrabar
    ''' repeats the same comparison and blocks the save.
    ''' </summary>
    Private Sub RePassword_Validated(sender As Object, e As EventArgs) Handles RePassword.Validated
        If RePassword.Text <> Password.Text Then
            MsgBox("Atención!, PASSWORDS NO COINCIDEN.", vbInformation, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Filters the rows already loaded, matching any name that contains the typed text. Quotes are
    ''' doubled, so typing a'b gives Nombre like '%a''b%' and the filter expression stays valid.
    ''' </summary>
    Private Sub bsFiltro_TextChanged(sender As Object, e As EventArgs) Handles bsFiltro.TextChanged
        Dim Filtrar As String = "Nombre"
        BindingSource1.Filter = Filtrar & " like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
    End Sub

    ''' <summary>
    ''' Only a double-click on cell content loads the current row into the fields.
    ''' </summary>
    Private Sub DGVProve_CellContentDoubleClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DGVProve.CellContentDoubleClick
        Call CargaRegistro()
    End Sub

End Class
