Public Class FrmAsigNoPO

    Private Sub btnRenum_Click(sender As Object, e As EventArgs) Handles btnRenum.Click

        If MsgBox("Atención!, eeta acción reemplazará el No. de PO actual por el nuevo No. PO en todos los registros del sistema, esta seguro de continuar?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            Dim noReg As Long
            ' Without a whole NoReg on FrmOC nothing is updated.
            If Not Long.TryParse(FrmOC.NoReg.Text.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, noReg) Then
                Exit Sub
            End If

            'Actualizo el detalle
            QryInsUpDel("UPDATE OCDet SET NoPO ='" & NuevoNoPO.Text.Replace("'", "''") & "' WHERE NoRegPO=" & noReg.ToString(Globalization.CultureInfo.InvariantCulture) & "")

            ' Work orders are matched by the old PO number, not by NoReg, so every OT row with
            ' that number is renamed.
            QryInsUpDel("UPDATE OT SET NoPO ='" & NuevoNoPO.Text.Replace("'", "''") & "' WHERE NoPO='" & NoPO.Text.Replace("'", "''") & "'")

            'Actualizo el Encabezado
            QryInsUpDel("UPDATE OC SET INT=0, NoPO='" & NuevoNoPO.Text.Replace("'", "''") & "' WHERE NoReg=" & noReg.ToString(Globalization.CultureInfo.InvariantCulture))

            ' Mirrors INT=0 on the open order screen without reloading it.
            FrmOC.NoPO.Text = NuevoNoPO.Text
            FrmOC.POInt.Checked = False
            Me.Close()
        End If

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub FrmAsigNoPO_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Mono's ShowDialog disables a form that its caller showed and hid first (to load it before filling it).
        BeginInvoke(New Action(Sub() Enabled = True))
    End Sub
End Class
