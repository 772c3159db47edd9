' Lists operational staff records from the PersonalOP table in a grid, filters them by name, and
' lets an authorised user create, edit and delete records and store a photo for each one. On load
' the grid is filled and the entry fields are cleared. "Nuevo" opens a blank capture, and
' double-clicking a row fills the fields from that row and its photo. "Grabar" validates the
' fields, then inserts or updates through GuardaRegistro and reloads the grid. Two form-level
' flags coordinate this: save marks a capture in progress and blocks closing, starting another
' capture or loading a row, while PassReg remembers that the access dialog has already been
' passed.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO

Public Class FrmPersonalOP
    ''' <summary>
    ''' Set True after the first successful access check and never reset in this form. Later New,
    ''' load-row and delete actions then set VarClaveOK directly instead of showing frmAcceso again,
    ''' and the Validated handlers stop clearing typed text.
    ''' </summary>
    Dim PassReg As Boolean
    ''' <summary>
    ''' True from "Nuevo" until a successful save, a discard or a delete. Loading a row from the
    ''' grid does not set it, so an edit in progress does not block closing.
    ''' </summary>
    Dim save As Boolean = False
    ''' <summary>
    ''' P/Invoke declarations with empty bodies; the runtime binds each one to the user32 export of
    ''' the same name.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <System.Runtime.InteropServices.DllImport("user32.Dll")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    ''' <summary>
    ''' While the left button is held, releases mouse capture and sends the form a system message so
    ''' it can be dragged from this panel. The same pair of calls is repeated for the label and the
    ''' fields panel below.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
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
    ''' <summary>
    ''' Closing is refused while a capture is unsaved; the user must save or discard first.
    ''' </summary>
    Private Sub btnCerrar_Click_1(sender As Object, e As EventArgs) Handles btnCerrar.Click
        If save = True Then
            MsgBox("Atención! Hay una captura de personal en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else
            Me.Close()
            Me.Dispose()
            CerrarFormulario()
        End If
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' The grid is loaded before the fields are cleared, so the form opens with data listed and an
    ''' empty, unsaved entry area.
    ''' </summary>
    Private Sub FrmPersonalOP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDGV()
        LimpiarCampos(Me)
    End Sub
    ''' <summary>
    ''' Fills a DataSet with every PersonalOP row sorted by name and binds it through
    ''' BindingSource1. Binding this way lets bsFiltro filter the table's DefaultView without
    ''' querying again. Errors show the full exception text and leave the previous grid contents in
    ''' place.
    ''' </summary>
    Public Sub CargarDGV()
        Dim sql As String = "SELECT * from PersonalOP  order by Nombre"
        Dim cnn As New SqlConnection(cstring)
        Try
            cnn.Open()
            Dim cmm As SqlCommand = New SqlCommand
            Dim dap As SqlDataAdapter
            Dim ds As DataSet
            cmm.CommandText = sql
            cmm.CommandType = CommandType.Text
            cmm.Connection = cnn
            dap = New SqlDataAdapter(cmm)
            ds = New DataSet()
            dap.Fill(ds)
            ' Clearing the grid's source first makes it rebuild its columns for the new table.
            DGVPersonal.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVPersonal.DataSource = BindingSource1
            ColumnasImagen(DGVPersonal, ds.Tables(0))
            ' Columns are addressed by index, following the table's column order. Adding or
            ' reordering columns in PersonalOP shifts which columns are hidden here and titled in
            ' FormatoFilas.
            DGVPersonal.Columns(1).Visible = False
            DGVPersonal.Columns(9).Visible = False
            FormatoFilas()
            cnn.Close()
            cmm = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Sets captions and widths by column index, so it only works after CargarDGV has bound the
    ''' grid.
    ''' </summary>
    Public Sub FormatoFilas()
        With DGVPersonal
            .Columns(0).HeaderText = "Id."
            .Columns(0).Width = 50
            .Columns(2).HeaderText = "Fecha"
            .Columns(2).Width = 80
            .Columns(3).HeaderText = "Nombre"
            .Columns(3).Width = 230
            .Columns(4).HeaderText = "No. Reloj"
            .Columns(4).Width = 110
            .Columns(5).HeaderText = "Turno"
            .Columns(0).Width = 65
            .Columns(6).HeaderText = "Puesto"
            .Columns(0).Width = 65
            .Columns(7).HeaderText = "Area"
            .Columns(0).Width = 65
            .Columns(8).HeaderText = "Supervisor"
            .Columns(8).Width = 200
        End With
    End Sub
    ''' <summary>
    ''' Recursively resets every TextBox, ComboBox, DateTimePicker (to today), CheckBox and
    ''' RadioButton under c1. Each type test recurses into the child when it is not of that type, so
    ''' a container's children are visited several times, but each reset gives the same result. The
    ''' photo is reset once per child visited, so a control with no children leaves it unchanged.
    ''' </summary>
    Public Sub LimpiarCampos(ByVal c1 As Control)
        Dim c2 As Control
        For Each c2 In c1.Controls
            If TypeOf c2 Is TextBox Then
                c2.Text = ""
            Else
                LimpiarCampos(c2)
            End If
            If TypeOf c2 Is ComboBox Then
                c2.Text = ""
            Else
                LimpiarCampos(c2)
            End If
            If TypeOf c2 Is DateTimePicker Then
                c2.Text = Date.Today()
            Else
                LimpiarCampos(c2)
            End If
            If TypeOf c2 Is CheckBox Then
                CType(c2, CheckBox).Checked = False
            Else
                LimpiarCampos(c2)
            End If
            If TypeOf c2 Is RadioButton Then
                CType(c2, RadioButton).Checked = False
            Else
                LimpiarCampos(c2)
            End If
            Foto.Image = My.Resources.sin_fotos
            Foto.SizeMode = PictureBoxSizeMode.CenterImage
        Next
    End Sub
    ''' <summary>
    ''' Checks the six required fields in order. Only the first empty one gets a message and the
    ''' focus, and GuardaRegistro runs only when all six are filled. Fecha and Capturo are not
    ''' checked.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        If Nombre.Text = Nothing Or IsDBNull(Nombre.Text) Or Nombre.Text = "" Then
            MsgBox("Atención!, campo Nombre es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Nombre.Focus()
        ElseIf NoReloj.Text = Nothing Or IsDBNull(NoReloj.Text) Or NoReloj.Text = "" Then
            MsgBox("Atención!, campo No. Reloj es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            NoReloj.Focus()
        ElseIf Turno.Text = Nothing Or IsDBNull(Turno.Text) Or Turno.Text = "" Then
            MsgBox("Atención!, campo Turno es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Turno.Focus()
        ElseIf Puesto.Text = Nothing Or IsDBNull(Puesto.Text) Or Puesto.Text = "" Then
            MsgBox("Atención!, campo Puesto es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Puesto.Focus()
        ElseIf Area.Text = Nothing Or IsDBNull(Area.Text) Or Area.Text = "" Then
            MsgBox("Atención!, campo Area es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Area.Focus()
        ElseIf Supervisor.Text = Nothing Or IsDBNull(Supervisor.Text) Or Supervisor.Text = "" Then
            MsgBox("Atención!, campo Supervisor es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Supervisor.Focus()
        Else
            GuardaRegistro()
        End If
    End Sub
    Public Sub GuardaRegistro()
        Dim query As String = ""
        If Id.Text = "" Then
            query = "INSERT INTO PersonalOP (Capturo, Fecha, Nombre, NoReloj, Turno, Puesto, Area, Supervisor) VALUES (@Capturo, @Fecha, @Nombre, @NoReloj, @Turno, @Puesto, @Area, @Supervisor)"
        Else
            query = "UPDATE PersonalOP SET Capturo=@Capturo, Fecha=@Fecha, Nombre=@Nombre, NoReloj=@NoReloj, Turno=@Turno, Puesto=@Puesto, Area=@Area, Supervisor=@Supervisor WHERE id =@Id"
        End If
        Try
            Dim cnn As New SqlConnection(cstring)
            Dim cmd As New SqlCommand(query, cnn)
            cnn.Open()
            cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            cmd.Parameters.AddWithValue("@Fecha", Fecha.Value)
            cmd.Parameters.AddWithValue("@Nombre", Nombre.Text)
            cmd.Parameters.AddWithValue("@NoReloj", NoReloj.Text)
            cmd.Parameters.AddWithValue("@Turno", Turno.Text)
            cmd.Parameters.AddWithValue("@Puesto", Puesto.Text)
            cmd.Parameters.AddWithValue("@Area", Area.Text)
            cmd.Parameters.AddWithValue("@Supervisor", Supervisor.Text)
            cmd.Parameters.AddWithValue("@Id", Id.Text)
            cmd.ExecuteNonQuery()
            cnn.Close()
            ' Filling Id after an insert makes a second "Grabar" update this row instead of
            ' inserting a duplicate. It also lets btnGuardarImg store a photo for it.
            If Id.Text = "" Then
                ' The new row is found again as the newest one with this name and clock number.
                Id.Text = DMaxCriterio("Id", "PersonalOP", "Nombre='" & Nombre.Text.Replace("'", "''") & "' and NoReloj='" & NoReloj.Text.Replace("'", "''") & "'")
            End If
            CargarDGV()
            ' save is cleared only on success. If the query throws, the capture stays open and
            ' closing remains blocked.
            save = False
            MsgBox("Atención, Datos Guardados Correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Emptying the filter box fires its TextChanged handler, which sets a filter matching any
    ''' name. The grid is then reloaded from the database.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        CargarDGV()
        varReporteConsulta = 0
    End Sub
    ''' <summary>
    ''' Shows frmAcceso only until the first success, with VarOpcion naming this form. The result is
    ''' read from VarClaveOK after the dialog closes.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If save = True Then
            MsgBox("Atención! Hay una captura de personal en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If PassReg = False Then
            VarOpcion = "Personal Operativo"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True
            LimpiarCampos(Me)
            Foto.Image = My.Resources.sin_fotos
            Capturo.Text = varUsuarioAcceso
            btnGrabar.Enabled = True
            btnEliminar.Enabled = True
            save = True
            Nombre.Focus()
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking a cell's content loads that row into the fields.
    ''' </summary>
    Private Sub DGVProve_CellContentDoubleClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DGVPersonal.CellContentDoubleClick
        CargaRegistro()
    End Sub
    ''' <summary>
    ''' Guarded by the same unsaved-capture check and access pattern as "Nuevo". Cells are read by
    ''' column name, so this does not depend on column order. If a cell value cannot be converted,
    ''' for example a null, the exception is shown and the fields already assigned keep their new
    ''' values.
    ''' </summary>
    Private Sub CargaRegistro()
        Dim stream As New MemoryStream()
        If save = True Then
            MsgBox("Atención! Hay una captura de personal en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else
            If PassReg = False Then
                VarOpcion = "Personal Operativo"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If
            If VarClaveOK = True Then
                PassReg = True
                Try
                    Id.Text = DGVPersonal.CurrentRow.Cells("Id").Value
                    Capturo.Text = DGVPersonal.CurrentRow.Cells("Capturo").Value
                    Fecha.Text = DGVPersonal.CurrentRow.Cells("Fecha").Value
                    Nombre.Text = DGVPersonal.CurrentRow.Cells("Nombre").Value
                    NoReloj.Text = DGVPersonal.CurrentRow.Cells("NoReloj").Value
                    Turno.Text = DGVPersonal.CurrentRow.Cells("Turno").Value
                    Puesto.Text = DGVPersonal.CurrentRow.Cells("Puesto").Value
                    Area.Text = DGVPersonal.CurrentRow.Cells("Area").Value
                    Supervisor.Text = DGVPersonal.CurrentRow.Cells("Supervisor").Value
                    ' Id.Text is converted to Integer for the call, so a non-numeric Id ends in
                    ' the Catch below.
                    Foto.Image = CargarImagen(Id.Text)
                    btnGrabar.Enabled = True
                    btnEliminar.Enabled = True
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
                End Try
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the photo bytes of the record with this id and decodes them. A missing row, a null
    ''' photo or bytes that are not an image all raise an exception. In those cases the xfoto
    ''' resource is returned, which differs from the sin_fotos image used for an empty form.
    ''' </summary>
    Public Function CargarImagen(id As Integer) As Image
        Try
            Dim conexion As New SqlConnection()
            conexion.ConnectionString = cstring
            Dim cmdString As String = "select foto from PersonalOP where id = " & id
            Dim comando As SqlCommand = New SqlCommand(cmdString, conexion)
            conexion.Open()
            Dim dr As SqlDataReader = comando.ExecuteReader()
            dr.Read()
            Dim imageInBytes As Byte() = CType(dr.GetValue(0), Byte())
            conexion.Close()
            Return Image.FromStream(New MemoryStream(imageInBytes))
        Catch ex As Exception
            'Si el empleado no tiene foto
            Return My.Resources.xfoto
        End Try
    End Function
    ''' <summary>
    ''' The log text is built first so it records the Id and name before the fields are cleared.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim conten As String
        conten = "No. de Reg.: " & Id.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Nombre: " & Nombre.Text
        ' And binds tighter than Or, so this branch is taken when Id is Nothing or DBNull, or when
        ' Id is empty while a capture is in progress. It discards the unsaved capture without
        ' touching the database.
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" And save = True Then
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                Capturo.Text = ""
                LimpiarCampos(Me)
                btnEliminar.Enabled = True
                save = False
            End If
        Else
            ' Any other case deletes by Id after the access check and a confirmation, writes a log
            ' entry through CreaBitacora, clears the form and reloads the grid.
            If PassReg = False Then
                VarOpcion = "Personal Operativo"
                frmAcceso.ShowDialog()
            Else
                VarClaveOK = True
            End If
            If VarClaveOK = True Then
                PassReg = True
                If MsgBox("Atención! Esta seguro de eliminar el registro actual?", vbYesNo, "Mensaje del Sistema") = vbYes Then
                    Dim query As String = "DELETE FROM PersonalOP WHERE Id=@Id"
                    Try
                        Dim cnn As New SqlConnection(cstring)
                        Dim cmd As New SqlCommand(query, cnn)
                        cnn.Open()
                        cmd.Parameters.AddWithValue("@Id", Id.Text)
                        cmd.ExecuteNonQuery()
                        cnn.Close()
                        CreaBitacora(varUsuarioAcceso, "Personal Operativo", "Eliminar Regisro", conten)
                        Capturo.Text = ""
                        LimpiarCampos(Me)
                        btnEliminar.Enabled = True
                        save = False
                        CargarDGV()
                        MsgBox("Atención! registro eliminado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
                    End Try
                End If
            Else
                MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The chosen picture is only displayed; it reaches the database through btnGuardarImg.
    ''' </summary>
    Private Sub btnBuscImg_Click(sender As Object, e As EventArgs) Handles btnBuscImg.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The file is read into memory, so it is not kept open while the image is in use.
            Foto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
        End If
    End Sub
    ''' <summary>
    ''' Stores the displayed picture as the photo of an already saved record. That is why an empty
    ''' Id is rejected, since the UPDATE needs a row to target.
    ''' </summary>
    Private Sub btnGuardarImg_Click(sender As Object, e As EventArgs) Handles btnGuardarImg.Click
        If Id.Text = "" Then
            MsgBox("Debe haber un Id de registro ya guardado o preexistente.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            Dim ms As New MemoryStream()
            Foto.Image.Save(ms, Foto.Image.RawFormat)
            Dim arr() As Byte = ms.GetBuffer
            Dim conexion As New SqlConnection
            conexion.ConnectionString = cstring
            Dim consulta As String = "UPDATE PersonalOP SET Foto=@Logo WHERE ID=@Id"
            Dim comando As New SqlCommand(consulta, conexion)
            Dim parameter = New SqlParameter("Logo", SqlDbType.Image)
            ' The stored bytes are a fresh JPEG encoding of the displayed image, not the original
            ' file, so they can differ from the source and lose transparency.
            Dim ms1 As New MemoryStream()
            Foto.Image.Save(ms1, System.Drawing.Imaging.ImageFormat.Jpeg)
            parameter.SqlValue = ms1.ToArray()

            comando.Parameters.Add(parameter)
            comando.Parameters.AddWithValue("@Id", Id.Text)
            conexion.Open()
            comando.ExecuteNonQuery()
            conexion.Close()
            MsgBox("Foto de Personal Op. registrado con éxito.", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Only changes the display. The stored photo stays until btnGuardarImg saves, which would then
    ''' store this placeholder image.
    ''' </summary>
    Private Sub btnQuitarImg_Click(sender As Object, e As EventArgs) Handles btnQuitarImg.Click
        Foto.Image = My.Resources.sin_fotos
    End Sub
    ''' <summary>
    ''' Filters the bound view by name with a contains match. Quotes are doubled so the filter
    ''' expression stays valid: typing O'Br gives Nombre like '%O''Br%'.
    ''' </summary>
    Private Sub bsFiltro_TextChanged(sender As Object, e As EventArgs) Handles bsFiltro.TextChanged
        Dim Busq As String = "Nombre"
        BindingSource1.Filter = Busq & " like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
    End Sub
    ''' <summary>
    ''' Text typed before "Nuevo" is discarded with a reminder, but only until the access check has
    ''' passed once.
    ''' </summary>
    Private Sub Nombre_Validated(sender As Object, e As EventArgs) Handles Nombre.Validated
        If save = False And PassReg = False And Nombre.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            Nombre.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same rule as for Nombre, applied to the clock number field.
    ''' </summary>
    Private Sub NoReloj_Validated(sender As Object, e As EventArgs) Handles NoReloj.Validated
        If save = False And PassReg = False And NoReloj.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO")
            NoReloj.Text = ""
        End If
    End Sub
End Class
