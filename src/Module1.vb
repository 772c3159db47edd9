Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data
Imports System.Net.Mail
Imports System.Text.RegularExpressions
''' <summary>
''' Being a Module, every member here is reachable from any form without qualification. Each SQL
''' helper builds its own SqlConnection from GlobalVariables.cstring (QryInsUpDelConn2 uses
''' cstringDOS), so no two calls share a connection or a transaction.
''' </summary>
Module Module1
    ''' <summary>
    ''' These public fields are module-wide state that lives for the whole run. No routine in this
    ''' module reads or writes them.
    ''' </summary>
    Public VarOperacion As Integer
    Public VarEspecific As String
    Public VarMaquina As String
    Public VarStd As String
    ''' <summary>
    ''' Opens a file with whatever program the desktop associates with it. Every failure, whatever
    ''' its cause, ends in the same error message box, so callers never see an exception.
    ''' </summary>
    Public Sub AbrirConPredeterminado(ruta As String)
        Try
            ' Iniciar el proceso con la aplicación asociada al archivo
            Dim psi As New ProcessStartInfo() With {
                .FileName = ruta,
                .UseShellExecute = True ' Importante para abrir el archivo con la app predeterminada
                    }

            ' Fuera de Windows Mono 6 ya no entrega el archivo al abridor del escritorio: se le pasa a xdg-open
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The path is wrapped in double quotes so a path with spaces reaches xdg-open as
                ' one argument. UseShellExecute is False so xdg-open itself is the launched
                ' process and its exit code can be read.
                Dim abridor = Process.Start(New ProcessStartInfo("xdg-open", """" & ruta & """") With {.UseShellExecute = False})
                ' Waiting is needed before ExitCode can be read. It blocks the calling (UI) thread
                ' until xdg-open returns.
                abridor.WaitForExit()
                ' A nonzero exit code is turned into an exception so the Catch below shows the
                ' same message as a missing file on Windows.
                If abridor.ExitCode <> 0 Then Throw New FileNotFoundException(ruta)
                ' Leaving here keeps the Windows-style Process.Start(psi) below from also running
                ' on Unix.
                Exit Sub
            End If
            ' With UseShellExecute set, the shell picks the associated application; a path that
            ' does not exist raises an exception here, which the Catch reports.
            Process.Start(psi)
        Catch ex As Exception
            ' The message does not distinguish a missing file from a missing file association or
            ' any other error.
            MessageBox.Show("Atención! el dibujo no existe en el Path especificado o bien la ubicación se encuentra fuera de esta red.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ' El DataGridView de Mono no crea columna para los campos de imagen (byte[]) y el código oculta y titula columnas por
    ' posición: cada una se pone donde la tabla la tiene (en Windows la rejilla ya la tiene ahí y no cambia nada).
    Public Sub ColumnasImagen(dgv As DataGridView, tabla As DataTable)
        ' Only columns whose DataType is exactly Byte() are treated as image columns.
        Dim imagenes = tabla.Columns.Cast(Of DataColumn)().Where(Function(c) c.DataType Is GetType(Byte())).ToList()
        For Each c In imagenes
            ' A grid column that exists but sits at a different index than the table's ordinal is
            ' removed, so the next loop re-inserts it in place. Example: table column at ordinal
            ' 3, grid column at index 5 → removed, then inserted at 3.
            If dgv.Columns.Contains(c.ColumnName) AndAlso dgv.Columns(c.ColumnName).Index <> c.Ordinal Then dgv.Columns.Remove(c.ColumnName)
        Next
        ' The Where is evaluated lazily, after the removals above, so it also picks up the columns
        ' just removed. Table columns come in ordinal order, so inserts happen lowest ordinal
        ' first.
        For Each c In imagenes.Where(Function(x) Not dgv.Columns.Contains(x.ColumnName))
            ' Removing before adding keeps exactly one ImagenNula subscription on the grid, even
            ' when this routine runs again for the same grid. RemoveHandler on a handler that is
            ' not attached does nothing.
            RemoveHandler dgv.CellFormatting, AddressOf ImagenNula
            AddHandler dgv.CellFormatting, AddressOf ImagenNula
            ' Insert needs Ordinal to be no greater than the grid's current column count, so every
            ' earlier table column must already be present in the grid.
            dgv.Columns.Insert(c.Ordinal, New DataGridViewImageColumn With {.DataPropertyName = c.ColumnName, .Name = c.ColumnName})
        Next
    End Sub
    ' Mono no convierte un campo de imagen nulo: la celda queda vacía.
    Private Sub ImagenNula(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Only image columns are touched. Setting FormattingApplied tells the grid that e.Value is
        ' final, so it does not try to convert the DBNull itself.
        If IsDBNull(e.Value) AndAlso TypeOf CType(sender, DataGridView).Columns(e.ColumnIndex) Is DataGridViewImageColumn Then e.Value = Nothing : e.FormattingApplied = True
    End Sub
    ''' <summary>
    ''' Matches on the Name property with a case-sensitive comparison, unlike FormularioAbierto. It
    ''' also returns True when the passed instance itself is open, because it is then in OpenForms.
    ''' </summary>
    Public Function CheckForm(ByVal _form As Form) As Boolean
        For Each frm As Form In Application.OpenForms
            If frm.Name = _form.Name Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Same test as CheckForm but takes a name and compares it with OrdinalIgnoreCase, so
    ''' "frmclientes" matches a form named "FrmClientes".
    ''' </summary>
    Public Function FormularioAbierto(nombreFormulario As String) As Boolean
        ' Recorrer los formularios abiertos en la aplicación
        For Each frm As Form In Application.OpenForms
            If String.Equals(frm.Name, nombreFormulario, StringComparison.OrdinalIgnoreCase) Then
                Return True ' El formulario está abierto
            End If
        Next
        Return False ' El formulario no está abierto
    End Function
    ''' <summary>
    ''' Returns the first form in OpenForms order whose Name matches, ignoring case. When several
    ''' open forms share a name, later ones are never returned.
    ''' </summary>
    Public Function ObtenerFormularioAbierto(nombreFormulario As String) As Form
        ' Recorrer los formularios abiertos en la aplicación
        For Each frm As Form In Application.OpenForms
            If String.Equals(frm.Name, nombreFormulario, StringComparison.OrdinalIgnoreCase) Then
                Return frm ' Se devuelve el formulario abierto
            End If
        Next
        Return Nothing ' Si no está abierto, se devuelve `Nothing`
    End Function
    ''' <summary>
    ''' The pattern is anchored at both ends and case-insensitive, so the whole text must match. An
    ''' empty box fails because at least one character is required before the "@".
    ''' </summary>
    Public Sub IsValidEmail(Email As TextBox)
        ' Static makes the Regex a single instance built on the first call and reused by every
        ' later call.
        Static Regula As New Regex("^[_a-z0-9-]+(.[a-z0-9-]+)*@[a-z0-9-]+(.[a-z0-9-]+)*(.[a-z]{2,4})$", RegexOptions.IgnoreCase)
        If Regula.IsMatch(Email.Text) = False Then
            MsgBox("Atención! El correo electrónico ingresado no es válido.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Mensaje del Sistema")
            ' The bad address is cleared and focus returned, so the user must retype it rather
            ' than edit it.
            Email.Text = ""
            Email.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Checks for an exact length, not a maximum. Example: Caracteres = 13 and a 12-character entry
    ''' → warning shown. The text is kept and focus is returned; nothing is cleared or blocked.
    ''' </summary>
    Public Sub ContarCaracteres(TextBox As TextBox, Caracteres As Integer, Campo As String)
        If Not TextBox.Text.Length = Caracteres Then
            MsgBox("Atención! el Campo " & Campo & " No cumple con los caracteres necesarios (" & Caracteres & ")", MsgBoxStyle.OkOnly)
            TextBox.Focus()
        End If
    End Sub
    Public Sub ContarCaracteres2(TextBox As TextBox, Caracteres As Integer)
        If Not TextBox.Text.Length = Caracteres Then
            ' The field name shown comes from the TextBox's Tag. A Tag of Nothing concatenates as
            ' an empty string.
            MsgBox("Atención! el Campo " & TextBox.Tag & " No cumple con los caracteres necesarios (" & Caracteres & ")", MsgBoxStyle.OkOnly)
            TextBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Meant for a KeyPress handler: marking the event handled discards the hyphen key, so a "-"
    ''' cannot be typed. Pasted text is not filtered.
    ''' </summary>
    Public Sub DelGuion(CajaTexto As TextBox, e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar
            Case "-"
                e.Handled = True
        End Select
    End Sub
    Public Sub DescargarArchivo(Archivo As TextBox)
        ' Blank text does nothing at all, with no message.
        If Archivo.Text Is Nothing Or IsDBNull(Archivo.Text) Or Archivo.Text = "" Then
        Else
            ' Any failure (connection, login, missing remote file, local write) is reported with
            ' the full exception text by the Catch below.
            Try
                ' Obtén la información del archivo que deseas descargar
                Dim nombreArchivo As String = Archivo.Text
                ' Crear el objeto de solicitud FTP
                Dim request As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create("ftp://files.example/" & nombreArchivo)

                ' The FTP credentials are fixed here and apply to every download.
                request.Credentials = New System.Net.NetworkCredential("ftpuser@files.example", "<FTP_PASSWORD>") ' Agrega las credenciales del FTP
                ' DownloadFile makes GetResponse return the remote file's bytes as the response
                ' stream.
                request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile ' Especifica el método de descarga

                ' Descargar el archivo
                Using responseStream As Stream = request.GetResponse().GetResponseStream()
                    ' The local copy goes under the user's profile in a Downloads folder, using
                    ' the same file name as typed. File.Create overwrites an existing file of that
                    ' name without asking.
                    Using fileStream As Stream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\" & nombreArchivo)
                        ' CopyTo streams the whole response into the file in chunks; the outer
                        ' Using blocks then close both streams.
                        responseStream.CopyTo(fileStream)
                    End Using
                End Using

                MsgBox("Archivo descargado con éxito en Downloads\" & nombreArchivo, MsgBoxStyle.Information, "Mensaje del Sistema")

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
#Region "Limpiar Campos"
    'Esta rutina se utiliza para Limpiar los campos.
    Public Sub LimpiarCamposObsoleta(ByVal c1 As Control)
        ' For each child, every type test that fails calls LimpiarCampos on that child, so nested
        ' containers are cleared by LimpiarCampos rather than by this routine.
        For Each ctrl As Control In c1.Controls
            If TypeOf ctrl Is TextBox Then
                ctrl.Text = ""
            Else
                LimpiarCampos(ctrl)
            End If
            If TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            Else
                LimpiarCampos(ctrl)
            End If
            If TypeOf ctrl Is DateTimePicker Then
                ' The Date is converted implicitly to text for the Text property; the picker then
                ' parses it back.
                ctrl.Text = Date.Today
            Else
                LimpiarCampos(ctrl)
            End If
            If TypeOf ctrl Is CheckBox Then
                CType(ctrl, CheckBox).Checked = False
            Else
                LimpiarCampos(ctrl)
            End If
            If TypeOf ctrl Is RadioButton Then
                CType(ctrl, RadioButton).Checked = False
            Else
                LimpiarCampos(ctrl)
            End If
            If TypeOf ctrl Is PictureBox Then
                ' PictureBoxes are reset to the sin_fotos resource image, which LimpiarCampos does
                ' not do.
                CType(ctrl, PictureBox).Image = My.Resources.sin_fotos
            Else
                LimpiarCampos(ctrl)
            End If
        Next
    End Sub
    'Esta rutina se utiliza para Limpiar los campos.
    Public Sub LimpiarCampos(ByVal c1 As Control)
        ' Walks the direct children of c1; the HasChildren check below recurses into containers
        ' such as panels, group boxes and tab pages.
        For Each ctrl As Control In c1.Controls
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Clear()
            ElseIf TypeOf ctrl Is ComboBox Then
                ' Clearing the selection first drops the bound item.
                CType(ctrl, ComboBox).SelectedIndex = -1
                ' Emptying Text as well keeps a DropDown-style combo from showing typed text with
                ' no item selected.
                CType(ctrl, ComboBox).Text = ""
            ElseIf TypeOf ctrl Is DateTimePicker Then
                ' Date pickers are reset to today rather than to an empty value, because a
                ' DateTimePicker always holds a date.
                CType(ctrl, DateTimePicker).Value = Date.Today
            ElseIf TypeOf ctrl Is CheckBox Then
                CType(ctrl, CheckBox).Checked = False
            ElseIf TypeOf ctrl Is RadioButton Then
                CType(ctrl, RadioButton).Checked = False
            Else
            End If
            ' The recursion runs after the type test, so any control with child controls is
            ' descended into, whatever its own type.
            If ctrl.HasChildren = True Then
                LimpiarCampos(ctrl)
            End If
        Next
    End Sub
#End Region
#Region "Llenado de Comobox"
    'Esta rutina se utiliza para llenar los combo de tipo Strin
    Public Sub LlenarCombo(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Idcampo As String, ByVal Campo As String)
        ' The argument checks throw inside this Try, so they end in the message box below and
        ' never reach the caller.
        Try
            If Combo Is Nothing Then
                Throw New ArgumentNullException("No se ha especificado el nombre del ComboBox")
            End If
            If String.IsNullOrEmpty(Tabla) Then
                Throw New ArgumentException("No se ha especificado el nombre de la Tabla.")
            End If
            If String.IsNullOrEmpty(Campo) Then
                Throw New ArgumentException("No se ha especificado el nombre del Campo.")
            End If
            ' Fill opens and closes the connection by itself when it is given a closed one, so
            ' there is no explicit Open here.
            Using connection As New SqlConnection(GlobalVariables.cstring)
                Dim command As SqlCommand = connection.CreateCommand()
                ' Campo, Tabla and the ORDER BY are inserted as raw SQL text, so Campo may be an
                ' expression. Only Campo is selected, so Idcampo must name that same column or
                ' setting ValueMember fails.
                command.CommandText = String.Format("SELECT distinct " & Campo & " FROM " & Tabla & " order by " & Campo)
                Dim dataAdapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)
                ' DataSource is set before ValueMember and DisplayMember, so both names are
                ' resolved against the table's columns.
                Combo.DataSource = dataTable
                Combo.ValueMember = Idcampo
                Combo.DisplayMember = Campo
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as LlenarCombo but with a raw WHERE clause. Criterio is not checked here, so an empty
    ''' one leaves "where  order by" and the resulting SQL error shows in the message box.
    ''' </summary>
    Public Sub LlenarComboCriterio(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Idcampo As String, ByVal Criterio As String, ByVal Campo As String)
        Try
            If Combo Is Nothing Then
                Throw New ArgumentNullException("No se ha especificado el nombre del ComboBox")
            End If
            If String.IsNullOrEmpty(Tabla) Then
                Throw New ArgumentException("No se ha especificado el nombre de la Tabla.")
            End If
            If String.IsNullOrEmpty(Campo) Then
                Throw New ArgumentException("No se ha especificado el nombre del Campo.")
            End If
            Using connection As New SqlConnection(GlobalVariables.cstring)
                Dim command As SqlCommand = connection.CreateCommand()
                ' Criterio is pasted after WHERE as given, so it must already hold valid SQL, with
                ' literals quoted by the caller.
                command.CommandText = String.Format("SELECT distinct " & Campo & " FROM " & Tabla & " where " & Criterio & " order by " & Campo)
                Dim dataAdapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)
                Combo.DataSource = dataTable
                Combo.ValueMember = Idcampo
                Combo.DisplayMember = Campo
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
#Region "Dominios"
    ''' <summary>
    ''' Returns 0 when the table is empty, because MAX over no rows gives a single NULL row. There
    ''' is no Try, so SQL and conversion errors propagate to the caller.
    ''' </summary>
    Public Function DMax(ByVal Campo As String, ByVal Tabla As String) As Double
        DMax = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            ' Campo and Tabla are raw SQL text, so Campo may also be an expression such as a cast.
            sQry = "Select Max(" & Campo & ") From " & Tabla

            Using cmd As New SqlCommand(sQry, cn)

                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        ' Reads until the first non-null value. An aggregate without GROUP BY
                        ' yields one row, so this is at most one read.
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' The value goes through its string form into Double, so the
                                ' column must hold something numeric. Example: MAX = 42 → "42" →
                                ' 42.0. A date or text column throws here.
                                DMax = CType(Resulster(0).ToString, Double)
                                ' Exit Function inside the Using blocks still disposes the reader,
                                ' command and connection.
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using

            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Same as DMax but with a raw WHERE clause. When no row matches, MAX is NULL and the result
    ''' stays 0.
    ''' </summary>
    Public Function DMaxCriterio(ByVal Campo As String, ByVal Tabla As String, ByVal strCriterio As String) As Double
        DMaxCriterio = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            ' strCriterio is appended after WHERE unchanged and must not be empty.
            sQry = "Select Max(" & Campo & ") From " & Tabla & " where " & strCriterio

            Using cmd As New SqlCommand(sQry, cn)

                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                DMaxCriterio = CType(Resulster(0).ToString, Double)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using

            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Selects description and key without DISTINCT and orders by the key. There is no alias
    ''' handling, so Campo must be a plain column name to serve as DisplayMember.
    ''' </summary>
    Public Sub TwoColComboAnt(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Idcampo As String, ByVal Campo As String)
        Try
            If Combo Is Nothing Then
                Throw New ArgumentNullException("No se ha especificado el nombre del ComboBox")
            End If
            If String.IsNullOrEmpty(Tabla) Then
                Throw New ArgumentException("No se ha especificado el nombre de la Tabla.")
            End If
            If String.IsNullOrEmpty(Campo) Then
                Throw New ArgumentException("No se ha especificado el nombre del Campo.")
            End If
            Using connection As New SqlConnection(GlobalVariables.cstring)
                Dim command As SqlCommand = connection.CreateCommand()
                ' Campo comes first and Idcampo second; the binding below uses the column names,
                ' not their positions.
                command.CommandText = String.Format("SELECT " & Campo & ", " & Idcampo & " FROM " & Tabla & " order by " & Idcampo)
                Dim dataAdapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)
                Combo.DataSource = dataTable
                Combo.ValueMember = Idcampo
                Combo.DisplayMember = Campo
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills a combo with a key and a description, allowing Campo to carry an "AS alias". It clears
    ''' the selection afterwards and drops the list open when the combo has focus.
    ''' </summary>
    Public Sub TwoColCombo(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Idcampo As String, ByVal Campo As String)
        Try
            ' Validaciones de entrada
            If Combo Is Nothing Then
                Throw New ArgumentNullException("No se ha especificado el ComboBox.")
            End If
            If String.IsNullOrWhiteSpace(Tabla) Then
                Throw New ArgumentException("No se ha especificado la tabla.")
            End If
            If String.IsNullOrWhiteSpace(Idcampo) Then
                Throw New ArgumentException("No se ha especificado el campo ID.")
            End If
            If String.IsNullOrWhiteSpace(Campo) Then
                Throw New ArgumentException("No se ha especificado el campo de descripción.")
            End If
            ' Detectar si hay alias en el campo
            Dim campoAlias As String = Campo
            ' Finds the first " AS " (with surrounding spaces) case-insensitively. Example:
            ' "Nombre + ' ' + Clave AS Etiqueta" → text after index+4 → "Etiqueta", which is the
            ' column name DisplayMember needs.
            Dim asIndex = Campo.ToUpper().IndexOf(" AS ")
            If asIndex > -1 Then
                campoAlias = Campo.Substring(asIndex + 4).Trim()
            End If
            ' Construir y ejecutar SQL
            Using connection As New SqlConnection(GlobalVariables.cstring)
                Dim command As SqlCommand = connection.CreateCommand()
                ' DISTINCT applies to the pair (description, key), so one key with two different
                ' descriptions yields two items. Idcampo has no alias detection and must be a
                ' plain column name.
                command.CommandText = String.Format("SELECT DISTINCT {0}, {1} FROM {2} ORDER BY {3}", Campo, Idcampo, Tabla, Idcampo)

                Dim dataAdapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)
                ' Llenar combo
                Combo.DataSource = dataTable
                ' ValueMember uses Idcampo as given, while DisplayMember uses the alias, because
                ' the DataTable names its columns after the alias.
                Combo.ValueMember = Idcampo
                Combo.DisplayMember = campoAlias
                ' Binding selects the first row; -1 leaves the combo empty until the user picks an
                ' item.
                Combo.SelectedIndex = -1
                ' An empty result leaves the list closed.
                If dataTable.Rows.Count > 0 Then
                    ' BeginInvoke defers the drop-down until the current message has been
                    ' processed, so it opens after the fill finishes. It throws when the combo has
                    ' no window handle yet; the Catch reports that.
                    Combo.BeginInvoke(Sub()
                                          If Combo.Focused Then
                                              Combo.DroppedDown = True
                                          End If
                                      End Sub)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al llenar Combo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same as TwoColCombo plus a WHERE clause. Here a blank Criterio is rejected before any SQL
    ''' runs, unlike LlenarComboCriterio.
    ''' </summary>
    Public Sub TwoColComboCriterio(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Idcampo As String, ByVal Criterio As String, ByVal Campo As String)
        Try
            ' Validaciones de entrada
            If Combo Is Nothing Then
                Throw New ArgumentNullException("No se ha especificado el ComboBox.")
            End If
            If String.IsNullOrWhiteSpace(Tabla) Then
                Throw New ArgumentException("No se ha especificado la tabla.")
            End If
            If String.IsNullOrWhiteSpace(Idcampo) Then
                Throw New ArgumentException("No se ha especificado el campo ID.")
            End If
            If String.IsNullOrWhiteSpace(Campo) Then
                Throw New ArgumentException("No se ha especificado el campo de descripción.")
            End If
            If String.IsNullOrWhiteSpace(Criterio) Then
                Throw New ArgumentException("No se ha especificado el criterio.")
            End If
            ' Detectar si hay alias en el campo
            Dim campoAlias As String = Campo
            ' Same alias detection as TwoColCombo: the text after the first " AS " becomes the
            ' DisplayMember.
            Dim asIndex = Campo.ToUpper().IndexOf(" AS ")
            If asIndex > -1 Then
                campoAlias = Campo.Substring(asIndex + 4).Trim()
            End If
            ' Construir y ejecutar SQL
            Using connection As New SqlConnection(GlobalVariables.cstring)
                Dim command As SqlCommand = connection.CreateCommand()
                ' Criterio is placed as raw SQL between FROM and ORDER BY.
                command.CommandText = String.Format("SELECT DISTINCT {0}, {1} FROM {2} WHERE {3} ORDER BY {4}", Campo, Idcampo, Tabla, Criterio, Idcampo)

                Dim dataAdapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                dataAdapter.Fill(dataTable)
                ' Llenar combo
                Combo.DataSource = dataTable
                Combo.ValueMember = Idcampo
                Combo.DisplayMember = campoAlias
                ' The selection is cleared after binding so no item appears chosen.
                Combo.SelectedIndex = -1
                If dataTable.Rows.Count > 0 Then
                    ' Opens the list only if the combo still has focus once the queued call runs.
                    Combo.BeginInvoke(Sub()
                                          If Combo.Focused Then
                                              Combo.DroppedDown = True
                                          End If
                                      End Sub)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al llenar Combo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the MIN of Campo over the whole table, or 0 when the table is empty or every value
    ''' is NULL. Errors propagate.
    ''' </summary>
    Public Function DMin(ByVal Campo As String, ByVal Tabla As String) As Double
        DMin = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            sQry = "Select Min(" & Campo & ") From " & Tabla
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' Converted through the string form, so the column must be
                                ' numeric.
                                DMin = CType(Resulster(0).ToString, Double)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' MIN restricted by a raw WHERE clause; returns 0 when no row matches.
    ''' </summary>
    Public Function DMinCriterio(ByVal Campo As String, ByVal Tabla As String, ByVal strCriterio As String) As Double
        DMinCriterio = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            sQry = "Select Min(" & Campo & ") From " & Tabla & " where " & strCriterio

            Using cmd As New SqlCommand(sQry, cn)

                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                DMinCriterio = CType(Resulster(0).ToString, Double)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using

            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Returns the first non-null value of Campo among the matching rows, as text, or "" when there
    ''' is none. Without an ORDER BY in strCriterio, which row comes first is up to the server.
    ''' </summary>
    Public Function DLookup(ByVal Campo As String, ByVal tabla As String, ByVal strCriterio As String) As String
        DLookup = ""
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            ' The criterion is raw SQL, so the caller may append an ORDER BY after the condition
            ' to decide which row wins.
            sQry = "Select " & Campo & " From " & tabla & " where " & strCriterio
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' ToString formats numbers and dates with the current culture.
                                DLookup = Resulster(0).ToString

                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Declared as String, so the initial 0 is returned as "0" when nothing matches or every value
    ''' is NULL.
    ''' </summary>
    Public Function DLookupNum(ByVal Campo As String, ByVal tabla As String, ByVal strCriterio As String) As String
        DLookupNum = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            sQry = "Select " & Campo & " From " & tabla & " where " & strCriterio
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' Normalises the number through Double. Example: a decimal 12.500
                                ' → "12.500" → 12.5 → "12.5". A non-numeric value throws, and the
                                ' exception reaches the caller.
                                DLookupNum = CStr(CDbl(Resulster(0).ToString))
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Returns the first non-null binary value of Campo among the matching rows, or Nothing when no
    ''' row has one, since the return value is then never assigned.
    ''' </summary>
    Public Function BuscaImagen(ByVal Campo As String, ByVal tabla As String, ByVal strCriterio As String) As Byte()
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            sQry = "Select " & Campo & " From " & tabla & " where " & strCriterio
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' The Object is converted implicitly to Byte(), so Campo must be a
                                ' binary column.
                                BuscaImagen = Resulster(0)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' Returns 0 when no row matches, because SUM over no rows gives NULL.
    ''' </summary>
    Public Function DSum(ByVal Campo As String, ByVal Tabla As String, ByVal strCriterio As String) As Double
        DSum = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            sQry = "Select sum(" & Campo & ") From " & Tabla & " where " & strCriterio
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                DSum = CType(Resulster(0).ToString, Double)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
    ''' <summary>
    ''' COUNT never returns NULL, so a non-matching criterion yields 0 through the normal path.
    ''' COUNT(column) skips NULLs; pass "*" to count rows.
    ''' </summary>
    Public Function DCount(ByVal Campo As String, ByVal Tabla As String, ByVal strCriterio As String) As Double
        DCount = 0
        Dim sQry As String, cnString As String
        cnString = GlobalVariables.cstring
        Using cn As New SqlConnection(cnString)
            cn.Open()
            ' Only the criterion is trimmed; Campo and Tabla are used as given.
            sQry = "Select Count(" & Campo & ") From " & Tabla & " where " & Trim(strCriterio)
            Using cmd As New SqlCommand(sQry, cn)
                Using Resulster As SqlDataReader = cmd.ExecuteReader()
                    If Resulster.HasRows = True Then
                        While Resulster.Read
                            If Not Resulster.IsDBNull(0) = True Then
                                ' The count comes back through its string form, e.g. "7" → 7.0.
                                DCount = CType(Resulster(0).ToString, Double)
                                Exit Function
                            End If
                        End While
                    End If
                End Using
            End Using
            cn.Close()
        End Using
    End Function
#End Region
    ''' <summary>
    ''' Has no declared return type, so it returns Object holding a Boolean. True only when a row in
    ''' claves matches both the password and the option and has not expired.
    ''' </summary>
    Public Function ObtenerClave(ByVal Opcion As String, ByVal Psw As String)
        Dim objConnection As New SqlConnection(GlobalVariables.cstring)
        Dim Acceso As Boolean = False
        ' Both comparisons force a case-sensitive collation, so "Abc" and "abc" differ.
        ' Vencimiento is compared to today's date with the time cut off, so a key expiring today
        ' still passes.
        Dim sqlstr As String = ("SELECT * FROM claves WHERE clave=@Psw COLLATE SQL_Latin1_General_CP1_CS_AS" & " AND opcion=@Opcion COLLATE SQL_Latin1_General_CP1_CS_AS AND Vencimiento >= CAST(GETDATE() AS DATE)")
        Try
            Dim objCommand As New SqlCommand(sqlstr, objConnection)
            ' A Nothing argument becomes "", because a parameter whose value is Nothing is not
            ' sent and the command would fail for a missing parameter.
            objCommand.Parameters.AddWithValue("@Psw", If(Psw, ""))
            objCommand.Parameters.AddWithValue("@Opcion", If(Opcion, ""))
            objConnection.Open()
            Dim dr As SqlDataReader = objCommand.ExecuteReader
            ' Any matching row grants access; the row's contents are never used.
            If dr.HasRows Then
                dr.Read()
                Acceso = True
            Else
                Acceso = False
            End If
            dr.Close()
            objCommand.Dispose()
            objConnection.Close()
        Catch ex As Exception
            ' On an error the exception is shown and the result stays False.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' The Finally closes the connection on both paths, which also covers a failing
            ' ExecuteReader.
            objConnection.Close()
        End Try
        Return Acceso
    End Function
    ''' <summary>
    ''' Returns Object holding True when some PersonalOP row has NoReloj equal to Psw, compared
    ''' case-sensitively.
    ''' </summary>
    Public Function ObtenerClaveOP(ByVal Psw As String)
        Dim objConnection As New SqlConnection(GlobalVariables.cstring)
        Dim Acceso As Boolean = False
        ' Only NoReloj is tested, with no expiry or level condition.
        Dim sqlstr As String = ("select * from PersonalOP where NoReloj=@Psw COLLATE SQL_Latin1_General_CP1_CS_AS")
        Try
            Dim objCommand As New SqlCommand(sqlstr, objConnection)
            objCommand.Parameters.AddWithValue("@Psw", If(Psw, ""))
            objConnection.Open()
            Dim dr As SqlDataReader = objCommand.ExecuteReader
            If dr.HasRows Then
                dr.Read()
                Acceso = True
            Else
                Acceso = False
            End If
            dr.Close()
            objCommand.Dispose()
            objConnection.Close()
        Catch ex As Exception
            ' Errors leave the result False after the message.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
        Return Acceso
    End Function
    ''' <summary>
    ''' Returns Object holding True when a Usuarios row matches both Password and Nivel, each
    ''' compared case-sensitively.
    ''' </summary>
    Public Function ObtenerAcceso(ByVal Opcion As String, ByVal Psw As String)
        Dim objConnection As New SqlConnection(GlobalVariables.cstring)
        Dim Acceso As Boolean = False
        ' Nivel is compared as text with the same collation as Password.
        Dim sqlstr As String = ("select * from Usuarios where Password=@Psw COLLATE SQL_Latin1_General_CP1_CS_AS and Nivel=@Opcion COLLATE SQL_Latin1_General_CP1_CS_AS")
        Try
            Dim objCommand As New SqlCommand(sqlstr, objConnection)
            objCommand.Parameters.AddWithValue("@Psw", If(Psw, ""))
            objCommand.Parameters.AddWithValue("@Opcion", If(Opcion, ""))
            objConnection.Open()
            Dim dr As SqlDataReader = objCommand.ExecuteReader
            If dr.HasRows Then
                dr.Read()
                Acceso = True
            Else
                Acceso = False
            End If
            dr.Close()
            objCommand.Dispose()
            objConnection.Close()
        Catch ex As Exception
            ' Any error yields False after the exception is shown.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
        Return Acceso
    End Function
#Region "Encriptado"
    'Esta función se utiliza para Encriptar
    Public Function Encriptar(ByVal Input As String) As String
        Dim byKey() As Byte
        Dim inputByteArray() As Byte
        ' The IV is the ASCII bytes of a fixed literal; Triple DES needs it to be exactly 8 bytes.
        byKey = System.Text.Encoding.ASCII.GetBytes("GarmCode")
        Dim EncryptionKey As String = "ENCRYPTIONKEYPLACEHOLDER00000000"
        ' The decoded key must be 16 or 24 bytes or the Key assignment throws. Nothing here
        ' catches it.
        Dim keyByteArray() As Byte = Convert.FromBase64String(EncryptionKey)
        inputByteArray = Encoding.UTF8.GetBytes(Input)
        ' The provider's defaults apply: CBC mode with PKCS7 padding.
        Dim tripleDES = New TripleDESCryptoServiceProvider
        tripleDES.Key = keyByteArray
        tripleDES.IV = byKey
        Dim ct As ICryptoTransform = tripleDES.CreateEncryptor()
        ' Padding rounds up to the 8-byte block. Example: "abc" is 3 UTF-8 bytes → 8 cipher bytes
        ' → 12 Base64 characters.
        Dim byteResult() As Byte = ct.TransformFinalBlock(inputByteArray, 0, inputByteArray.Length)
        Return Convert.ToBase64String(byteResult)
    End Function
    'Esta función se utiliza Desencriptar
    Public Function Desencriptar(ByVal Input As String) As String
        Dim byKey() As Byte
        Dim inputByteArray() As Byte
        byKey = Encoding.ASCII.GetBytes("GarmCode")
        Dim EncryptionKey As String = "ENCRYPTIONKEYPLACEHOLDER00000000"
        Dim keyByteArray() As Byte = Convert.FromBase64String(EncryptionKey)
        ' Throws FormatException for text that is not valid Base64.
        inputByteArray = Convert.FromBase64String(Input)
        Dim tripleDES As New TripleDESCryptoServiceProvider
        tripleDES.Key = keyByteArray
        tripleDES.IV = byKey
        Dim ct As ICryptoTransform = tripleDES.CreateDecryptor()
        ' Wrong data usually fails here when the padding is checked, raising a
        ' CryptographicException.
        Dim byteResult() As Byte = ct.TransformFinalBlock(inputByteArray, 0, inputByteArray.Length)
        ' The bytes are decoded as UTF-8, matching Encriptar.
        Return Encoding.UTF8.GetString(byteResult)
    End Function
#End Region
    ''' <summary>
    ''' For each listed form that is not currently open, resets its button on FrmMain to one fixed
    ''' color. Buttons of open forms keep whatever color they have.
    ''' </summary>
    Public Sub CerrarFormulario()
        ' OpenForms indexed by name returns Nothing when no open form has that name.
        If Application.OpenForms("FrmClientes") Is Nothing Then
            ' Every branch uses the same RGB value (94, 94, 98), so all buttons return to one
            ' shared color.
            FrmMain.btnClientes.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        ' Each pair is independent; a new form needs its own form-name/button block here.
        If Application.OpenForms("FrmExplosionMat") Is Nothing Then
            FrmMain.BtnBoms.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmInspeccionProcesos") Is Nothing Then
            FrmMain.btnInspProc.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmOC") Is Nothing Then
            FrmMain.BtnOCCliente.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmOCHist") Is Nothing Then
            FrmMain.BtnHistOC.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmOCDet") Is Nothing Then
            FrmMain.BtnHistDetOC.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmOT") Is Nothing Then
            FrmMain.BtnOT.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmOTHisto") Is Nothing Then
            FrmMain.BtnHistoOT.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmProductos") Is Nothing Then
            FrmMain.BtnProductos.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmSecuenciaOp") Is Nothing Then
            FrmMain.btnSecuenciaOp.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmPackL") Is Nothing Then
            FrmMain.BtnPackingL.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmPackLHisto") Is Nothing Then
            FrmMain.BtnHistoPackL.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmPersonalOP") Is Nothing Then
            ' The form name and the button name do not follow the same pattern here: FrmPersonalOP
            ' resets BtnRecepMP.
            FrmMain.BtnRecepMP.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmArticulos") Is Nothing Then
            FrmMain.BtnCatArt.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        ' The names are looked up exactly as written, including the lowercase first letter on some
        ' of them.
        If Application.OpenForms("frmProveedores") Is Nothing Then
            FrmMain.BtnCatProve.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmRequisicion") Is Nothing Then
            FrmMain.BtnReqElec.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmPedidos") Is Nothing Then
            FrmMain.BtnOCProv.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("frmRecepPed") Is Nothing Then
            FrmMain.BtnRecepOC.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmSalidas") Is Nothing Then
            FrmMain.BtnSalidasArt.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmEntSalArt") Is Nothing Then
            FrmMain.BtnDetalleEntSal.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmInventarioAJS") Is Nothing Then
            FrmMain.BtnInventario.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("FrmSugeridoComp") Is Nothing Then
            FrmMain.BtnSugCompras.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        ' The last three checks cover the configuration, users and access-control screens.
        If Application.OpenForms("frmConfig") Is Nothing Then
            FrmMain.BtnITConfig.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("frmUsuarios") Is Nothing Then
            FrmMain.BtnITUsuarios.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
        If Application.OpenForms("frmControlACC") Is Nothing Then
            FrmMain.BtnITControlAcc.BackColor = Color.FromArgb(&H5E, &H5E, &H62)
        Else
            'Do nothing
        End If
    End Sub
#Region "DataTable"
    'Esta función se utiliza para hacer consultas con filtro.
    Public Function QryConsulta(sql) As DataSet
        ' The result exists before the Try, so a failure returns an empty DataSet rather than
        ' Nothing.
        QryConsulta = New DataSet
        Try
            Dim objConnection As New SqlConnection(GlobalVariables.cstring)
            Dim objCommand As New SqlCommand(sql, objConnection)
            Dim CDataset As New SqlDataAdapter(objCommand)
            objConnection.Open()
            ' A batch with several SELECTs fills one table per result set: Table, Table1 and so
            ' on.
            CDataset.Fill(QryConsulta)
            CDataset.Dispose()
            objConnection.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    'Esta función se utiliza para inserción, actualización y eliminación
    Public Sub QryInsUpDel(ByVal query As String)
        Try
            Dim objConnection As New SqlConnection(GlobalVariables.cstring)
            Dim objCommand As New SqlCommand(query, objConnection)
            objConnection.Open()
            ' The affected-row count is discarded.
            objCommand.ExecuteNonQuery()
            objConnection.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'Esta función se utiliza para inserción, actualización y eliminación
    Public Sub QryInsUpDelConn2(ByVal query As String)
        Try
            Dim objConnection As New SqlConnection(GlobalVariables.cstringDOS)
            Dim objCommand As New SqlCommand(query, objConnection)
            objConnection.Open()
            objCommand.ExecuteNonQuery()
            objConnection.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs a parameterised query and returns its result sets. The dictionary keys must be the
    ''' parameter names as written in the SQL, including "@".
    ''' </summary>
    Public Function QryConsultaNew(query As String, parametros As Dictionary(Of String, Object)) As DataSet
        Dim result As New DataSet()
        Try
            Using conn As New SqlClient.SqlConnection(GlobalVariables.cstring)
                Using cmd As New SqlClient.SqlCommand(query, conn)
                    ' Agrega los parámetros
                    If parametros IsNot Nothing Then
                        For Each param In parametros
                            ' AddWithValue infers each SQL type from the .NET type of the value,
                            ' so pass typed values (Date, Decimal) rather than strings.
                            cmd.Parameters.AddWithValue(param.Key, param.Value)
                        Next
                    End If

                    Using adapter As New SqlClient.SqlDataAdapter(cmd)
                        conn.Open()
                        adapter.Fill(result)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are shown and an empty DataSet is returned.
            MsgBox(ex.Message, vbCritical, "Error al ejecutar consulta")
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Executes a parameterised insert, update or delete. Unlike the query functions, the
    ''' dictionary must not be Nothing: the For Each would throw, and that ends in the error box.
    ''' </summary>
    Public Sub QryInsUpDelNew(query As String, parametros As Dictionary(Of String, Object))
        Try
            Using conn As New SqlClient.SqlConnection(GlobalVariables.cstring)
                Using cmd As New SqlClient.SqlCommand(query, conn)
                    ' Agrega los parámetros de forma segura
                    For Each param In parametros
                        cmd.Parameters.AddWithValue(param.Key, param.Value)
                    Next

                    conn.Open()
                    ' The affected-row count is discarded; failures end in the message box.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error al ejecutar consulta")
        End Try
    End Sub
    ''' <summary>
    ''' Same as QryConsultaNew but returns a DataTable. When the SQL yields several result sets,
    ''' only the first fills it.
    ''' </summary>
    Public Function QryConsultaTabla(query As String, parametros As Dictionary(Of String, Object)) As DataTable
        Dim result As New DataTable
        Try
            Using conn As New SqlClient.SqlConnection(GlobalVariables.cstring)
                Using cmd As New SqlClient.SqlCommand(query, conn)
                    ' Agrega los parámetros
                    If parametros IsNot Nothing Then
                        For Each param In parametros
                            cmd.Parameters.AddWithValue(param.Key, param.Value)
                        Next
                    End If

                    Using adapter As New SqlClient.SqlDataAdapter(cmd)
                        conn.Open()
                        adapter.Fill(result)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error al ejecutar consulta")
        End Try
        ' An empty table comes back when the query fails.
        Return result
    End Function
#End Region
#Region "Convertir Número a Text"
    ''' <summary>
    ''' Spells a whole number in uppercase Spanish words, taking it as text and recursing through
    ''' its own string form. The Select Case arms are tested top to bottom, so exact values win over
    ''' the ranges after them.
    ''' </summary>
    Public Function GetMyNumberToWords(value As String) As String
        Dim Numero As String = String.Empty
        Select Case Convert.ToDouble(value)
            Case 0
                Numero = "CERO"
            Case 1
                Numero = "UN"
            Case 2
                Numero = "DOS"
            Case 3
                Numero = "TRES"
            Case 4
                Numero = "CUATRO"
            Case 5
                Numero = "CINCO"
            Case 6
                Numero = "SEIS"
            Case 7
                Numero = "SIETE"
            Case 8
                Numero = "OCHO"
            Case 9
                Numero = "NUEVE"
            Case 10
                Numero = "DIEZ"
            Case 11
                Numero = "ONCE"
            Case 12
                Numero = "DOCE"
            Case 13
                Numero = "TRECE"
            Case 14
                Numero = "CATORCE"
            Case 15
                Numero = "QUINCE"
            ' Reached only for 16 to 19, since 0 to 15 matched above. Example: "17" → "DIECI" &
            ' "SIETE" = "DIECISIETE".
            Case Is < 20
                Numero = "DIECI" & GetMyNumberToWords(CStr(CDbl(value) - 10))
            Case 20
                Numero = "VEINTE"
            ' Covers 21 to 29. Example: "21" → "VEINTI" & "UN" = "VEINTIUN".
            Case Is < 30
                Numero = "VEINTI" & GetMyNumberToWords(CStr(CDbl(value) - 20))
            Case 30
                Numero = "TREINTA"
            Case 40
                Numero = "CUARENTA"
            Case 50
                Numero = "CINCUENTA"
            Case 60
                Numero = "SESENTA"
            Case 70
                Numero = "SETENTA"
            Case 80
                Numero = "OCHENTA"
            Case 90
                Numero = "NOVENTA"
            ' Tens plus units joined by " Y ". Example: "45" → words(40) = "CUARENTA", then " Y ",
            ' then words(5) = "CINCO".
            Case Is < 100
                Numero = GetMyNumberToWords(CStr(Int(CLng(value) \ 10) * 10)) & " Y " & GetMyNumberToWords(CStr(CDbl(value) Mod 10))
            Case 100
                Numero = "CIEN"
            ' Covers 101 to 199 as "CIENTO " plus the rest, e.g. 150 → "CIENTO CINCUENTA".
            Case Is < 200
                Numero = "CIENTO " & GetMyNumberToWords(CStr(CDbl(value) - 100))
            ' Regular hundreds glue the digit's word to "CIENTOS": 300 → "TRES" & "CIENTOS" =
            ' "TRESCIENTOS". 500, 700 and 900 have their own forms below.
            Case 200, 300, 400, 600, 800
                Numero = GetMyNumberToWords(CStr(Int(CLng(value) \ 100))) & "CIENTOS"
            Case 500
                Numero = "QUINIENTOS"
            Case 700
                Numero = "SETECIENTOS"
            Case 900
                Numero = "NOVECIENTOS"
            Case Is < 1000
                ' Splits into hundreds and remainder. Example: 250 → words(200) = "DOSCIENTOS" & "
                ' " & words(50) = "CINCUENTA".
                Numero = GetMyNumberToWords(CStr(Int(CLng(value) \ 100) * 100)) & " " & GetMyNumberToWords(CStr(CDbl(value) Mod 100))
            Case 1000
                Numero = "MIL"
            ' 1001 to 1999 start with a bare "MIL", without "UN".
            Case Is < 2000
                Numero = "MIL " & GetMyNumberToWords(CStr(CDbl(value) Mod 1000))
            Case Is < 1000000
                ' Thousands count then " MIL", plus the remainder only when it is nonzero.
                ' Example: 2500 → "DOS MIL" then " QUINIENTOS".
                Numero = GetMyNumberToWords(CStr(Int(CLng(value) \ 1000))) & " MIL"
                If (CDbl(value) Mod 1000) <> 0 Then
                    Numero = Numero & " " & GetMyNumberToWords(CStr(CDbl(value) Mod 1000))
                End If
            Case 1000000
                Numero = "UN MILLON"
            ' 1,000,001 to 1,999,999 use the singular, e.g. 1,500,000 → "UN MILLON QUINIENTOS
            ' MIL".
            Case Is < 2000000
                Numero = "UN MILLON " & GetMyNumberToWords(CStr(CDbl(value) Mod 1000000))
            Case Is < 1000000000000.0#
                ' Millions are counted with Int(value / 1,000,000), and the remainder is derived
                ' by subtraction rather than Mod.
                Numero = GetMyNumberToWords(CStr(Int((CDbl(value) / 1000000)))) & " MILLONES "
                If (CDbl(value) - Int(CDbl(value) / 1000000) * 1000000) <> 0 Then
                    Numero = Numero & " " & GetMyNumberToWords(CStr(CDbl(value) - Int(CDbl(value) / 1000000) * 1000000))
                End If
            Case 1000000000000.0#
                Numero = "UN BILLON"
            Case Is < 2000000000000.0#
                Numero = "UN BILLON " & GetMyNumberToWords(CStr(CDbl(value) - Int(CDbl(value) / 1000000000000.0#) * 1000000000000.0#))
            ' A trillion and above are counted in units of 10^12 and recurse the same way.
            Case Else
                Numero = GetMyNumberToWords(CStr(Int(CDbl(value) / 1000000000000.0#))) & " BILLONES"
                If (CDbl(value) - Int(CDbl(value) / 1000000000000.0#) * 1000000000000.0#) <> 0 Then
                    Numero = Numero & " " & GetMyNumberToWords(CStr(CDbl(value) - Int(CDbl(value) / 1000000000000.0#) * 1000000000000.0#))
                End If
        End Select
        Return Numero
    End Function
    ''' <summary>
    ''' Formats an amount as words for the integer part followed by the cents as digits, e.g. "...
    ''' PESOS 50/100 MN". It splits value.ToString at "." and so relies on a culture that writes "."
    ''' as the decimal separator.
    ''' </summary>
    Public Function Num2TextD(value As Double) As String
        ' InStr returns 0 when the text has no decimal point.
        Dim decval As Integer = InStr(1, value.ToString, ".")
        Dim arr() As String = Split(value.ToString, ".")
        Dim intval As Integer = CInt(arr(0))
        Dim Decim As Integer
        If decval = 0 Then
            ' A whole amount gets Decim 0, which CStr later prints as "0", so 100 → "CIEN PESOS
            ' 0/100 MN".
            Decim = CInt("00")
        Else
            Dim before As String = CStr(arr(1))
            ' The digits after the point are used as they appear, so the caller should round the
            ' amount to cents first.
            Decim = CInt(arr(1))
            ' One decimal digit means tenths and is padded to cents. Example: 1234.5 → "5" → "50"
            ' → "MIL DOSCIENTOS TREINTA Y CUATRO PESOS 50/100 MN".
            If Len(arr(1)) = 1 Then
                before = CStr(arr(1) & "0")
                Decim = CInt(before)
            End If
        End If
        Dim c1 As String = Num2Text(intval)
        Dim c2 As String = CStr(Decim)
        Return c1 & " PESOS " & c2 & "/100 MN"
    End Function
    ''' <summary>
    ''' Same word rules as GetMyNumberToWords, but it takes a Double and recurses on numbers
    ''' directly, with no string round trip.
    ''' </summary>
    Public Function Num2Text(value As Double) As String
        Select Case value
            Case 0
                Num2Text = "CERO"
            Case 1
                Num2Text = "UN"
            Case 2
                Num2Text = "DOS"
            Case 3
                Num2Text = "TRES"
            Case 4
                Num2Text = "CUATRO"
            Case 5
                Num2Text = "CINCO"
            Case 6
                Num2Text = "SEIS"
            Case 7
                Num2Text = "SIETE"
            Case 8
                Num2Text = "OCHO"
            Case 9
                Num2Text = "NUEVE"
            Case 10
                Num2Text = "DIEZ"
            Case 11
                Num2Text = "ONCE"
            Case 12
                Num2Text = "DOCE"
            Case 13
                Num2Text = "TRECE"
            Case 14
                Num2Text = "CATORCE"
            Case 15
                Num2Text = "QUINCE"
            ' Only 16 to 19 get here. Example: 18 → "DIECI" & "OCHO".
            Case Is < 20
                Num2Text = "DIECI" & Num2Text(value - 10)
            Case 20
                Num2Text = "VEINTE"
            Case Is < 30
                Num2Text = "VEINTI" & Num2Text(value - 20)
            Case 30
                Num2Text = "TREINTA"
            Case 40
                Num2Text = "CUARENTA"
            Case 50
                Num2Text = "CINCUENTA"
            Case 60
                Num2Text = "SESENTA"
            Case 70
                Num2Text = "SETENTA"
            Case 80
                Num2Text = "OCHENTA"
            Case 90
                Num2Text = "NOVENTA"
            Case Is < 100
                ' Example: 99 → Num2Text(90) = "NOVENTA" & " Y " & Num2Text(9) = "NUEVE".
                Num2Text = Num2Text(Int(CLng(value) \ 10) * 10) & " Y " & Num2Text(value Mod 10)
            Case 100
                Num2Text = "CIEN"
            Case Is < 200
                Num2Text = "CIENTO " & Num2Text(value - 100)
            Case 200, 300, 400, 600, 800
                ' Example: 600 → Num2Text(6) & "CIENTOS" = "SEISCIENTOS".
                Num2Text = Num2Text(Int(CLng(value) \ 100)) & "CIENTOS"
            Case 500
                Num2Text = "QUINIENTOS"
            Case 700
                Num2Text = "SETECIENTOS"
            Case 900
                Num2Text = "NOVECIENTOS"
            Case Is < 1000
                ' Example: 734 → "SETECIENTOS" & " " & Num2Text(34) = "TREINTA Y CUATRO".
                Num2Text = Num2Text(Int(CLng(value) \ 100) * 100) & " " & Num2Text(value Mod 100)
            Case 1000
                Num2Text = "MIL"
            Case Is < 2000
                Num2Text = "MIL " & Num2Text(value Mod 1000)
            Case Is < 1000000
                Num2Text = Num2Text(Int(CLng(value) \ 1000)) & " MIL"
                ' The remainder is appended only when nonzero, so 3000 → "TRES MIL" with no
                ' trailing word.
                If value Mod 1000 <> 0 Then Num2Text = Num2Text & " " & Num2Text(value Mod 1000)
            Case 1000000
                Num2Text = "UN MILLON"
            Case Is < 2000000
                Num2Text = "UN MILLON " & Num2Text(value Mod 1000000)
            Case Is < 1000000000000.0#
                ' Example: 25,000,000 → Num2Text(25) = "VEINTICINCO" & " MILLONES", with no
                ' remainder.
                Num2Text = Num2Text(Int(value / 1000000)) & " MILLONES"
                If (value - Int(value / 1000000) * 1000000) <> 0 Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000) * 1000000)
            Case 1000000000000.0#
                Num2Text = "UN BILLON"
            Case Is < 2000000000000.0#
                Num2Text = "UN BILLON " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
            Case Else
                Num2Text = Num2Text(Int(value / 1000000000000.0#)) & " BILLONES"
                If (value - Int(value / 1000000000000.0#) * 1000000000000.0#) <> 0 Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
        End Select
        Num2Text = Num2Text
        Return Num2Text
    End Function
#End Region
    ''' <summary>
    ''' Writes one audit row to BitacoraRegs with today's date, the current time and the caller's
    ''' user, screen, action and data text.
    ''' </summary>
    Public Sub CreaBitacora(User As String, Screen As String, Action As String, Data As String)
        Dim strSql As String = ""
        Dim mydate As DateTime = DateTime.Today
        ' The long time string follows the current culture; UCase below only changes letters such
        ' as an AM/PM designator.
        Dim hora As String = DateTime.Now.ToLongTimeString
        strSql = "INSERT INTO BitacoraRegs (Fecha, Hora, Usuario, Pantalla, Accion, Datos) " & "VALUES(@Fecha, @Hora, @Usuario, @Pantalla, @Accion, @Datos)"
        Try
            Dim objConnection As New SqlConnection(GlobalVariables.cstring)
            Dim objCommand As New SqlCommand(strSql, objConnection)
            objConnection.Open()
            objCommand.Parameters.AddWithValue("@Fecha", mydate)
            objCommand.Parameters.AddWithValue("@Hora", UCase(hora))
            ' A Nothing argument leaves the parameter without a value, so the insert fails and
            ' ends in the message box.
            objCommand.Parameters.AddWithValue("@Usuario", User)
            objCommand.Parameters.AddWithValue("@Pantalla", Screen)
            objCommand.Parameters.AddWithValue("@Accion", Action)
            objCommand.Parameters.AddWithValue("@Datos", Data)
            objCommand.ExecuteNonQuery()
            objConnection.Close()
        Catch ex As Exception
            ' Failures are shown with the full exception text and are not passed on, so the
            ' caller's own work continues.
            MsgBox(ex.ToString)
        End Try
    End Sub
    'Esta función se utiliza para enviar correos
    Public Function EnviarMail(mailSubject As String, mailBody As String)
        Dim smtp As SmtpClient = New SmtpClient 'Se Creas una Nuevo objeto SmtpClient
        Dim Mail As MailMessage = New MailMessage 'Se Crea Nuevo objeto MailMessage
        Dim myAttachment As Attachment
        'Se Asignan los Host, Puerto y comunicación
        smtp.Host = "host"
        ' Port 25 with SSL off sends in plain SMTP.
        smtp.Port = 25
        smtp.EnableSsl = False
        'Asignación de Correo
        Mail.To.Add("nameTo@mail.com")
        Mail.From = New MailAddress("nameFrom@mail.com", "", System.Text.Encoding.UTF8)
        Mail.Subject = mailSubject 'Tema o Titulo
        Mail.Body = mailBody 'Cuerpo del correo
        Dim ficheroLog As String = "c:\file1234.txt"
        ' The Attachment constructor opens the file on disk. It runs outside the Try, so a missing
        ' file throws to the caller instead of returning False.
        myAttachment = New Attachment(ficheroLog)
        ' Recipients see the attachment under this name, not the name of the file on disk.
        myAttachment.Name = "file.txt"
        Mail.Attachments.Add(myAttachment)
        Try 'Capturar Errores
            ' Only SmtpException is caught; any other exception from Send reaches the caller.
            smtp.Send(Mail)
            myAttachment.Dispose()
            Return True
        Catch ex As SmtpException
            Return False
        Finally
            ' The Finally runs after either Return, releasing the attached file.
            myAttachment.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sends through an account supplied by the caller, using that same address as the sender, with
    ''' an optional single attachment.
    ''' </summary>
    Public Sub EnviarCorreoUserPass(ByVal varTo As String, varMenssage As String, ByVal varPath As String, ByVal varSubject As String, Correo As String, Pass As String)
        Try
            'CREAMOS UN OBJETO DE TIPO 'SMTP', QUE NOS SERVIRA PARA ENVIAR EL CORREO
            Dim smtp As SmtpClient = New SmtpClient()

            'CREAMOS UN OBJETO DE TIPO 'MAIL'
            Dim mail As MailMessage = New MailMessage()

            'ESTABLECES EL CORREO Y CONTRASEÑA CON LA CUAL TE VALDRAS PARA ENVIAR EL CORREO, ESTA CUENTA DE CORREO YA DEBE DE EXISTIR.
            smtp.UseDefaultCredentials = False
            ' UseDefaultCredentials is set to False just above, so these explicit credentials are
            ' used for the SMTP login.
            smtp.Credentials = New System.Net.NetworkCredential(Correo, Pass)
            'EL PUERTO 587 ES EL MAS CONFIABLE Y COMUNMENTE ES EL MÁS USADO
            smtp.Port = 587

            'PARA QUE EL CORREO SEA SEGURO, DEJAMOS QUE EL 'SMTP' ACTIVE LLAVES 'SSL'
            smtp.EnableSsl = True

            ' The host is fixed; only the account varies between calls.
            smtp.Host = "mail.partner.example"

            'DE DONDE VA A SALIR EL CORREO
            mail = New MailMessage()
            ' The From address equals the login account, since the server sends as that user.
            mail.From = New MailAddress(Correo)

            'A DONDE SE VA A ENVIAR EL CORREO
            mail.[To].Add(varTo)

            'ASUNTO, ASI DE PRECISO
            mail.Subject = varSubject

            'CONTENIDO: TEXTO SENCILLO O CODIGO HTML LO QUE DESEES
            mail.IsBodyHtml = False
            mail.Body = varMenssage

            'SI SE ADJUNTA O NO UN CORREO
            If varPath <> "" Then
                ' A varPath of Nothing compares equal to "" in Visual Basic, so Nothing also means
                ' no attachment.
                Dim myAttachment As Attachment = New Attachment(varPath)
                mail.Attachments.Add(myAttachment)
            End If

            'AHORA SIMPLEMENTE ENVIAMOS EL CORREO USANDO EL METODO 'SEND'
            smtp.Send(mail)
            ' The confirmation is shown only after Send returns without an exception.
            MsgBox("Atención, El correo fue enviado correctamente. ", MsgBoxStyle.Information, "Mensaje del Sistema.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends from one fixed account with up to two optional attachments. It records the outcome in
    ''' GlobalVariables.VarEmailEstatus and picks the sender name and reply-to addresses from
    ''' GlobalVariables.VarNombreForm.
    ''' </summary>
    Public Sub EnviarCorreo(ByVal varTo As String, varMenssage As String, ByVal varPath As String, varPath2 As String, ByVal varSubject As String)
        Try
            'CREAMOS UN OBJETO DE TIPO 'SMTP', QUE NOS SERVIRA PARA ENVIAR EL CORREO
            Dim smtp As SmtpClient = New SmtpClient()

            'CREAMOS UN OBJETO DE TIPO 'MAIL'
            Dim mail As MailMessage = New MailMessage()

            'ESTABLECES EL CORREO Y CONTRASEÑA CON LA CUAL TE VALDRAS PARA ENVIAR EL CORREO, ESTA CUENTA DE CORREO YA DEBE DE EXISTIR.
            smtp.UseDefaultCredentials = False
            ' Fixed account credentials; every message from this routine logs in as this account.
            smtp.Credentials = New System.Net.NetworkCredential("sftadmin@company.example", "<SMTP_PASSWORD>")
            'EL PUERTO 587 ES EL MAS CONFIABLE Y COMUNMENTE ES EL MÁS USADO
            smtp.Port = 587

            'PARA QUE EL CORREO SEA SEGURO, DEJAMOS QUE EL 'SMTP' ACTIVE LLAVES 'SSL'
            smtp.EnableSsl = True

            ' The host is fixed together with the account above.
            smtp.Host = "secure.emailsrvr.com"

            'DE DONDE VA A SALIR EL CORREO
            mail = New MailMessage()
            ' The reply-to list starts empty and is filled only by the branches below.
            mail.ReplyToList.Clear()

            ' VarNombreForm must be set by the calling screen before this call. A value that
            ' matches neither branch leaves From unset, so Send throws, the Catch shows the error
            ' and the status flag becomes False.
            If GlobalVariables.VarNombreForm = "Packing" Then
                mail.From = New MailAddress("sftadmin@company.example", "DEPTO. EMPAQUE - GARVETOR")
                mail.ReplyToList.Add(New MailAddress("ingenieria@company.example"))
            ElseIf GlobalVariables.VarNombreForm = "Requisición" Or GlobalVariables.VarNombreForm = "Orden de Compra" Then
                mail.From = New MailAddress("sftadmin@company.example", "DEPTO COMPRAS - GARVETOR")
                mail.ReplyToList.Add(New MailAddress("compras1@company.example"))
                mail.ReplyToList.Add(New MailAddress("compras2@company.example"))
                mail.ReplyToList.Add(New MailAddress("ingenieria@company.example"))
            End If

            'A DONDE SE VA A ENVIAR EL CORREO
            mail.[To].Add(varTo)

            'ASUNTO, ASI DE PRECISO
            mail.Subject = varSubject

            'CONTENIDO: TEXTO SENCILLO O CODIGO HTML LO QUE DESEES
            mail.IsBodyHtml = False
            ' The body is sent as plain text since IsBodyHtml is False.
            mail.Body = varMenssage

            'SI SE ADJUNTA O NO UN CORREO
            If varPath <> "" Then
                Dim myAttachment As Attachment = New Attachment(varPath)
                mail.Attachments.Add(myAttachment)
            End If
            ' The second attachment is independent of the first, so either path may be blank.
            If varPath2 <> "" Then
                Dim myAttachment2 As Attachment = New Attachment(varPath2)
                mail.Attachments.Add(myAttachment2)
            End If

            'AHORA SIMPLEMENTE ENVIAMOS EL CORREO USANDO EL METODO 'SEND'


            ' Mono's MailMessage.Dispose leaves the attached files open, so the attachments are disposed too.
            Using mail
                ' The inner Using disposes the attachment collection, which disposes each
                ' attachment, before the outer one disposes the message.
                Using mail.Attachments
                    smtp.Send(mail)
                End Using
            End Using
            MsgBox("Atención!, el correo fue enviado con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema.")
            ' Callers read this flag after the call to learn whether the message went out.
            GlobalVariables.VarEmailEstatus = True
        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Set on any failure, including a bad address, an attachment path that does not exist,
            ' or a refused login.
            GlobalVariables.VarEmailEstatus = False
        End Try
    End Sub
    ''' <summary>
    ''' Same as EnviarCorreoUserPass but with a different fixed host and up to two optional
    ''' attachments.
    ''' </summary>
    Public Sub EnviarCorreoDOSAdj(ByVal varTo As String, varMenssage As String, ByVal varPath As String, varPath2 As String, ByVal varSubject As String, Correo As String, Pass As String)
        Try
            'CREAMOS UN OBJETO DE TIPO 'SMTP', QUE NOS SERVIRA PARA ENVIAR EL CORREO
            Dim smtp As SmtpClient = New SmtpClient()

            'CREAMOS UN OBJETO DE TIPO 'MAIL'
            Dim mail As MailMessage = New MailMessage()

            'ESTABLECES EL CORREO Y CONTRASEÑA CON LA CUAL TE VALDRAS PARA ENVIAR EL CORREO, ESTA CUENTA DE CORREO YA DEBE DE EXISTIR.
            smtp.UseDefaultCredentials = False
            smtp.Credentials = New System.Net.NetworkCredential(Correo, Pass)
            'EL PUERTO 587 ES EL MAS CONFIABLE Y COMUNMENTE ES EL MÁS USADO
            smtp.Port = 587

            'PARA QUE EL CORREO SEA SEGURO, DEJAMOS QUE EL 'SMTP' ACTIVE LLAVES 'SSL'
            smtp.EnableSsl = True

            smtp.Host = "mail.supplier.example"

            'DE DONDE VA A SALIR EL CORREO
            mail = New MailMessage()
            ' The sender is the login account passed in.
            mail.From = New MailAddress(Correo)

            'A DONDE SE VA A ENVIAR EL CORREO
            mail.[To].Add(varTo)

            'ASUNTO, ASI DE PRECISO
            mail.Subject = varSubject

            'CONTENIDO: TEXTO SENCILLO O CODIGO HTML LO QUE DESEES
            mail.IsBodyHtml = False
            mail.Body = varMenssage

            'SI SE ADJUNTA O NO UN CORREO
            If varPath <> "" Then
                Dim myAttachment As Attachment = New Attachment(varPath)
                mail.Attachments.Add(myAttachment)
            End If
            ' Each path is checked separately; a blank one is skipped.
            If varPath2 <> "" Then
                Dim myAttachment2 As Attachment = New Attachment(varPath2)
                mail.Attachments.Add(myAttachment2)
            End If

            'AHORA SIMPLEMENTE ENVIAMOS EL CORREO USANDO EL METODO 'SEND'
            smtp.Send(mail)
            MsgBox("El mensaje fue enviado correctamente. ", MsgBoxStyle.Information, "Mensaje del Sistema.")
        Catch ex As Exception
            ' Errors are shown with their full text; nothing is returned to signal failure.
            MsgBox(ex.ToString)
        End Try
    End Sub
#Region "Bloquear Controles"
    ''' <summary>
    ''' Disables only the direct children of c1. In Windows Forms a disabled container also disables
    ''' everything inside it, so nested controls are blocked too.
    ''' </summary>
    Public Sub BloquearControles(ByVal c1 As Control)
        For Each ctrl As Control In c1.Controls
            ctrl.Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' Re-enables the direct children only; nested controls keep their own Enabled values, which
    ''' take effect again once their container is enabled.
    ''' </summary>
    Public Sub DesBloquearControles(ByVal c1 As Control)
        For Each ctrl As Control In c1.Controls
            ctrl.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Makes direct children editable again: text boxes leave read-only mode and the other input
    ''' types are enabled. Nested containers are not visited.
    ''' </summary>
    Public Sub UnlockCampos(ByVal c1 As Control)
        Dim ctrl As Control
        For Each ctrl In c1.Controls
            ' Text boxes are toggled through ReadOnly rather than Enabled, so their text stays
            ' selectable and copyable while locked.
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).ReadOnly = False
            If TypeOf ctrl Is ComboBox Then ctrl.Enabled = True
            If TypeOf ctrl Is DateTimePicker Then ctrl.Enabled = True
            If TypeOf ctrl Is CheckBox Then CType(ctrl, CheckBox).Enabled = True
            If TypeOf ctrl Is RadioButton Then CType(ctrl, RadioButton).Enabled = True
        Next ctrl
    End Sub
    ''' <summary>
    ''' The reverse of UnlockCampos, for the same direct children and control types.
    ''' </summary>
    Public Sub LockCampos(ByVal c1 As Control)
        Dim ctrl As Control
        For Each ctrl In c1.Controls
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).ReadOnly = True
            If TypeOf ctrl Is ComboBox Then ctrl.Enabled = False
            If TypeOf ctrl Is DateTimePicker Then ctrl.Enabled = False
            If TypeOf ctrl Is CheckBox Then CType(ctrl, CheckBox).Enabled = False
            If TypeOf ctrl Is RadioButton Then CType(ctrl, RadioButton).Enabled = False
        Next ctrl
    End Sub
    ''' <summary>
    ''' A KeyPress filter that lets digits, control keys such as Backspace, and one decimal point
    ''' through, and rejects everything else, including "-".
    ''' </summary>
    Public Sub NumConFrac(ByVal CajaTexto As TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf (e.KeyChar = "." And Not CajaTexto.Text.IndexOf(".")) Then
            e.Handled = True
        ElseIf e.KeyChar = "." Then
            ' Reached only when the text has no point yet, so exactly one is allowed. Only typed
            ' keys are checked, not pasted text.
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' A KeyPress filter that allows digits and control keys only; every branch that sees "."
    ''' rejects it, so whole numbers only.
    ''' </summary>
    Public Sub NumOnly(ByVal CajaTexto As TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf (e.KeyChar = "." And Not CajaTexto.Text.IndexOf(".")) Then
            e.Handled = True
        ElseIf e.KeyChar = "." Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "Upload/Download imágenes FTP"
    ''' <summary>
    ''' Uploads a local file to the full FTP URI in _UploadPath, which must include the target file
    ''' name. Sets GlobalVariables.VarUpload to report the outcome.
    ''' </summary>
    Public Sub UploadFile(_FileName As String, _UploadPath As String, _FTPUser As String, _FTPPass As String)
        Dim _FileInfo As New System.IO.FileInfo(_FileName)
        'CREA LA CONEXION FTP MEDIANTE UN OBJETO SYSTEM.NET
        Dim _FtpWebRequest As System.Net.FtpWebRequest = System.Net.FtpWebRequest.Create(New System.Uri(_UploadPath))

        _FtpWebRequest.Credentials = New System.Net.NetworkCredential(_FTPUser, _FTPPass)
        'INDICA QUE SE CERRARÁ LA CONEXION UNA VEZ ENVIADO EL ARCHIVO. TRUE=PARA DEJARLA ABIERTA
        _FtpWebRequest.KeepAlive = False
        'TIEMPO DE ESPERA ANTES DE QUE EXPIRE LA CONEXION FTP
        _FtpWebRequest.Timeout = 20000
        'COMANDO PARA INDICAR QUE QUEREMOS CARGAR INFO A FTP
        _FtpWebRequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile
        'TIPO DE TRANSFERENCIA, TRUE=BINARIO, FALSE=TEXTO.  POR ESO EL MODO DE TRANSFERENCIA
        _FtpWebRequest.UseBinary = True
        'ESPECIFICA EL LARGO DEL ARCHIVO
        _FtpWebRequest.ContentLength = _FileInfo.Length
        'TAMAÑO DEL BUFFER DE TRANSFERENCIA
        Dim _BufferLength As Integer = 2048
        ' The array's upper bound is _BufferLength - 1, so it holds exactly 2048 bytes.
        Dim _Buffer(_BufferLength - 1) As Byte
        'Objeto con las propiedades y métodos para la lectura y escritura de archivos físicos
        Dim _FileStream As System.IO.FileStream = _FileInfo.OpenRead
        Try
            'PEQUEÑO OBJETO STREAM PARA HACER LA TRANSFERENCIA DEL CONTENIDO
            Dim _Stream As System.IO.Stream = _FtpWebRequest.GetRequestStream()
            Using _Stream
                'LEE EL CONTENIDO DEL ARCHIVO FISICO EN BLOQUES DEL TAMAÑO $BufferSize
                Dim contentLen = _FileStream.Read(_Buffer, 0, _BufferLength)
                'CICLO QUE LEERA LOS BLOQUES Y LOS ESCRIBIRA AL STREAM
                Do While contentLen <> 0
                    ' Only contentLen bytes are written, because the last block is usually short.
                    ' Example: a 5000-byte file is sent as 2048 + 2048 + 904 bytes, then Read
                    ' returns 0 and the loop ends.
                    _Stream.Write(_Buffer, 0, contentLen)
                    contentLen = _FileStream.Read(_Buffer, 0, _BufferLength)
                Loop
                _Stream.Close()
                _Stream.Dispose()
            End Using
            _FileStream.Close()
            _FileStream.Dispose()
            MsgBox("Atención! archivo subido con exito.")
            ' The success flag is set after the whole file is written and the message has been
            ' shown.
            GlobalVariables.VarUpload = True
        Catch _Exception As Exception
            MessageBox.Show(_Exception.Message, "Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Callers check this flag to know the upload failed; the error text is shown first.
            GlobalVariables.VarUpload = False
        Finally
            _FileStream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Computes the exact age in years, months and days from the given birth date to today and
    ''' stores the three parts in GlobalVariables. An impossible date, e.g. day 31 of month 2,
    ''' throws from the Date constructor to the caller.
    ''' </summary>
    Public Sub EdadExacta(ByVal DiaNac As Integer, ByVal MesNac As Integer, ByVal AnoNac As Integer)
        Dim fecha As Date = New Date(AnoNac, MesNac, DiaNac)        'fecha de nacimiento'
        Dim hoy As Date = Date.Today                                'hoy'
        Dim Ayears As Integer = (hoy.Year - fecha.Year)             'años'
        Dim Amonths As Integer = (hoy.Month - fecha.Month)          'meses'
        Dim Adays As Integer = (hoy.Day - fecha.Day)                'días'

        'corrección por si los días son negativos
        If (Adays < 0) Then
            Amonths = (Amonths - 1)
            Adays = (Date.DaysInMonth(hoy.AddMonths(-1).Year, hoy.AddMonths(-1).Month) + Adays)
        End If

        'corrección por si los meses son negativos
        If (Amonths < 0) Then
            Ayears = (Ayears - 1)
            Amonths = (Amonths + 12)
        End If
        GlobalVariables.VarAnoNac = Ayears
        GlobalVariables.VarMesNac = Amonths
        GlobalVariables.VarDiaNac = Adays
    End Sub
    ''' <summary>
    ''' Loads the image stored in Campo of the row with this id. Any failure, such as no row, a NULL
    ''' value, non-image bytes or a connection error, returns the sin_fotos resource image instead.
    ''' </summary>
    Public Function CargarImagen(ByVal id As Integer, Campo As String, Tabla As String) As Image
        Dim cn As SqlConnection
        Dim cm As SqlCommand
        Dim dr As SqlDataReader
        Dim sSql As String
        Dim bytes() As Byte

        Try
            cn = New SqlConnection
            cn.ConnectionString = GlobalVariables.cstring
            ' The id is an Integer, so it goes into the text as digits; Campo and Tabla are raw
            ' names, and the table needs an "id" column.
            sSql = "select " & Campo & " from " & Tabla & " where id = " & id

            cm = New SqlCommand(sSql, cn)
            cn.Open()
            dr = cm.ExecuteReader
            ' When no row exists, Read returns False and GetValue below throws, which leads to the
            ' default image.
            dr.Read()

            ' A NULL value comes back as DBNull, and the conversion to Byte() fails into the
            ' Catch.
            bytes = dr.GetValue(0)
            cn.Close()
            ' The MemoryStream is left open on purpose: an image created by Image.FromStream needs
            ' its stream to stay alive for as long as the image is used.
            Dim TempImage As Image = Image.FromStream(New MemoryStream(bytes))
            Return TempImage
        Catch ex As Exception
            ' Callers always get an Image and never Nothing.
            Return My.Resources.sin_fotos
        Finally
            ' Closing again here also covers the failure paths.
            If cn IsNot Nothing Then cn.Close()
        End Try

    End Function
#End Region
End Module
