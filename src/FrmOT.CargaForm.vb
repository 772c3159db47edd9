' Fills the work-order form from the single OT row whose NoOT matches the given number, then
' decides from the order's status which controls stay editable. CargaForm reads the row with a
' parameterized query, copies each column into its control, opens the drawing path in the PDF
' browser and calls CargarDGV before applying the lock rules. A double-click on the company label
' opens FrmTiempo modally, and Dispose releases the designer's components before the base form.
Imports System.Data.SqlClient

Partial Public Class FrmOT
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Public Sub CargaForm(ByVal NoOT As Integer)
        ' The number is shown even when no row matches, in which case every other control keeps
        ' its previous value.
        Me.NoOT.Text = NoOT
        'cargar datos de la OT
        Dim conn As New SqlConnection(cstring)
        Dim sql As String = "SELECT * FROM OT WHERE NoOT=@NoOT"

        Try
            Dim sqlComm As New SqlCommand(sql, conn)
            ' Bound as a parameter, so the number is never spliced into the SQL text.
            sqlComm.Parameters.AddWithValue("@NoOT", NoOT)
            conn.Open()
            Dim DR As SqlDataReader = sqlComm.ExecuteReader
            If DR.HasRows Then
                ' Only the first matching row is read.
                DR.Read()
                ' These assignments stop at the first column holding NULL: converting DBNull to
                ' text throws, the Catch shows it, and the controls below keep their old values.
                Capturo.Text = DR("Capturo")
                FechaEm.Value = DR("FechaEmision")
                Master.Text = DR("Master")
                NoParte.Text = DR("NoParte")
                Planta.Text = DR("Planta")
                Partida.Text = DR("Partida")
                NoWO.Text = DR("NoWO")
                NoPO.Text = DR("NoPO")
                Estatus.Text = DR("Estatus")
                EstatusPorcent.Text = DR("EstatusPorcent")
                Cliente.Text = DR("Cliente")
                FechaReq.Value = DR("FechaReq")
                Cantidad.Text = DR("Cantidad")
                Cant = Cantidad.Text
                Dibujo.Text = DR("Dibujo")
                Revision.Text = DR("Revision")
                Comentarios.Text = DR("Notas")
                Lotes.Text = DR("Lotes")
                NoLote.Text = DR("NoLote")
                Material.Text = DR("Material")
                Medidas.Text = DR("Medidas")
                UDM.Text = DR("UDM")
                Rendimiento.Text = DR("Rendimiento")
                CantProd.Text = DR("CantProd")
                CantFinal.Text = DR("CantFinal")
                Scrap.Text = DR("Scrap")
                CantRetrabajo.Text = DR("Retrabajo")
                Disponible.Text = DR("Disponible")
                Embarcado.Text = DR("Embarcado")
                ' Delivery date is the one nullable column handled here; it shows blank when empty
                ' and otherwise as day/month/year.
                If IsDBNull(DR("FechaEntrega")) Then
                    FecTermino.Text = ""
                Else
                    Dim dfecter As Date = DR("FechaEntrega")
                    FecTermino.Text = dfecter.ToString("dd/MM/yyyy")
                End If
                Dim Dhorast As Double = DR("HorasTrabajadas")
                Dim Dtmuerto As Double = DR("TiempoMuerto")
                ' Hours are fixed to two decimals, so 7.5 displays as 7.50.
                HorasTrabajadas.Text = Dhorast.ToString("0.00")
                TiempoMuerto.Text = Dtmuerto.ToString("0.00")
                NotasFinales.Text = DR("NotasFinales")
                ValidacionQC.Text = DR("ValidacionQC")
                Descripcion.Text = DR("Descripcion")
                NoPacking.Text = DR("NoPacking")

                ' The viewer only navigates when a drawing path is present.
                If Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) = True Or Dibujo.Text = "" Then
                Else
                    PDF.Navigate(Dibujo.Text)
                End If
                CargarDGV()
                ' These five open statuses unlock the form and allow delete, save and print.
                If Estatus.Text = "EN ESPERA" Or Estatus.Text = "INICIADA" Or Estatus.Text = "EN PROCESO" Or Estatus.Text = "TERMINADA MAQ." Or Estatus.Text = "TERMINADA PARCIAL" Then
                    Bloquear(False)
                    BtnEliminar.Enabled = True
                    BtnGrabar.Enabled = True
                    BtnImprimir.Enabled = True
                ElseIf Estatus.Text = "EMBARCADA" Then
                    ' A shipped order stays editable only while final plus scrap is below the
                    ' ordered quantity: 90 + 5 < 100 unlocks it, and 95 + 5 locks it like any
                    ' closed order. Non-numeric quantity text throws here and reaches the Catch.
                    If CInt(CantFinal.Text) + CInt(Scrap.Text) < CInt(Cantidad.Text) Then
                        Bloquear(False)
                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        BtnImprimir.Enabled = True
                    Else
                        Bloquear(True)
                        NoParte.Enabled = False
                        BtnEliminar.Enabled = False
                        BtnGrabar.Enabled = False
                        BtnImprimir.Enabled = True
                    End If
                Else
                    ' Every other status locks the form and the part number, leaving only
                    ' printing.
                    Bloquear(True)
                    NoParte.Enabled = False
                    BtnEliminar.Enabled = False
                    BtnGrabar.Enabled = False
                    BtnImprimir.Enabled = True
                End If
            End If

            'cerrar conexion
            DR.Close()
            sqlComm.Dispose()
            ' The Finally closes the connection again; a second Close on a closed SqlConnection
            ' does nothing.
            conn.Close()
        Catch ex As Exception
            ' Shows the full exception text, including the stack trace.
            MsgBox(ex.ToString, vbCritical)
        Finally
            conn.Close()
        End Try

    End Sub

    Private Sub lblEmpresa_DoubleClick(sender As Object, e As EventArgs) Handles lblEmpresa.DoubleClick
        ' ShowDialog blocks this form until FrmTiempo closes.
        FrmTiempo.ShowDialog()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees base disposal even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
