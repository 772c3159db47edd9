Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms
Imports System.IO


''' <summary>
''' A borderless Windows Forms window shows one of several purchasing reports with the ReportViewer
''' control RPVDatos, and can save the rendered report as a PDF file. On load it reads
''' varTipoReporte to choose the SQL queries and the .rdlc layout, fills up to three DataSets over
''' one connection, and binds each table under the dataset name the layout expects. Dragging the
''' header label or title panel moves the window, and double-clicking the panel toggles between
''' filling the screen's working area and the saved bounds. The CreaPDF methods render whatever
''' report is loaded, so they only make sense after Load has bound data.
''' </summary>
Public Class FrmRepUniVCom

    ''' <summary>
    ''' The location (lx, ly) and size (sw, sh) saved just before the window is enlarged, so a
    ''' second double-click can put it back.
    ''' </summary>
    Dim lx, ly, sw, sh As Integer
    ''' <summary>
    ''' True while the window fills the working area; PanelBarraTitulo_DoubleClick reads it to
    ''' decide which way to toggle.
    ''' </summary>
    Dim VarVentanaEstatus As Boolean

    'FUNCIONES_________________________________________________

    'Función para cerrar la ventana activa
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Native user32 entry point; the drag handlers call it before SendMessage so the control lets
    ''' go of the mouse.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    ''' <summary>
    ''' Native user32 SendMessage, declared with Integer parameters and no return value because the
    ''' handlers below ignore the result.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        ' MouseMove also fires while no button is held, so this check keeps plain hovering over
        ' the label from moving the window.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' The message goes to the form's own Handle rather than the label's, so the whole window
        ' moves when the label is dragged.
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Same left-button drag as on the label, so the empty part of the title bar works as a
        ' drag handle too.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Runs in three stages: pick queries and layout from varTipoReporte, fill the DataSets, then
    ''' bind the tables and refresh the viewer. Any error in these stages is caught at the end and
    ''' shown in a message box.
    ''' </summary>
    Private Sub FrmRepUniVCom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim SQLConexion As SqlConnection
            Dim D1, d2, D3 As DataSet
            Dim SQLQuery As String = ""
            Dim SQLQuery1 As String = ""
            Dim SQLQuery2 As String = ""
            Dim VarNombReporte As String = ""

            Dim RDS As ReportDataSource = Nothing
            Dim RDSDet As ReportDataSource = Nothing
            Dim RDSDet1 As ReportDataSource = Nothing

            Dim VarRetCalculos As Boolean = False
            ' Built from the shared cstring but not opened until every query string is known.
            SQLConexion = New SqlConnection(cstring)

            D1 = New DataSet

            d2 = New DataSet
            D3 = New DataSet

            'Variable para retener los parametros
            Dim parameters() As ReportParameter

            'Variables para cada query del reporte
            Select Case varTipoReporte
                'PARA LAS BUSQUEDAS
                Case "GRAL. ARTICULOS"
                    ' varReporteConsulta chooses the row set: 1 appends varCriterioConsulta
                    ' directly as the WHERE clause, 0 returns the first 250 rows, 2 returns every
                    ' row ordered by IdTipo. With any other value SQLQuery stays empty, so D1 gets
                    ' no table and D1.Tables(0) below raises an error that the outer Catch
                    ' reports.
                    Select Case varReporteConsulta
                        'Reporte de la consulta "general"
                        Case 1
                            SQLQuery = "SELECT * FROM Articulos WHERE " & varCriterioConsulta & " ORDER BY Tipo, Codigo"
                        Case 0
                            SQLQuery = "SELECT TOP 250 * FROM Articulos ORDER BY Tipo, Codigo"

                        Case 2
                            SQLQuery = "SELECT * FROM Articulos ORDER BY IdTipo, Codigo"
                    End Select

                    ' The layout path is relative, so it is resolved from the process location,
                    ' not from this source tree.
                    VarNombReporte = "Compras\RptExistenciasList.rdlc"


                Case "REQUISICION"
                    ' Header and detail rows are both keyed by NoReq; ordering the detail by Linea
                    ' prints the lines in entry order.
                    SQLQuery = "SELECT * FROM Req WHERE NoReq=" & NoReq
                    SQLQuery1 = "SELECT * FROM ReqDet WHERE NoReq=" & NoReq & " ORDER BY Linea ASC"
                    VarNombReporte = "Compras\RptRequisicion.rdlc"

                Case "COTIZACION"
                    ' Same data as REQUISICION; only the layout file differs, giving the quotation
                    ' request its own printout.
                    SQLQuery = "SELECT * FROM Req WHERE NoReq=" & NoReq
                    SQLQuery1 = "SELECT * FROM ReqDet WHERE NoReq=" & NoReq & " ORDER BY Linea ASC"
                    VarNombReporte = "Compras\RptSolCotizacion.rdlc"

                Case "ORDEN DE COMPRA"
                    ' Orders use NoOCP as their key, the same value CreaPDFOC puts in its file
                    ' name.
                    SQLQuery = "SELECT * FROM Pedidos WHERE NoPedido=" & NoOCP
                    SQLQuery1 = "SELECT * FROM PedidosDet WHERE NoPedido=" & NoOCP & " ORDER BY Linea ASC"
                    VarNombReporte = "Compras\RptOrdenCompra.rdlc"

                Case "SALIDA DE ARTICULOS"
                    ' Header and detail of one goods issue, both keyed by NoSalida.
                    SQLQuery = "SELECT * FROM Salidas WHERE NoSalida=" & NoSalida
                    SQLQuery1 = "SELECT * FROM SalidasDet WHERE NoSalida=" & NoSalida & " ORDER BY Linea ASC"
                    VarNombReporte = "Compras\RptSalida.rdlc"

                ' Same three row sets as GRAL. ARTICULOS, but laid out as an inventory sheet.
                Case "HOJA-INVENTA"
                    Select Case varReporteConsulta
                        'Reporte de la consulta "general"
                        Case 1
                            SQLQuery = "SELECT * FROM Articulos WHERE " & varCriterioConsulta & " ORDER BY Tipo, Codigo"
                        Case 0
                            SQLQuery = "SELECT TOP 250 * FROM Articulos ORDER BY Tipo, Codigo"
                        Case 2
                            SQLQuery = "SELECT * FROM Articulos ORDER BY IdTipo, Codigo"
                    End Select
                    VarNombReporte = "Compras\RptHojaInv.rdlc"

                Case "HOJAS DE IDENTIFICACION"
                    ' A single-table report, so d2 and D3 stay empty.
                    SQLQuery = "SELECT * FROM HojasIdent WHERE NoRecep=" & NoRecep
                    VarNombReporte = "Compras\RptHojasIdent.rdlc"

                Case "EVALUACION-PROV"
                    SQLQuery = "SELECT * FROM EvalProveedor WHERE Id=" & NoEval
                    VarNombReporte = "Compras\RptEvalProveedor.rdlc"

                ' Exits before the connection is opened, so an unknown type never reaches the
                ' database.
                Case Else
                    MessageBox.Show("Tipo de reporte no válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

            End Select


            'COMANDO PARA CADA QUERY

            Try
                ' A single open connection serves every fill; the Finally closes it even when a
                ' fill throws, and the exception then goes on to the outer Catch.
                SQLConexion.Open()


            ' An empty query string means that DataSet is skipped and keeps no tables.
            If SQLQuery <> "" Then
                Dim SDA As New SqlDataAdapter(New SqlCommand(SQLQuery, SQLConexion))
                SDA.Fill(D1)
            End If

            If SQLQuery1 <> "" Then
                Dim SDA1 As New SqlDataAdapter(New SqlCommand(SQLQuery1, SQLConexion))
                SDA1.Fill(d2)

            End If

            If SQLQuery2 <> "" Then
                Dim SDA2 As New SqlDataAdapter(New SqlCommand(SQLQuery2, SQLConexion))
                SDA2.Fill(D3)
            End If


            Finally
                SQLConexion.Close()
            End Try

            'Reporte 
            With RPVDatos.LocalReport
                ' Clearing first keeps sources from an earlier load out of the new report.
                .DataSources.Clear()
                .ReportPath = VarNombReporte
                'creacion de parametros del reporte
                If VarRetCalculos = True Then
                    If varTipoReporte = "AQUI EL REPORTE QUE LLEVA PRAMETROST" Then
                        ReDim parameters(0)
                        parameters(0) = New ReportParameter("Cliente", DLookup("Cliente", "Productos", "NoParte='" & Replace(NoParteExplosion, "'", "''") & "'"))

                        'Asigna los parámetros al reporte
                        RPVDatos.LocalReport.SetParameters(parameters)
                    End If
                End If

                '***************$$$$  DIFERENTES SITUACIONES PARA LOS REPORTES $$$$****************************************************
                Select Case varTipoReporte
                    Case "GRAL. ARTICULOS"
                        ' Each first argument must match a dataset name defined inside the chosen
                        ' .rdlc, or the viewer cannot find its data.
                        RDS = New ReportDataSource("DsExist", D1.Tables(0))
                    Case "REQUISICION"
                        RDS = New ReportDataSource("DsReq", D1.Tables(0))
                        RDSDet = New ReportDataSource("DsReqDet", d2.Tables(0))
                    Case "COTIZACION"
                        RDS = New ReportDataSource("DsReq", D1.Tables(0))
                        RDSDet = New ReportDataSource("DsReqDet", d2.Tables(0))
                    Case "ORDEN DE COMPRA"
                        RDS = New ReportDataSource("DsPedido", D1.Tables(0))
                        RDSDet = New ReportDataSource("DsPedidoDet", d2.Tables(0))
                    Case "SALIDA DE ARTICULOS"
                        RDS = New ReportDataSource("DsSalidas", D1.Tables(0))
                        RDSDet = New ReportDataSource("DsSalidasDet", d2.Tables(0))
                    Case "HOJA-INVENTA"
                        RDS = New ReportDataSource("DsExist", D1.Tables(0))
                    Case "HOJAS DE IDENTIFICACION"
                        RDS = New ReportDataSource("DsHojas", D1.Tables(0))
                    Case "EVALUACION-PROV"
                        RDS = New ReportDataSource("DsEvaluacion", D1.Tables(0))
                End Select
                '********************************

                If RDS IsNot Nothing Then .DataSources.Add(RDS)
                If RDSDet IsNot Nothing Then .DataSources.Add(RDSDet)
                If RDSDet1 IsNot Nothing Then .DataSources.Add(RDSDet1)
            End With

            ' Print layout shows page breaks and margins as they will appear on paper and in the
            ' PDF.
            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout)
            RPVDatos.RefreshReport()


        Catch ex As Exception
            ' Uses the application title as the caption, so every load failure looks the same to
            ' the user.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enlarges the window by hand rather than setting WindowState, so the saved values are what
    ''' bring it back.
    ''' </summary>
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        If VarVentanaEstatus = False Then
            lx = Me.Location.X
            ly = Me.Location.Y
            sw = Me.Size.Width
            sh = Me.Size.Height
            ' WorkingArea leaves out the taskbar, so the enlarged window does not cover it.
            Me.Size = Screen.PrimaryScreen.WorkingArea.Size
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location
            VarVentanaEstatus = True

        ElseIf VarVentanaEstatus = True Then
            ' Restores the values saved by the previous double-click.
            Me.Size = New Drawing.Size(sw, sh)
            Me.Location = New Point(lx, ly)
            VarVentanaEstatus = False

        End If
    End Sub

    ''' <summary>
    ''' Renders the report already loaded in RPVDatos to PDF bytes and writes them to a file named
    ''' after NoReq. FileMode.Create replaces any earlier file with the same name.
    ''' </summary>
    Public Sub CreaPDFReq()
        'VARIABLES PARA EL TEMA DE LOS PDF
        Dim TipoPDF As String = "PDF"
        Dim bytesPDF As Byte() = RPVDatos.LocalReport.Render(TipoPDF)
        Dim Filtrado As New SaveFileDialog()


        'formatos para extensiones de archivos
        Filtrado.Filter = "PDF files (.pdf)|*.pdf"
        Filtrado.FilterIndex = 2
        Filtrado.RestoreDirectory = True

        'LOGICA PARA EL NOMBRE DEL ARCHIVO

        Dim nombreArchivo As String = "C:\GARVETOR-SFT\PDFs\Requisición-" & NoReq & ".pdf"
        Dim archivoStream As New FileStream(nombreArchivo, FileMode.Create)

        archivoStream.Write(bytesPDF, 0, bytesPDF.Length)
        archivoStream.Close()
    End Sub

    ''' <summary>
    ''' Same as CreaPDFReq but with the Solicitud- prefix; it is also keyed by NoReq, because
    ''' quotation requests share the requisition number.
    ''' </summary>
    Public Sub CreaPDFSolCotizacion()
        'VARIABLES PARA EL TEMA DE LOS PDF
        Dim TipoPDF As String = "PDF"
        Dim bytesPDF As Byte() = RPVDatos.LocalReport.Render(TipoPDF)
        Dim Filtrado As New SaveFileDialog()


        'formatos para extensiones de archivos
        Filtrado.Filter = "PDF files (.pdf)|*.pdf"
        Filtrado.FilterIndex = 2
        Filtrado.RestoreDirectory = True

        'LOGICA PARA EL NOMBRE DEL ARCHIVO

        Dim nombreArchivo As String = "C:\GARVETOR-SFT\PDFs\Solicitud-" & NoReq & ".pdf"
        Dim archivoStream As New FileStream(nombreArchivo, FileMode.Create)

        archivoStream.Write(bytesPDF, 0, bytesPDF.Length)
        archivoStream.Close()
    End Sub

    ''' <summary>
    ''' Writes the order PDF, naming it after the order number followed by the first word of the
    ''' supplier name.
    ''' </summary>
    Public Sub CreaPDFOC()
        'VARIABLES PARA EL TEMA DE LOS PDF
        Dim TipoPDF As String = "PDF"
        Dim bytesPDF As Byte() = RPVDatos.LocalReport.Render(TipoPDF)
        Dim Filtrado As New SaveFileDialog()


        'formatos para extensiones de archivos
        Filtrado.Filter = "PDF files (.pdf)|*.pdf"
        Filtrado.FilterIndex = 2
        Filtrado.RestoreDirectory = True


        'LOGICA PARA EL NOMBRE DEL ARCHIVO

        'Variable para poner formato con parte del nombre del proveedor
        Dim nombreCompleto As String = VarNombreProv
        ' Splitting on spaces keeps only the first word. For example, NoOCP 57 and VarNombreProv
        ' "Aceros del Norte" give OrdenC-57Aceros.pdf, with no separator between the number and
        ' the word. An empty name still yields one empty element, so nombre(0) exists.
        Dim nombre() As String = nombreCompleto.Split(" "c)
        Dim nombreArchivo As String = "C:\GARVETOR-SFT\PDFs\OrdenC-" & NoOCP & nombre(0) & ".pdf"
        Dim archivoStream As New FileStream(nombreArchivo, FileMode.Create)

        archivoStream.Write(bytesPDF, 0, bytesPDF.Length)
        archivoStream.Close()
    End Sub

    ''' <summary>
    ''' Renders the evaluation report and writes it to a file named after NoEval, the same Id used
    ''' to query EvalProveedor.
    ''' </summary>
    Public Sub CreaPDFEvaluacion()
        'VARIABLES PARA EL TEMA DE LOS PDF
        Dim TipoPDF As String = "PDF"
        Dim bytesPDF As Byte() = RPVDatos.LocalReport.Render(TipoPDF)
        Dim Filtrado As New SaveFileDialog()


        'formatos para extensiones de archivos
        Filtrado.Filter = "PDF files (.pdf)|*.pdf"
        Filtrado.FilterIndex = 2
        Filtrado.RestoreDirectory = True

        'LOGICA PARA EL NOMBRE DEL ARCHIVO

        Dim nombreArchivo As String = "C:\GARVETOR-SFT\PDFs\Evaluación-" & NoEval & ".pdf"
        Dim archivoStream As New FileStream(nombreArchivo, FileMode.Create)

        archivoStream.Write(bytesPDF, 0, bytesPDF.Length)
        archivoStream.Close()
    End Sub

End Class
