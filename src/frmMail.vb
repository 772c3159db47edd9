''' <summary>
''' Composes an email from a recipient list, subject, message and up to two attachment paths, and
''' passes them to EnviarCorreo once the three required fields are filled. The recipient list is
''' filled from the Buzones table by department. The department is chosen from
''' GlobalVariables.VarNombreForm, which must be set before this form is used. The same value sets
''' VarOrigenAjuste before FrmBuzones opens. The form can be dragged by its title panel or its bare
''' body with the left button.
''' </summary>
Public Class frmMail

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    'Mover form
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag moves the form; moves with no button or another button return at
        ' once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mouse capture is released first so Windows can take over the mouse for the move started
        ' by the next message.
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Same drag handling as the title panel, so pressing anywhere on the bare form also moves it.
    ''' </summary>
    Private Sub frmMail_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        ' Or evaluates all three tests, and any one empty field blocks sending; the attachment
        ' paths may stay empty.
        If Para.Text = "" Or Asunto.Text = "" Or Mensaje.Text = "" Then
            MsgBox("Atención!, Falta uno de los campos: Para / Asunto / Mensaje", vbCritical, "Mensaje del Sistema")
        Else
            ' The argument order is recipient, message, attachment 1, attachment 2, then subject.
            Call EnviarCorreo(Para.Text, Mensaje.Text, Adjunto1.Text, Adjunto2.Text, Asunto.Text)
        End If
    End Sub

    Private Sub btnCargar_Click(sender As Object, e As EventArgs) Handles btnCargar.Click
        ' An empty box is replaced by the department mailbox; otherwise the mailbox is appended
        ' after ", ", so pressing Cargar twice lists the same address twice.
        If Para.Text = "" Then
            ' If VarNombreForm matches none of the three names, the recipient box is left
            ' unchanged.
            If GlobalVariables.VarNombreForm = "Packing" Then
                Para.Text = Trim(DLookup("Buzones", "Buzones", "Depto='Packing'"))
            ElseIf GlobalVariables.VarNombreForm = "Requisición" Then
                Para.Text = Trim(DLookup("Buzones", "Buzones", "Depto='AutRequisicion'"))
            ElseIf GlobalVariables.VarNombreForm = "Orden de Compra" Then
                Para.Text = Trim(DLookup("Buzones", "Buzones", "Depto='Compras'"))
            End If
        Else
            If GlobalVariables.VarNombreForm = "Packing" Then
                Para.Text = Para.Text + ", " + Trim(DLookup("buzones", "Buzones", "Depto='Packing'"))
            ElseIf GlobalVariables.VarNombreForm = "Requisición" Then
                Para.Text = Para.Text + ", " + Trim(DLookup("buzones", "Buzones", "Depto='AutRequisicion'"))
            ElseIf GlobalVariables.VarNombreForm = "Orden de Compra" Then
                Para.Text = Para.Text + ", " + Trim(DLookup("buzones", "Buzones", "Depto='Compras'"))
            End If
        End If
    End Sub

    Private Sub btnSetup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click
        ' Maps the caller's form name to the same Depto key btnCargar looks up, e.g. "Requisición"
        ' becomes "AutRequisicion"; an unmatched name leaves VarOrigenAjuste as it was.
        If GlobalVariables.VarNombreForm = "Packing" Then
            GlobalVariables.VarOrigenAjuste = "Packing"
        ElseIf GlobalVariables.VarNombreForm = "Requisición" Then
            GlobalVariables.VarOrigenAjuste = "AutRequisicion"
        ElseIf GlobalVariables.VarNombreForm = "Orden de Compra" Then
            GlobalVariables.VarOrigenAjuste = "Compras"
        End If
        FrmBuzones.ShowDialog()
    End Sub

    Private Sub btnLimpiar_Click(sender As Object, e As EventArgs) Handles btnLimpiar.Click
        ' Focus goes to Cargar so the list can be reloaded right after clearing.
        btnCargar.Focus()
        Para.Text = ""
    End Sub

    Private Sub btnPath1_Click(sender As Object, e As EventArgs) Handles btnPath1.Click
        With OpenFileDialog1
            .InitialDirectory = "C:\ISOWarehouse\Fotos\"
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg|PNGs|*.png"
            ' Index 1 is the first filter, All Files, so any file type can be picked.
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Adjunto1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnPath2_Click(sender As Object, e As EventArgs) Handles btnPath2.Click
        With OpenFileDialog2
            .InitialDirectory = "C:\ISOWarehouse\Fotos\"
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg|PNGs|*.png"
            .FilterIndex = 1
        End With
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            Adjunto2.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Clears only the attachment paths; recipients, subject and message stay.
        Adjunto1.Text = ""
        Adjunto2.Text = ""
    End Sub
    Private Sub frmMail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Mono's ShowDialog disables a form that its caller showed and hid first (to load it before filling it).
        BeginInvoke(New Action(Sub() Enabled = True))
    End Sub
End Class
