' Windows Forms screen for the Clientes table, with a grid of customer rows, a set of capture
' fields, and buttons to add, edit, search, delete, attach a photo, pick a PathEncuesta file and
' print. Rows go from SQL Server into a DataSet, then through BindingSource1 to DGVClientes and
' its navigator. CargarRegistro copies a chosen row into the fields, and GuardarRegistro builds an
' INSERT or UPDATE from them and then reloads the grid. Two flags carry state across handlers:
' save is True while a new capture is open and blocks closing, New and loading another row, and
' PassReg records that frmAcceso already approved the user on this form. The photo is stored by
' its own UPDATE, so a record must be saved and have an Id before its image can be written.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Diagnostics.Eventing.Reader
Imports System.Runtime.InteropServices
Public Class FrmClientes
#Region "Codigo para mover la ventana desde la barra de titulo"
    ''' <summary>
    ''' Win32 entry points used by the three MouseMove handlers below, so the title panel, the
    ''' company label and the fields panel can each drag the borderless window.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' A move starts only while the left button is held; plain pointer movement and other
        ' buttons are ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The control under the pointer holds the mouse capture while the button is down, and
        ' releasing it first lets the window itself receive the system command sent next and carry
        ' on the drag.
        ReleaseCapture()
        ' The message goes to the form's own handle, so the whole form moves whichever surface is
        ' pressed; the same two calls are repeated in the label and panel handlers, so a change
        ' here must be made in all three.
        SendMessage(Me.Handle, &H112, 61458, 0)
    End Sub
    Private Sub lblEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, 61458, 0)
    End Sub
    Private Sub PanelCampos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelCampos.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, 61458, 0)
    End Sub
#End Region
    ''' <summary>
    ''' ANSI user32 functions that are used only by the constructor, to change this window's owner
    ''' value and its class value.
    ''' </summary>
    Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal Dt As IntPtr, ByVal UI As Integer) As Integer
    Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal Dt As IntPtr, ByVal IDF As Integer, ByVal IGT As Integer) As Integer
    Declare Function GetDesktopWindow Lib "user32" Alias "GetDesktopWindow" () As Integer
    Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal Wo As IntPtr, ByVal NI As Integer, ByVal NK As Integer) As Integer
    Public SD As Integer
    Private CadenaBusqueda As String = ""
    ''' <summary>
    ''' Set True the first time frmAcceso approves an action; from then on New, Edit and Delete skip
    ''' the dialog for the life of this form instance, because nothing sets it back to False.
    ''' </summary>
    Private PassReg As Boolean
    ''' <summary>
    ''' True only while a capture opened with New is unsaved; GuardarRegistro, both Delete paths and
    ''' Load set it back to False. Loading an existing row does not set it, so a loaded record can
    ''' be left without saving.
    ''' </summary>
    Private save As Boolean = False

    ''' <summary>
    ''' The border change and both window calls run between SuspendLayout and ResumeLayout(False),
    ''' so no layout pass happens until all of them are applied.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.SuspendLayout()  ' para evitar el bug del borde blanco
        Me.FormBorderStyle = FormBorderStyle.None
        ' Writes the desktop window handle into the window value at index -8; the value
        ' SetWindowLong returns is kept in SD.
        SD = SetWindowLong(Me.Handle, -8, GetDesktopWindow)
        ' Reads the class value at -26 and writes it back with &H20000 ORed in, so bits already
        ' set on the class are kept and a second call would change nothing.
        SetClassLong(Me.Handle, -26, GetClassLong(Me.Handle, -26) Or &H20000)
        Me.ResumeLayout(False)
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' An unsaved new capture stops the form from closing; the user must Save it, or discard it
        ' with Delete, first.
        If save = True Then
            MsgBox("Atención! Hay una captura de cliente en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If
        Me.Close()
        Me.Dispose()
        CerrarFormulario()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' PathEncuesta is styled like a link (blue, underlined, hand cursor) because a
        ' double-click on it opens the file it names.
        PathEncuesta.ForeColor = Color.Blue
        PathEncuesta.Font = New Font(PathEncuesta.Font, FontStyle.Underline)
        PathEncuesta.Cursor = Cursors.Hand
        ' The print mode starts at the unfiltered value 0; a search later sets it to 1.
        varReporteConsulta = 0
        CargarDGV()
        LlenaBusqueda()
        ' The fields are cleared after the grid loads, and save is forced back to False, so the
        ' form opens with no capture in progress.
        LimpiarCampos(Me)
        save = False
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, and turns Nothing
    ''' into an empty string. Example: it's becomes it''s, which the server reads back as it's.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return If(valor, "").Replace("'", "''")
    End Function

