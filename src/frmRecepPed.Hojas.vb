' Rebuilds the identification-sheet rows for the reception number shown on the form, and opens the
' file whose path is in PDFArchivo when it is double-clicked. CreaHojas deletes that reception's
' HojasIdent rows, then copies each RecepPedDet line back in with the form's invoice, date and
' supplier, all in one transaction.
Imports System.IO
Imports System.Data.SqlClient
Imports AxAcroPDFLib
Partial Public Class frmRecepPed
    Inherits System.Windows.Forms.Form

    Public Sub CreaHojas()
        Using cn As New SqlClient.SqlConnection(GlobalVariables.cstring)
            cn.Open()
            ' Both statements share this transaction, so a failed insert never leaves the
            ' reception with its old sheets deleted and no new ones.
            Using trans As SqlClient.SqlTransaction = cn.BeginTransaction()
                Try
                    Using cmd As New SqlClient.SqlCommand("
                                                DELETE FROM HojasIdent 
                                                WHERE NoRecep=@NoRecep;", cn, trans)
                        ' CInt throws on empty or non-numeric text; that happens inside Try, so it
                        ' is rolled back and reported like any other error.
                        cmd.Parameters.Add("@NoRecep", SqlDbType.Int).Value = CInt(Me.NoRecep.Text)
                        cmd.ExecuteNonQuery()
                    End Using
                    ' One row per detail line, with Entrada stored as Cantidad; for example, three
                    ' detail lines give three sheets sharing the same invoice, date, supplier and
                    ' CargoA.
                    Dim sqlTransfiere As String = "
                                                INSERT INTO HojasIdent (NoRecep, NoParte, Descripcion, Cantidad, NoFactura, Fecha, Proveedor, CargoA)
                                                    SELECT 
                                                        c.NoRecep,
                                                        c.Codigo,
                                                        c.Descripcion,
                                                        c.Entrada,
                                                        @NoFactura,
                                                        @Fecha,
                                                        @Proveedor,
                                                        @CargoA
                                                    FROM RecepPedDet AS c
                                                    WHERE c.NoRecep=@NoRecepcion;"
                    Using cmd As New SqlClient.SqlCommand(sqlTransfiere, cn, trans)
                        cmd.Parameters.Add("@NoFactura", SqlDbType.VarChar).Value = Me.NoFactura.Text
                        ' Only the date part is sent, so the time of day on the picker is dropped.
                        cmd.Parameters.Add("@Fecha", SqlDbType.Date).Value = Me.Fecha.Value.Date
                        cmd.Parameters.Add("@Proveedor", SqlDbType.VarChar).Value = Me.Proveedor.Text
                        cmd.Parameters.Add("@CargoA", SqlDbType.VarChar).Value = "***"
                        cmd.Parameters.Add("@NoRecepcion", SqlDbType.Int).Value = CInt(Me.NoRecep.Text)
                        cmd.ExecuteNonQuery()
                    End Using
                    trans.Commit()
                Catch ex As Exception
                    ' The exception is shown and not rethrown, so callers cannot tell whether the
                    ' sheets were created.
                    trans.Rollback()
                    MessageBox.Show("Error al generar hojas de identificacion: " & ex.Message, "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Using
    End Sub

    Private Sub PDFArchivo_DoubleClick(sender As Object, e As EventArgs) Handles PDFArchivo.DoubleClick
        Dim rutaArchivo As String = Me.PDFArchivo.Text.Trim()

        ' A blank or whitespace-only path does nothing and shows no message.
        If rutaArchivo = "" Then Exit Sub

        ' A path that does not exist shows a message and is never passed to
        ' AbrirConPredeterminado.
        If File.Exists(rutaArchivo) Then
            AbrirConPredeterminado(rutaArchivo)
        Else
            MessageBox.Show("El archivo no existe.")
        End If
    End Sub

End Class
