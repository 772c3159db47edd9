Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Public Class FrmRepUniHCom
    ' Objetivo: Mostrar reportes Variados

#Region "Declaraciones"
    'Para cerrar la forma
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    'Para mover la Forma
    Private lx          As Int32                                                    'Var para Mover la forma
    Private ly          As Int32                                                    'Var para Mover la forma
    Private sw          As Int32                                                    'Var para restablecer el tamaño de la forma
    Private sh          As Int32                                                    'Var para restablecer el tamaño de la forma

    Private VarVentanaEstatus As Boolean
#End Region

#Region "Eventos Laterales"
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()                          'Para mover la pantalla
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)               'Para mover la pantalla

    'Para mover la ventana
    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub                              'Solo con el botón izquierdo presionado
        Call ReleaseCapture()                                                       'Liberar el control
        Call SendMessage(Me.Handle, &H112&, &HF012&, 0)                             'Mensaje a Windows para arrastra la ventana
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub                              'Solo con el botón izquierdo presionado
        Call ReleaseCapture()                                                       'Liberar el control
        Call SendMessage(Me.Handle, &H112&, &HF012&, 0)                             'Mensaje a Windows para arrastra la ventana
    End Sub
#End Region

    Private Sub FrmRepUniHCom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Conexiones para el reporte
            Dim objbd As New SqlConnection(cstring)
            Dim DsDatos As New DataSet
            Dim DsDatos2 As New DataSet
            Dim Sqlcmd As String = ""
            Dim Sqlcmd2 As String = ""
            Dim varReporte As String = ""
            Dim Datos As ReportDataSource = Nothing
            Dim Datos2 As ReportDataSource = Nothing
            Dim AgregarDatos2 As Boolean = False

            ' Seleccionar el caso en función del tipo de reporte
            Select Case varTipoReporte
                Case "RECEPCION DE OC"
                    Sqlcmd = "SELECT * FROM RecepPed WHERE NoRecep = " & NoRecep
                    Sqlcmd2 = "SELECT * FROM RecepPedDet WHERE NoRecep = " & NoRecep
                    varReporte = "Compras\RptRecepcion.rdlc"
                Case "REQUISICION-LIST"
                    Sqlcmd = "SELECT Id, NoReq, Fecha, Solicitante, Depto, CargoA, Proveedor, Prioridad, Moneda, Total, Estatus, CboPre, CboAut, Notas, NoOC, FechaOC, EstatusOC, NoRecep, FechaRecep, Diastrans from Req where " & varCriterioConsulta & "ORDER BY NoReq desc"
                    varReporte = "Compras\RptReqList.rdlc"
                Case "ORDENCOMPRA-LIST"
                    Sqlcmd = "SELECT IdReg, NoPedido, NoReq, Estatus, Fecha, FechaEnt, Proveedor, EnviarA, Moneda, Total, Obs from Pedidos where " & varCriterioConsulta & "ORDER BY NoPedido desc"
                    varReporte = "Compras\RptOrdenCList.rdlc"
                Case "RECEPCIONES-LIST"
                    Sqlcmd = "SELECT IdReg, NoRecep, TipoR, Fecha, NoPedido, NoReq, Proveedor, NoFactura, FechaFac, TotalFactura, TotalB, Moneda, Total, Notas From RecepPed where " & varCriterioConsulta & "ORDER BY NoRecep desc"
                    varReporte = "Compras\RptRecepList.rdlc"
                Case "SALIDAS-LIST"
                    Sqlcmd = "SELECT IdReg, NoSalida, Fecha, Estatus, CargoA, POCliente, Solicitante, Autorizo, TotalArt, TotalSalida, Notas from Salidas  where " & varCriterioConsulta & "ORDER BY NoSalida desc"
                    varReporte = "Compras\RptSalidasList.rdlc"
                Case "ENTRADA/SALIDA-ART"
                    Sqlcmd = "SELECT * FROM DetalleEnt order by NoRecep desc"
                    Sqlcmd2 = "SELECT * FROM DetalleSal order by NoSalida desc"
                    varReporte = "Compras\RptEntSalArt.rdlc"
                    AgregarDatos2 = True ' Activa la carga del segundo conjunto de datos
                Case "SUGERIDO-COMPRAS"
                    Select Case varReporteConsulta
                        Case 0
                            Sqlcmd = "SELECT Id, Tipo, Categoria, Codigo, CodigoBar, Descripcion, Proveedor1, Udm, Existencia, Maximo, Minimo, (Maximo - Existencia) as Sugerido FROM Articulos where Existencia<=Minimo order by Tipo, Codigo"
                        Case 1
                            Sqlcmd = "SELECT Id, Tipo, Categoria, Codigo, CodigoBar, Descripcion, Proveedor1, Udm, Existencia, Maximo, Minimo, (Maximo - Existencia) as Sugerido FROM Articulos where" & varCriterioConsulta & "and Existencia<=Minimo order by Tipo, Codigo"
                    End Select
                    varReporte = "Compras\RptSugeridoC.rdlc"

                Case Else
                    MessageBox.Show("Tipo de reporte no válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select

            ' Abrir la conexión con la base de datos
            objbd.Open()
            Try

                ' Cargar el primer conjunto de datos
                If Sqlcmd <> "" Then
                    Dim consulta As New SqlCommand(Sqlcmd, objbd)
                    Dim da As New SqlDataAdapter With {
                        .SelectCommand = consulta
                    }
                    da.Fill(DsDatos)
                End If

                ' Cargar el segundo conjunto de datos
                If Sqlcmd2 <> "" Then
                    Dim consulta2 As New SqlCommand(Sqlcmd2, objbd)
                    Dim da2 As New SqlDataAdapter With {
                        .SelectCommand = consulta2
                    }
                    da2.Fill(DsDatos2)
                End If

            Finally
                ' Cerrar la conexión con la base de datos
                objbd.Close()
            End Try

            ' Configuración del visor de reportes
            Dim visor As LocalReport = RPVDatos.LocalReport
            visor.DataSources.Clear()
            visor.ReportPath = varReporte

            ' Asignar parámetros si es necesario (por ejemplo, para entradas y salidas de artículos)
            If AgregarDatos2 AndAlso varTipoReporte = "ENTRADA/SALIDA-ART" Then
                Dim parametros(3) As ReportParameter
                parametros(0) = New ReportParameter("ArtEnt", CStr(ArtEnt))
                parametros(1) = New ReportParameter("TotalArtEnt", CStr(TotalartEnt))
                parametros(2) = New ReportParameter("ArtSal", CStr(ArtSal))
                parametros(3) = New ReportParameter("TotalArtSal", CStr(TotalArtSal))
                RPVDatos.LocalReport.SetParameters(parametros)
            End If

            ' Configurar los conjuntos de datos en el reporte
            Select Case varTipoReporte
                Case "REQUISICION-LIST"
                    Datos = New ReportDataSource("DsReqList", DsDatos.Tables(0))
                Case "ORDENCOMPRA-LIST"
                    Datos = New ReportDataSource("DsOCList", DsDatos.Tables(0))
                Case "RECEPCIONES-LIST"
                    Datos = New ReportDataSource("DsRecepList", DsDatos.Tables(0))
                Case "RECEPCION DE OC"
                    Datos = New ReportDataSource("DsRecep", DsDatos.Tables(0))
                    Datos2 = New ReportDataSource("DsRecepDet", DsDatos2.Tables(0))
                Case "SALIDAS-LIST"
                    Datos = New ReportDataSource("DsSalidasList", DsDatos.Tables(0))
                Case "ENTRADA/SALIDA-ART"
                    Datos = New ReportDataSource("DsEntradas", DsDatos.Tables(0))
                    Datos2 = New ReportDataSource("DsSalidas", DsDatos2.Tables(0))
                Case "SUGERIDO-COMPRAS"
                    Datos = New ReportDataSource("DsSugerido", DsDatos.Tables(0))
            End Select

            ' Agregar fuentes de datos al reporte
            If Datos IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(Datos)
            End If

            If Datos2 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(Datos2)
            End If

            ' Configuración final del visor
            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout)
            RPVDatos.RefreshReport()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Para el movimiento y maximizar de la ventana
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        'Para cambiar el modo de la ventana
        If VarVentanaEstatus = False Then
            lx = Me.Location.X                                                      'Mover la ventana
            ly = Me.Location.Y                                                      'Mover la ventana
            sw = Me.Size.Width                                                      'Dimensionamiento de la ventana
            sh = Me.Size.Height                                                     'Dimensionamiento de la ventana
            Me.Size = Screen.PrimaryScreen.WorkingArea.Size                         'Obtenemos el tamaño del escritorio %100
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location                 'Obtenemos la localización del escritorio en 0,0
            VarVentanaEstatus = True
        Else
            If VarVentanaEstatus = True Then
                Me.Size = New System.Drawing.Size(sw, sh)                           'Restablecemos el tamaño
                Me.Location = New System.Drawing.Point(lx, ly)                      'Restablecemos la locación
                VarVentanaEstatus = False
            End If
        End If
    End Sub

End Class
