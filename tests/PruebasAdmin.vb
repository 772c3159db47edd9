' The start, the access gate and the administration screens, driven from FrmMain as a user drives them.
Public Module PruebasAdmin
    ''' <summary>
    ''' Replaces the key row for one option with a single row owned by 'Ana López', so the access
    ''' screens report that name. The expiry defaults to the end of 2099, and a past date makes the
    ''' key expired. The password is returned so a caller can use it inline.
    ''' </summary>
    Public Function Clave(opcion As String, pass As String, Optional vence As Date = #12/31/2099#) As String
        ' Deleting first keeps exactly one key per option, so a second call with a new expiry or
        ' password rewrites the key instead of adding another row that could still match.
        Sql("DELETE FROM claves WHERE Opcion=@p0", opcion)
        Sql("INSERT INTO claves (Usuario, Clave, Opcion, Vencimiento) VALUES ('Ana López', @p0, @p1, @p2)", pass, opcion, vence)
        Return pass
    End Function

    ''' <summary>
    ''' Returns the default FrmMain instance from My.Forms, so every test drives the same main
    ''' window. It is shown only when hidden, and DoEvents lets the window messages left by Show run
    ''' before the caller starts clicking.
    ''' </summary>
    Public Function Principal() As FrmMain
        Dim f = Global.RENVAREN.My.MyProject.Forms.FrmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Opens a menu entry as a user does: its group first when the entry is hidden.</summary>
    Public Sub Menu(grupo As Button, entrada As Button)
        ' An entry that is not visible sits in a collapsed group, and PerformClick on a hidden
        ' button does not raise Click, so the group is clicked first to reveal it.
        If Not entrada.Visible Then grupo.PerformClick()
        entrada.PerformClick()
    End Sub

    Public Sub PruebaInicioMuestraMenu()
        Dim f = Principal()
        Cierto(f.BtnManufactura.Visible AndAlso f.BtnCompras.Visible AndAlso f.BtnIT.Visible, "menú lateral visible")
    End Sub

    ''' <summary>
    ''' Checks one key three ways through frmAcceso: the exact password grants access, a password
    ''' that differs only in letter case is refused, and the same password is refused once its
    ''' expiry is yesterday.
    ''' </summary>
    Public Sub PruebaAccesoConcedeRechazaYVence()
        Clave("Acceso a Control de Accesos", "Admin#1")
        ' frmAcceso checks the option named in VarOpcion, which must match the Opcion that Clave
        ' wrote just above.
        GlobalVariables.VarOpcion = "Acceso a Control de Accesos"
        Dialogos.Claves.Enqueue("Admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        ' The collected messages are joined into the failure text so that a refusal shows why.
        Cierto(GlobalVariables.VarClaveOK, "clave correcta concede " & String.Join("/", Dialogos.Mensajes))
        Igual("Ana López", GlobalVariables.varUsuarioAcceso, "usuario del acceso")
        Dialogos.Claves.Enqueue("admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        Cierto(Not GlobalVariables.VarClaveOK, "clave con otras mayúsculas rechazada")
        ' Same password with the expiry rewritten to yesterday, so only the date can cause the
        ' refusal.
        Clave("Acceso a Control de Accesos", "Admin#1", Today.AddDays(-1))
        Dialogos.Claves.Enqueue("Admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        Cierto(Not GlobalVariables.VarClaveOK, "clave vencida rechazada")
    End Sub

    ''' <summary>
    ''' Drives frmControlACC from inside its own opening: saves a key, tries an empty one, edits the
    ''' key, then deletes another row, before checking the table, the log and the edited key.
    ''' </summary>
    Public Sub PruebaControlAccesosAltaYBitacora()
        Clave("Acceso a Control de Accesos", "Admin#1")
        Sql("DELETE FROM BitacoraRegs")
        Sql("DELETE FROM claves WHERE Opcion='Catálogo de Clientes'")
        Dim f = Principal()
        Dim abierto As frmControlACC = Nothing
        ' The handler drives the access-control screen and closes it, so the Menu call below
        ' returns only after the whole sequence has run. The abierto check lets only the first
        ' frmControlACC run it.
        AddHandler Dialogos.AlAbrir, Sub(x As Form)
                                         If TypeOf x Is frmControlACC AndAlso abierto Is Nothing Then
                                             abierto = x
                                             abierto.Usuario.Text = "Ana López"
                                             abierto.Opcion.Text = "Catálogo de Clientes"
                                             abierto.Clave.Text = "Cli-7"
                                             abierto.btnGuardar.PerformClick()
                                             ' Saving with the key empty must raise the "Falta uno
                                             ' de los campos" message that is checked after the
                                             ' menu returns.
                                             abierto.Clave.Text = ""
                                             abierto.btnGuardar.PerformClick()
                                             ' The saved row is found by its option, not its
                                             ' position, so the grid's sort order does not matter.
                                             ' Double-clicking it loads it for editing, so the
                                             ' next save changes Cli-7 to Cli-8.
                                             Dim fila = abierto.DGVClaves.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Opcion").Value = "Catálogo de Clientes").Index
                                             DobleClic(abierto.DGVClaves, fila, "OnCellDoubleClick")
                                             abierto.Clave.Text = "Cli-8"
                                             abierto.btnGuardar.PerformClick()
                                             ' The row to delete is inserted directly, and
                                             ' CargarClaves reloads the grid so that row can be
                                             ' double-clicked. Respuesta Yes answers the delete
                                             ' confirmation.
                                             Sql("INSERT INTO claves (Usuario, Clave, Opcion, Vencimiento) VALUES ('Ana López', 'x', 'Borrar', '2099-12-31')")
                                             abierto.CargarClaves()
                                             Dialogos.Respuesta = DialogResult.Yes
                                             DobleClic(abierto.DGVClaves, abierto.DGVClaves.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Opcion").Value = "Borrar").Index, "OnCellDoubleClick")
                                             abierto.btnEliminar.PerformClick()
                                             abierto.Close()
                                         End If
                                     End Sub
        Dialogos.Claves.Enqueue("Admin#1")
        Menu(f.BtnIT, f.BtnITControlAcc)
        Cierto(abierto IsNot Nothing, "frmControlACC abierto")
        ' Expects "Cli-8|0": the edited key replaced Cli-7, and the inserted 'Borrar' row is gone.
        Igual("Cli-8|0", Sql("SELECT Clave FROM claves WHERE Opcion='Catálogo de Clientes'").Rows(0)(0) & "|" & Sql("SELECT * FROM claves WHERE Opcion='Borrar'").Rows.Count, "clave guardada, editada; otra eliminada")
        Cierto(Dialogos.Mensajes.Any(Function(m) m.Contains("Falta uno de los campos")), "campo vacío rechazado")
        ' The log entry for opening the screen carries the name that owns the Admin#1 key.
        Igual("Ana López", Sql("SELECT Usuario FROM BitacoraRegs WHERE Pantalla='Control de Accesos' AND Accion='Acceso'").Rows(0)(0), "bitácora del acceso")
        ' ObtenerClave must accept the new password and reject the old one for the same option.
        Cierto(ObtenerClave("Catálogo de Clientes", "Cli-8") AndAlso Not ObtenerClave("Catálogo de Clientes", "Cli-7"), "la clave editada abre su opción")
    End Sub

    ''' <summary>
    ''' Creates a user through frmUsuarios and rejects a mismatched confirmation. It then edits,
    ''' filters, stores and removes a photo, and deletes the user, checking that the user's keys and
    ''' the log entry follow.
    ''' </summary>
    Public Sub PruebaUsuariosAltaConfirmacionYBaja()
        Clave("Acceso a Usuarios", "Usr-1")
        Sql("DELETE FROM Usuarios") : Sql("DELETE FROM BitacoraRegs")
        ' A key owned by 'Luis Mora' is seeded so the test can show that deleting that user
        ' removes it too.
        Sql("INSERT INTO claves (Usuario, Clave, Opcion, Vencimiento) VALUES ('Luis Mora', 'x1', 'Catálogo de Clientes', '2099-12-31')")
        Dim m = Principal()
        Cuando(Of frmUsuarios)(Sub(u)
                                   u.btnNuevo.PerformClick()
                                   u.Nombre.Text = "Luis Mora" : u.Usuario.Text = "lmora" : u.Nivel.Text = "2"
                                   u.Departamento.Text = "Compras" : u.Email.Text = "lmora@empresa.example"
                                   ' The confirmation differs only in case ("Abc-1" against
                                   ' "abc-1"), so the first save must be refused with "PASSWORDS
                                   ' NO COINCIDEN".
                                   u.Password.Text = "Abc-1" : u.RePassword.Text = "abc-1"
                                   u.btnGrabar.PerformClick()
                                   u.RePassword.Text = "Abc-1"
                                   u.btnGrabar.PerformClick()
                                   ' Saving again with Nivel 3 must update the existing row; the
                                   ' check that 'lmora' reads back "3" shows this.
                                   u.Nivel.Text = "3"
                                   u.btnGrabar.PerformClick()
                                   Igual("3", Sql("SELECT Nivel FROM Usuarios WHERE Usuario='lmora'").Rows(0)(0), "usuario editado")
                                   ' "zz" matches no user and "Mora" matches one, so the grid
                                   ' holds 0 rows and then 1.
                                   u.bsFiltro.Text = "zz"
                                   Igual(0, u.DGVProve.Rows.Count, "filtro sin coincidencias")
                                   u.bsFiltro.Text = "Mora"
                                   Igual(1, u.DGVProve.Rows.Count, "filtro por nombre")
                                   ' A 6 by 5 PNG is written to the temp folder and queued as the
                                   ' file dialog's answer. Reading the stored Logo bytes back as a
                                   ' bitmap of width 6 shows that this file was the one saved.
                                   Dim foto = IO.Path.Combine(IO.Path.GetTempPath(), "renvaren-foto.png")
                                   Using bmp As New Bitmap(6, 5) : bmp.Save(foto, Imaging.ImageFormat.Png) : End Using
                                   Dialogos.Archivos.Enqueue(foto)
                                   u.btnBuscImg.PerformClick()
                                   u.btnGuardarImg.PerformClick()
                                   Using guardada As New Bitmap(New IO.MemoryStream(CType(Sql("SELECT Logo FROM Usuarios").Rows(0)(0), Byte())))
                                       Igual(6, guardada.Width, "foto elegida y guardada")
                                   End Using
                                   u.btnQuitarImg.PerformClick()
                                   ' After removal the picture box must hold some other image,
                                   ' told apart only by a width other than 6.
                                   Cierto(u.Foto.Image.Width <> 6, "foto quitada de la pantalla")
                                   Dialogos.Respuesta = DialogResult.Yes
                                   ' btnNuevo clears the screen before the row is reloaded by
                                   ' double-click, so the delete acts on the loaded user.
                                   ' Respuesta Yes answers its confirmation.
                                   u.btnNuevo.PerformClick()
                                   DobleClic(u.DGVProve, 0)
                                   u.btnEliminar.PerformClick()
                                   u.Close()
                               End Sub)
        Dialogos.Claves.Enqueue("Usr-1")
        Menu(m.BtnIT, m.BtnITUsuarios)
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("PASSWORDS NO COINCIDEN")), "confirmación distinta rechazada")
        Igual(0, Sql("SELECT * FROM Usuarios").Rows.Count, "usuario eliminado")
        ' The claves row seeded for 'Luis Mora' must be gone once the user is deleted.
        Igual(0, Sql("SELECT * FROM claves WHERE Usuario='Luis Mora'").Rows.Count, "sus claves se van con él")
        Igual(1, Sql("SELECT * FROM BitacoraRegs WHERE Pantalla='Usuarios'").Rows.Count, "acceso en la bitácora")
    End Sub

    ''' <summary>
    ''' Passes the master-key gate (a wrong key first, then ClaveMaestra) and saves a new company
    ''' name in frmConfig. It checks that the name was written encrypted, then rewrites and reloads
    ''' the settings.
    ''' </summary>
    Public Sub PruebaConfiguracionConClaveMaestra()
        Dim m = Principal()
        Dim mostrada = ""
        ' Both handlers are registered before the menu click: the gate opens first, and passing it
        ' opens frmConfig, which records the connection string shown and saves.
        Cuando(Of frmAccesoConfig)(Sub(a)
                                       a.txtPassword.Text = "otra"
                                       a.btnLogin.PerformClick()
                                       a.txtPassword.Text = ClaveMaestra
                                       a.btnLogin.PerformClick()
                                   End Sub)
        Cuando(Of frmConfig)(Sub(c)
                                 mostrada = c.ConnString.Text
                                 c.Empresa.Text = "Renvaren Norte"
                                 c.btnGuardar.PerformClick()
                             End Sub)
        Menu(m.BtnIT, m.BtnITConfig)
        Cierto(Dialogos.Mensajes.Any(Function(x) x.Contains("Contraseña Inválidos")), "clave maestra errónea rechazada")
        Igual(Conexion, mostrada, "frmConfig muestra la conexión")
        ' Reload rereads the saved settings, so the check sees what was written and not the value
        ' held in memory.
        Global.RENVAREN.My.MySettings.Default.Reload()
        Igual("Renvaren Norte", Desencriptar(Global.RENVAREN.My.MySettings.Default.Empresa), "guardada cifrada en user.config")
        ' Saving must reset the menu button to RGB 94, 94, 98.
        Igual(Color.FromArgb(&H5E, &H5E, &H62), m.BtnITConfig.BackColor, "el botón del menú vuelve a su color al guardar")
        ' The settings are written again through EscribeSettings with the entry assembly's path
        ' and reloaded, so later tests read them as EscribeSettings leaves them.
        EscribeSettings(Reflection.Assembly.GetEntryAssembly().Location)
        Global.RENVAREN.My.MySettings.Default.Reload()
    End Sub
End Module

''' <summary>
''' Checks that every form type can be built, and that each screen reached from the menu can be
''' dragged and closed.
''' </summary>
Public Module PruebasFormas
    ''' <summary>Every screen of FrmMain's three menu groups: its title bar crossed by the pointer, then closed with
    ''' its own close button, with no exception and no message box, and FrmMain still usable.</summary>
    Public Sub PruebaCadaPantallaDelMenuSeArrastraYCierra()
        Dim m = Principal()
        Clave("Acceso a Usuarios", "Usr-1") : Clave("Acceso a Control de Accesos", "Admin#1")
        Dim fallas As New List(Of String)
        ' Mono hands an exception of a window message (the close's validation) to Application.ThreadException; the
        ' program's own start ends on it.
        Dim alFallar As Threading.ThreadExceptionEventHandler = Sub(o, ex) fallas.Add(ex.Exception.Message & " @ " & ex.Exception.ToString().Split(CChar(vbLf)).FirstOrDefault(Function(l) l.Contains("RENVAREN")))
        AddHandler Application.ThreadException, alFallar
        ' Each tuple pairs a group button with its entries, so Menu can expand the group before
        ' clicking an entry hidden inside it.
        For Each grupo In {(m.BtnManufactura, {m.btnClientes, m.BtnProductos, m.btnSecuenciaOp, m.btnInspProc, m.BtnOCCliente, m.BtnHistOC, m.BtnHistDetOC, m.BtnOT, m.BtnHistoOT, m.BtnBoms, m.BtnPackingL, m.BtnHistoPackL, m.BtnRecepMP}),
                           (m.BtnCompras, {m.BtnCatArt, m.BtnCatProve, m.BtnReqElec, m.BtnOCProv, m.BtnRecepOC, m.BtnSalidasArt, m.BtnDetalleEntSal, m.BtnInventario, m.BtnSugCompras}),
                           (m.BtnIT, {m.BtnITUsuarios, m.BtnITControlAcc, m.BtnITConfig})}
            For Each entrada In grupo.Item2
                ' Reiniciar runs before each entry, so the messages gathered at the end of the
                ' loop belong to that entry alone.
                Dialogos.Reiniciar()
                ' The queued key is Usr-1 for the Usuarios entry and Admin#1 for every other
                ' entry.
                Dialogos.Claves.Enqueue(If(entrada Is m.BtnITUsuarios, "Usr-1", "Admin#1"))
                Dim cerradas As New List(Of String)
                ' Runs for each form that opens: moves the pointer across the title bar, then
                ' clicks btnCerrar. Any exception, including a missing panel or button looked up
                ' at index 0, is recorded with the form's name.
                AddHandler Dialogos.AlAbrir, Sub(f As Form)
                                                 Try
                                                     Dim barra = f.Controls.Find("PanelBarraTitulo", True)(0)
                                                     ' OnMouseMove is protected, so it is reached through
                                                     ' reflection. The left button held at (5, 5) is what
                                                     ' a drag over the title bar sends.
                                                     barra.GetType().GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(barra, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                                     ' frmAccesoConfig is the master-key gate, so it is
                                                     ' logged into instead of closed. Return leaves it
                                                     ' out of cerradas, so only frmConfig, which opens
                                                     ' after it, counts.
                                                     If TypeOf f Is frmAccesoConfig Then CType(f, frmAccesoConfig).txtPassword.Text = ClaveMaestra : CType(f, frmAccesoConfig).btnLogin.PerformClick() : Return
                                                     Clic(f.Controls.Find("btnCerrar", True)(0))
                                                 Catch ex As Exception
                                                     ' InnerException unwraps the
                                                     ' TargetInvocationException thrown when the
                                                     ' reflected OnMouseMove fails.
                                                     fallas.Add(f.Name & ": " & If(ex.InnerException, ex).Message)
                                                 End Try
                                                 ' The name is added even after a failure, so the
                                                 ' wait below knows that the screen did open.
                                                 cerradas.Add(f.Name)
                                             End Sub
                Menu(grupo.Item1, entrada)
                ' Waits at most 100 rounds of 20 ms, about two seconds, until a screen has been
                ' handled and no visible form other than FrmMain remains.
                For i = 1 To 100
                    If cerradas.Count > 0 AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Visible AndAlso Not TypeOf x Is FrmMain) Then Exit For
                    Application.DoEvents() : Threading.Thread.Sleep(20)
                Next
                If cerradas.Count = 0 Then fallas.Add(entrada.Name & " no abrió su pantalla")
                ' ToList copies the open forms first, because disposing a form changes
                ' Application.OpenForms. A leftover form counts as a failure and is disposed so
                ' the next entry starts clean.
                For Each sobrante In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not TypeOf x Is FrmMain).ToList()
                    fallas.Add(sobrante.Name & " sigue abierta") : sobrante.Dispose()
                Next
                ' Every message box shown counts as a failure, cut to 200 characters.
                fallas.AddRange(Dialogos.Mensajes.Select(Function(x) entrada.Name & ": " & Left(x, 200)))
            Next
        Next
        RemoveHandler Application.ThreadException, alFallar
        ' Line feeds are replaced so the whole list stays on one failure line.
        Cierto(fallas.Count = 0, String.Join("; ", fallas).Replace(vbLf, " "))
        Cierto(m.Visible AndAlso m.Enabled, "FrmMain sigue disponible")
    End Sub

    ''' <summary>
    ''' Creates and disposes each non-abstract Form type in the program's assembly, so any
    ''' constructor that throws is reported by type name.
    ''' </summary>
    Public Sub PruebaCadaFormaSeConstruye()
        Dim fallas As New List(Of String)
        For Each t In GetType(FrmMain).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
            Try
                Using f = CType(Activator.CreateInstance(t), Form)
                End Using
            Catch ex As Exception
                ' Activator wraps constructor exceptions in TargetInvocationException, so the
                ' inner message is the useful one.
                fallas.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        Cierto(fallas.Count = 0, String.Join("; ", fallas))
    End Sub
End Module
