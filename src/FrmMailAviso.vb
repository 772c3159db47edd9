Public Class FrmMailAviso

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        '-- Validar que no se hayan dejado campos vacíos
        If Para.Text = "" Or Asunto.Text = "" Or Mensaje.Text = "" Then
            ' Fields holding only spaces count as filled; only exactly empty text stops the send.
            MsgBox("Atención!, Falta uno de los campos: Para / Asunto / Mensaje", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Mensaje del Sistema")
            Exit Sub
        End If

        '-- Enviar correo
        Call EnviarCorreo(Para.Text, Mensaje.Text, "", "", Asunto.Text)
    End Sub

    ''' <summary>
    ''' The form is borderless, so this picture box replaces the standard title-bar close button.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub FrmMailAviso_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Mono's ShowDialog disables a form that its caller showed and hid first (to load it before filling it).
        BeginInvoke(New Action(Sub() Enabled = True))
    End Sub
End Class
