Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient

''' <summary>
''' Shows one of several RDLC reports in the RPVDatos viewer, chosen on load by varTipoReporte and
''' varReporteConsulta. It also lets the window be dragged by its title panel or header, and a
''' double-click on the title panel toggles it between its own bounds and the primary screen's
''' working area.
''' </summary>
Public Class FrmRptListaV
#Region "Arrastrar ventana desde cualquier punto en MouseMove"
    ''' <summary>
    ''' ReleaseCapture and SendMessage are imported from user32 as Subs, so whatever they return is
    ''' discarded.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub lblEncabezado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEncabezado.MouseMove
        ' Only a left-button drag moves the window; moves with no button or with other buttons are
        ' ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Mouse capture is released before the message is sent. Both title handlers run this same
        ' pair of calls, so dragging works from either control.
        Call ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0&)
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Call ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0&)
    End Sub
#End Region

    ''' <summary>
    ''' lx and ly hold the location and sw and sh the size saved before the form fills the working
    ''' area; the next double-click restores them.
    ''' </summary>
    Private lx, ly, sw, sh As Integer
    ''' <summary>
    ''' False while the form has its own bounds, True while it fills the working area.
    ''' </summary>
    Private VarVentanaEstatus As Boolean

    'Reporte, uso en cargar datos y formato 
    'Configuracion del reporte
    Private Sub FrmRptListaV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' cstring is the shared connection string. The connection is opened only after a
            ' report type has been matched.
            Dim cn As New SqlConnection(cstring)
            Dim ds As New DataSet
            Dim ds2 As New DataSet
            ' Consultas SQL para Articulos y Componentes
            Dim sqlQuery1 As String = ""
            Dim sqlQuery2 As String = ""
            ' Ruta del reporte (.rdlc)
            Dim reportPath As String = ""

            ' DataSources que se pasarán al ReportViewer
            Dim dataSource1 As ReportDataSource = Nothing
            Dim dataSource2 As ReportDataSource = Nothing
            ' Only the two sales-list cases set this flag, and it later decides whether the Titulo
            ' parameter is sent.
            Dim isTwoDataSources As Boolean = False

            ' Each case sets the query and the .rdlc path. An unmatched type shows an error and
            ' returns before any connection is opened, leaving the viewer empty.
            Select Case varTipoReporte
                Case "LISTA DE VENTA - ALMACEN 1"
                    isTwoDataSources = True
                    sqlQuery1 = "SELECT * FROM ListaVenta where Tiempo='UNO'"
                    reportPath = "Compras\RptListaV.rdlc"
                Case "LISTA DE VENTA - ALMACEN 2"
                    isTwoDataSources = True
                    sqlQuery1 = "SELECT * FROM ListaVenta where Tiempo='DOS'"
                    reportPath = "Compras\RptListaV.rdlc"

                Case "PRODOUTSTOCK"
                    sqlQuery1 = "SELECT * FROM VWProdOutStock order by tipo Desc"
                    reportPath = "Compras\RptOutStock.rdlc"
                Case "ARTICULOS-BarCode"
                    ' varReporteConsulta 0 gives the latest 50 rows by id, 1 filters by
                    ' varCriterioConsulta, and 2 returns all rows. Any other value leaves
                    ' sqlQuery1 empty, so no query runs and ds gets no table.
                    Select Case varReporteConsulta
                        Case 0 ' <-- Opcion predeterminada (menu principal)
                            sqlQuery1 = "SELECT top 50 * FROM Articulos order by id DESC"
                        Case 1 ' <-- Parametro para Generar Reporte con una consulta especifica 
                            ' varCriterioConsulta must be a complete SQL condition, because it is
                            ' placed as-is between WHERE and ORDER BY.
                            sqlQuery1 = "Select * from Articulos where " & varCriterioConsulta & " Order By Id DESC"
                        Case 2 ' <-- Todos los productos
                            sqlQuery1 = "Select * from Articulos Order By Id DESC"
                    End Select
                    reportPath = "Compras\RptArtBarCode.rdlc"
                Case "EXISTENCIA-ART"
                    Select Case varReporteConsulta
                        Case 0 ' <-- Opcion predeterminada (menu principal)
                            ' Same scheme as the article report, but the default view keeps 100
                            ' rows.
                            sqlQuery1 = "SELECT top 100 * FROM VWExistArt order by id DESC"
                        Case 1 ' <-- Parametro para Generar Reporte con una consulta especifica 
                            sqlQuery1 = "Select * from VWExistArt where " & varCriterioConsulta & " Order By Id DESC"
                        Case 2 ' <-- Todos los productos
                            sqlQuery1 = "Select * from VWExistArt Order By Id DESC"
                    End Select
                    reportPath = "Compras\RptExistArt.rdlc"
                Case Else
                    MessageBox.Show("Tipo de reporte no válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select

            ' Apertura de conexión
            cn.Open()
            Try
                ' Llenado del DataSet con Articulos
                If sqlQuery1 <> "" Then
                    Dim adp As New SqlDataAdapter(New SqlCommand(sqlQuery1, cn))
                    adp.Fill(ds)
                End If

                ' Llenado del DataSet con Componentes
                If sqlQuery2 <> "" Then
                    Dim adp2 As New SqlDataAdapter(New SqlCommand(sqlQuery2, cn))
                    adp2.Fill(ds2)
                End If

            Finally
                ' Cierre de conexión
                cn.Close()
            End Try
            'Asignación del DataSource al ReportViewer
            With RPVDatos.LocalReport
                ' Clearing first keeps data sources from an earlier load from piling up.
                .DataSources.Clear()
                .ReportPath = reportPath
            End With


            ' SetParameters is called after ReportPath is set, so Titulo applies to the loaded
            ' sales-list definition and carries the report type text as its value.
            If isTwoDataSources = True And (varTipoReporte = "LISTA DE VENTA - ALMACEN 1" Or varTipoReporte = "LISTA DE VENTA - ALMACEN 2") Then
                Dim params(0) As ReportParameter
                params(0) = New ReportParameter("Titulo", varTipoReporte)
                RPVDatos.LocalReport.SetParameters(params)
            End If


            ' These dataset names must match the ones declared in each .rdlc. ds.Tables(0) throws
            ' when no query ran, for example when varReporteConsulta is outside 0–2, and the outer
            ' Catch reports that as a load error.
            Select Case varTipoReporte
                Case "LISTA DE VENTA - ALMACEN 1"
                    dataSource1 = New ReportDataSource("DsLista", ds.Tables(0))
                Case "LISTA DE VENTA - ALMACEN 2"
                    dataSource1 = New ReportDataSource("DsLista", ds.Tables(0))

                Case "PRODOUTSTOCK"
                    dataSource1 = New ReportDataSource("DsOutStock", ds.Tables(0))
                Case "ARTICULOS-BarCode"
                    dataSource1 = New ReportDataSource("DsArticulos", ds.Tables(0))
                Case "EXISTENCIA-ART"
                    dataSource1 = New ReportDataSource("DsExistArt", ds.Tables(0))
            End Select


            ' Adición de fuentes de datos según sea necesario
            If dataSource1 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(dataSource1)
            End If

            ' dataSource2 stays Nothing in every case here, so only one source is ever added.
            If dataSource2 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(dataSource2)
            End If
            ' Renderizar el reporte
            ' Cambiar el modo de visualización a diseño de impresión
            RPVDatos.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            RPVDatos.RefreshReport()
        Catch ex As Exception
            ' Any failure, from opening the connection to rendering, ends in this one message with
            ' the exception text.
            MessageBox.Show("Error al cargar el reporte: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'DoubleClic
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        ' Example: an 800x600 form at (100,100) saves those values and takes the working area's
        ' size and origin; the next double-click puts it back at 800x600 and (100,100).
        If VarVentanaEstatus = False Then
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
