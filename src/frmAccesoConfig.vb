' Guards the configuration form behind a password: the login button and the Enter key both call
' Acceso, which compares the typed text with the decrypted stored master password. On a match the
' configuration form opens modally. Left-button drags on the title panel or the form body release
' mouse capture and send a message to this form's own handle.
Imports System.Runtime.InteropServices

Public Class frmAccesoConfig
    'control form
    <DllImport("user32.Dll")> _
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll")> _
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, _
        ByVal wMsg As Integer, _
             ByVal wParam As Integer, _
                 ByVal lParam As Integer)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only left-button movement continues; hovering exits at once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub frmAcceso_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Acceso()

    End Sub

    Sub Acceso()
        Try
            Dim pass As String = Desencriptar(My.Settings.MasterPass)
            If txtPassword.Text = pass Then

                ' The order depends on varConfig. When False, the main form's button is recolored
                ' and this form closes before the dialog opens. When True, this form closes only
                ' after the dialog returns.
                If varConfig = False Then
                    My.Forms.FrmMain.BtnITConfig.BackColor = Drawing.Color.FromArgb(245, 97, 27)
                    Me.Close()
                    My.Forms.frmConfig.ShowDialog()
                ElseIf varConfig = True Then
                    My.Forms.frmConfig.ShowDialog()
                    Me.Close()
                End If
            Else
                MsgBox("Usuario o Contraseña Inválidos.", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub txtPassword_Click(sender As Object, e As EventArgs) Handles txtPassword.Click
        ' Clicking the box wipes any partial entry.
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            Acceso()
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmAccesoConfig_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub
End Class
