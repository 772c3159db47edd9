' Manages the header of an order form: creating, saving, deleting and printing a row in table OC,
' with its line items from OCDet shown in DGV. BtnNuevo inserts a bare OC row and stores the
' returned identity in NoReg. The save, line-item and delete queries all key on NoReg.Text, so
' nothing else works on an order until that step has run. Shared flags coordinate the flow. save
' marks a created order that is not yet saved or deleted, and PassReg lets one successful access
' dialog cover later operations in the session. Client branch combos cascade into address text,
' and CalcularIVA derives SubTotal, IVA and Total from the grid rows.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Partial Public Class FrmOC
    Inherits Form

    ''' <summary>
    ''' Enables or disables, as a group, the controls used to edit an order; passing True locks
    ''' them. The array is typed Object and each element is cast to Control in the loop, so only
    ''' controls may be listed here. Controls left out, such as NoReg, Estatus and Capturo, keep
    ''' whatever state they already have.
    ''' </summary>
    Public Sub BloquearOC(Bloquear As Boolean)
        Dim ctlArray() As Object = {NoPO, NoWO, Responsable, btnCatResponsable, DescripcionP, Planta, PDF, btnPathPDF, BtnPOInt, FechaOC, FechaEnt, NombreC, SucursalCte, DatosCliente, MetodoEnvio, SucursalCteEnvio, DatosClienteEnvio, Condiciones, PiezasOrd, Moneda, PrcIva, BtnSum, Gastos, btnAdd, btnDel, DGV, ReqCompra}
        Dim item As Control
        For Each item In ctlArray
            item.Enabled = Not Bloquear

        Next item
    End Sub
    ''' <summary>
    ''' Starts a new order. It is refused while save is True, which means an order created earlier
    ''' is still waiting to be saved or deleted.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        If save = True Then
            MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", vbInformation)
            Exit Sub
        End If
        ' The access dialog is shown only until one success in the session. VarClaveOK is read
        ' right after the dialog closes, so the dialog is what sets it. Once PassReg is True, the
        ' dialog is skipped and VarClaveOK is forced True.
        If PassReg = False Then
            VarOpcion = "Operación en OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True 'para que el sistema sepa que ya dio clave para salvar la session         
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        ' Clearing the data source and then the columns and rows leaves the grid empty. A previous
        ' order's lines and layout do not linger while the new order has no items.
        EditRegOC = False
        LimpiarCampos(Me)
        DGV.DataSource = Nothing
        DGV.Columns.Clear()
        DGV.Rows.Clear()
        BloquearOC(False)
        FechaOC.Value = Date.Today
        Estatus.Text = "EN ESPERA"
        Capturo.Text = varUsuarioAcceso
        Responsable.Text = varUsuarioAcceso
        Planta.Text = "MATRIZ"
        DescripcionP.Text = "FABRICACION DE PIEZAS."
        NoWO.Text = "NA"
        MetodoEnvio.Text = "GARVETOR - CARGO A CLIENTE - SUB."
        ' BloquearOC(False) just enabled Responsable, Planta and NoWO. Disabling them again keeps
        ' the defaults above fixed on a new order.
        Responsable.Enabled = False
        Planta.Enabled = False
        Descripcion.Enabled = False
        NoWO.Enabled = False
        Dim StrSQL As String
        ' The batch inserts a row holding only Capturo, then returns SCOPE_IDENTITY(), the
        ' identity generated by that insert in this scope. The INSERT yields no result set, so
        ' ExecuteScalar reads the SELECT's value. The other columns stay at their table defaults
        ' until BtnGrabar updates the row.
        StrSQL = "INSERT INTO OC (Capturo) VALUES(@Capturo) SELECT SCOPE_IDENTITY()"
        Try
            Dim MyConnection As SqlConnection = New SqlConnection(cstring)
            Dim MyCommand As SqlCommand
            MyCommand = New SqlCommand(StrSQL, MyConnection)
            MyConnection.Open()
            MyCommand.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            ' The new key lands in NoReg as text; later queries concatenate or bind it as the
            ' record number.
            NoReg.Text = MyCommand.ExecuteScalar
            MyConnection.Close()
            MyCommand = Nothing
            ' Printing stays off until the first successful save. Delete is enabled so the freshly
            ' inserted row can be discarded. save=True blocks another BtnNuevo until one of those
            ' happens.
            BtnGrabar.Enabled = True
            btnImprimir.Enabled = False
            BtnEliminar.Enabled = True
            save = True
        Catch ex As System.Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded order. The key is passed to the report form through the shared variables
    ''' varTipoReporte and NoRegOC, set before the modal dialog opens.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If (NoReg.Text Is Nothing) Or IsDBNull(NoReg.Text) Or NoReg.Text = "" Then
            MsgBox("Atención! No existe una Orden de Compra cargada, Por favor carge una para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If
        varTipoReporte = "OC"
        NoRegOC = NoReg.Text
        Dim frmRU As New frmRepUniVMan
        frmRU.lblEncabezado.Text = "Reporte: Orden de Compra"
        frmRU.Text = "Reporte: Orden de Compra"
        frmRU.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks run in order: required fields, then at least one line item, then access, then the
    ''' material prompt. Any failing check exits before the database is touched.
    ''' </summary>
    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click
        ' Each listed control's Tag supplies the field name in the message, and focus moves to the
        ' first empty control in array order.
        Dim ctlArray() As Object = {NoPO, NoWO, Responsable, DescripcionP, Planta, NombreC, DatosCliente, MetodoEnvio, SucursalCte, SucursalCteEnvio, DatosClienteEnvio, Moneda, SubTotal, PrcIva, IVA, Gastos, Total}
        Dim item As Control
        For Each item In ctlArray
            If (item.Text Is Nothing) Or IsDBNull(item.Text) Or item.Text = "" Then
                MsgBox("Atención! El campo " & item.Tag & " es obligatorio.", vbInformation, "Mensaje del sistema")
                item.Focus()
                Exit Sub
            End If
        Next item
        'VALIDAR QUE EXISTAN PARTIDAS CAPTURADAS EN LA TABLA OCDet
        Dim ConConteoOCDet As Integer
        ' Counts OCDet rows whose NoRegPO equals this order's key; NoReg.Text is spliced in as a
        ' number. A count of zero blocks the save.
        ConConteoOCDet = DCount("Linea", "OCDet", "NoRegPO=" & NoReg.Text)
        If ConConteoOCDet = 0 Then
            MsgBox("Atención! Capture Partidas en esta Orden de Compra para poder guardar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Operación en OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If
        If VarClaveOK = True Then
            PassReg = True 'para que el sistema sepa que ya dio clave para salvar la session
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' The question is asked only while ReqCompra is unchecked; answering Yes checks it. A box
        ' that is already checked skips the prompt. OcCompra gets "***" either way.
        If ReqCompra.Checked = False Then
            Dim respuesta As DialogResult
            respuesta = MsgBox("Requiere compra de material para fabricar esta OC de Cliente?", vbYesNo, "Mensaje del Sistema")
            If respuesta = vbYes Then
                ReqCompra.Checked = True
                OcCompra.Text = "***"
            Else
                ReqCompra.Checked = False
                OcCompra.Text = "***"
            End If
        End If

        Dim StrSQL As String
        ' Overwrites every listed column of the row BtnNuevo created, matched by NoReg. FechaEnt
        ' is not taken from its date picker; it is derived from the line items.
        StrSQL = "UPDATE OC SET Int=@Int, Capturo=@Capturo, NoPO=@NoPO, NoWO=@NoWO, Responsable=@Responsable, DescripcionP=@DescripcionP, PDF=@PDF, Planta=@Planta, FechaCapt=@FechaCapt, FechaOC=@FechaOC, FechaEnt=@FechaEnt,
                                NombreC=@NombreC, SucursalCte=@SucursalCte, DatosCliente=@DatosCliente, MetodoEnvio=@MetodoEnvio, SucursalCteEnvio=@SucursalCteEnvio, DatosClienteEnvio=@DatosClienteEnvio, Condiciones=@Condiciones, 
                                PiezasOrd=@PiezasOrd, Moneda=@Moneda, SubTotal=@SubTotal, PrcIva=@PrcIva, IVA=@IVA, Gastos=@Gastos, Total=@Total, Lotes=@Lotes, ReqCompra=@ReqCompra WHERE NoReg=@NoReg"
        Try
            Dim MyConnection As SqlConnection = New SqlConnection(cstring)
            Dim MyCommand As SqlCommand
            MyCommand = New SqlCommand(StrSQL, MyConnection)
            MyConnection.Open()
            MyCommand.Parameters.AddWithValue("@NoReg", NoReg.Text)
            MyCommand.Parameters.AddWithValue("@Int", POInt.Checked)
            MyCommand.Parameters.AddWithValue("@Capturo", varUsuarioAcceso)
            MyCommand.Parameters.AddWithValue("@NoPO", NoPO.Text)
            MyCommand.Parameters.AddWithValue("@NoWO", NoWO.Text)
            MyCommand.Parameters.AddWithValue("@Responsable", Responsable.Text)
            MyCommand.Parameters.AddWithValue("@DescripcionP", DescripcionP.Text)
            MyCommand.Parameters.AddWithValue("@PDF", PDF.Text)
            MyCommand.Parameters.AddWithValue("@Planta", Planta.Text)
            MyCommand.Parameters.AddWithValue("@FechaCapt", FechaCapt.Value)
            MyCommand.Parameters.AddWithValue("@FechaOC", FechaOC.Value)
            ' FechaEnt is the latest FechaReq among this order's lines. Lines due on the 3rd and
            ' the 15th of a month give the 15th. If the lookup yields no date, CDate throws and
            ' the Catch shows the error with no update run.
            MyCommand.Parameters.AddWithValue("@FechaEnt", CDate(DLookup("MAX(FechaReq)", "OCDet", "NoRegPO=" & NoReg.Text)))
            MyCommand.Parameters.AddWithValue("@NombreC", NombreC.Text)
            MyCommand.Parameters.AddWithValue("@SucursalCte", SucursalCte.Text)
            MyCommand.Parameters.AddWithValue("@DatosCliente", DatosCliente.Text)
            MyCommand.Parameters.AddWithValue("@MetodoEnvio", MetodoEnvio.Text)
            MyCommand.Parameters.AddWithValue("@SucursalCteEnvio", SucursalCteEnvio.Text)
            MyCommand.Parameters.AddWithValue("@DatosClienteEnvio", DatosClienteEnvio.Text)
            MyCommand.Parameters.AddWithValue("@Condiciones", Condiciones.Text)
            ' PiezasOrd must parse as an integer. SubTotal, IVA, Gastos and Total hold currency
            ' text from CalcularIVA, which CDbl reads back. Any conversion failure lands in the
            ' Catch before ExecuteNonQuery, so the row is left unchanged.
            MyCommand.Parameters.AddWithValue("@PiezasOrd", CInt(PiezasOrd.Text))
            MyCommand.Parameters.AddWithValue("@Moneda", Moneda.Text)
            MyCommand.Parameters.AddWithValue("@SubTotal", CDbl(SubTotal.Text))
            MyCommand.Parameters.AddWithValue("@PrcIva", PrcIva.Text)
            MyCommand.Parameters.AddWithValue("@IVA", CDbl(IVA.Text))
            MyCommand.Parameters.AddWithValue("@Gastos", CDbl(Gastos.Text))
            MyCommand.Parameters.AddWithValue("@Total", CDbl(Total.Text))
            MyCommand.Parameters.AddWithValue("@Lotes", Lotes.Text)
            MyCommand.Parameters.AddWithValue("@ReqCompra", ReqCompra.Checked)
            MyCommand.ExecuteNonQuery()
            MyConnection.Close()
            ' Clearing save lets BtnNuevo start another order. CboBusOC is refilled from OC so the
            ' saved NoPO appears in the search list.
            save = False
            btnImprimir.Enabled = True
            TwoColCombo(CboBusOC, "OC", "NoPO", "CONCAT(NoPO, '*',NombreC) AS DisplayText")
            MsgBox("Atención! Registro guardado exitosamente.", vbInformation, "Mensaje del Sistema")
        Catch ex As System.Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads this order's lines into DGV through BindingSource1. The SELECT column order must match
    ''' the indexes FormatoFilas uses, Id at 0 through NoOT at 10. TotalizaOT reads the column named
    ''' Total.
    ''' </summary>
    Public Sub CargarDGV()
        Dim Query As String = "SELECT Id, Linea, NoParte, Descripcion, UDM, NoRev, Cantidad, Precio, Total, FechaReq, NoOT from OCDet WHERE NoRegPO=" & NoReg.Text & " order by Linea ASC"
        Dim MyConnectionD As New SqlConnection(cstring)
        Try
            MyConnectionD.Open()
            Dim MyCommandD As New SqlCommand
            MyCommandD.CommandText = Query
            MyCommandD.CommandType = CommandType.Text
            MyCommandD.Connection = MyConnectionD
            Dim MyDA As New SqlDataAdapter(MyCommandD)
            Dim MyList As New DataSet()
            MyDA.Fill(MyList)
            ' The grid is unbound before the binding source gets the new view, then rebound, so it
            ' rebuilds its columns from the fresh table.
            DGV.DataSource = Nothing
            BindingSource1.DataSource = MyList.Tables(0).DefaultView
            DGV.DataSource = BindingSource1
            FormatoFilas()
            MyConnectionD.Close()
            MyCommandD = Nothing
        Catch ex As System.Exception
            MsgBox(ex.ToString, vbInformation)
        End Try
    End Sub
    ''' <summary>
    ''' Formats columns strictly by position, so it throws if the grid has fewer than eleven
    ''' columns, as right after BtnNuevo clears them. Id and NoOT are hidden. Precio and Total use
    ''' the C2 currency format of the current culture.
    ''' </summary>
    Public Sub FormatoFilas()
        Dim ApDGV As DataGridView
        ApDGV = DGV
        ApDGV.Columns(0).HeaderText = "Id."
        ApDGV.Columns(0).Visible = False
        ApDGV.Columns(1).HeaderText = "Lin."
        ApDGV.Columns(1).Width = 35
        ApDGV.Columns(2).HeaderText = "No. Parte"
        ApDGV.Columns(2).Width = 165
        ApDGV.Columns(3).HeaderText = "Descripción"
        ApDGV.Columns(3).Width = 460
        ApDGV.Columns(4).HeaderText = "U. de M."
        ApDGV.Columns(4).Width = 75
        ApDGV.Columns(5).HeaderText = "Rev."
        ApDGV.Columns(5).Width = 50
        ApDGV.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ApDGV.Columns(6).HeaderText = "Cant."
        ApDGV.Columns(6).Width = 60
        ApDGV.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ApDGV.Columns(7).HeaderText = "Costo U."
        ApDGV.Columns(7).DefaultCellStyle.Format = "C2"
        ApDGV.Columns(7).Width = 100
        ApDGV.Columns(8).HeaderText = "Importe"
        ApDGV.Columns(8).DefaultCellStyle.Format = "C2"
        ApDGV.Columns(8).Width = 100
        ApDGV.Columns(9).HeaderText = "Fecha Req."
        ApDGV.Columns(9).Width = 85
        ApDGV.Columns(10).Visible = False
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        Dim ConCreaBita As String
        ' The log text is built before the checks from the fields as displayed, so it records the
        ' order exactly as it looked when deleted.
        ConCreaBita = "No. de Reg.: " & NoReg.Text & " No. OC: " & NoPO.Text & " Fecha eliminación: " & Date.Today.ToString("dd/MM/yyyy") & " Cliente: " & NombreC.Text
        If (NoReg.Text Is Nothing) Or IsDBNull(NoReg.Text) Or NoReg.Text = "" Then
            MsgBox("Atención! Cargue un registro para continuar.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        ' Only orders whose Estatus is exactly "EN ESPERA", the value BtnNuevo sets, may be
        ' deleted.
        If Estatus.Text <> "EN ESPERA" Then
            MsgBox("Atención! Esta Oden de Compra no puede ser eliminada.", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If PassReg = False Then
            VarOpcion = "Operación en OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        If VarClaveOK = True Then
            PassReg = True 'para que el sistema sepa que ya dio clave para salvar la session  
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", vbInformation, "Mensaje del Sistema")
            Exit Sub
        End If

        If MsgBox("Atención! Esta seguro de elimiar esta Orden de Compra?", vbYesNo, "Mensaje del Sistema") = vbYes Then

            Try
                Dim Mensaje As String
                Dim Mensaje2 As String
                Mensaje = "DELETE FROM OC WHERE NoReg=@NoReg"
                Mensaje2 = "DELETE FROM OCDet WHERE NoRegPO=@NoReg"

                ' Both deletes share one connection: first the OCDet lines tied to NoRegPO, then
                ' the OC header row.
                Using oConn As SqlConnection = New SqlConnection(cstring)
                    oConn.Open()
                    Using sqlCom As SqlCommand = New SqlCommand(Mensaje2, oConn)
                        sqlCom.Parameters.AddWithValue("@NoReg", NoReg.Text)
                        sqlCom.ExecuteNonQuery()
                    End Using

                    Using sqlCom As SqlCommand = New SqlCommand(Mensaje, oConn)
                        sqlCom.Parameters.AddWithValue("@NoReg", NoReg.Text)
                        sqlCom.ExecuteNonQuery()
                    End Using
                End Using

                ' The log entry is written only after both deletes succeed; an exception skips it
                ' and the form reset below.
                Call CreaBitacora(varUsuarioAcceso, "Orden Compra - Cliente", "Eliminar OC", ConCreaBita)

                ' Resetting locks the editing controls and clears save so BtnNuevo can proceed.
                ' The search combo is refilled so the deleted NoPO disappears from it.
                Capturo.Text = ""
                LimpiarCampos(Me)
                DGV.DataSource = Nothing
                DGV.Columns.Clear()
                DGV.Rows.Clear()
                BtnNuevo.Enabled = True
                BtnEliminar.Enabled = False
                btnImprimir.Enabled = False
                BloquearOC(True)
                save = False
                TwoColCombo(CboBusOC, "OC", "NoPO", "CONCAT(NoPO, '*',NombreC) AS DisplayText")
                MsgBox("Atención! Orden de Compra eliminada con éxito.", vbInformation, "Mensaje del Sistema")
            Catch ex As System.Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Sums five OT columns over the rows whose NoPO matches this order's NoPO text, not its NoReg.
    ''' Quotes are doubled so a NoPO like O'Neil still forms the literal 'O''Neil'.
    ''' </summary>
    Private Sub ActTotal_Click(sender As Object, e As EventArgs) Handles ActTotal.Click
        CantFinal.Text = DSum("CantFinal", "OT", "NoPO='" & Replace(NoPO.Text, "'", "''") & "'")
        Scrap.Text = DSum("Scrap", "OT", "NoPO='" & Replace(NoPO.Text, "'", "''") & "'")
        Retrabajo.Text = DSum("Retrabajo", "OT", "NoPO='" & Replace(NoPO.Text, "'", "''") & "'")
        Disponible.Text = DSum("Disponible", "OT", "NoPO='" & Replace(NoPO.Text, "'", "''") & "'")
        Embarcado.Text = DSum("Embarcado", "OT", "NoPO='" & Replace(NoPO.Text, "'", "''") & "'")
    End Sub

    Private Sub btnPathPDF_Click(sender As Object, e As EventArgs) Handles btnPathPDF.Click
        With OpenFileDialog1
            ' FilterIndex 1 selects "All Files", so the PDF filter is the second choice. Only the
            ' chosen path is stored in PDF.Text; the file itself is not read.
            .InitialDirectory = "C:\GARVETOR-SFT\"
            .Filter = "All Files|*.*|PDFs|*.pdf"
            .FilterIndex = 1
        End With

        'Display the Dialog
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            PDF.Text = OpenFileDialog1.FileName

        End If
    End Sub

    Private Sub btnCatResponsable_Click(sender As Object, e As EventArgs) Handles btnCatResponsable.Click
        AbrirCatalogoUniversal("CatResponsable", "Responsables", "OC", Responsable, "Concepto")
    End Sub

    Private Sub btnCatPlanta_Click(sender As Object, e As EventArgs) Handles btnCatPlanta.Click
        AbrirCatalogoUniversal("CatPlantas", "Plantas", "OC", Planta, "Concepto")
    End Sub

    ''' <summary>
    ''' Configures the shared default instance of FrmCatUniversalResponsive and then shows it
    ''' modally. The table is set before CargarDGV1 so the grid loads from that table. The target
    ''' combo and field name are set before ShowDialog so the catalog knows which control to fill.
    ''' </summary>
    Public Sub AbrirCatalogoUniversal(Tabla As String, Titulo As String, NombreForm As String, Combo As ComboBox, CampoFill As String)
        VarNombreForm = NombreForm
        FrmCatUniversalResponsive.tblname(Tabla)
        FrmCatUniversalResponsive.CargarDGV1()
        FrmCatUniversalResponsive.cboSet(Combo)
        FrmCatUniversalResponsive.setTitulo(Titulo)
        FrmCatUniversalResponsive.CampoALlenar(CampoFill)
        FrmCatUniversalResponsive.ShowDialog()
    End Sub
    Public Sub LLenarComboLocal(ByVal cb As ComboBox, ByVal tblname As String, ByVal Campo1 As String, ByVal campo2 As String, ByVal drop As Boolean)
        Dim Sql As String
        Dim Comm As SqlCommand
        Dim Dt As DataTable
        Dim Ds As DataSet
        Dim Conn As New SqlConnection(cstring)
        Conn.Open()
        ' The query is built from the names given. Both DisplayMember and ValueMember are c2, so
        ' the combo shows and returns campo2. SelectedIndex -1 leaves nothing selected, and drop
        ' opens the list when True.
        Sql = "SELECT " & Campo1 & " as c1, " & campo2 & " as c2  FROM " & tblname
        Comm = New SqlCommand
        With Comm
            .CommandText = Sql
            .CommandType = CommandType.Text
            .Connection = Conn
        End With
        Dim MyDA As New SqlDataAdapter(Comm)
        Ds = New DataSet
        MyDA.Fill(Ds)
        Conn.Close()
        Dt = Ds.Tables(0)
        cb.DataSource = Ds.Tables(0)
        cb.DisplayMember = "c2"
        cb.ValueMember = "c2"
        cb.SelectedIndex = -1
        cb.DroppedDown = drop
    End Sub

    ''' <summary>
    ''' Validated fires when focus leaves the client name, and Enter in KeyDown reloads without
    ''' leaving. Both paths refresh the branch combos.
    ''' </summary>
    Private Sub NombreC_Validated(sender As Object, e As EventArgs) Handles NombreC.Validated
        CargarSucursales()
    End Sub

    Private Sub NombreC_KeyDown(sender As Object, e As KeyEventArgs) Handles NombreC.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargarSucursales()
        End If
    End Sub
    ''' <summary>
    ''' An empty client name does nothing. Otherwise both the billing and the shipping branch combos
    ''' get the Sucursal values of Clientes rows whose RazonSoc matches the name.
    ''' </summary>
    Public Sub CargarSucursales()
        If (NombreC.Text Is Nothing) Or IsDBNull(NombreC.Text) Or NombreC.Text = "" Then
        Else
            LlenarComboCriterio(SucursalCte, "Clientes", "Sucursal", "RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'", "Sucursal")
            LlenarComboCriterio(SucursalCteEnvio, "Clientes", "Sucursal", "RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'", "Sucursal")
        End If
    End Sub

    Private Sub SucursalCte_Validated(sender As Object, e As EventArgs) Handles SucursalCte.Validated
        CargarSucursalInfo()
    End Sub

    Private Sub SucursalCte_KeyDown(sender As Object, e As KeyEventArgs) Handles SucursalCte.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargarSucursalInfo()
        End If
    End Sub

    ''' <summary>
    ''' Runs eight lookups against the Clientes row matched by both branch and client name. They are
    ''' joined as "Calle Numero Colonia Ciudad, Estado, Pais, CP CodPos", with Telefono1 on a second
    ''' line.
    ''' </summary>
    Public Sub CargarSucursalInfo()
        If (SucursalCte.Text Is Nothing) Or IsDBNull(SucursalCte.Text) Or SucursalCte.Text = "" Then
        Else
            Dim ConCalle As String = DLookup("Calle", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCol As String = DLookup("Colonia", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConNum As String = DLookup("Numero", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCod As String = DLookup("CodPos", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCd As String = DLookup("Ciudad", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConEsd As String = DLookup("Estado", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConPais As String = DLookup("Pais", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConTel As String = DLookup("Telefono1", "Clientes", "Sucursal='" & Replace(SucursalCte.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            DatosCliente.Text = ConCalle & " " & ConNum & " " & ConCol & " " & ConCd & ", " & ConEsd & ", " & ConPais & ", CP " & ConCod & vbCrLf & ConTel
        End If
    End Sub

    Private Sub SucursalCteEnvio_Validated(sender As Object, e As EventArgs) Handles SucursalCteEnvio.Validated
        CargarSucursalEnvioInfo()
    End Sub

    Private Sub SucursalCteEnvio_KeyDown(sender As Object, e As KeyEventArgs) Handles SucursalCteEnvio.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargarSucursalEnvioInfo()
        End If
    End Sub

    ''' <summary>
    ''' Same composition for the shipping branch, written to DatosClienteEnvio. It also matches on
    ''' NombreC, so the shipping branch must belong to the same client.
    ''' </summary>
    Public Sub CargarSucursalEnvioInfo()
        If (SucursalCteEnvio.Text Is Nothing) Or IsDBNull(SucursalCteEnvio.Text) Or SucursalCteEnvio.Text = "" Then
        Else
            Dim ConCalle As String = DLookup("Calle", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCol As String = DLookup("Colonia", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConNum As String = DLookup("Numero", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCod As String = DLookup("CodPos", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConCd As String = DLookup("Ciudad", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConEsd As String = DLookup("Estado", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConPais As String = DLookup("Pais", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            Dim ConTel As String = DLookup("Telefono1", "Clientes", "Sucursal='" & Replace(SucursalCteEnvio.Text, "'", "''") & "' AND RazonSoc='" & Replace(NombreC.Text, "'", "''") & "'")
            DatosClienteEnvio.Text = ConCalle & " " & ConNum & " " & ConCol & " " & ConCd & ", " & ConEsd & ", " & ConPais & ", CP " & ConCod & vbCrLf & ConTel
        End If
    End Sub

    Private Sub PrcIva_Validated(sender As Object, e As EventArgs) Handles PrcIva.Validated
        ' An empty rate skips recalculation when leaving the field, keeping the last computed
        ' totals.
        If PrcIva.Text = "" Then Exit Sub
        CalcularIVA()
    End Sub

    ''' <summary>
    ''' KeyDown fires before the pressed key changes the text, so each recalculation uses the text
    ''' as it stood. Validated later recalculates with the final value.
    ''' </summary>
    Private Sub PrcIva_KeyDown(sender As Object, e As KeyEventArgs) Handles PrcIva.KeyDown
        CalcularIVA()
    End Sub
    ''' <summary>
    ''' TotalizaOT first resets SubTotal and Total from the grid, so IVA is always based on current
    ''' lines. For example, SubTotal $1,000.00 with PrcIva 16 gives IVA $160.00; with Gastos 50,
    ''' Total is $1,210.00 and Gastos shows $50.00.
    ''' </summary>
    Public Sub CalcularIVA()
        TotalizaOT()
        ' Val returns 0 for empty or non-numeric text, so such a rate gives zero tax instead of an
        ' error.
        If Val(PrcIva.Text) = 0 Then
            IVA.Text = FormatCurrency(0, 2)
        Else
            ' SubTotal.Text and PrcIva.Text are converted implicitly to numbers, the same way CDbl
            ' reads them below.
            IVA.Text = FormatCurrency(SubTotal.Text * (PrcIva.Text / 100), 2)
        End If

        ' CDbl reads the currency-formatted text back as a number. Gastos is reformatted only
        ' after it has been added into Total; left empty, it counts as 0, as BtnSum sets it.
        If Gastos.Text = "" Then Gastos.Text = 0
        Total.Text = FormatCurrency(CDbl(SubTotal.Text) + CDbl(IVA.Text) + CDbl(Gastos.Text), 2)
        Gastos.Text = FormatCurrency(CDbl(Gastos.Text), 2)
    End Sub

    ''' <summary>
    ''' Zeroes the rate and expenses before recalculating, so Total ends equal to SubTotal with IVA
    ''' at $0.00.
    ''' </summary>
    Private Sub BtnSum_Click(sender As Object, e As EventArgs) Handles BtnSum.Click
        TotalizaOT()
        PrcIva.Text = 0
        Gastos.Text = 0
        CalcularIVA()
    End Sub

    ''' <summary>
    ''' Adds the Total cell of every grid row, each line's amount, with Val turning each cell into a
    ''' number. Lines of 250 and 750 give $1,000.00 in both SubTotal and Total. Total matches
    ''' SubTotal until CalcularIVA adds IVA and Gastos.
    ''' </summary>
    Public Sub TotalizaOT()
        Dim x As Double = 0

        For Each FR As DataGridViewRow In DGV.Rows

            x += Val(FR.Cells("Total").Value)

        Next
        SubTotal.Text = x.ToString("C2")
        Total.Text = x.ToString("C2")
    End Sub
End Class
