Imports System.Runtime.InteropServices

''' <summary>
''' Edits five user settings that are stored encrypted. Load decrypts them into the text boxes.
''' Saving encrypts them again, saves them and copies both connection strings into GlobalVariables,
''' so the running program uses the new values without reading the settings again. Saving and
''' closing both call CerrarFormulario after Close.
''' </summary>
Public Class frmConfig
    'Permite mover la pantalla
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The five user settings are stored encrypted; they are shown in plain text here.
        ConnString.Text = Desencriptar(My.Settings.ConnString)
        ConnStringLoc.Text = Desencriptar(My.Settings.ConnStringLoc)
        MasterPass.Text = Desencriptar(My.Settings.MasterPass)
        Empresa.Text = Desencriptar(My.Settings.Empresa)
        LogoEmp.Text = Desencriptar(My.Settings.LogoEmp)
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' Only the main connection string and the master password are required; the local
        ' connection string, company and logo may be left blank. The password is not trimmed for
        ' this check, so a password made only of spaces passes.
        If Trim(ConnString.Text) = "" Or MasterPass.Text = "" Then
            MsgBox("Atención!, Falta uno de los campos: Conexión BD / Contraseña Maestra", vbCritical, "Mensaje del Sistema")
            Exit Sub
        End If
        My.Settings.ConnString = Encriptar(Trim(ConnString.Text))
        My.Settings.ConnStringLoc = Encriptar(Trim(ConnStringLoc.Text))
        ' Unlike the other four values, the master password is stored untrimmed, so leading and
        ' trailing spaces become part of it.
        My.Settings.MasterPass = Encriptar(MasterPass.Text)
        My.Settings.Empresa = Encriptar(Trim(Empresa.Text))
        My.Settings.LogoEmp = Encriptar(Trim(LogoEmp.Text))
        My.Settings.Save()
        ' The globals receive the plain trimmed text, not the encrypted form that was saved.
        GlobalVariables.cstring = Trim(ConnString.Text)
        GlobalVariables.cstringDOS = Trim(ConnStringLoc.Text)
        MsgBox("Configuración guardada.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Me.Close()
        Call CerrarFormulario()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
        Call CerrarFormulario()
    End Sub
End Class
