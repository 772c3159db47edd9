''' <summary>
''' Lets the user set an invoice number and date for the record open in frmRecepPed, moving this
''' borderless form by dragging its title panel or company label. The Renum button writes both
''' values to RecepPed through QryInsUpDel, copies them into frmRecepPed's controls and closes. A
''' date picker shown with a single-space custom format stands for "no date".
''' </summary>
Public Class frmAsigFact

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)

    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' Dropping the mouse capture and sending this system command lets Windows drag the window
        ' as if its caption were held.
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A left click fills today's date, and a right click blanks the display without clearing
    ''' Value.
    ''' </summary>
    Private Sub FechaFac_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FechaFac.MouseDown
        Select Case e.Button

            Case Windows.Forms.MouseButtons.Left
                FechaFac.Format = DateTimePickerFormat.Short
                FechaFac.Value = Date.Today

            Case Windows.Forms.MouseButtons.Right
                FechaFac.Format = DateTimePickerFormat.Custom
                FechaFac.CustomFormat = " "

        End Select
    End Sub

    Private Sub btnRenum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRenum.Click
        Dim vFecFac As String = ""
        ' A blank picker saves an empty string, otherwise the date as dd/MM/yyyy text.
        If FechaFac.Format <> DateTimePickerFormat.Custom Then vFecFac = FechaFac.Value.ToString("dd/MM/yyyy")

        ' Val turns non-numeric keys into 0, so no row would match.
        QryInsUpDel("UPDATE RecepPed SET NoFactura ='" & NuevoNoFact.Text.Replace("'", "''") & "', FechaFac='" & vFecFac & "' WHERE NoRecep=" & Val(frmRecepPed.NoRecep.Text) & " and NoPedido=" & Val(frmRecepPed.NoPedido.Text) & "")
        frmRecepPed.NoFactura.Text = NuevoNoFact.Text
        frmRecepPed.FechaFac.Value = FechaFac.Value
        ' Copying both formats keeps a blank date blank in frmRecepPed.
        frmRecepPed.FechaFac.Format = FechaFac.Format
        frmRecepPed.FechaFac.CustomFormat = FechaFac.CustomFormat

        Me.Close()
    End Sub
    Private Sub frmAsigFact_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Mono's ShowDialog disables a form that its caller showed and hid first (to load it before filling it).
        BeginInvoke(New Action(Sub() Enabled = True))
    End Sub
End Class
