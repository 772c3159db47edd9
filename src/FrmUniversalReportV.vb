Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient

Public Class FrmUniversalReportV

    'Cerrar y mover formulario
    <System.Runtime.InteropServices.DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub
    ''' <summary>
    ''' ReleaseCapture and SendMessage are the two user32 calls both MouseMove handlers use to let
    ''' the borderless form be dragged by its title area.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.Dll")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    'Boton cerrar
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    'Mover formulario
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        ' Only a held left button starts a drag, so plain hovering over the header does nothing.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The label holds the mouse capture while the button is down, so it is released first and
        ' the message below can hand the drag to the window itself.
        ReleaseCapture()
        ' The system command is sent to the form's own handle, so the whole window follows the
        ' mouse until the button is released.
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    'Mover formulario
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Same drag logic as the header label, so a drag works from either control on the title
        ' bar.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub FrmUniversalReportV_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The connection starts as Nothing so the Finally block can tell whether it was ever
        ' created before disposing it.
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim objSelectCommand As SqlClient.SqlCommand
        Dim objSqlAdapter As SqlClient.SqlDataAdapter
        Dim dsreporte As DataSet
        Dim Sentencia As String
        Dim EsTarjetas As Boolean

        Try

            dsreporte = New DataSet

            Sentencia = Nothing
            ' Assigning Nothing to a Boolean gives False, so any report type not matched below is
            ' handled as a non-card report.
            EsTarjetas = Nothing

            ' varTipoReporte picks both the SQL text here and the RDLC file and data source name
            ' further down, so a new report type must be added to all three If chains. Any other
            ' value leaves Sentencia as Nothing, and the Fill call then throws into the Catch.
            If varTipoReporte = "GAFETE" Then
                EsTarjetas = False
                Sentencia = "SELECT * FROM Empleados where " & varCriterioConsulta
            ElseIf varTipoReporte = "VACACIONES-ALL" Then
                EsTarjetas = False
                ' varReporteConsulta 1 filters by varCriterioConsulta and 0 lists every row; any
                ' other value leaves Sentencia as Nothing, like an unknown type.
                If varReporteConsulta = 1 Then
                    Sentencia = "SELECT * FROM Vacaciones where " & varCriterioConsulta & " Order By Id DESC"
                ElseIf varReporteConsulta = 0 Then
                    Sentencia = "SELECT * FROM Vacaciones order by Id Desc"
                End If
            ElseIf varTipoReporte = "TARJETAS1RO." Then
                EsTarjetas = True
                Sentencia = "SELECT * FROM VW_TarjetasT1 WHERE Planta <> 'TRK' order by Id asc"
            ElseIf varTipoReporte = "TARJETAS-TRK" Then
                EsTarjetas = True
                Sentencia = "SELECT * FROM VW_TarjetasT1 where Planta='TRK' order by Id asc"
            ElseIf varTipoReporte = "TARJETAS1RO.-IND" Then
                EsTarjetas = True
                Sentencia = "SELECT * FROM VW_TarjetasT1 where " & varCriterioConsulta
            ElseIf varTipoReporte = "ASISTENCIAS" Then
                EsTarjetas = False
                ' For the attendance-style reports, varCriterioConsulta holds the whole SQL
                ' statement rather than only a WHERE condition.
                Sentencia = varCriterioConsulta
            ElseIf varTipoReporte = "RETARDOS" Then
                EsTarjetas = False
                Sentencia = varCriterioConsulta
            ElseIf varTipoReporte = "FALTAS" Then
                EsTarjetas = False
                Sentencia = varCriterioConsulta
            ElseIf varTipoReporte = "PERMISOS" Then
                EsTarjetas = False
                Sentencia = varCriterioConsulta
            ElseIf varTipoReporte = "MOVIMIENTOS_NA" Then
                EsTarjetas = False
                If varReporteConsulta = 1 Then
                    Sentencia = "SELECT * FROM MovimientosNA where " & varCriterioConsulta & " Order By Idreg DESC"
                ElseIf varReporteConsulta = 0 Then
                    Sentencia = "SELECT * FROM MovimientosNA order by Idreg Desc"
                End If
            End If

            cn = New System.Data.SqlClient.SqlConnection(cstring)

            objSelectCommand = New SqlClient.SqlCommand(Sentencia, cn)
            ' The connection is opened before Fill, so the adapter leaves it open and the Finally
            ' block is what closes it.
            cn.Open()
            objSqlAdapter = New SqlClient.SqlDataAdapter(objSelectCommand)
            dsreporte = New DataSet
            objSqlAdapter.Fill(dsreporte)

            Dim rptDataSource As ReportDataSource 'Nuevo origen de Datos

            Dim RdlcPath As String = Nothing

            ' Both TARJETAS1RO. and TARJETAS1RO.-IND use the same layout; they differ only in the
            ' query, the filtered one using varCriterioConsulta.
            If varTipoReporte = "GAFETE" Then
                RdlcPath = "Empleados\RptGafeteUno.rdlc"
            ElseIf varTipoReporte = "VACACIONES-ALL" Then
                RdlcPath = "Empleados\RptVacacionesAll.rdlc"
            ElseIf varTipoReporte = "TARJETAS1RO." Then
                RdlcPath = "CAS\RptTarjetas1ro.rdlc"
            ElseIf varTipoReporte = "TARJETAS-TRK" Then
                RdlcPath = "CAS\RptTarjetasTRK.rdlc"
            ElseIf varTipoReporte = "TARJETAS1RO.-IND" Then
                RdlcPath = "CAS\RptTarjetas1ro.rdlc"
            ElseIf varTipoReporte = "ASISTENCIAS" Then
                RdlcPath = "Misc\RptAsistencias.rdlc"
            ElseIf varTipoReporte = "RETARDOS" Then
                RdlcPath = "Misc\RptRetardos.rdlc"
            ElseIf varTipoReporte = "FALTAS" Then
                RdlcPath = "Misc\RptFaltas.rdlc"
            ElseIf varTipoReporte = "PERMISOS" Then
                RdlcPath = "Misc\RptPermisos.rdlc"
            ElseIf varTipoReporte = "MOVIMIENTOS_NA" Then
                RdlcPath = "Misc\RptChecadas.rdlc"
            End If

            'Aun tenemos la bandera en nuestras manos
            If EsTarjetas = True Then
                ' An upper bound of 2 gives three slots, indexes 0 to 2, one for each of Periodo,
                ' Desde and Hasta.
                Dim MyReporParameter As ReportParameter() = New ReportParameter(2) {}

                'Crear Parametros
                MyReporParameter(0) = New ReportParameter("Periodo", VarPeriodo)
                MyReporParameter(1) = New ReportParameter("Desde", VarDesde)
                MyReporParameter(2) = New ReportParameter("Hasta", VarHasta)

                With RPVDatos.LocalReport
                    .ReportPath = RdlcPath
                    .DataSources.Clear()
                    ' SetParameters runs after ReportPath is set, because the parameters are
                    ' checked against the definition loaded from that path.
                    .SetParameters(MyReporParameter)
                End With

            ElseIf EsTarjetas = False Then
                With RPVDatos.LocalReport
                    .ReportPath = RdlcPath
                    .DataSources.Clear()
                End With
            End If


            ' Each data source name must match the dataset name inside the chosen RDLC, and only
            ' the first table of the result is bound; the three card reports share DsTarjetas.
            If varTipoReporte = "GAFETE" Then
                rptDataSource = New ReportDataSource("DsEmpleado", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "VACACIONES-ALL" Then
                rptDataSource = New ReportDataSource("DsVacaciones", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "TARJETAS1RO." Then
                rptDataSource = New ReportDataSource("DsTarjetas", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "TARJETAS-TRK" Then
                rptDataSource = New ReportDataSource("DsTarjetas", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "TARJETAS1RO.-IND" Then
                rptDataSource = New ReportDataSource("DsTarjetas", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "ASISTENCIAS" Then
                rptDataSource = New ReportDataSource("DsAsistencias", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "RETARDOS" Then
                rptDataSource = New ReportDataSource("DsRetardos", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "FALTAS" Then
                rptDataSource = New ReportDataSource("DsFaltas", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "PERMISOS" Then
                rptDataSource = New ReportDataSource("DsPermisos", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            ElseIf varTipoReporte = "MOVIMIENTOS_NA" Then
                rptDataSource = New ReportDataSource("DsMovs", dsreporte.Tables(0))
                RPVDatos.LocalReport.DataSources.Add(rptDataSource)
            End If

            'Pasar todo a un reporte universal
            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout)
        Catch ex As Exception
            ' Any failure in building the query, reading data or loading the report is shown in a
            ' message box titled with the application name, and loading the form continues.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Disposing the connection closes it whether Fill succeeded or threw.
            If cn IsNot Nothing Then cn.Dispose()
        End Try
        ' RefreshReport sits after the Try, so it runs even after an error and renders whatever
        ' path and sources were set before the failure.
        RPVDatos.RefreshReport()

    End Sub

    'Maximizar y restaurar
    Private lx As Integer
    Private ly As Integer
    Private sw As Integer
    Private sh As Integer
    ''' <summary>
    ''' The flag is True while the form fills the work area; lx, ly, sw and sh keep the previous
    ''' position and size so a second double-click can put them back.
    ''' </summary>
    Private VarVentanaEstatus As Boolean
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick

        ' Bounds are saved only when entering the filled state, so toggling twice returns the form
        ' exactly where it was.
        If VarVentanaEstatus = False Then
            lx = Me.Location.X
            ly = Me.Location.Y
            sw = Me.Size.Width
            sh = Me.Size.Height
            ' The work area of the primary screen leaves out the taskbar, so the form covers the
            ' screen without hiding it, even if the form was on another monitor.
            Me.Size = Screen.PrimaryScreen.WorkingArea.Size
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location
            VarVentanaEstatus = True
        ElseIf VarVentanaEstatus = True Then
            ' The saved values are restored as they are, without checking that they still fit the
            ' current screen.
            Me.Size = New System.Drawing.Size(sw, sh)
            Me.Location = New Point(lx, ly)
            VarVentanaEstatus = False
        End If

    End Sub
End Class
