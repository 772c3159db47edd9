' Prints the loaded work order, splits its quantity into lots, deletes a work order, and stores
' barcode images for work-order rows. Printing and deleting both read the on-screen fields,
' chiefly NoOT, and share state with other forms through GlobalVariables. ProcesarLotes writes the
' lot split into the fields CantPerLote and CantUltLote and onto the screen. Deleting removes rows
' from OTDet and OT, writes an audit entry, can reset the linked OCDet line, and then clears the
' form.
Imports System.Data.SqlClient
Imports System.IO
Imports BarcodeLib
Imports RENVAREN.GlobalVariables
Imports RENVAREN.Module1
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmOT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Encodes the content as a 500x150 Code 128 image and stores it as PNG bytes in column
    ''' CampoImagen of table Tabla, in the row matching both NoOT and Id; any error is shown in a
    ''' message box and not raised to the caller.
    ''' </summary>
    Sub GuardaCBImagenDOSCAMPOS(ByVal CodigoContent As String, ByVal IdReg As Integer, ByVal CodeId As Integer, ByVal Tabla As String, ByVal CampoImagen As String)
        Try
            ' Generar el código de barras utilizando BarcodeLib
            Dim barcode As New BarcodeLib.Barcode()
            Using codigoBarrasImg As Image = barcode.Encode(BarcodeLib.TYPE.CODE128, CodigoContent, Color.Black, Color.Transparent, 500, 150)

                ' Convertir la imagen a bytes usando MemoryStream y Save
                Using ms As New MemoryStream()
                    codigoBarrasImg.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    Dim imageBytes As Byte() = ms.ToArray()

                    ' Guardar la imagen en la base de datos
                    Using cn As New SqlConnection(GlobalVariables.cstring)
                        ' The table and column names are built into the text because SQL
                        ' parameters can only carry values; the row keys and the image go in as
                        ' parameters.
                        Dim strSQL As String = $"UPDATE {Tabla} SET {CampoImagen} = @image WHERE NoOT = @CodeId AND Id = @IdReg"
                        Using cmd As New SqlCommand(strSQL, cn)
                            cmd.Parameters.Add("@image", SqlDbType.Image).Value = imageBytes
                            cmd.Parameters.Add("@CodeId", SqlDbType.VarChar).Value = CodeId
                            cmd.Parameters.Add("@IdReg", SqlDbType.Int).Value = IdReg
                            cn.Open()
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
            End Using
            End Using
        Catch ex As Exception
            MsgBox("Error al guardar código de barras: " & ex.Message, vbCritical)
        End Try
    End Sub


    ''' <summary>
    ''' Requires a work order on screen, then sets the report type "OT" and the number in
    ''' GlobalVariables before opening the report form modally. CInt needs NoOT to hold numeric
    ''' text.
    ''' </summary>
    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        If NoOT.Text Is Nothing Or IsDBNull(NoOT.Text) Or NoOT.Text = "" Then
            MsgBox("Atención! No existe una Orden de Trabajo cargada, Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        GlobalVariables.varTipoReporte = "OT"
        GlobalVariables.NoOT = CInt(NoOT.Text)
        Dim frmRepExt As New frmRepUniVMan
        With frmRepExt
            .lblEncabezado.Text = "Reporte: Orden de Trabajo"
            .Text = "Reporte: Orden de Trabajo"
        End With
        frmRepExt.ShowDialog()
    End Sub
    ''' <summary>
    ''' Enter and leaving the field both call ProcesarLotes; each call recomputes from Cant, so
    ''' running twice gives the same split.
    ''' </summary>
    Private Sub Lotes_KeyDown(sender As Object, e As KeyEventArgs) Handles Lotes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ProcesarLotes()
        End If
    End Sub
    Private Sub Lotes_Validated(sender As Object, e As EventArgs) Handles Lotes.Validated
        ProcesarLotes()
    End Sub

    ''' <summary>
    ''' Splits the quantity Cant into the number of lots typed in Lotes and fills the shared fields
    ''' CantPerLote and CantUltLote. NoLote always shows the first lot, as "1/n". A value of zero or
    ''' less leaves every field unchanged, and non-numeric text makes CInt throw.
    ''' </summary>
    Sub ProcesarLotes()
        ' No procesar si el campo está vacío
        If Lotes.Text Is Nothing Or IsDBNull(Lotes.Text) Or Lotes.Text = "" Then
            Exit Sub
        End If

        Dim Can As Integer = CInt(Cant)
        Dim NoLot As Integer = CInt(Lotes.Text)
        ' A single lot takes the whole quantity: with Cant=7 the per-lot and last-lot amounts are
        ' both 7.
        If CInt(Lotes.Text) = 1 Then
            NoLote.Text = "1/1"
            CantPerLote = CInt(Cant)
            CantUltLote = CInt(Cant)
            Cantidad.Text = CInt(Cant)
        ElseIf CInt(Lotes.Text) > 1 Then
            NoLote.Text = "1/" & Lotes.Text
            ' VB "\" divides as integers and drops the remainder. Cant=10 and Lotes=4 gives
            ' 2 per lot and a last lot of 10-3*2=4. Cant=11 and Lotes=3 gives 3 per lot and a
            ' last lot of 5.
            CantPerLote = Can \ NoLot
            CantUltLote = Can - ((NoLot - 1) * CantPerLote)
            Cantidad.Text = CantPerLote
        End If
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        ' The audit text is built before any check so it captures the field values that
        ' LimpiarCampos will later clear.
        Dim vTexto = "No. de OT.: " & NoOT.Text & " No. OC: " & NoPO.Text & " No. Parte: " & NoParte.Text & " Fecha eliminación: " & DateTime.Today.ToString("dd/MM/yyyy") & " Cliente: " & Cliente.Text

        If NoOT.Text Is Nothing Or IsDBNull(NoOT.Text) Or NoOT.Text = "" Then
            MsgBox("Atención! No hay una Orden de Trabajo cargada para ser eliminada.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Solo se puede eliminar si el estatus es EN ESPERA o INICIADA
        If Estatus.Text <> "EN ESPERA" And Estatus.Text <> "INICIADA" Then
            MsgBox("Atención! Esta Orden de trabajo no puede ser eliminada, ver campo ESTATUS.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' PassReg remembers a successful password. Once it is True, later deletions on this form
        ' skip the access dialog. Otherwise the result is read from GlobalVariables.VarClaveOK
        ' after the dialog closes.
        If PassReg = False Then
            GlobalVariables.VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
        Else
            GlobalVariables.VarClaveOK = True
        End If

        If GlobalVariables.VarClaveOK = True Then
            PassReg = True
            If (MsgBox("Atención! Esta seguro de elimiar esta Orden de Trabajo?", MsgBoxStyle.YesNo, "Mensaje del Sistema") = MsgBoxResult.Yes) Then
                Try
                    Dim strSqlDE As String
                    strSqlDE = "DELETE FROM OT WHERE NoOT=@NoOT"
                    Dim strSqlDETall As String
                    strSqlDETall = "DELETE FROM OTDet WHERE NoOT=@NoOT"

                    ' One connection runs both deletes, detail rows in OTDet first and then the OT
                    ' header, each keyed by the on-screen NoOT.
                    Using cn As New SqlClient.SqlConnection(cstring)
                        cn.Open()
                        Using CmdDETall As New SqlClient.SqlCommand(strSqlDETall, cn)
                            CmdDETall.Parameters.AddWithValue("@NoOT", NoOT.Text)
                            CmdDETall.ExecuteNonQuery()
                        End Using
                        Using CmdDE As New SqlClient.SqlCommand(strSqlDE, cn)
                            CmdDE.Parameters.AddWithValue("@NoOT", NoOT.Text)
                            CmdDE.ExecuteNonQuery()
                        End Using
                    End Using
                    ' The log entry is written only after both deletes return without an
                    ' exception.
                    CreaBitacora(GlobalVariables.varUsuarioAcceso, "Orden de Trabajo", "Eliminar OT", vTexto)
                    Capturo.Text = ""
                    Dim numLotes As Integer
                    ' Only a single-lot order returns its purchase-order line to EN ESPERA with no
                    ' lot or OT. Quotes in NoPO are doubled because the value is joined into the
                    ' SQL text.
                    If Integer.TryParse(Lotes.Text, numLotes) AndAlso numLotes = 1 Then
                        QryInsUpDel("UPDATE OCDet SET Estatus='EN ESPERA', Iniciada='0', FechaEmision=NULL, Lote=0, NoOT=0 where NoPO='" & NoPO.Text.Replace("'", "''") & "' AND Linea=" & CInt(Partida.Text) & "")
                    End If
                    ' The grid and fields are cleared and the search combo reloaded, so the
                    ' deleted order no longer appears in the list.
                    LimpiarCampos(Me)
                    DGV.DataSource = Nothing
                    DGV.Columns.Clear()
                    DGV.Rows.Clear()
                    BtnNuevo.Enabled = True
                    BtnEliminar.Enabled = False
                    BtnImprimir.Enabled = False
                    Me.save = False
                    Bloquear(True)
                    TwoColCombo(CboBusOT, "OT", "NoOT", "CONCAT(NoOT, '-',Cliente) AS DisplayText")

                    MsgBox("Atención! Orden de Trabajo eliminada exitosamente.", vbInformation, "Mensaje del Sistema")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
    End Sub

    Private Function CeldaVacia(dgv As DataGridView, rowIndex As Integer, columnName As String) As Boolean
        ' True only when the cell holds DBNull, whose ToString is an empty string. Blank text or
        ' Nothing returns False.
        Return IsDBNull(dgv.Rows(rowIndex).Cells(columnName).Value) AndAlso String.IsNullOrWhiteSpace(dgv.Rows(rowIndex).Cells(columnName).Value.ToString())
    End Function


    ''' <summary>
    ''' True only when both named cells in the row hold non-blank text; Convert.ToString turns
    ''' Nothing into an empty string.
    ''' </summary>
    Private Function CeldasLlenas(dgv As DataGridView, rowIndex As Integer, column1 As String, column2 As String) As Boolean
        Dim value1 = dgv.Rows(rowIndex).Cells(column1).Value
        Dim value2 = dgv.Rows(rowIndex).Cells(column2).Value

        ' A cell holding Nothing counts as empty.
        Return Not IsDBNull(value1) AndAlso Not String.IsNullOrWhiteSpace(Convert.ToString(value1)) AndAlso
               Not IsDBNull(value2) AndAlso Not String.IsNullOrWhiteSpace(Convert.ToString(value2))
    End Function

End Class
