' Edits the single evaluation kept for each supplier. On load it looks up an existing evaluation
' by the supplier id held in VarID, and then either fills the form from that row or starts a blank
' one with today's date and the connected user. Eleven score boxes feed one formula: it updates
' the shown final percentage as each box is validated, and it runs again at save time. Saving
' inserts or updates the EvalProveedor row depending on whether Id is empty, then copies the date
' and grade into the Proveedores table and into frmProveedores. Printing and mailing both require
' an Id, and they pass it to the report form through the globals NoEval and varTipoReporte.
Imports System.Data.SqlClient

Public Class FrmEvalProveedor
    Private varMensaje As String
    ''' <summary>
    ''' Holds the recipient list built in btnMail_Click and handed to the mail form's Para box.
    ''' </summary>
    Private BuzonCompleto As String

    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Only a left-button drag passes; mouse capture is released first, then the message is sent to
    ''' this form's own handle.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    ''' <summary>
    ''' Gives the header label the same drag behavior as the title bar panel.
    ''' </summary>
    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmEvalProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim IdEvalEncontrada As Integer
        ' The looked-up value acts as a switch: 0 means the supplier has no evaluation yet, and a
        ' positive value is the Id to load. A negative result matches neither branch and leaves
        ' the controls untouched.
        IdEvalEncontrada = CInt(DLookupNum("Id", "EvalProveedor", "IdProveedor=" & VarID & ""))
        If IdEvalEncontrada = 0 Then
            'Limpiamos de posibles datos basura
            LimpiarCampos(Me)
            'ponemos por default el usuario conectado
            Fecha.Value = Date.Today
            ' A new evaluation defaults to the connected user and to the supplier name and id
            ' taken from the globals VarNombreProv and VarID.
            EvaluadoPor.Text = varUsuarioAcceso
            Proveedor.Text = VarNombreProv
            IdProveedor.Text = VarID
            ' A custom format of a single space makes the next-date picker look empty, but its
            ' Value still holds a date, and that Value is what btnGrabar saves.
            FechaProx.Format = DateTimePickerFormat.Custom
            FechaProx.CustomFormat = " "
            Periodo.Focus()
        ElseIf IdEvalEncontrada > 0 Then
            'Limpiamos de posibles datos basura
            LimpiarCampos(Me)
            ' Because the fields are cleared before loading, any field that CargaEval fails to
            ' reach stays blank instead of keeping old values.
            CargaEval(IdEvalEncontrada)
        End If
    End Sub


    ''' <summary>
    ''' Fills every control from the EvalProveedor row whose primary key is IdEval and writes IdEval
    ''' into Id, which makes the next save an update instead of an insert. Only the first row is
    ''' read; if none matches, Id is still set but the other fields stay as they were.
    ''' </summary>
    Sub CargaEval(ByVal IdEval As Integer)
        'Cargamos valores desde la tabla Eval en la llave primaria IdEval
        Id.Text = IdEval
        Dim conn As New SqlConnection(cstring)
        Dim sql As String
        Dim cmd As SqlCommand
        Dim varReader As SqlDataReader

        sql = "SELECT * FROM EvalProveedor WHERE Id=" & IdEval
        Try
            cmd = New SqlCommand(sql, conn)
            conn.Open()
            varReader = cmd.ExecuteReader
            If varReader.HasRows Then
                varReader.Read()
                EvaluadoPor.Text = varReader("EvaluadoPor")
                Periodo.Text = varReader("Periodo")
                Fecha.Value = varReader("Fecha")
                FechaProx.Value = varReader("FechaProx")
                IdProveedor.Text = varReader("IdProveedor")
                Proveedor.Text = varReader("Proveedor")
                Calif1.Text = varReader("Calif1")
                Calif2.Text = varReader("Calif2")
                Calif3.Text = varReader("Calif3")
                Calif4.Text = varReader("Calif4")
                Calif5.Text = varReader("Calif5")
                Calif6.Text = varReader("Calif6")
                Calif7.Text = varReader("Calif7")
                Calif8.Text = varReader("Calif8")
                Calif9.Text = varReader("Calif9")
                Calif10.Text = varReader("Calif10")
                Calif11.Text = varReader("Calif11")
                ' CalFinal is stored as a fraction and shown as a percentage with two decimals, so
                ' 0.8 displays as 80.00% under the current regional settings.
                CalFinal.Text = FormatPercent(varReader("CalFinal"), 2)
                Obs1.Text = varReader("Obs1")
                Obs2.Text = varReader("Obs2")
                Obs3.Text = varReader("Obs3")
                Obs4.Text = varReader("Obs4")
                Obs5.Text = varReader("Obs5")
                Obs6.Text = varReader("Obs6")
                Obs7.Text = varReader("Obs7")
                Obs8.Text = varReader("Obs8")
                Obs9.Text = varReader("Obs9")
                Obs10.Text = varReader("Obs10")
                Obs11.Text = varReader("Obs11")
            End If
            varReader.Close()
            cmd.Dispose()
            conn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' The Finally closes the connection even when an exception skips the Close inside the
            ' Try; closing an already closed connection does nothing.
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Validates the form, inserts or updates the evaluation, then passes its date and grade to the
    ''' supplier record and to frmProveedores. Any failure after validation is shown in a message
    ''' box and stops the remaining steps.
    ''' </summary>
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        '***************************************
        'VALIDACIONES A LOS CAMPOS ADECUADOS
        '***************************************
        For Each ctrl As Control In {EvaluadoPor, Periodo, Fecha, FechaProx, IdProveedor, Proveedor, Calif1, Calif2, Calif3, Calif4, Calif5, Calif6, Calif7, Calif8, Calif9, Calif10, Calif11, CalFinal}
            ' Each required control's Tag supplies the field name in the message. The first empty
            ' control gets focus and saving stops there. The Obs boxes are not checked, so
            ' observations may be empty.
            If ctrl.Text Is Nothing Or IsDBNull(ctrl.Text) Or ctrl.Text = "" Then
                MsgBox("Atención! El campo " & ctrl.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del sistema")
                ctrl.Focus()
                Exit Sub
            End If
        Next
        '********************************
        'INICIA PROCESO DE GRABADO
        '********************************
        Dim sql As String
        Dim conn As SqlConnection
        Dim cmd As SqlCommand

        'Creamos la instruccion SQL de acuerdo a si hay o no id ya capturada
        sql = ""
        ' An empty Id means the form holds a new evaluation. CargaEval or a previous save fills
        ' Id, and after that, saving updates that row.
        If Id.Text = "" Then
            sql = "INSERT INTO EvalProveedor (EvaluadoPor, Periodo, Fecha, FechaProx, IdProveedor, Proveedor, Calif1, Calif2, Calif3, Calif4, Calif5, Calif6, Calif7, Calif8, Calif9, Calif10, Calif11, CalFinal, Obs1, Obs2, Obs3, Obs4, Obs5, Obs6, Obs7, Obs8, Obs9, Obs10, Obs11) VALUES (@EvaluadoPor, @Periodo, @Fecha, @FechaProx, @IdProveedor, @Proveedor, @Calif1, @Calif2, @Calif3, @Calif4, @Calif5, @Calif6, @Calif7, @Calif8, @Calif9, @Calif10, @Calif11, @CalFinal, @Obs1, @Obs2, @Obs3, @Obs4, @Obs5, @Obs6, @Obs7, @Obs8, @Obs9, @Obs10, @Obs11)"
        Else
            sql = "UPDATE EvalProveedor SET EvaluadoPor=@EvaluadoPor, Periodo=@Periodo, Fecha=@Fecha, FechaProx=@FechaProx, IdProveedor=@IdProveedor, Proveedor=@Proveedor, Calif1=@Calif1, Calif2=@Calif2, Calif3=@Calif3, Calif4=@Calif4, Calif5=@Calif5, Calif6=@Calif6, Calif7=@Calif7, Calif8=@Calif8, Calif9=@Calif9, Calif10=@Calif10, Calif11=@Calif11, CalFinal=@CalFinal, Obs1=@Obs1, Obs2=@Obs2, Obs3=@Obs3, Obs4=@Obs4, Obs5=@Obs5, Obs6=@Obs6, Obs7=@Obs7, Obs8=@Obs8, Obs9=@Obs9, Obs10=@Obs10,  Obs11=@Obs11 WHERE id=@Id"
        End If

        Try
            conn = New SqlConnection(cstring)
            cmd = New SqlCommand(sql, conn)
            conn.Open()
            ' The saved evaluator is always the connected user in varUsuarioAcceso, not the
            ' EvaluadoPor box, so re-saving an existing evaluation replaces its evaluator with
            ' whoever saves it.
            cmd.Parameters.AddWithValue("@EvaluadoPor", varUsuarioAcceso)
            cmd.Parameters.AddWithValue("@Periodo", Periodo.Text)
            cmd.Parameters.AddWithValue("@Fecha", Fecha.Value)
            cmd.Parameters.AddWithValue("@FechaProx", FechaProx.Value)
            ' CInt throws if the supplier id box holds non-numeric text; the Catch reports it and
            ' the command is never executed.
            cmd.Parameters.AddWithValue("@IdProveedor", CInt(IdProveedor.Text))
            cmd.Parameters.AddWithValue("@Proveedor", Proveedor.Text)
            ' Scores are sent as the typed text; only the computed grade uses their numeric value.
            cmd.Parameters.AddWithValue("@Calif1", Calif1.Text)
            cmd.Parameters.AddWithValue("@Calif2", Calif2.Text)
            cmd.Parameters.AddWithValue("@Calif3", Calif3.Text)
            cmd.Parameters.AddWithValue("@Calif4", Calif4.Text)
            cmd.Parameters.AddWithValue("@Calif5", Calif5.Text)
            cmd.Parameters.AddWithValue("@Calif6", Calif6.Text)
            cmd.Parameters.AddWithValue("@Calif7", Calif7.Text)
            cmd.Parameters.AddWithValue("@Calif8", Calif8.Text)
            cmd.Parameters.AddWithValue("@Calif9", Calif9.Text)
            cmd.Parameters.AddWithValue("@Calif10", Calif10.Text)
            cmd.Parameters.AddWithValue("@Calif11", Calif11.Text)
            ' The grade is recomputed from the score boxes here instead of being parsed from
            ' CalFinal's percentage text, so it is saved as a fraction such as 0.8.
            cmd.Parameters.AddWithValue("@CalFinal", CalculaCalificacionPGrabar())
            cmd.Parameters.AddWithValue("@Obs1", Obs1.Text)
            cmd.Parameters.AddWithValue("@Obs2", Obs2.Text)
            cmd.Parameters.AddWithValue("@Obs3", Obs3.Text)
            cmd.Parameters.AddWithValue("@Obs4", Obs4.Text)
            cmd.Parameters.AddWithValue("@Obs5", Obs5.Text)
            cmd.Parameters.AddWithValue("@Obs6", Obs6.Text)
            cmd.Parameters.AddWithValue("@Obs7", Obs7.Text)
            cmd.Parameters.AddWithValue("@Obs8", Obs8.Text)
            cmd.Parameters.AddWithValue("@Obs9", Obs9.Text)
            cmd.Parameters.AddWithValue("@Obs10", Obs10.Text)
            cmd.Parameters.AddWithValue("@Obs11", Obs11.Text)
            ' @Id is added only for the UPDATE, the one statement that references it.
            If Id.Text <> "" Then cmd.Parameters.AddWithValue("@Id", CInt(Id.Text))
            cmd.ExecuteNonQuery()
            ' The connection is closed before the follow-up steps, which go through DLookup and
            ' QryInsUpDel instead of this connection.
            conn.Close()
            'Ubicamos el ID generado en autonumerico
            If Id.Text = "" Then
                ' The new Id is found by supplier id, the same key that Load uses to find the
                ' supplier's single evaluation.
                Id.Text = DLookup("Id", "EvalProveedor", "IdProveedor=" & CInt(IdProveedor.Text))
            End If

            'Hacemos el update en la forma principal
            QryInsUpDel("UPDATE Proveedores SET FechaEval ='" & Fecha.Value & "' WHERE id=" & CInt(IdProveedor.Text) & "")
            ' InvariantCulture forces a period as the decimal separator, so a grade of 0.8 is
            ' written into the SQL text as 0.8 whatever the user's regional settings.
            QryInsUpDel("UPDATE Proveedores SET Calificacion =" & CalculaCalificacionPGrabar().ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE id=" & CInt(IdProveedor.Text) & "")
            ' The format is set to Short before the value, so the supplier form's picker shows the
            ' date even if it had another format.
            My.Forms.frmProveedores.FechaEval.Format = DateTimePickerFormat.Short
            My.Forms.frmProveedores.FechaEval.Value = Fecha.Value
            ' The supplier form gets CalFinal's displayed text as CalculaCalificacion or CargaEval
            ' last set it, not the value just computed for saving.
            My.Forms.frmProveedores.Calificación.Text = CalFinal.Text
            MsgBox("Atención, Datos Guardados Correctamente.", MsgBoxStyle.Information, "Mensaje del Sistema")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the grade as a fraction: the eleven scores are summed, divided by 10, then by 11.
    ''' With every score at 10 the result is 110 / 10 / 11 = 1.0; with every score at 8 it is 88 /
    ''' 10 / 11 = 0.8. Blank or non-integer boxes count as 0, and nothing clamps the result, so
    ''' scores above 10 can push it past 1.
    ''' </summary>
    Public Function CalculaCalificacionPGrabar() As Double
        Dim Calif As Double = ((ValNum(Calif1.Text) + ValNum(Calif2.Text) + ValNum(Calif3.Text) + ValNum(Calif4.Text) + ValNum(Calif5.Text) + ValNum(Calif6.Text) + ValNum(Calif7.Text) + ValNum(Calif8.Text) + ValNum(Calif9.Text) + ValNum(Calif10.Text) + ValNum(Calif11.Text)) / 10) / 11
        Return Calif
    End Function

    ''' <summary>
    ''' Uses the same formula as CalculaCalificacionPGrabar but writes the result into CalFinal in
    ''' the current culture's percent format, so 0.8 appears as 80.00% or similar. Both formulas
    ''' must change together to keep the shown and saved grades equal.
    ''' </summary>
    Public Sub CalculaCalificacion()
        Dim Calif As Double
        Calif = ((ValNum(Calif1.Text) + ValNum(Calif2.Text) + ValNum(Calif3.Text) + ValNum(Calif4.Text) + ValNum(Calif5.Text) + ValNum(Calif6.Text) + ValNum(Calif7.Text) + ValNum(Calif8.Text) + ValNum(Calif9.Text) + ValNum(Calif10.Text) + ValNum(Calif11.Text)) / 10)
        Calif = Calif / 11
        CalFinal.Text = Calif.ToString("P")
    End Sub

    ''' <summary>
    ''' Converts a score box to an integer, returning 0 for blank text or anything Integer.TryParse
    ''' rejects, such as "7.5" or "abc". A failed TryParse already leaves Resultado at 0.
    ''' </summary>
    Private Function ValNum(ByVal txt As String) As Integer
        Dim Resultado As Integer

        If String.IsNullOrWhiteSpace(txt) Then
            Resultado = 0
        ElseIf Integer.TryParse(txt, Resultado) Then
            Return Resultado
        Else
            Resultado = 0
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Each score box recalculates the shown grade after it validates, so CalFinal follows edits
    ''' one box at a time.
    ''' </summary>
    Private Sub Calif1_Validated(sender As Object, e As EventArgs) Handles Calif1.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif2_Validated(sender As Object, e As EventArgs) Handles Calif2.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif3_Validated(sender As Object, e As EventArgs) Handles Calif3.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif4_Validated(sender As Object, e As EventArgs) Handles Calif4.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif5_Validated(sender As Object, e As EventArgs) Handles Calif5.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif6_Validated(sender As Object, e As EventArgs) Handles Calif6.Validated
        CalculaCalificacion()
    End Sub


    Private Sub Calif7_Validated(sender As Object, e As EventArgs) Handles Calif7.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif8_Validated(sender As Object, e As EventArgs) Handles Calif8.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif9_Validated(sender As Object, e As EventArgs) Handles Calif9.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif10_Validated(sender As Object, e As EventArgs) Handles Calif10.Validated
        CalculaCalificacion()
    End Sub

    Private Sub Calif11_Validated(sender As Object, e As EventArgs) Handles Calif11.Validated
        CalculaCalificacion()
    End Sub

    ''' <summary>
    ''' A left click shows the picker's date and resets it to today; a right click blanks the
    ''' display again. Blanking only changes the format, so the date the picker last held is still
    ''' what gets saved.
    ''' </summary>
    Private Sub FechaProx_MouseDown(sender As Object, e As MouseEventArgs) Handles FechaProx.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
                FechaProx.Format = DateTimePickerFormat.Short
                FechaProx.Value = Date.Today
            Case MouseButtons.Right
                FechaProx.Format = DateTimePickerFormat.Custom
                FechaProx.CustomFormat = " "
        End Select
    End Sub

    ''' <summary>
    ''' Prints only when Id is filled, meaning the evaluation was loaded or saved. The globals
    ''' varTipoReporte and NoEval are set before the report form is created and shown modally.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" Then
            MsgBox("Atención! No existe Evaluación cargada para enviar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")

        Else
            varTipoReporte = "EVALUACION-PROV"
            NoEval = CInt(Id.Text)
            Dim frm As New FrmRepUniVCom
            frm.lblEncabezado.Text = "Reporte: Evaluación de Proveedor"
            frm.Text = "Reporte: Evaluación de Proveedor"
            frm.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Generates the evaluation PDF through a report form that never stays on screen, then fills
    ''' the mail form with the supplier's addresses, a subject carrying the evaluation number and
    ''' the PDF as attachment.
    ''' </summary>
    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        'Enviamos PDF Por correo
        Dim PdfEnvio As String
        Dim BuzonPrincipal As String
        Dim BuzonSecund As String
        Dim Mensaje As String
        If Id.Text Is Nothing Or IsDBNull(Id.Text) Or Id.Text = "" Then
            MsgBox("Atención! No existe Evaluación cargada para enviar. Por favor carge una para continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")

        Else
            VarNombreForm = "Orden de Compra"
            varTipoReporte = "EVALUACION-PROV"
            NoEval = CInt(Id.Text)
            Dim frm As New FrmRepUniVCom
            frm.lblEncabezado.Text = "Reporte: Evaluación de Proveedor"
            frm.Text = "Reporte: Evaluación de Proveedor"
            ' Calling Show and then Hide creates the form's controls before CreaPDFEvaluacion runs
            ' on it, without leaving the form visible.
            frm.Show()
            frm.Hide()
            frm.CreaPDFEvaluacion()
            frm.Close()

            'ENVIO DE CORREO ELECTRONICO INDIVIDUAL
            PdfEnvio = "C:\GARVETOR-SFT\PDFs\Evaluación-" & Id.Text & ".pdf"
            ' Both addresses are looked up by a company name equal to the Proveedor text. Single
            ' quotes are doubled so that a name containing an apostrophe stays inside the SQL
            ' string literal.
            BuzonPrincipal = DLookup("email1", "proveedores", "razonsoc = " & "'" & Replace(Proveedor.Text, "'", "''") & "'")
            BuzonSecund = DLookup("email2", "proveedores", "razonsoc = " & "'" & Replace(Proveedor.Text, "'", "''") & "'")
            ' The available addresses, joined by a comma when both exist.
            BuzonCompleto = BuzonPrincipal
            ' A Nothing string equals "" in Visual Basic, so a missing lookup counts as empty.
            ' With addresses A and B the result is "A, B"; an empty first address gives "B"; an
            ' empty second address leaves A alone.
            If BuzonSecund <> "" Then BuzonCompleto = If(BuzonPrincipal <> "", BuzonPrincipal & ", " & BuzonSecund, BuzonSecund)

            ' The default instance is shown and hidden so its controls exist before they are
            ' cleared and filled; the ShowDialog call at the end then presents the form modally
            ' with these values.
            My.Forms.frmMail.Show()
            My.Forms.frmMail.Hide()
            'LimpiamosCampos para e-mail
            My.Forms.frmMail.Para.Text = ""
            My.Forms.frmMail.Asunto.Text = ""
            My.Forms.frmMail.Adjunto1.Text = ""
            My.Forms.frmMail.Mensaje.Text = ""
            ' Ahora cargamos los datos que seran enviados por e-mail con encabezados
            My.Forms.frmMail.Para.Text = BuzonCompleto
            My.Forms.frmMail.Asunto.Text = "Evaluación de Proveedor No.: " & Id.Text
            My.Forms.frmMail.Adjunto1.Text = PdfEnvio
            ' The body is fixed text; only the recipient, subject and attachment change for each
            ' evaluation.
            Mensaje = "Buen dia estimado proveedor, acorde a nuestro sistema " &
                "de calidad le hacemos saber sobre su evaluación como proveedor " &
                "en el periodo estipulado en la propia evaluación. " & vbCrLf & vbCrLf & vbCrLf &
                "Depto. de Compras" & vbCrLf & "EMPRESA DE EJEMPLO S.A. DE C.V." & vbCrLf & "Tel oficina: 000 000 0000" & vbCrLf & vbCrLf &
                "PD. Si tiene algun comentario por favor responda este correo a la cuenta de: compras@empresa.example, si no puede ver este documento adjunto favor de bajar el Acrobat Reader"
            My.Forms.frmMail.Mensaje.Text = Mensaje
            'arrancamos el envio
            My.Forms.frmMail.ShowDialog()

        End If
    End Sub

End Class
