' Test runner: each Sub whose name starts with "Prueba" in the test modules runs once; the last line is
' "N passed, N failed". The SQL Server stand-in must be listening on the port of RENVAREN_SQL_PORT (14330).
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Module Program
    Public ReadOnly Puerto As String = If(Environment.GetEnvironmentVariable("RENVAREN_SQL_PORT"), "14330")
    Public ReadOnly Conexion As String = "Data Source=127.0.0.1," & Puerto & ";Initial Catalog=RENVAREN;User ID=sa;Password=Renvaren2026;"
    Public Const ClaveMaestra As String = "Renvaren2026"

    ''' <summary>Writes the user settings of an exe where Mono's settings provider reads them.</summary>
    Public Sub EscribeSettings(exe As String, Optional soloSiFalta As Boolean = False)
        Dim url = "file://" & Path.GetFullPath(exe)
        Dim hash = BitConverter.ToString(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes(url.Replace(" ", "%20")))).Replace("-", "").ToLowerInvariant()
        Dim company = Assembly.LoadFile(Path.GetFullPath(exe)).GetCustomAttribute(Of AssemblyCompanyAttribute)().Company
        Dim baseDir = If(Environment.GetEnvironmentVariable("XDG_DATA_HOME"), Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".local", "share"))
        Dim dir = Path.Combine(baseDir, company, Path.GetFileName(exe) & "_Url_" & hash)
        If soloSiFalta AndAlso File.Exists(Path.Combine(dir, "user.config")) Then Return
        Directory.CreateDirectory(dir)
        Dim valores As New Dictionary(Of String, String) From {{"ConnString", Conexion}, {"ConnStringLoc", Conexion}, {"MasterPass", ClaveMaestra},
            {"Empresa", "RENVAREN"}, {"LogoEmp", ""}}
        Dim sb As New StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<configuration><configSections><sectionGroup name=""userSettings"" type=""System.Configuration.UserSettingsGroup, System"">" &
            "<section name=""RENVAREN.My.MySettings"" type=""System.Configuration.ClientSettingsSection, System"" allowExeDefinition=""MachineToLocalUser"" /></sectionGroup></configSections>" & vbLf &
            "<userSettings><RENVAREN.My.MySettings>" & vbLf)
        For Each v In valores
            sb.Append("  <setting name=""" & v.Key & """ serializeAs=""String""><value>" & Encriptar(v.Value) & "</value></setting>" & vbLf)
        Next
        File.WriteAllText(Path.Combine(dir, "user.config"), sb.Append("</RENVAREN.My.MySettings></userSettings></configuration>" & vbLf).ToString())
    End Sub

    Public Passed, Failed As Integer

    <STAThread>
    Sub Main(args As String())
        If args.Length = 2 AndAlso args(0) = "--settings" Then EscribeSettings(args(1), True) : Return
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-MX")
        EscribeSettings(Assembly.GetEntryAssembly().Location)
        Dim filtro = If(args.Length > 0, args(0), "")
        For Each t In GetType(Program).Assembly.GetTypes()
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Static).Where(Function(x) x.Name.StartsWith("Prueba") AndAlso x.Name.Contains(filtro))
                ' A job left waiting in a dialog nobody answers ends the run instead of hanging it.
                Dim nombre = m.Name
                Dim vigia As New Timer(Sub()
                                           Console.WriteLine("FAIL " & nombre & ": sin respuesta; ventanas abiertas: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Select(Function(f) f.GetType().Name & " """ & f.Text & """")))
                                           Console.WriteLine("  vistos: " & String.Join(", ", Dialogos.Vistos.Select(Function(f) f.GetType().Name & ":" & f.Visible & ":" & f.IsHandleCreated)))
                                           Console.WriteLine("  mensajes: " & String.Join(" | ", Dialogos.Mensajes.Select(Function(x) Left(x, 160))))
                                           Console.WriteLine(Passed & " passed, " & (Failed + 1) & " failed")
                                           Environment.Exit(1)
                                       End Sub, Nothing, 90000, Timeout.Infinite)
                Try
                    Dialogos.Reiniciar()
                    m.Invoke(Nothing, Nothing)
                    Passed += 1
                    Console.WriteLine("ok   " & m.Name)
                Catch ex As TargetInvocationException
                    Failed += 1
                    Dim causa = ex.InnerException
                    While causa.InnerException IsNot Nothing : causa = causa.InnerException : End While
                    Console.WriteLine("FAIL " & m.Name & ": " & ex.InnerException.Message & If(causa Is ex.InnerException, "", " / " & causa.Message))
                    Console.WriteLine("  mensajes: " & String.Join(" | ", Dialogos.Mensajes.Select(Function(x) If(x.StartsWith("System."), x.Split(CChar(vbLf)).First().Trim() & " @ " & x.Split(CChar(vbLf)).FirstOrDefault(Function(l) l.Contains("RENVAREN")), Left(x, 120)))))
                    Console.WriteLine(String.Join(vbLf, ex.InnerException.ToString().Split(CChar(vbLf)).Where(Function(l) l.Contains(" at RENVAREN") OrElse l.Contains(" at RenvarenTests"))))
                End Try
                vigia.Dispose()
            Next
        Next
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Environment.Exit(If(Failed = 0, 0, 1))
    End Sub

    Public Sub Igual(esperado As Object, real As Object, Optional que As String = "")
        If Not Object.Equals(esperado, real) AndAlso Not (TypeOf esperado Is String AndAlso CStr(esperado) = CStr(real)) Then
            Throw New Exception(que & " esperado <" & Convert.ToString(esperado) & "> obtenido <" & Convert.ToString(real) & ">")
        End If
    End Sub

    Public Sub Cierto(cond As Boolean, que As String)
        If Not cond Then Throw New Exception(que)
    End Sub

    ''' <summary>Runs SQL straight on the stand-in (test set-up and checks).</summary>
    Public Function Sql(q As String, ParamArray p As Object()) As DataTable
        Dim t As New DataTable
        Using cn As New SqlClient.SqlConnection(Conexion), cmd As New SqlClient.SqlCommand(q, cn)
            For i = 0 To p.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, p(i))
            Next
            cn.Open()
            Using da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(t)
            End Using
        End Using
        Return t
    End Function
