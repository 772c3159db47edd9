Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows one of several database reports in a ReportViewer, chosen by the report-type string and
''' settings in GlobalVariables, which must be set before the form loads. On load, the code picks a
''' SQL query and an RDLC layout for that type, fills one or two DataSets over a short-lived
''' connection, and binds the results under the dataset names each layout expects. It then renders
''' the report in print layout. The borderless window can be dragged by its title panel or header
''' label, and double-clicking the panel toggles between filling the screen's working area and the
''' saved bounds.
''' </summary>
Public Class frmRepUniHMan

    ''' <summary>
    ''' Saved location and size from before the form was made to fill the working area; they only
    ''' hold meaningful values while VarVentanaEstatus is True.
    ''' </summary>
    Dim lx, ly, sw, sh As Integer
    ''' <summary>
    ''' True while the form covers the primary screen's working area, so the next double-click
    ''' restores instead of enlarging.
    ''' </summary>
    Dim VarVentanaEstatus As Boolean

    ' APIs para el movimiento de ventana 
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    ''' <summary>
    ''' Declared as a Sub, so any return value from the call is discarded.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        ' Only a left-button drag moves the window; other buttons are ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mouse capture is released before the message is sent so that Windows, not the label,
        ' tracks the rest of the drag.
        ReleaseCapture()
        SendMessage(Handle, &H112, 61458, 0)
    End Sub

    ''' <summary>
    ''' Same drag handling as the header label, so either surface can move the window.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Handle, &H112, 61458, 0)
        End If
    End Sub

    ''' <summary>
    ''' Two Select Case blocks test the same report type: the first picks the queries and layout,
    ''' the second picks the dataset names. A new report type needs a matching case in both.
    ''' </summary>
    Private Sub frmRepUniHMan_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Crear la conexión a la base de datos
            Dim conn As New SqlConnection(GlobalVariables.cstring)
            ' Crear el DataSet
            Dim dts As New DataSet
            Dim dtsDet As New DataSet
            Dim strQry As String = ""
            Dim strQryDet As String = ""
            Dim strRepPath As String = ""
            Dim rdsDatos As ReportDataSource = Nothing
            Dim rdsDatosDet As ReportDataSource = Nothing
            Dim LoadDtsDetails As Boolean = False
            'Verificamos que tipo de reporte traemos para configurar correctamente los datos 
            Select Case GlobalVariables.varTipoReporte
                Case "PRODUCTOS"
                    Dim tipoReporte As Integer = GlobalVariables.varReporteConsulta

                    ' 1 filters with varCriterioConsulta, 0 takes the 150 highest Ids, and 2 takes
                    ' all rows. Any other value leaves strQry empty, so dts gets no table and
                    ' dts.Tables(0) later throws, which the outer Catch shows as a message.
                    Select Case tipoReporte
                        Case 1
                            ' varCriterioConsulta is placed into the WHERE clause as raw SQL text,
                            ' so it must be a complete condition.
                            strQry = "SELECT * FROM Productos WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY Id"
                        Case 0
                            strQry = "SELECT TOP 150 * FROM Productos ORDER BY Id DESC"
                        Case 2
                            strQry = "SELECT * FROM Productos ORDER BY Id DESC"
                    End Select

                    strRepPath = "Manufactura\RptProductosList.rdlc"
                Case "INSPECCION_PROC"
                    ' The same IdProceso selects the master row and its detail rows. This is the
                    ' only type that fills dtsDet.
                    strQry = "SELECT * FROM InspeccionProc WHERE Id = " & GlobalVariables.IdProceso
                    strQryDet = "SELECT * FROM InspeccionProcDet WHERE IdInsp = " & GlobalVariables.IdProceso

                    strRepPath = "Manufactura\RptInspeccionProceso.rdlc"

                Case "OC-HIST"
                    strQry = "SELECT NoReg, NoPO, Int, NoWO, Estatus, FechaOC, NombreC, SucursalCte, Total, Moneda, Planta, OcCompra FROM OC WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY NoReg ASC"
                    strRepPath = "Manufactura\RptOCHist.rdlc"
                Case "OCDetView"
                    strQry = "SELECT * FROM OCDetView WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY NoReg DESC"
                    strRepPath = "Manufactura\RptOCDetHist.rdlc"
                Case "OTHisto"
                    strQry = "SELECT NoOT, NoLote, Planta, FechaEmision, NoPO, NoWO, Partida, NoParte, Revision, Cliente, FechaReq, FechaEntrega, Cantidad, Estatus, EstatusPorcent, CantFinal, Retrabajo, HorasTrabajadas FROM OT WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY NoOT DESC"
                    strRepPath = "Manufactura\RptOTList.rdlc"
                Case "Clientes"
                    Dim tipoReporte As Integer = GlobalVariables.varReporteConsulta

                    ' Only 0 and 1 are handled here; any other value ends the same way as an
                    ' unmatched PRODUCTOS value.
                    Select Case tipoReporte
                        Case 1
                            strQry = "SELECT * FROM Clientes WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY Id"
                        Case 0
                            strQry = "SELECT * FROM Clientes ORDER BY Id"
                    End Select
                    strRepPath = "Manufactura\RptClientesList.rdlc"
                Case "PACK-HIST"
                    strQry = "SELECT NoPack, Estatus, Capturo, Fecha, NoPO, FechaOC, NombreC, Comprador, PzasEmb, Facturado, NoFactura, Total FROM PackL WHERE " & GlobalVariables.varCriterioConsulta & " ORDER BY NoPack DESC"
                    strRepPath = "Manufactura\RptPackLHist.rdlc"
                Case "ETI-EMPAQUE"
                    strQry = "SELECT * FROM EtiEmbTempo ORDER BY Id"
                    strRepPath = "Manufactura\RptEtiEmpaque.rdlc"
                Case Else
                    ' Mensaje de error "Error de datos"
                    MessageBox.Show("Tipo de reporte no válido.",
                                    "Error",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    ' Leaving here skips opening the connection, so the viewer stays empty.
                    Return
            End Select

            ' Abre la conexión a la base de datos 
            conn.Open()
            ' The Finally block closes the connection even when a Fill throws. The exception then
            ' reaches the outer Catch.
            Try

                ' Llena el DataSet con los datos de la tabla
                If strQry = "" Then
                Else
                    ' Fill adds the result as the DataSet's first table, which is read later as
                    ' Tables(0).
                    Dim adapter As New SqlDataAdapter(New SqlCommand(strQry, conn))
                    adapter.Fill(dts)
                End If

                If strQryDet = "" Then
                Else
                    Dim adapterDet As New SqlDataAdapter(New SqlCommand(strQryDet, conn))
                    adapterDet.Fill(dtsDet)
                End If

            Finally
                    conn.Close()
            End Try

            ' Clearing removes any data sources already on the viewer before the new layout and
            ' sources are attached.
            With RPVDatos.LocalReport
                .DataSources.Clear()
                .ReportPath = strRepPath
            End With

            If LoadDtsDetails = True Then
                If GlobalVariables.varTipoReporte = "AQUI EL REPORTE QUE LLEVA PARAMETROS" Then
                    Dim lstParamtros(0) As ReportParameter
                    lstParamtros(0) = New ReportParameter("Cliente", DLookup("Cliente", "Productos", "NoParte='" & GlobalVariables.NoParteExplosion & "'"))
                    RPVDatos.LocalReport.SetParameters(lstParamtros)
                End If

            End If
            ' Each name must match a dataset defined inside the chosen RDLC file, or rendering
            ' fails with a report error.
            Select Case GlobalVariables.varTipoReporte
                Case "PRODUCTOS"
                    rdsDatos = New ReportDataSource("DsProductosList", dts.Tables(0))

                Case "INSPECCION_PROC"
                    rdsDatos = New ReportDataSource("DsMaster", dts.Tables(0))
                    rdsDatosDet = New ReportDataSource("DsDet", dtsDet.Tables(0))

                Case "OC-HIST"
                    rdsDatos = New ReportDataSource("DsOC", dts.Tables(0))

                Case "OCDetView"
                    rdsDatos = New ReportDataSource("DsOCDet", dts.Tables(0))

                Case "OTHisto"
                    rdsDatos = New ReportDataSource("DsOTList", dts.Tables(0))

                Case "Clientes"
                    rdsDatos = New ReportDataSource("DsClientes", dts.Tables(0))

                Case "PACK-HIST"
                    rdsDatos = New ReportDataSource("DsPackL", dts.Tables(0))

                Case "ETI-EMPAQUE"
                    rdsDatos = New ReportDataSource("DsEtiquetas", dts.Tables(0))

            End Select
            ' Both additions are guarded because the detail source is only created for
            ' INSPECCION_PROC.
            If rdsDatos IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(rdsDatos)
            End If

            If rdsDatosDet IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(rdsDatosDet)

            End If

            ' The display mode is set before RefreshReport, so the first render already appears in
            ' page layout.
            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout)
            RPVDatos.RefreshReport()
        Catch ex As Exception

            ' Mensaje de error "Error de datos"
            MessageBox.Show(ex.Message,
                             "Error",
                             MessageBoxButtons.OK,
                             MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub anterior()


    End Sub

    ''' <summary>
    ''' For example, a form at (100,50) sized 800x600 first saves those values and fills the working
    ''' area, which excludes the taskbar. The next double-click puts it back at (100,50) with size
    ''' 800x600.
    ''' </summary>
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        'Esto es parea el doble click y ajustar la pantalla
        If Not VarVentanaEstatus Then
            lx = Me.Location.X
            ly = Me.Location.Y
            sw = Me.Size.Width
            sh = Me.Size.Height
            Me.Size = Screen.PrimaryScreen.WorkingArea.Size
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location
            VarVentanaEstatus = True
        ElseIf VarVentanaEstatus = True Then
            Me.Size = New Size(sw, sh)
            Me.Location = New Point(lx, ly)
            VarVentanaEstatus = False
        End If
    End Sub

End Class
