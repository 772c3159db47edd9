Imports System.Runtime.InteropServices

''' <summary>
''' Maintains the claves table, where each row pairs a user and an option name with a password and
''' an expiry date. IdClave records which row is being edited: Nuevo sets it to 0, a double-click on
''' the grid loads a stored row, and saving inserts when it is 0 and updates otherwise. Each save or
''' delete is logged through CreaBitacora under varUsuarioAcceso, and then the fields are reset and
''' the grid reloaded.
''' </summary>
Public Class frmControlACC
    'Permite mover la pantalla
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    'Id del registro de claves en edición; 0 = nuevo
    Dim IdClave As Integer = 0

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub frmControlACC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(Usuario, "Usuarios", "Nombre", "Nombre")
        ' These names are what other forms put in VarOpcion before opening frmAcceso, such as
        ' "Requisiciones" and "Recepciones OC". The lookup there is case-sensitive, so the text
        ' must match exactly.
        Opcion.Items.AddRange(New String() {"Acceso a Control de Accesos", "Acceso a Usuarios", "Admin. Compras", "Ajustes de Inventario",
            "Autorizar Requisiciones", "Catálogo de Articulos", "Catálogo de Clientes", "Catálogo de Proveedores", "Catálogo Productos de Fab.",
            "Edición Secuencia de Operaciones", "Explosión de Materiales", "Inspección de Procesos", "Liberar Detalle OT", "Lista de Venta/Salida",
            "Operación en OC", "Operación en OT", "Operación en Packing", "Orden de Compra", "Personal Operativo", "Pre-Autorizar Requisiciones",
            "Recepciones OC", "Requisiciones", "Salidas de Articulos"})
        Nuevo()
        CargarClaves()
    End Sub

    Sub CargarClaves()
        ' Sorted by user and then by option. The Clave column is not selected, so the grid never
        ' shows passwords.
        DGVClaves.DataSource = QryConsulta("SELECT Id, Usuario, Opcion, Vencimiento FROM claves ORDER BY Usuario, Opcion").Tables(0)
    End Sub

    Sub Nuevo()
        IdClave = 0
        Usuario.Text = ""
        Opcion.Text = ""
        Clave.Text = ""
        ' A new access expires one year after today by default.
        Vencimiento.Value = Today.AddYears(1)
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub DGVClaves_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVClaves.CellDoubleClick
        ' A double-click on the header row gives index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim Parametros As New Dictionary(Of String, Object) From {{"@Id", DGVClaves.Rows(e.RowIndex).Cells("Id").Value}}
        ' The row is read again from the table rather than from the grid, because the grid holds
        ' no Clave column.
        Dim Dt As DataTable = QryConsultaTabla("SELECT * FROM claves WHERE Id=@Id", Parametros)
        ' If the row was deleted in the meantime, the fields keep their previous values.
        If Dt.Rows.Count = 0 Then Exit Sub
        IdClave = Dt.Rows(0)("Id")
        Usuario.Text = Dt.Rows(0)("Usuario").ToString
        Opcion.Text = Dt.Rows(0)("Opcion").ToString
        Clave.Text = Dt.Rows(0)("Clave").ToString
        Vencimiento.Value = Dt.Rows(0)("Vencimiento")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' User and option are checked after trimming. The password is only required to be
        ' non-empty, and it is stored exactly as typed.
        If Trim(Usuario.Text) = "" Or Trim(Opcion.Text) = "" Or Clave.Text = "" Then
            MsgBox("Atención!, Falta uno de los campos: Usuario / Opción / Contraseña", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If
        Dim Parametros As New Dictionary(Of String, Object) From {{"@Usuario", Trim(Usuario.Text)}, {"@Opcion", Trim(Opcion.Text)},
            {"@Clave", Clave.Text}, {"@Vencimiento", Vencimiento.Value.Date}, {"@Id", IdClave}}
        If IdClave = 0 Then
            QryInsUpDelNew("INSERT INTO claves (Usuario, Opcion, Clave, Vencimiento) VALUES (@Usuario, @Opcion, @Clave, @Vencimiento)", Parametros)
        Else
            QryInsUpDelNew("UPDATE claves SET Usuario=@Usuario, Opcion=@Opcion, Clave=@Clave, Vencimiento=@Vencimiento WHERE Id=@Id", Parametros)
        End If
        ' IdClave still holds the value it had before saving, because Nuevo runs later, so the log
        ' shows "Nuevo" for an insert and "Edición" for an update.
        CreaBitacora(varUsuarioAcceso, "Control de Accesos", If(IdClave = 0, "Nuevo", "Edición"), Trim(Usuario.Text) & " / " & Trim(Opcion.Text))
        MsgBox("Registro guardado.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Nuevo()
        CargarClaves()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' Deleting needs a row loaded by a double-click; after Nuevo or a save, IdClave is 0.
        If IdClave = 0 Then
            MsgBox("Seleccione un registro de la lista.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If
        If MsgBox("¿Desea eliminar el acceso seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            QryInsUpDelNew("DELETE FROM claves WHERE Id=@Id", New Dictionary(Of String, Object) From {{"@Id", IdClave}})
            ' The log records the user and option as they appear in the fields, which may have
            ' been edited after the row was loaded.
            CreaBitacora(varUsuarioAcceso, "Control de Accesos", "Eliminar", Trim(Usuario.Text) & " / " & Trim(Opcion.Text))
            Nuevo()
            CargarClaves()
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        Call CerrarFormulario()
    End Sub
End Class
