Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports Microsoft.Reporting.WinForms
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Form that loads one catalog report into the RPVDatos viewer, picked by
''' GlobalVariables.varTipoReporte and varReporteConsulta, and that drags and maximizes itself from
''' its own title bar.
''' </summary>
Public Class FrmReportesCat
    ''' <summary>
    ''' lx, ly, sw and sh hold the form's position and size from just before a double-click
    ''' maximize, so the next double-click can restore them.
    ''' </summary>
    Private lx As Integer
    Private ly As Integer
    Private sw As Integer
    Private sh As Integer
    ''' <summary>
    ''' True while the form fills the screen's working area. It starts False, so the first
    ''' double-click maximizes.
    ''' </summary>
    Dim VarVentanaEstatus As Boolean

    ''' <summary>
    ''' ReleaseCapture is called before SendMessage so the control under the mouse gives up capture
    ''' and Windows can take over the drag.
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

    ''' <summary>
    ''' While the left button is held over the header, releasing capture and sending this system
    ''' command makes Windows move the form as if its native caption were dragged.
    ''' PanelBarraTitulo_MouseMove repeats the same two calls.
    ''' </summary>
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Handle, &H112, &HF012, 0)
        End If
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Handle, &H112, &HF012, 0)
        End If
    End Sub
    ''' <summary>
    ''' Builds the SQL from the global selectors and fills a DataSet. It then binds the first table
    ''' to the chosen .rdlc and renders it. Any exception, from SQL or from the report, ends up in
    ''' the outer Catch as a message box.
    ''' </summary>
    Private Sub FrmReportesCat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Diseñar la consulta
            Dim con As New SqlConnection(GlobalVariables.cstring)
            Dim dsConsulta As New DataSet
            Dim dsCatalogo As New DataSet
            Dim Consulta As String = ""
            Dim Consulta2 As String = ""
            Dim NombreReportRdlc As String = ""
            Dim RptDatosCliente As ReportDataSource = Nothing
            Dim RptDatosConectores As ReportDataSource = Nothing
            Dim Parametros As Boolean = False

            ' Seleccionar el tipo de reporte
            Select Case GlobalVariables.varTipoReporte
                Case "PROVEEDORES"
                    ' A value of 0 reads every row and 1 appends varCriterioConsulta as raw WHERE
                    ' text. For suppliers, any other value leaves Consulta empty.
                    Select Case GlobalVariables.varReporteConsulta
                        Case 0 ' Todos
                            Consulta = "SELECT * FROM Proveedores order by Id Desc"
                        Case 1 ' Filtrado
                            Consulta = "SELECT * FROM Proveedores where " & GlobalVariables.varCriterioConsulta
                    End Select
                    NombreReportRdlc = "Compras\RptProveedores.rdlc"

                Case "ARTICULOS"
                    Select Case GlobalVariables.varReporteConsulta
                        Case 0 ' Todos
                            ' A value of 0 gives only the 50 newest articles. A value of 2 gives
                            ' all of them, newest first.
                            Consulta = "SELECT top 50 * FROM Articulos order by id DESC"
                        Case 1 ' Filtrado
                            Consulta = "Select * from Articulos where " & GlobalVariables.varCriterioConsulta & " Order By Id DESC"
                        Case 2
                            Consulta = "Select * from Articulos Order By Id DESC"
                    End Select
                    NombreReportRdlc = "Compras\RptArticulos.rdlc"

                Case "VENDEDORES"
                    Select Case GlobalVariables.varReporteConsulta
                        Case 0 ' Todos
                            Consulta = "SELECT * FROM Tabulador order by id DESC"
                        Case 1 ' Filtrado
                            Consulta = "Select * from Tabulador where " & GlobalVariables.varCriterioConsulta & " Order By Id DESC"
                    End Select
                    NombreReportRdlc = "Compras\RptVendedores.rdlc"

                ' An unknown report type returns here, before any connection is opened.
                Case Else
                    MessageBox.Show("Tipo de reporte no válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

            End Select
            ' A single open connection serves both fills. The Finally block closes and disposes it
            ' even when Fill throws, and the exception still reaches the outer Catch.
            con.Open()
            Try
                ' Ejecutar consulta 1
                If Consulta <> "" Then
                    Dim cmd1 As New SqlCommand(Consulta, con)
                    Dim da1 As New SqlDataAdapter(cmd1)
                    da1.Fill(dsConsulta)
                End If
                ' Ejecutar la consulta 2 (si está definida)
                If Consulta2 <> "" Then
                    Dim cmd2 As New SqlCommand(Consulta2, con)
                    Dim da2 As New SqlDataAdapter(cmd2)
                    da2.Fill(dsCatalogo)
                End If
            Finally
                    con.Close()
                    con.Dispose()
            End Try

            ' Llenar el reporte
            With RPVDatos.LocalReport
                ' Limpiar el origen de datos
                .DataSources.Clear()
                ' Establecer la ruta del reporte
                .ReportPath = NombreReportRdlc
                ' Asignar parámetro
                Dim rpt As ReportParameter()
                If Parametros = True Then
                    Select Case GlobalVariables.varTipoReporte
                        Case "AQUI EL REPORTE QUE LLEVA PARAMETROS"
                            ReDim rpt(0)
                            rpt(0) = New ReportParameter("Cliente", DLookup("Cliente", "Productos", "NoParte='" & GlobalVariables.NoParteExplosion & "'"))
                            RPVDatos.LocalReport.SetParameters(rpt)
                    End Select
                End If
            End With
            ' Asignar el origen de datos y mostrar el reporte
            Select Case GlobalVariables.varTipoReporte
                Case "PROVEEDORES"
                    ' Each name passed to ReportDataSource must match the dataset name declared
                    ' inside the matching .rdlc, or the report cannot find its data.
                    RptDatosCliente = New ReportDataSource("DsProveedores", dsConsulta.Tables(0))
                Case "ARTICULOS"
                    RptDatosCliente = New ReportDataSource("DsArticulos", dsConsulta.Tables(0))
                Case "VENDEDORES"
                    RptDatosCliente = New ReportDataSource("DsVendedores", dsConsulta.Tables(0))
            End Select

            ' Only sources that were actually built are added, so a Nothing is never put in the
            ' collection.
            If RptDatosCliente IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(RptDatosCliente)
            End If

            If RptDatosConectores IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(RptDatosConectores)
            End If

            ' PrintLayout shows the report paginated as it would print. RefreshReport then renders
            ' it with the sources and path set above.
            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout)
            RPVDatos.RefreshReport()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Each double-click on the title bar toggles between the saved bounds and the primary screen's
    ''' working area.
    ''' </summary>
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        'Maximizar y restablecer ventana con doble clic' 
        If VarVentanaEstatus = False Then
            lx = Location.X
            ly = Location.Y
            sw = Size.Width
            sh = Size.Height
            ' WorkingArea leaves out the taskbar, so the maximized form does not cover it.
            Size = Screen.PrimaryScreen.WorkingArea.Size
            Location = Screen.PrimaryScreen.WorkingArea.Location
            VarVentanaEstatus = True
        Else
            If VarVentanaEstatus = True Then
                ' Restores the bounds saved on the previous double-click. It relies on lx, ly, sw
                ' and sh having been set by the branch above.
                Size = New Size(sw, sh)
                Location = New Point(lx, ly)
                VarVentanaEstatus = False
            End If
        End If
    End Sub

End Class