#Region "Estructura del DGV "
    ''' <summary>
    ''' Loads the 50 rows with the highest Id, newest first, and binds them to the grid; this is the
    ''' default view, used at Load, after each save and after a delete.
    ''' </summary>
    Public Sub CargarDGV()
        Dim qryLinea As String = "SELECT TOP 50 * from Clientes order by Id DESC"
        Dim CnxLinea As New SqlClient.SqlConnection(cstring)
        Try
            CnxLinea.Open()
            Dim cmdLinea As New SqlClient.SqlCommand
            cmdLinea.CommandText = qryLinea
            cmdLinea.CommandType = CommandType.Text
            cmdLinea.Connection = CnxLinea
            Dim dadataLinea As New SqlClient.SqlDataAdapter(cmdLinea)
            Dim ds As New DataSet
            dadataLinea.Fill(ds)
            ' The grid is unbound before BindingSource1 gets the new view, so it rebuilds its
            ' columns from the fresh table; the navigator and the grid share BindingSource1 and
            ' therefore the same current row.
            DGVClientes.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVClientes.DataSource = BindingSource1
            ' ColumnasImagen receives the filled table before any column is hidden or renamed.
            ColumnasImagen(DGVClientes, ds.Tables(0))
            ' Columns are hidden by position, and the positions follow the column order of
            ' Clientes because the query uses SELECT *; adding or reordering table columns shifts
            ' every index here, in FormatoFilas, in LlenaDatos and in CargaTodas.
            DGVClientes.Columns(1).Visible = False
            DGVClientes.Columns(3).Visible = False
            DGVClientes.Columns(13).Visible = False
            DGVClientes.Columns(17).Visible = False
            DGVClientes.Columns(18).Visible = False
            DGVClientes.Columns(19).Visible = False
            DGVClientes.Columns(20).Visible = False
            DGVClientes.Columns(21).Visible = False
            DGVClientes.Columns(22).Visible = False
            DGVClientes.Columns(23).Visible = False
            DGVClientes.Columns(24).Visible = False
            DGVClientes.Columns(25).Visible = False
            DGVClientes.Columns(26).Visible = False
            ' Headers are set after binding and hiding, because the grid columns exist only once
            ' DataSource is set.
            FormatoFilas()
            CnxLinea.Close()
            cmdLinea = Nothing
        Catch ex As Exception
            ' Any failure, including a table with fewer columns than the indexes used above, ends
            ' here as a message showing the full exception text.
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Renames headers by position, 0 to 23 only; later columns keep the names that come from the
    ''' query. It throws if fewer than 24 columns are bound, and each of its three callers catches
    ''' that inside its own Try.
    ''' </summary>
    Public Sub FormatoFilas()
        With DGVClientes
            .Columns(0).HeaderText = "Id. Reg."
            .Columns(1).HeaderText = "Sucursal"
            .Columns(2).HeaderText = "Fecha Alta"
            .Columns(3).HeaderText = "Capturo"
            .Columns(4).HeaderText = "Nombre Comercial"
            .Columns(5).HeaderText = "Razón Social"
            .Columns(6).HeaderText = "Calle"
            .Columns(7).HeaderText = "Número"
            .Columns(8).HeaderText = "Colonia"
            .Columns(9).HeaderText = "Codigo Postal"
            .Columns(10).HeaderText = "Ciudad"
            .Columns(11).HeaderText = "Estado"
            .Columns(12).HeaderText = "Pais"
            .Columns(13).HeaderText = "RFC"
            .Columns(14).HeaderText = "Contácto 1"
            .Columns(15).HeaderText = "Teléfono 1"
            .Columns(16).HeaderText = "Email 1"
            .Columns(17).HeaderText = "Contácto 2"
            .Columns(18).HeaderText = "Teléfono 2"
            .Columns(19).HeaderText = "Email 2"
            .Columns(20).HeaderText = "Contácto 3"
            .Columns(21).HeaderText = "Teléfono 3"
            .Columns(22).HeaderText = "Email 3"
            .Columns(23).HeaderText = "Foto"

        End With
    End Sub
#End Region 'ESTRUCTURA DEL GRID
#Region "Estructra y busqueda por ComboBox"
    ''' <summary>
    ''' Builds an in-memory two-column table of search choices and binds it to the toolbar combo.
    ''' bsFiltro_KeyDown compares against the Descripcion text, so a description renamed here must
    ''' be renamed there too.
    ''' </summary>
    Public Sub LlenaBusqueda()
        Dim t As New DataTable("Tabla")
        t.Columns.Add("Codigo")
        t.Columns.Add("Descripcion")

        Dim r As DataRow = t.NewRow()
        r("Codigo") = "RazonSoc"
        r("Descripcion") = "Razón Social"
        t.Rows.Add(r)

        r = t.NewRow()
        r("Codigo") = "NombreComp"
        r("Descripcion") = "Nombre Comercial"
        t.Rows.Add(r)

        r = t.NewRow()
        r("Codigo") = "Tel"
        r("Descripcion") = "Teléfono"
        t.Rows.Add(r)

        r = t.NewRow()
        r("Codigo") = "Contacto"
        r("Descripcion") = "Contácto"
        t.Rows.Add(r)

        Me.bsCriterio.ComboBox.DataSource = t
        Me.bsCriterio.ComboBox.ValueMember = "Codigo"
        Me.bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then 'Sentencia if agregada segun dice en el foro*************
                ' The criterion is picked by the combo's displayed text, not by its ValueMember.
                ' The typed text is quoted with SqlTexto and wrapped in % so it matches anywhere
                ' in the column; for example Teléfono with 55 typed gives Telefono1 like '%55%'.
                If bsCriterio.ComboBox.Text = "Razón Social" Then
                    varCriterioConsulta = "RazonSoc like '%" & SqlTexto(Me.bsFiltro.Text) & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Nombre Comercial" Then
                    varCriterioConsulta = "NombreComp like '%" & SqlTexto(Me.bsFiltro.Text) & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Teléfono" Then
                    varCriterioConsulta = "Telefono1 like '%" & SqlTexto(Me.bsFiltro.Text) & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Contácto" Then
                    varCriterioConsulta = "Contacto1 like '%" & SqlTexto(Me.bsFiltro.Text) & "%'"
                End If

                ' If the combo text matches none of the four choices, varCriterioConsulta keeps
                ' its previous value and LlenaDatos reruns the last condition.
                LlenaDatos() 'Me rellena el Grid
                'Se activa la varible global de impresion.
                varReporteConsulta = 1

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the condition held in varCriterioConsulta against all of Clientes, oldest Id first, and
    ''' binds the result the same way CargarDGV does. The variable must hold a complete condition;
    ''' when it is empty the statement is not valid SQL and the error ends in the message box below.
    ''' </summary>
    Public Sub LlenaDatos()
        Dim qryCliente As String = "SELECT * from Clientes where " & varCriterioConsulta & " order by Id"
        Dim CnxCliente As New SqlClient.SqlConnection(cstring)
        Try
            CnxCliente.Open()
            Dim cmdCliente As New SqlClient.SqlCommand
            cmdCliente.CommandText = qryCliente
            cmdCliente.CommandType = CommandType.Text
            cmdCliente.Connection = CnxCliente
            Dim dadapter As New SqlClient.SqlDataAdapter(cmdCliente)
            Dim ds As New DataSet
            dadapter.Fill(ds)
            DGVClientes.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVClientes.DataSource = BindingSource1
            ColumnasImagen(DGVClientes, ds.Tables(0))
            DGVClientes.Columns(1).Visible = False
            DGVClientes.Columns(3).Visible = False
            DGVClientes.Columns(13).Visible = False
            DGVClientes.Columns(17).Visible = False  'Cotacto2
            DGVClientes.Columns(18).Visible = False  'Tel 2
            DGVClientes.Columns(19).Visible = False  'Email2
            DGVClientes.Columns(20).Visible = False  'Contacto3
            DGVClientes.Columns(21).Visible = False  'Tel3
            DGVClientes.Columns(22).Visible = False   'Email3
            DGVClientes.Columns(23).Visible = False 'FotoProd
            DGVClientes.Columns(24).Visible = False 'PathQR
            DGVClientes.Columns(25).Visible = False 'Path Encuesta
            DGVClientes.Columns(26).Visible = False 'Fecha Enc.
            DGVClientes.Columns(27).Visible = False 'Fecha Prox. Enc.

            FormatoFilas()
            CnxCliente.Close()
            cmdCliente = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region 'Busqueda por combobox

    ''' <summary>
    ''' Checks fourteen required fields in the order written and stops at the first empty one,
    ''' moving focus to it. Contacto2, Contacto3, their phones and emails and PathEncuesta are
    ''' optional, and GuardarRegistro runs only after every check passes.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        If Sucursal.Text Is Nothing Or IsDBNull(Sucursal.Text) Or Sucursal.Text = "" Then
            MsgBox("Atención! el campo Sucursal es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Sucursal.Focus()
            Exit Sub
        End If
        If NombreComp.Text Is Nothing Or IsDBNull(NombreComp.Text) Or NombreComp.Text = "" Then
            MsgBox("Atención! el campo Nombre es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            NombreComp.Focus()
            Exit Sub
        End If
        If RazonSoc.Text Is Nothing Or IsDBNull(RazonSoc.Text) Or RazonSoc.Text = "" Then
            MsgBox("Atención! el campo Razon Social es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            RazonSoc.Focus()
            Exit Sub
        End If
        If Calle.Text Is Nothing Or IsDBNull(Calle.Text) Or Calle.Text = "" Then
            MsgBox("Atención! el campo Calle es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Calle.Focus()
            Exit Sub
        End If
        If Numero.Text Is Nothing Or IsDBNull(Numero.Text) Or Numero.Text = "" Then
            MsgBox("Atención! el campo Numero es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Numero.Focus()
            Exit Sub
        End If
        If Colonia.Text Is Nothing Or IsDBNull(Colonia.Text) Or Colonia.Text = "" Then
            MsgBox("Atención! el campo Colonia es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Colonia.Focus()
            Exit Sub
        End If
        If CodPos.Text Is Nothing Or IsDBNull(CodPos.Text) Or CodPos.Text = "" Then
            MsgBox("Atención! el campo Codigo Postal es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            CodPos.Focus()
            Exit Sub
        End If
        If Ciudad.Text Is Nothing Or IsDBNull(Ciudad.Text) Or Ciudad.Text = "" Then
            MsgBox("Atención! el campo Ciudad es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Ciudad.Focus()
            Exit Sub
        End If
        If Estado.Text Is Nothing Or IsDBNull(Estado.Text) Or Estado.Text = "" Then
            MsgBox("Atención! el campo Estado es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Estado.Focus()
            Exit Sub
        End If
        If Pais.Text Is Nothing Or IsDBNull(Pais.Text) Or Pais.Text = "" Then
            MsgBox("Atención! el campo Pais es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Pais.Focus()
            Exit Sub
        End If
        If RFC.Text Is Nothing Or IsDBNull(RFC.Text) Or RFC.Text = "" Then
            MsgBox("Atención! el campo RFC es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            RFC.Focus()
            Exit Sub
        End If
        If Contacto1.Text Is Nothing Or IsDBNull(Contacto1.Text) Or Contacto1.Text = "" Then
            MsgBox("Atención! el campo Contacto 1 es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Contacto1.Focus()
            Exit Sub
        End If
        If Telefono1.Text Is Nothing Or IsDBNull(Telefono1.Text) Or Telefono1.Text = "" Then
            MsgBox("Atención! el campo Telefono 1 es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Telefono1.Focus()
            Exit Sub
        End If
        If Email1.Text Is Nothing Or IsDBNull(Email1.Text) Or Email1.Text = "" Then
            MsgBox("Atención! el campo E-Mail es obligatorio.", MsgBoxStyle.Critical, "Mensaje del Sistema")
            Email1.Focus()
            Exit Sub
        End If
        GuardarRegistro()
    End Sub
    ''' <summary>
    ''' Writes the capture fields to Clientes: an empty Id means a new row (INSERT), otherwise the
    ''' row with that Id is updated. Every typed text goes through SqlTexto, and the user name comes
    ''' from varUsuarioAcceso. The photo is in neither statement; btnGuardarImg stores it.
    ''' </summary>
    Public Sub GuardarRegistro()
        Dim FechaEncomienda As String = ""
        Dim ProxEncomienda As String = ""
        ' A picker left in Custom format is the blank state set by New or by a right-click, and it
        ' is saved as an empty string; any other format is saved as yyyy-MM-dd.
        If FechaEnc.Format <> DateTimePickerFormat.Custom Then
            FechaEncomienda = FechaEnc.Value.ToString("yyyy-MM-dd")
        End If
        If FechaProxEnc.Format <> DateTimePickerFormat.Custom Then
            ProxEncomienda = FechaProxEnc.Value.ToString("yyyy-MM-dd")
        End If

        Dim queryInsUpd As String = ""
        ' The INSERT takes FechaAlta from the Fecha picker, while the UPDATE below leaves
        ' FechaAlta as stored and replaces Usuario with the current user.
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" Then
            queryInsUpd = "INSERT INTO Clientes (Sucursal, FechaAlta, Usuario, NombreComp, RazonSoc, Calle, Numero, " &
                "Colonia, CodPos, Ciudad, Estado, Pais, RFC, Contacto1, Telefono1, Email1, Contacto2, Telefono2, " &
                "Email2, Contacto3, Telefono3, Email3, PathEncuesta, FechaEnc, FechaProxEnc) " &
                "VALUES ('" & SqlTexto(Sucursal.Text) & "','" & Me.Fecha.Value.ToString("yyyy-MM-dd") & "', '" & varUsuarioAcceso & "', '" & SqlTexto(NombreComp.Text) & "', '" &
                SqlTexto(RazonSoc.Text) & "', '" & SqlTexto(Calle.Text) & "', '" & SqlTexto(Numero.Text) & "', '" & SqlTexto(Colonia.Text) & "', '" & SqlTexto(CodPos.Text) & "', '" & SqlTexto(Ciudad.Text) &
                "', '" & SqlTexto(Estado.Text) & "', '" & SqlTexto(Pais.Text) & "', '" & SqlTexto(RFC.Text) & "', '" & SqlTexto(Contacto1.Text) & "', '" & SqlTexto(Telefono1.Text) & "', '" & SqlTexto(Email1.Text) &
                "', '" & SqlTexto(Contacto2.Text) & "', '" & SqlTexto(Telefono2.Text) & "', '" & SqlTexto(Email2.Text) & "', '" & SqlTexto(Contacto3.Text) & "', '" & SqlTexto(Telefono3.Text) & "', '" & SqlTexto(Email3.Text) &
                "', '" & SqlTexto(PathEncuesta.Text) & "', '" & FechaEncomienda & "', '" & ProxEncomienda & "')"
        Else
            ' Id.Text is placed straight into the WHERE clause, so it must hold the numeric key
            ' set by CargarRegistro or by the lookup after an INSERT.
            queryInsUpd = "UPDATE Clientes SET Sucursal ='" & SqlTexto(Sucursal.Text) & "', Usuario ='" & varUsuarioAcceso & "', NombreComp ='" & SqlTexto(NombreComp.Text) &
                "', RazonSoc ='" & SqlTexto(RazonSoc.Text) & "', Calle ='" & SqlTexto(Calle.Text) & "', Numero ='" & SqlTexto(Numero.Text) &
                "', Colonia ='" & SqlTexto(Colonia.Text) & "', CodPos ='" & SqlTexto(CodPos.Text) & "', Ciudad ='" & SqlTexto(Ciudad.Text) &
                "', Estado ='" & SqlTexto(Estado.Text) & "', Pais ='" & SqlTexto(Pais.Text) & "', RFC ='" & SqlTexto(RFC.Text) & "', Contacto1 ='" & SqlTexto(Contacto1.Text) &
                "', Telefono1 ='" & SqlTexto(Telefono1.Text) & "', Email1 ='" & SqlTexto(Email1.Text) &
                "', Contacto2 ='" & SqlTexto(Contacto2.Text) & "', Telefono2 ='" & SqlTexto(Telefono2.Text) & "', Email2 ='" & SqlTexto(Email2.Text) &
                "', Contacto3 ='" & SqlTexto(Contacto3.Text) & "', Telefono3 ='" & SqlTexto(Telefono3.Text) &
                "', Email3 ='" & SqlTexto(Email3.Text) & "', PathEncuesta ='" & SqlTexto(PathEncuesta.Text) & "', FechaEnc ='" & FechaEncomienda.ToString & "', FechaProxEnc ='" & ProxEncomienda.ToString &
                 "' WHERE Id =" & Id.Text
        End If
        Try
            ' If the statement fails, the Catch skips the rest: the grid is not reloaded and save
            ' stays True, so the capture remains open for another try.
            QryInsUpDel(queryInsUpd)
            ' The grid is reloaded before the new Id is looked up; the lookup reads the table, not
            ' the grid.
            CargarDGV()
            If Id.Text = "" Then
                ' After an INSERT the new Id is the highest one with its RazonSoc and NombreComp: another
                ' branch of the same customer has the same pair.
                Id.Text = DMaxCriterio("Id", "Clientes", "RazonSoc='" & SqlTexto(RazonSoc.Text) & "' and NombreComp='" & SqlTexto(NombreComp.Text) & "'") 'Usando la Funcion DLookup
            End If


            ' Clearing save only after the write succeeded is what lets Close and New run again.
            save = False
            MsgBox("Atención! Registro guardado exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the search box, loads every row and sets varReporteConsulta back to the same
    ''' unfiltered value 0 that Load uses.
    ''' </summary>
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        CargaTodas()
        varReporteConsulta = 0
    End Sub
    ''' <summary>
    ''' Works like CargarDGV but without TOP, so every customer row is loaded, newest Id first; it
    ''' also hides columns 23 to 27.
    ''' </summary>
    Public Sub CargaTodas()
        Dim qryAlta As String = "SELECT * from Clientes order by id desc"
        Dim CnxAlta As New SqlClient.SqlConnection(cstring)
        Try
            CnxAlta.Open()
            Dim cmdAlta As New SqlClient.SqlCommand
            cmdAlta.CommandText = qryAlta
            cmdAlta.CommandType = CommandType.Text
            cmdAlta.Connection = CnxAlta
            Dim dadapter As New SqlClient.SqlDataAdapter(cmdAlta)
            Dim ds As New DataSet
            dadapter.Fill(ds)
            DGVClientes.DataSource = Nothing
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVClientes.DataSource = BindingSource1
            ColumnasImagen(DGVClientes, ds.Tables(0))
            DGVClientes.Columns(1).Visible = False
            DGVClientes.Columns(3).Visible = False
            DGVClientes.Columns(13).Visible = False
            DGVClientes.Columns(17).Visible = False  'Cotacto2
            DGVClientes.Columns(18).Visible = False  'Tel 2
            DGVClientes.Columns(19).Visible = False  'Email2
            DGVClientes.Columns(20).Visible = False  'Contacto3
            DGVClientes.Columns(21).Visible = False  'Tel3
            DGVClientes.Columns(22).Visible = False   'Email3
            DGVClientes.Columns(23).Visible = False 'FotoProd
            DGVClientes.Columns(24).Visible = False 'PathQR
            DGVClientes.Columns(25).Visible = False 'Path Encuesta
            DGVClientes.Columns(26).Visible = False 'Fecha Enc.
            DGVClientes.Columns(27).Visible = False 'Fecha Prox. Enc.
            FormatoFilas()
            CnxAlta.Close()
            cmdAlta = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new blank capture. It refuses while another capture is open, and it asks frmAcceso
    ''' for permission only until one approval has been given on this form.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If save = True Then
            MsgBox("Atención! Hay una captura de cliente en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' frmAcceso is modal, and VarClaveOK is read after it closes to decide whether to go on.
        ' Once PassReg is True the dialog is skipped and VarClaveOK is forced True.
        If PassReg = False Then
            VarOpcion = "Catálogo de Clientes"
            frmAcceso.ShowDialog() 'VALIDA PERMISOS DE USUARIO PARA MODIFICAR***********
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True
            LimpiarCampos(Me)
            ' LimpiarCampos runs before the placeholder picture and the Capturo user are set, so
            ' those two values survive it.
            Foto.Image = My.Resources.sin_fotos
            Capturo.Text = varUsuarioAcceso
            ' A Custom format whose pattern is a single space makes the picker look empty, and
            ' GuardarRegistro reads that Custom format as no date.
            FechaEnc.Format = DateTimePickerFormat.Custom
            FechaEnc.CustomFormat = " "
            FechaProxEnc.Format = DateTimePickerFormat.Custom
            FechaProxEnc.CustomFormat = " "
            btnGrabar.Enabled = True
            btnEliminar.Enabled = True
            ' From here on, Close, New and loading another row are blocked until Save or Delete
            ' clears the flag.
            save = True
            Sucursal.Focus()
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' A double-click on cell content and the Edit button both load the grid's current row through
    ''' CargarRegistro.
    ''' </summary>
    Private Sub DGVClientes_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVClientes.CellContentDoubleClick
        CargarRegistro() 'pasa los datos a los controles de captura************
    End Sub
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CargarRegistro() 'pasa los datos a los controles de captura************
    End Sub
    ''' <summary>
    ''' Copies the grid's current row into the capture fields, with the same open-capture and
    ''' permission checks as New. Cells are read by column name, so unlike the hiding code this does
    ''' not depend on column positions. It leaves save False.
    ''' </summary>
    Private Sub CargarRegistro()
        If save = True Then
            MsgBox("Atención! Hay una captura de cliente en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If PassReg = False Then
            VarOpcion = "Catálogo de Clientes"
            frmAcceso.ShowDialog() 'VALIDA PERMISOS DE USUARIO PARA MODIFICAR***********
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then

            'Codigo para jalar la info del DtaGridView y llenar los campos.
            PassReg = True
            Try
                ' Id gets its value here, and that is what later makes GuardarRegistro issue an
                ' UPDATE and lets the photo be saved.
                Id.Text = DGVClientes.CurrentRow.Cells("Id").Value
                Sucursal.Text = DGVClientes.CurrentRow.Cells("Sucursal").Value
                'Con dos datos a la consulta para cambiar formato de fecha
                Dim valor As Date
                ' Any exception in this block, such as having no current row, stops the copy
                ' part-way and shows the exception text; fields filled before that point keep
                ' their new values.
                valor = DGVClientes.CurrentRow.Cells("FechaAlta").Value
                Fecha.Value = valor.ToString("yyyy-MM-dd")
                Capturo.Text = DGVClientes.CurrentRow.Cells("Usuario").Value
                NombreComp.Text = DGVClientes.CurrentRow.Cells("NombreComp").Value
                RazonSoc.Text = DGVClientes.CurrentRow.Cells("RazonSoc").Value
                Calle.Text = DGVClientes.CurrentRow.Cells("Calle").Value
                Numero.Text = DGVClientes.CurrentRow.Cells("Numero").Value
                Colonia.Text = DGVClientes.CurrentRow.Cells("Colonia").Value
                CodPos.Text = DGVClientes.CurrentRow.Cells("CodPos").Value
                Ciudad.Text = DGVClientes.CurrentRow.Cells("Ciudad").Value
                Estado.Text = DGVClientes.CurrentRow.Cells("Estado").Value
                Pais.Text = DGVClientes.CurrentRow.Cells("Pais").Value
                RFC.Text = DGVClientes.CurrentRow.Cells("RFC").Value
                Contacto1.Text = DGVClientes.CurrentRow.Cells("Contacto1").Value
                Telefono1.Text = DGVClientes.CurrentRow.Cells("Telefono1").Value
                Email1.Text = DGVClientes.CurrentRow.Cells("Email1").Value
                Contacto2.Text = DGVClientes.CurrentRow.Cells("Contacto2").Value
                Telefono2.Text = DGVClientes.CurrentRow.Cells("Telefono2").Value
                Email2.Text = DGVClientes.CurrentRow.Cells("Email2").Value
                Contacto3.Text = DGVClientes.CurrentRow.Cells("Contacto3").Value
                Telefono3.Text = DGVClientes.CurrentRow.Cells("Telefono3").Value
                Email3.Text = DGVClientes.CurrentRow.Cells("Email3").Value
                'Llenado del path encuesta.
                PathEncuesta.Text = DGVClientes.CurrentRow.Cells("PathEncuesta").Value
                'FechaEnc, FechaProxEnc
                If DGVClientes.CurrentRow.Cells("FechaEnc").Value = "" Then
                    ' An empty FechaEnc cell puts the picker in the blank Custom state, the same
                    ' state GuardarRegistro turns back into an empty string; otherwise the stored
                    ' value is shown in Short format.
                    FechaEnc.Format = DateTimePickerFormat.Custom
                    FechaEnc.CustomFormat = " "
                Else
                    FechaEnc.Format = DateTimePickerFormat.Short
                    FechaEnc.Value = DGVClientes.CurrentRow.Cells("FechaEnc").Value
                End If
                If DGVClientes.CurrentRow.Cells("FechaProxEnc").Value = "" Then
                    FechaProxEnc.Format = DateTimePickerFormat.Custom
                    FechaProxEnc.CustomFormat = " "
                Else
                    FechaProxEnc.Format = DateTimePickerFormat.Short
                    FechaProxEnc.Value = DGVClientes.CurrentRow.Cells("FechaProxEnc").Value
                End If

                ' The picture is fetched from the database by Id through CargarImagen rather than
                ' taken from the grid row.
                Foto.Image = CargarImagen(Id.Text, "Foto", "Clientes")
                Foto.SizeMode = PictureBoxSizeMode.Zoom
                btnGrabar.Enabled = True
                btnEliminar.Enabled = True

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Deletes the loaded customer, or discards an unsaved new capture without touching the
    ''' database.
    ''' </summary>
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' The log text is built first, while Id and NombreComp still hold the record being
        ' removed, because the fields are cleared after the delete; its date uses dd/MM/yyyy.
        Dim cadenaLog As String = "No. de Reg.: " & Id.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Cliente: " & NombreComp.Text
        'Codigo para eliminar un registro *******************************************************
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" And save = True Then
            ' Reached when Id.Text is Nothing, or when Id is empty while a capture is open,
            ' because And binds tighter than Or; this branch only clears the form.
            If MsgBox("Atención! El registro no ha sido guardado, seguro de eliminar la captura actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
                Capturo.Text = ""  'No se incluye en la limpieza general
                LimpiarCampos(Me)
                btnEliminar.Enabled = True
                save = False
            End If
            Exit Sub   ' sale del Msgbox
        End If
        ' With an empty Id and no open capture there is no row to delete, so the handler stops
        ' without asking anything.
        If Id.Text = "" Then Exit Sub
        If PassReg = False Then
            VarOpcion = "Catálogo de Clientes"
            frmAcceso.ShowDialog() 'VALIDA PERMISOS DE USUARIO PARA MODIFICAR***********
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            ' Ejecuta la eliminación del Cliente
            PassReg = True
            If MsgBox("Atención! Esta seguro de eliminar el registro actual?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = vbYes Then
                ' The Id goes in as a parameter, and the log entry is written only after
                ' ExecuteNonQuery returns without error.
                Dim query As String = "DELETE FROM Clientes WHERE Id=@Id"
                Try
                    Dim cnx1 As New SqlClient.SqlConnection(cstring)
                    Dim cmd As New SqlClient.SqlCommand(query, cnx1)
                    cnx1.Open()
                    cmd.Parameters.AddWithValue("@Id", Id.Text)
                    cmd.ExecuteNonQuery()
                    cnx1.Close()
                    'Llamada al procedimiento para grabar el Log.
                    CreaBitacora(varUsuarioAcceso, "Cat. Clientes", "Eliminar Cliente", cadenaLog)
                    Capturo.Text = ""  'No se incluye en la limpieza general
                    LimpiarCampos(Me)
                    Foto.Image = Nothing
                    Foto.SizeMode = PictureBoxSizeMode.CenterImage
                    btnEliminar.Enabled = True
                    save = False
                    ' The grid goes back to the default 50-row view, so any active search is
                    ' dropped.
                    CargarDGV()
                    MsgBox("Atención! registro eliminado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    Private Sub btnBuscImg_Click(sender As Object, e As EventArgs) Handles btnBuscImg.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The file is read into memory, so it is not kept locked while this image is shown.
            Foto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Foto.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub
    ''' <summary>
    ''' Stores the picture now shown in Foto into the Foto column of the loaded row. The row must
    ''' already exist, so an unsaved capture is refused.
    ''' </summary>
    Private Sub btnGuardarImg_Click(sender As Object, e As EventArgs) Handles btnGuardarImg.Click
        If Id.Text = "" Then
            MsgBox("Atención, antes de asignar imagen primero guarde el registro capturado.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            Dim memoryStream As New System.IO.MemoryStream()
            Foto.Image.Save(memoryStream, Foto.Image.RawFormat)
            Dim imageSender As Byte() = memoryStream.GetBuffer()
            Dim sqlConexion As New SqlClient.SqlConnection
            sqlConexion.ConnectionString = cstring
            Dim query As String = "UPDATE Clientes SET Foto=@Foto WHERE ID=" & Id.Text
            Dim sqlComando As New SqlClient.SqlCommand(query, sqlConexion)
            Dim parameter As New SqlClient.SqlParameter("Foto", SqlDbType.Image)

            Dim imgPictureBox As Byte()
            Dim memoria As New MemoryStream()
            ' Whatever format the picture was loaded from, it is re-encoded as JPEG before being
            ' sent in the @Foto parameter, whose SQL type is Image.
            Foto.Image.Save(memoria, Imaging.ImageFormat.Jpeg)
            imgPictureBox = memoria.ToArray()
            parameter.SqlValue = imgPictureBox

            sqlComando.Parameters.Add(parameter)
            sqlConexion.Open()
            sqlComando.ExecuteNonQuery()
            sqlConexion.Close()
            MsgBox("Foto guardada exitosamente.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try

    End Sub
    Private Sub btnQuitarImg_Click(sender As Object, e As EventArgs) Handles btnQuitarImg.Click
        ' Only the picture box changes; the stored photo stays as it is until btnGuardarImg is
        ' clicked, which would then store this placeholder.
        Foto.Image = My.Resources.sin_fotos
    End Sub

    ''' <summary>
    ''' varTipoReporte is set before the report form opens; the form is shown modally with the
    ''' heading and title set here.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        varTipoReporte = "Clientes"
        Dim frmReporte As New frmRepUniHMan
        frmReporte.lblEncabezado.Text = "Reporte: Catálogo de Clientes"
        frmReporte.Text = "Reporte: Catálogo de Clientes"
        frmReporte.ShowDialog()
    End Sub

    ''' <summary>
    ''' When no capture is open and no approval has been given yet, text typed into Sucursal is
    ''' erased with a warning, so editing needs New or a loaded record first. NombreComp and
    ''' RazonSoc repeat the same rule, and no other field has it.
    ''' </summary>
    Private Sub Sucursal_Validated(sender As Object, e As EventArgs) Handles Sucursal.Validated
        If save = False And PassReg = False And Sucursal.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO", MsgBoxStyle.OkOnly)
            Sucursal.Text = ""
        End If
    End Sub

    Private Sub NombreComp_Validated(sender As Object, e As EventArgs) Handles NombreComp.Validated
        If save = False And PassReg = False And NombreComp.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO", MsgBoxStyle.OkOnly)
            NombreComp.Text = ""
        End If
    End Sub

    Private Sub RazonSoc_Validated(sender As Object, e As EventArgs) Handles RazonSoc.Validated
        If save = False And PassReg = False And RazonSoc.Text <> "" Then
            MsgBox("Atención! para empezar a capturar haga click en el boton NUEVO,... Boton Guardar DESHABILITADO", MsgBoxStyle.OkOnly)
            RazonSoc.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Only the chosen path is copied into PathEncuesta, and it reaches the database when the
    ''' record is saved; Cancel leaves the old path in place.
    ''' </summary>
    Private Sub btnPatEncuesta_Click(sender As Object, e As EventArgs) Handles btnPatEncuesta.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.InitialDirectory = "C:\GARVETOR-SFT\"
        openFileDialog.Filter = "PDF files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            PathEncuesta.Text = openFileDialog.FileName
        End If

        openFileDialog.Dispose()
    End Sub

    ''' <summary>
    ''' A left click shows the picker with today's date, and a right click blanks it back to the
    ''' Custom state that GuardarRegistro saves as an empty string; FechaProxEnc below follows the
    ''' same rule.
    ''' </summary>
    Private Sub FechaEnc_MouseDown(sender As Object, e As MouseEventArgs) Handles FechaEnc.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                FechaEnc.Format = DateTimePickerFormat.Short
                FechaEnc.Value = Date.Today

            Case MouseButtons.Right
                FechaEnc.Format = DateTimePickerFormat.Custom
                FechaEnc.CustomFormat = " "
        End Select
    End Sub

    Private Sub FechaProxEnc_MouseDown(sender As Object, e As MouseEventArgs) Handles FechaProxEnc.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                FechaProxEnc.Format = DateTimePickerFormat.Short
                FechaProxEnc.Value = Date.Today

            Case MouseButtons.Right
                FechaProxEnc.Format = DateTimePickerFormat.Custom
                FechaProxEnc.CustomFormat = " "
        End Select
    End Sub

    ''' <summary>
    ''' Blank or whitespace-only text does nothing, and a path to a missing file gives a message
    ''' instead of opening anything.
    ''' </summary>
    Private Sub PathEncuesta_DoubleClick(sender As Object, e As EventArgs) Handles PathEncuesta.DoubleClick
        Dim filePath As String = PathEncuesta.Text.Trim()

        If filePath <> String.Empty Then
            If System.IO.File.Exists(filePath) Then
                ' AbrirConPredeterminado opens it with the program the desktop associates with its
                ' extension.
                AbrirConPredeterminado(filePath)
            Else
                MessageBox.Show("El archivo no existe.")
            End If
        End If
    End Sub
End Class
