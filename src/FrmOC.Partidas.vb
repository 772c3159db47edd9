Imports System.Data.SqlClient
Imports RENVAREN.GlobalVariables


Partial Public Class FrmOC
    Inherits System.Windows.Forms.Form

    Public Sub TotalizaPzasOrd()
        Dim TotalPzas As Double = 0

        For Each row As DataGridViewRow In DGV.Rows
            TotalPzas += Val(row.Cells("Cantidad").Value)
        Next

        PiezasOrd.Text = TotalPzas

    End Sub

    Private Sub Gastos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Gastos.KeyPress

        NumConFrac(sender, e)

    End Sub

    Private Sub Gastos_Validated(sender As Object, e As EventArgs) Handles Gastos.Validated
        ' An empty Gastos skips the recalculation when the field is left, but pressing Enter in
        ' the KeyDown handler below calls CalcularIVA even when the field is empty.
        If Gastos.Text = "" Then Exit Sub
        CalcularIVA()

    End Sub

    Private Sub Gastos_KeyDown(sender As Object, e As KeyEventArgs) Handles Gastos.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            CalcularIVA()
        End If
    End Sub

    ''' <summary>
    ''' The part number loads both on Validated and on Enter. Pressing Enter and then leaving the
    ''' field therefore runs CargarNP twice, and each run rewrites the same detail fields from the
    ''' same lookups.
    ''' </summary>
    Private Sub NoParte_Validated(sender As Object, e As EventArgs) Handles NoParte.Validated
        CargarNP()
    End Sub

    Private Sub NoParte_KeyDown(sender As Object, e As KeyEventArgs) Handles NoParte.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            CargarNP()
        End If
    End Sub

    ''' <summary>
    ''' Fills the detail line from the Productos row whose NoParte matches the typed part number. An
    ''' empty part number leaves every field as it was.
    ''' </summary>
    Public Sub CargarNP()

        If Not (NoParte.Text = Nothing Or
            IsDBNull(NoParte.Text) Or
            NoParte.Text = "") Then

            ' Single quotes are doubled so a part number such as O'RING stays inside the SQL
            ' literal.
            Dim CritNP As String = "NoParte='" & NoParte.Text.Replace("'", "''") & "'"

            If EditRegOC = False Then
                Linea.Text = DMaxCriterio("Linea", "OCDet", "NoRegPO=" & NoReg.Text) + 1
            End If
            Descripcion.Text = DLookup("Descripcion", "Productos", CritNP)
            ' Only a new line defaults its quantity to 1. An edited line keeps the quantity loaded
            ' from the grid.
            If EditRegOC = False Then
                Cantidad.Text = 1
            End If
            ' Precio holds formatted currency text. The multiplication below relies on VB
            ' converting that text back to a number, so "$12.50" times "1" shows "$12.50".
            Precio.Text = FormatCurrency(DLookup("Costo", "Productos", CritNP), 2)
            UDM.Text = DLookup("UDM", "Productos", CritNP)
            Revision.Text = DLookup("Revision", "Productos", CritNP)
            TotalProd.Text = FormatCurrency(Precio.Text * Cantidad.Text, 2)
            ' Focus moves to Cantidad with its text selected, so typing replaces the default
            ' quantity.
            Cantidad.Focus()
            Cantidad.SelectAll()
        End If
    End Sub

    Private Sub Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cantidad.KeyPress

        NumConFrac(sender, e)

    End Sub
    ''' <summary>
    ''' Leaving Cantidad recalculates only once a price is loaded, because the total multiplies by
    ''' Precio.
    ''' </summary>
    Private Sub Cantidad_Validated(sender As Object, e As EventArgs) Handles Cantidad.Validated
        If Precio.Text = "" Then Exit Sub
        CalcularTotalProd()
    End Sub
    Private Sub Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Cantidad.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            CalcularTotalProd()
        End If
    End Sub
    ''' <summary>
    ''' An empty quantity is first set to 0, so the total shows zero currency instead of the
    ''' conversion of empty text throwing.
    ''' </summary>
    Public Sub CalcularTotalProd()

        If Cantidad.Text = Nothing Or
            IsDBNull(Cantidad.Text) Or
            Cantidad.Text = "" Then
            Cantidad.Text = 0
        End If

        TotalProd.Text = FormatCurrency(Precio.Text * Cantidad.Text, 2)

    End Sub

    ''' <summary>
    ''' Saves the loaded detail line to OCDet. A new line is inserted and a line loaded by
    ''' double-click is updated, then the grid, totals and any linked OT are refreshed.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' The first empty required control stops the save, and its Tag supplies the field name in
        ' the message.
        For Each campo As Control In {NoParte, Descripcion, UDM, Revision, Cantidad, Precio, TotalProd}
            If campo.Text = Nothing Or IsDBNull(campo.Text) Or campo.Text = "" Then
                MsgBox("Atención! El campo " & campo.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Exit Sub
            End If
        Next

        Dim sql As String
        sql = ""

        If EditRegOC = False Then
            sql = "INSERT INTO OCDet (NoRegPO, NoPO, FechaReq, Linea, NoParte, Descripcion, UDM, NoRev, Cantidad, Precio, Total, Balance) 
                  VALUES (@NoRegPO, @NoPO, @FechaReq, @Linea, @NoParte, @Descripcion, @UDM, @NoRev, @Cantidad, @Precio, @Total, @Balance)"
        ElseIf EditRegOC = True Then
            ' Linea is only in the WHERE clause, so editing never renumbers a line. The row is
            ' matched by Linea plus NoRegPO.
            sql = "UPDATE OCDet SET NoRegPo=@NoRegPO, NoPO=@NoPO, FechaReq=@FechaReq, NoParte=@NoParte, Descripcion=@Descripcion, UDM=@UDM, NoRev=@NoRev, Cantidad=@Cantidad, Precio=@Precio, Total=@Total, Balance=@Balance WHERE Linea=@Linea AND NoRegPO=@NoRegPO"
        End If

        Dim cn As SqlConnection = Nothing
        Dim cmd As SqlCommand

        Try
            cn = New SqlConnection(cstring)
            cmd = New SqlCommand(sql, cn)
            cn.Open()

            cmd.Parameters.AddWithValue("@NoRegPO", NoReg.Text)
            cmd.Parameters.AddWithValue("@NoPO", NoPO.Text)
            cmd.Parameters.AddWithValue("@FechaReq", FechaReq.Value)
            cmd.Parameters.AddWithValue("@Linea", Linea.Text)
            cmd.Parameters.AddWithValue("@NoParte", NoParte.Text)
            cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
            cmd.Parameters.AddWithValue("@UDM", UDM.Text)
            cmd.Parameters.AddWithValue("@NoRev", Revision.Text)
            cmd.Parameters.AddWithValue("@Cantidad", Cantidad.Text)
            ' Precio and TotalProd hold currency-formatted text, which CDbl turns back into
            ' numbers for the parameters.
            cmd.Parameters.AddWithValue("@Precio", CDbl(Precio.Text))
            cmd.Parameters.AddWithValue("@Total", CDbl(TotalProd.Text))
            ' Balance is set to the quantity on both insert and update, so editing a line resets
            ' its balance to the new quantity.
            cmd.Parameters.AddWithValue("@Balance", Cantidad.Text)
            cmd.ExecuteNonQuery()
            cn.Close()

            ' VarNoOT is nonzero only after a grid line with an OT was double-clicked. That OT
            ' then gets the new quantity and required date. CInt rounds a fractional quantity, so
            ' 2.5 becomes 2.
            If VarNoOT > 0 Then
                Dim sqlt As String = "UPDATE OT SET Cantidad = " & CInt(Cantidad.Text) & ", FechaReq='" & FechaReq.Value.ToString("yyyy-MM-dd") & "' WHERE NoOT = " & VarNoOT
                QryInsUpDel(sqlt)
            End If

            ' EditRegOC and VarNoOT are cleared before the fields are emptied, so the next
            ' addition is an insert and leaves the OT table alone. PerformClick runs BtnSum's
            ' Click handler.
            CargarDGV()
            EditRegOC = False
            VarNoOT = 0
            BtnSum.PerformClick()
            TotalizaPzasOrd()
            LimpiarDet()
            MsgBox("Atención! Partida agregada exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")

        Catch ex As Exception : MsgBox(ex.ToString)
        Finally
            ' The connection is closed here on every path, including when a command throws.
            If cn IsNot Nothing Then cn.Close()
        End Try

    End Sub
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        ' Deleting needs a loaded line, because the DELETE matches on Linea plus NoRegPO.
        If Linea.Text = Nothing Or IsDBNull(Linea.Text) Or Linea.Text = "" Then
            MsgBox("Atención! Cargue una partida para eliminar.", MsgBoxStyle.Information, "Mensaje del Sistema")
            Exit Sub
        End If

        Dim sql As String
        sql = "DELETE FROM OCDet WHERE NoRegPO=@NoRegPO AND Linea=@Linea"

        Dim cn As SqlConnection = Nothing
        Dim cmd As SqlCommand

        Try
            cn = New SqlConnection(cstring)
            cmd = New SqlCommand(sql, cn)
            cn.Open()

            cmd.Parameters.AddWithValue("@NoRegPO", NoReg.Text)
            cmd.Parameters.AddWithValue("@Linea", Linea.Text)

            cmd.ExecuteNonQuery()
            cn.Close()
            MsgBox("Atención! Partida eliminada exitosamente.", MsgBoxStyle.Information, "Mensaje del Sistema")

            CargarDGV()
            ReEnumeraLineas()
            CargarDGV()
            LimpiarDet()
            BtnSum.PerformClick()
            TotalizaPzasOrd()
            EditRegOC = False

        Catch ex As Exception : MsgBox(ex.ToString)
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Gives each OCDet row of this order a Linea equal to its position in the grid, counting from
    ''' 1, and matches rows by their Id cell. The grid's row order therefore decides the numbering.
    ''' </summary>
    Public Sub ReEnumeraLineas()

        Dim ContLineas As Integer = 0
        Dim NoDeRegistro As String = NoReg.Text
        Dim Id As String = ""

        For Each row As DataGridViewRow In DGV.Rows
            ContLineas = ContLineas + 1
            Id = row.Cells("Id").Value
            ActualizaLineadetalle(ContLineas, NoDeRegistro, Id)
        Next

    End Sub

    ''' <summary>
    ''' The NoReg parameter hides the form's NoReg text box inside this method. A failure shows only
    ''' its message, and the caller's loop goes on to the next row.
    ''' </summary>
    Public Sub ActualizaLineadetalle(NoLin As Integer, NoReg As String, Id As String)
        Try

            Using cn As New SqlConnection(cstring)

                Dim sql As String = "UPDATE OCDet SET " & "Linea = @Linea WHERE NoRegPO = @NoRegPO And Id = @Id"

                Dim comm As New SqlCommand(sql, cn)

                cn.Open()
                comm.Parameters.AddWithValue("@Linea", NoLin)
                comm.Parameters.AddWithValue("@NoRegPO", NoReg)
                comm.Parameters.AddWithValue("@Id", Id)
                comm.ExecuteNonQuery()
                cn.Close()
            End Using

        Catch ex As Exception : MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub LimpiarDet()

        ' Linea is cleared as well, so btnDel refuses until another line is loaded and CargarNP
        ' computes a fresh line number.
        For Each campo As Control In {Linea, NoParte, Descripcion, UDM, Revision, Cantidad, Precio, TotalProd}
            campo.Text = ""
        Next

    End Sub

    Private Sub DGV_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV.CellFormatting

    End Sub
    ''' <summary>
    ''' Loads a grid line into the detail fields for editing. Price and total are re-read from OCDet
    ''' by NoRegPO and Linea instead of from the grid. EditRegOC becomes True only after every field
    ''' has loaded, so a failure leaves btnAdd in its previous mode.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick

        Try
            Linea.Text = DGV.CurrentRow.Cells("Linea").Value
            NoParte.Text = DGV.CurrentRow.Cells("NoParte").Value
            Descripcion.Text = DGV.CurrentRow.Cells("Descripcion").Value
            UDM.Text = DGV.CurrentRow.Cells("UDM").Value
            Revision.Text = DGV.CurrentRow.Cells("NoRev").Value

            Cantidad.Text = DGV.CurrentRow.Cells("Cantidad").Value
            Precio.Text = FormatCurrency(CDbl(DLookup("Precio", "OCDet", "NoRegPO=" & NoReg.Text & " AND Linea=" & DGV.CurrentRow.Cells("Linea").Value)), 2)
            TotalProd.Text = FormatCurrency(CDbl(DLookup("Total", "OCDet", "NoRegPO=" & NoReg.Text & " AND Linea=" & DGV.CurrentRow.Cells("Linea").Value)), 2)

            FechaReq.Value = DGV.CurrentRow.Cells("FechaReq").Value
            ' VarNoOT keeps the line's OT number so btnAdd knows whether to update that OT's
            ' quantity and date.
            VarNoOT = DGV.CurrentRow.Cells("NoOT").Value '*** Solo se usa para saber cuando actializar el el campo cantidad de la OT.
            EditRegOC = True

        Catch ex As Exception : MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Assigns an internal PO number: the DMax result over Consecutivo plus one, padded to five
    ''' digits after "INT-". For example 42 gives "INT-00042", and 123456 gives "INT-123456"
    ''' unpadded.
    ''' </summary>
    Private Sub BtnPOInt_Click(sender As Object, e As EventArgs) Handles BtnPOInt.Click

        Dim NvoNoPO As String = DMax("Consecutivo", "consecutivoPO") + 1

        If Len(NvoNoPO) = 1 Then
            NoPO.Text = "INT-0000" & NvoNoPO
        ElseIf Len(NvoNoPO) = 2 Then
            NoPO.Text = "INT-000" & NvoNoPO
        ElseIf Len(NvoNoPO) = 3 Then
            NoPO.Text = "INT-00" & NvoNoPO
        ElseIf Len(NvoNoPO) = 4 Then
            NoPO.Text = "INT-0" & NvoNoPO
        ElseIf Len(NvoNoPO) >= 5 Then
            NoPO.Text = "INT-" & NvoNoPO
        End If

        ' NoPO is disabled, so NoPO_Validated skips its duplicate check for this generated number.
        NoPO.Enabled = False

        Dim sql As String
        ' The consecutive is recorded in consecutivoPO with this form's NoReg and the current user
        ' before OC is flagged INT=1 with the new number.
        sql = "INSERT INTO consecutivoPO (Categoria, Consecutivo, ConsecutivoSerie, IdRegistro, Usuario) VALUES ('PO', " & CInt(NvoNoPO) & ", '" & NoPO.Text & "', " & NoReg.Text & ", '" & varUsuarioAcceso & "' )"
        QryInsUpDel(sql)

        sql = "UPDATE OC SET INT=1, NoPO='" & NoPO.Text & "' WHERE NoReg=" & NoReg.Text
        QryInsUpDel(sql)

        POInt.Checked = True
        BtnPOInt.Enabled = False

    End Sub

    ''' <summary>
    ''' Returns True when any OC row has the trimmed number. The value is bound as NVarChar(50)
    ''' instead of being concatenated into the SQL.
    ''' </summary>
    Private Function ExisteNoPO(valorPO As String) As Boolean
        Using cn As New SqlConnection(cstring)
            Using cmd As New SqlCommand("SELECT 1 FROM dbo.OC WHERE NoPO = @NoPO", cn)
                cmd.Parameters.Add("@NoPO", SqlDbType.NVarChar, 50).Value = valorPO?.Trim()
                cn.Open()
                Return cmd.ExecuteScalar() IsNot Nothing
            End Using
        End Using
    End Function

    Private Sub NoPO_Validated(sender As Object, e As EventArgs) Handles NoPO.Validated
        ' A disabled NoPO is skipped, which covers internal numbers from BtnPOInt and the lock set
        ' by F6.
        If Not NoPO.Enabled Then Exit Sub
        If Not (NoPO.Text = Nothing Or
            IsDBNull(NoPO.Text) Or
            NoPO.Text = "") Then

            ' On a duplicate the text is selected and focus returns to NoPO, and NoWO is not
            ' updated. A unique number is copied into NoWO.
            If ExisteNoPO(NoPO.Text) Then
                MessageBox.Show("Atención! Este No. de OC ya existe. No pude haber duplicados.", "Mensaje del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                NoPO.SelectAll()
                NoPO.Focus()
                Exit Sub
            End If

            NoWO.Text = NoPO.Text
        End If
    End Sub

    ''' <summary>
    ''' Changing the number is offered only for an internal PO that already has one. Otherwise the
    ''' click does nothing.
    ''' </summary>
    Private Sub BtnPOCamb_Click(sender As Object, e As EventArgs) Handles BtnPOCamb.Click
        If POInt.Checked = True Then
            If Not (NoPO.Text = Nothing Or
                IsDBNull(NoPO.Text) Or
                NoPO.Text = "") Then
                ' Show followed by Hide loads the default FrmAsigNoPO instance, so its fields can
                ' be reset and filled before ShowDialog opens it modally.
                FrmAsigNoPO.Show()
                FrmAsigNoPO.Hide()

                FrmAsigNoPO.NoPO.Text = ""
                FrmAsigNoPO.NuevoNoPO.Text = ""

                FrmAsigNoPO.NoPO.Text = NoPO.Text
                FrmAsigNoPO.ShowDialog()
            End If

        Else
            If POInt.Checked = False Then

            End If
        End If


    End Sub

    ''' <summary>
    ''' The order key is the combo text before the first asterisk, so "125*ABC" loads 125. Text
    ''' without an asterisk is passed whole.
    ''' </summary>
    Private Sub CboBusOC_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboBusOC.SelectionChangeCommitted

        Dim VarNumReg As String
        VarNumReg = CboBusOC.Text.Split("*")(0)
        CargaForm(VarNumReg)

    End Sub

    Private Sub CboBusOC_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBusOC.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            Dim VarNumReg As String
            VarNumReg = CboBusOC.Text.Split("*")(0)
            CargaForm(VarNumReg)

        End If

    End Sub

    ''' <summary>
    ''' F6 unlocks the loaded OC for changes. This is allowed only in four statuses, and after a
    ''' password check on first use.
    ''' </summary>
    Private Sub FrmOC_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        Me.KeyDown

        Dim intResp As Integer

        Select Case e.KeyCode
            Case Keys.F6

                If Estatus.Text = "EN PROCESO" Or
                    Estatus.Text = "EN ESPERA" Or
                    Estatus.Text = "PROGRAMADA" Or
                    Estatus.Text = "TERMINADA MAQ." Then

                    ' TERMINADA MAQ. is refused when the PO has exactly one detail line. With two
                    ' or more lines it continues like the other allowed statuses.
                    If Estatus.Text = "TERMINADA MAQ." Then
                        Dim VarNumDet As Integer
                        VarNumDet = DCount("Id", "OCDet", "NoRegPO=" & CInt(NoReg.Text) & "")
                        If VarNumDet = 1 Then

                            intResp = MessageBox.Show("Atención!, el estatus de la PO no permite hacer ajustes con F6.", "Mensaje del Sostema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If

                    ' An unsaved order that is in progress blocks F6 until it is saved or
                    ' cancelled.
                    If save = True Then
                        MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    If PassReg = False Then '*** Para validar 1 vez que se use la contraseña, no hacerlo de nuevo cada que use F6
                        VarOpcion = "Operación en OC"
                        frmAcceso.ShowDialog()
                    Else
                        ' After one successful password entry, PassReg makes later F6 presses skip
                        ' the access dialog.
                        VarClaveOK = True
                    End If

                    If VarClaveOK Then

                        PassReg = True
                        EditRegOC = False

                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        btnImprimir.Enabled = True

                        ' BloquearOC(False) unlocks the form, and the listed fields are then
                        ' disabled again so they stay read-only during F6 edits.
                        BloquearOC(False)
                        Responsable.Enabled = False
                        Planta.Enabled = False
                        Descripcion.Enabled = False
                        NoWO.Enabled = False

                        ' NoPO stays disabled in both cases. BtnPOInt is enabled only when the PO
                        ' is not already internal, so a second internal number cannot be assigned.
                        If POInt.Checked = True Then
                            BtnPOInt.Enabled = False
                            NoPO.Enabled = False
                            BtnPOCamb.Enabled = True
                        Else
                            BtnPOInt.Enabled = True
                            NoPO.Enabled = False
                            BtnPOCamb.Enabled = True
                        End If

                    Else
                        MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
                    End If

                Else
                    intResp = MessageBox.Show("Atención!, el estatus de la PO no permite hacer ajustes con F6.", "Mensaje del Sostema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

        End Select

    End Sub

End Class
