' Closes out one operation step of a work order: the user enters final, scrap and rework
' quantities, and the form writes them with the inspector and finish time. SetOT and SetInspector
' must be called before saving, because the save uses the stored order number and inspector name.
' The finish time is taken when the rework field validates, which is the last field in the
' Enter-key cycle. After saving, it updates the order row if FrmOT asks for it, refreshes FrmOT
' and closes.
Imports System.Runtime.InteropServices

Public Class FrmOTOperLib
    Dim Inspector As String
    Dim OT As Integer
    ''' <summary>
    ''' Finish time, set only in Retrabajo_Validated, so it holds the moment focus last left the
    ''' rework field successfully.
    ''' </summary>
    Dim VarHFin As DateTime

    Private Declare Sub ReleaseCapture Lib "user32.Dll" Alias "ReleaseCapture" ()
    Private Declare Sub SendMessage Lib "user32.Dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Dragging the custom title bar releases mouse capture and sends a system move command, so
    ''' Windows moves the window.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmOTOperLib_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Final.Text = ""
        Retrabajo.Text = ""
        Scrap.Text = ""
        Final.Focus()
    End Sub

    Public Sub SetOT(ByVal NoOT As Integer)
        OT = NoOT
    End Sub
    Public Sub SetInspector(ByVal InspectorCal As String)
        Inspector = InspectorCal
        Inspec.Text = Inspector
    End Sub

    Private Sub Final_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Final.KeyPress
        NumOnly(sender, e)
    End Sub
    Private Sub Scrap_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Scrap.KeyPress
        NumOnly(sender, e)
    End Sub
    Private Sub Retrabajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Retrabajo.KeyPress
        NumOnly(sender, e)
    End Sub

    ''' <summary>
    ''' Enter moves focus in a loop: Final, then Scrap, then Retrabajo, then back to Final.
    ''' </summary>
    Private Sub Final_KeyDown(sender As Object, e As KeyEventArgs) Handles Final.KeyDown
        If e.KeyCode = Keys.Enter Then
            Scrap.Focus()
        End If
    End Sub
    Private Sub Scrap_KeyDown(sender As Object, e As KeyEventArgs) Handles Scrap.KeyDown
        If e.KeyCode = Keys.Enter Then
            Retrabajo.Focus()
        End If
    End Sub
    Private Sub Retrabajo_KeyDown(sender As Object, e As KeyEventArgs) Handles Retrabajo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Final.Focus()
        End If
    End Sub

    Private Sub Retrabajo_Validated(sender As Object, e As EventArgs) Handles Retrabajo.Validated
        VarHFin = DateTime.Now
    End Sub

    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click
        Dim CantPlaneada As Integer
        ' Each of the three fields must be non-empty; the control's Tag supplies the field name
        ' shown in the message.
        For Each campo As Control In {Scrap, Retrabajo, Final}
            If campo.Text Is Nothing Or IsDBNull(campo.Text) Or campo.Text = "" Then
                MsgBox("Atención! el campo " & campo.Tag & " es obligatorio", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next
        CantPlaneada = DLookup("Cantidad", "OT", "NoOT=" & OT)
        ' OrElse skips the prompt when production is within plan. For example, planned 100 and
        ' final 120 asks for confirmation, while final 100 goes straight to the save confirmation.
        If CInt(Final.Text) <= CantPlaneada OrElse MsgBox("Atención! La cantidad producida supera la cantidad requerida de la OT. desea continuar?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
            If MsgBox("Atención!, Esta a punto de modificar su Record de Producción, Cantidades correctas?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then
                ' Quantities go through CInt, and single quotes in the inspector name are doubled
                ' before being inserted into the SQL text.
                QryInsUpDel("UPDATE OTDet SET Terminado=1, Qty=" & CInt(Final.Text) & ", SCRAP=" & CInt(Scrap.Text) & ", Retr=" & CInt(Retrabajo.Text) & ", Autorizacion='" & Replace(Inspector, "'", "''") & "', Fecha='" & DateTime.Today.ToString("yyyy-MM-dd") & "', HTermino='" & VarHFin.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & OT & " AND Sec=" & GlobalVariables.IdSec)
                If FrmOT.SecAntes Then QryInsUpDel("UPDATE OT SET CantProd=" & CInt(Final.Text) & " WHERE NoOT=" & OT & "")
                FrmOT.ActualizarForm(OT)
                Me.Close()
            End If
        End If
    End Sub
End Class
