Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Imports Microsoft.Reporting
Imports System.Data.OleDb

Public Class frmRepUniVMan
    '--------------------------------------------'
    ' Código para poder arrastrar el formulario '
    '--------------------------------------------'
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (ByVal hWnd As IntPtr,
    ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private lx, ly, sw, sh As Integer
    Private VarVentanaEstatus As Boolean

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub lblEncabezado_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEncabezado.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub frmRepUniVMan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cn As SqlConnection = Nothing
        Try
            cn = New SqlConnection(cstring) ' Conexión
            Dim Ds, Ds1, Ds2 As New DataSet ' Datasets donde se cargan las tablas 
            Dim SQMst As String ' Consulta a la tabla master 
            Dim SQDet As String ' Consulta a la tabla detalle
            Dim SQNpMP As String ' Consulta a la tabla NpMP
            Dim Rpt As String ' Reporte a cargar

            SQMst = "" ' Se limpia la variable de la consulta master
            SQDet = "" ' Se limpia la variable de la consulta detalle
            SQNpMP = "" ' Se limpia la variable de la consulta NpMP
            Rpt = "" ' Se limpia la variable del reporte a cargar
            Dim DSR1 As ReportDataSource = Nothing ' Se declara el dataset para cargar todo y asignarlo a cada sección
            Dim DSR2 As ReportDataSource = Nothing
            Dim DSR3 As ReportDataSource = Nothing
            Dim Prms As New System.Collections.Generic.Dictionary(Of String, Object) ' Valores de los parámetros de las consultas

            Dim EsExploMat As Boolean = False ' Se declara una variable para saber si es el reporte de explosión de materiales o no
            Select Case varTipoReporte 'Switch-case en el cual se decidirá que consulta hacer, según el reporte que se vaya a mostrar
                Case "SECUENCIA_OP"
                    SQMst = "SELECT * FROM SecuenciaOpMaster WHERE Id=@IdOp AND NoReg=@NoRegOp"
                    SQDet = "SELECT * FROM SecuenciaOpDet WHERE IdOp=@IdOp AND NoReg=@NoRegOp"
                    Prms("@IdOp") = IdOp
                    Prms("@NoRegOp") = NoRegOp
                    SQNpMP = "SELECT * FROM Productos WHERE NoParte=@NoParte"
                    Rpt = "Manufactura\RptSecuenciaOP.rdlc"

                Case "OC"
                    SQMst = "SELECT * FROM OC WHERE NoReg=@NoRegOC"
                    SQDet = "SELECT * FROM OCDet WHERE NoRegPO=@NoRegOC ORDER BY Linea ASC"
                    Prms("@NoRegOC") = NoRegOC
                    Rpt = "Manufactura\RptOC.rdlc"

                Case "SECUENCIAOPLIST"
                    Select Case varReporteConsulta
                        Case 1
                            SQMst = "SELECT * FROM SecuenciaOpMaster WHERE " & varCriterioConsulta & " ORDER BY Id DESC"
                        Case 0
                            SQMst = "SELECT TOP 250 * FROM SecuenciaOpMaster ORDER BY Id DESC"
                        Case 3
                            SQMst = "SELECT * FROM SecuenciaOpMaster ORDER BY Id DESC"
                    End Select
                    Rpt = "Manufactura\RptSecuenciaList.rdlc"

                Case "OT"
                    SQMst = "SELECT * FROM OT WHERE NoOT=@NoOT"
                    SQDet = "SELECT * FROM OTDet WHERE NoOT=@NoOT ORDER BY Operacion ASC, Sec ASC"
                    Prms("@NoOT") = NoOT
                    Rpt = "Manufactura\RptOT.rdlc"

                Case "PACKING"
                    SQMst = "SELECT * FROM PackL WHERE NoPack=@NoPack"
                    SQDet = "SELECT * FROM PackLDet WHERE NoPack=@NoPack and CantEnv> 0 ORDER BY Linea ASC"
                    Prms("@NoPack") = NoPack
                    Rpt = "Manufactura\RptPacking.rdlc"

                Case "EXPLOSION-MAT"
                    EsExploMat = True
                    SQMst = "SELECT * FROM ExplosionMat WHERE Id = @IdExplosion"
                    SQDet = "SELECT * FROM ExplosionMatD WHERE IdReg = @IdExplosion ORDER BY Linea ASC"
                    Prms("@IdExplosion") = IdExplosion
                    Rpt = "Manufactura\RptExplosionMat.rdlc"

                Case Else
                    MessageBox.Show("Tipo de reporte no válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
            End Select

            cn.Open() ' Abre conexión

            If SQMst <> "" Then ' Si hay consulta, entra 
                Dim CmdMst As New SqlCommand(SQMst, cn)
                AgregaParametros(CmdMst, Prms)
                Dim DtAd As New SqlDataAdapter(CmdMst)
                DtAd.Fill(Ds)
            End If

            If SQDet <> "" Then ' Si hay consulta, entra 
                Dim CmdDet As New SqlCommand(SQDet, cn)
                AgregaParametros(CmdDet, Prms)
                Dim DtAd1 As New SqlDataAdapter(CmdDet)
                DtAd1.Fill(Ds1)
            End If

            If SQNpMP <> "" Then ' Si hay consulta, entra 
                Dim CmdNpMP As New SqlCommand(SQNpMP, cn)
                CmdNpMP.Parameters.AddWithValue("@NoParte", If(NoParteOp, ""))
                Dim DtAd2 As New SqlDataAdapter(CmdNpMP)
                DtAd2.Fill(Ds2)
            End If

            cn.Close() ' Cierra conexión

            With RPVDatos.LocalReport
                .DataSources.Clear()
                .ReportPath = Rpt
            End With

            Dim Params As Microsoft.Reporting.WinForms.ReportParameter()
            If EsExploMat AndAlso varTipoReporte = "AQUI EL REPORTE QUE LLEVA PRAMETROST" Then
                ' EXISTE PARAMETRO PARA ESTE REPORTE
                ReDim Params(0)
                Params(0) = New Microsoft.Reporting.WinForms.ReportParameter("Cliente", DLookup("Cliente", "Productos", "NoParte='" & Replace(NoParteExplosion, "'", "''") & "'"))
                RPVDatos.LocalReport.SetParameters(Params)
            End If

            Select Case varTipoReporte ' Switch-case para cargar los datasets según el tipo de reporte
                Case "SECUENCIA_OP"
                    DSR1 = New ReportDataSource("DsSecuenciaOP", Ds.Tables(0))
                    DSR2 = New ReportDataSource("DsSecuenciaOPDet", Ds1.Tables(0))
                    DSR3 = New ReportDataSource("DsNpMP", Ds2.Tables(0))

                Case "OC"
                    DSR1 = New ReportDataSource("DsOC", Ds.Tables(0))
                    DSR2 = New ReportDataSource("DsOCDet", Ds1.Tables(0))

                Case "SECUENCIAOPLIST"
                    DSR1 = New ReportDataSource("DsSecuencia", Ds.Tables(0))

                Case "OT"
                    DSR1 = New ReportDataSource("DsOT", Ds.Tables(0))
                    DSR2 = New ReportDataSource("DsOTDet", Ds1.Tables(0))

                Case "PACKING"
                    DSR1 = New ReportDataSource("DsPackL", Ds.Tables(0))
                    DSR2 = New ReportDataSource("DsPackLDet", Ds1.Tables(0))

                Case "EXPLOSION-MAT"
                    DSR1 = New ReportDataSource("DsMaster", Ds.Tables(0))
                    DSR2 = New ReportDataSource("DsDetalle", Ds1.Tables(0))
            End Select

            If DSR1 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(DSR1)
            End If
            If DSR2 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(DSR2)
            End If
            If DSR3 IsNot Nothing Then
                RPVDatos.LocalReport.DataSources.Add(DSR3)
            End If

            RPVDatos.SetDisplayMode(DisplayMode.PrintLayout) ' Se establece que modo se mostrará en el visualizador
            RPVDatos.RefreshReport() ' Y se actualiza la visualización 

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error) ' Manejo de errores, si algo sale mal, mostrará un MsgBox con el error
        Finally
            If cn IsNot Nothing Then cn.Dispose()
        End Try

    End Sub

    Private Shared Sub AgregaParametros(Cmd As SqlCommand, Prms As System.Collections.Generic.Dictionary(Of String, Object))
        For Each P As System.Collections.Generic.KeyValuePair(Of String, Object) In Prms
            Cmd.Parameters.AddWithValue(P.Key, If(P.Value, DBNull.Value))
        Next
    End Sub

    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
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

    Public Sub CreaPDFPacking()
        Dim BytesPDF() As Byte
        BytesPDF = Me.RPVDatos.LocalReport.Render("PDF")
        ' Crea un SaveFileDialog, lo inicializa 
        Dim saveDialog As SaveFileDialog = New SaveFileDialog()
        ' Crea un filter que solo puede mostrar archivos PDF ( *.pdf )
        saveDialog.Filter = "PDF files (.pdf)|*.pdf"
        saveDialog.FilterIndex = 2
        ' Destinarario y nombre del PDF
        saveDialog.RestoreDirectory = True
        Dim fs As New System.IO.FileStream("C:\GARVETOR-SFT\PDFs\" & "Packing-" & NoPack & ".pdf", System.IO.FileMode.Create)
        fs.Write(BytesPDF, 0, BytesPDF.Length)
        fs.Close()
    End Sub
End Class
