Imports System.Runtime.InteropServices

''' <summary>
''' Lets the user edit the Buzones text stored for one department in the Buzones table. The text is
''' loaded when the form opens and inserted or updated when saved.
''' </summary>
Public Class FrmBuzones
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
        ' Uses the same message and values as FrmMain's drag handlers: &H112 is 274 and &HF012 is
        ' 61458. Capture is released first so the drag passes to the window.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub FrmBuzones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' frmMail names the department in VarOrigenAjuste before opening this form.
        Depto.Text = GlobalVariables.VarOrigenAjuste
        ' The department goes into the query as a parameter value. If several rows match, only the
        ' first is shown.
        Dim Dt As DataTable = QryConsultaTabla("SELECT Buzones FROM Buzones WHERE Depto=@Depto", New Dictionary(Of String, Object) From {{"@Depto", Depto.Text}})
        ' When no row exists the box starts empty, and saving will then insert one.
        Buzones.Text = If(Dt.Rows.Count > 0, Dt.Rows(0)("Buzones").ToString, "")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Dim Parametros As New Dictionary(Of String, Object) From {{"@Depto", Depto.Text}, {"@Buzones", Trim(Buzones.Text)}}
        ' The same Parametros dictionary serves both the existence check and the write that
        ' follows. Its row count decides between INSERT and UPDATE.
        If QryConsultaTabla("SELECT Depto FROM Buzones WHERE Depto=@Depto", Parametros).Rows.Count = 0 Then
            QryInsUpDelNew("INSERT INTO Buzones (Depto, Buzones) VALUES (@Depto, @Buzones)", Parametros)
        Else
            QryInsUpDelNew("UPDATE Buzones SET Buzones=@Buzones WHERE Depto=@Depto", Parametros)
        End If
        MsgBox("Buzones guardados.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