End Module

''' <summary>Answers the message boxes and access prompts that a job raises, as a user would.</summary>
Public Module Dialogos
    Public Mensajes As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.OK
    Public Claves As New Queue(Of String), Archivos As New Queue(Of String)

    Private Iterator Function Controles(c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y In Controles(x)
                Yield y
            Next
        Next
    End Function
    Private WithEvents Reloj As Windows.Forms.Timer

    Public Sub Reiniciar()
        Mensajes.Clear() : Claves.Clear() : Archivos.Clear() : Respuesta = DialogResult.OK : Vistos.Clear()
        If AlAbrirEvent IsNot Nothing Then
            For Each d In AlAbrirEvent.GetInvocationList()
                RemoveHandler AlAbrir, CType(d, AlAbrirEventHandler)
            Next
        End If
        If Reloj Is Nothing Then Reloj = New Windows.Forms.Timer With {.Interval = 30} : Reloj.Start()
    End Sub

    ' Raised once for each form of the program that a job shows, so a test can act in it.
    Public Event AlAbrir(f As Form)
    Public ReadOnly Vistos As New HashSet(Of Form), Vigilados As New HashSet(Of Form)

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' A form shown again (a default instance reopened) counts as newly shown once it has been hidden.
            If Not TypeOf f Is frmAcceso AndAlso Vigilados.Add(f) Then AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Vistos.Remove(f)
            If f.Visible AndAlso f.IsHandleCreated AndAlso f.GetType().Assembly Is GetType(FrmMain).Assembly AndAlso Not TypeOf f Is frmAcceso AndAlso Not TypeOf f Is FrmMain AndAlso Vistos.Add(f) Then
                ' Run outside the tick: Mono does not tick a timer again while its handler runs.
                f.BeginInvoke(New Action(Sub()
                                             If f.Visible Then RaiseEvent AlAbrir(f) Else Vistos.Remove(f)
                                         End Sub))
            End If
            If f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso f.IsHandleCreated AndAlso Vistos.Add(f) Then
                ' Mono's open-file dialog: the next queued path is typed as the file name and opened.
                f.BeginInvoke(New Action(Sub()
                                             Dim todos = Controles(f).ToList()
                                             If Archivos.Count > 0 Then todos.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Archivos.Dequeue()
                                             todos.OfType(Of Button)().First(Function(b) b.Text = If(todos.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = "", "Cancel", "Open")).PerformClick()
                                         End Sub))
            End If
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mensajes.Add(If(campo IsNot Nothing, CStr(campo.GetValue(f)), f.Text))
                f.DialogResult = Respuesta
            ElseIf TypeOf f Is frmAcceso AndAlso f.Visible AndAlso f.IsHandleCreated Then
                Dim a = CType(f, frmAcceso)
                If Vistos.Add(a) Then
                    a.BeginInvoke(New Action(Sub()
                                                 a.txtPassword.Text = If(Claves.Count > 0, Claves.Dequeue(), "")
                                                 a.btnLogin.PerformClick()
                                                 Vistos.Remove(a)
                                             End Sub))
                End If
            End If
        Next
    End Sub
End Module

''' <summary>What a user does besides clicking: keys, the forms a job opens, the report it shows.</summary>
Public Module Ayudas
    Public Sub Tecla(control As Object, k As Keys)
        control.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>A click, or another mouse event such as "OnDoubleClick", on a control that has no PerformClick (PictureBox, Label).</summary>
    Public Sub Clic(control As Control, Optional evento As String = "OnClick")
        control.GetType().GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs a job that hands a file to the desktop's opener and returns the names of the files opened: with no
    ''' application set for the file, xdg-open runs $BROWSER, here a copy into an empty folder.</summary>
    Public Function Abierto(abrir As Action) As String
        Dim carpeta = Path.Combine(Path.GetTempPath(), "renvaren-abiertos")
        If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
        Directory.CreateDirectory(carpeta)
        Environment.SetEnvironmentVariable("BROWSER", "cp %s " & carpeta)
        abrir()
        Return String.Join(",", Directory.GetFiles(carpeta).Select(AddressOf Path.GetFileName))
    End Function

    ''' <summary>A double click on a grid row, as the user picks a record.</summary>
    Public Sub DobleClic(dgv As DataGridView, fila As Integer, Optional evento As String = "OnCellContentDoubleClick", Optional col As Integer = -1)
        If col < 0 Then col = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index
        dgv.Focus()
        dgv.CurrentCell = dgv.Rows(fila).Cells(col)
        dgv.GetType().GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(col, fila)})
    End Sub

    Public Sub Valida(control As Control)
        control.GetType().GetMethod("OnValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs accion in the first form of type T that the job shows, modal or not.</summary>
    Public Sub Cuando(Of T As Form)(accion As Action(Of T))
        Dim hecho = False
        AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                         If TypeOf f Is T AndAlso Not hecho Then
                                             hecho = True
                                             Try
                                                 accion(CType(f, T))
                                             Catch ex As Exception
                                                 ' The form is closed so the job returns and the test reports what went wrong.
                                                 Mensajes.Add("falla en " & f.GetType().Name & ": " & ex.Message)
                                                 f.Close()
                                             End Try
                                         End If
                                     End Sub
    End Sub

    Public Function Abierta(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>In the catalogue editor the job opens next, a row is added with these values and saved.</summary>
    Public Sub AgregaEnCatalogo(ParamArray valores As Object())
        Cuando(Of FrmCatUniversalResponsive)(Sub(cat)
                                                  CType(CType(cat.DataGridView1.DataSource, BindingSource).DataSource, DataView).Table.Rows.Add(valores)
                                                  cat.btnGrabar.PerformClick()
                                              End Sub)
    End Sub

    ''' <summary>Runs a print job and returns how many rows the report viewer of the form T it opens was handed.</summary>
    Public Function Impreso(Of T As Form)(imprimir As Action, Optional i As Integer = 0) As Integer
        Dim filas = -1
        Cuando(Of T)(Sub(r)
                         filas = Datos(CType(r.GetType().GetProperty("RPVDatos", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(r), Microsoft.Reporting.WinForms.ReportViewer), i).Rows.Count
                         r.Close()
                     End Sub)
        imprimir()
        Return filas
    End Function

    ''' <summary>The rows the report viewer of a form was handed.</summary>
    Public Function Datos(visor As Microsoft.Reporting.WinForms.ReportViewer, Optional i As Integer = 0) As DataTable
        Return CType(visor.LocalReport.DataSources(i).Value, DataTable)
    End Function
End Module
