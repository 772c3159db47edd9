Imports System.Runtime.InteropServices

''' <summary>
''' Asks for the password of the option named in VarOpcion and reports the result through shared
''' state: VarClaveOK says whether access was granted and varUsuarioAcceso says to whom. Load clears
''' VarClaveOK. The login button and the Enter key both run RevisarAcceso, and each way out closes
''' the form, so a caller that opened it with ShowDialog reads the two values once it returns.
''' </summary>
Public Class frmAcceso
    'Permite mover la pantalla
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub Label1_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove
        ' Acts only while the left button is held, so moving the mouse over the label without
        ' pressing does nothing.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        RevisarAcceso()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        VarClaveOK = False
        Me.Close()
    End Sub

    Private Sub frmAcceso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VarClaveOK = False
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub txtPassword_Click(sender As Object, e As EventArgs) Handles txtPassword.Click
        ' Clicking the box discards anything already typed, so the password is always typed in
        ' full.
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            RevisarAcceso()
        End If
    End Sub

    Public Sub RevisarAcceso()
        ' The claves row of the option gives both the access and the name of who was granted it.
        VarClaveOK = ObtenerClave(VarOpcion, txtPassword.Text)
        ' Cleared before each check, so a failed attempt never leaves the previous grantee's name
        ' behind.
        varUsuarioAcceso = ""
        If VarClaveOK Then
            Dim Parametros As New Dictionary(Of String, Object) From {{"@Psw", txtPassword.Text}, {"@Opcion", VarOpcion}}
            ' The collation makes both comparisons case-sensitive, so a password that differs only
            ' in letter case finds no row.
            Dim Dt As DataTable = QryConsultaTabla("SELECT Usuario FROM claves WHERE clave=@Psw COLLATE SQL_Latin1_General_CP1_CS_AS AND opcion=@Opcion COLLATE SQL_Latin1_General_CP1_CS_AS", Parametros)
            ' If access was granted but no row matches here, the user name stays empty.
            If Dt.Rows.Count > 0 Then varUsuarioAcceso = Dt.Rows(0)("Usuario").ToString
        End If
        Me.Close()
    End Sub

End Class
