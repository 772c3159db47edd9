Imports System.Data.SqlClient

Public Class FrmUniversalReportH
    'Declaración de funciones nativas para mover Form sin la barra superior
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    'Variables para el panel
    Dim lx As Integer
    Dim ly As Integer
    Dim sw As Integer
    Dim sh As Integer
    Dim VarVentanaEstatus As Boolean

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub lblEncabezado_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblEncabezado.MouseMove
        ' Moves without the left button pressed are ignored, so only a left-button drag moves the
        ' window.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' This handler matches the label's handler, so a drag works from either the label or the
    ''' panel.
    ''' </summary>
    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub


    ''' <summary>
    ''' The load event reads the report type, criterion and period values from GlobalVariables. It
    ''' builds a query for the chosen type, fills a DataSet and picks the .rdlc path. It then sets
    ''' parameters only for HORAS-TRAB, binds the data sources under the names each report expects,
    ''' and refreshes the viewer.
    ''' </summary>
    Private Sub FrmUniversalReportH_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim DsDet As New DataSet
            Dim DsHorasResumen As New DataSet
            Dim sqlDA As New SqlDataAdapter

            'Declaración de variables
            Dim SqlSelect As String = Nothing
            ' VarConsultaBy becomes True only for HORAS-TRAB. Every other type, including one not
            ' listed here, leaves it False, which skips the report parameters.
            Dim VarConsultaBy As Boolean

            'Select Report 
            If GlobalVariables.varTipoReporte = "HISTO-EMPLEADOS" Then 'Reporte de empleados por historial
                VarConsultaBy = False
                'Seleccion de criterio de Consulta
                If GlobalVariables.varReporteConsulta = 1 Then
                    'Nómina en especifico
                    SqlSelect = "SELECT * FROM Empleados where " & GlobalVariables.varCriterioConsulta
                ElseIf GlobalVariables.varReporteConsulta = 0 Then
                    'Todas las Nóminas
                    SqlSelect = "SELECT * FROM Empleados where Activo='True' order by Id Desc"
                End If
            ElseIf GlobalVariables.varTipoReporte = "GAFETES-VARIOS" Then
                VarConsultaBy = False
                ' For this type, varCriterioConsulta supplies the whole WHERE condition, so it
                ' must hold a complete condition.
                SqlSelect = "SELECT * FROM Empleados where " & GlobalVariables.varCriterioConsulta
            ElseIf GlobalVariables.varTipoReporte = "INCIDENCIAS" Then 'Reporte de incidencias
                VarConsultaBy = False
                If GlobalVariables.varReporteConsulta = 1 Then
                    ' With varReporteConsulta = 1 the criterion filters the rows. With 0 every row
                    ' is loaded. Any other value leaves SqlSelect as Nothing.
                    SqlSelect = "Select * from Incidencias where " & GlobalVariables.varCriterioConsulta & " Order By Id DESC"
                ElseIf GlobalVariables.varReporteConsulta = 0 Then
                    SqlSelect = "SELECT * FROM Incidencias order by id DESC"
                End If
            ElseIf GlobalVariables.varTipoReporte = "VACACIONES-IND" Then 'Reportes individuales de vacaciones
                VarConsultaBy = False
                SqlSelect = "SELECT * FROM Incidencias where " & GlobalVariables.varCriterioConsulta
            ElseIf GlobalVariables.varTipoReporte = "HORAS-TRAB" Then 'Reporte de Horas trabajadas

                VarConsultaBy = True
                ' For HORAS-TRAB, varCriterioConsulta holds the entire query text, not just a
                ' WHERE condition.
                SqlSelect = GlobalVariables.varCriterioConsulta

                ' The HTResumen rows go into a second DataSet. Later they are bound as a second
                ' data source alongside the main result.
                Dim SqlHrsSum As String = "Select * from HTResumen"
                Dim conHrsSum As New SqlConnection(GlobalVariables.cstring)
                Dim sqlCommHrsSum As New SqlCommand(SqlHrsSum, conHrsSum)
                conHrsSum.Open()
                Dim DaHrsSum As New SqlDataAdapter(sqlCommHrsSum)
                DsHorasResumen = New DataSet()
                DaHrsSum.Fill(DsHorasResumen)

            ElseIf GlobalVariables.varTipoReporte = "PROMOCIONES" Then
                VarConsultaBy = False

                If GlobalVariables.varReporteConsulta = 1 Then
                    'Nómina en especifico
                    SqlSelect = "Select * from Tabulador where " & GlobalVariables.varCriterioConsulta & " Order By Id DESC"
                ElseIf GlobalVariables.varReporteConsulta = 0 Then
                    'Todas las Nóminas
                    SqlSelect = "SELECT * FROM Tabulador order by id DESC"
                End If

            End If

            ' Every report type shares this connection and adapter. Only the query text built
            ' above differs between them.
            Dim Con As New SqlConnection(GlobalVariables.cstring)
            Dim SelectCom As New SqlCommand(SqlSelect, Con)

            Con.Open()
            Dim DataA As New SqlDataAdapter(SelectCom)

            DsDet = New DataSet()

            ' Fill puts the first result set in Tables(0), which is the table bound to the report
            ' below.
            DataA.Fill(DsDet)

            'Nombre del reporte 
            Dim ExternalReport As String = Nothing

            ' The report path is relative, so the .rdlc files are looked up under the folders
            ' named here.
            If GlobalVariables.varTipoReporte = "HISTO-EMPLEADOS" Then
                ExternalReport = "Empleados\RptEmpleadosH.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "GAFETES-VARIOS" Then
                ExternalReport = "Empleados\RptGafeteVarios.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "INCIDENCIAS" Then
                ExternalReport = "Empleados\RptIncidencias.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "VACACIONES-IND" Then
                ExternalReport = "Empleados\RptVacacionesInd.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "REGISTROSDIR" Then
                ExternalReport = "CAS\RptRegistrosDir.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "HORAS-TRAB" Then
                ExternalReport = "CAS\RptHorasTrab.rdlc"
            ElseIf GlobalVariables.varTipoReporte = "PROMOCIONES" Then
                ExternalReport = "Misc\RptPromocionL.rdlc"
            End If

            If VarConsultaBy = True Then
                'Report's Parameters
                Dim reportParameters(2) As Microsoft.Reporting.WinForms.ReportParameter
                reportParameters(0) = New Microsoft.Reporting.WinForms.ReportParameter("Periodo", GlobalVariables.VarPeriodo)
                reportParameters(1) = New Microsoft.Reporting.WinForms.ReportParameter("Desde", GlobalVariables.VarDesde)
                reportParameters(2) = New Microsoft.Reporting.WinForms.ReportParameter("Hasta", GlobalVariables.VarHasta)

                With Me.RPVDatos.LocalReport
                    .ReportPath = ExternalReport
                    ' Clearing the data sources leaves bound only the ones added in the next
                    ' block.
                    .DataSources.Clear()

                    ' Parameters are set after ReportPath because their names are checked against
                    ' the loaded report definition.
                    .SetParameters(reportParameters)
                End With
            ElseIf VarConsultaBy = False Then
                With Me.RPVDatos.LocalReport
                    .ReportPath = ExternalReport
                    .DataSources.Clear()
                End With
            End If

            'Report 
            If GlobalVariables.varTipoReporte = "HISTO-EMPLEADOS" Then
                ' Each data source name must match a dataset name inside its .rdlc. That is why
                ' GAFETES-VARIOS uses DsEmpleado while HISTO-EMPLEADOS uses DsEmpleados.
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsEmpleados", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            ElseIf GlobalVariables.varTipoReporte = "GAFETES-VARIOS" Then
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsEmpleado", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            ElseIf GlobalVariables.varTipoReporte = "INCIDENCIAS" Then
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsIncidencias", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            ElseIf GlobalVariables.varTipoReporte = "VACACIONES-IND" Then
                ' The individual vacation report reads from Incidencias, so it reuses the
                ' DsIncidencias name.
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsIncidencias", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            ElseIf GlobalVariables.varTipoReporte = "REGISTROSDIR" Then
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsRegistros", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            ElseIf GlobalVariables.varTipoReporte = "HORAS-TRAB" Then
                ' HORAS-TRAB binds two sources: the main query result as DsHorasTrab and the
                ' HTResumen rows as DsHorasResum.
                Dim dtablehorast = New Microsoft.Reporting.WinForms.ReportDataSource("DsHorasTrab", DsDet.Tables(0))
                Dim dtableHorasResumen = New Microsoft.Reporting.WinForms.ReportDataSource("DsHorasResum", DsHorasResumen.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtablehorast)
                RPVDatos.LocalReport.DataSources.Add(dtableHorasResumen)
            ElseIf GlobalVariables.varTipoReporte = "PROMOCIONES" Then
                Dim dtable = New Microsoft.Reporting.WinForms.ReportDataSource("DsPromociones", DsDet.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(dtable)
            End If


            ' Print layout shows the report paginated as it would print.
            RPVDatos.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Catch ex As Exception
            ' Any failure in the query or report setup is shown in a message box titled with the
            ' application name, and the form stays open.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' This call sits outside the Try block, so it runs even after a failure. The viewer then
        ' renders whatever had been configured before the exception.
        Me.RPVDatos.RefreshReport()

    End Sub

    ''' <summary>
    ''' Each double-click on the title panel toggles between the saved bounds and the primary
    ''' screen's working area.
    ''' </summary>
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        'Funcion para ampliar ventana 

        If VarVentanaEstatus = False Then
            ' The current bounds are saved before the window is enlarged. For example, a form at
            ' (100, 50) sized 800x600 stores lx=100, ly=50, sw=800 and sh=600.
            lx = Me.Location.X
            ly = Me.Location.Y
            sw = Me.Size.Width
            sh = Me.Size.Height
            ' The working area leaves out the taskbar, so the enlarged form does not cover it.
            Me.Size = Screen.PrimaryScreen.WorkingArea.Size
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location
            VarVentanaEstatus = True
        ElseIf VarVentanaEstatus = True Then
            ' Restoring uses the saved values, so the same form returns to 800x600 at (100, 50).
            Me.Size = New Size(sw, sh)
            Me.Location = New Point(lx, ly)
            VarVentanaEstatus = False
        End If
    End Sub
End Class
