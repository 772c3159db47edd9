' The start, the access gate and the administration screens, driven from FrmMain as a user drives them.
Public Module PruebasAdmin
    Public Function Clave(opcion As String, pass As String, Optional vence As Date = #12/31/2099#) As String
        Sql("DELETE FROM claves WHERE Opcion=@p0", opcion)
        Sql("INSERT INTO claves (Usuario, Clave, Opcion, Vencimiento) VALUES ('Ana López', @p0, @p1, @p2)", pass, opcion, vence)
        Return pass
    End Function

    Public Function Principal() As FrmMain
        Dim f = Global.RENVAREN.My.MyProject.Forms.FrmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub PruebaInicioMuestraMenu()
        Dim f = Principal()
        Cierto(f.BtnManufactura.Visible AndAlso f.BtnCompras.Visible AndAlso f.BtnIT.Visible, "menú lateral visible")
    End Sub

    Public Sub PruebaAccesoConcedeRechazaYVence()
        Clave("Acceso a Control de Accesos", "Admin#1")
        GlobalVariables.VarOpcion = "Acceso a Control de Accesos"
        Dialogos.Claves.Enqueue("Admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        Cierto(GlobalVariables.VarClaveOK, "clave correcta concede " & String.Join("/", Dialogos.Mensajes))
        Igual("Ana López", GlobalVariables.varUsuarioAcceso, "usuario del acceso")
        Dialogos.Claves.Enqueue("admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        Cierto(Not GlobalVariables.VarClaveOK, "clave con otras mayúsculas rechazada")
        Clave("Acceso a Control de Accesos", "Admin#1", Today.AddDays(-1))
        Dialogos.Claves.Enqueue("Admin#1")
        Global.RENVAREN.My.MyProject.Forms.frmAcceso.ShowDialog()
        Cierto(Not GlobalVariables.VarClaveOK, "clave vencida rechazada")
    End Sub

    Public Sub PruebaControlAccesosAltaYBitacora()
        Clave("Acceso a Control de Accesos", "Admin#1")
        Sql("DELETE FROM BitacoraRegs")
        Sql("DELETE FROM claves WHERE Opcion='Catálogo de Clientes'")
        Dim f = Principal()
        Dim abierto As frmControlACC = Nothing
        AddHandler Dialogos.AlAbrir, Sub(x As Form)
                                         If TypeOf x Is frmControlACC AndAlso abierto Is Nothing Then
                                             abierto = x
                                             abierto.Usuario.Text = "Ana López"
                                             abierto.Opcion.Text = "Catálogo de Clientes"
                                             abierto.Clave.Text = "Cli-7"
                                             abierto.btnGuardar.PerformClick()
                                             abierto.Clave.Text = ""
                                             abierto.btnGuardar.PerformClick()
                                             abierto.Close()
                                         End If
                                     End Sub
        Dialogos.Claves.Enqueue("Admin#1")
        f.BtnIT.PerformClick()
        f.BtnITControlAcc.PerformClick()
        Cierto(abierto IsNot Nothing, "frmControlACC abierto")
        Igual(1, Sql("SELECT * FROM claves WHERE Opcion='Catálogo de Clientes' AND Clave='Cli-7'").Rows.Count, "clave guardada")
        Cierto(Dialogos.Mensajes.Any(Function(m) m.Contains("Falta uno de los campos")), "campo vacío rechazado")
        Igual("Ana López", Sql("SELECT Usuario FROM BitacoraRegs WHERE Pantalla='Control de Accesos' AND Accion='Acceso'").Rows(0)(0), "bitácora del acceso")
        Cierto(ObtenerClave("Catálogo de Clientes", "Cli-7"), "la nueva clave abre su opción")
    End Sub
End Module

Public Module PruebasFormas
    Public Sub PruebaCadaFormaSeConstruye()
        Dim fallas As New List(Of String)
        For Each t In GetType(FrmMain).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
            Try
                Using f = CType(Activator.CreateInstance(t), Form)
                End Using
            Catch ex As Exception
                fallas.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        Cierto(fallas.Count = 0, String.Join("; ", fallas))
    End Sub
End Module
