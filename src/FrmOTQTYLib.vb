''' <summary>
''' Records the released final, scrap and rework quantities for one work order (OT). The caller
''' supplies the order number and inspector through SetOT and SetInspector before saving. Loading
''' the form stamps the start time, and validating Retrabajo stamps the end time. On save the three
''' fields are checked and the final quantity is compared with what the order still needs. An OTDet
''' row for operation 9999 is then either filled in or cloned from the previous sequence and filled,
''' and the OT totals are increased, with GlobalVariables.CapturoCant telling callers whether a
''' capture was saved.
''' </summary>
Public Class FrmOTQTYLib
    Private Inspector As String
    Private OT As Integer
    Private VarHInicio As Date
    Private VarHFin As Date
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a drag with the left button acts: mouse capture is released and a message is sent
        ' to this form's own window handle.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub FrmOTDetailQTY_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resetting the flag and fields means a reopened form starts empty and unsaved, and the
        ' start time taken here becomes HInicio.
        GlobalVariables.CapturoCant = False
        Final.Text = ""
        Retrabajo.Text = ""
        Scrap.Text = ""
        VarHInicio = Date.Now
        Final.Focus()
    End Sub

    Public Sub SetOT(NoOT As Integer)
        OT = NoOT
    End Sub
    Public Sub SetInspector(InspectorCal As String)
        Inspector = InspectorCal
        ' The raw name is kept here; it is quoted for SQL only at save time by doubling
        ' apostrophes.
        Inspec.Text = Inspector
    End Sub

    Private Sub Final_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Final.KeyPress
        ' Keystroke filtering is left to NumOnly, and the save still rechecks the text with
        ' IsNumeric.
        NumOnly(CType(sender, TextBox), e)
    End Sub

    Private Sub Scrap_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Scrap.KeyPress
        NumOnly(CType(sender, TextBox), e)
    End Sub

    Private Sub Retrabajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Retrabajo.KeyPress
        NumOnly(CType(sender, TextBox), e)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Closing without saving leaves CapturoCant False for the caller.
        GlobalVariables.CapturoCant = False
        Close()
    End Sub


    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click
        Dim Sec As Integer
        ' Fields are checked in the order Scrap, Retrabajo, Final, and the first blank or
        ' non-numeric one stops the save, named by its Tag.
        For Each Ctrl As Control In {Scrap, Retrabajo, Final}
            If Ctrl.Text Is Nothing Or IsDBNull(Ctrl.Text) Or Ctrl.Text = "" Then
                MsgBox("Atención! el campo " & Ctrl.Tag & " es obligatorio", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            ElseIf Not IsNumeric(Ctrl.Text) Then
                MsgBox("Atención! el campo " & Ctrl.Tag & " debe ser numérico", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next
        Dim InspectorSql As String = Replace(Inspector, "'", "''")
        ' Invariant culture keeps a period as the decimal separator in the SQL text, so 2,5 typed
        ' under a comma locale is written as 2.5.
        Dim QtyFinal As String = CDec(Final.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        Dim QtyScrap As String = CDec(Scrap.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        Dim QtyRetr As String = CDec(Retrabajo.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        Dim Cantrequer As Integer
        Dim CantFinal As Integer
        Cantrequer = CInt(DLookup("Cantidad", "OT", "NoOT=" & OT))
        CantFinal = CInt(DLookup("CantFinal", "OT", "NoOT=" & OT))
        ' Example: with Cantidad 100 and CantFinal 80, a Final of 15 gives 95 and proceeds
        ' silently. A Final of 25 gives 105 and asks first, and answering No writes nothing.
        If CInt(Final.Text) + CantFinal <= Cantrequer Then GoTo dale
        If MsgBox("Atención! La cantidad a liberar supera la cantidad requerida de la OT. desea continuar?",
               MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes Then GoTo dale
        Exit Sub
dale:
        ' When exactly one unauthorised 9999 row exists it is reused; otherwise a new row is made.
        If DCount("Sec", "OTDet", "NoOT=" & OT & "and Operacion=9999 and (Autorizacion='' or Autorizacion=' ')") = 1 Then
            Sec = CInt(DLookup("Sec", "OTDet", "NoOT=" & OT & "and Operacion=9999 And Autorizacion =''"))
            QryInsUpDel("UPDATE OTDet SET " & "Terminado=1, " & "Qty=" & QtyFinal & ", " & "SCRAP=" & QtyScrap & ", " &
                        "Retr=" & QtyRetr & ", Autorizacion='" & InspectorSql & "', " & "Fecha='" & Date.Today.ToString("yyyy-MM-dd") & "', " & "HInicio='" & VarHInicio.ToString("yyyy-MM-dd HH:mm:ss") & "', " &
                         "HTermino='" & VarHFin.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & OT & " AND Sec=" & Sec)
        Else
            ' The new sequence is the order's highest Sec plus one, so a maximum of 4 gives 5.
            Sec = CInt(DMaxCriterio("Sec", "OTDet", "NoOT=" & OT) + 1)

            ' The row at Sec-1 is copied into the new Sec with StdXHora set to 0, so the following
            ' UPDATE has a row to fill.
            QryInsUpDel("INSERT INTO OTDet (NoOT, Sec, Operacion, Especificacion, Maquina, QTY, Scrap, Retr, StdXHora, Fecha, Autorizacion, Terminado, HInicio, HTermino,
                    TiempoOper, TiempoMuerto) SELECT NoOT, " & Sec & ", Operacion, Especificacion, Maquina, QTY, Scrap, Retr, 0, Fecha, Autorizacion, Terminado,
                    HInicio, HTermino, TiempoOper, TiempoMuerto FROM OTDet WHERE NoOT=" & OT & " AND Sec=" & Sec - 1)
            QryInsUpDel("UPDATE OTDet SET " & "Terminado=1, " & "Qty=" & QtyFinal & ", " & "SCRAP=" & QtyScrap & ", " &
                         "Retr=" & QtyRetr & ", Autorizacion='" & InspectorSql & "', " & "Fecha='" & Date.Today.ToString("yyyy-MM-dd") & "', " & "HInicio='" & VarHInicio.ToString("yyyy-MM-dd HH:mm:ss") & "', " &
                        "HTermino='" & VarHFin.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE NoOT=" & OT & " AND Sec=" & Sec)
        End If
        ' This capture's amounts are added to the order's running totals, and the inspector is
        ' recorded as QC validator.
        QryInsUpDel("UPDATE OT SET CantFinal=CantFinal+" & QtyFinal & ", Scrap=Scrap+" & QtyScrap & ", Retrabajo=Retrabajo+" & QtyRetr & ", ValidacionQC='" & InspectorSql & "' WHERE NoOT=" & OT)
        ' This must run after the totals update so that Disponible uses the new CantFinal.
        QryInsUpDel("UPDATE OT SET Disponible=CantFinal-Embarcado, FechaEntrega='" & Date.Today.ToString("yyyy-MM-dd") & "' WHERE NoOT=" & OT)
        ' The flag is set only after every write, then the parent form is refreshed before
        ' closing.
        GlobalVariables.CapturoCant = True
        FrmOT.ActualizarForm(OT)
        Close()
    End Sub

    Private Sub Final_KeyDown(sender As Object, e As KeyEventArgs) Handles Final.KeyDown
        ' Enter moves focus from Final to Scrap, Scrap to Retrabajo, and Retrabajo back to Final.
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
        ' The end time is retaken each time Retrabajo validates, so the latest value before saving
        ' goes into HTermino.
        VarHFin = Date.Now
    End Sub
End Class
