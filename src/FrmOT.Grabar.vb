' Creates, splits into lots, edits and barcodes work orders ("OT") for the work-order form.
' BtnNuevo_Click inserts a nearly empty OT row to reserve its number and sets the shared flag
' save. BtnGrabar_Click reads that flag: when True it turns the reserved row into lot 1 and
' inserts one extra OT row per further lot; when False it updates the loaded order in place. Each
' new lot row gets its barcode images from GuardaCBImagen and its operation rows from
' CrearDetalle, which copies the part's operation sequence into OTDet and then barcodes each
' operation. PassReg and VarClaveOK carry the password check across clicks, so the access dialog
' appears only until one check succeeds.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports BarcodeLib
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class FrmOT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the grid by position, so DGV must already hold at least 22 columns in this order
    ''' (id, OT number, sequence, operation and so on); with fewer, the Columns(21) lookup throws.
    ''' Columns 0, 1 and 19 to 21 stay bound but hidden.
    ''' </summary>
    Public Sub FormatoFilas()
        With DGV
            .Columns(0).ReadOnly = True
            .Columns(0).HeaderText = "Id."
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "No. O.T."
            .Columns(1).Visible = False

            .Columns(2).HeaderText = "Sec."
            .Columns(2).Width = 40
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(3).HeaderText = "OPER."
            .Columns(3).Width = 45
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "ESPECIFICACION"
            .Columns(4).Width = 250

            .Columns(5).HeaderText = "MAQUINA"
            .Columns(5).Width = 100

            .Columns(6).HeaderText = "QTY"
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "SCRAP"
            .Columns(7).Width = 50
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "RETR."
            .Columns(8).Width = 50
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "STD X HRA."
            .Columns(9).Width = 50
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "FECHA"
            .Columns(10).Width = 80
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "OPER./QC LIBERO"
            .Columns(11).Width = 165

            .Columns(12).HeaderText = "T"
            .Columns(12).Width = 20

            .Columns(13).HeaderText = "HORA INICIO"
            .Columns(13).Width = 100
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "HORA TERMINO"
            .Columns(14).Width = 100
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "TIEMPO OPER."
            .Columns(15).Width = 80
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "HORA INICIO TM"
            .Columns(16).Width = 100
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "HORA TERMINO TM"
            .Columns(17).Width = 100
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).HeaderText = "TIEMPO MUERTO"
            .Columns(18).Width = 80
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(19).Visible = False
            .Columns(20).Visible = False
            .Columns(21).Visible = False

                ' FORMATOS PARA VISUALIZAR HORA EN EL GRID
                If DGV.Columns.Contains(COL_HORA_INICIO) Then
                    ' The format shows a 12-hour clock with an AM/PM designator, and it only takes
                    ' effect on cells holding DateTime values. The Contains checks let grids
                    ' without these columns skip the step without an error.
                    DGV.Columns(COL_HORA_INICIO).DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"
                End If
                If DGV.Columns.Contains(COL_HORA_TERMINO) Then
                    DGV.Columns(COL_HORA_TERMINO).DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"
                End If


        End With

    End Sub

    ''' <summary>
    ''' Starts a new order, but only when no unsaved order is pending (save = False). The reason is
    ''' that the placeholder row inserted below would otherwise replace the number of the one in
    ''' progress.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        If save = True Then
            MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The access dialog is shown only until one check passes. After that PassReg stays True
        ' and VarClaveOK is forced True, so later clicks skip the password.
        If PassReg = False Then
            VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True
            LimpiarCampos(Me)
            InicializaRegsDisponibles()

            ' The grid is unbound before its columns and rows are cleared, because Rows.Clear is
            ' not allowed while a DataSource is set.
            DGV.DataSource = Nothing
            DGV.Columns.Clear()
            DGV.Rows.Clear()
            Bloquear(False)
            FechaEm.Value = Date.Today
            Estatus.Text = "EN ESPERA"
            EstatusPorcent.Text = "0%"
            Capturo.Text = varUsuarioAcceso
            ' Inserts a row holding only Capturo and returns its new identity through
            ' SCOPE_IDENTITY in the same batch. That value becomes the order number shown in NoOT,
            ' which BtnGrabar later uses as the key for its UPDATE.
            Dim SqlQry = ("INSERT INTO OT (Capturo) VALUES(@Capturo) SELECT SCOPE_IDENTITY()")

            Try

                Dim connection As New SqlConnection(cstring)
                Dim cmd As New SqlCommand(SqlQry, connection)

                connection.Open()

                cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)

                ' ExecuteScalar returns the identity as a numeric object, and assigning it to Text
                ' converts it to its string form.
                NoOT.Text = cmd.ExecuteScalar()

                connection.Close()
                cmd = Nothing
                BtnGrabar.Enabled = True
                BtnImprimir.Enabled = False
                BtnEliminar.Enabled = True
                ' Marks the reserved row as pending, so the next save takes the new-order branch
                ' that fills and splits it.
                save = True
                RegsDisp.DroppedDown = True
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Checks the required fields and Cantidad, then either finishes a new order (save = True) or
    ''' updates an existing one (save = False). Both branches require a passed password check.
    ''' </summary>
    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click

        For Each controlPadre As Control In {NoParte, Planta, Cliente, NoWO, Dibujo, Cantidad, NoPO, Revision, Lotes, Material, Medidas, UDM, Rendimiento, Estatus, EstatusPorcent, NoLote}
            ' The control's Tag serves as the field name in the message, so each listed control
            ' needs a readable Tag.
            If controlPadre.Text Is Nothing Or IsDBNull(controlPadre.Text) Or controlPadre.Text = "" Then
                MsgBox("Atención! El campo " & controlPadre.Tag & " es obligatorio. Imposible continuar.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next
        ' CInt rounds before the comparison, so for example "0.4" becomes 0 and is rejected like
        ' an empty quantity.
        If CInt(Cantidad.Text) <= 0 Then
            MsgBox("Atención!, cantidad de la orden no puede ser 0.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Operación en OT"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True

            ' New-order branch: the reserved row becomes lot 1 and further lots get their own OT
            ' rows.
            If save = True Then

                ' Used only for lot 1, whose row already exists from BtnNuevo. Unlike the
                ' edit-branch UPDATE, it also sets Planta, Partida and Lotes.
                Dim SqlQryRegUp As String = ("UPDATE OT SET Capturo=@Capturo, FechaEmision=@FechaEmision, Master=@Master, NoParte=@NoParte, Planta=@Planta, Partida=@Partida, NoWO=@NoWO, NoPO=@NoPO, Estatus=@Estatus, EstatusPorcent=@EstatusPorcent, Cliente=@Cliente, FechaReq=@FechaReq, Cantidad=@Cantidad,
                                      Dibujo=@Dibujo, Revision=@Revision, Notas=@Notas, Lotes=@Lotes, NoLote=@NoLote, Material=@Material, Medidas=@Medidas, UDM=@UDM, Rendimiento=@Rendimiento, CantProd=@CantProd, CantFinal=@CantFinal, Scrap=@Scrap, Retrabajo=@Retrabajo, Disponible=@Disponible, Embarcado=@Embarcado,
                                      FechaEntrega=@FechaEntrega, HorasTrabajadas=@HorasTrabajadas, TiempoMuerto=@TiempoMuerto, NotasFinales=@NotasFinales, ValidacionQC=@ValidacionQC, Descripcion=@Descripcion WHERE NoOT=@NoOT")

                ' Used for lots 2 and up. SELECT SCOPE_IDENTITY() returns the new row's NoOT so
                ' that the barcodes and detail rows can be keyed to it.
                Dim SqlQryReg = ("INSERT INTO OT (Capturo,FechaEmision, Master, NoParte, Planta, Partida, NoWO, NoPO, Estatus, EstatusPorcent, Cliente, FechaReq, Cantidad,
                                      Dibujo, Revision, Notas, Lotes, NoLote, Material, Medidas, UDM, Rendimiento, CantProd, CantFinal, Scrap, Retrabajo, Disponible, Embarcado,
                                      FechaEntrega, HorasTrabajadas, TiempoMuerto, NotasFinales, ValidacionQC, Descripcion) VALUES (@Capturo, @FechaEmision, @Master, @NoParte, @Planta, @Partida, @NoWO, @NoPO, @Estatus, @EstatusPorcent, @Cliente, @FechaReq, @Cantidad,
                                      @Dibujo, @Revision, @Notas, @Lotes, @NoLote, @Material, @Medidas, @UDM, @Rendimiento, @CantProd, @CantFinal, @Scrap, @Retrabajo, @Disponible, @Embarcado,
                                      @FechaEntrega, @HorasTrabajadas, @TiempoMuerto, @NotasFinales, @ValidacionQC, @Descripcion) SELECT SCOPE_IDENTITY()")

                Try

                    Dim DatoLote As Integer = 0
                    Dim connection As New SqlConnection(cstring)
                    connection.Open()
                    ' Lotes.Text is converted to the loop bound. With Lotes = 3, the reserved row
                    ' is updated as lot 1 and two more OT rows are inserted for lots 2 and 3, all
                    ' on this one open connection.
                    For i As Integer = 1 To Lotes.Text
                        Dim cmd As SqlCommand

                        If i = 1 Then
                            cmd = New SqlCommand(SqlQryRegUp, connection)
                            cmd.Parameters.AddWithValue("@NoOT", NoOT.Text)
                        Else
                            cmd = New SqlCommand(SqlQryReg, connection)
                        End If
                        ' The last lot takes CantUltLote and every other lot takes CantPerLote. If
                        ' those held 40 and 20 with Lotes = 3, the rows would get Cantidad 40, 40
                        ' and 20.
                        If i = CInt(Lotes.Text) Then
                            DatoLote = CantUltLote
                        Else
                            DatoLote = CantPerLote
                        End If


                        cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                        cmd.Parameters.AddWithValue("@FechaEmision", FechaEm.Value.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@Master", Master.Text)
                        cmd.Parameters.AddWithValue("@NoParte", NoParte.Text)
                        cmd.Parameters.AddWithValue("@Planta", Planta.Text)
                        cmd.Parameters.AddWithValue("@Partida", Partida.Text)
                        cmd.Parameters.AddWithValue("@NoWO", NoWO.Text)
                        cmd.Parameters.AddWithValue("@NoPO", NoPO.Text)
                        cmd.Parameters.AddWithValue("@Estatus", Estatus.Text)
                        cmd.Parameters.AddWithValue("@EstatusPorcent", EstatusPorcent.Text)
                        cmd.Parameters.AddWithValue("@Cliente", Cliente.Text)
                        cmd.Parameters.AddWithValue("@FechaReq", FechaReq.Value.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@Cantidad", DatoLote)
                        cmd.Parameters.AddWithValue("@Dibujo", Dibujo.Text)
                        cmd.Parameters.AddWithValue("@Revision", Revision.Text)
                        cmd.Parameters.AddWithValue("@Notas", Comentarios.Text)
                        cmd.Parameters.AddWithValue("@Lotes", Lotes.Text)
                        ' Stored as "lot/total", for example "2/3" for the second of three lots.
                        cmd.Parameters.AddWithValue("@NoLote", i & "/" & Lotes.Text)
                        cmd.Parameters.AddWithValue("@Material", Material.Text)
                        cmd.Parameters.AddWithValue("@Medidas", Medidas.Text)
                        cmd.Parameters.AddWithValue("@UDM", UDM.Text)
                        cmd.Parameters.AddWithValue("@Rendimiento", Rendimiento.Text)
                        cmd.Parameters.AddWithValue("@CantProd", CantProd.Text)
                        cmd.Parameters.AddWithValue("@CantFinal", CantFinal.Text)
                        cmd.Parameters.AddWithValue("@Scrap", Scrap.Text)
                        cmd.Parameters.AddWithValue("@Retrabajo", CantRetrabajo.Text)
                        cmd.Parameters.AddWithValue("@Disponible", Disponible.Text)
                        cmd.Parameters.AddWithValue("@Embarcado", Embarcado.Text)
                        ' A freshly split order has no delivery date yet, so the column is written
                        ' as SQL NULL.
                        cmd.Parameters.AddWithValue("@FechaEntrega", DBNull.Value)
                        cmd.Parameters.AddWithValue("@HorasTrabajadas", HorasTrabajadas.Text)
                        cmd.Parameters.AddWithValue("@TiempoMuerto", TiempoMuerto.Text)
                        cmd.Parameters.AddWithValue("@NotasFinales", NotasFinales.Text)
                        cmd.Parameters.AddWithValue("@ValidacionQC", ValidacionQC.Text)
                        cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

                        ' Lot 1 needs no new id, so a plain ExecuteNonQuery updates the reserved
                        ' row. Its barcodes use the displayed order number and the full Cantidad
                        ' text, not the per-lot DatoLote.
                        If i = 1 Then
                            cmd.ExecuteNonQuery()
                            ' ==================================================
                            '   GENERAR LOS CODIGOS DE BARRAS DE LA OT
                            ' ==================================================
                            GuardaCBImagen(Trim(NoOT.Text), NoOT.Text, "OT", "CBNoOT")
                            GuardaCBImagen(Trim(NoParte.Text), NoOT.Text, "OT", "CBNoParte")
                            GuardaCBImagen(Trim(Cantidad.Text), NoOT.Text, "OT", "CBCant")

                            '==================================================
                            '       GENERAR DETALLE DE LA OT
                            '==================================================
                            CrearDetalle(NoOT.Text)
                        Else
                            ' Runs the INSERT plus SCOPE_IDENTITY, giving the new lot's NoOT. That
                            ' number is both the barcode content and the key of the row the images
                            ' are saved into.
                            Dim ULTIDOT As Integer = cmd.ExecuteScalar()
                            ' ==================================================
                            '   GENERAR LOS CODIGOS DE BARRAS DE LA OT
                            ' ==================================================
                            GuardaCBImagen(ULTIDOT, ULTIDOT, "OT", "CBNoOT")
                            GuardaCBImagen(Trim(NoParte.Text), ULTIDOT, "OT", "CBNoParte")
                            GuardaCBImagen(DatoLote, ULTIDOT, "OT", "CBCant")

                            '==================================================
                            '       GENERAR DETALLE DE LA OT
                            '==================================================
                            CrearDetalle(ULTIDOT)

                        End If
                        ' Each lot gets a fresh SqlCommand, so parameters added for one lot do not
                        ' carry over to the next.
                        cmd = Nothing
                    Next
                    connection.Close()


                    ' ===============================================================================
                    '   ACTUALIZAR LAS TABLAS DE OC, OCDET PARA OBTENER EL % DE AVANCE DE CADA PO
                    ' ===============================================================================
                    Dim CantOTsGen As Integer = DCount("NoOT", "OT", "NoPO='" & NoPO.Text.Replace("'", "''") & "'")

                    ' The apostrophe doubling keeps a purchase-order number containing a quote
                    ' inside the SQL string literal. The OCDet line matching Partida records the
                    ' lot count and the lot-1 order number. OC.Lotes receives the count of all OT
                    ' rows now carrying this NoPO, which includes the new lot rows.
                    QryInsUpDel("UPDATE OCDet SET Estatus='PROGRAMADA', Iniciada='1', FechaEmision='" & Date.Today.ToString("yyyy-MM-dd") & "', Lote=" & CInt(Lotes.Text) & ", NoOT=" & CInt(NoOT.Text) & " where NoPO='" & NoPO.Text.Replace("'", "''") & "' AND Linea=" & CInt(Partida.Text) & "")
                    QryInsUpDel("UPDATE OC SET Estatus='PROGRAMADA', Lotes=" & CantOTsGen & " where NoPO='" & NoPO.Text.Replace("'", "''") & "'")


                    ' Clearing save sends the next Grabar click to the edit branch and lets
                    ' BtnNuevo start another order.
                    save = False

                    ' Reloads the order search combo so that the new order numbers appear, each
                    ' shown as "NoOT-Cliente".
                    TwoColCombo(CboBusOT, "OT", "NoOT", "CONCAT(NoOT, '-',Cliente) AS DisplayText")
                    MsgBox("Atención! Orden de Trabajo registrada con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                    BtnImprimir.Enabled = True
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            
    
            Else

                ' Edit branch: updates one existing row keyed by NoOT. It writes the displayed
                ' Cantidad and NoLote as they stand and leaves Planta, Partida and Lotes
                ' unchanged, so no lots are re-split.
                Dim SqlQryReg = ("UPDATE OT SET Capturo=@Capturo, FechaEmision=@FechaEmision, Master=@Master, NoParte=@NoParte, NoWO=@NoWO, NoPO=@NoPO, Estatus=@Estatus, EstatusPorcent=@EstatusPorcent, Cliente=@Cliente, FechaReq=@FechaReq, Cantidad=@Cantidad,
                                      Dibujo=@Dibujo, Revision=@Revision, Notas=@Notas, NoLote=@NoLote, Material=@Material, Medidas=@Medidas, UDM=@UDM, Rendimiento=@Rendimiento, CantProd=@CantProd, CantFinal=@CantFinal, Scrap=@Scrap, Retrabajo=@Retrabajo, Disponible=@Disponible, Embarcado=@Embarcado,
                                      FechaEntrega=@FechaEntrega, HorasTrabajadas=@HorasTrabajadas, TiempoMuerto=@TiempoMuerto, NotasFinales=@NotasFinales, ValidacionQC=@ValidacionQC, Descripcion=@Descripcion WHERE NoOT=@NoOT")


                Try
                    Dim connection As New SqlConnection(cstring)
                    Dim cmd As New SqlCommand(SqlQryReg, connection)

                    connection.Open()

                    cmd.Parameters.AddWithValue("@NoOT", NoOT.Text)
                    cmd.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
                    cmd.Parameters.AddWithValue("@FechaEmision", FechaEm.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@Master", Master.Text)
                    cmd.Parameters.AddWithValue("@NoParte", NoParte.Text)
                    cmd.Parameters.AddWithValue("@NoWO", NoWO.Text)
                    cmd.Parameters.AddWithValue("@NoPO", NoPO.Text)
                    cmd.Parameters.AddWithValue("@Estatus", Estatus.Text)
                    cmd.Parameters.AddWithValue("@EstatusPorcent", EstatusPorcent.Text)
                    cmd.Parameters.AddWithValue("@Cliente", Cliente.Text)
                    cmd.Parameters.AddWithValue("@FechaReq", FechaReq.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@Cantidad", Cantidad.Text)
                    cmd.Parameters.AddWithValue("@Dibujo", Dibujo.Text)
                    cmd.Parameters.AddWithValue("@Revision", Revision.Text)
                    cmd.Parameters.AddWithValue("@Notas", Comentarios.Text)
                    cmd.Parameters.AddWithValue("@Lotes", Lotes.Text)
                    cmd.Parameters.AddWithValue("@NoLote", NoLote.Text)
                    cmd.Parameters.AddWithValue("@Material", Material.Text)
                    cmd.Parameters.AddWithValue("@Medidas", Medidas.Text)
                    cmd.Parameters.AddWithValue("@UDM", UDM.Text)
                    cmd.Parameters.AddWithValue("@Rendimiento", Rendimiento.Text)
                    cmd.Parameters.AddWithValue("@CantProd", CantProd.Text)
                    cmd.Parameters.AddWithValue("@CantFinal", CantFinal.Text)
                    cmd.Parameters.AddWithValue("@Scrap", Scrap.Text)
                    cmd.Parameters.AddWithValue("@Retrabajo", CantRetrabajo.Text)
                    cmd.Parameters.AddWithValue("@Disponible", Disponible.Text)
                    cmd.Parameters.AddWithValue("@Embarcado", Embarcado.Text)
                    ' An empty finish date is stored as NULL. Otherwise CDate parses the text
                    ' using the current culture's date format, and text it cannot parse raises an
                    ' exception that the Catch below reports.
                    If String.IsNullOrEmpty(FecTermino.Text) Or FecTermino.Text = Nothing Then
                            cmd.Parameters.AddWithValue("@FechaEntrega", DBNull.Value)
                        Else
                            cmd.Parameters.AddWithValue("@FechaEntrega", CDate(FecTermino.Text))
                        End If

                        cmd.Parameters.AddWithValue("@HorasTrabajadas", HorasTrabajadas.Text)
                        cmd.Parameters.AddWithValue("@TiempoMuerto", TiempoMuerto.Text)
                        cmd.Parameters.AddWithValue("@NotasFinales", NotasFinales.Text)
                        cmd.Parameters.AddWithValue("@ValidacionQC", ValidacionQC.Text)
                        cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

                        ' Only this row is written; unlike the new-order branch, no barcodes,
                        ' OTDet rows or OC/OCDet updates are regenerated.
                        cmd.ExecuteNonQuery()
                        cmd = Nothing
                        connection.Close()
                        save = False

                        BtnImprimir.Enabled = True
                        TwoColCombo(CboBusOT, "OT", "NoOT", "CONCAT(NoOT, '-',Cliente) AS DisplayText")
                        MsgBox("Atención! Orde de Trabajo actualizada con éxito.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
        
    
            End If
            Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
            End If

    End Sub

    ''' <summary>
    ''' Rebuilds the operation rows of one order. It first deletes every existing OTDet row for
    ''' NoOT, so calling it again replaces the rows rather than duplicating them. The part's
    ''' operation sequence is read using the form's NoParte, and NoPO and Partida are also taken
    ''' from the form, so every lot of one save gets the same operations.
    ''' </summary>
    Public Sub CrearDetalle(NoOT As Integer)
        Dim dsDet As DataSet

        Dim SqlCapDetalle = "INSERT INTO OTDet (NoOT, Sec, Operacion, Especificacion, Maquina, StdXHora, NoPO, Partida) VALUES (@NoOT, @Sec, @Operacion, @Especificacion, @Maquina, @StdXHora, @NoPO, @Partida)"

        QryInsUpDel("DELETE FROM OTDet where NoOT=" & NoOT & "")

        ' Coge las operaciones que debe tener la parte
        dsDet = QryConsulta("SELECT * FROM SecuenciaOpDet WHERE NoParte='" & NoParte.Text.Replace("'", "''") & "' ORDER BY Secuencia ASC")

        ' Each operation row opens its own connection. An insert that fails shows its error and
        ' the loop moves on to the next row. CargarDGV runs after every insert, so the grid is
        ' reloaded once per operation.
        For x As Integer = 0 To dsDet.Tables(0).Rows.Count - 1
            Try
                Dim connection As New SqlConnection(cstring)
                Dim cmd As New SqlCommand(SqlCapDetalle, connection)

                connection.Open()

                cmd.Parameters.AddWithValue("@NoOT", NoOT)
                cmd.Parameters.AddWithValue("@Sec", dsDet.Tables(0).Rows(x)("Secuencia"))
                cmd.Parameters.AddWithValue("@Operacion", dsDet.Tables(0).Rows(x)("Operacion"))
                cmd.Parameters.AddWithValue("@Especificacion", dsDet.Tables(0).Rows(x)("Especificaciones"))
                cmd.Parameters.AddWithValue("@Maquina", dsDet.Tables(0).Rows(x)("Maquina"))
                cmd.Parameters.AddWithValue("@StdXHora", dsDet.Tables(0).Rows(x)("STD"))
                cmd.Parameters.AddWithValue("@NoPO", NoPO.Text)
                cmd.Parameters.AddWithValue("@Partida", CInt(Partida.Text))

                cmd.ExecuteNonQuery()
                connection.Close()
                CargarDGV()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next
        ' ==================================================
        '   GENERAR EL CODIGO DE BARRAS DE CADA OPERACION
        ' ==================================================
        Dim DSCBOP As DataSet
        Dim ContenCodigo As String
        Dim ID, IDOT As Integer

        ' Coge el Id de cada operacion para generar su codigo de barra
        DSCBOP = QryConsulta("SELECT Id, NoOt, Sec, Operacion FROM OTDet WHERE NoOT='" & NoOT & "' ORDER BY Sec ASC")

        ' The rows are read back in sequence order, because the earlier inserts do not return
        ' their Ids, which are needed as keys for the images. Each barcode encodes the trimmed
        ' Operacion text and is saved through the Id and order number. A failure on one row shows
        ' its error and does not stop the remaining rows.
        For x As Integer = 0 To DSCBOP.Tables(0).Rows.Count - 1
            Try
                ContenCodigo = Trim(DSCBOP.Tables(0).Rows(x)("Operacion"))
                ID = DSCBOP.Tables(0).Rows(x)("Id")
                IDOT = DSCBOP.Tables(0).Rows(x)("NoOT")
                GuardaCBImagenDOSCAMPOS(ContenCodigo, ID, IDOT, "OTDet", "CBOPeracion")

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Encodes CodigoContent as a Code 128 barcode, 500 by 150 pixels, with black bars on a
    ''' transparent background, and stores it as PNG bytes in CampoImagen of Tabla. The update
    ''' matches rows on NoOT = IdReg. Tabla and CampoImagen are inserted into the SQL text itself,
    ''' so callers pass fixed table and column names. Errors are shown and not rethrown, so a failed
    ''' barcode does not stop the calling save.
    ''' </summary>
    Public Sub GuardaCBImagen(CodigoContent As String, IdReg As Integer, Tabla As String, CampoImagen As String)
        Try
            ' Generar el código de barras
            Dim Cod As New Barcode

            Dim CodBarrasImg As Image = Cod.Encode(BarcodeLib.TYPE.CODE128, CodigoContent, Color.Black, Color.Transparent, 500, 150)

            ' Convertir la imagen en un array de bytes
            Using ms As New MemoryStream()
                CodBarrasImg.Save(ms, ImageFormat.Png)
                Dim imageBytes As Byte() = ms.ToArray()

                ' Guardar la imagen en la base de datos
                Using connection As New SqlConnection(cstring)
                    Dim sqlUpdate As String = $"UPDATE {Tabla} SET {CampoImagen} = @image WHERE NoOT = @IdReg"
                    Using sqlCommand As New SqlCommand(sqlUpdate, connection)
                        ' The PNG bytes are sent as the SQL Server image type, and the order
                        ' number is bound as an int.
                        sqlCommand.Parameters.Add("@image", SqlDbType.Image).Value = imageBytes
                        sqlCommand.Parameters.Add("@IdReg", SqlDbType.Int).Value = IdReg
                        connection.Open()
                        sqlCommand.ExecuteNonQuery()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Error al guardar código de barras: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


End Class
